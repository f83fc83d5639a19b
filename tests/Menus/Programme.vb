Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

Namespace Menus

    ''' <summary>
    ''' WebzDitor started as its application starts it on a later start (the main form made by
    ''' OnCreateMainForm and shown; the Startup event adds nothing then but the language, which
    ''' Form1_Load reads again), for the tests of its menus and panels. A timer watches the modal
    ''' windows the commands open: the test says beforehand what to do with the next one of a kind;
    ''' an error dialog (Deboguer) or a message nobody waited for fails the test.
    ''' </summary>
    Public MustInherit Class Programme
        Implements IDisposable

        Protected ReadOnly Fenetre As Global.WebzDitor.Form1
        ''' <summary>A folder of the test's own, deleted at the end.</summary>
        Protected ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "wz_menus_" & Guid.NewGuid().ToString("N"))

        Private ReadOnly Imprevus As New List(Of String)
        Private ReadOnly Attentes As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
        Private ReadOnly Surveillance As New Timer With {.Interval = 50}
        Private ReadOnly Ouvertes As New Dictionary(Of Form, DateTime)
        Private ReadOnly Traitees As New HashSet(Of Form)
        Private Fin As Boolean

        Protected Sub New()
            Directory.CreateDirectory(Dossier)
            AddHandler Surveillance.Tick, AddressOf Surveiller
            Surveillance.Start()
            Dim Appli As WindowsFormsApplicationBase = Global.WebzDitor.My.MyProject.Application
            Dim Cache As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
            GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Cache).Invoke(Appli, Nothing)
            Fenetre = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Cache).GetValue(Appli)
            Fenetre.Show()
            Application.DoEvents()
        End Sub

        ''' <summary>The next visible window of type T that opens gets Action (once).</summary>
        Protected Sub Quand(Of T As Form)(ByVal Action As Action(Of T))
            Attentes.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) Action(CType(f, T))))
        End Sub

        ''' <summary>The next visible window for which Condition holds gets Action (once).</summary>
        Protected Sub Quand(ByVal Condition As Func(Of Form, Boolean), ByVal Action As Action(Of Form))
            Attentes.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Condition, Action))
        End Sub

        ''' <summary>
        ''' When the window of Dialogue (a WinForms dialog: file, colour...) shows, Action gets the
        ''' dialog and its window.
        ''' </summary>
        Protected Sub Quand_Dialogue(Of T As CommonDialog)(ByVal Dialogue As T, ByVal Action As Action(Of T, Form))
            Quand(Function(f) f Is Champ_Prive(Dialogue, "form"), Sub(f) Action(Dialogue, f))
        End Sub

        ''' <summary>
        ''' When Dialogue (an open or save dialog) shows, Chemin is typed as its file name and
        ''' confirmed; with Chemin Nothing the dialog is cancelled. It opens on Chemin's folder.
        ''' </summary>
        Protected Sub Quand_Dialogue_Fichier(ByVal Dialogue As FileDialog, ByVal Chemin As String)
            ' Mono's dialog otherwise opens on the last folder it saw or on a Desktop that may be missing.
            Dialogue.InitialDirectory = If(Chemin Is Nothing, Dossier, Path.GetDirectoryName(Chemin))
            Quand_Dialogue(Dialogue, Sub(d, f)
                                         If Chemin Is Nothing Then
                                             CType(Champ_Prive(d, "cancelButton"), Button).PerformClick()
                                         Else
                                             CType(Champ_Prive(d, "fileNameComboBox"), ComboBox).Text = Chemin
                                             ' Mono's dialog makes the pictures' thumbnails on a thread that waits for the
                                             ' window while it holds a lock the Open button takes too: the lock is taken
                                             ' first, while the window still answers.
                                             Dim Vignettes As Object = Champ_Prive(Champ_Prive(d, "mwfFileView"), "thumbCreator")
                                             Dim Verrou As Object = If(Vignettes Is Nothing, New Object, Champ_Prive(Vignettes, "lockobject"))
                                             Dim Tenu As Boolean
                                             Attendre(Function()
                                                          Tenu = Threading.Monitor.TryEnter(Verrou)
                                                          Return Tenu
                                                      End Function)
                                             CType(Champ_Prive(d, "openSaveButton"), Button).PerformClick()
                                             If Tenu Then Threading.Monitor.Exit(Verrou)
                                         End If
                                     End Sub)
        End Sub

        ''' <summary>A private field of Objet or of its base classes (Mono builds its dialogs' windows in code).</summary>
        Protected Shared Function Champ_Prive(ByVal Objet As Object, ByVal Nom As String) As Object
            Dim Type As Type = Objet.GetType()
            Do Until Type.GetField(Nom, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) IsNot Nothing
                Type = Type.BaseType
            Loop
            Return Type.GetField(Nom, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).GetValue(Objet)
        End Function

        ''' <summary>The next message box is answered with Reponse; its text goes to Texte.</summary>
        Protected Sub Quand_Message(ByVal Reponse As DialogResult, Optional ByVal Texte As List(Of String) = Nothing)
            Attentes.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(AddressOf Est_Message, Sub(f)
                                                                                                               If Texte IsNot Nothing Then Texte.Add(Texte_Message(f))
                                                                                                               f.DialogResult = Reponse
                                                                                                           End Sub))
        End Sub

        Private Shared Function Est_Message(ByVal f As Form) As Boolean
            Return f.GetType().Name = "MessageBoxForm"
        End Function

        Private Shared Function Texte_Message(ByVal f As Form) As String
            Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
        End Function

        ''' <summary>Runs the window messages until Condition holds (or 10 s pass).</summary>
        Protected Shared Sub Attendre(ByVal Condition As Func(Of Boolean))
            Dim Limite As DateTime = DateTime.Now.AddSeconds(10)
            Do Until Condition() OrElse DateTime.Now > Limite
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            Application.DoEvents()
        End Sub

        Private Sub Surveiller(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If Not f.Visible Then Continue For
                ' A modal window nobody closes would stop the run: after 20 s it is closed, and the test fails.
                If f.Modal AndAlso Not Ouvertes.ContainsKey(f) Then Ouvertes(f) = DateTime.Now
                If f.Modal AndAlso DateTime.Now - Ouvertes(f) > TimeSpan.FromSeconds(20) Then
                    Imprevus.Add("Left open: " & f.GetType().FullName & " " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                    f.Close()
                    Continue For
                End If
                If TypeOf f Is Global.WebzDitor.Deboguer Then
                    Dim Err As Exception = CType(f, Global.WebzDitor.Deboguer).Err
                    Imprevus.Add("Deboguer: " & If(Err Is Nothing, "", Err.ToString()))
                    f.Close()
                    Continue For
                End If
                If Traitees.Contains(f) Then Continue For
                Dim Attente = Attentes.FirstOrDefault(Function(a) a.Key.Invoke(f))
                If Attente.Key IsNot Nothing Then
                    Attentes.Remove(Attente)
                    ' The action runs after this tick, so that the windows it opens are watched too.
                    Traitees.Add(f)
                    f.BeginInvoke(New MethodInvoker(Sub() Executer(Attente.Value, f)))
                ElseIf Est_Message(f) Then
                    If Not Fin Then Imprevus.Add("Message: " & Texte_Message(f))
                    f.DialogResult = DialogResult.No
                End If
            Next
        End Sub

        Private Sub Executer(ByVal Action As Action(Of Form), ByVal f As Form)
            Try
                Action.Invoke(f)
            Catch ex As Exception
                Imprevus.Add("In the test's action on " & f.Text & ": " & ex.ToString())
            Finally
                Traitees.Remove(f)
            End Try
        End Sub

        ''' <summary>Opens files as the program does (Class_Fichier.Ouvrir_Document) and returns the active document.</summary>
        Protected Function Ouvrir(ParamArray Chemins() As String) As Form
            Global.WebzDitor.Class_Fichier.Ouvrir_Document(Chemins, Chemins.Select(Function(c) Path.GetFileName(c)).ToArray())
            Application.DoEvents()
            Return Fenetre.ActiveMdiChild
        End Function

        ''' <summary>A file of the test's folder holding Texte.</summary>
        Protected Function Fichier(ByVal Nom As String, ByVal Texte As String) As String
            Dim Chemin As String = Path.Combine(Dossier, Nom)
            File.WriteAllText(Chemin, Texte)
            Return Chemin
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Fin = True
            Try
                If Not Fenetre.IsDisposed Then Fenetre.Dispose()
                Application.DoEvents()
                ' The next test finds the program folder as shipped: no undo files in temp (they
                ' would be offered for recovery), config as installed.
                Dim Temp As String = Path.Combine(Application.StartupPath, "temp")
                If Directory.Exists(Temp) Then Directory.Delete(Temp, True)
                Dim Config As String = Path.Combine(Application.StartupPath, "config")
                Directory.Delete(Config, True)
                Directory.CreateDirectory(Config)
                For Each Original As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "config"))
                    File.Copy(Original, Path.Combine(Config, Path.GetFileName(Original)))
                Next
            Finally
                Surveillance.Stop()
                Surveillance.Dispose()
                Try
                    Directory.Delete(Dossier, True)
                Catch
                End Try
            End Try
            Assert.True(Imprevus.Count = 0, String.Join(Environment.NewLine, Imprevus))
            Assert.True(Attentes.Count = 0, "A window the test waited for did not open.")
        End Sub

    End Class

End Namespace
