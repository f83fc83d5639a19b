''' <summary>
''' Edits one external tool: on load it takes the name selected in Modifier_outils_externes, shows
''' that file name for renaming and the file's text for editing, which Button1 can fill with a path
''' picked from a file dialog. OK saves the text to the old file, renames the file if needed, and
''' rebuilds the list in the calling dialog before closing with an OK result; Cancel closes without
''' saving.
''' </summary>
Public Class Modifier_un_outil_externe
    ''' <summary>
    ''' The tool's file name as loaded; the text is always written under this name before any
    ''' rename.
    ''' </summary>
    Dim AncienNom As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Rejects the characters Windows forbids in file names, because the name becomes a
            ' file in config\tools; after the message the dialog stays open.
            If TextBox2.Text.Contains("\") OrElse TextBox2.Text.Contains("/") OrElse TextBox2.Text.Contains(":") OrElse TextBox2.Text.Contains("*") OrElse TextBox2.Text.Contains("?") OrElse TextBox2.Text.Contains("""") OrElse TextBox2.Text.Contains("<") OrElse TextBox2.Text.Contains(">") OrElse TextBox2.Text.Contains("|") Then
                MsgBox(LANGUAGEs.Val14 & Environment.NewLine & "\ / : * ? "" < > |", MsgBoxStyle.Exclamation)
            Else
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\config\tools\" & AncienNom, TextBox1.Text, False)
                ' Compared without case, so a case-only change such as "Bloc-notes" to
                ' "bloc-notes" skips RenameFile and the file keeps its old spelling.
                If AncienNom.ToLower <> TextBox2.Text.ToLower Then
                    ' RenameFile takes a bare name, not a path. An empty or already used name
                    ' makes it throw after the text is saved, and the dialog stays open.
                    My.Computer.FileSystem.RenameFile(Application.StartupPath & "\config\tools\" & AncienNom, TextBox2.Text)
                End If
                ' Rebuilds the other dialog's list so a renamed tool appears under its new name.
                Modifier_outils_externes.ListBox1.Items.Clear()
                Dim INT() As String = Nothing
                For Each files As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\config\tools\", FileIO.SearchOption.SearchTopLevelOnly)
                    INT = files.Split("\"c, "/"c)
                    Modifier_outils_externes.ListBox1.Items.Add(INT(INT.Length - 1))
                Next
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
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
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub Modifier_un_outil_externe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Class_Language.Modifier_un_outil_externe_Langue()
            AncienNom = Modifier_outils_externes.ListBox1.SelectedItem
            TextBox2.Text = AncienNom
            TextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\config\tools\" & AncienNom)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
