Imports WeifenLuo
Imports CyvoLio
Imports CyvoLio.WebSystem
Imports System.ComponentModel
Imports CyvoLio.XLTab.UI.Controls
Imports CyvoLio.Syntax
Imports CyvoLio.Windows.Forms

''' <summary>
''' What the HTML, PHP, JSP, JavaScript, XML and text editors share, made as doc_Editeur_CSS: the
''' code tab, the file, saving, undo and redo, the clipboard and the tab menu. Each editor gives
''' its file type, syntax file, language captions, options and toolbox; doc_Editeur_Balise adds
''' the tag editing of the pages.
''' </summary>
Public MustInherit Class doc_Editeur_Code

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
    Public MustOverride ReadOnly Property TypeFichier() As String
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

    ''' <summary>The name of the editor's file under syntaxes\ ("php.syn").</summary>
    Protected MustOverride Function FichierSyntaxe() As String
    ''' <summary>Applies the language file to the window (Class_Language.Doc_Editeur_X_Langue).</summary>
    Protected MustOverride Sub Appliquer_Langue()
    ''' <summary>Applies the editor's own Option_WebzDitor fields, through Appliquer_Options.</summary>
    Public MustOverride Sub AppliquerOption()
    ''' <summary>Fills the toolbox (and, for a page, the Inspector) when the window is activated.</summary>
    Protected MustOverride Sub Activer_Outils(ByVal sender As Object, ByVal e As System.EventArgs)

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
    ''' As in doc_Editeur_CSS, FinishLoad, Annuler and Retablir stay False while the options, the
    ''' syntax file and the tab are set, so no undo step and no "*" come of it. The code tab is the
    ''' one shown first (doc_Editeur_HTML's designer leaves its preview tab selected).
    ''' </summary>
    Private Sub doc_Editeur_Code_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Appliquer_Langue()
            FinishLoad = False
            Annuler = False
            Retablir = False
            AppliquerOption()
            Me.CodeEditorControl1.Document.SyntaxFile = Application.StartupPath & "\syntaxes\" & FichierSyntaxe()
            Me.YaTabControl1.SelectedTab = Me.tabPage1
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
    ''' The selector tree has nothing to show for these documents, so it is emptied and disabled, and
    ''' the Inspector is emptied; Activer_Outils and Activer_Menus then set what the kind of document
    ''' has, and the file and edit commands are enabled.
    ''' </summary>
    Private Sub doc_Editeur_Code_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Form1.CSSs.TreeView1.Nodes(0).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(1).Nodes.Clear()
            Form1.CSSs.TreeView1.Nodes(2).Nodes.Clear()
            Form1.Inspecteurs.PropertyGrids1.Item.Clear()
            Activer_Outils(sender, e)
            Form1.CSSs.Enabled = False
            Form1.EditionToolStripMenuItem.Visible = True
            Activer_Menus()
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
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' A plain code document has no error list, no page, format or insertion menus, and smart
    ''' indentation does not apply to it; doc_Editeur_Balise shows them for a page.
    ''' </summary>
    Protected Overridable Sub Activer_Menus()
        Form1.Liste_Erreurs.Enabled = False
        Form1.PageToolStripMenuItem.Visible = False
        Form1.TexteToolStripMenuItem.Visible = False
        Form1.ToolStripMenuItem1.Visible = False
        Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled = False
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
    ''' <summary>
    ''' The prompt is Yes/No only, as in doc_Editeur_CSS: closing is never cancelled and No discards
    ''' the changes. The undo and redo files under temp\edit\&lt;NomDossierTemporaireFichier&gt; are
    ''' then deleted.
    ''' </summary>
    Private Sub doc_Editeur_Code_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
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
    Public Overridable Sub Ecrire(ByVal txt As String)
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
    ''' <summary>
    ''' The clipboard, selection and go-to-line commands work on the code tab. A document with
    ''' another tab (doc_Editeur_HTML's preview) copies and selects there through Copier_Apercu and
    ''' SelectionnerTout_Apercu.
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
    Public Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        Try
            If Me.YaTabControl1.SelectedTab Is Me.tabPage1 Then
                Me.CodeEditorControl1.Copy()
            Else
                Copier_Apercu()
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
            Else
                SelectionnerTout_Apercu()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Protected Overridable Sub Copier_Apercu()
    End Sub
    Protected Overridable Sub SelectionnerTout_Apercu()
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
    ''' Sets the code view from one editor's Option_WebzDitor fields (X_4Edit, X_Line, X_NumberLine,
    ''' X_Police, X_PoliceSize, X_Space, X_Sur).
    ''' </summary>
    Protected Sub Appliquer_Options(ByVal Edit4 As Boolean, ByVal Line As Boolean, ByVal NumberLine As Boolean, ByVal Police As String, ByVal PoliceSize As String, ByVal Space As Boolean, ByVal Sur As Boolean)
        Try
            Me.CodeEditorControl1.SplitView = Edit4
            Me.CodeEditorControl1.ShowGutterMargin = Line
            Me.CodeEditorControl1.ShowLineNumbers = NumberLine
            Me.CodeEditorControl1.FontName = Police
            Me.CodeEditorControl1.FontSize = CInt(PoliceSize)
            Me.CodeEditorControl1.ShowWhitespace = Space
            Me.CodeEditorControl1.ShowEOLMarker = Space
            Me.CodeEditorControl1.HighLightActiveLine = Sur
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The document text at the last recorded change, handed to Ajouter_Annuler as the state
    ''' before the next one.
    ''' </summary>
    Friend Tmp_Undo As String

End Class
