<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class box_Inspecteur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(box_Inspecteur))
        Me.ContextMenuDock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FloatingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DockableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertyGrids1 = New CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ContextMenuDock.SuspendLayout()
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
        'PropertyGrids1
        '
        Me.PropertyGrids1.DocCommentDescription.AccessibleName = ""
        Me.PropertyGrids1.DocCommentDescription.AutoEllipsis = True
        Me.PropertyGrids1.DocCommentDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGrids1.DocCommentDescription.Location = New System.Drawing.Point(3, 19)
        Me.PropertyGrids1.DocCommentDescription.Name = ""
        Me.PropertyGrids1.DocCommentDescription.Size = New System.Drawing.Size(0, 52)
        Me.PropertyGrids1.DocCommentDescription.TabIndex = 1
        Me.PropertyGrids1.DocCommentImage = Nothing
        Me.PropertyGrids1.DocCommentTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGrids1.DocCommentTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PropertyGrids1.DocCommentTitle.Location = New System.Drawing.Point(3, 3)
        Me.PropertyGrids1.DocCommentTitle.Name = ""
        Me.PropertyGrids1.DocCommentTitle.Size = New System.Drawing.Size(0, 0)
        Me.PropertyGrids1.DocCommentTitle.TabIndex = 0
        Me.PropertyGrids1.DocCommentTitle.UseMnemonic = False
        Me.PropertyGrids1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrids1.HelpVisible = False
        Me.PropertyGrids1.Location = New System.Drawing.Point(0, 0)
        Me.PropertyGrids1.Name = "PropertyGrids1"
        Me.PropertyGrids1.SelectedObject = resources.GetObject("PropertyGrids1.SelectedObject")
        Me.PropertyGrids1.ShowCustomProperties = True
        Me.PropertyGrids1.Size = New System.Drawing.Size(221, 320)
        Me.PropertyGrids1.TabIndex = 1
        Me.PropertyGrids1.ToolStrip.AccessibleName = "ToolBar"
        Me.PropertyGrids1.ToolStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.PropertyGrids1.ToolStrip.AllowMerge = False
        Me.PropertyGrids1.ToolStrip.AutoSize = False
        Me.PropertyGrids1.ToolStrip.CanOverflow = False
        Me.PropertyGrids1.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.PropertyGrids1.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PropertyGrids1.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.PropertyGrids1.ToolStrip.Location = New System.Drawing.Point(0, 1)
        Me.PropertyGrids1.ToolStrip.Name = ""
        Me.PropertyGrids1.ToolStrip.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.PropertyGrids1.ToolStrip.Size = New System.Drawing.Size(221, 25)
        Me.PropertyGrids1.ToolStrip.TabIndex = 1
        Me.PropertyGrids1.ToolStrip.TabStop = True
        Me.PropertyGrids1.ToolStrip.Text = "PropertyGridToolBar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.actualiser
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Actualiser"
        '
        'box_Inspecteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(221, 320)
        Me.Controls.Add(Me.PropertyGrids1)
        Me.DockableAreas = CType(((((WeifenLuo.WinFormsUI.DockAreas.Float Or WeifenLuo.WinFormsUI.DockAreas.DockLeft) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockRight) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockTop) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockBottom), WeifenLuo.WinFormsUI.DockAreas)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideOnClose = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "box_Inspecteur"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockRight
        Me.TabPageContextMenuStrip = Me.ContextMenuDock
        Me.TabText = "Inspecteur"
        Me.Text = "Inspecteur"
        Me.ToolTipText = "Inspecteur de données. Modification dynamique des éléments"
        Me.ContextMenuDock.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuDock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FloatingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DockableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertyGrids1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
