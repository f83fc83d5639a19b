<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nouveau_Document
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
        Me.Nouveau_Document_HTML1 = New WebzDitor.Nouveau_Document_HTML
        Me.Nouveau_Document_PHP1 = New WebzDitor.Nouveau_Document_PHP
        Me.Nouveau_Document_JSP1 = New WebzDitor.Nouveau_Document_JSP
        Me.Nouveau_Document_CSS1 = New WebzDitor.Nouveau_Document_CSS
        Me.Nouveau_Document_JavaScript1 = New WebzDitor.Nouveau_Document_JavaScript
        Me.Nouveau_Document_Texte1 = New WebzDitor.Nouveau_Document_Texte
        Me.Nouveau_Document_XML1 = New WebzDitor.Nouveau_Document_XML
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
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
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(130, 300)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "   Page HTML"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(0, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "   Page PHP"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(0, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "   Page JSP"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Location = New System.Drawing.Point(0, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "   Feuille de style CSS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(0, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 22)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "   JavaScript"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Location = New System.Drawing.Point(0, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 22)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "   Texte"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Location = New System.Drawing.Point(0, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 22)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "   Document XML"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Nouveau_Document_HTML1
        '
        Me.Nouveau_Document_HTML1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_HTML1.Name = "Nouveau_Document_HTML1"
        Me.Nouveau_Document_HTML1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_HTML1.TabIndex = 1
        '
        'Nouveau_Document_PHP1
        '
        Me.Nouveau_Document_PHP1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_PHP1.Name = "Nouveau_Document_PHP1"
        Me.Nouveau_Document_PHP1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_PHP1.TabIndex = 2
        Me.Nouveau_Document_PHP1.Visible = False
        '
        'Nouveau_Document_JSP1
        '
        Me.Nouveau_Document_JSP1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_JSP1.Name = "Nouveau_Document_JSP1"
        Me.Nouveau_Document_JSP1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_JSP1.TabIndex = 3
        Me.Nouveau_Document_JSP1.Visible = False
        '
        'Nouveau_Document_CSS1
        '
        Me.Nouveau_Document_CSS1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_CSS1.Name = "Nouveau_Document_CSS1"
        Me.Nouveau_Document_CSS1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_CSS1.TabIndex = 4
        Me.Nouveau_Document_CSS1.Visible = False
        '
        'Nouveau_Document_JavaScript1
        '
        Me.Nouveau_Document_JavaScript1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_JavaScript1.Name = "Nouveau_Document_JavaScript1"
        Me.Nouveau_Document_JavaScript1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_JavaScript1.TabIndex = 5
        Me.Nouveau_Document_JavaScript1.Visible = False
        '
        'Nouveau_Document_Texte1
        '
        Me.Nouveau_Document_Texte1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_Texte1.Name = "Nouveau_Document_Texte1"
        Me.Nouveau_Document_Texte1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_Texte1.TabIndex = 6
        Me.Nouveau_Document_Texte1.Visible = False
        '
        'Nouveau_Document_XML1
        '
        Me.Nouveau_Document_XML1.Location = New System.Drawing.Point(150, 12)
        Me.Nouveau_Document_XML1.Name = "Nouveau_Document_XML1"
        Me.Nouveau_Document_XML1.Size = New System.Drawing.Size(360, 300)
        Me.Nouveau_Document_XML1.TabIndex = 7
        Me.Nouveau_Document_XML1.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(354, 324)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(435, 324)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Annuler"
        '
        'Nouveau_Document
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(522, 359)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Nouveau_Document_HTML1)
        Me.Controls.Add(Me.Nouveau_Document_PHP1)
        Me.Controls.Add(Me.Nouveau_Document_JSP1)
        Me.Controls.Add(Me.Nouveau_Document_CSS1)
        Me.Controls.Add(Me.Nouveau_Document_JavaScript1)
        Me.Controls.Add(Me.Nouveau_Document_Texte1)
        Me.Controls.Add(Me.Nouveau_Document_XML1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Nouveau_Document"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nouveau document"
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
    Friend WithEvents Nouveau_Document_HTML1 As WebzDitor.Nouveau_Document_HTML
    Friend WithEvents Nouveau_Document_PHP1 As WebzDitor.Nouveau_Document_PHP
    Friend WithEvents Nouveau_Document_JSP1 As WebzDitor.Nouveau_Document_JSP
    Friend WithEvents Nouveau_Document_CSS1 As WebzDitor.Nouveau_Document_CSS
    Friend WithEvents Nouveau_Document_JavaScript1 As WebzDitor.Nouveau_Document_JavaScript
    Friend WithEvents Nouveau_Document_Texte1 As WebzDitor.Nouveau_Document_Texte
    Friend WithEvents Nouveau_Document_XML1 As WebzDitor.Nouveau_Document_XML
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
