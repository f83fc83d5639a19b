' Builds an empty <form> element from the dialog, passes it to Class_Insertion.Ecrire on OK and
' then closes. Cancel closes without writing. Button1 fills the action box through
' Class_Insertion.Parcourir, and every handler reports exceptions through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts an empty <form> with its action (TextBox1, Button1 browses), method (ComboBox1), name
''' (TextBox2) and encoding (ComboBox2); an empty one is left out.
''' </summary>
Public Class Insertion_Formulaire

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
            ' The result is set only after Ecrire returns, so a failure keeps the dialog open.
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        ' Method and encoding use whatever Text the combo boxes show. Environment.NewLine splits
        ' the opening and closing tags, giving two lines with nothing between them for the form's
        ' content.
        Return "<form" & Class_Insertion.Attribut("action", TextBox1.Text) & Class_Insertion.Attribut("method", ComboBox1.Text) &
            Class_Insertion.Attribut("name", TextBox2.Text) & Class_Insertion.Attribut("enctype", ComboBox2.Text) & ">" & Environment.NewLine & "</form>"
    End Function

    Private Sub Insertion_Formulaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Formulaire_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Class_Insertion.Parcourir(OpenFileDialog1, TextBox1)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Here the name sits in TextBox2, so the key filter is attached to it rather than to TextBox1,
    ''' which holds the action.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Try
            Gestion_TextBox.Textbox_Lettre_Chiffre_Uniquement(sender, e)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
