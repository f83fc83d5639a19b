' Builds a mailto: link, passes it to Class_Insertion.Ecrire on OK and then closes. Cancel closes
' without writing, and handlers report exceptions through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts a mailto: link with its text (TextBox1) and e-mail address (TextBox2).
''' </summary>
Public Class Insertion_Messagerie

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
            ' Writing comes before the result, so a failing Ecrire keeps the dialog open.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' The address is appended to mailto: inside the href quotes, and the link text is placed
        ' between the tags. Neither goes through Attribut, so both appear even when empty.
        Return "<a href=" & Chr(34) & "mailto:" & TextBox2.Text & Chr(34) & ">" & TextBox1.Text & "</a>"
    End Function

    Private Sub Insertion_Messagerie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Messagerie_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
