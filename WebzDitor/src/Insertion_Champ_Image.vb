' Builds one <input type="image"> tag from the dialog, passes it to Class_Insertion.Ecrire on OK
' and then closes. Cancel closes without writing. Button1 fills the source box through
' Class_Insertion.Parcourir before OK reads it. Every handler routes its exceptions to Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts an image field (an <input type="image">) with its name, source (Button1 browses),
''' alternative text, size, border, alignment, spacing, title, tab index and disabled flag; an empty
''' text or a 0 is left out.
''' </summary>
Public Class Insertion_Champ_Image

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
            ' Ecrire runs first, so if it throws, no result is set and the dialog stays open.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' src and alt are written directly, so they appear even when empty, while the rest go
        ' through Attribut. Width and height come from plain text boxes with no key filter, so
        ' they take whatever is typed, such as 120 or 50%.
        Return "<input type=""image""" & Class_Insertion.Attribut("name", TextBox1.Text) & " src=" & Chr(34) & TextBox2.Text & Chr(34) &
            " alt=" & Chr(34) & TextBox3.Text & Chr(34) & Class_Insertion.Attribut("width", TextBox4.Text) & Class_Insertion.Attribut("height", TextBox5.Text) &
            Class_Insertion.Attribut("border", NumericUpDown1.Value) & Class_Insertion.Attribut("align", ComboBox1.Text) &
            Class_Insertion.Attribut("hspace", NumericUpDown2.Value) & Class_Insertion.Attribut("vspace", NumericUpDown3.Value) &
            Class_Insertion.Attribut("title", TextBox6.Text) & Class_Insertion.Attribut("tabindex", NumericUpDown4.Value) &
            Class_Insertion.Attribut("disabled", CheckBox2.Checked) & " />"
    End Function

    Private Sub Insertion_Champ_Image_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Champ_Image_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Parcourir receives the dialog and TextBox2, the box code() reads for src, so
            ' whatever it puts there becomes the source of the tag.
            Class_Insertion.Parcourir(OpenFileDialog1, TextBox2)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' Only the name box is filtered; the size and title boxes take any key.
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
