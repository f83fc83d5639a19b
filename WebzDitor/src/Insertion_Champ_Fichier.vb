' Builds one <input type="file"> tag, passes it to Class_Insertion.Ecrire on OK and then closes.
' Cancel closes without writing. Every handler shows any exception through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts a file field with its name, size (0 is left out) and disabled flag (CheckBox2).
''' </summary>
Public Class Insertion_Champ_Fichier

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
            ' Writing before setting DialogResult means a failing Ecrire leaves the form open with
            ' its values.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' NumericUpDown1.Value is a Decimal, so size reaches Attribut as a number, while the name
        ' is text and the disabled flag is a Boolean. This tag has no value attribute.
        Return "<input type=""file""" & Class_Insertion.Attribut("name", TextBox1.Text) & Class_Insertion.Attribut("size", NumericUpDown1.Value) &
            Class_Insertion.Attribut("disabled", CheckBox2.Checked) & " />"
    End Function

    Private Sub Insertion_Champ_Fichier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Champ_Fichier_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' The same key filter as the other name boxes gets e, so its decision on each key
            ' applies to TextBox1.
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
