' Builds one <input type="radio"> tag from the dialog, passes it to Class_Insertion.Ecrire on OK
' and then closes. Cancel closes without writing. Any exception from a handler is shown through
' Deboguer and goes no further.
Imports System.Windows.Forms
''' <summary>
''' Inserts a radio button with its group name and value, checked (CheckBox1) and disabled (CheckBox2).
''' </summary>
Public Class Insertion_Bouton_Radio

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
            ' The tag is written before the result is set, so a failing Ecrire leaves the dialog
            ' open for another try.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' Only the type is fixed here. Name, value, checked and disabled each go through
        ' Class_Insertion.Attribut, which gets text for the first two and a Boolean for each flag.
        Return "<input type=""radio""" & Class_Insertion.Attribut("name", TextBox1.Text) & Class_Insertion.Attribut("value", TextBox2.Text) &
            Class_Insertion.Attribut("checked", CheckBox1.Checked) & Class_Insertion.Attribut("disabled", CheckBox2.Checked) & " />"
    End Function

    Private Sub Insertion_Bouton_Radio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Bouton_Radio_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' Only TextBox1, the group name, is filtered; the value in TextBox2 takes any key.
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
