Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Ouvrir la première page de l'aide (dossier help à côté de Help.exe)
        Dim page As New doc_Naviguateur
        ' doc_Naviguateur navigates only in its Load, so the address is set before it is shown.
        page.Adresse = "file:///" & Application.StartupPath & "\help\index.html"
        page.Show(DockPanel)
    End Sub
End Class
