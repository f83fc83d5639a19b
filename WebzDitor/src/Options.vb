''' <summary>
''' Edits Option_WebzDitor (Outils › Options). Label1 to Label8 show the general page and the pages
''' of the seven languages. Button1 (OK) and Button3 (Appliquer) store the pages in
''' config\options.xml and apply them at once: the captions in the chosen language, the current
''' site and the open editors. Button2 (Annuler) leaves the options as they were.
''' </summary>
Public Class Options

    Private Function Etiquettes() As Label()
        Return New Label() {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8}
    End Function

    Private Function Pages() As UserControl()
        Return New UserControl() {Options_General1, Options_HTML1, Options_PHP1, Options_JSP1, Options_CSS1, Options_JAVASCRIPT1, Options_TEXTE1, Options_XML1}
    End Function

    ''' <summary>
    ''' Shows the page of the label at Index, hides the others and marks that label as chosen. The
    ''' new document dialog uses it too.
    ''' </summary>
    Friend Shared Sub Afficher_Page(ByVal Etiquettes() As Label, ByVal Pages() As UserControl, ByVal Index As Integer)
        For i As Integer = 0 To Pages.Length - 1
            Pages(i).Visible = (i = Index)
            Etiquettes(i).BackColor = If(i = Index, SystemColors.Highlight, SystemColors.Window)
            Etiquettes(i).ForeColor = If(i = Index, SystemColors.HighlightText, SystemColors.WindowText)
        Next
    End Sub

    ''' <summary>
    ''' The pages show the options in force each time the dialog opens.
    ''' </summary>
    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Options_Langue()
            For Each Page As Object In Pages()
                Page.Afficher()
            Next
            Afficher_Page(Etiquettes(), Pages(), 0)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click
        Try
            Afficher_Page(Etiquettes(), Pages(), Array.IndexOf(Etiquettes(), sender))
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Appliquer()
        For Each Page As Object In Pages()
            Page.Enregistrer()
        Next
        Class_Option.Enregistrer_Option()
        Class_Option.Appliquer_Option()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Appliquer()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Appliquer()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
