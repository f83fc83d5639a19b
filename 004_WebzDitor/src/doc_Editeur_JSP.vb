Imports WeifenLuo
Imports CyvoLio
Imports CyvoLio.WebSystem
Imports System.ComponentModel
Imports CyvoLio.XLTab.UI.Controls
Imports CyvoLio.Syntax
Imports CyvoLio.Windows.Forms

''' <summary>
''' Document window for one JSP page, made as doc_Editeur_HTML without the preview tab. While active,
''' the Inspector on Form1 shows the attributes of the tag at the caret.
''' </summary>
Public Class doc_Editeur_JSP

    Private _DossierFichier As String = ""
    Public Property DossierFichier() As String
        Get
            Return _DossierFichier
        End Get
        Set(ByVal value As String)
            _DossierFichier = value
        End Set
    End Property
    Private _NomFichier As String = ""
    Public Property NomFichier() As String
        Get
            Return _NomFichier
        End Get
        Set(ByVal value As String)
            _NomFichier = value
        End Set
    End Property
    Private _NomCompletFichier As String = ""
    Public Property NomCompletFichier() As String
        Get
            Return _NomCompletFichier
        End Get
        Set(ByVal value As String)
            _NomCompletFichier = value
        End Set
    End Property
    Private _NomCompletTemporaireFichier As String = ""
    Public Property NomCompletTemporaireFichier() As String
        Get
            Return _NomCompletTemporaireFichier
        End Get
        Set(ByVal value As String)
            _NomCompletTemporaireFichier = value
        End Set
    End Property
    Private _NomDossierTemporaireFichier As String = ""
    Public Property NomDossierTemporaireFichier() As String
        Get
            Return _NomDossierTemporaireFichier
        End Get
        Set(ByVal value As String)
            _NomDossierTemporaireFichier = value
        End Set
    End Property
    Private _TypeFichier As String = "JSP"
    Public ReadOnly Property TypeFichier() As String
        Get
            Return _TypeFichier
        End Get
    End Property
    ''' <summary>
    ''' Annuler and Retablir are guards read by TextChanged and Class_Edition, as in doc_Editeur_CSS.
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
    Private _Retablir As Boolean = False
    Public Property Retablir() As Boolean
        Get
            Return _Retablir
        End Get
        Set(ByVal value As Boolean)
            _Retablir = value
        End Set
    End Property
    Private _FinishLoad As Boolean = False
    Public Property FinishLoad() As Boolean
        Get
            Return _FinishLoad
        End Get
        Set(ByVal value As Boolean)
            _FinishLoad = value
        End Set
    End Property
    Private _Modifier As Boolean = False
    Public Property Modifier() As Boolean
        Get
            Return _Modifier
        End Get
        Set(ByVal value As Boolean)
            _Modifier = value
        End Set
    End Property
    Public Sub ChargerFichier()
        CodeEditorControl1.Open(NomCompletFichier)
    End Sub
    ''' <summary>
    ''' An existing file is saved in place. A file not yet on disk, or a save-as, asks for a path
    ''' first; cancelling the dialog changes nothing.
    ''' </summary>
    Public Sub EnregistrerFichier(ByVal Enregistrer_SOUS As Boolean)
        If Enregistrer_SOUS = False AndAlso My.Computer.FileSystem.FileExists(NomCompletFichier) = True Then
            CodeEditorControl1.Save(NomCompletFichier)
        Else
            Form1.Enregistrer_Document_SaveFileDialog.Title = LANGUAGEs.Val25 & " " & NomFichier
            If Form1.Enregistrer_Document_SaveFileDialog.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ' "C:\site\page.html" gives NomFichier "page.html" and DossierFichier "C:\site". The
            ' path is also split at "/", which is how the dialog gives it under Mono.
            NomCompletFichier = Form1.Enregistrer_Document_SaveFileDialog.FileName
            Dim tmp_split() As String = NomCompletFichier.Split("\"c, "/"c)
            NomFichier = tmp_split(tmp_split.Length - 1)
            DossierFichier = NomCompletFichier.Substring(0, NomCompletFichier.Length - NomFichier.Length - 1)
            NomCompletTemporaireFichier = NomCompletFichier & "_tmp"
            CodeEditorControl1.Save(NomCompletFichier)
        End If
        Modifier = False
        TabText = NomFichier
        Me.Text = TabText
    End Sub
    ''' <summary>
    ''' As in doc_Editeur_CSS, FinishLoad, Annuler and Retablir stay False while the options and
    ''' the syntax file are set, so no undo step and no "*" come of it.
    ''' </summary>
    Private Sub doc_Editeur_JSP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Doc_Editeur_JSP_Langue(Me)
            FinishLoad = False
            Annuler = False
            Retablir = False
            AppliquerOption()
            Me.CodeEditorControl1.Document.SyntaxFile = Application.StartupPath & "\syntaxes\jsp.syn"
            Annuler = True
            Retablir = True
            FinishLoad = True
            Tmp_Undo = CodeEditorControl1.Document.Text
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The selector tree has nothing to show for a page, so it is emptied and disabled; the
    ''' Inspector shows the tag at the caret, and the toolbox, the main menus and the toolbar are
    ''' those of the HTML editor.
    ''' </summary>
    Private Sub doc_Editeur_JSP_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            Form1.Inspecteurs.PropertyGrids1.Item.Clear()
            CodeEditorControl1_CaretChange(sender, e)
            Class_ToolBox_Item.HTML()
            Form1.CSSs.Enabled = False
            Form1.Liste_Erreurs.Enabled = True
            Form1.PageToolStripMenuItem.Visible = True
            Form1.TexteToolStripMenuItem.Visible = True
            Form1.ToolStripMenuItem1.Visible = True
            Form1.EditionToolStripMenuItem.Visible = True
            Form1.ToolStripSeparator12.Visible = True
            Form1.ToolStripSeparator13.Visible = True
            Form1.ToolStripSeparator32.Visible = True
            Form1.ToolStripMenuItem17.Visible = True
            Form1.ImageToolStripMenuItem.Visible = True
            Form1.MediaToolStripMenuItem.Visible = True
            Form1.HyperlienToolStripMenuItem.Visible = True
            Form1.AncreToolStripMenuItem.Visible = True
            Form1.LienDeMessagerieToolStripMenuItem.Visible = True
            Form1.CommentaireToolStripMenuItem.Visible = True
            Form1.TableauToolStripMenuItem.Visible = True
            Form1.FormulaireToolStripMenuItem.Visible = True
            Form1.AutreToolStripMenuItem.Visible = True
            Form1.RègleToolStripMenuItem.Visible = False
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
    Private Sub CodeEditorControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CodeEditorControl1.KeyPress
        Try
            ' A ">" or a space ends the tag name, so the tag list is closed.
            If (e.KeyChar = ">" OrElse e.KeyChar = " ") AndAlso FinishLoad = True Then
                Me.CodeEditorControl1.AutoListVisible = False
            End If
            ' A "<" starts a tag, so the tag list opens, unless it is already shown or the
            ' JSP_IntellisenseIn option is off. Each entry inserts the rest of the tag after the
            ' "<" being typed.
            If e.KeyChar = "<" AndAlso FinishLoad = True Then
                If Me.CodeEditorControl1.AutoListVisible = False Then
                    If Option_WebzDitor.JSP_IntellisenseIn = True Then
                        Me.CodeEditorControl1.AutoListBeginLoad()
                        Me.CodeEditorControl1.AutoListClear()
                        HTML_PHP_Intellisense.Creer_Intellisense_Balise(Me.CodeEditorControl1)
                        Me.CodeEditorControl1.AutoListAutoSelect = True
                        Me.CodeEditorControl1.AutoListEndLoad()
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
    Private Sub CodeEditorControl1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CodeEditorControl1.TextChanged
        Try
            ' As in doc_Editeur_CSS: an edit marks the document once loaded unless undo or redo
            ' is restoring text, and each recorded change pushes the text before it.
            If FinishLoad = True And Annuler = True And Retablir = True Then
                Modifier = True
            End If
            If Annuler = True Then
                Class_Edition.Ajouter_Annuler(Annuler, NomFichier, Tmp_Undo, NomDossierTemporaireFichier)
                Tmp_Undo = CodeEditorControl1.Document.Text
            End If

            If Modifier = True Then
                TabText = NomFichier & "*"
                Me.Text = TabText
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Private Sub CodeEditorControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CodeEditorControl1.MouseDown
        Try
            Me.CodeEditorControl1.AutoListVisible = False
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The Inspector's "Actualiser" button also calls this, with its own sender and arguments.
    ''' </summary>
    Public Sub CodeEditorControl1_CaretChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodeEditorControl1.CaretChange
        Try
            If FinishLoad = True Then
                ' Kept so that Modifier_Balise writes the grid back into this same tag.
                Position_Balise = Me.CodeEditorControl1.Selection.SelStart
                Class_Balise.Inspecter_Balise(Me.CodeEditorControl1.Document.Text, Position_Balise)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the tag the Inspector shows from the grid, then puts the caret back in it.
    ''' HTML_PHP_Ecriture looks for the tag's "&lt;" from one character past the index it is
    ''' given, so it gets the index of the character before the caret. The position is kept
    ''' aside first, since the new text moves the caret and so runs CaretChange.
    ''' </summary>
    Public Sub Modifier_Balise()
        Try
            If FinishLoad = True Then
                Dim Position As Integer = Position_Balise
                Me.CodeEditorControl1.Document.Text = HTML_PHP_Ecriture.Modifier_Balise(Position - 1, Me.CodeEditorControl1.Document.Text, Form1.Inspecteurs.PropertyGrids1)
                Me.CodeEditorControl1.Selection.SelStart = Position
            End If
            Me.CodeEditorControl1.Update()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The prompt is Yes/No only, as in doc_Editeur_CSS: closing is never cancelled and No discards
    ''' the changes. The undo and redo files under temp\edit\&lt;NomDossierTemporaireFichier&gt; are
    ''' then deleted.
    ''' </summary>
    Private Sub doc_Editeur_JSP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Modifier = True Then
                If MsgBox(LANGUAGEs.Val26 & " " & NomFichier & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    EnregistrerFichier(False)
                End If
            End If

            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & NomDossierTemporaireFichier) = True Then
                For Each Fichier As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & NomDossierTemporaireFichier, FileIO.SearchOption.SearchAllSubDirectories)
                    My.Computer.FileSystem.DeleteFile(Fichier)
                Next
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub Ecrire(ByVal txt As String)
        Try
            Me.CodeEditorControl1.Document.InsertText(txt, Me.CodeEditorControl1.Caret.LogicalPosition.X, Me.CodeEditorControl1.Caret.LogicalPosition.Y)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub FermerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem2.Click
        Try
            Form1.ActiveMdiChild.Close()
            Form1.Refresh()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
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
            For Each Form As Form In Form1.MdiChildren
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
    Public Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click
        Try
            Me.CodeEditorControl1.Cut()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        Try
            Me.CodeEditorControl1.Copy()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        Try
            Me.CodeEditorControl1.Paste()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub SupprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerToolStripMenuItem.Click
        Try
            Me.CodeEditorControl1.Delete()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub SélectionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        Try
            Me.CodeEditorControl1.Selection.SelectAll()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub DésélectionnerTout()
        Try
            Me.CodeEditorControl1.Selection.ClearSelection()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub AllerLigne()
        Try
            AllerALaLigne.NumericUpDown1.Minimum = 1
            AllerALaLigne.NumericUpDown1.Maximum = CodeEditorControl1.Document.Lines.Length
            AllerALaLigne.NumericUpDown1.Value = 1
            If AllerALaLigne.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Me.CodeEditorControl1.GotoLine(AllerALaLigne.NumericUpDown1.Value - 1)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub Tabulation()
        Try
            Me.CodeEditorControl1.Document.Text = HTML_Tabulation_intelligente_Formatage.Tabluation(Me.CodeEditorControl1.Document.Lines, CInt(Option_WebzDitor.JSP_Tabulation))
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub AppliquerOption()
        Try
            Me.CodeEditorControl1.SplitView = Option_WebzDitor.JSP_4Edit
            Me.CodeEditorControl1.ShowGutterMargin = Option_WebzDitor.JSP_Line
            Me.CodeEditorControl1.ShowLineNumbers = Option_WebzDitor.JSP_NumberLine
            Me.CodeEditorControl1.FontName = Option_WebzDitor.JSP_Police
            Me.CodeEditorControl1.FontSize = CInt(Option_WebzDitor.JSP_PoliceSize)
            Me.CodeEditorControl1.ShowWhitespace = Option_WebzDitor.JSP_Space
            Me.CodeEditorControl1.ShowEOLMarker = Option_WebzDitor.JSP_Space
            Me.CodeEditorControl1.HighLightActiveLine = Option_WebzDitor.JSP_Sur
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The caret offset at the last CaretChange, that is, the tag the Inspector shows.
    ''' </summary>
    Private Position_Balise As Integer
    ''' <summary>
    ''' The document text at the last recorded change, handed to Ajouter_Annuler as the state
    ''' before the next one.
    ''' </summary>
    Friend Tmp_Undo As String

End Class
