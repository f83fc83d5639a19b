<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Options_General1 = New WebzDitor.Options_General
        Me.Options_HTML1 = New WebzDitor.Options_HTML
        Me.Options_PHP1 = New WebzDitor.Options_PHP
        Me.Options_JSP1 = New WebzDitor.Options_JSP
        Me.Options_CSS1 = New WebzDitor.Options_CSS
        Me.Options_JAVASCRIPT1 = New WebzDitor.Options_JAVASCRIPT
        Me.Options_TEXTE1 = New WebzDitor.Options_TEXTE
        Me.Options_XML1 = New WebzDitor.Options_XML
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(130, 385)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "   Général"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(0, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "   HTML"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(0, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "   PHP"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Location = New System.Drawing.Point(0, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "   JSP"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(0, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 22)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "   CSS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Location = New System.Drawing.Point(0, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 22)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "   JavaScript"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Location = New System.Drawing.Point(0, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 22)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "   Texte"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Location = New System.Drawing.Point(0, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 22)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "   XML"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Options_General1
        '
        Me.Options_General1.Location = New System.Drawing.Point(150, 12)
        Me.Options_General1.Name = "Options_General1"
        Me.Options_General1.Size = New System.Drawing.Size(360, 385)
        Me.Options_General1.TabIndex = 1
        '
        'Options_HTML1
        '
        Me.Options_HTML1.Location = New System.Drawing.Point(150, 12)
        Me.Options_HTML1.Name = "Options_HTML1"
        Me.Options_HTML1.Size = New System.Drawing.Size(360, 385)
        Me.Options_HTML1.TabIndex = 2
        Me.Options_HTML1.Visible = False
        '
        'Options_PHP1
        '
        Me.Options_PHP1.Location = New System.Drawing.Point(150, 12)
        Me.Options_PHP1.Name = "Options_PHP1"
        Me.Options_PHP1.Size = New System.Drawing.Size(360, 385)
        Me.Options_PHP1.TabIndex = 3
        Me.Options_PHP1.Visible = False
        '
        'Options_JSP1
        '
        Me.Options_JSP1.Location = New System.Drawing.Point(150, 12)
        Me.Options_JSP1.Name = "Options_JSP1"
        Me.Options_JSP1.Size = New System.Drawing.Size(360, 385)
        Me.Options_JSP1.TabIndex = 4
        Me.Options_JSP1.Visible = False
        '
        'Options_CSS1
        '
        Me.Options_CSS1.Location = New System.Drawing.Point(150, 12)
        Me.Options_CSS1.Name = "Options_CSS1"
        Me.Options_CSS1.Size = New System.Drawing.Size(360, 385)
        Me.Options_CSS1.TabIndex = 5
        Me.Options_CSS1.Visible = False
        '
        'Options_JAVASCRIPT1
        '
        Me.Options_JAVASCRIPT1.Location = New System.Drawing.Point(150, 12)
        Me.Options_JAVASCRIPT1.Name = "Options_JAVASCRIPT1"
        Me.Options_JAVASCRIPT1.Size = New System.Drawing.Size(360, 385)
        Me.Options_JAVASCRIPT1.TabIndex = 6
        Me.Options_JAVASCRIPT1.Visible = False
        '
        'Options_TEXTE1
        '
        Me.Options_TEXTE1.Location = New System.Drawing.Point(150, 12)
        Me.Options_TEXTE1.Name = "Options_TEXTE1"
        Me.Options_TEXTE1.Size = New System.Drawing.Size(360, 385)
        Me.Options_TEXTE1.TabIndex = 7
        Me.Options_TEXTE1.Visible = False
        '
        'Options_XML1
        '
        Me.Options_XML1.Location = New System.Drawing.Point(150, 12)
        Me.Options_XML1.Name = "Options_XML1"
        Me.Options_XML1.Size = New System.Drawing.Size(360, 385)
        Me.Options_XML1.TabIndex = 8
        Me.Options_XML1.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(273, 409)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(354, 409)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Annuler"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(435, 409)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Appliquer"
        '
        'Options
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(522, 444)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Options_General1)
        Me.Controls.Add(Me.Options_HTML1)
        Me.Controls.Add(Me.Options_PHP1)
        Me.Controls.Add(Me.Options_JSP1)
        Me.Controls.Add(Me.Options_CSS1)
        Me.Controls.Add(Me.Options_JAVASCRIPT1)
        Me.Controls.Add(Me.Options_TEXTE1)
        Me.Controls.Add(Me.Options_XML1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Options_General1 As WebzDitor.Options_General
    Friend WithEvents Options_HTML1 As WebzDitor.Options_HTML
    Friend WithEvents Options_PHP1 As WebzDitor.Options_PHP
    Friend WithEvents Options_JSP1 As WebzDitor.Options_JSP
    Friend WithEvents Options_CSS1 As WebzDitor.Options_CSS
    Friend WithEvents Options_JAVASCRIPT1 As WebzDitor.Options_JAVASCRIPT
    Friend WithEvents Options_TEXTE1 As WebzDitor.Options_TEXTE
    Friend WithEvents Options_XML1 As WebzDitor.Options_XML
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
