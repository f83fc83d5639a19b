''' <summary>
''' The first-start dialog (My/MyApplication.vb): the user picks the interface language among the
''' files of language\; OK stores the file name in Option_WebzDitor.Language and saves the options.
''' </summary>
Public Class Configuration_Environement

    Private Sub Configuration_Environement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The options are read first, so the save below keeps those shipped in config\options.xml.
            Class_Option.Lire_Option()
            Class_Language.Configuration_Environement_Langue()
            ComboBox1.Items.Clear()
            For Each Fichier As IO.FileInfo In New IO.DirectoryInfo(Application.StartupPath & "\language").GetFiles()
                ComboBox1.Items.Add(Fichier.Name)
            Next
            ComboBox1.SelectedItem = Option_WebzDitor.Language
            If ComboBox1.SelectedIndex = -1 AndAlso ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Option_WebzDitor.Language = ComboBox1.Text
            ' A copy without its config\ folder gets it here, so the options and then the sites file are written.
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\config")
            Class_Option.Enregistrer_Option()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
