' Tells whether a document is already open in an MDI child of Form1 by matching four path
' properties read through reflection, and brings a matching window forward.
Imports System.Xml.XPath

Public Class Class_Application

    Public Shared Function Determiner_Si_Document_Deja_Ouvert(ByVal DossierFichier As String, ByVal NomFichier As String, ByVal NomCompletFichier As String, ByVal NomCompletTemporaireFichier As String) As Boolean
        Try
            Dim Flag_Deja_Ouvert As Boolean = False
            Dim Status_Win_Child As Form
            For Each Status_Win_Child In Form1.MdiChildren
                ' And does not short-circuit, so all four properties are read; a child without one
                ' gets Nothing from GetProperty and the call throws into the Catch.
                If Status_Win_Child.GetType().GetProperty("DossierFichier").GetValue(Status_Win_Child, Nothing) = DossierFichier And Status_Win_Child.GetType().GetProperty("NomFichier").GetValue(Status_Win_Child, Nothing) = NomFichier And Status_Win_Child.GetType().GetProperty("NomCompletFichier").GetValue(Status_Win_Child, Nothing) = NomCompletFichier And Status_Win_Child.GetType().GetProperty("NomCompletTemporaireFichier").GetValue(Status_Win_Child, Nothing) = NomCompletTemporaireFichier Then
                    Status_Win_Child.Activate()
                    Flag_Deja_Ouvert = True
                End If
            Next
            Return Flag_Deja_Ouvert
        Catch Err As Exception
            Deboguer.Err = Err
            Deboguer.ShowDialog()
        End Try
        ' Reached only after the error dialog closes.
        Return False
    End Function

End Class
