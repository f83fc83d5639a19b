<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class doc_Naviguateur
    Inherits WeifenLuo.WinFormsUI.DockContent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(doc_Naviguateur))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FermerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FermerToutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GeckoWebBrowser1 = New Skybound.Gecko.GeckoWebBrowser
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FermerToolStripMenuItem2, Me.FermerToutToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(143, 48)
        '
        'FermerToolStripMenuItem2
        '
        Me.FermerToolStripMenuItem2.Name = "FermerToolStripMenuItem2"
        Me.FermerToolStripMenuItem2.Size = New System.Drawing.Size(142, 22)
        Me.FermerToolStripMenuItem2.Text = "Fermer"
        '
        'FermerToutToolStripMenuItem2
        '
        Me.FermerToutToolStripMenuItem2.Name = "FermerToutToolStripMenuItem2"
        Me.FermerToutToolStripMenuItem2.Size = New System.Drawing.Size(142, 22)
        Me.FermerToutToolStripMenuItem2.Text = "Fermer tout"
        '
        'GeckoWebBrowser1
        '
        Me.GeckoWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeckoWebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.GeckoWebBrowser1.Name = "GeckoWebBrowser1"
        Me.GeckoWebBrowser1.Size = New System.Drawing.Size(649, 373)
        Me.GeckoWebBrowser1.TabIndex = 1
        '
        'doc_Naviguateur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(649, 373)
        Me.Controls.Add(Me.GeckoWebBrowser1)
        Me.DockableAreas = WeifenLuo.WinFormsUI.DockAreas.Document
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "doc_Naviguateur"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.Document
        Me.TabPageContextMenuStrip = Me.ContextMenuStrip1
        Me.TabText = "Naviguateur"
        Me.Text = "Naviguateur"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FermerToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeckoWebBrowser1 As Skybound.Gecko.GeckoWebBrowser
End Class
