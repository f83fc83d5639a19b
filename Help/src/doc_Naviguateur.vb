' Shows a web page in a tabbed child window: Load navigates once to Adresse, and each finished
' page sets the tab text. The menu handlers close the main form's active child or all of its
' children, not only this one.
Imports Skybound.Gecko

Public Class doc_Naviguateur
    Private _Adresse As String = ""
    Public Property Adresse() As String
        Get
            Return _Adresse
        End Get
        Set(ByVal value As String)
            _Adresse = value
        End Set
    End Property

    Public Sub FermerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem2.Click
        Form1.ActiveMdiChild.Close()
        Form1.Refresh()
    End Sub

    Public Sub FermerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToutToolStripMenuItem2.Click
        For Each formchild As Form In Form1.MdiChildren

            formchild.Close()
        Next
        Form1.Refresh()
    End Sub

    Private Sub doc_PageDemarrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeckoWebBrowser1.Can_Show_ContextMenu = False
        ' Adresse must be set before the form is shown, because navigation happens only once,
        ' here.
        GeckoWebBrowser1.Navigate(Adresse)
    End Sub

    Private Sub doc_PageDemarrage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    Private Sub GeckoWebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeckoWebBrowser1.DocumentCompleted


        ' Keeps the tab caption in step with the title of each page that finishes loading.
        Me.TabText = GeckoWebBrowser1.DocumentTitle
    End Sub
End Class
