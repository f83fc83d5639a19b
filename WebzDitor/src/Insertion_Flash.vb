Imports System.Windows.Forms
''' <summary>
''' Inserts a Flash animation (an <object> with its movie parameter) from the source in TextBox1;
''' Button1 browses.
''' </summary>
Public Class Insertion_Flash

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' TextBox1 feeds both data and the movie parameter, so both name the same file. With
        ' anim.swf the result is three lines: the <object ... data="anim.swf"> line, a
        ' tab-indented <param name="movie" value="anim.swf" />, and </object>.
        Return "<object type=""application/x-shockwave-flash"" data=" & Chr(34) & TextBox1.Text & Chr(34) & ">" & Environment.NewLine &
            vbTab & "<param name=""movie"" value=" & Chr(34) & TextBox1.Text & Chr(34) & " />" & Environment.NewLine &
            "</object>"
    End Function

    Private Sub Insertion_Flash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Flash_Langue()
            ' The loader keeps the file dialog's title and filter (keys 727 and 728) in Val29 and Val30.
            OpenFileDialog1.Title = LANGUAGEs.Val29
            OpenFileDialog1.Filter = LANGUAGEs.Val30
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Class_Insertion.Parcourir(OpenFileDialog1, TextBox1)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
