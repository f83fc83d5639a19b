''' <summary>
''' The general page of Options: start page, recent files, the site opened at start (a title of
''' config\site.xml), updates, and the interface language (a file of language\).
''' </summary>
Public Class Options_General

    ''' <summary>
    ''' Called by Options_Load on each opening; both lists are refilled before the stored values are
    ''' set, so reopening never duplicates entries.
    ''' </summary>
    Public Sub Afficher()
        ComboBox1.Items.Clear()
        ' Without config\site.xml the site list stays empty.
        If IO.File.Exists(Application.StartupPath & "\config\site.xml") = True Then
            For Each Site As XElement In XDocument.Load(Application.StartupPath & "\config\site.xml").Root.Elements("Site")
                ComboBox1.Items.Add(Site.@title)
            Next
        End If
        ComboBox2.Items.Clear()
        ' Lists every file of language\ by its name with extension; a missing folder throws, and
        ' the dialog's Load handler reports it.
        For Each Fichier As IO.FileInfo In New IO.DirectoryInfo(Application.StartupPath & "\language").GetFiles()
            ComboBox2.Items.Add(Fichier.Name)
        Next
        CheckBox1.Checked = Option_WebzDitor.StartPage
        CheckBox2.Checked = Option_WebzDitor.RecentFile
        CheckBox3.Checked = Option_WebzDitor.OpenWebSite
        ComboBox1.Text = Option_WebzDitor.WebSite
        ' The site list is usable only while opening a site at start is checked, and
        ' CheckBox3_CheckedChanged keeps it so.
        ComboBox1.Enabled = CheckBox3.Checked
        CheckBox4.Checked = Option_WebzDitor.Update
        ComboBox2.Text = Option_WebzDitor.Language
    End Sub

    ''' <summary>
    ''' Only fills Option_WebzDitor; Options.Appliquer then writes config\options.xml and applies
    ''' it.
    ''' </summary>
    Public Sub Enregistrer()
        Option_WebzDitor.StartPage = CheckBox1.Checked
        Option_WebzDitor.RecentFile = CheckBox2.Checked
        Option_WebzDitor.OpenWebSite = CheckBox3.Checked
        Option_WebzDitor.WebSite = ComboBox1.Text
        Option_WebzDitor.Update = CheckBox4.Checked
        Option_WebzDitor.Language = ComboBox2.Text
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Try
            ComboBox1.Enabled = CheckBox3.Checked
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
