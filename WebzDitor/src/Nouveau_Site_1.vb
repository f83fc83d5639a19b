''' <summary>
''' First page of Nouveau_Site: the site's name (TextBox1), local folder (TextBox2) and address
''' (TextBox3).
''' </summary>
Public Class Nouveau_Site_1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox2.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
