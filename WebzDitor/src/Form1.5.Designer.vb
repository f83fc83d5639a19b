Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents FormulaireToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChampDeTexeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChampDeTexteMasquéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoneDeTexteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaseÀCocherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoutonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoutonRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChampDimageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChampDeFichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiquetteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BannièresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTML32x32ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTML39x16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTML78x32ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents W3CHTML40188x31ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents W3CXHTML1188x31ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebzDitor1088x31ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebzDitor32x32ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebzDitor39x16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebzDitor78x32ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RègleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CitationDeParagrapheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Attacher_CSS_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValiderLeDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NettoyerLeDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListerLesFichiersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
End Class
