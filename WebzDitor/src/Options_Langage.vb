''' <summary>
''' The page of one language's options in Options. The language is the end of the class name:
''' Options_HTML edits the HTML_ fields of Option_WebzDitor (HTML_Police, HTML_4Edit...) and opens
''' Colorisation_Syntaxe with TYPE "HTML". The Tag of each editable control names its field after
''' that prefix. A control whose field the language lacks (there is no JAVASCRIPT_Tabulation) is
''' hidden, and so is a group left with none.
''' </summary>
Public Class Options_Langage

    Private ReadOnly Property Langage() As String
        Get
            Return Me.GetType.Name.Substring("Options_".Length)
        End Get
    End Property

    Private Function Champs() As Control()
        Return New Control() {ComboBox1, NumericUpDown1, NumericUpDown2, CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9}
    End Function

    Private Function Champ(ByVal Ctrl As Control) As Reflection.FieldInfo
        Return GetType(OPTIONSS).GetField(Langage & CStr(Ctrl.Tag))
    End Function

    ''' <summary>
    ''' Shows the language's values of Option_WebzDitor. A size or tab width that is not a number
    ''' shows as the smallest value the box allows.
    ''' </summary>
    Public Sub Afficher()
        For Each Ctrl As Control In Champs()
            Ctrl.Visible = Champ(Ctrl) IsNot Nothing
            If Champ(Ctrl) Is Nothing Then Continue For
            Dim Valeur As Object = Champ(Ctrl).GetValue(Option_WebzDitor)
            If TypeOf Ctrl Is CheckBox Then
                CType(Ctrl, CheckBox).Checked = CBool(Valeur)
            ElseIf TypeOf Ctrl Is NumericUpDown Then
                With CType(Ctrl, NumericUpDown)
                    .Value = Math.Min(.Maximum, Math.Max(.Minimum, CDec(Val(CStr(Valeur)))))
                End With
            Else
                Ctrl.Text = CStr(Valeur)
            End If
        Next
        GroupBox3.Visible = Champ(NumericUpDown2) IsNot Nothing
        GroupBox5.Visible = Champ(CheckBox8) IsNot Nothing
    End Sub

    ''' <summary>
    ''' Stores the page in Option_WebzDitor; font size and tab width as text ("10"), as Lire_Option
    ''' reads them.
    ''' </summary>
    Public Sub Enregistrer()
        ' The structure is boxed once, its fields set on that box, and the box copied back.
        Dim Valeurs As ValueType = Option_WebzDitor
        For Each Ctrl As Control In Champs()
            If Champ(Ctrl) Is Nothing Then Continue For
            If TypeOf Ctrl Is CheckBox Then
                Champ(Ctrl).SetValue(Valeurs, CType(Ctrl, CheckBox).Checked)
            ElseIf TypeOf Ctrl Is NumericUpDown Then
                Champ(Ctrl).SetValue(Valeurs, CStr(CType(Ctrl, NumericUpDown).Value))
            Else
                Champ(Ctrl).SetValue(Valeurs, Ctrl.Text)
            End If
        Next
        Option_WebzDitor = CType(Valeurs, OPTIONSS)
    End Sub

    Private Sub Options_Langage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For Each Famille As FontFamily In FontFamily.Families
                ComboBox1.Items.Add(Famille.Name)
            Next
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The colours of the language's syntax, in syntaxes\, which editors opened afterwards show.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Colorisation_Syntaxe.TYPE = Langage
            Colorisation_Syntaxe.ShowDialog()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class

Public Class Options_HTML : Inherits Options_Langage : End Class
Public Class Options_PHP : Inherits Options_Langage : End Class
Public Class Options_JSP : Inherits Options_Langage : End Class
Public Class Options_JAVASCRIPT : Inherits Options_Langage : End Class
Public Class Options_TEXTE : Inherits Options_Langage : End Class
Public Class Options_XML : Inherits Options_Langage : End Class

''' <summary>
''' CSS has one completion option, CSS_Intellisense: the list of properties after a ";".
''' </summary>
Public Class Options_CSS
    Inherits Options_Langage

    Public Sub New()
        CheckBox6.Tag = "_Intellisense"
        CheckBox6.Text = "Liste des propriétés après un point-virgule"
    End Sub

End Class
