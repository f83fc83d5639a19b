Imports System.Windows.Forms
''' <summary>
''' Adds an empty rule at the end of the active style sheet: the tag of ComboBox1, followed by
''' ".name" (RadioButton1, a class) or "#name" (RadioButton2, an id) when a name is given, so
''' "p" + "note" + class gives "p.note", "" + "menu" + id gives "#menu", "h1" alone gives "h1".
''' </summary>
Public Class box_CSS_Aouter_Classe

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
            Dim Nom As String = TextBox1.Text.Trim
            ' A class or id name cannot start with a digit; the dialog stays open.
            If Nom <> "" AndAlso Char.IsDigit(Nom(0)) Then
                MsgBox(LANGUAGEs.Val28, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim Selecteur As String = ComboBox1.Text.Trim
            If Nom <> "" Then Selecteur &= If(RadioButton2.Checked, "#", ".") & Nom
            ' With neither a tag nor a name there is no rule to write.
            If Selecteur = "" Then Exit Sub

            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                Dim Doc As doc_Editeur_CSS = CType(Form1.ActiveMdiChild, doc_Editeur_CSS)
                Dim Texte As String = Doc.CodeEditorControl1.Document.Text
                ' The rule goes after the last one, a blank line apart from it.
                Dim Debut As String = ""
                If Texte.Trim <> "" Then Debut = Environment.NewLine
                If Texte <> "" AndAlso Not Texte.EndsWith(vbLf) Then Debut = Environment.NewLine & Debut
                Doc.CodeEditorControl1.Caret.MoveAbsoluteEnd(False)
                Doc.Ecrire(Debut & Selecteur & " {" & Environment.NewLine & Environment.NewLine & "}" & Environment.NewLine)
                Doc.Actualiser()
            End If
            TextBox1.Text = ""
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub box_CSS_Aouter_Classe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Box_CSS_Ajouter_Classe_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
