<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nouveau_Site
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Nouveau_Site_11 = New WebzDitor.Nouveau_Site_1
        Me.Nouveau_Site_21 = New WebzDitor.Nouveau_Site_2
        Me.Nouveau_Site_31 = New WebzDitor.Nouveau_Site_3
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nouveau site"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cet assistant ajoute un site à la liste des sites."
        '
        'Nouveau_Site_11
        '
        Me.Nouveau_Site_11.Location = New System.Drawing.Point(0, 50)
        Me.Nouveau_Site_11.Name = "Nouveau_Site_11"
        Me.Nouveau_Site_11.Size = New System.Drawing.Size(435, 210)
        Me.Nouveau_Site_11.TabIndex = 2
        '
        'Nouveau_Site_21
        '
        Me.Nouveau_Site_21.Location = New System.Drawing.Point(0, 50)
        Me.Nouveau_Site_21.Name = "Nouveau_Site_21"
        Me.Nouveau_Site_21.Size = New System.Drawing.Size(435, 210)
        Me.Nouveau_Site_21.TabIndex = 3
        Me.Nouveau_Site_21.Visible = False
        '
        'Nouveau_Site_31
        '
        Me.Nouveau_Site_31.Location = New System.Drawing.Point(0, 50)
        Me.Nouveau_Site_31.Name = "Nouveau_Site_31"
        Me.Nouveau_Site_31.Size = New System.Drawing.Size(435, 210)
        Me.Nouveau_Site_31.TabIndex = 4
        Me.Nouveau_Site_31.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(186, 270)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "< Précédent"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(267, 270)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Suivant >"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(348, 270)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Annuler"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Nouveau_Site
        '
        Me.AcceptButton = Me.Button3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(435, 305)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Nouveau_Site_31)
        Me.Controls.Add(Me.Nouveau_Site_21)
        Me.Controls.Add(Me.Nouveau_Site_11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Nouveau_Site"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nouveau site"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Nouveau_Site_11 As WebzDitor.Nouveau_Site_1
    Friend WithEvents Nouveau_Site_21 As WebzDitor.Nouveau_Site_2
    Friend WithEvents Nouveau_Site_31 As WebzDitor.Nouveau_Site_3
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
