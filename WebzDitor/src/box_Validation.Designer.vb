<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class box_Validation
    Inherits WeifenLuo.WinFormsUI.DockContent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ContextMenuDock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FloatingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DockableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YaTabControl1 = New CyvoLio.XLTab.UI.Controls.YaTabControl
        Me.tabPage1 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.tabPage2 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Box_Validation_Apercu_Fichier1 = New Box_Validation_Apercu_Fichier
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.tabPage3 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.tabPage4 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripSplitButton
        Me.LiensMortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XlTabDrawer1 = New CyvoLio.XLTab.UI.Controls.XlTabDrawer
        Me.ContextMenuDock.SuspendLayout()
        Me.YaTabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.tabPage4.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuDock
        '
        Me.ContextMenuDock.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FloatingToolStripMenuItem, Me.DockableToolStripMenuItem, Me.AutoHideToolStripMenuItem, Me.HideToolStripMenuItem})
        Me.ContextMenuDock.Name = "ContextMenuStrip1"
        Me.ContextMenuDock.Size = New System.Drawing.Size(214, 92)
        Me.ContextMenuDock.Text = "Window Position"
        '
        'FloatingToolStripMenuItem
        '
        Me.FloatingToolStripMenuItem.CheckOnClick = True
        Me.FloatingToolStripMenuItem.Name = "FloatingToolStripMenuItem"
        Me.FloatingToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FloatingToolStripMenuItem.Text = "Flottante"
        '
        'DockableToolStripMenuItem
        '
        Me.DockableToolStripMenuItem.Checked = True
        Me.DockableToolStripMenuItem.CheckOnClick = True
        Me.DockableToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DockableToolStripMenuItem.Name = "DockableToolStripMenuItem"
        Me.DockableToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DockableToolStripMenuItem.Text = "Ancrable"
        '
        'AutoHideToolStripMenuItem
        '
        Me.AutoHideToolStripMenuItem.CheckOnClick = True
        Me.AutoHideToolStripMenuItem.Name = "AutoHideToolStripMenuItem"
        Me.AutoHideToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AutoHideToolStripMenuItem.Text = "Masquer automatiquement"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.CheckOnClick = True
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.HideToolStripMenuItem.Text = "Masquer"
        '
        'YaTabControl1
        '
        Me.YaTabControl1.ActiveColor = System.Drawing.SystemColors.Control
        Me.YaTabControl1.BackColor = System.Drawing.SystemColors.Control
        Me.YaTabControl1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.YaTabControl1.Controls.Add(Me.tabPage1)
        Me.YaTabControl1.Controls.Add(Me.tabPage2)
        Me.YaTabControl1.Controls.Add(Me.tabPage3)
        Me.YaTabControl1.Controls.Add(Me.tabPage4)
        Me.YaTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.YaTabControl1.ImageIndex = -1
        Me.YaTabControl1.ImageList = Nothing
        Me.YaTabControl1.InactiveColor = System.Drawing.SystemColors.Window
        Me.YaTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.YaTabControl1.Name = "YaTabControl1"
        Me.YaTabControl1.ScrollButtonStyle = CyvoLio.XLTab.UI.Controls.YaScrollButtonStyle.VisualStudio2005
        Me.YaTabControl1.SelectedIndex = 0
        Me.YaTabControl1.SelectedTab = Me.tabPage1
        Me.YaTabControl1.Size = New System.Drawing.Size(584, 180)
        Me.YaTabControl1.TabDock = System.Windows.Forms.DockStyle.Bottom
        Me.YaTabControl1.TabDrawer = Me.XlTabDrawer1
        Me.YaTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaTabControl1.TabIndex = 0
        Me.YaTabControl1.Text = "YaTabControl1"
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.ListView1)
        Me.tabPage1.Controls.Add(Me.ToolStrip1)
        Me.tabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage1.ImageIndex = -1
        Me.tabPage1.Location = New System.Drawing.Point(4, 4)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(576, 146)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Validation"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(576, 121)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "N°"
        Me.ColumnHeader1.Width = 35
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ligne"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Description"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Elément"
        Me.ColumnHeader4.Width = 220
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(576, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.find
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton1.Text = "Valider"
        Me.ToolStripButton1.ToolTipText = "Valider le document"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.delete
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(71, 22)
        Me.ToolStripButton2.Text = "Nettoyer"
        Me.ToolStripButton2.ToolTipText = "Nettoyer le document : espaces en fin de ligne et balises vides"
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.SplitContainer1)
        Me.tabPage2.Controls.Add(Me.ToolStrip2)
        Me.tabPage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage2.ImageIndex = -1
        Me.tabPage2.Location = New System.Drawing.Point(4, 4)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Size = New System.Drawing.Size(576, 146)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Fichiers"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Box_Validation_Apercu_Fichier1)
        Me.SplitContainer1.Size = New System.Drawing.Size(576, 121)
        Me.SplitContainer1.SplitterDistance = 370
        Me.SplitContainer1.TabIndex = 1
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(0, 0)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(370, 121)
        Me.ListView2.TabIndex = 0
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Fichier"
        Me.ColumnHeader5.Width = 260
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Taille"
        Me.ColumnHeader6.Width = 90
        '
        'Box_Validation_Apercu_Fichier1
        '
        Me.Box_Validation_Apercu_Fichier1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Box_Validation_Apercu_Fichier1.Location = New System.Drawing.Point(0, 0)
        Me.Box_Validation_Apercu_Fichier1.Name = "Box_Validation_Apercu_Fichier1"
        Me.Box_Validation_Apercu_Fichier1.Size = New System.Drawing.Size(202, 121)
        Me.Box_Validation_Apercu_Fichier1.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(576, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.Fichiers
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripButton3.Text = "Lister les fichiers"
        Me.ToolStripButton3.ToolTipText = "Lister les fichiers utilisés par le document, avec leur taille"
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.ListView4)
        Me.tabPage3.Controls.Add(Me.ToolStrip3)
        Me.tabPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage3.ImageIndex = -1
        Me.tabPage3.Location = New System.Drawing.Point(4, 4)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(576, 146)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "Temps de chargement"
        '
        'ListView4
        '
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(0, 25)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(576, 121)
        Me.ListView4.TabIndex = 1
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Connexion"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Temps de chargement estimé"
        Me.ColumnHeader8.Width = 200
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(576, 25)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.Download2
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripButton5.Text = "Temps de chargement"
        Me.ToolStripButton5.ToolTipText = "Déterminer le temps de chargement du document"
        '
        'tabPage4
        '
        Me.tabPage4.Controls.Add(Me.ListView3)
        Me.tabPage4.Controls.Add(Me.ToolStrip4)
        Me.tabPage4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage4.ImageIndex = -1
        Me.tabPage4.Location = New System.Drawing.Point(4, 4)
        Me.tabPage4.Name = "tabPage4"
        Me.tabPage4.Size = New System.Drawing.Size(576, 146)
        Me.tabPage4.TabIndex = 3
        Me.tabPage4.Text = "Liens"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(0, 25)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(576, 121)
        Me.ListView3.TabIndex = 1
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Lien"
        Me.ColumnHeader9.Width = 300
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Ligne"
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Description"
        Me.ColumnHeader11.Width = 150
        '
        'ToolStrip4
        '
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton4})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(576, 25)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LiensMortsToolStripMenuItem})
        Me.ToolStripSplitButton4.Image = My.Resources.Resources.link
        Me.ToolStripSplitButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        Me.ToolStripSplitButton4.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripSplitButton4.Text = "Vérifier les liens"
        Me.ToolStripSplitButton4.ToolTipText = "Vérifier les liens du document"
        '
        'LiensMortsToolStripMenuItem
        '
        Me.LiensMortsToolStripMenuItem.Name = "LiensMortsToolStripMenuItem"
        Me.LiensMortsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LiensMortsToolStripMenuItem.Text = "Liens morts"
        '
        'XlTabDrawer1
        '
        '
        'box_Validation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(584, 180)
        Me.Controls.Add(Me.YaTabControl1)
        Me.DockableAreas = CType(((((WeifenLuo.WinFormsUI.DockAreas.Float Or WeifenLuo.WinFormsUI.DockAreas.DockLeft) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockRight) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockTop) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockBottom), WeifenLuo.WinFormsUI.DockAreas)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideOnClose = True
        Me.Name = "box_Validation"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockBottom
        Me.TabPageContextMenuStrip = Me.ContextMenuDock
        Me.TabText = "Liste des erreurs"
        Me.Text = "Liste des erreurs"
        Me.ToolTipText = "Validation, fichiers, temps de chargement et liens du document actif"
        Me.ContextMenuDock.ResumeLayout(False)
        Me.YaTabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.tabPage3.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.tabPage4.ResumeLayout(False)
        Me.tabPage4.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuDock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FloatingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DockableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YaTabControl1 As CyvoLio.XLTab.UI.Controls.YaTabControl
    Friend WithEvents tabPage1 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents tabPage2 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents tabPage3 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents tabPage4 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents XlTabDrawer1 As CyvoLio.XLTab.UI.Controls.XlTabDrawer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Box_Validation_Apercu_Fichier1 As Box_Validation_Apercu_Fichier
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSplitButton4 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents LiensMortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
End Class
