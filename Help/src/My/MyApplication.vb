Imports Skybound.Gecko
Namespace My
  Partial Class MyApplication
    Public Sub Sub_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        'Chargement de Mozilla Gecko
            ' Startup runs before the main form is created, so the engine loads before the
            ' help page's browser exists. Help.exe sits beside WebzDitor.exe and shares its xulrunner folder.
            Xpcom.Initialize(My.Application.Info.DirectoryPath & "\xulrunner\")
    End Sub
  End Class
End Namespace
