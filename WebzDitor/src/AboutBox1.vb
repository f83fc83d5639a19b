''' <summary>
''' Aide › A propos de WebzDitor: the product name, version, copyright and company of the program
''' (My.Application.Info), with the title and version captions of the language file (Val12, Val13).
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.AboutBox1_Langue()
            Me.Text = LANGUAGEs.Val12 & " " & My.Application.Info.ProductName
            Me.LabelProductName.Text = My.Application.Info.ProductName
            Me.LabelVersion.Text = LANGUAGEs.Val13 & " " & My.Application.Info.Version.ToString
            Me.LabelCopyright.Text = My.Application.Info.Copyright
            Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
