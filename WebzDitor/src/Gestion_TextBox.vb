''' <summary>
''' Key filters shared by the dialogs' text boxes, called from their KeyPress handlers.
''' </summary>
Public Class Gestion_TextBox

    ''' <summary>
    ''' Lets only letters, digits and control keys (Backspace and the like) through; any other
    ''' character is refused.
    ''' </summary>
    Public Shared Sub Textbox_Lettre_Chiffre_Uniquement(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not (Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub

End Class
