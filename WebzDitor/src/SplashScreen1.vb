''' <summary>
''' The splash screen of the application framework (My/MyApplication.Designer.vb), shown while
''' Form1 loads: Label5 holds the current start-up step and ProgressBar1 its progress.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = My.Application.Info.ProductName
        Label2.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Label3.Text = My.Application.Info.Copyright
    End Sub

End Class
