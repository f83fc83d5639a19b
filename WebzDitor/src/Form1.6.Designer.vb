Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents VérifierLesLiensToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RécentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViderLaListeDesFichierRécentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents DocumentToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PageDeDémarrageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RechercherDesMisesÀJoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiteDeWebzDitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiteDeCyvoLioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarreDoutilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarreDétatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PaneauxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExplorateurDeFichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressepapierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InspecteurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherRemplacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherEtRemplacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PleinÉcranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebzStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
End Class
