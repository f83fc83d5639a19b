<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only builds the controls; PropertyGrid1's SelectedObject is loaded from the
    ''' form's resources, so the grid shows that stored object when the dialog opens.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only when disposing is True, meaning Dispose was called from
            ' code rather than from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This is in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Colorisation_Syntaxe))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PropertyGrid1 = New CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(131, 357)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annuler"
        '
        'PropertyGrid1
        '
        '
        '
        '
        Me.PropertyGrid1.DocCommentDescription.AccessibleName = ""
        Me.PropertyGrid1.DocCommentDescription.AutoEllipsis = True
        Me.PropertyGrid1.DocCommentDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGrid1.DocCommentDescription.Location = New System.Drawing.Point(3, 18)
        Me.PropertyGrid1.DocCommentDescription.Name = ""
        Me.PropertyGrid1.DocCommentDescription.Size = New System.Drawing.Size(259, 37)
        Me.PropertyGrid1.DocCommentDescription.TabIndex = 1
        Me.PropertyGrid1.DocCommentImage = Nothing
        '
        '
        '
        Me.PropertyGrid1.DocCommentTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGrid1.DocCommentTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PropertyGrid1.DocCommentTitle.Location = New System.Drawing.Point(3, 3)
        Me.PropertyGrid1.DocCommentTitle.Name = ""
        Me.PropertyGrid1.DocCommentTitle.Size = New System.Drawing.Size(259, 15)
        Me.PropertyGrid1.DocCommentTitle.TabIndex = 0
        Me.PropertyGrid1.DocCommentTitle.UseMnemonic = False
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.Location = New System.Drawing.Point(12, 12)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.SelectedObject = resources.GetObject("PropertyGrid1.SelectedObject")
        Me.PropertyGrid1.ShowCustomProperties = True
        Me.PropertyGrid1.Size = New System.Drawing.Size(265, 339)
        Me.PropertyGrid1.TabIndex = 1
        Me.PropertyGrid1.ToolbarVisible = False
        '
        '
        '
        Me.PropertyGrid1.ToolStrip.AccessibleName = "ToolBar"
        Me.PropertyGrid1.ToolStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.PropertyGrid1.ToolStrip.AllowMerge = False
        Me.PropertyGrid1.ToolStrip.AutoSize = False
        Me.PropertyGrid1.ToolStrip.CanOverflow = False
        Me.PropertyGrid1.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.PropertyGrid1.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PropertyGrid1.ToolStrip.Location = New System.Drawing.Point(0, 1)
        Me.PropertyGrid1.ToolStrip.Name = ""
        Me.PropertyGrid1.ToolStrip.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.PropertyGrid1.ToolStrip.Size = New System.Drawing.Size(265, 25)
        Me.PropertyGrid1.ToolStrip.TabIndex = 1
        Me.PropertyGrid1.ToolStrip.TabStop = True
        Me.PropertyGrid1.ToolStrip.Text = "PropertyGridToolBar"
        Me.PropertyGrid1.ToolStrip.Visible = False
        '
        'Colorisation_Syntaxe
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(289, 398)
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Colorisation_Syntaxe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Colorisation Syntaxe"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach OK_Button.Click and Cancel_Button.Click
    ''' without any manual AddHandler.
    ''' </summary>
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids

    ''' <summary>
    ''' This must be set before OK is clicked, because it picks which language's options are saved.
    ''' </summary>
    Friend TYPE As String

    ''' <summary>
    ''' Enter also reaches this handler because the form's AcceptButton is OK_Button, so the same
    ''' TYPE dispatch runs whether the user clicks OK or presses Enter.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' TYPE is compared case-sensitively with exact upper-case names. Nothing or any other
            ' value saves nothing, yet the dialog still closes with OK.
            If Me.TYPE = "HTML" Then
                Me.Enregistrer_HTML()
            ElseIf Me.TYPE = "PHP" Then
                Me.Enregistrer_PHP()
            ElseIf Me.TYPE = "JSP" Then
                Me.Enregistrer_JSP()
            ElseIf Me.TYPE = "CSS" Then
                Me.Enregistrer_CSS()
            ElseIf Me.TYPE = "JAVASCRIPT" Then
                Me.Enregistrer_JavaScript()
            ElseIf Me.TYPE = "XML" Then
                Me.Enregistrer_XML()
            ElseIf Me.TYPE = "TEXTE" Then
                Me.Enregistrer_Texte()
            End If
            ' This is set only after the save returns, so a failing save leaves the dialog open
            ' and shows the error instead of returning OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Err is set before ShowDialog so that Deboguer already holds the exception when it is
            ' shown.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Escape also reaches this handler because the form's CancelButton is Cancel_Button.
    ''' Cancel_Button's DialogResult is already Cancel in the designer, so setting it here and
    ''' calling Close keeps the same result.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            ' Failures here go to the same Deboguer path as the OK handler, with the exception set
            ' before the dialog is shown.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
