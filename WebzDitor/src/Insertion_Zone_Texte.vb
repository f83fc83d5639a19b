' Builds one <textarea> element from the dialog, passes it to Class_Insertion.Ecrire on OK and
' then closes. Cancel closes without writing. Any handler exception is shown through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts a <textarea> with its name, columns, rows, tab index, read-only and disabled flags, and
''' its starting text (TextBox2).
''' </summary>
Public Class Insertion_Zone_Texte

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
            ' Ecrire runs before the result is set, so if it throws, the dialog stays open.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' Columns, rows and tab index reach Attribut as Decimal, and the two flags as Boolean.
        ' TextBox2 is placed between the tags with no added line break, so the area starts with
        ' exactly that text.
        Return "<textarea" & Class_Insertion.Attribut("name", TextBox1.Text) & Class_Insertion.Attribut("cols", NumericUpDown1.Value) &
            Class_Insertion.Attribut("rows", NumericUpDown2.Value) & Class_Insertion.Attribut("tabindex", NumericUpDown3.Value) &
            Class_Insertion.Attribut("readonly", CheckBox1.Checked) & Class_Insertion.Attribut("disabled", CheckBox2.Checked) & ">" &
            TextBox2.Text & "</textarea>"
    End Function

    Private Sub Insertion_Zone_Texte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Zone_Texte_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' Only the name box uses the key filter; the starting text takes any key.
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
