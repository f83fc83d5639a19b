Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

Namespace Help

    ''' <summary>
    ''' Help.exe (001): its application makes Form1 the main window, which opens the help's first page
    ''' in a docked tab; the tab's menu closes one page or all of them.
    ''' </summary>
    Public Class HelpTests
        Implements IDisposable

        ''' <summary>
        ''' Kept so Dispose can close the help's window; xUnit builds a new instance for each test
        ''' and disposes it after.
        ''' </summary>
        Private Fenetre As Global.Help.Form1

        ''' <summary>Starts the help as My.Application does: OnCreateMainForm, then the main form is shown.</summary>
        Private Function Demarrer_Aide() As Global.Help.Form1
            ' The Help project's My.Application; OnCreateMainForm is protected, so it is called
            ' through reflection with the non-public flags.
            Dim Appli As WindowsFormsApplicationBase = Global.Help.My.MyProject.Application
            Dim Cache As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
            GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Cache).Invoke(Appli, Nothing)
            ' MainForm is a protected property too; OnCreateMainForm has just set it, and it is
            ' read back here.
            Fenetre = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Cache).GetValue(Appli)
            Fenetre.Show()
            Application.DoEvents()
            Return Fenetre
        End Function

        ''' <summary>A second page opened beside the first, as Form1 opens it.</summary>
        Private Function Ouvrir_Page() As Global.Help.doc_Naviguateur
            ' An empty address; Show with the DockPanel docks the page as a tab beside the first.
            Dim Page As New Global.Help.doc_Naviguateur With {.Adresse = ""}
            Page.Show(Fenetre.DockPanel)
            Application.DoEvents()
            Return Page
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Fenetre stays Nothing if Demarrer_Aide fails before setting it.
            If Fenetre IsNot Nothing Then Fenetre.Dispose()
        End Sub

        <Fact>
        Public Sub Help_demarre_sur_la_page_d_aide_dans_un_onglet_a_son_titre()
            Dim Aide As Global.Help.Form1 = Demarrer_Aide()

            ' The main form must be the default Form1 instance of My.Forms.
            Assert.Same(Global.Help.My.MyProject.Forms.Form1, Aide)
            ' Exactly one MDI child at start, the help page, docked as a document tab.
            Dim Page As Global.Help.doc_Naviguateur = Assert.IsType(Of Global.Help.doc_Naviguateur)(Assert.Single(Aide.MdiChildren))
            Assert.Equal(WeifenLuo.WinFormsUI.DockState.Document, Page.DockState)
            Assert.Equal("Aide de WebzDitor", Page.TabText)
        End Sub

        <Fact>
        Public Sub Fermer_ferme_l_onglet_actif_seul()
            Dim Aide As Global.Help.Form1 = Demarrer_Aide()
            Dim Premiere As Form = Aide.MdiChildren(0)
            Dim Seconde As Global.Help.doc_Naviguateur = Ouvrir_Page()

            ' Fermer is taken from the second page's own tab menu.
            Seconde.FermerToolStripMenuItem2.PerformClick()

            Assert.True(Seconde.IsDisposed)
            ' Only the first page remains among the panel's contents.
            Assert.Same(Premiere, Assert.Single(Aide.DockPanel.Contents))
        End Sub

        <Fact>
        Public Sub Fermer_tout_ferme_tous_les_onglets()
            Dim Aide As Global.Help.Form1 = Demarrer_Aide()
            Dim Seconde As Global.Help.doc_Naviguateur = Ouvrir_Page()

            ' Fermer tout on one page's menu must close the first page as well.
            Seconde.FermerToutToolStripMenuItem2.PerformClick()

            Assert.Empty(Aide.MdiChildren)
            Assert.Empty(Aide.DockPanel.Contents)
        End Sub

    End Class

End Namespace
