<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class box_Insertion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(box_Insertion))
        Me.ContextMenuDock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FloatingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DockableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBox1 = New CyvoLio.OtherC.ToolBox.ToolBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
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
        'ToolBox1
        '
        Me.ToolBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolBox1.DrawMode = System.Windows.Forms.TreeViewDrawMode.OwnerDrawAll
        Me.ToolBox1.FullRowSelect = True
        Me.ToolBox1.HideSelection = False
        Me.ToolBox1.HotTracking = True
        Me.ToolBox1.ImageIndex = 0
        Me.ToolBox1.ImageList = Me.ImageList1
        Me.ToolBox1.ItemHeight = 20
        Me.ToolBox1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBox1.Name = "ToolBox1"
        Me.ToolBox1.SelectedImageIndex = 0
        Me.ToolBox1.ShowLines = False
        Me.ToolBox1.ShowNodeToolTips = True
        Me.ToolBox1.ShowPlusMinus = False
        Me.ToolBox1.ShowRootLines = False
        Me.ToolBox1.Size = New System.Drawing.Size(209, 321)
        Me.ToolBox1.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "nothing.png")
        Me.ImageList1.Images.SetKeyName(1, "link.png")
        Me.ImageList1.Images.SetKeyName(2, "h1.png")
        Me.ImageList1.Images.SetKeyName(3, "h2.png")
        Me.ImageList1.Images.SetKeyName(4, "h3.png")
        Me.ImageList1.Images.SetKeyName(5, "h4.png")
        Me.ImageList1.Images.SetKeyName(6, "h5.png")
        Me.ImageList1.Images.SetKeyName(7, "h6.png")
        Me.ImageList1.Images.SetKeyName(8, "bold.png")
        Me.ImageList1.Images.SetKeyName(9, "italic.png")
        Me.ImageList1.Images.SetKeyName(10, "underline.png")
        Me.ImageList1.Images.SetKeyName(11, "div.png")
        Me.ImageList1.Images.SetKeyName(12, "Textarea.gif")
        Me.ImageList1.Images.SetKeyName(13, "textbox.png")
        Me.ImageList1.Images.SetKeyName(14, "ancre.png")
        Me.ImageList1.Images.SetKeyName(15, "bouton.png")
        Me.ImageList1.Images.SetKeyName(16, "checkbox.png")
        Me.ImageList1.Images.SetKeyName(17, "cit_par.png")
        Me.ImageList1.Images.SetKeyName(18, "combobox.png")
        Me.ImageList1.Images.SetKeyName(19, "form.png")
        Me.ImageList1.Images.SetKeyName(20, "InsertPictureHS2.png")
        Me.ImageList1.Images.SetKeyName(21, "InsertPictureHS.png")
        Me.ImageList1.Images.SetKeyName(22, "label.png")
        Me.ImageList1.Images.SetKeyName(23, "maskedtextbox.png")
        Me.ImageList1.Images.SetKeyName(24, "par.png")
        Me.ImageList1.Images.SetKeyName(25, "pre.png")
        Me.ImageList1.Images.SetKeyName(26, "radiobutton.png")
        Me.ImageList1.Images.SetKeyName(27, "Table.gif")
        Me.ImageList1.Images.SetKeyName(28, "mail.png")
        Me.ImageList1.Images.SetKeyName(29, "Fichiers.png")
        Me.ImageList1.Images.SetKeyName(30, "Css.png")
        Me.ImageList1.Images.SetKeyName(31, "proriete.png")
        Me.ImageList1.Images.SetKeyName(32, "event.png")
        Me.ImageList1.Images.SetKeyName(33, "orage.png")
        '
        'box_Insertion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(209, 321)
        Me.Controls.Add(Me.ToolBox1)
        Me.DockableAreas = CType(((((WeifenLuo.WinFormsUI.DockAreas.Float Or WeifenLuo.WinFormsUI.DockAreas.DockLeft) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockRight) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockTop) _
                    Or WeifenLuo.WinFormsUI.DockAreas.DockBottom), WeifenLuo.WinFormsUI.DockAreas)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideOnClose = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "box_Insertion"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockRight
        Me.TabPageContextMenuStrip = Me.ContextMenuDock
        Me.TabText = "Insertion"
        Me.Text = "Insertion"
        Me.ToolTipText = "Insertion d'extrait de code"
        Me.ContextMenuDock.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuDock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FloatingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DockableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBox1 As CyvoLio.OtherC.ToolBox.ToolBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
