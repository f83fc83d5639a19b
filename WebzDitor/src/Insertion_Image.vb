Imports System.Windows.Forms
''' <summary>
''' Inserts an <img> with its source (TextBox1, Button1 browses), alternative text (TextBox2) and
''' size (GroupBox1: width TextBox3, height TextBox4, in pixels or with %; empty is left out).
''' </summary>
Public Class Insertion_Image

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
        Return "<img src=" & Chr(34) & TextBox1.Text & Chr(34) & " alt=" & Chr(34) & TextBox2.Text & Chr(34) &
            Class_Insertion.Attribut("width", TextBox3.Text) & Class_Insertion.Attribut("height", TextBox4.Text) & " />"
    End Function

    Private Sub Insertion_Image_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Image_Langue()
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
