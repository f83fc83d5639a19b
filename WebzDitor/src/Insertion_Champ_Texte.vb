Imports System.Windows.Forms
''' <summary>
''' Inserts a text field, or a masked (password) one when ComboBox1 is at index 1; the callers set
''' the index before ShowDialog. Name, value, size, maximum length, tab index, read-only and
''' disabled come from the fields; an empty text or a 0 is left out.
''' </summary>
Public Class Insertion_Champ_Texte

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
        Dim Genre As String = "text"
        If ComboBox1.SelectedIndex = 1 Then Genre = "password"
        Return "<input type=" & Chr(34) & Genre & Chr(34) & Class_Insertion.Attribut("name", TextBox1.Text) & Class_Insertion.Attribut("value", TextBox2.Text) &
            Class_Insertion.Attribut("size", NumericUpDown1.Value) & Class_Insertion.Attribut("maxlength", NumericUpDown2.Value) &
            Class_Insertion.Attribut("tabindex", NumericUpDown3.Value) & Class_Insertion.Attribut("readonly", CheckBox1.Checked) &
            Class_Insertion.Attribut("disabled", CheckBox2.Checked) & " />"
    End Function

    Private Sub Insertion_Champ_Texte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Champ_Texte_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
