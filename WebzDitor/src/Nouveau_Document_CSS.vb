Imports CyvoLio.WebSystem

''' <summary>
''' The CSS page of Nouveau_Document: the new style sheet starts with one rule for the selector of
''' TextBox1, holding the properties set here. The font (GroupBox3): family, size, colour, bold,
''' italic. The text (GroupBox4): underlined and struck through, line height, letter spacing and
''' first-line indent. A size of 0, an empty family or no colour leaves the property out.
''' </summary>
Public Class Nouveau_Document_CSS

    Private Couleur As Color = Color.Empty

    Public Function Code() As String
        Dim Decoration As String = Trim(If(CheckBox2.Checked, "underline ", "") & If(CheckBox1.Checked, "line-through", ""))
        Return TextBox1.Text & " {" & Environment.NewLine & _
            Propriete("font-family", ComboBox1.Text) & _
            Propriete("font-size", Pixels(NumericUpDown1)) & _
            Propriete("color", If(Couleur.IsEmpty, "", Autre.Color_To_HTML(Couleur))) & _
            Propriete("font-weight", If(Gras_CheckBox.Checked, "bold", "")) & _
            Propriete("font-style", If(Italic_CheckBox.Checked, "italic", "")) & _
            Propriete("text-decoration", Decoration) & _
            Propriete("line-height", Pixels(NumericUpDown2)) & _
            Propriete("letter-spacing", Pixels(NumericUpDown3)) & _
            Propriete("text-indent", Pixels(NumericUpDown4)) & _
            "}" & Environment.NewLine
    End Function

    ' One line of the rule, as CSS_Ecriture writes them, or nothing for an empty value.
    Private Function Propriete(ByVal Nom As String, ByVal Valeur As String) As String
        If Valeur = "" Then Return ""
        Return Space(4) & Nom & ":" & Valeur & ";" & Environment.NewLine
    End Function

    Private Function Pixels(ByVal Nombre As NumericUpDown) As String
        If Nombre.Value = 0 Then Return ""
        Return Nombre.Value & "px"
    End Function

    Private Sub Nouveau_Document_CSS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For Each Famille As FontFamily In FontFamily.Families
                ComboBox1.Items.Add(Famille.Name)
            Next
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The text colour; the button shows it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                Couleur = ColorDialog1.Color
                Button1.BackColor = Couleur
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
