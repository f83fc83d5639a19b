' Builds a <table> with empty cells from the dialog, passes it to Class_Insertion.Ecrire on OK and
' then closes. Cancel closes without writing. Handlers report exceptions through Deboguer.
Imports System.Windows.Forms
''' <summary>
''' Inserts a table of NumericUpDown1 rows and NumericUpDown2 columns of empty cells, with its width
''' (TextBox1), border, cell padding and spacing (NumericUpDown3 to 5, 0 is left out) and caption (TextBox2).
''' </summary>
Public Class Insertion_Tableau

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
            Class_Insertion.Ecrire(code())
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Function code() As String
        Dim s As String = "<table" & Class_Insertion.Attribut("width", TextBox1.Text) & Class_Insertion.Attribut("border", NumericUpDown3.Value) &
            Class_Insertion.Attribut("cellpadding", NumericUpDown4.Value) & Class_Insertion.Attribut("cellspacing", NumericUpDown5.Value) & ">" & Environment.NewLine
        ' The caption, if any, is placed right after the opening tag, before every row.
        If TextBox2.Text <> "" Then s &= vbTab & "<caption>" & TextBox2.Text & "</caption>" & Environment.NewLine
        ' Both loop bounds come from the NumericUpDown Decimal values, and with 0 rows no <tr> is
        ' written. With 2 rows and 3 columns, each row gives one <tr> line, three <td></td> lines
        ' and one </tr> line, so ten lines follow the opening tag.
        For i As Integer = 1 To NumericUpDown1.Value
            s &= vbTab & "<tr>" & Environment.NewLine
            For j As Integer = 1 To NumericUpDown2.Value
                s &= vbTab & vbTab & "<td></td>" & Environment.NewLine
            Next
            s &= vbTab & "</tr>" & Environment.NewLine
        Next
        ' The last row already ends with a line break, so </table> starts its own line.
        Return s & "</table>"
    End Function

    Private Sub Insertion_Tableau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Insertion_Tableau_Langue()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
