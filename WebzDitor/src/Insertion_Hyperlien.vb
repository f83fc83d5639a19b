' Builds one <a> element from the dialog, passes it to Class_Insertion.Ecrire on OK and then
' closes. Cancel closes without writing. Button1 fills the address box through
' Class_Insertion.Parcourir, and handlers report exceptions through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts a link: its text (TextBox1), address (TextBox2, Button1 browses), target (ComboBox1)
''' and title (TextBox3); an empty target or title is left out.
''' </summary>
Public Class Insertion_Hyperlien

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
        ' href is written directly, so it is present even when TextBox2 is empty, and TextBox1
        ' goes between the tags as typed. With address index.html and text Accueil, the tag opens
        ' <a href="index.html", adds target and title through Attribut, then ends with
        ' >Accueil</a>.
        Return "<a href=" & Chr(34) & TextBox2.Text & Chr(34) & Class_Insertion.Attribut("target", ComboBox1.Text) &
            Class_Insertion.Attribut("title", TextBox3.Text) & ">" & TextBox1.Text & "</a>"
    End Function

    Private Sub Insertion_Hyperlien_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Hyperlien_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' TextBox2 is the box code() reads for href.
            Class_Insertion.Parcourir(OpenFileDialog1, TextBox2)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
