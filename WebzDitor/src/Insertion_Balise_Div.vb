Imports System.Windows.Forms
''' <summary>
''' Inserts a <div> with the id (TextBox1) and class (TextBox2) given; an empty one is left out.
''' </summary>
Public Class Insertion_Balise_Div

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
            ' As in Insertion_Ancre, an id that starts with a digit is refused.
            If TextBox1.Text Like "[0-9]*" Then
                MsgBox(LANGUAGEs.Val28, MsgBoxStyle.Exclamation)
            Else
                Class_Insertion.Ecrire(code())
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        Return "<div" & Class_Insertion.Attribut("id", TextBox1.Text) & Class_Insertion.Attribut("class", TextBox2.Text) & "></div>"
    End Function

    Private Sub Insertion_Balise_Div_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Balise_DIV_Langue()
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
