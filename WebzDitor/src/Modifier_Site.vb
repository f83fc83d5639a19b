' Loads config\site.xml under the application folder, fills six boxes from one Site element on
' load and writes them back on OK. Both handlers find the element by position, using the index
' stored in Index_Site when the dialog opens. OK saves the whole document, then asks the file
' explorer to list the sites again.
Imports System.Xml
''' <summary>
''' Edits the Site of config\site.xml selected in Gestionnaire_des_sites (its index in the list is
''' its index in the file) and writes the six fields back to it.
''' </summary>
Public Class Modifier_Site
    ''' <summary>
    ''' Index of the edited Site among the file's Site elements, taken when the dialog opens.
    ''' </summary>
    Dim Index_Site As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Dim Document As New XmlDocument()
            Document.Load(Application.StartupPath & "\config\site.xml")
            ' The file is read again here rather than kept from load, so the document is reloaded
            ' and saved with only this element's six attributes changed. SetAttribute adds any
            ' attribute that is missing.
            Dim Site As XmlElement = CType(Document.GetElementsByTagName("Site")(Index_Site), XmlElement)
            Site.SetAttribute("title", TextBox1.Text)
            Site.SetAttribute("path", TextBox2.Text)
            Site.SetAttribute("adress", TextBox3.Text)
            Site.SetAttribute("host", TextBox4.Text)
            Site.SetAttribute("user", TextBox5.Text)
            Site.SetAttribute("pass", TextBox6.Text)
            Document.Save(Application.StartupPath & "\config\site.xml")
            ' The list is refreshed after Save, once the file on disk holds the new values.
            Form1.Explorateur_de_Fichiers.Lister_Sites()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The folder dialog starts at the current path, and a cancelled dialog leaves TextBox2
            ' as it was.
            FolderBrowserDialog1.SelectedPath = TextBox2.Text
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox2.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Modifier_Site_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Class_Language.Modifier_Site_Langue()
            ' The caller opens this dialog only when a site is selected.
            Index_Site = Gestionnaire_des_sites.ListBox1.SelectedIndex
            Dim Document As New XmlDocument()
            Document.Load(Application.StartupPath & "\config\site.xml")
            ' GetElementsByTagName counts Site elements in document order. If the index falls
            ' outside them, the indexer gives Nothing, GetAttribute throws and the error goes to
            ' Deboguer. A missing attribute reads as an empty string.
            Dim Site As XmlElement = CType(Document.GetElementsByTagName("Site")(Index_Site), XmlElement)
            TextBox1.Text = Site.GetAttribute("title")
            TextBox2.Text = Site.GetAttribute("path")
            TextBox3.Text = Site.GetAttribute("adress")
            TextBox4.Text = Site.GetAttribute("host")
            TextBox5.Text = Site.GetAttribute("user")
            TextBox6.Text = Site.GetAttribute("pass")
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
