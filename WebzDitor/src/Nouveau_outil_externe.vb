''' <summary>
''' Dialog that registers an external tool: TextBox2 gives its name and TextBox1 its path, which
''' Button1 can fill from a file picker. On OK, the path is saved as the text of a file named after
''' the tool under config\tools, and the list shown in Modifier_outils_externes is rebuilt from that
''' folder. Every handler passes exceptions to Deboguer by setting Err before showing it.
''' </summary>
Public Class Nouveau_outil_externe
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The name becomes a file name, so the characters Windows forbids in file names are
            ' refused here.
            If TextBox2.Text.Contains("\") = True OrElse _
                TextBox2.Text.Contains("/") = True OrElse _
                TextBox2.Text.Contains(":") = True OrElse _
                TextBox2.Text.Contains("*") = True OrElse _
                TextBox2.Text.Contains("?") = True OrElse _
                TextBox2.Text.Contains("""") = True OrElse _
                TextBox2.Text.Contains("<") = True OrElse _
                TextBox2.Text.Contains(">") = True OrElse _
                TextBox2.Text.Contains("|") = True Then
                MsgBox(LANGUAGEs.Val14 + Environment.NewLine + "\ / : * ? "" < > |", MsgBoxStyle.Exclamation)
            Else
                ' The duplicate check compares names in lower case against the other form's list,
                ' so "Notepad" is refused when "notepad" is listed; it trusts that the list
                ' matches the folder.
                For Each item As String In Modifier_outils_externes.ListBox1.Items
                    If item.ToLower = TextBox2.Text.ToLower Then
                        MsgBox(LANGUAGEs.Val15 + TextBox2.Text + LANGUAGEs.Val16, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
                ' With False, an existing file is overwritten rather than appended to; the file
                ' holds only the tool path.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\config\tools\" + TextBox2.Text, TextBox1.Text, False)

                ' The list is rebuilt from disk rather than appended to, so it shows exactly the
                ' files in the folder.
                Modifier_outils_externes.ListBox1.Items.Clear()
                Dim TXT() As String = Nothing
                For Each OBJET As String In My.Computer.FileSystem.GetFiles(Application.StartupPath + "\config\tools\", FileIO.SearchOption.SearchTopLevelOnly)
                    ' Only the last path segment (after "\", or "/" under Mono) is listed, e.g.
                    ' "...\config\tools\Editeur" shows as "Editeur".
                    TXT = OBJET.Split("\"c, "/"c)
                    Modifier_outils_externes.ListBox1.Items.Add(TXT(TXT.Length - 1))
                Next

                ' Setting OK tells the caller that a tool was saved, while Cancel sets Cancel.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Nouveau_outil_externe_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Nouveau_outil_externe_Langue()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
