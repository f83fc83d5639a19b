Imports System.Windows.Forms
''' <summary>
''' Asks for a line number. The editor's AllerLigne sets NumericUpDown1 from 1 to its line count
''' and, on OK, moves the caret to the chosen line.
''' </summary>
Public Class AllerALaLigne

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
