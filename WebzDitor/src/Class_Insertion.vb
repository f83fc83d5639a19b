''' <summary>
''' Shared helpers of the insertion dialogs: write the built element into the active HTML, JSP or
''' PHP editor, pick a file for a source or address field, and build one attribute.
''' </summary>
Public Class Class_Insertion

    ''' <summary>
    ''' Writes the code at the caret of the active editor, as Insertion_Ancre does. With any other
    ''' active child nothing is written.
    ''' </summary>
    Public Shared Sub Ecrire(ByVal Code As String)
        Try
            ' The HTML, JSP and PHP editors share doc_Editeur_Balise.
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Balise Then CType(Form1.ActiveMdiChild, doc_Editeur_Balise).Ecrire(Code)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog in the active document's folder and puts the chosen file into Champ, relative
    ''' to the document where Class_Fichier.Ouvrir_Fichier can make it so. A cancel leaves Champ alone.
    ''' </summary>
    Public Shared Sub Parcourir(ByVal Ctrl As OpenFileDialog, ByVal Champ As TextBox)
        Try
            ' The dialogs open only over an HTML, JSP or PHP editor, and all three hold these
            ' properties, so they are read late-bound.
            Dim Document As Object = Form1.ActiveMdiChild
            Ctrl.InitialDirectory = Document.DossierFichier
            Dim Retour As String = Class_Fichier.Ouvrir_Fichier(Ctrl, Document.NomCompletFichier, Document.DossierFichier)
            If Retour IsNot Nothing AndAlso Retour <> "CANCEL!" Then Champ.Text = Retour
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Gives ' nom="valeur"', or "" when the field is empty so the attribute is left out.
    ''' </summary>
    Public Shared Function Attribut(ByVal Nom As String, ByVal Valeur As String) As String
        If Valeur = "" Then Return ""
        Return " " & Nom & "=" & Chr(34) & Valeur & Chr(34)
    End Function

    ''' <summary>
    ''' A number field: 0 leaves the attribute out.
    ''' </summary>
    Public Shared Function Attribut(ByVal Nom As String, ByVal Valeur As Decimal) As String
        If Valeur = 0 Then Return ""
        Return Attribut(Nom, CStr(Valeur))
    End Function

    ''' <summary>
    ''' A check box: when checked gives ' nom="nom"' (checked="checked", disabled="disabled"...).
    ''' </summary>
    Public Shared Function Attribut(ByVal Nom As String, ByVal Coche As Boolean) As String
        If Coche = False Then Return ""
        Return Attribut(Nom, Nom)
    End Function

End Class
