Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GestionnaireDeSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AppliquerLaTabulationIntelligenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatDeParagrapheToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParagrapheToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextePréformatéToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents H1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H5ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H6ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignementToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GaucheToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CentréToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DroiteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustifiéToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeNumérotéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDeDéfinitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeSimpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PoliceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParDéfautToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArialHelveticaSansserifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimesNewRomanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CourierNewCourierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeoriaTimesNewRomanSerifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerdanaArialHelveticaSansserifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenevaArialHelveticaSansserifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StyleToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItaliqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoulignéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarréToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccentuéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FotreAccentuationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
