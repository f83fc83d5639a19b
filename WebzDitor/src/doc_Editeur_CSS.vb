' Edits one CSS file in a document tab and keeps the main form's selector tree and property grid
' in step with its text. The file is loaded and saved through the code editor control. Each text
' change sets the modified flag, adds "*" to the tab, and hands the text from before the change to
' the undo helper along with the temp folder name. Annuler, Retablir and FinishLoad gate that
' flow, and undo and redo each lower one of them while they rewrite the text. Actualiser parses
' the text on a background worker, and the completion handler sorts the names it returns into
' three tree groups; selecting an entry fills the grid, and Modifier_Propriete writes grid values
' back into the text. The preview tab writes the text to a temporary HTML page beside the file,
' shows it and deletes it.
Imports WeifenLuo
Imports CyvoLio
Imports CyvoLio.WebSystem
Imports System.ComponentModel
Imports CyvoLio.XLTab.UI.Controls
Imports CyvoLio.Syntax
Imports CyvoLio.Windows.Forms

''' <summary>
''' TabText and Me.Text are always set together, so the dock tab and the window caption show the
''' same name, with "*" while the text differs from what was saved.
''' </summary>
Public Class doc_Editeur_CSS

    ''' <summary>
    ''' Folder of the file with no trailing separator. The preview path is built as DossierFichier
    ''' &amp; "\" &amp; NomFichier &amp; " temp.html", so a trailing separator would appear twice in
    ''' that path.
    ''' </summary>
    Private _DossierFichier As String = ""
    Public Property DossierFichier() As String
        Get
            Return _DossierFichier
        End Get
        Set(ByVal value As String)
            _DossierFichier = value
        End Set
    End Property
    ''' <summary>
    ''' File name only, with no folder. It is the text shown in the tab, and "*" is appended to it
    ''' while Modifier is True.
    ''' </summary>
    Private _NomFichier As String = ""
    Public Property NomFichier() As String
        Get
            Return _NomFichier
        End Get
        Set(ByVal value As String)
            _NomFichier = value
        End Set
    End Property
    ''' <summary>
    ''' Full path that ChargerFichier opens and EnregistrerFichier saves to. If no file exists at
    ''' this path, a plain save falls back to asking for a path.
    ''' </summary>
    Private _NomCompletFichier As String = ""
    Public Property NomCompletFichier() As String
        Get
            Return _NomCompletFichier
        End Get
        Set(ByVal value As String)
            _NomCompletFichier = value
        End Set
    End Property
    ''' <summary>
    ''' Set on every save through the dialog to the full path plus "_tmp". FermerToutSaufCeDocument
    ''' compares it along with the other three path properties to find this document among the open
    ''' windows.
    ''' </summary>
    Private _NomCompletTemporaireFichier As String = ""
    Public Property NomCompletTemporaireFichier() As String
        Get
            Return _NomCompletTemporaireFichier
        End Get
        Set(ByVal value As String)
            _NomCompletTemporaireFichier = value
        End Set
    End Property
    ''' <summary>
    ''' Name of a subfolder of StartupPath\temp\edit. It is passed to the undo and redo helpers, and
    ''' its files are deleted on close. Nothing in this class assigns it.
    ''' </summary>
    Private _NomDossierTemporaireFichier As String = ""
    Public Property NomDossierTemporaireFichier() As String
        Get
            Return _NomDossierTemporaireFichier
        End Get
        Set(ByVal value As String)
            _NomDossierTemporaireFichier = value
        End Set
    End Property
    ''' <summary>
    ''' Fixed to "CSS" and read-only, so callers can tell this editor kind from others by asking it.
    ''' </summary>
    Private _TypeFichier As String = "CSS"
    Public ReadOnly Property TypeFichier() As String
        Get
            Return _TypeFichier
        End Get
    End Property
    ''' <summary>
    ''' While True, every TextChanged hands the previous text to Class_Edition.Ajouter_Annuler. Redo
    ''' lowers it during its rewrite, so that rewrite is not recorded.
    ''' </summary>
    Private _Annuler As Boolean = False
    Public Property Annuler() As Boolean
        Get
            Return _Annuler
        End Get
        Set(ByVal value As Boolean)
            _Annuler = value
        End Set
    End Property
    ''' <summary>
    ''' Part of the three-flag gate that sets Modifier in TextChanged. Undo lowers it during its
    ''' restore, so the restore does not mark the document modified through that gate; the undo
    ''' handler sets the flag itself afterwards.
    ''' </summary>
    Private _Retablir As Boolean = False
    Public Property Retablir() As Boolean
        Get
            Return _Retablir
        End Get
        Set(ByVal value As Boolean)
            _Retablir = value
        End Set
    End Property
    ''' <summary>
    ''' Stays False until Load has finished its setup. The key handling, parsing, preview, property
    ''' grid and property write-back all do nothing while it is False.
    ''' </summary>
    Private _FinishLoad As Boolean = False
    Public Property FinishLoad() As Boolean
        Get
            Return _FinishLoad
        End Get
        Set(ByVal value As Boolean)
            _FinishLoad = value
        End Set
    End Property
    ''' <summary>
    ''' Dirty flag. FormClosing offers to save only when it is True, and every successful save
    ''' clears it.
    ''' </summary>
    Private _Modifier As Boolean = False
    Public Property Modifier() As Boolean
        Get
            Return _Modifier
        End Get
        Set(ByVal value As Boolean)
            _Modifier = value
        End Set
    End Property
    ''' <summary>
    ''' Replaces the editor content with the file at NomCompletFichier. Both dialog save paths call
    ''' it after writing, so the editor reloads the text it has just saved.
    ''' </summary>
    Public Sub ChargerFichier()
        CodeEditorControl1.Open(NomCompletFichier)
    End Sub
    ''' <summary>
    ''' With False, saves in place when the file exists on disk and otherwise falls through to the
    ''' dialog. With True, the dialog is always shown. Both dialog branches run the same steps.
    ''' </summary>
    Public Sub EnregistrerFichier(ByVal Enregistrer_SOUS As Boolean)
        If Enregistrer_SOUS = False Then
            ' A document that has never been saved has a path that does not exist on disk yet, so
            ' it takes the dialog branch instead of writing in place.
            If My.Computer.FileSystem.FileExists(NomCompletFichier) = True Then
                CodeEditorControl1.Save(NomCompletFichier)
                ' The flag is cleared before the caption is rebuilt, which removes the "*" from
                ' the tab.
                Modifier = False
                TabText = NomFichier & ""
                Me.Text = TabText
            Else
                Form1.Enregistrer_Document_SaveFileDialog.Title = LANGUAGEs.Val25 & " " & NomFichier
                ' Cancelling the dialog leaves every path property and Modifier unchanged, so the
                ' document stays marked as modified.
                If Form1.Enregistrer_Document_SaveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' The chosen path is split at "\" (or "/", as the dialog gives it under Mono):
                    ' "C:\site\style.css" gives NomFichier
                    ' "style.css" and DossierFichier "C:\site". The temp name becomes
                    ' "C:\site\style.css_tmp". NomDossierTemporaireFichier is left unchanged, so
                    ' undo keeps the same folder.
                    Dim tmp_split() As String = Form1.Enregistrer_Document_SaveFileDialog.FileName.Split("\"c, "/"c)
                    Dim tmp_Nom_Fichier As String = tmp_split(tmp_split.Length - 1)
                    Dim tmp_Nom_Complet_Fichier As String = Form1.Enregistrer_Document_SaveFileDialog.FileName
                    Dim tmp_Nom_Complet_Temporaire_Fichier As String = tmp_Nom_Complet_Fichier & "_tmp"
                    ' The folder is the full path minus the file name and one separator. For
                    ' "C:\site\style.css" (17 characters) and a name of 9 characters, this is
                    ' Substring(0, 17 - 9 - 1 = 7), which gives "C:\site".
                    Dim tmp_Dossier_Fichier As String = Form1.Enregistrer_Document_SaveFileDialog.FileName.Substring(0, Form1.Enregistrer_Document_SaveFileDialog.FileName.Length - tmp_Nom_Fichier.Length - 1)
                    DossierFichier = tmp_Dossier_Fichier
                    NomFichier = tmp_Nom_Fichier
                    NomCompletFichier = tmp_Nom_Complet_Fichier
                    NomCompletTemporaireFichier = tmp_Nom_Complet_Temporaire_Fichier
                    CodeEditorControl1.Save(NomCompletFichier)
                    TabText = NomFichier
                    Me.Text = NomFichier
                    ' Modifier is cleared only after the reload. If reopening the file raises
                    ' TextChanged and sets the flag, it is still reset here and the "*" goes away.
                    ChargerFichier()
                    Modifier = False
                    TabText = NomFichier & ""
                    Me.Text = TabText
                End If
            End If
        Else
            ' Runs the same steps as the fallback branch above, but for every call made with True,
            ' even when the file already exists.
            Form1.Enregistrer_Document_SaveFileDialog.Title = LANGUAGEs.Val25 & " " & NomFichier
            If Form1.Enregistrer_Document_SaveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim tmp_split() As String = Form1.Enregistrer_Document_SaveFileDialog.FileName.Split("\"c, "/"c)
                Dim tmp_Nom_Fichier As String = tmp_split(tmp_split.Length - 1)
                Dim tmp_Nom_Complet_Fichier As String = Form1.Enregistrer_Document_SaveFileDialog.FileName
                Dim tmp_Nom_Complet_Temporaire_Fichier As String = tmp_Nom_Complet_Fichier & "_tmp"
                ' The same arithmetic as the other branch: full length minus name length minus 1
                ' gives the length of the folder part.
                Dim tmp_Dossier_Fichier As String = Form1.Enregistrer_Document_SaveFileDialog.FileName.Substring(0, Form1.Enregistrer_Document_SaveFileDialog.FileName.Length - tmp_Nom_Fichier.Length - 1)
                DossierFichier = tmp_Dossier_Fichier
                NomFichier = tmp_Nom_Fichier
                NomCompletFichier = tmp_Nom_Complet_Fichier
                NomCompletTemporaireFichier = tmp_Nom_Complet_Temporaire_Fichier
                CodeEditorControl1.Save(NomCompletFichier)
                TabText = NomFichier
                Me.Text = NomFichier
                ChargerFichier()
                Modifier = False
                TabText = NomFichier & ""
                Me.Text = TabText
            End If
        End If
    End Sub
    ''' <summary>
    ''' Setup order matters. All three gate flags are held False while options, the syntax file and
    ''' the tab are set, and are raised only at the end, so no setup step triggers parsing, undo
    ''' recording or the modified mark.
    ''' </summary>
    Private Sub doc_Editeur_CSS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Applies the interface language to this form's own controls before anything else
            ' runs.
            Class_Language.Doc_Editeur_CSS_Langue(Me)
            FinishLoad = False
            Annuler = False
            Retablir = False
            AppliquerOption()
            ' The highlighting rules are read from syntaxes\css.syn under the application folder.
            ' If that file is missing, the exception is reported through the Deboguer dialog, and
            ' the flags set later in this handler stay False.
            Me.CodeEditorControl1.Document.SyntaxFile = Application.StartupPath & "\syntaxes\css.syn"
            Me.YaTabControl1.SelectedTab = Me.tabPage1
            ' Supplies the icons for the completion list. Every entry added in KeyPress passes 1
            ' as its last argument.
            Me.CodeEditorControl1.AutoListIcons = Me.ImageList_AutoList
            Annuler = True
            Retablir = True
            ' FinishLoad is raised last, so Actualiser on the next line is the first call that
            ' actually starts a parse.
            FinishLoad = True
            Actualiser()
            ' Seeds the undo baseline with the text as it is now. The first later change then
            ' records this text as the state before it.
            Tmp_Undo = CodeEditorControl1.Document.Text
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Runs each time this window becomes active. It rebuilds the main form's shared panels for
    ''' CSS: it empties the selector tree and the property grid, reparses this text, loads the CSS
    ''' toolbox, enables the CSS panel and switches menus and buttons to the CSS set.
    ''' </summary>
    Private Sub doc_Editeur_CSS_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' The three groups are emptied first, so entries from the previously active document
            ' are not shown while the background parse is still running.
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            ' The property grid is shared across documents, so its items are dropped before this
            ' document's selection is applied.
            Form1.Inspecteurs.PropertyGrids1.Item.Clear()
            Actualiser()
            Class_ToolBox_Item.CSS()
            Form1.CSSs.Enabled = True
            ' The error list panel is disabled while a CSS document is active.
            Form1.Liste_Erreurs.Enabled = False
            Form1.PageToolStripMenuItem.Visible = False
            Form1.TexteToolStripMenuItem.Visible = False
            Form1.ToolStripMenuItem1.Visible = True
            Form1.EditionToolStripMenuItem.Visible = True
            Form1.ToolStripSeparator12.Visible = False
            Form1.ToolStripSeparator13.Visible = False
            Form1.ToolStripSeparator32.Visible = False
            Form1.ToolStripMenuItem17.Visible = False
            Form1.ImageToolStripMenuItem.Visible = False
            Form1.MediaToolStripMenuItem.Visible = False
            Form1.HyperlienToolStripMenuItem.Visible = False
            Form1.AncreToolStripMenuItem.Visible = False
            Form1.LienDeMessagerieToolStripMenuItem.Visible = False
            Form1.CommentaireToolStripMenuItem.Visible = False
            Form1.TableauToolStripMenuItem.Visible = False
            Form1.FormulaireToolStripMenuItem.Visible = False
            Form1.AutreToolStripMenuItem.Visible = False
            Form1.RègleToolStripMenuItem.Visible = True
            Form1.ToolStripButton2.Enabled = True
            Form1.EnregistrerToolStripMenuItem.Enabled = True
            Form1.ToolStripButton3.Enabled = True
            Form1.EnregistrerSousToolStripMenuItem.Enabled = True
            Form1.ToolStripButton5.Enabled = True
            Form1.ToolStripButton6.Enabled = True
            Form1.ToolStripButton7.Enabled = True
            Form1.ToolStripButton8.Enabled = True
            Form1.ToolStripButton9.Enabled = True
            Form1.ImprimerToolStripMenuItem.Enabled = True
            Form1.AperçuAvantImpressionToolStripMenuItem.Enabled = True
            Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled = True
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Handles three keys, and only after Load has finished. The editor reaches the sender through
    ''' late binding, since sender is typed Object.
    ''' </summary>
    Private Sub CodeEditorControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CodeEditorControl1.KeyPress
        Try
            ' On "{" the text is split at the selection start. For "a{b" with SelStart 1, the part
            ' before is "a" and the part after is "{b". Both parts go to
            ' CSS_Ecriture.Ecrire_Crochet, and its result is inserted at the caret.
            If e.KeyChar = "{" AndAlso FinishLoad = True Then
                With CodeEditorControl1.Document
                    .InsertText(CSS_Ecriture.Ecrire_Crochet(sender.Document.Text.Substring(0, sender.Selection.SelStart), sender.Document.Text.Substring(sender.Selection.SelStart, sender.Document.Text.Length - sender.Selection.SelStart)), CodeEditorControl1.Caret.Position.X, CodeEditorControl1.Caret.Position.Y)
                End With
            End If
            ' A ":" begins a value, so any open list of property names is hidden.
            If e.KeyChar = ":" AndAlso FinishLoad = True Then
                Me.CodeEditorControl1.AutoListVisible = False
            End If
            ' After a ";", a list of property names opens, but only if no list is shown already
            ' and the CSS completion option is on.
            If e.KeyChar = ";" AndAlso FinishLoad = True Then
                If Me.CodeEditorControl1.AutoListVisible = False Then
                    If Option_WebzDitor.CSS_Intellisense = True Then
                        ' BeginLoad and EndLoad wrap the rebuild. Clearing first stops entries
                        ' from piling up, because the list is rebuilt on every ";".
                        Me.CodeEditorControl1.AutoListBeginLoad()
                        Me.CodeEditorControl1.AutoListClear()
                        ' There are 107 entries. Each one passes the property name in all three
                        ' text arguments, with 1 as its last argument.
                        Me.CodeEditorControl1.AutoListAdd("azimuth", "azimuth", "azimuth", 1)
                        Me.CodeEditorControl1.AutoListAdd("background", "background", "background", 1)
                        Me.CodeEditorControl1.AutoListAdd("background-attachment", "background-attachment", "background-attachment", 1)
                        Me.CodeEditorControl1.AutoListAdd("background-color", "background-color", "background-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("background-image", "background-image", "background-image", 1)
                        Me.CodeEditorControl1.AutoListAdd("background-position", "background-position", "background-position", 1)
                        Me.CodeEditorControl1.AutoListAdd("background-repeat", "background-repeat", "background-repeat", 1)
                        Me.CodeEditorControl1.AutoListAdd("border", "border", "border", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-bottom-color", "border-bottom-color", "border-bottom-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-bottom-style", "border-bottom-style", "border-bottom-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-bottom-width", "border-bottom-width", "border-bottom-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-collapse", "border-collapse", "border-collapse", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-left-color", "border-left-color", "border-left-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-left-style", "border-left-style", "border-left-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-left-width", "border-left-width", "border-left-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-right-color", "border-right-color", "border-right-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-right-style", "border-right-style", "border-right-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-right-width", "border-right-width", "border-right-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-spacing", "border-spacing", "border-spacing", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-top-color", "border-top-color", "border-top-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-top-style", "border-top-style", "border-top-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("border-top-width", "border-top-width", "border-top-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("bottom", "bottom", "bottom", 1)
                        Me.CodeEditorControl1.AutoListAdd("caption-side", "caption-side", "caption-side", 1)
                        Me.CodeEditorControl1.AutoListAdd("clear", "clear", "clear", 1)
                        Me.CodeEditorControl1.AutoListAdd("clip", "clip", "clip", 1)
                        Me.CodeEditorControl1.AutoListAdd("color", "color", "color", 1)
                        Me.CodeEditorControl1.AutoListAdd("content", "content", "content", 1)
                        Me.CodeEditorControl1.AutoListAdd("counter-increment", "counter-increment", "counter-increment", 1)
                        Me.CodeEditorControl1.AutoListAdd("counter-reset", "counter-reset", "counter-reset", 1)
                        Me.CodeEditorControl1.AutoListAdd("cue", "cue", "cue", 1)
                        Me.CodeEditorControl1.AutoListAdd("cue-after", "cue-after", "cue-after", 1)
                        Me.CodeEditorControl1.AutoListAdd("cue-before", "cue-before", "cue-before", 1)
                        Me.CodeEditorControl1.AutoListAdd("cursor", "cursor", "cursor", 1)
                        Me.CodeEditorControl1.AutoListAdd("direction", "direction", "direction", 1)
                        Me.CodeEditorControl1.AutoListAdd("display", "display", "display", 1)
                        Me.CodeEditorControl1.AutoListAdd("elevation", "elevation", "elevation", 1)
                        Me.CodeEditorControl1.AutoListAdd("empty-cells", "empty-cells", "empty-cells", 1)
                        Me.CodeEditorControl1.AutoListAdd("float", "float", "float", 1)
                        Me.CodeEditorControl1.AutoListAdd("font", "font", "font", 1)
                        Me.CodeEditorControl1.AutoListAdd("font-family", "font-family", "font-family", 1)
                        Me.CodeEditorControl1.AutoListAdd("font-size", "font-size", "font-size", 1)
                        Me.CodeEditorControl1.AutoListAdd("font-style", "font-style", "font-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("font-variant", "font-variant", "font-variant", 1)
                        Me.CodeEditorControl1.AutoListAdd("font-weight", "font-weight", "font-weight", 1)
                        Me.CodeEditorControl1.AutoListAdd("height", "height", "height", 1)
                        Me.CodeEditorControl1.AutoListAdd("left", "left", "left", 1)
                        Me.CodeEditorControl1.AutoListAdd("letter-spacing", "letter-spacing", "letter-spacing", 1)
                        Me.CodeEditorControl1.AutoListAdd("line-height", "line-height", "line-height", 1)
                        Me.CodeEditorControl1.AutoListAdd("list-style", "list-style", "list-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("list-style-image", "list-style-image", "list-style-image", 1)
                        Me.CodeEditorControl1.AutoListAdd("list-style-position", "list-style-position", "list-style-position", 1)
                        Me.CodeEditorControl1.AutoListAdd("list-style-type", "list-style-type", "list-style-type", 1)
                        Me.CodeEditorControl1.AutoListAdd("margin", "margin", "margin", 1)
                        Me.CodeEditorControl1.AutoListAdd("margin-bottom", "margin-bottom", "margin-bottom", 1)
                        Me.CodeEditorControl1.AutoListAdd("margin-left", "margin-left", "margin-left", 1)
                        Me.CodeEditorControl1.AutoListAdd("margin-right", "margin-right", "margin-right", 1)
                        Me.CodeEditorControl1.AutoListAdd("margin-top", "margin-top", "margin-top", 1)
                        Me.CodeEditorControl1.AutoListAdd("max-height", "max-height", "max-height", 1)
                        Me.CodeEditorControl1.AutoListAdd("max-width", "max-width", "max-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("min-height", "min-height", "min-height", 1)
                        Me.CodeEditorControl1.AutoListAdd("min-width", "min-width", "min-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("orphans", "orphans", "orphans", 1)
                        Me.CodeEditorControl1.AutoListAdd("outline", "outline", "outline", 1)
                        Me.CodeEditorControl1.AutoListAdd("outline-color", "outline-color", "outline-color", 1)
                        Me.CodeEditorControl1.AutoListAdd("outline-style", "outline-style", "outline-style", 1)
                        Me.CodeEditorControl1.AutoListAdd("outline-width", "outline-width", "outline-width", 1)
                        Me.CodeEditorControl1.AutoListAdd("overflow", "overflow", "overflow", 1)
                        Me.CodeEditorControl1.AutoListAdd("padding", "padding", "padding", 1)
                        Me.CodeEditorControl1.AutoListAdd("padding-bottom", "padding-bottom", "padding-bottom", 1)
                        Me.CodeEditorControl1.AutoListAdd("padding-left", "padding-left", "padding-left", 1)
                        Me.CodeEditorControl1.AutoListAdd("padding-right", "padding-right", "padding-right", 1)
                        Me.CodeEditorControl1.AutoListAdd("padding-top", "padding-top", "padding-top", 1)
                        Me.CodeEditorControl1.AutoListAdd("page", "page", "page", 1)
                        Me.CodeEditorControl1.AutoListAdd("page-break-after", "page-break-after", "page-break-after", 1)
                        Me.CodeEditorControl1.AutoListAdd("page-break-before", "page-break-before", "page-break-before", 1)
                        Me.CodeEditorControl1.AutoListAdd("page-break-inside", "page-break-inside", "page-break-inside", 1)
                        Me.CodeEditorControl1.AutoListAdd("pause", "pause", "pause", 1)
                        Me.CodeEditorControl1.AutoListAdd("pause-after", "pause-after", "pause-after", 1)
                        Me.CodeEditorControl1.AutoListAdd("pause-before", "pause-before", "pause-before", 1)
                        Me.CodeEditorControl1.AutoListAdd("pitch", "pitch", "pitch", 1)
                        Me.CodeEditorControl1.AutoListAdd("pitch-range", "pitch-range", "pitch-range", 1)
                        Me.CodeEditorControl1.AutoListAdd("play-during", "play-during", "play-during", 1)
                        Me.CodeEditorControl1.AutoListAdd("position", "position", "position", 1)
                        Me.CodeEditorControl1.AutoListAdd("quotes", "quotes", "quotes", 1)
                        Me.CodeEditorControl1.AutoListAdd("richness", "richness", "richness", 1)
                        Me.CodeEditorControl1.AutoListAdd("right", "right", "right", 1)
                        Me.CodeEditorControl1.AutoListAdd("speak", "speak", "speak", 1)
                        Me.CodeEditorControl1.AutoListAdd("speak-header", "speak-header", "speak-header", 1)
                        Me.CodeEditorControl1.AutoListAdd("speak-numeral", "speak-numeral", "speak-numeral", 1)
                        Me.CodeEditorControl1.AutoListAdd("speak-punctuation", "speak-punctuation", "speak-punctuation", 1)
                        Me.CodeEditorControl1.AutoListAdd("speech-rate", "speech-rate", "speech-rate", 1)
                        Me.CodeEditorControl1.AutoListAdd("table-layout", "table-layout", "table-layout", 1)
                        Me.CodeEditorControl1.AutoListAdd("text-align", "text-align", "text-align", 1)
                        Me.CodeEditorControl1.AutoListAdd("text-decoration", "text-decoration", "text-decoration", 1)
                        Me.CodeEditorControl1.AutoListAdd("text-indent", "text-indent", "text-indent", 1)
                        Me.CodeEditorControl1.AutoListAdd("text-transform", "text-transform", "text-transform", 1)
                        Me.CodeEditorControl1.AutoListAdd("top", "top", "top", 1)
                        Me.CodeEditorControl1.AutoListAdd("unicode-bidi", "unicode-bidi", "unicode-bidi", 1)
                        Me.CodeEditorControl1.AutoListAdd("vertical-align", "vertical-align", "vertical-align", 1)
                        Me.CodeEditorControl1.AutoListAdd("visibility", "visibility", "visibility", 1)
                        Me.CodeEditorControl1.AutoListAdd("volume", "volume", "volume", 1)
                        Me.CodeEditorControl1.AutoListAdd("white-space", "white-space", "white-space", 1)
                        Me.CodeEditorControl1.AutoListAdd("width", "width", "width", 1)
                        Me.CodeEditorControl1.AutoListAdd("widows", "widows", "widows", 1)
                        Me.CodeEditorControl1.AutoListAdd("word-spacing", "word-spacing", "word-spacing", 1)
                        Me.CodeEditorControl1.AutoListAdd("z-index", "z-index", "z-index", 1)
                        ' Auto-select is turned on before EndLoad, so it applies to the list just
                        ' built.
                        Me.CodeEditorControl1.AutoListAutoSelect = True
                        Me.CodeEditorControl1.AutoListEndLoad()
                        ' The list is placed one column right of the caret, on the caret's line.
                        Me.CodeEditorControl1.AutoListPosition = New TextPoint(CodeEditorControl1.Caret.Position.X + 1, CodeEditorControl1.Caret.Position.Y)
                        Me.CodeEditorControl1.AutoListVisible = True
                    End If
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' TabChanging fires before the switch, so SelectedTab is still the tab being left. Leaving
    ''' tabPage1 means the preview is about to be shown, so the page is built. Leaving the preview
    ''' clears the browser and removes the temp page.
    ''' </summary>
    Private Sub TabControl1_TabChanging(ByVal sender As Object, ByVal tcea As TabChangingEventArgs) Handles YaTabControl1.TabChanging
        Try
            If FinishLoad = True Then
                If YaTabControl1.SelectedTab Is Me.tabPage1 Then
                    ' The browser is moved to a blank page before an old temp page with the same
                    ' name is deleted and written again.
                    Me.GeckoWebBrowser1.Navigate("")
                    If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                        My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                    End If
                    ' Créer_Aperçu builds an HTML page from the current CSS text and writes it
                    ' next to the CSS file, under the file name plus " temp.html".
                    CSS_Apercu.Créer_Aperçu(Me.CodeEditorControl1.Document.Text, DossierFichier & "\" & NomFichier & " temp.html")
                    Application.DoEvents()
                    Me.GeckoWebBrowser1.Can_Show_ContextMenu = False
                    Me.GeckoWebBrowser1.Navigate("file:///" & DossierFichier & "\" & NomFichier & " temp.html")
                    Application.DoEvents()
                    ' The temp page exists only across the two DoEvents calls. It is deleted right
                    ' after navigation, so no page stays on disk beside the CSS file.
                    If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                        My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                    End If
                    ' The parse and the grid are refreshed as well, so the tree matches the text
                    ' that was just previewed.
                    Actualiser()
                    CSS_Item_Selectionne()
                Else
                    Me.GeckoWebBrowser1.Navigate("")
                    If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                        My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                    End If
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Private Sub CodeEditorControl1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CodeEditorControl1.TextChanged
        Try
            ' The modified mark needs all three flags. It is skipped during Load (FinishLoad
            ' False), during undo (Retablir False) and during redo (Annuler False).
            If FinishLoad = True And Annuler = True And Retablir = True Then
                Modifier = True
            End If
            If Annuler = True Then
                ' Tmp_Undo still holds the text from before this change, so that is the step
                ' recorded. The baseline then moves to the new text. Typing "}" after "a{" records
                ' "a{", and Tmp_Undo becomes "a{}".
                Class_Edition.Ajouter_Annuler(Annuler, NomFichier, Tmp_Undo, NomDossierTemporaireFichier)
                Tmp_Undo = CodeEditorControl1.Document.Text
            End If

            ' This also runs when the gate above was closed. Once Modifier is True, any later
            ' change keeps the "*" on the tab.
            If Modifier = True Then
                TabText = NomFichier & "*"
                Me.Text = TabText
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Clicking anywhere in the editor closes an open completion list, so it does not stay anchored
    ''' at an old caret position.
    ''' </summary>
    Private Sub CodeEditorControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CodeEditorControl1.MouseDown
        Try
            Me.CodeEditorControl1.AutoListVisible = False
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The close is never cancelled. If the user answers No, the changes are dropped, and the temp
    ''' undo files are deleted whatever the answer.
    ''' </summary>
    Private Sub doc_Editeur_CSS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Modifier = True Then
                If MsgBox(LANGUAGEs.Val26 & " " & NomFichier & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' For a file that has never been saved, this shows the dialog. Cancelling that
                    ' dialog still lets the window close.
                    EnregistrerFichier(False)
                End If
            End If

            ' Every file under the undo folder, including files in subfolders, is deleted
            ' permanently, not sent to the recycle bin. The folders themselves are left in place.
            ' Only error dialogs are shown, and a cancel during deletion does nothing.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & NomDossierTemporaireFichier) = True Then
                For Each Fichier As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & NomDossierTemporaireFichier, FileIO.SearchOption.SearchAllSubDirectories)
                    My.Computer.FileSystem.DeleteFile(Fichier, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
                Next
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Starts a parse of the current text only when the worker is idle. A request made while a
    ''' parse is running is dropped, so the tree shows the text as it was when that parse started.
    ''' </summary>
    Public Sub Actualiser()
        Try
            If FinishLoad = True Then
                If Not Me.BackgroundWorker1.IsBusy Then
                    ' The text is read here on the UI thread and passed as the argument, so the
                    ' worker never touches the editor control.
                    Me.BackgroundWorker1.RunWorkerAsync(Me.CodeEditorControl1.Document.Text)
                End If
            End If
            ' Selecting the first group node, which is at level 0, makes CSS_Item_Selectionne take
            ' its Else branch and empty the property grid.
            Form1.CSSs.TreeView1.SelectedNode = Form1.CSSs.TreeView1.Nodes(0)
            CSS_Item_Selectionne()
            Me.CodeEditorControl1.Update()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The argument is the document text, read on the UI thread by Actualiser. If the parse
            ' throws, the exception is swallowed and Result stays Nothing. The For Each in
            ' RunWorkerCompleted then fails, and its Catch leaves the three groups empty.
            e.Result = CSS_Lecture.Récupérer_Nom_Class(True, CStr(e.Argument))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after the parse. Each returned name goes to one group: a name starting
    ''' with "#" goes to node 2 with image 0, a name containing "." goes to node 1 with image 1, and
    ''' any other name goes to node 0 with image 2. For example, "#menu" goes to 2, "p.note" to 1
    ''' and "body" to 0.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Form1.CSSs.TreeView1.BeginUpdate()
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            Dim TV As TreeNode
            For Each Str As String In e.Result
                ' The "#" test comes first, so "#nav.open" lands in group 2 even though it
                ' contains a dot.
                If Str.StartsWith("#") Then
                    TV = New TreeNode
                    TV.Text = Str
                    TV.ImageIndex = 0
                    TV.SelectedImageIndex = 0
                    Form1.CSSs.TreeView1.Nodes(2).Nodes.Add(TV)
                ElseIf Str.Contains(".") Then
                    TV = New TreeNode
                    TV.Text = Str
                    TV.ImageIndex = 1
                    TV.SelectedImageIndex = 1
                    Form1.CSSs.TreeView1.Nodes(1).Nodes.Add(TV)
                Else
                    TV = New TreeNode
                    TV.Text = Str
                    TV.ImageIndex = 2
                    TV.SelectedImageIndex = 2
                    Form1.CSSs.TreeView1.Nodes(0).Nodes.Add(TV)
                End If
            Next
            Form1.CSSs.TreeView1.EndUpdate()
        Catch ex As Exception
            ' All three groups are emptied on any failure, and EndUpdate balances the BeginUpdate
            ' above so the tree does not stay frozen.
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            Form1.CSSs.TreeView1.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Does the same preview steps as leaving the code tab, but can be called from outside; Ecrire
    ''' uses it while the preview is shown. It does nothing before Load has finished.
    ''' </summary>
    Public Sub Actualiser_Apercu()
        Try
            If FinishLoad = True Then
                Me.GeckoWebBrowser1.Navigate("")
                If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                    My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                End If
                CSS_Apercu.Créer_Aperçu(Me.CodeEditorControl1.Document.Text, DossierFichier & "\" & NomFichier & " temp.html")
                Application.DoEvents()
                Me.GeckoWebBrowser1.Can_Show_ContextMenu = False
                Me.GeckoWebBrowser1.Navigate("file:///" & DossierFichier & "\" & NomFichier & " temp.html")
                Application.DoEvents()
                If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                    My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' This method has no Try of its own. If SelectedNode is Nothing, reading Level throws to the
    ''' caller, and each caller shown here has its own Catch.
    ''' </summary>
    Public Sub CSS_Item_Selectionne()
        If FinishLoad = True Then
            ' Level 1 nodes are the selector entries inside the three groups. Selecting a group
            ' node, which is at level 0, clears the grid.
            If Form1.CSSs.TreeView1.SelectedNode.Level = 1 Then
                ' The selector is stored in a shared field, so Modifier_Propriete later writes
                ' grid values back to the same selector.
                Css_Classe_Balise_Actuellement_Selectionne = Form1.CSSs.TreeView1.SelectedNode.Text
                CSS_Inspecteur.Mise_A_Jour_PropertyGrid(Form1.Inspecteurs.PropertyGrids1)
                Form1.Inspecteurs.PropertyGrids1.Refresh()
                ' From here to the end of the Sub, any statement that fails is skipped and the
                ' next one runs. A bad property string therefore leaves that grid item unchanged
                ' and does not stop the loop.
                On Error Resume Next
                Dim myTab() As String
                Dim Str1 As String
                Dim i As Integer
                For Each Str1 In CyvoLio.WebSystem.CSS_Lecture.Récupérer_Propriete(Me.CodeEditorControl1.Document.Text, Form1.CSSs.TreeView1.SelectedNode.Text)
                    ' Each property string is split on "|". For "Color|red", the name "color"
                    ' (lowercased) is matched against grid item names and gets "red", the last
                    ' piece. If a property appears twice, the later value wins, and names with no
                    ' grid item are ignored.
                    myTab = Str1.Split("|")
                    For i = 0 To Form1.Inspecteurs.PropertyGrids1.Item.Count - 1
                        If Form1.Inspecteurs.PropertyGrids1.Item(i).Name = myTab(0).ToLower Then
                            Form1.Inspecteurs.PropertyGrids1.Item(i).Value = myTab(myTab.Length - 1)
                        End If
                    Next
                Next
                Form1.Inspecteurs.PropertyGrids1.Refresh()
            Else
                Form1.Inspecteurs.PropertyGrids1.Item.Clear()
                Form1.Inspecteurs.PropertyGrids1.Refresh()
            End If
        End If
        Me.CodeEditorControl1.Update()
    End Sub
    ''' <summary>
    ''' Replaces the whole document text with what CSS_Ecriture.Ecrire_Propriete returns for the
    ''' stored selector and the grid's current values. Nothing is written before Load has finished.
    ''' </summary>
    Public Sub Modifier_Propriete()
        Try
            If FinishLoad = True Then

                Me.CodeEditorControl1.Document.Text = CSS_Ecriture.Ecrire_Propriete(Me.CodeEditorControl1.Document.Text, Css_Classe_Balise_Actuellement_Selectionne, Form1.Inspecteurs.PropertyGrids1)
            End If
            Me.CodeEditorControl1.Update()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts text at the caret. When the preview tab is showing, the caret is first moved to the
    ''' end of the document, so the text is appended, and then the preview is rebuilt to show it.
    ''' </summary>
    Public Sub Ecrire(ByVal txt As String)
        Try
            If YaTabControl1.SelectedTab Is tabPage2 Then
                Me.CodeEditorControl1.Caret.MoveAbsoluteEnd(False)
                Me.CodeEditorControl1.Document.InsertText(txt, Me.CodeEditorControl1.Caret.LogicalPosition.X, Me.CodeEditorControl1.Caret.LogicalPosition.Y)
                Actualiser_Apercu()
            Else
                Me.CodeEditorControl1.Document.InsertText(txt, Me.CodeEditorControl1.Caret.LogicalPosition.X, Me.CodeEditorControl1.Caret.LogicalPosition.Y)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Closes whichever MDI child of Form1 is active, which is not necessarily this window.
    ''' </summary>
    Public Sub FermerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem2.Click
        Try
            Form1.ActiveMdiChild.Close()
            Form1.Refresh()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Closing each child runs that child's own FormClosing, so each modified document still asks
    ''' whether to save.
    ''' </summary>
    Public Sub FermerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToutToolStripMenuItem2.Click
        Try
            For Each Form As Form In Form1.MdiChildren
                Form.Close()
            Next
            Form1.Refresh()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub FermerToutSaufCeDocumentToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FermerToutSaufCeDocumentToolStripMenuItem2.Click
        Try
            ' Children are compared through reflection on four public path properties. Every MDI
            ' child must expose all four: GetProperty returns Nothing for a missing one, the call
            ' on it throws, the Catch reports the error, and the loop stops.
            For Each Form As Form In Form1.MdiChildren
                ' A form whose four values all equal this document's values falls into the empty
                ' Then branch and stays open. Any other document with the same four paths is kept
                ' too.
                If Form.GetType.GetProperty("DossierFichier").GetValue(Form, Nothing) = DossierFichier And _
                    Form.GetType.GetProperty("NomFichier").GetValue(Form, Nothing) = NomFichier And _
                     Form.GetType.GetProperty("NomCompletFichier").GetValue(Form, Nothing) = NomCompletFichier And _
                      Form.GetType.GetProperty("NomCompletTemporaireFichier").GetValue(Form, Nothing) = NomCompletTemporaireFichier Then
                Else
                    Form.Close()
                End If
            Next
            Form1.Refresh()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Retablir is held False during the restore, so the restore's TextChanged does not set
    ''' Modifier through its gate. Annuler stays True, so that change is still handed to
    ''' Ajouter_Annuler. Modifier and the "*" are then set here.
    ''' </summary>
    Public Sub AnnulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnulerToolStripMenuItem.Click
        Try
            Retablir = False
            Class_Edition.Annuler(NomFichier, Me.CodeEditorControl1.Document.Text, Me.CodeEditorControl1, NomDossierTemporaireFichier)
            Retablir = True
            Modifier = True
            TabText = NomFichier & "*"
            Me.Text = TabText
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Annuler is held False during the rewrite, so the redo text is neither recorded as an undo
    ''' step nor marked modified by TextChanged. The mark is set here afterwards.
    ''' </summary>
    Public Sub RétablirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RétablirToolStripMenuItem.Click
        Try
            Annuler = False
            Class_Edition.Retablir(NomFichier, Me.CodeEditorControl1.Document.Text, Me.CodeEditorControl1, NomDossierTemporaireFichier)
            Annuler = True
            Modifier = True
            TabText = NomFichier & "*"
            Me.Text = TabText
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Cut, paste and delete act only on the code tab. The preview has no editable text for them to
    ''' change.
    ''' </summary>
    Public Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Cut()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Copy also works on the preview, where it copies the browser's current selection.
    ''' </summary>
    Public Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Copy()
            ElseIf Me.YaTabControl1.SelectedTab Is Me.tabPage2 Then
                Me.GeckoWebBrowser1.CopySelection()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Paste()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub SupprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Delete()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub SélectionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Selection.SelectAll()
            ElseIf Me.YaTabControl1.SelectedTab Is Me.tabPage2 Then
                Me.GeckoWebBrowser1.SelectAll()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub DésélectionnerTout()
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Selection.ClearSelection()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The dialog is limited to 1 through the current line count and starts at 1. GotoLine takes a
    ''' zero-based index, so choosing 10 goes to index 9.
    ''' </summary>
    Public Sub AllerLigne()
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                AllerALaLigne.NumericUpDown1.Minimum = 1
                AllerALaLigne.NumericUpDown1.Maximum = CodeEditorControl1.Document.Lines.Length
                AllerALaLigne.NumericUpDown1.Value = 1
                If AllerALaLigne.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Me.CodeEditorControl1.GotoLine(AllerALaLigne.NumericUpDown1.Value - 1)
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the whole document with the lines reindented by
    ''' CSS_Tabulation_intelligente.Tabluation. The indent setting comes from the options, converted
    ''' with CInt.
    ''' </summary>
    Public Sub Tabulation()
        Try
            Me.CodeEditorControl1.Document.Text = CSS_Tabulation_intelligente.Tabluation(Me.CodeEditorControl1.Document.Lines, CInt(Option_WebzDitor.CSS_Tabulation))
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the CSS editor options onto the control. CSS_Space drives both the whitespace markers
    ''' and the end-of-line markers. Load calls this method, and it is public so the options can be
    ''' applied again later.
    ''' </summary>
    Public Sub AppliquerOption()
        Try
            Me.CodeEditorControl1.SplitView = Option_WebzDitor.CSS_4Edit
            Me.CodeEditorControl1.ShowGutterMargin = Option_WebzDitor.CSS_Line
            Me.CodeEditorControl1.ShowLineNumbers = Option_WebzDitor.CSS_NumberLine
            Me.CodeEditorControl1.FontName = Option_WebzDitor.CSS_Police
            Me.CodeEditorControl1.FontSize = CInt(Option_WebzDitor.CSS_PoliceSize)
            Me.CodeEditorControl1.ShowWhitespace = Option_WebzDitor.CSS_Space
            Me.CodeEditorControl1.ShowEOLMarker = Option_WebzDitor.CSS_Space
            Me.CodeEditorControl1.HighLightActiveLine = Option_WebzDitor.CSS_Sur
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Holds the text as it was after the last recorded change. Load seeds it, and TextChanged
    ''' updates it after each call to Ajouter_Annuler, so the next step records the state from
    ''' before that change.
    ''' </summary>
    Friend Tmp_Undo As String

End Class
