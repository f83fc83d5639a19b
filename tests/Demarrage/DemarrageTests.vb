Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports Microsoft.VisualBasic.ApplicationServices
Imports WebzDitor
Imports WeifenLuo.WinFormsUI
Imports Xunit

Namespace Demarrage

    ''' <summary>
    ''' The start of WebzDitor (first-start dialog, main window, panels, start page), a second launch
    ''' handing its files to the running copy, the session saved on closing and restored at the next
    ''' start, and the About box. Programme puts back the config\ folder after each test; each test
    ''' here puts back the first-start marker and the options in memory.
    ''' </summary>
    Public Class DemarrageTests
        Inherits Menus.Programme
        Implements IDisposable

        ''' <summary>
        ''' Application.StartupPath here is the fresh program folder that Cadre sets up before any
        ''' test, so every file these tests delete or rewrite under config\ belongs to that copy.
        ''' </summary>
        Private ReadOnly Config As String = Application.StartupPath & "\config"
        ''' <summary>The first-start marker, beside WebzDitor.exe (My.Application.Info.DirectoryPath).</summary>
        Private ReadOnly Marqueur As String = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "firststart")
        ''' <summary>
        ''' OPTIONSS is a structure (the option test below boxes it as a ValueType), so this field
        ''' holds a copy of the options from before the test, which Remettre puts back.
        ''' </summary>
        Private ReadOnly Options_Avant As Variables.OPTIONSS = Variables.Option_WebzDitor
        ''' <summary>
        ''' Each form Demarrer creates is kept here so that Remettre can dispose it, and no launch
        ''' outlives its test.
        ''' </summary>
        Private ReadOnly Lances As New List(Of Form1)

        ''' <summary>
        ''' xUnit builds a new instance for each test, so each test starts with the marker present,
        ''' which makes a launch an ordinary start unless Copie_Neuve deletes it first.
        ''' </summary>
        Public Sub New()
            File.WriteAllText(Marqueur, "")
        End Sub

        ''' <summary>
        ''' A new launch of WebzDitor as its application framework runs it: the Startup event, then the
        ''' main form made by OnCreateMainForm, shown. The window the test class started is put away first.
        ''' </summary>
        Private Function Demarrer() As Form1
            ' The session test has already closed Fenetre, and closing a modeless form disposes
            ' it, hence the check.
            If Not Fenetre.IsDisposed Then Fenetre.Dispose()
            Dim Appli As WindowsFormsApplicationBase = Global.WebzDitor.My.MyProject.Application
            ' The Startup handler is called directly with an empty command line, as a launch with
            ' no files would have it.
            Global.WebzDitor.My.MyProject.Application.Sub_Startup(Appli, New StartupEventArgs(New ReadOnlyCollection(Of String)(New String() {})))
            Dim Cache As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
            ' OnCreateMainForm and MainForm are Protected in WindowsFormsApplicationBase, so both
            ' are reached by reflection with NonPublic and Instance.
            GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Cache).Invoke(Appli, Nothing)
            Dim Lance As Form1 = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Cache).GetValue(Appli)
            Lances.Add(Lance)
            Lance.Show()
            ' Runs the messages queued while the form was shown before the test looks at the
            ' window.
            Application.DoEvents()
            Return Lance
        End Function

        ''' <summary>The program folder as a new copy has it: the shipped config\ files, nothing else.</summary>
        Private Sub Copie_Neuve()
            For Each Fichier As String In Directory.GetFiles(Config)
                ' Only the top level of config\ is cleaned; the tools subfolder is removed below
                ' with temp\.
                If Not {"options.xml", "site.xml"}.Contains(Path.GetFileName(Fichier)) Then File.Delete(Fichier)
            Next
            For Each Dossier As String In {Config & "\tools", Application.StartupPath & "\temp"}
                ' Directory.Delete throws on a missing folder, hence the Exists check.
                If Directory.Exists(Dossier) Then Directory.Delete(Dossier, True)
            Next
            ' File.Delete does not throw on a missing file; without the marker the next launch is
            ' a first start and shows the language dialog.
            File.Delete(Marqueur)
            ' Fresh options in memory, so nothing set by an earlier test reaches the launch.
            Variables.Option_WebzDitor = New Variables.OPTIONSS
        End Sub

        ''' <summary>
        ''' The order of the panels is fixed here, and the first-start test compares the result with
        ''' a list in that same order.
        ''' </summary>
        Private Shared Function Etats(ByVal Fenetre As Form1) As DockState()
            Return {Fenetre.Liste_Erreurs.DockState, Fenetre.Inspecteurs.DockState, Fenetre.Explorateur_de_Fichiers.DockState,
                    Fenetre.Insertions.DockState, Fenetre.CSSs.DockState, Fenetre.Presse_Papier.DockState, Fenetre.Rechercher_Remplacer.DockState}
        End Function

        <Fact>
        Public Sub Le_premier_demarrage_demande_la_langue_puis_ouvre_la_fenetre_principale()
            Copie_Neuve()
            Dim Langues As String() = Nothing
            ' The handler is set before Demarrer because the dialog comes up during the launch;
            ' the list of languages is read inside it while the dialog is open.
            Quand(Of Configuration_Environement)(Sub(f)
                                                     Langues = f.ComboBox1.Items.Cast(Of String).ToArray()
                                                     f.OK_Button.PerformClick()
                                                 End Sub)

            Dim Lance As Form1 = Demarrer()

            Assert.Equal({"Francais.xml"}, Langues)
            Assert.True(File.Exists(Marqueur))
            Assert.True(Lance.Visible)
            ' Items with an empty text are left out, so only the named menus are compared, in
            ' order.
            Assert.Equal({"Fichier", "Edition", "Affichage", "Format", "Insertion", "Page", "Site", "Outils", "Fenêtre", "Aide"},
                         Lance.MenuStrip1.Items.Cast(Of ToolStripItem).Where(Function(m) m.Text <> "").Select(Function(m) m.Text))
            Assert.True(Lance.ToolStrip1.Visible)
            Assert.Equal({DockState.DockBottom, DockState.DockRight, DockState.DockRight, DockState.DockLeft, DockState.DockLeft, DockState.DockLeft, DockState.DockBottom}, Etats(Lance))
            ' Assert.Subset checks that the seven panels are among the DockPanel's contents, which
            ' may hold more.
            Assert.Subset(New HashSet(Of DockContent)(Lance.DockPanel.Contents), New HashSet(Of DockContent)({Lance.Liste_Erreurs, Lance.Inspecteurs, Lance.Explorateur_de_Fichiers, Lance.Insertions, Lance.CSSs, Lance.Presse_Papier, Lance.Rechercher_Remplacer}))
            ' The language chosen gives the texts; the shipped options open the start page.
            Assert.Equal("Nouveau site...", Lance.Explorateur_de_Fichiers.ComboBox1.Items(Lance.Explorateur_de_Fichiers.ComboBox1.Items.Count - 1))
            ' Assert.Single fails unless there is exactly one MDI child, and returns it for the
            ' type check.
            Assert.IsType(Of doc_PageDemarrage)(Assert.Single(Lance.MdiChildren))
        End Sub

        <Fact>
        Public Sub Un_second_lancement_ouvre_ses_fichiers_dans_la_copie_ouverte()
            Dim Css As String = Fichier("a.css", "p { color: red; }")
            Dim Html As String = Fichier("b.html", "<p>b</p>")
            ' Only children added after this count are examined, through Skip below.
            Dim Avant As Integer = Fenetre.MdiChildren.Length
            Dim Appli As WindowsFormsApplicationBase = Global.WebzDitor.My.MyProject.Application

            ' The second launch's arguments go straight to the running copy; absent.css is never
            ' written, and the expected list below shows that a missing file gives no document
            ' while the other two still open in argument order.
            Global.WebzDitor.My.MyProject.Application.Sub_StartupNextInstance(Appli, New StartupNextInstanceEventArgs(New ReadOnlyCollection(Of String)({Css, Path.Combine(Dossier, "absent.css"), Html}), True))
            Application.DoEvents()

            Dim Documents As Form() = Fenetre.MdiChildren.Skip(Avant).ToArray()
            Assert.Equal({"a.css", "b.html"}, Documents.Select(Function(d) d.Text))
            Assert.IsType(Of doc_Editeur_CSS)(Documents(0))
            Assert.IsType(Of doc_Editeur_HTML)(Documents(1))
            Assert.Equal("<p>b</p>", CType(Documents(1), doc_Editeur_HTML).CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Fermer_enregistre_la_session_et_le_demarrage_suivant_la_rend()
            Dim Css As String = Fichier("a.css", "p { }")
            Ouvrir(Css)
            ' The window is set to Normal first, so the size and position set next are the
            ' window's own and can be compared after the restart.
            Fenetre.WindowState = FormWindowState.Normal
            Fenetre.Size = New Drawing.Size(1000, 700)
            Fenetre.Location = New Drawing.Point(20, 20)
            Fenetre.Explorateur_de_Fichiers.DockState = DockState.DockBottom
            ' With no start page, the restart opens no document at all, which is why the MDI
            ' children are expected empty although a.css was open.
            Variables.Option_WebzDitor.StartPage = False
            Variables.Option_WebzDitor.CSS_PoliceSize = "14"

            Fenetre.Close()
            ' The options in memory are cleared, so the values checked below can only come from
            ' what closing wrote and the new launch read.
            Variables.Option_WebzDitor = New Variables.OPTIONSS
            Dim Lance As Form1 = Demarrer()

            Assert.False(Variables.Option_WebzDitor.StartPage)
            Assert.Equal("14", Variables.Option_WebzDitor.CSS_PoliceSize)
            Assert.Empty(Lance.MdiChildren)
            Assert.Equal(New Drawing.Size(1000, 700), Lance.Size)
            Assert.Equal(New Drawing.Point(20, 20), Lance.Location)
            Assert.Equal(DockState.DockBottom, Lance.Explorateur_de_Fichiers.DockState)
            ' A recent entry is compared as its text and its tool tip joined by "|": the file name
            ' shown, the full path in the tip.
            Assert.Contains("a.css|" & Css, Lance.RécentToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(r) r.Text & "|" & r.ToolTipText))
        End Sub

        <Fact>
        Public Sub A_propos_montre_le_nom_la_version_le_copyright_et_la_societe()
            Dim Textes As String() = Nothing
            Dim Boite As AboutBox1 = Nothing
            Quand(Of AboutBox1)(Sub(f)
                                    Boite = f
                                    Textes = {f.Text, f.LabelProductName.Text, f.LabelVersion.Text, f.LabelCopyright.Text, f.LabelCompanyName.Text}
                                    f.OKButton.PerformClick()
                                End Sub)

            ' The handler set above OKs the box when this click shows it, and the box is checked
            ' as hidden afterwards.
            Fenetre.AProposDeWebzDitorToolStripMenuItem.PerformClick()

            ' The expected version is the one built into WebzDitor's assembly, so the test does
            ' not depend on a fixed number.
            Dim Version As String = GetType(Form1).Assembly.GetName().Version.ToString()
            Assert.Equal({"A propos de WebzDitor", "WebzDitor", "Version " & Version, "Copyright © Lumio Studio", "Lumio Studio"}, Textes)
            Assert.False(Boite.Visible)
        End Sub

        ''' <summary>Every option Enregistrer_Option writes, Lire_Option reads back under its own name.</summary>
        <Fact>
        Public Sub Les_options_enregistrees_se_relisent_chacune_sous_son_nom()
            Dim Champs As FieldInfo() = GetType(Variables.OPTIONSS).GetFields()
            ' Two rounds with the Booleans inverted, so each Boolean field is read back once as
            ' True and once as False: field 3 gets True when Motif is 1 and False when Motif is 0.
            For Each Motif As Integer In {0, 1}
                ' A ValueType box, so SetValue changes this very box and not a copy.
                Dim Attendu As ValueType = New Variables.OPTIONSS
                For i As Integer = 0 To Champs.Length - 1
                    ' Each string field gets a text of its own, with an accented letter, so a
                    ' value read under another field's name, or one losing its é, shows in the
                    ' comparison.
                    If Champs(i).FieldType Is GetType(Boolean) Then Champs(i).SetValue(Attendu, i Mod 2 = Motif) Else Champs(i).SetValue(Attendu, "Société " & i)
                Next
                ' Unboxing gives the options the values set through reflection on the box.
                Variables.Option_WebzDitor = CType(Attendu, Variables.OPTIONSS)
                Class_Option.Enregistrer_Option()
                ' Cleared before reading, so a field that Lire_Option skips would come back at its
                ' default and fail.
                Variables.Option_WebzDitor = New Variables.OPTIONSS
                Class_Option.Lire_Option()

                Dim Lu As ValueType = Variables.Option_WebzDitor
                ' Comparing "name=value" strings makes a failure show which field differs; CStr
                ' turns the Booleans into "True" or "False".
                Assert.Equal(Champs.Select(Function(c) c.Name & "=" & CStr(c.GetValue(Attendu))), Champs.Select(Function(c) c.Name & "=" & CStr(c.GetValue(Lu))))
            Next
        End Sub

        <Fact>
        Public Sub Un_premier_demarrage_sans_dossier_config_le_recree()
            Copie_Neuve()
            ' Deleting the whole of config\ after Copie_Neuve makes the launch start with no
            ' configuration files at all.
            Directory.Delete(Config, True)
            Quand(Of Configuration_Environement)(Sub(f) f.OK_Button.PerformClick())

            Dim Lance As Form1 = Demarrer()

            Assert.True(File.Exists(Config & "\site.xml"))
            ' DockRight is the file explorer's default place, the same as in the first-start test.
            Assert.Equal(DockState.DockRight, Lance.Explorateur_de_Fichiers.DockState)
            Dim Options As New XmlDocument
            Options.Load(Config & "\options.xml")
            ' The only language in the copy is the one the dialog offers, so OK with no choice
            ' writes Francais.xml.
            Assert.Equal("Francais.xml", Options.SelectSingleNode("/Root/Option[@name='Language']/@value").Value)
        End Sub

        ''' <summary>
        ''' xUnit calls Dispose after each test; the steps run inside Try so that the base cleanup
        ''' in Finally runs even if one of them throws.
        ''' </summary>
        Private Sub Remettre() Implements IDisposable.Dispose
            Try
                For Each Lance As Form1 In Lances
                    If Not Lance.IsDisposed Then Lance.Dispose()
                Next
                ' Lets the messages raised by the disposals run before the files are touched.
                Application.DoEvents()
                ' Recreated because a test deletes config\ entirely, before the base class puts
                ' its files back.
                Directory.CreateDirectory(Config)
                File.WriteAllText(Marqueur, "")
                Variables.Option_WebzDitor = Options_Avant
                ' Cleared so the next test's launches do not carry the first-start state of this
                ' one.
                Variables.Premier_Demarrage = False
            Finally
                MyBase.Dispose()
            End Try
        End Sub

    End Class

End Namespace
