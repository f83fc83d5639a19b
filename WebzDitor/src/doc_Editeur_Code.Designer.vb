<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class doc_Editeur_Code
    Inherits WeifenLuo.WinFormsUI.DockContent

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TextPoint1 As CyvoLio.Syntax.TextPoint = New CyvoLio.Syntax.TextPoint
        Dim LineMarginRender1 As CyvoLio.Windows.Forms.LineMarginRender = New CyvoLio.Windows.Forms.LineMarginRender
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AnnulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RétablirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FermerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FermerToutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FermerToutSaufCeDocumentToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.YaTabControl1 = New CyvoLio.XLTab.UI.Controls.YaTabControl
        Me.tabPage1 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.CodeEditorControl1 = New CyvoLio.Windows.Forms.CodeEditorControl
        Me.SyntaxDocument1 = New CyvoLio.Syntax.SyntaxDocument(Me.components)
        Me.XlTabDrawer1 = New CyvoLio.XLTab.UI.Controls.XlTabDrawer
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.YaTabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnulerToolStripMenuItem, Me.RétablirToolStripMenuItem, Me.ToolStripSeparator2, Me.CouperToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CollerToolStripMenuItem, Me.SupprimerToolStripMenuItem, Me.ToolStripSeparator1, Me.SélectionnerToutToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(168, 170)
        '
        'AnnulerToolStripMenuItem
        '
        Me.AnnulerToolStripMenuItem.Image = My.Resources.Resources.undo
        Me.AnnulerToolStripMenuItem.Name = "AnnulerToolStripMenuItem"
        Me.AnnulerToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AnnulerToolStripMenuItem.Text = "Annuler"
        '
        'RétablirToolStripMenuItem
        '
        Me.RétablirToolStripMenuItem.Image = My.Resources.Resources.redo
        Me.RétablirToolStripMenuItem.Name = "RétablirToolStripMenuItem"
        Me.RétablirToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.RétablirToolStripMenuItem.Text = "Rétablir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'CouperToolStripMenuItem
        '
        Me.CouperToolStripMenuItem.Image = My.Resources.Resources.cut
        Me.CouperToolStripMenuItem.Name = "CouperToolStripMenuItem"
        Me.CouperToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CouperToolStripMenuItem.Text = "Couper"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = My.Resources.Resources.copy
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CopierToolStripMenuItem.Text = "Copier"
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Image = My.Resources.Resources.paste_sma
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        Me.CollerToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CollerToolStripMenuItem.Text = "Coller"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SélectionnerToutToolStripMenuItem.Text = "Sélectionner tout"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FermerToolStripMenuItem2, Me.FermerToutToolStripMenuItem2, Me.FermerToutSaufCeDocumentToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 92)
        '
        'FermerToolStripMenuItem2
        '
        Me.FermerToolStripMenuItem2.Name = "FermerToolStripMenuItem2"
        Me.FermerToolStripMenuItem2.Size = New System.Drawing.Size(230, 22)
        Me.FermerToolStripMenuItem2.Text = "Fermer"
        '
        'FermerToutToolStripMenuItem2
        '
        Me.FermerToutToolStripMenuItem2.Name = "FermerToutToolStripMenuItem2"
        Me.FermerToutToolStripMenuItem2.Size = New System.Drawing.Size(230, 22)
        Me.FermerToutToolStripMenuItem2.Text = "Fermer tout"
        '
        'FermerToutSaufCeDocumentToolStripMenuItem2
        '
        Me.FermerToutSaufCeDocumentToolStripMenuItem2.Name = "FermerToutSaufCeDocumentToolStripMenuItem2"
        Me.FermerToutSaufCeDocumentToolStripMenuItem2.Size = New System.Drawing.Size(230, 22)
        Me.FermerToutSaufCeDocumentToolStripMenuItem2.Text = "Fermer tout sauf ce document"
        '
        'YaTabControl1
        '
        Me.YaTabControl1.ActiveColor = System.Drawing.SystemColors.Control
        Me.YaTabControl1.BackColor = System.Drawing.SystemColors.Control
        Me.YaTabControl1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.YaTabControl1.Controls.Add(Me.tabPage1)
        Me.YaTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YaTabControl1.ImageIndex = -1
        Me.YaTabControl1.ImageList = Nothing
        Me.YaTabControl1.InactiveColor = System.Drawing.SystemColors.Window
        Me.YaTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.YaTabControl1.Name = "YaTabControl1"
        Me.YaTabControl1.ScrollButtonStyle = CyvoLio.XLTab.UI.Controls.YaScrollButtonStyle.VisualStudio2005
        Me.YaTabControl1.SelectedIndex = 0
        Me.YaTabControl1.SelectedTab = Me.tabPage1
        Me.YaTabControl1.Size = New System.Drawing.Size(491, 316)
        Me.YaTabControl1.TabDock = System.Windows.Forms.DockStyle.Bottom
        Me.YaTabControl1.TabDrawer = Me.XlTabDrawer1
        Me.YaTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaTabControl1.TabIndex = 0
        Me.YaTabControl1.Text = "YaTabControl1"
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.CodeEditorControl1)
        Me.tabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage1.ImageIndex = -1
        Me.tabPage1.Location = New System.Drawing.Point(4, 4)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(483, 282)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "CODE"
        '
        'CodeEditorControl1
        '
        Me.CodeEditorControl1.ActiveView = CyvoLio.Windows.Forms.CodeEditor.ActiveView.BottomRight
        Me.CodeEditorControl1.AllowDrop = True
        TextPoint1.X = 0
        TextPoint1.Y = 0
        Me.CodeEditorControl1.AutoListPosition = TextPoint1
        Me.CodeEditorControl1.AutoListSelectedText = "a123"
        Me.CodeEditorControl1.AutoListVisible = False
        Me.CodeEditorControl1.ChildBorderStyle = CyvoLio.Windows.Forms.ControlBorderStyle.None
        Me.CodeEditorControl1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.CodeEditorControl1.CopyAsRTF = False
        Me.CodeEditorControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CodeEditorControl1.Document = Me.SyntaxDocument1
        Me.CodeEditorControl1.GutterMarginWidth = 0
        Me.CodeEditorControl1.Indent = CyvoLio.Windows.Forms.CodeEditor.IndentStyle.Scope
        Me.CodeEditorControl1.InfoTipCount = 1
        Me.CodeEditorControl1.InfoTipPosition = Nothing
        Me.CodeEditorControl1.InfoTipSelectedIndex = 1
        Me.CodeEditorControl1.InfoTipVisible = False
        LineMarginRender1.Bounds = New System.Drawing.Rectangle(0, 0, 19, 16)
        Me.CodeEditorControl1.LineMarginRender = LineMarginRender1
        Me.CodeEditorControl1.Location = New System.Drawing.Point(0, 0)
        Me.CodeEditorControl1.LockCursorUpdate = False
        Me.CodeEditorControl1.Name = "CodeEditorControl1"
        Me.CodeEditorControl1.Saved = False
        Me.CodeEditorControl1.ScopeBackColor = System.Drawing.Color.Gainsboro
        Me.CodeEditorControl1.ScopeIndicatorColor = System.Drawing.Color.Red
        Me.CodeEditorControl1.ShowScopeIndicator = False
        Me.CodeEditorControl1.ShowTabGuides = True
        Me.CodeEditorControl1.Size = New System.Drawing.Size(483, 282)
        Me.CodeEditorControl1.SmoothScroll = False
        Me.CodeEditorControl1.SplitviewH = -4
        Me.CodeEditorControl1.SplitviewV = -4
        Me.CodeEditorControl1.TabGuideColor = System.Drawing.Color.WhiteSmoke
        Me.CodeEditorControl1.TabIndex = 3
        Me.CodeEditorControl1.Text = "CodeEditorControl1"
        Me.CodeEditorControl1.TextDrawStyle = CyvoLio.Windows.Forms.CodeEditor.TextDraw.TextDrawType.SingleBorder
        Me.CodeEditorControl1.TooltipDelay = 1
        Me.CodeEditorControl1.VirtualWhitespace = True
        Me.CodeEditorControl1.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'SyntaxDocument1
        '
        Me.SyntaxDocument1.Lines = New String() {""}
        Me.SyntaxDocument1.MaxUndoBufferSize = 10000
        Me.SyntaxDocument1.Modified = False
        Me.SyntaxDocument1.UndoStep = 0
        '
        'XlTabDrawer1
        '
        '
        'doc_Editeur_Code
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(491, 316)
        Me.Controls.Add(Me.YaTabControl1)
        Me.DockableAreas = WeifenLuo.WinFormsUI.DockAreas.Document
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "doc_Editeur_Code"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.Document
        Me.TabPageContextMenuStrip = Me.ContextMenuStrip1
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.YaTabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents YaTabControl1 As CyvoLio.XLTab.UI.Controls.YaTabControl
    Friend WithEvents tabPage1 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents XlTabDrawer1 As CyvoLio.XLTab.UI.Controls.XlTabDrawer
    Friend WithEvents CodeEditorControl1 As CyvoLio.Windows.Forms.CodeEditorControl
    Friend WithEvents SyntaxDocument1 As CyvoLio.Syntax.SyntaxDocument
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AnnulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RétablirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FermerToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToutSaufCeDocumentToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
End Class
