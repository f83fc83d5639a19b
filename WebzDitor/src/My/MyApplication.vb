Imports Skybound.Gecko
Namespace My 
  Partial Class MyApplication
    Public Sub Sub_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
      Try
        'Initialisation du démarrage du logiciel
            SplashScreen1.Label5.Text = "Etat : Initialisation"
            SplashScreen1.ProgressBar1.Value = 0

        'On applique le langage du logiciel
            Class_Language.AUTRE_Langue()

        'Est-ce le premier démarrage du logiciel ?
            If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\firststart") Then
                ' The marker is created before the options window opens, so later starts skip that
                ' window.
                IO.File.Create(My.Application.Info.DirectoryPath & "\firststart").Close()
                Premier_Demarrage = True

                'On montre la fenetre des options du logiciel
                    Configuration_Environement.ShowDialog()
            End If

        'Chargement de Mozilla Gecko
            SplashScreen1.Label5.Text = "Etat : Chargement de Mozilla Gecko"
            SplashScreen1.ProgressBar1.Value = 5
            ' Startup runs before the main form is created, so the engine loads first.
            Xpcom.Initialize(My.Application.Info.DirectoryPath & "\xulrunner\")

        SplashScreen1.Label5.Text = "Etat : Chargement de la fenêtre principale"
        SplashScreen1.ProgressBar1.Value = 10

      Catch ex As Exception
        Deboguer.Err = ex
        Deboguer.ShowDialog()
      End Try
    End Sub

    ''' <summary>
    ''' Runs in the copy already open when the editor is launched again; e.CommandLine holds the new
    ''' launch's arguments.
    ''' </summary>
    Public Sub Sub_StartupNextInstance(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
      Dim chemin As String
      Dim Array As String()
      Dim Fichier_Array As String()

      Try
        For Each chemin In e.CommandLine
          If System.IO.File.Exists(chemin) = True Then
              ' The file name is the text after the last backslash or slash, e.g. "C:\site\index.html"
              ' or "/site/index.html" gives "index.html".
              Array = chemin.Split("\"c, "/"c)
              Dim Chemin_Array As String() = {}
              Fichier_Array = {}

              ' Each file gets its own one-item arrays, so Ouvrir_Document is called once per
              ' file.
              ReDim Preserve Chemin_Array(Chemin_Array.Length)
              ReDim Preserve Fichier_Array(Fichier_Array.Length)
              Chemin_Array(Chemin_Array.Length - 1) = chemin
              Fichier_Array(Fichier_Array.Length - 1) = Array(Array.Length - 1)

              Class_Fichier.Ouvrir_Document(Chemin_Array, Fichier_Array)
          End If
        Next
      Catch ex As Exception
        Deboguer.Err = ex
        Deboguer.ShowDialog()
      End Try
    End Sub
  End Class
End Namespace
