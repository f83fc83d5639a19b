' Builds an HTML anchor element from the text in TextBox1 and writes it into the active MDI editor
' child. On load, the dialog's interface text is applied, and key presses go to a shared helper.
' OK validates the text, then inserts what code() returns. Every handler sends its exceptions to
' the Deboguer dialog.
Imports System.Windows.Forms
Public Class Insertion_Ancre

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
            ' A name starting with a digit is rejected with a message and the dialog stays open;
            ' an empty box passes this check.
            If TextBox1.Text.StartsWith("0") OrElse TextBox1.Text.StartsWith("1") OrElse TextBox1.Text.StartsWith("2") OrElse TextBox1.Text.StartsWith("3") OrElse TextBox1.Text.StartsWith("4") OrElse TextBox1.Text.StartsWith("5") OrElse TextBox1.Text.StartsWith("6") OrElse TextBox1.Text.StartsWith("7") OrElse TextBox1.Text.StartsWith("8") OrElse TextBox1.Text.StartsWith("9") Then
                MsgBox(LANGUAGEs.Val28, MsgBoxStyle.Exclamation)
            Else

                Dim c As String = code()
                ' Only HTML, JSP and PHP editor children receive the text; with any other active
                ' child, or none, nothing is written, yet the dialog still closes with OK.
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire(c)
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire(c)
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire(c)
                End If
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
    Function code() As String
        Try
            Dim nom As String = Nothing, id As String = Nothing
            ' The typed text fills both attributes, so "top" yields <a name="top" id="top" ></a>.
            nom = " name=" & Chr(34) & TextBox1.Text & Chr(34)
            id = " id=" & Chr(34) & TextBox1.Text & Chr(34)

            Dim s As String = "<a" & nom & id & " ></a>"
            Return s
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
        ' Reached only after an exception, so callers can receive Nothing.
        Return Nothing
    End Function

    Private Sub Insertion_Balise_Div_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Ancre_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' Passing sender and e hands this box's keystroke to the shared helper.
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
