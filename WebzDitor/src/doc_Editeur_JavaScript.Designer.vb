<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class doc_Editeur_JavaScript
    Inherits doc_Editeur_Code

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'doc_Editeur_JavaScript
        '
        Me.Name = "doc_Editeur_JavaScript"
        Me.TabText = "Editeur JavaScript"
        Me.Text = "Editeur JavaScript"
        Me.ResumeLayout(False)

    End Sub
End Class
