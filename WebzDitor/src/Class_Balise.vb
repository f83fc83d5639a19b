Imports CyvoLio.WebSystem

''' <summary>
''' Shared by the HTML, PHP and JSP editors: shows the tag at the caret in the Inspector
''' (Form1.Inspecteurs). Each editor's Modifier_Balise writes the grid back.
''' </summary>
Public Class Class_Balise

    ''' <summary>
    ''' Position is the caret's offset in HTML. The grid is emptied; when the caret sits inside a
    ''' known opening tag, the grid gets one row for each attribute that tag takes, each holding the
    ''' value the tag gives it. Identifier_Balise keeps the tag name for
    ''' HTML_PHP_Ecriture.Modifier_Balise.
    ''' </summary>
    Public Shared Sub Inspecter_Balise(ByVal HTML As String, ByVal Position As Integer)
        Form1.Inspecteurs.PropertyGrids1.Item.Clear()
        Dim Balise As String = HTML_PHP_Lecture.Recuperer_Balise_Actuel(HTML, Position)
        If Balise <> Nothing Then
            Dim Nom_Balise As String = HTML_PHP_Lecture.Identifier_Balise(Balise)
            If Nom_Balise <> Nothing Then
                For Each Attribut As String In HTML_PHP_Intellisense.Nom_Attribut_Existant(Nom_Balise)
                    ' Each attribute has its HTML_PHP_Inspecteur function, named after it without
                    ' ":" and "-": "xml:lang" gives xmllang, "http-equiv" gives HTTP_Equiv. A name
                    ' with no function adds no row.
                    For Each Fonction As System.Reflection.MethodInfo In GetType(HTML_PHP_Inspecteur).GetMethods()
                        If Fonction.IsStatic AndAlso Fonction.Name.Replace("_", "").ToLower = Attribut.Replace(":", "").Replace("-", "").ToLower Then
                            Fonction.Invoke(Nothing, New Object() {Form1.Inspecteurs.PropertyGrids1})
                        End If
                    Next
                Next
                Dim Valeur As String
                For i As Integer = 0 To Form1.Inspecteurs.PropertyGrids1.Item.Count - 1
                    ' Lire_Attribut gives "name|||||value", or Nothing when the tag lacks it.
                    Valeur = HTML_PHP_Lecture.Lire_Attribut(Balise, Form1.Inspecteurs.PropertyGrids1.Item(i).Name)
                    If Valeur <> Nothing Then
                        Form1.Inspecteurs.PropertyGrids1.Item(i).Value = Split(Valeur, "|||||")(1)
                    End If
                Next
            End If
        End If
        Form1.Inspecteurs.PropertyGrids1.Refresh()
    End Sub

End Class
