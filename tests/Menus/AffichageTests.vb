Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WebzDitor
Imports WeifenLuo.WinFormsUI
Imports Xunit

Namespace Menus

    ''' <summary>
    ''' The Affichage menu (each panel, full screen, toolbar, status bar, start page), the start page's
    ''' three links and Aide › Aide.
    ''' </summary>
    Public Class AffichageTests
        Inherits Programme

        ''' <summary>
        ''' Reads a form property by name through reflection, public or not, so menu items and bars
        ''' can be named in test data; a name with no such property makes GetProperty return Nothing
        ''' and the call fail before any click.
        ''' </summary>
        Private Function Element(Of T)(ByVal Nom As String) As T
            Return GetType(Form1).GetProperty(Nom, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(Fenetre)
        End Function

        <Theory>
        <InlineData("CSSToolStripMenuItem", "CSSs")>
        <InlineData("ExplorateurDeFichierToolStripMenuItem", "Explorateur_de_Fichiers")>
        <InlineData("InsertionToolStripMenuItem", "Insertions")>
        <InlineData("PressepapierToolStripMenuItem", "Presse_Papier")>
        <InlineData("ValidationToolStripMenuItem", "Liste_Erreurs")>
        <InlineData("InspecteurToolStripMenuItem", "Inspecteurs")>
        <InlineData("RechercherRemplacerToolStripMenuItem", "Rechercher_Remplacer")>
        Public Sub Le_menu_Affichage_cache_puis_remontre_chaque_panneau_a_sa_place(ByVal Commande As String, ByVal Panneau As String)
            ' Menu items are looked up as properties, while the panels on the next line are public
            ' fields of Form1, hence GetField with its default public lookup.
            Dim Menu As ToolStripMenuItem = Element(Of ToolStripMenuItem)(Commande)
            Dim Contenu As DockContent = GetType(Form1).GetField(Panneau).GetValue(Fenetre)
            ' The panel's dock state before the first click is kept so the test can prove the
            ' second click puts it back in that same place, not just in some visible one.
            Dim Place As DockState = Contenu.DockState

            ' The states are read between the two clicks and asserted only after the second one,
            ' so the panel is shown again before any check can fail.
            Menu.PerformClick()
            Dim Cache As DockState = Contenu.DockState
            Dim Coche As Boolean = Menu.Checked
            Menu.PerformClick()

            ' Hiding means DockState.Hidden with the menu item unchecked, not a closed panel,
            ' which is why the same DockContent can come back.
            Assert.Equal(DockState.Hidden, Cache)
            Assert.False(Coche)
            Assert.Equal(Place, Contenu.DockState)
            Assert.True(Menu.Checked)
            Assert.True(Contenu.Visible)
        End Sub

        <Fact>
        Public Sub Plein_ecran_ote_le_cadre_puis_le_rend()
            ' The maximized state is left out: it needs a window manager, which the test display lacks.
            Fenetre.PleinÉcranToolStripMenuItem.PerformClick()
            ' The three values are taken together and compared as one array, so a failure reports
            ' the full-screen state in a single message.
            Dim Plein As Object() = {Fenetre.FormBorderStyle, Fenetre.StatusStrip1.SizingGrip, Fenetre.PleinÉcranToolStripMenuItem.Checked}
            Fenetre.PleinÉcranToolStripMenuItem.PerformClick()

            Assert.Equal(New Object() {FormBorderStyle.None, False, True}, Plein)
            ' Leaving full screen must restore the sizable border and the status bar's sizing grip
            ' and clear the check mark.
            Assert.Equal(New Object() {FormBorderStyle.Sizable, True, False}, New Object() {Fenetre.FormBorderStyle, Fenetre.StatusStrip1.SizingGrip, Fenetre.PleinÉcranToolStripMenuItem.Checked})
        End Sub

        <Theory>
        <InlineData("BarreDoutilToolStripMenuItem", "ToolStrip1")>
        <InlineData("BarreDétatToolStripMenuItem", "StatusStrip1")>
        Public Sub Le_menu_Affichage_cache_puis_remontre_la_barre(ByVal Commande As String, ByVal Barre As String)
            ' Both the menu item and its bar are found by property name, so each InlineData pair
            ' ties a command to the control it toggles.
            Dim Menu As ToolStripMenuItem = Element(Of ToolStripMenuItem)(Commande)
            Dim Controle As Control = Element(Of Control)(Barre)

            Menu.PerformClick()
            Dim Visible As Boolean = Controle.Visible
            Menu.PerformClick()

            ' Only the bar's visibility is asserted after the first click; after the second, the
            ' bar must be visible and the menu item checked again.
            Assert.False(Visible)
            Assert.True(Controle.Visible)
            Assert.True(Menu.Checked)
        End Sub

        <Fact>
        Public Sub Page_de_demarrage_rouvre_la_page_une_seule_fois()
            ' A lambda rather than a saved array, so each call reads the MDI children as they are
            ' at that moment.
            Dim Pages = Function() Fenetre.MdiChildren.OfType(Of doc_PageDemarrage).ToArray()
            ' A start page is expected to be open when the window starts; it is closed first so
            ' that the menu has to open it again.
            Pages()(0).Close()
            ' Pumping messages lets the close finish before the menu is clicked.
            Application.DoEvents()

            ' Clicking twice checks that a second click reuses the page instead of adding another;
            ' Assert.Single fails on zero or two pages.
            Fenetre.PageDeDémarrageToolStripMenuItem.PerformClick()
            Fenetre.PageDeDémarrageToolStripMenuItem.PerformClick()
            Application.DoEvents()

            ' The one remaining page must also be the active MDI child.
            Assert.Same(Assert.Single(Pages()), Fenetre.ActiveMdiChild)
        End Sub

        ''' <summary>A click on the start page's link, as the link label raises it.</summary>
        Private Sub Cliquer(ByVal Lien As LinkLabel)
            ' Calls the protected OnLinkClicked with the label's first link, which raises
            ' LinkClicked with no mouse input.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Lien, {New LinkLabelLinkClickedEventArgs(Lien.Links(0))})
        End Sub

        Private Function Page() As doc_PageDemarrage
            ' Single throws unless exactly one start page is open, so each link test also checks
            ' there is no duplicate page.
            Return Fenetre.MdiChildren.OfType(Of doc_PageDemarrage).Single()
        End Function

        <Fact>
        Public Sub Le_lien_Nouveau_document_ouvre_la_boite_Nouveau_document()
            Dim Ouverte As Boolean
            ' The handler records that a Nouveau_Document form appeared and closes it at once, so
            ' the click returns and only the flag is left to check.
            Quand(Of Nouveau_Document)(Sub(f)
                                           Ouverte = True
                                           f.Close()
                                       End Sub)

            Cliquer(Page().LinkLabel1)

            Assert.True(Ouverte)
        End Sub

        <Fact>
        Public Sub Le_lien_Nouveau_site_ouvre_l_assistant_Nouveau_site()
            Dim Ouverte As Boolean
            ' Same pattern as above, for the Nouveau_Site form the second link should show.
            Quand(Of Nouveau_Site)(Sub(f)
                                       Ouverte = True
                                       f.Close()
                                   End Sub)

            Cliquer(Page().LinkLabel2)

            Assert.True(Ouverte)
        End Sub

        <Fact>
        Public Sub Le_lien_Ouvrir_un_document_ouvre_le_fichier_choisi()
            ' A real .css file is written first, and the open-file dialog is set to answer with
            ' its path, so the third link goes through the same dialog as the menu.
            Dim Chemin As String = Fichier("a.css", "p { }")
            Quand_Dialogue_Fichier(Fenetre.Ouvrir_Document_OpenFileDialog, Chemin)

            Cliquer(Page().LinkLabel3)

            ' A .css path must open in the CSS editor and make it the active child; its text must
            ' match the file byte for byte.
            Dim Document As doc_Editeur_CSS = Assert.IsType(Of doc_Editeur_CSS)(Fenetre.ActiveMdiChild)
            Assert.Equal("p { }", Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Aide_lance_Help_exe_a_cote_du_programme()
            ' The program folder of the tests holds the run-time files only: Help.exe joins it here.
            Dim Copies As New List(Of String)
            ' Copies every .dll and every file whose name starts with "Help.exe" from the test
            ' folder into the program folder, skipping any already there, and records only the new
            ' copies so the Finally block removes nothing it did not add.
            For Each Original As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) f.EndsWith(".dll") OrElse Path.GetFileName(f).StartsWith("Help.exe"))
                Dim Copie As String = Path.Combine(Application.StartupPath, Path.GetFileName(Original))
                If Not File.Exists(Copie) Then
                    File.Copy(Original, Copie)
                    Copies.Add(Copie)
                End If
            Next
            ' Process ids are taken before the click so the launched Help can be told apart from
            ' processes that were already running.
            Dim Avant As Integer() = Process.GetProcesses().Select(Function(p) p.Id).ToArray()
            Dim Lance As Process = Nothing
            Try
                Fenetre.AideToolStripMenuItem1.PerformClick()
                Attendre(Function()
                             ' A process matches only if it is new, its parent is this test
                             ' process and its command line names Help.exe; the lookup is repeated
                             ' by Attendre until one matches.
                             Lance = Process.GetProcesses().FirstOrDefault(Function(p) Not Avant.Contains(p.Id) AndAlso Parent(p.Id) = Process.GetCurrentProcess().Id AndAlso Ligne_De_Commande(p.Id).Contains("Help.exe"))
                             Return Lance IsNot Nothing
                         End Function)

                Assert.NotNull(Lance)
                ' Backslashes in the command line are turned into "/" so it compares with the path
                ' that Path.Combine builds on Linux.
                Assert.Contains(Path.Combine(Application.StartupPath, "Help.exe"), Ligne_De_Commande(Lance.Id).Replace("\", "/"))
                ' Help has loaded its window when it maps the browser's assembly, and it is still running then.
                Attendre(Function() Lance.HasExited OrElse Assemblees(Lance.Id).Contains("Skybound.Gecko.dll"))
                ' A one-second pause after the assembly appears, so a Help that loads and then
                ' crashes is caught by the next check.
                Threading.Thread.Sleep(1000)
                Assert.False(Lance.HasExited, "Help.exe ended at once.")
                Assert.Contains("Skybound.Gecko.dll", Assemblees(Lance.Id))
            Finally
                ' Help is killed only when it was found and is still running; the copied files are
                ' deleted either way.
                If Lance IsNot Nothing AndAlso Not Lance.HasExited Then
                    Lance.Kill()
                    Lance.WaitForExit(5000)
                End If
                For Each Copie As String In Copies
                    File.Delete(Copie)
                Next
            End Try
        End Sub

        ''' <summary>The process that started the process Id (Linux), 0 when it is gone.</summary>
        Private Shared Function Parent(ByVal Id As Integer) As Integer
            Try
                ' /proc/Id/stat reads as "pid (name) state ppid ...", and the name may contain
                ' spaces, so the text after the last ")" is split instead: "1234 (Help.exe) S 1000
                ' ..." gives "S 1000 ...", and field 1 is 1000.
                Return CInt(File.ReadAllText("/proc/" & Id & "/stat").Split(")"c).Last().Trim().Split(" "c)(1))
            Catch
                ' A process that has ended has no /proc entry, so the read fails and 0 is
                ' returned, which never equals the test's own id.
                Return 0
            End Try
        End Function

        ''' <summary>The files mapped by the process Id (Linux), its loaded assemblies among them; "" when it is gone.</summary>
        Private Shared Function Assemblees(ByVal Id As Integer) As String
            Try
                ' Lists every file the process has mapped, so a loaded assembly shows up by its
                ' file name.
                Return File.ReadAllText("/proc/" & Id & "/maps")
            Catch
                Return ""
            End Try
        End Function

        ''' <summary>The command line of the process Id (Linux), "" when it is gone.</summary>
        Private Shared Function Ligne_De_Commande(ByVal Id As Integer) As String
            Try
                ' The arguments in /proc/Id/cmdline are separated by NUL characters; they become
                ' spaces so the line can be searched as one string.
                Return File.ReadAllText("/proc/" & Id & "/cmdline").Replace(ChrW(0), " ")
            Catch
                Return ""
            End Try
        End Function

    End Class

End Namespace
