' Implements the start-page document window shown inside the main MDI form, Form1. On load it
' translates its controls, points an embedded Gecko browser at a fixed start page and fills four
' labels from the assembly information. On each activation it empties Form1's CSS tree, toolbox
' and property grid, and hides or disables the editing, saving and printing commands, because this
' page has no content to edit. Its context-menu handlers close documents through Form1's MDI child
' list, and its three link labels forward to Form1's new-document, new-site and open handlers.
' Each handler passes any exception to the Deboguer dialog instead of letting it escape.
Option Explicit On
Imports System.Runtime.InteropServices

Public Class doc_PageDemarrage
    Public Sub New()
        InitializeComponent()
    End Sub
    'Propriétés du fichier
    Private _DossierFichier As String = "" : Public Property DossierFichier() As String
        Get
            ' The four path properties are plain stored strings, empty until a caller sets them;
            ' the close-all-but-this handler compares them to tell this window apart from the
            ' others.
            Return _DossierFichier
        End Get
        Set(ByVal value As String)
            _DossierFichier = value
        End Set
    End Property
    Private _NomFichier As String = "" : Public Property NomFichier() As String
        Get
            Return _NomFichier
        End Get
        Set(ByVal value As String)
            _NomFichier = value
        End Set
    End Property
    Private _NomCompletFichier As String = "" : Public Property NomCompletFichier() As String
        Get
            Return _NomCompletFichier
        End Get
        Set(ByVal value As String)
            _NomCompletFichier = value
        End Set
    End Property
    Private _NomCompletTemporaireFichier As String = "" : Public Property NomCompletTemporaireFichier() As String
        Get
            Return _NomCompletTemporaireFichier
        End Get
        Set(ByVal value As String)
            _NomCompletTemporaireFichier = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only document kind, fixed to the start-page label and never changed by this class.
    ''' </summary>
    Private _TypeFichier As String = "Page de Démarrage" : Public ReadOnly Property TypeFichier() As String
        Get
            Return _TypeFichier
        End Get
    End Property


    ''' <summary>
    ''' These four flags are only stored here; no code in this class reads or sets them.
    ''' </summary>
    Private _Annuler As Boolean = False : Public Property Annuler() As Boolean
        Get
            Return _Annuler
        End Get
        Set(ByVal value As Boolean)
            _Annuler = value
        End Set
    End Property
    Private _Retablir As Boolean = False : Public Property Retablir() As Boolean
        Get
            Return _Retablir
        End Get
        Set(ByVal value As Boolean)
            _Retablir = value
        End Set
    End Property
    Private _FinishLoad As Boolean = False : Public Property FinishLoad() As Boolean
        Get
            Return _FinishLoad
        End Get
        Set(ByVal value As Boolean)
            _FinishLoad = value
        End Set
    End Property
    Private _Modifier As Boolean = False : Public Property Modifier() As Boolean
        Get
            Return _Modifier
        End Get
        Set(ByVal value As Boolean)
            _Modifier = value
        End Set
    End Property

    Sub FermerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem2.Click
        'Fermer le document
        '*****************************
        Try


            ' Closes whichever child Form1 reports as active, which is not necessarily this form;
            ' if there is no active child the exception goes to the Catch.
            Form1.ActiveMdiChild.Close()
            Form1.Refresh()
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try

    End Sub
    Sub FermerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToutToolStripMenuItem2.Click
        'Fermer All
        '*****************************

        Try
            ' MdiChildren returns an array of the current children, so closing forms inside the
            ' loop does not disturb the iteration; this window is closed too.
            For Each ChildForm As Form In Form1.MdiChildren
                ChildForm.Close()
            Next
            Form1.Refresh()
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try


    End Sub
    Sub FermerToutSaufCeDocumentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToutSaufCeDocumentToolStripMenuItem2.Click
        'Fermer All Except The Active Doc
        '*****************************
        Try
            Dim ChildForm As Form
            For Each ChildForm In Form1.MdiChildren
                ' A child is kept only when all four path properties, read by reflection so any
                ' child form type can be checked, equal this form's values. Any other start page
                ' whose four paths also hold the same strings, for example all four still empty,
                ' is kept as well.
                If ChildForm.GetType.GetProperty("DossierFichier").GetValue(ChildForm, Nothing) = DossierFichier And ChildForm.GetType.GetProperty("NomFichier").GetValue(ChildForm, Nothing) = NomFichier And ChildForm.GetType.GetProperty("NomCompletFichier").GetValue(ChildForm, Nothing) = NomCompletFichier And ChildForm.GetType.GetProperty("NomCompletTemporaireFichier").GetValue(ChildForm, Nothing) = NomCompletTemporaireFichier Then Continue For
                ChildForm.Close()
            Next
            Form1.Refresh()
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try


    End Sub


    Private Sub doc_PageDemarrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Translation runs first so the labels set below are not overwritten, and AppliquerOption
        ' runs before navigation.
        Try


            'App langage
            Class_Language.Doc_PageDemarrage_Langue(Me)
            AppliquerOption()
            ' The browser's context menu is turned off before the start page is requested.
            GeckoWebBrowser1.Can_Show_ContextMenu = False
            GeckoWebBrowser1.Navigate("http://startpage.example/autre/index.html")

            ' Mise à jour des étiquette de version, privilège
            Label1.Text = My.Application.Info.ProductName
            ' Only the version is formatted with a prefix; the other labels show the assembly
            ' values unchanged.
            Label2.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            Label3.Text = My.Application.Info.Copyright
            Label4.Text = My.Application.Info.CompanyName
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try

    End Sub
    Private Sub doc_PageDemarrage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

            ' Assumes the CSS tree has at least three root nodes: their children are removed, but
            ' the roots themselves stay.
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            Form1.Insertions.ToolBox1.Nodes.Clear()
            Form1.Inspecteurs.PropertyGrids1.Item.Clear()
            ' Disabling the CSS and error-list panels, together with the cleared panels above,
            ' leaves no tool state from a previously active document while this page is in front.
            Form1.CSSs.Enabled = False
            Form1.Liste_Erreurs.Enabled = False


            ' These menus and separators are hidden rather than disabled, so they vanish from
            ' Form1's menu bar until another document makes them visible again.
            Form1.PageToolStripMenuItem.Visible = False : Form1.TexteToolStripMenuItem.Visible = False : Form1.ToolStripMenuItem1.Visible = False
            Form1.EditionToolStripMenuItem.Visible = False : Form1.ToolStripSeparator12.Visible = False : Form1.ToolStripSeparator13.Visible = False : Form1.ToolStripSeparator32.Visible = False
            Form1.ToolStripMenuItem17.Visible = False : Form1.ImageToolStripMenuItem.Visible = False : Form1.MediaToolStripMenuItem.Visible = False
            Form1.HyperlienToolStripMenuItem.Visible = False : Form1.AncreToolStripMenuItem.Visible = False : Form1.LienDeMessagerieToolStripMenuItem.Visible = False
            Form1.CommentaireToolStripMenuItem.Visible = False : Form1.TableauToolStripMenuItem.Visible = False : Form1.FormulaireToolStripMenuItem.Visible = False
            Form1.AutreToolStripMenuItem.Visible = False : Form1.RègleToolStripMenuItem.Visible = False
            ' Save, save-as, print, print-preview and the matching toolbar buttons are disabled
            ' because the start page has nothing to save or print.
            Form1.ToolStripButton2.Enabled = False : Form1.EnregistrerToolStripMenuItem.Enabled = False : Form1.ToolStripButton3.Enabled = False
            Form1.EnregistrerSousToolStripMenuItem.Enabled = False : Form1.ToolStripButton5.Enabled = False : Form1.ToolStripButton6.Enabled = False
            Form1.ToolStripButton7.Enabled = False : Form1.ToolStripButton8.Enabled = False : Form1.ToolStripButton9.Enabled = False
            Form1.ImprimerToolStripMenuItem.Enabled = False : Form1.AperçuAvantImpressionToolStripMenuItem.Enabled = False
            Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled = False
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Each link reuses Form1's menu handler, passing the link's own sender and event
            ' arguments, so a link behaves exactly like the matching menu command.
            Form1.DocumentToolStripMenuItem_Click(sender, e)
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Form1.SiteToolStripMenuItem1_Click(sender, e)
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Form1.OuvrirToolStripMenuItem_Click(sender, e)
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog() : End Try
    End Sub

    Sub AppliquerOption()

    End Sub
End Class
