<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class doc_Editeur_HTML
    Inherits doc_Editeur_Balise

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabPage2 = New CyvoLio.XLTab.UI.Controls.YaTabPage
        Me.GeckoWebBrowser1 = New Skybound.Gecko.GeckoWebBrowser
        Me.YaTabControl1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'YaTabControl1
        '
        Me.YaTabControl1.Controls.Add(Me.tabPage2)
        Me.YaTabControl1.SelectedIndex = 1
        Me.YaTabControl1.SelectedTab = Me.tabPage2
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.GeckoWebBrowser1)
        Me.tabPage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPage2.ImageIndex = -1
        Me.tabPage2.Location = New System.Drawing.Point(4, 4)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Size = New System.Drawing.Size(483, 282)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "CREATION"
        '
        'GeckoWebBrowser1
        '
        Me.GeckoWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeckoWebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.GeckoWebBrowser1.Name = "GeckoWebBrowser1"
        Me.GeckoWebBrowser1.Size = New System.Drawing.Size(483, 282)
        Me.GeckoWebBrowser1.TabIndex = 2
        '
        'doc_Editeur_HTML
        '
        Me.Name = "doc_Editeur_HTML"
        Me.TabText = "Editeur HTML"
        Me.Text = "Editeur HTML"
        Me.YaTabControl1.ResumeLayout(False)
        Me.tabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabPage2 As CyvoLio.XLTab.UI.Controls.YaTabPage
    Friend WithEvents GeckoWebBrowser1 As Skybound.Gecko.GeckoWebBrowser
End Class
