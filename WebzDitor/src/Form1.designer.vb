Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Ouvrir_Document_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouveauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RécentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViderLaListeDesFichierRécentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerSousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToutSaufCeDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperçuAvantImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RétablirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SéléctionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DéséléctionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllerÀLaLigneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.RechercherEtRemplacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppliquerLaTabulationIntelligenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AffichageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarreDoutilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarreDétatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.PaneauxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExplorateurDeFichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressepapierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InspecteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechercherRemplacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PleinÉcranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatDeParagrapheToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParagrapheToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CitationDeParagrapheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextePréformatéToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.H1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.H2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.H3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.H4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.H5ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.H6ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GaucheToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentréToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DroiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustifiéToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeNumérotéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDeDéfinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeSimpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.PoliceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParDéfautToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArialHelveticaSansserifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimesNewRomanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CourierNewCourierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeoriaTimesNewRomanSerifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerdanaArialHelveticaSansserifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenevaArialHelveticaSansserifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StyleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItaliqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoulignéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.BarréToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccentuéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FotreAccentuationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.CodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VariableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EchantillonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClavierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.CitationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DéfinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffacéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InséréeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TailleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.CaractèreSpéciauxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.HyperlienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AncreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LienDeMessagerieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommentaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormulaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormulaireToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChampDeTexeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChampDeTexteMasquéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoneDeTexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaseÀCocherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoutonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoutonRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChampDimageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChampDeFichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.EtiquetteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.AutreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BannièresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTML32x32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTML39x16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTML78x32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.W3CHTML40188x31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.W3CXHTML1188x31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebzDitor1088x31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebzDitor32x32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebzDitor39x16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebzDitor78x32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RègleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValiderLeDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NettoyerLeDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListerLesFichiersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.VérifierLesLiensToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionnaireDeSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouveauSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebzFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsExternesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierLesOutilsExternesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebzStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebzFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageDeDémarrageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.RechercherDesMisesÀJoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteDeWebzDitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteDeCyvoLioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.AProposDeWebzDitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.DocumentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.DockPanel = New WeifenLuo.WinFormsUI.DockPanel()
        Me.Enregistrer_Document_SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Attacher_CSS_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ouvrir_Document_OpenFileDialog
        '
        Me.Ouvrir_Document_OpenFileDialog.Filter = resources.GetString("Ouvrir_Document_OpenFileDialog.Filter")
        Me.Ouvrir_Document_OpenFileDialog.Multiselect = True
        Me.Ouvrir_Document_OpenFileDialog.Title = "Ouvrir un document"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.EditionToolStripMenuItem, Me.AffichageToolStripMenuItem, Me.TexteToolStripMenuItem, Me.ToolStripMenuItem1, Me.PageToolStripMenuItem, Me.SiteToolStripMenuItem, Me.OutilsToolStripMenuItem, Me.FenêtreToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.FenêtreToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(892, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouveauToolStripMenuItem, Me.OuvrirToolStripMenuItem, Me.RécentToolStripMenuItem, Me.EnregistrerToolStripMenuItem, Me.ToolStripSeparator1, Me.EnregistrerSousToolStripMenuItem, Me.EnregistrerToutToolStripMenuItem, Me.ToolStripSeparator2, Me.FermerToolStripMenuItem, Me.FermerToutToolStripMenuItem, Me.FermerToutSaufCeDocumentToolStripMenuItem, Me.ToolStripSeparator3, Me.ImprimerToolStripMenuItem, Me.AperçuAvantImpressionToolStripMenuItem, Me.ToolStripSeparator4, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'NouveauToolStripMenuItem
        '
        Me.NouveauToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentToolStripMenuItem, Me.SiteToolStripMenuItem1})
        Me.NouveauToolStripMenuItem.Image = My.Resources.Resources.news
        Me.NouveauToolStripMenuItem.Name = "NouveauToolStripMenuItem"
        Me.NouveauToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.NouveauToolStripMenuItem.Text = "Nouveau"
        '
        'DocumentToolStripMenuItem
        '
        Me.DocumentToolStripMenuItem.Name = "DocumentToolStripMenuItem"
        Me.DocumentToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.DocumentToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DocumentToolStripMenuItem.Text = "Document"
        Me.DocumentToolStripMenuItem.ToolTipText = "Créer un nouveau document"
        '
        'SiteToolStripMenuItem1
        '
        Me.SiteToolStripMenuItem1.Name = "SiteToolStripMenuItem1"
        Me.SiteToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.SiteToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.SiteToolStripMenuItem1.Text = "Site"
        Me.SiteToolStripMenuItem1.ToolTipText = "Créer un nouveau site internet"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Image = My.Resources.Resources.open
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.OuvrirToolStripMenuItem.Text = "Ouvrir"
        Me.OuvrirToolStripMenuItem.ToolTipText = "Ouvrir un document"
        '
        'RécentToolStripMenuItem
        '
        Me.RécentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViderLaListeDesFichierRécentsToolStripMenuItem, Me.ToolStripSeparator28})
        Me.RécentToolStripMenuItem.Name = "RécentToolStripMenuItem"
        Me.RécentToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.RécentToolStripMenuItem.Text = "Récent"
        '
        'ViderLaListeDesFichierRécentsToolStripMenuItem
        '
        Me.ViderLaListeDesFichierRécentsToolStripMenuItem.Name = "ViderLaListeDesFichierRécentsToolStripMenuItem"
        Me.ViderLaListeDesFichierRécentsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ViderLaListeDesFichierRécentsToolStripMenuItem.Text = "Vider la liste des fichier récents"
        Me.ViderLaListeDesFichierRécentsToolStripMenuItem.ToolTipText = "Vider la liste des fichiers récement ouvert"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(230, 6)
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.Image = My.Resources.Resources.save
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        Me.EnregistrerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.EnregistrerToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.EnregistrerToolStripMenuItem.Text = "Enregistrer"
        Me.EnregistrerToolStripMenuItem.ToolTipText = "Enregistrer le document actif"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(290, 6)
        '
        'EnregistrerSousToolStripMenuItem
        '
        Me.EnregistrerSousToolStripMenuItem.Image = My.Resources.Resources.save_as
        Me.EnregistrerSousToolStripMenuItem.Name = "EnregistrerSousToolStripMenuItem"
        Me.EnregistrerSousToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.EnregistrerSousToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.EnregistrerSousToolStripMenuItem.Text = "Enregistrer sous"
        Me.EnregistrerSousToolStripMenuItem.ToolTipText = "Enregistrer le document actif sous"
        '
        'EnregistrerToutToolStripMenuItem
        '
        Me.EnregistrerToutToolStripMenuItem.Image = My.Resources.Resources.save_all
        Me.EnregistrerToutToolStripMenuItem.Name = "EnregistrerToutToolStripMenuItem"
        Me.EnregistrerToutToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.EnregistrerToutToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.EnregistrerToutToolStripMenuItem.Text = "Enregistrer tout"
        Me.EnregistrerToutToolStripMenuItem.ToolTipText = "Enregistrer tout les documents ouverts"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(290, 6)
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Fermer le document actif"
        '
        'FermerToutToolStripMenuItem
        '
        Me.FermerToutToolStripMenuItem.Name = "FermerToutToolStripMenuItem"
        Me.FermerToutToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.FermerToutToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.FermerToutToolStripMenuItem.Text = "Fermer tout"
        Me.FermerToutToolStripMenuItem.ToolTipText = "Fermer tout les documents ouverts"
        '
        'FermerToutSaufCeDocumentToolStripMenuItem
        '
        Me.FermerToutSaufCeDocumentToolStripMenuItem.Name = "FermerToutSaufCeDocumentToolStripMenuItem"
        Me.FermerToutSaufCeDocumentToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.FermerToutSaufCeDocumentToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.FermerToutSaufCeDocumentToolStripMenuItem.Text = "Fermer tout sauf ce document"
        Me.FermerToutSaufCeDocumentToolStripMenuItem.ToolTipText = "Fermer tout les documents ouverts faus le document actif"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(290, 6)
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.Image = My.Resources.Resources.page
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.ImprimerToolStripMenuItem.Text = "Imprimer"
        Me.ImprimerToolStripMenuItem.ToolTipText = "Imprimer le contenue de l'éditeur de code du document actif"
        '
        'AperçuAvantImpressionToolStripMenuItem
        '
        Me.AperçuAvantImpressionToolStripMenuItem.Name = "AperçuAvantImpressionToolStripMenuItem"
        Me.AperçuAvantImpressionToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.AperçuAvantImpressionToolStripMenuItem.Text = "Aperçu avant impression"
        Me.AperçuAvantImpressionToolStripMenuItem.ToolTipText = "Faire un aperçu du contenue de l'éditeur de code du document actif avant de faire" & _
            " une impression"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(290, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        Me.QuitterToolStripMenuItem.ToolTipText = "Quitter"
        '
        'EditionToolStripMenuItem
        '
        Me.EditionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnulerToolStripMenuItem, Me.RétablirToolStripMenuItem, Me.ToolStripSeparator5, Me.CouperToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CollerToolStripMenuItem, Me.SupprimerToolStripMenuItem, Me.ToolStripSeparator6, Me.SéléctionnerToutToolStripMenuItem, Me.DéséléctionnerToutToolStripMenuItem, Me.ToolStripSeparator7, Me.AllerÀLaLigneToolStripMenuItem, Me.ToolStripSeparator11, Me.RechercherEtRemplacerToolStripMenuItem, Me.AppliquerLaTabulationIntelligenteToolStripMenuItem})
        Me.EditionToolStripMenuItem.Name = "EditionToolStripMenuItem"
        Me.EditionToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.EditionToolStripMenuItem.Text = "Edition"
        '
        'AnnulerToolStripMenuItem
        '
        Me.AnnulerToolStripMenuItem.Image = My.Resources.Resources.undo
        Me.AnnulerToolStripMenuItem.Name = "AnnulerToolStripMenuItem"
        Me.AnnulerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.AnnulerToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.AnnulerToolStripMenuItem.Text = "Annuler"
        Me.AnnulerToolStripMenuItem.ToolTipText = "Annuler la dernière action"
        '
        'RétablirToolStripMenuItem
        '
        Me.RétablirToolStripMenuItem.Image = My.Resources.Resources.redo
        Me.RétablirToolStripMenuItem.Name = "RétablirToolStripMenuItem"
        Me.RétablirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RétablirToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.RétablirToolStripMenuItem.Text = "Rétablir"
        Me.RétablirToolStripMenuItem.ToolTipText = "rétablir la dernière action"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(244, 6)
        '
        'CouperToolStripMenuItem
        '
        Me.CouperToolStripMenuItem.Image = My.Resources.Resources.cut
        Me.CouperToolStripMenuItem.Name = "CouperToolStripMenuItem"
        Me.CouperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CouperToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.CouperToolStripMenuItem.Text = "Couper"
        Me.CouperToolStripMenuItem.ToolTipText = "Couper la séléction"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = My.Resources.Resources.copy
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.CopierToolStripMenuItem.Text = "Copier"
        Me.CopierToolStripMenuItem.ToolTipText = "Copier la séléction"
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Image = My.Resources.Resources.paste_sma
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        Me.CollerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CollerToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.CollerToolStripMenuItem.Text = "Coller"
        Me.CollerToolStripMenuItem.ToolTipText = "Coller la séléction"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        Me.SupprimerToolStripMenuItem.ToolTipText = "Supprimer la séléction"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(244, 6)
        '
        'SéléctionnerToutToolStripMenuItem
        '
        Me.SéléctionnerToutToolStripMenuItem.Name = "SéléctionnerToutToolStripMenuItem"
        Me.SéléctionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SéléctionnerToutToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.SéléctionnerToutToolStripMenuItem.Text = "Séléctionner tout"
        Me.SéléctionnerToutToolStripMenuItem.ToolTipText = "Séléctionner tout le document"
        '
        'DéséléctionnerToutToolStripMenuItem
        '
        Me.DéséléctionnerToutToolStripMenuItem.Name = "DéséléctionnerToutToolStripMenuItem"
        Me.DéséléctionnerToutToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.DéséléctionnerToutToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.DéséléctionnerToutToolStripMenuItem.Text = "Déséléctionner tout"
        Me.DéséléctionnerToutToolStripMenuItem.ToolTipText = "Déséléctionner tout le document"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(244, 6)
        '
        'AllerÀLaLigneToolStripMenuItem
        '
        Me.AllerÀLaLigneToolStripMenuItem.Name = "AllerÀLaLigneToolStripMenuItem"
        Me.AllerÀLaLigneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.AllerÀLaLigneToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.AllerÀLaLigneToolStripMenuItem.Text = "Aller à la ligne"
        Me.AllerÀLaLigneToolStripMenuItem.ToolTipText = "Aller à la ligne définit"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(244, 6)
        '
        'RechercherEtRemplacerToolStripMenuItem
        '
        Me.RechercherEtRemplacerToolStripMenuItem.Image = My.Resources.Resources.find
        Me.RechercherEtRemplacerToolStripMenuItem.Name = "RechercherEtRemplacerToolStripMenuItem"
        Me.RechercherEtRemplacerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.RechercherEtRemplacerToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.RechercherEtRemplacerToolStripMenuItem.Text = "Rechercher et Remplacer"
        Me.RechercherEtRemplacerToolStripMenuItem.ToolTipText = "Rechercher et ou remplacer une expression"
        '
        'AppliquerLaTabulationIntelligenteToolStripMenuItem
        '
        Me.AppliquerLaTabulationIntelligenteToolStripMenuItem.Name = "AppliquerLaTabulationIntelligenteToolStripMenuItem"
        Me.AppliquerLaTabulationIntelligenteToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.AppliquerLaTabulationIntelligenteToolStripMenuItem.Text = "Appliquer la tabulation intelligente"
        Me.AppliquerLaTabulationIntelligenteToolStripMenuItem.ToolTipText = "Appliquer la tabulation intelligente au document"
        '
        'AffichageToolStripMenuItem
        '
        Me.AffichageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BarreDoutilToolStripMenuItem, Me.BarreDétatToolStripMenuItem, Me.ToolStripSeparator37, Me.PaneauxToolStripMenuItem, Me.PleinÉcranToolStripMenuItem})
        Me.AffichageToolStripMenuItem.Name = "AffichageToolStripMenuItem"
        Me.AffichageToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.AffichageToolStripMenuItem.Text = "Affichage"
        '
        'BarreDoutilToolStripMenuItem
        '
        Me.BarreDoutilToolStripMenuItem.Checked = True
        Me.BarreDoutilToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BarreDoutilToolStripMenuItem.Name = "BarreDoutilToolStripMenuItem"
        Me.BarreDoutilToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BarreDoutilToolStripMenuItem.Text = "Barre d'outil"
        Me.BarreDoutilToolStripMenuItem.ToolTipText = "Afficher/Masquer la barre d'outil"
        '
        'BarreDétatToolStripMenuItem
        '
        Me.BarreDétatToolStripMenuItem.Checked = True
        Me.BarreDétatToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BarreDétatToolStripMenuItem.Name = "BarreDétatToolStripMenuItem"
        Me.BarreDétatToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BarreDétatToolStripMenuItem.Text = "Barre d'état"
        Me.BarreDétatToolStripMenuItem.ToolTipText = "Afficher/Masquer la barre d'état"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(139, 6)
        '
        'PaneauxToolStripMenuItem
        '
        Me.PaneauxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CSSToolStripMenuItem, Me.ExplorateurDeFichierToolStripMenuItem, Me.InsertionToolStripMenuItem, Me.PressepapierToolStripMenuItem, Me.ValidationToolStripMenuItem, Me.InspecteurToolStripMenuItem, Me.RechercherRemplacerToolStripMenuItem})
        Me.PaneauxToolStripMenuItem.Name = "PaneauxToolStripMenuItem"
        Me.PaneauxToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.PaneauxToolStripMenuItem.Text = "Paneaux"
        '
        'CSSToolStripMenuItem
        '
        Me.CSSToolStripMenuItem.Checked = True
        Me.CSSToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CSSToolStripMenuItem.Image = My.Resources.Resources.Css
        Me.CSSToolStripMenuItem.Name = "CSSToolStripMenuItem"
        Me.CSSToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.CSSToolStripMenuItem.Text = "CSS"
        Me.CSSToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau CSS"
        '
        'ExplorateurDeFichierToolStripMenuItem
        '
        Me.ExplorateurDeFichierToolStripMenuItem.Checked = True
        Me.ExplorateurDeFichierToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExplorateurDeFichierToolStripMenuItem.Image = My.Resources.Resources.Fichiers
        Me.ExplorateurDeFichierToolStripMenuItem.Name = "ExplorateurDeFichierToolStripMenuItem"
        Me.ExplorateurDeFichierToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExplorateurDeFichierToolStripMenuItem.Text = "Explorateur de fichier"
        Me.ExplorateurDeFichierToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Explorateur de fichier"
        '
        'InsertionToolStripMenuItem
        '
        Me.InsertionToolStripMenuItem.Checked = True
        Me.InsertionToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.InsertionToolStripMenuItem.Image = My.Resources.Resources.Insertion
        Me.InsertionToolStripMenuItem.Name = "InsertionToolStripMenuItem"
        Me.InsertionToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.InsertionToolStripMenuItem.Text = "Insertion"
        Me.InsertionToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Insertion"
        '
        'PressepapierToolStripMenuItem
        '
        Me.PressepapierToolStripMenuItem.Checked = True
        Me.PressepapierToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PressepapierToolStripMenuItem.Image = My.Resources.Resources.presse_papier
        Me.PressepapierToolStripMenuItem.Name = "PressepapierToolStripMenuItem"
        Me.PressepapierToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PressepapierToolStripMenuItem.Text = "Presse-papier"
        Me.PressepapierToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Presse-papier"
        '
        'ValidationToolStripMenuItem
        '
        Me.ValidationToolStripMenuItem.Checked = True
        Me.ValidationToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ValidationToolStripMenuItem.Image = My.Resources.Resources.hidden
        Me.ValidationToolStripMenuItem.Name = "ValidationToolStripMenuItem"
        Me.ValidationToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ValidationToolStripMenuItem.Text = "Validateur"
        Me.ValidationToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Validateur"
        '
        'InspecteurToolStripMenuItem
        '
        Me.InspecteurToolStripMenuItem.Checked = True
        Me.InspecteurToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.InspecteurToolStripMenuItem.Image = My.Resources.Resources.Inspector
        Me.InspecteurToolStripMenuItem.Name = "InspecteurToolStripMenuItem"
        Me.InspecteurToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.InspecteurToolStripMenuItem.Text = "Inspecteur"
        Me.InspecteurToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Inspecteur"
        '
        'RechercherRemplacerToolStripMenuItem
        '
        Me.RechercherRemplacerToolStripMenuItem.Checked = True
        Me.RechercherRemplacerToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RechercherRemplacerToolStripMenuItem.Image = My.Resources.Resources.find
        Me.RechercherRemplacerToolStripMenuItem.Name = "RechercherRemplacerToolStripMenuItem"
        Me.RechercherRemplacerToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.RechercherRemplacerToolStripMenuItem.Text = "Rechercher et Remplacer"
        Me.RechercherRemplacerToolStripMenuItem.ToolTipText = "Afficher/Masquer le paneau Rechercher et Remplacer"
        '
        'PleinÉcranToolStripMenuItem
        '
        Me.PleinÉcranToolStripMenuItem.Name = "PleinÉcranToolStripMenuItem"
        Me.PleinÉcranToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.PleinÉcranToolStripMenuItem.Text = "Plein écran"
        Me.PleinÉcranToolStripMenuItem.ToolTipText = "Mettre la fenêtre en plein écran"
        '
        'TexteToolStripMenuItem
        '
        Me.TexteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormatDeParagrapheToolStripMenuItem1, Me.AlignementToolStripMenuItem1, Me.ListeToolStripMenuItem1, Me.ToolStripSeparator19, Me.PoliceToolStripMenuItem1, Me.StyleToolStripMenuItem1, Me.TailleToolStripMenuItem1, Me.CouleurToolStripMenuItem1, Me.CSSToolStripMenuItem1, Me.ToolStripSeparator31, Me.CaractèreSpéciauxToolStripMenuItem})
        Me.TexteToolStripMenuItem.Name = "TexteToolStripMenuItem"
        Me.TexteToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.TexteToolStripMenuItem.Text = "Format"
        '
        'FormatDeParagrapheToolStripMenuItem1
        '
        Me.FormatDeParagrapheToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParagrapheToolStripMenuItem1, Me.CitationDeParagrapheToolStripMenuItem, Me.TextePréformatéToolStripMenuItem1, Me.ToolStripSeparator18, Me.H1ToolStripMenuItem1, Me.H2ToolStripMenuItem1, Me.H3ToolStripMenuItem1, Me.H4ToolStripMenuItem1, Me.H5ToolStripMenuItem1, Me.H6ToolStripMenuItem1})
        Me.FormatDeParagrapheToolStripMenuItem1.Name = "FormatDeParagrapheToolStripMenuItem1"
        Me.FormatDeParagrapheToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.FormatDeParagrapheToolStripMenuItem1.Text = "Format de paragraphe"
        '
        'ParagrapheToolStripMenuItem1
        '
        Me.ParagrapheToolStripMenuItem1.Image = My.Resources.Resources.par
        Me.ParagrapheToolStripMenuItem1.Name = "ParagrapheToolStripMenuItem1"
        Me.ParagrapheToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.ParagrapheToolStripMenuItem1.Text = "Paragraphe"
        Me.ParagrapheToolStripMenuItem1.ToolTipText = "Insérer un paragraphe"
        '
        'CitationDeParagrapheToolStripMenuItem
        '
        Me.CitationDeParagrapheToolStripMenuItem.Image = My.Resources.Resources.cit_par
        Me.CitationDeParagrapheToolStripMenuItem.Name = "CitationDeParagrapheToolStripMenuItem"
        Me.CitationDeParagrapheToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.CitationDeParagrapheToolStripMenuItem.Text = "Citation de paragraphe"
        Me.CitationDeParagrapheToolStripMenuItem.ToolTipText = "Insère une citation de paragraphe"
        '
        'TextePréformatéToolStripMenuItem1
        '
        Me.TextePréformatéToolStripMenuItem1.Image = My.Resources.Resources.pre
        Me.TextePréformatéToolStripMenuItem1.Name = "TextePréformatéToolStripMenuItem1"
        Me.TextePréformatéToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.TextePréformatéToolStripMenuItem1.Text = "Texte pré-formaté"
        Me.TextePréformatéToolStripMenuItem1.ToolTipText = "Utiliser du texte pré-formaté"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(193, 6)
        '
        'H1ToolStripMenuItem1
        '
        Me.H1ToolStripMenuItem1.Image = My.Resources.Resources.h1
        Me.H1ToolStripMenuItem1.Name = "H1ToolStripMenuItem1"
        Me.H1ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H1ToolStripMenuItem1.Text = "H1"
        Me.H1ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 1"
        '
        'H2ToolStripMenuItem1
        '
        Me.H2ToolStripMenuItem1.Image = My.Resources.Resources.h2
        Me.H2ToolStripMenuItem1.Name = "H2ToolStripMenuItem1"
        Me.H2ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H2ToolStripMenuItem1.Text = "H2"
        Me.H2ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 2"
        '
        'H3ToolStripMenuItem1
        '
        Me.H3ToolStripMenuItem1.Image = My.Resources.Resources.h3
        Me.H3ToolStripMenuItem1.Name = "H3ToolStripMenuItem1"
        Me.H3ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H3ToolStripMenuItem1.Text = "H3"
        Me.H3ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 3"
        '
        'H4ToolStripMenuItem1
        '
        Me.H4ToolStripMenuItem1.Image = My.Resources.Resources.h4
        Me.H4ToolStripMenuItem1.Name = "H4ToolStripMenuItem1"
        Me.H4ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H4ToolStripMenuItem1.Text = "H4"
        Me.H4ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 4"
        '
        'H5ToolStripMenuItem1
        '
        Me.H5ToolStripMenuItem1.Image = My.Resources.Resources.h5
        Me.H5ToolStripMenuItem1.Name = "H5ToolStripMenuItem1"
        Me.H5ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H5ToolStripMenuItem1.Text = "H5"
        Me.H5ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 5"
        '
        'H6ToolStripMenuItem1
        '
        Me.H6ToolStripMenuItem1.Image = My.Resources.Resources.h6
        Me.H6ToolStripMenuItem1.Name = "H6ToolStripMenuItem1"
        Me.H6ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.H6ToolStripMenuItem1.Text = "H6"
        Me.H6ToolStripMenuItem1.ToolTipText = "utiliser l'en-tête 6"
        '
        'AlignementToolStripMenuItem1
        '
        Me.AlignementToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GaucheToolStripMenuItem1, Me.CentréToolStripMenuItem1, Me.DroiteToolStripMenuItem1, Me.JustifiéToolStripMenuItem1})
        Me.AlignementToolStripMenuItem1.Name = "AlignementToolStripMenuItem1"
        Me.AlignementToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.AlignementToolStripMenuItem1.Text = "Alignement"
        '
        'GaucheToolStripMenuItem1
        '
        Me.GaucheToolStripMenuItem1.Image = My.Resources.Resources.AlignTableCellMiddleLeftJustHS
        Me.GaucheToolStripMenuItem1.Name = "GaucheToolStripMenuItem1"
        Me.GaucheToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.GaucheToolStripMenuItem1.Text = "Gauche"
        Me.GaucheToolStripMenuItem1.ToolTipText = "Aligner le texte à gauche"
        '
        'CentréToolStripMenuItem1
        '
        Me.CentréToolStripMenuItem1.Image = My.Resources.Resources.AlignTableCellMiddleCenterHS
        Me.CentréToolStripMenuItem1.Name = "CentréToolStripMenuItem1"
        Me.CentréToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.CentréToolStripMenuItem1.Text = "Centré"
        Me.CentréToolStripMenuItem1.ToolTipText = "Aligner le texte au centre"
        '
        'DroiteToolStripMenuItem1
        '
        Me.DroiteToolStripMenuItem1.Image = My.Resources.Resources.AlignTableCellMiddleRightHS
        Me.DroiteToolStripMenuItem1.Name = "DroiteToolStripMenuItem1"
        Me.DroiteToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.DroiteToolStripMenuItem1.Text = "Droite"
        Me.DroiteToolStripMenuItem1.ToolTipText = "Aligner le texte à droite"
        '
        'JustifiéToolStripMenuItem1
        '
        Me.JustifiéToolStripMenuItem1.Name = "JustifiéToolStripMenuItem1"
        Me.JustifiéToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.JustifiéToolStripMenuItem1.Text = "Justifié"
        Me.JustifiéToolStripMenuItem1.ToolTipText = "Justifier l'alignement du texte"
        '
        'ListeToolStripMenuItem1
        '
        Me.ListeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeNumérotéToolStripMenuItem, Me.ListeDeDéfinitionToolStripMenuItem, Me.ListeSimpleToolStripMenuItem})
        Me.ListeToolStripMenuItem1.Name = "ListeToolStripMenuItem1"
        Me.ListeToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.ListeToolStripMenuItem1.Text = "Liste"
        '
        'ListeNumérotéToolStripMenuItem
        '
        Me.ListeNumérotéToolStripMenuItem.Name = "ListeNumérotéToolStripMenuItem"
        Me.ListeNumérotéToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ListeNumérotéToolStripMenuItem.Text = "Liste numérotée"
        Me.ListeNumérotéToolStripMenuItem.ToolTipText = "insérer une liste numéroté"
        '
        'ListeDeDéfinitionToolStripMenuItem
        '
        Me.ListeDeDéfinitionToolStripMenuItem.Name = "ListeDeDéfinitionToolStripMenuItem"
        Me.ListeDeDéfinitionToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ListeDeDéfinitionToolStripMenuItem.Text = "Liste de définition"
        Me.ListeDeDéfinitionToolStripMenuItem.ToolTipText = "insérer une liste de définition"
        '
        'ListeSimpleToolStripMenuItem
        '
        Me.ListeSimpleToolStripMenuItem.Name = "ListeSimpleToolStripMenuItem"
        Me.ListeSimpleToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ListeSimpleToolStripMenuItem.Text = "Liste simple"
        Me.ListeSimpleToolStripMenuItem.ToolTipText = "insérer une liste simple"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(190, 6)
        '
        'PoliceToolStripMenuItem1
        '
        Me.PoliceToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParDéfautToolStripMenuItem, Me.ArialHelveticaSansserifToolStripMenuItem, Me.TimesNewRomanToolStripMenuItem, Me.CourierNewCourierToolStripMenuItem, Me.GeoriaTimesNewRomanSerifToolStripMenuItem, Me.VerdanaArialHelveticaSansserifToolStripMenuItem, Me.GenevaArialHelveticaSansserifToolStripMenuItem})
        Me.PoliceToolStripMenuItem1.Name = "PoliceToolStripMenuItem1"
        Me.PoliceToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.PoliceToolStripMenuItem1.Text = "Police"
        '
        'ParDéfautToolStripMenuItem
        '
        Me.ParDéfautToolStripMenuItem.Name = "ParDéfautToolStripMenuItem"
        Me.ParDéfautToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ParDéfautToolStripMenuItem.Text = "Par défaut"
        Me.ParDéfautToolStripMenuItem.ToolTipText = "Police par défaut"
        '
        'ArialHelveticaSansserifToolStripMenuItem
        '
        Me.ArialHelveticaSansserifToolStripMenuItem.Name = "ArialHelveticaSansserifToolStripMenuItem"
        Me.ArialHelveticaSansserifToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ArialHelveticaSansserifToolStripMenuItem.Text = "Arial, Helvetica, sans-serif"
        Me.ArialHelveticaSansserifToolStripMenuItem.ToolTipText = "Arial, Helvetica, sans-serif"
        '
        'TimesNewRomanToolStripMenuItem
        '
        Me.TimesNewRomanToolStripMenuItem.Name = "TimesNewRomanToolStripMenuItem"
        Me.TimesNewRomanToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.TimesNewRomanToolStripMenuItem.Text = "Times New Roman, Times, serif"
        Me.TimesNewRomanToolStripMenuItem.ToolTipText = "Times New Roman, Times, serif"
        '
        'CourierNewCourierToolStripMenuItem
        '
        Me.CourierNewCourierToolStripMenuItem.Name = "CourierNewCourierToolStripMenuItem"
        Me.CourierNewCourierToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.CourierNewCourierToolStripMenuItem.Text = "Courier New, Courier, monospace"
        Me.CourierNewCourierToolStripMenuItem.ToolTipText = "Courier New, Courier, monospace"
        '
        'GeoriaTimesNewRomanSerifToolStripMenuItem
        '
        Me.GeoriaTimesNewRomanSerifToolStripMenuItem.Name = "GeoriaTimesNewRomanSerifToolStripMenuItem"
        Me.GeoriaTimesNewRomanSerifToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.GeoriaTimesNewRomanSerifToolStripMenuItem.Text = "Georgia, Times New Roman, Times, serif"
        Me.GeoriaTimesNewRomanSerifToolStripMenuItem.ToolTipText = "Georgia, Times New Roman, Times, serif"
        '
        'VerdanaArialHelveticaSansserifToolStripMenuItem
        '
        Me.VerdanaArialHelveticaSansserifToolStripMenuItem.Name = "VerdanaArialHelveticaSansserifToolStripMenuItem"
        Me.VerdanaArialHelveticaSansserifToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.VerdanaArialHelveticaSansserifToolStripMenuItem.Text = "Verdana, Arial, Helvetica, sans-serif"
        Me.VerdanaArialHelveticaSansserifToolStripMenuItem.ToolTipText = "Verdana, Arial, Helvetica, sans-serif"
        '
        'GenevaArialHelveticaSansserifToolStripMenuItem
        '
        Me.GenevaArialHelveticaSansserifToolStripMenuItem.Name = "GenevaArialHelveticaSansserifToolStripMenuItem"
        Me.GenevaArialHelveticaSansserifToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.GenevaArialHelveticaSansserifToolStripMenuItem.Text = "Geneva, Arial, Helvetica, sans-serif"
        Me.GenevaArialHelveticaSansserifToolStripMenuItem.ToolTipText = "Geneva, Arial, Helvetica, sans-serif"
        '
        'StyleToolStripMenuItem1
        '
        Me.StyleToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrasToolStripMenuItem, Me.ItaliqueToolStripMenuItem, Me.SoulignéToolStripMenuItem, Me.ToolStripSeparator21, Me.BarréToolStripMenuItem, Me.AccentuéToolStripMenuItem, Me.FotreAccentuationToolStripMenuItem, Me.ToolStripSeparator22, Me.CodeToolStripMenuItem, Me.VariableToolStripMenuItem, Me.EchantillonToolStripMenuItem, Me.ClavierToolStripMenuItem, Me.ToolStripSeparator23, Me.CitationToolStripMenuItem, Me.DéfinitionToolStripMenuItem, Me.EffacéeToolStripMenuItem, Me.InséréeToolStripMenuItem})
        Me.StyleToolStripMenuItem1.Name = "StyleToolStripMenuItem1"
        Me.StyleToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.StyleToolStripMenuItem1.Text = "Style"
        '
        'GrasToolStripMenuItem
        '
        Me.GrasToolStripMenuItem.Image = My.Resources.Resources.bold
        Me.GrasToolStripMenuItem.Name = "GrasToolStripMenuItem"
        Me.GrasToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.GrasToolStripMenuItem.Text = "Gras"
        Me.GrasToolStripMenuItem.ToolTipText = "Texte en gras"
        '
        'ItaliqueToolStripMenuItem
        '
        Me.ItaliqueToolStripMenuItem.Image = My.Resources.Resources.italic
        Me.ItaliqueToolStripMenuItem.Name = "ItaliqueToolStripMenuItem"
        Me.ItaliqueToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ItaliqueToolStripMenuItem.Text = "Italique"
        Me.ItaliqueToolStripMenuItem.ToolTipText = "Texte italique"
        '
        'SoulignéToolStripMenuItem
        '
        Me.SoulignéToolStripMenuItem.Image = My.Resources.Resources.underline
        Me.SoulignéToolStripMenuItem.Name = "SoulignéToolStripMenuItem"
        Me.SoulignéToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SoulignéToolStripMenuItem.Text = "Souligné"
        Me.SoulignéToolStripMenuItem.ToolTipText = "Texte souligné"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(173, 6)
        '
        'BarréToolStripMenuItem
        '
        Me.BarréToolStripMenuItem.Name = "BarréToolStripMenuItem"
        Me.BarréToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.BarréToolStripMenuItem.Text = "Barré"
        Me.BarréToolStripMenuItem.ToolTipText = "Texte barré"
        '
        'AccentuéToolStripMenuItem
        '
        Me.AccentuéToolStripMenuItem.Name = "AccentuéToolStripMenuItem"
        Me.AccentuéToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AccentuéToolStripMenuItem.Text = "Accentué"
        Me.AccentuéToolStripMenuItem.ToolTipText = "Texte accentué"
        '
        'FotreAccentuationToolStripMenuItem
        '
        Me.FotreAccentuationToolStripMenuItem.Name = "FotreAccentuationToolStripMenuItem"
        Me.FotreAccentuationToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.FotreAccentuationToolStripMenuItem.Text = "Forte accentuation"
        Me.FotreAccentuationToolStripMenuItem.ToolTipText = "Texte fortement accentué"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(173, 6)
        '
        'CodeToolStripMenuItem
        '
        Me.CodeToolStripMenuItem.Name = "CodeToolStripMenuItem"
        Me.CodeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CodeToolStripMenuItem.Text = "Code"
        Me.CodeToolStripMenuItem.ToolTipText = "Code"
        '
        'VariableToolStripMenuItem
        '
        Me.VariableToolStripMenuItem.Name = "VariableToolStripMenuItem"
        Me.VariableToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.VariableToolStripMenuItem.Text = "Variable"
        Me.VariableToolStripMenuItem.ToolTipText = "Variable"
        '
        'EchantillonToolStripMenuItem
        '
        Me.EchantillonToolStripMenuItem.Name = "EchantillonToolStripMenuItem"
        Me.EchantillonToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.EchantillonToolStripMenuItem.Text = "Echantillon"
        Me.EchantillonToolStripMenuItem.ToolTipText = "Echantillon"
        '
        'ClavierToolStripMenuItem
        '
        Me.ClavierToolStripMenuItem.Name = "ClavierToolStripMenuItem"
        Me.ClavierToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ClavierToolStripMenuItem.Text = "Clavier"
        Me.ClavierToolStripMenuItem.ToolTipText = "Clavier"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(173, 6)
        '
        'CitationToolStripMenuItem
        '
        Me.CitationToolStripMenuItem.Name = "CitationToolStripMenuItem"
        Me.CitationToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CitationToolStripMenuItem.Text = "Citation"
        Me.CitationToolStripMenuItem.ToolTipText = "Insérer une citation"
        '
        'DéfinitionToolStripMenuItem
        '
        Me.DéfinitionToolStripMenuItem.Name = "DéfinitionToolStripMenuItem"
        Me.DéfinitionToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DéfinitionToolStripMenuItem.Text = "Définition"
        Me.DéfinitionToolStripMenuItem.ToolTipText = "Insérer une définition"
        '
        'EffacéeToolStripMenuItem
        '
        Me.EffacéeToolStripMenuItem.Name = "EffacéeToolStripMenuItem"
        Me.EffacéeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.EffacéeToolStripMenuItem.Text = "Effacé(e)"
        Me.EffacéeToolStripMenuItem.ToolTipText = "Effacé(e)"
        '
        'InséréeToolStripMenuItem
        '
        Me.InséréeToolStripMenuItem.Name = "InséréeToolStripMenuItem"
        Me.InséréeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.InséréeToolStripMenuItem.Text = "Inséré(e)"
        Me.InséréeToolStripMenuItem.ToolTipText = "Inséré(e)"
        '
        'TailleToolStripMenuItem1
        '
        Me.TailleToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripSeparator24, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripSeparator25, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.TailleToolStripMenuItem1.Name = "TailleToolStripMenuItem1"
        Me.TailleToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.TailleToolStripMenuItem1.Text = "Taille"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem2.Text = "1"
        Me.ToolStripMenuItem2.ToolTipText = "Taille 1"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem3.Text = "2"
        Me.ToolStripMenuItem3.ToolTipText = "Taille 2"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem4.Text = "3"
        Me.ToolStripMenuItem4.ToolTipText = "Taille 3"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem5.Text = "4"
        Me.ToolStripMenuItem5.ToolTipText = "Taille 4"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem6.Text = "5"
        Me.ToolStripMenuItem6.ToolTipText = "Taille 5"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem7.Text = "6"
        Me.ToolStripMenuItem7.ToolTipText = "Taille 6"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem8.Text = "7"
        Me.ToolStripMenuItem8.ToolTipText = "Taille 7"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(96, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem9.Text = "+1"
        Me.ToolStripMenuItem9.ToolTipText = "Augmenter la taille de 1"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem10.Text = "+2"
        Me.ToolStripMenuItem10.ToolTipText = "Augmenter la taille de 2"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem11.Text = "+3"
        Me.ToolStripMenuItem11.ToolTipText = "Augmenter la taille de 3"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem12.Text = "+4"
        Me.ToolStripMenuItem12.ToolTipText = "Augmenter la taille de 4"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(96, 6)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem13.Text = "-1"
        Me.ToolStripMenuItem13.ToolTipText = "Diminuer la taille de 1"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem14.Text = "-2"
        Me.ToolStripMenuItem14.ToolTipText = "Diminuer la taille de 2"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem15.Text = "-3"
        Me.ToolStripMenuItem15.ToolTipText = "Diminuer la taille de 3"
        '
        'CouleurToolStripMenuItem1
        '
        Me.CouleurToolStripMenuItem1.Name = "CouleurToolStripMenuItem1"
        Me.CouleurToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.CouleurToolStripMenuItem1.Text = "Couleur"
        Me.CouleurToolStripMenuItem1.ToolTipText = "Couleur du texte"
        '
        'CSSToolStripMenuItem1
        '
        Me.CSSToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttacherUneFeuilleDeStyleToolStripMenuItem})
        Me.CSSToolStripMenuItem1.Name = "CSSToolStripMenuItem1"
        Me.CSSToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.CSSToolStripMenuItem1.Text = "CSS"
        '
        'AttacherUneFeuilleDeStyleToolStripMenuItem
        '
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem.Image = My.Resources.Resources.Css
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem.Name = "AttacherUneFeuilleDeStyleToolStripMenuItem"
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem.Text = "Attacher une feuille de style"
        Me.AttacherUneFeuilleDeStyleToolStripMenuItem.ToolTipText = "Attacher une feuille de style à la page actuel"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(190, 6)
        '
        'CaractèreSpéciauxToolStripMenuItem
        '
        Me.CaractèreSpéciauxToolStripMenuItem.Name = "CaractèreSpéciauxToolStripMenuItem"
        Me.CaractèreSpéciauxToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CaractèreSpéciauxToolStripMenuItem.Text = "Caractère spéciaux"
        Me.CaractèreSpéciauxToolStripMenuItem.ToolTipText = "Insérer un caractère spécial"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem17, Me.ImageToolStripMenuItem, Me.MediaToolStripMenuItem, Me.ToolStripSeparator12, Me.HyperlienToolStripMenuItem, Me.AncreToolStripMenuItem, Me.LienDeMessagerieToolStripMenuItem, Me.CommentaireToolStripMenuItem, Me.ToolStripSeparator13, Me.TableauToolStripMenuItem, Me.FormulaireToolStripMenuItem, Me.ToolStripSeparator32, Me.AutreToolStripMenuItem, Me.RègleToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripMenuItem1.Text = "Insertion"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = My.Resources.Resources.div
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem17.Text = "Balise <div>"
        Me.ToolStripMenuItem17.ToolTipText = "Insérer une balise <Div>"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.Image = My.Resources.Resources.png
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ImageToolStripMenuItem.Text = "Image"
        Me.ImageToolStripMenuItem.ToolTipText = "Insérer une image"
        '
        'MediaToolStripMenuItem
        '
        Me.MediaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FlashToolStripMenuItem})
        Me.MediaToolStripMenuItem.Name = "MediaToolStripMenuItem"
        Me.MediaToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.MediaToolStripMenuItem.Text = "Media"
        '
        'FlashToolStripMenuItem
        '
        Me.FlashToolStripMenuItem.Name = "FlashToolStripMenuItem"
        Me.FlashToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.FlashToolStripMenuItem.Text = "Flash"
        Me.FlashToolStripMenuItem.ToolTipText = "Insérer une annimation flash"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(173, 6)
        '
        'HyperlienToolStripMenuItem
        '
        Me.HyperlienToolStripMenuItem.Image = My.Resources.Resources.link
        Me.HyperlienToolStripMenuItem.Name = "HyperlienToolStripMenuItem"
        Me.HyperlienToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.HyperlienToolStripMenuItem.Text = "Hyperlien"
        Me.HyperlienToolStripMenuItem.ToolTipText = "Insérer un lien"
        '
        'AncreToolStripMenuItem
        '
        Me.AncreToolStripMenuItem.Image = My.Resources.Resources.ancre
        Me.AncreToolStripMenuItem.Name = "AncreToolStripMenuItem"
        Me.AncreToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AncreToolStripMenuItem.Text = "Ancre"
        Me.AncreToolStripMenuItem.ToolTipText = "Insérer une ancre"
        '
        'LienDeMessagerieToolStripMenuItem
        '
        Me.LienDeMessagerieToolStripMenuItem.Image = My.Resources.Resources.mail
        Me.LienDeMessagerieToolStripMenuItem.Name = "LienDeMessagerieToolStripMenuItem"
        Me.LienDeMessagerieToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.LienDeMessagerieToolStripMenuItem.Text = "Lien de messagerie"
        Me.LienDeMessagerieToolStripMenuItem.ToolTipText = "Insérer un lien vers une messagerie"
        '
        'CommentaireToolStripMenuItem
        '
        Me.CommentaireToolStripMenuItem.Name = "CommentaireToolStripMenuItem"
        Me.CommentaireToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CommentaireToolStripMenuItem.Text = "Commentaire"
        Me.CommentaireToolStripMenuItem.ToolTipText = "Insérer un commentaire"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(173, 6)
        '
        'TableauToolStripMenuItem
        '
        Me.TableauToolStripMenuItem.Image = My.Resources.Resources.Table
        Me.TableauToolStripMenuItem.Name = "TableauToolStripMenuItem"
        Me.TableauToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.TableauToolStripMenuItem.Text = "Tableau"
        Me.TableauToolStripMenuItem.ToolTipText = "Insérer un tableau"
        '
        'FormulaireToolStripMenuItem
        '
        Me.FormulaireToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormulaireToolStripMenuItem1, Me.ToolStripSeparator14, Me.ChampDeTexeToolStripMenuItem, Me.ChampDeTexteMasquéToolStripMenuItem, Me.ZoneDeTexteToolStripMenuItem, Me.CaseÀCocherToolStripMenuItem, Me.BoutonToolStripMenuItem, Me.BoutonRadioToolStripMenuItem, Me.ToolStripSeparator15, Me.ChampDimageToolStripMenuItem, Me.ChampDeFichierToolStripMenuItem, Me.ToolStripSeparator16, Me.EtiquetteToolStripMenuItem})
        Me.FormulaireToolStripMenuItem.Name = "FormulaireToolStripMenuItem"
        Me.FormulaireToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.FormulaireToolStripMenuItem.Text = "Formulaire"
        '
        'FormulaireToolStripMenuItem1
        '
        Me.FormulaireToolStripMenuItem1.Image = My.Resources.Resources.form
        Me.FormulaireToolStripMenuItem1.Name = "FormulaireToolStripMenuItem1"
        Me.FormulaireToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.FormulaireToolStripMenuItem1.Text = "Formulaire"
        Me.FormulaireToolStripMenuItem1.ToolTipText = "Insérer un formulaire"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(199, 6)
        '
        'ChampDeTexeToolStripMenuItem
        '
        Me.ChampDeTexeToolStripMenuItem.Image = My.Resources.Resources.textbox
        Me.ChampDeTexeToolStripMenuItem.Name = "ChampDeTexeToolStripMenuItem"
        Me.ChampDeTexeToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ChampDeTexeToolStripMenuItem.Text = "Champ de texe"
        Me.ChampDeTexeToolStripMenuItem.ToolTipText = "Insérer un champ de texte"
        '
        'ChampDeTexteMasquéToolStripMenuItem
        '
        Me.ChampDeTexteMasquéToolStripMenuItem.Image = My.Resources.Resources.maskedtextbox
        Me.ChampDeTexteMasquéToolStripMenuItem.Name = "ChampDeTexteMasquéToolStripMenuItem"
        Me.ChampDeTexteMasquéToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ChampDeTexteMasquéToolStripMenuItem.Text = "Champ de texte masqué"
        Me.ChampDeTexteMasquéToolStripMenuItem.ToolTipText = "Insérer un champ de texte masqué"
        '
        'ZoneDeTexteToolStripMenuItem
        '
        Me.ZoneDeTexteToolStripMenuItem.Image = My.Resources.Resources.Textarea
        Me.ZoneDeTexteToolStripMenuItem.Name = "ZoneDeTexteToolStripMenuItem"
        Me.ZoneDeTexteToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ZoneDeTexteToolStripMenuItem.Text = "Zone de texte"
        Me.ZoneDeTexteToolStripMenuItem.ToolTipText = "Insérer une zone de texte"
        '
        'CaseÀCocherToolStripMenuItem
        '
        Me.CaseÀCocherToolStripMenuItem.Image = My.Resources.Resources.checkbox
        Me.CaseÀCocherToolStripMenuItem.Name = "CaseÀCocherToolStripMenuItem"
        Me.CaseÀCocherToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CaseÀCocherToolStripMenuItem.Text = "Case à cocher"
        Me.CaseÀCocherToolStripMenuItem.ToolTipText = "Insérer une case à cocher"
        '
        'BoutonToolStripMenuItem
        '
        Me.BoutonToolStripMenuItem.Image = My.Resources.Resources.bouton
        Me.BoutonToolStripMenuItem.Name = "BoutonToolStripMenuItem"
        Me.BoutonToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.BoutonToolStripMenuItem.Text = "Bouton"
        Me.BoutonToolStripMenuItem.ToolTipText = "Insérer un bouton"
        '
        'BoutonRadioToolStripMenuItem
        '
        Me.BoutonRadioToolStripMenuItem.Image = My.Resources.Resources.radiobutton
        Me.BoutonRadioToolStripMenuItem.Name = "BoutonRadioToolStripMenuItem"
        Me.BoutonRadioToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.BoutonRadioToolStripMenuItem.Text = "Bouton radio"
        Me.BoutonRadioToolStripMenuItem.ToolTipText = "Insérer un bouton radio"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(199, 6)
        '
        'ChampDimageToolStripMenuItem
        '
        Me.ChampDimageToolStripMenuItem.Image = My.Resources.Resources.InsertPictureHS2
        Me.ChampDimageToolStripMenuItem.Name = "ChampDimageToolStripMenuItem"
        Me.ChampDimageToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ChampDimageToolStripMenuItem.Text = "Champ d'image"
        Me.ChampDimageToolStripMenuItem.ToolTipText = "Insérer un champ d'image"
        '
        'ChampDeFichierToolStripMenuItem
        '
        Me.ChampDeFichierToolStripMenuItem.Image = My.Resources.Resources.Fichiers
        Me.ChampDeFichierToolStripMenuItem.Name = "ChampDeFichierToolStripMenuItem"
        Me.ChampDeFichierToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ChampDeFichierToolStripMenuItem.Text = "Champ de fichier"
        Me.ChampDeFichierToolStripMenuItem.ToolTipText = "Insérer un champ de fichier"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(199, 6)
        '
        'EtiquetteToolStripMenuItem
        '
        Me.EtiquetteToolStripMenuItem.Image = My.Resources.Resources.label
        Me.EtiquetteToolStripMenuItem.Name = "EtiquetteToolStripMenuItem"
        Me.EtiquetteToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.EtiquetteToolStripMenuItem.Text = "Etiquette"
        Me.EtiquetteToolStripMenuItem.ToolTipText = "Insérer une étiquette"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(173, 6)
        '
        'AutreToolStripMenuItem
        '
        Me.AutreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BannièresToolStripMenuItem})
        Me.AutreToolStripMenuItem.Name = "AutreToolStripMenuItem"
        Me.AutreToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AutreToolStripMenuItem.Text = "Autre"
        '
        'BannièresToolStripMenuItem
        '
        Me.BannièresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HTML32x32ToolStripMenuItem, Me.HTML39x16ToolStripMenuItem, Me.HTML78x32ToolStripMenuItem, Me.ToolStripSeparator17, Me.W3CHTML40188x31ToolStripMenuItem, Me.W3CXHTML1188x31ToolStripMenuItem, Me.ToolStripSeparator20, Me.WebzDitor1088x31ToolStripMenuItem, Me.WebzDitor32x32ToolStripMenuItem, Me.WebzDitor39x16ToolStripMenuItem, Me.WebzDitor78x32ToolStripMenuItem})
        Me.BannièresToolStripMenuItem.Name = "BannièresToolStripMenuItem"
        Me.BannièresToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.BannièresToolStripMenuItem.Text = "Bannières"
        '
        'HTML32x32ToolStripMenuItem
        '
        Me.HTML32x32ToolStripMenuItem.Name = "HTML32x32ToolStripMenuItem"
        Me.HTML32x32ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.HTML32x32ToolStripMenuItem.Text = "HTML 32x32"
        Me.HTML32x32ToolStripMenuItem.ToolTipText = "Insère une bannière HTML de taille 32 par 32"
        '
        'HTML39x16ToolStripMenuItem
        '
        Me.HTML39x16ToolStripMenuItem.Name = "HTML39x16ToolStripMenuItem"
        Me.HTML39x16ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.HTML39x16ToolStripMenuItem.Text = "HTML 39x16"
        Me.HTML39x16ToolStripMenuItem.ToolTipText = "Insère une bannière HTML de taille 39 par 16"
        '
        'HTML78x32ToolStripMenuItem
        '
        Me.HTML78x32ToolStripMenuItem.Name = "HTML78x32ToolStripMenuItem"
        Me.HTML78x32ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.HTML78x32ToolStripMenuItem.Text = "HTML 78x32"
        Me.HTML78x32ToolStripMenuItem.ToolTipText = "Insère une bannière HTML de taille 78 par 32"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(192, 6)
        '
        'W3CHTML40188x31ToolStripMenuItem
        '
        Me.W3CHTML40188x31ToolStripMenuItem.Name = "W3CHTML40188x31ToolStripMenuItem"
        Me.W3CHTML40188x31ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.W3CHTML40188x31ToolStripMenuItem.Text = "W3C HTML 4.01 88x31"
        Me.W3CHTML40188x31ToolStripMenuItem.ToolTipText = "Insère une bannière W3C, HTML 4.01 de taille 88 par 31"
        '
        'W3CXHTML1188x31ToolStripMenuItem
        '
        Me.W3CXHTML1188x31ToolStripMenuItem.Name = "W3CXHTML1188x31ToolStripMenuItem"
        Me.W3CXHTML1188x31ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.W3CXHTML1188x31ToolStripMenuItem.Text = "W3C XHTML 1.1 88x31"
        Me.W3CXHTML1188x31ToolStripMenuItem.ToolTipText = "Insère une bannière W3C, XHTML 1.1 de taille 88 par 31"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
        '
        'WebzDitor1088x31ToolStripMenuItem
        '
        Me.WebzDitor1088x31ToolStripMenuItem.Name = "WebzDitor1088x31ToolStripMenuItem"
        Me.WebzDitor1088x31ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.WebzDitor1088x31ToolStripMenuItem.Text = "WebzDitor 1.0 88x31"
        Me.WebzDitor1088x31ToolStripMenuItem.ToolTipText = "Insère une bannière WebzDitor 1.0 de taille 88 par 31"
        '
        'WebzDitor32x32ToolStripMenuItem
        '
        Me.WebzDitor32x32ToolStripMenuItem.Name = "WebzDitor32x32ToolStripMenuItem"
        Me.WebzDitor32x32ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.WebzDitor32x32ToolStripMenuItem.Text = "WebzDitor 32x32"
        Me.WebzDitor32x32ToolStripMenuItem.ToolTipText = "Insère une bannière WebzDitor de taille 32 par 32"
        '
        'WebzDitor39x16ToolStripMenuItem
        '
        Me.WebzDitor39x16ToolStripMenuItem.Name = "WebzDitor39x16ToolStripMenuItem"
        Me.WebzDitor39x16ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.WebzDitor39x16ToolStripMenuItem.Text = "WebzDitor 39x16"
        Me.WebzDitor39x16ToolStripMenuItem.ToolTipText = "Insère une bannière WebzDitor de taille 39 par 16"
        '
        'WebzDitor78x32ToolStripMenuItem
        '
        Me.WebzDitor78x32ToolStripMenuItem.Name = "WebzDitor78x32ToolStripMenuItem"
        Me.WebzDitor78x32ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.WebzDitor78x32ToolStripMenuItem.Text = "WebzDitor 78x32"
        Me.WebzDitor78x32ToolStripMenuItem.ToolTipText = "Insère une bannière WebzDitor de taille 78 par 32"
        '
        'RègleToolStripMenuItem
        '
        Me.RègleToolStripMenuItem.Image = My.Resources.Resources.Css
        Me.RègleToolStripMenuItem.Name = "RègleToolStripMenuItem"
        Me.RègleToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RègleToolStripMenuItem.Text = "Règle"
        Me.RègleToolStripMenuItem.ToolTipText = "Ajoute une nouvelle règle au document. Celà peut être une Classe, un Elément ou u" & _
            "ne Id."
        '
        'PageToolStripMenuItem
        '
        Me.PageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValiderLeDocumentToolStripMenuItem, Me.NettoyerLeDocumentToolStripMenuItem, Me.ToolStripSeparator10, Me.ListerLesFichiersToolStripMenuItem, Me.ToolStripSeparator26, Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem, Me.ToolStripSeparator27, Me.VérifierLesLiensToolStripMenuItem})
        Me.PageToolStripMenuItem.Name = "PageToolStripMenuItem"
        Me.PageToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.PageToolStripMenuItem.Text = "Page"
        '
        'ValiderLeDocumentToolStripMenuItem
        '
        Me.ValiderLeDocumentToolStripMenuItem.Name = "ValiderLeDocumentToolStripMenuItem"
        Me.ValiderLeDocumentToolStripMenuItem.Size = New System.Drawing.Size(321, 22)
        Me.ValiderLeDocumentToolStripMenuItem.Text = "Valider le document"
        Me.ValiderLeDocumentToolStripMenuItem.ToolTipText = "Valider le document actif"
        '
        'NettoyerLeDocumentToolStripMenuItem
        '
        Me.NettoyerLeDocumentToolStripMenuItem.Name = "NettoyerLeDocumentToolStripMenuItem"
        Me.NettoyerLeDocumentToolStripMenuItem.Size = New System.Drawing.Size(321, 22)
        Me.NettoyerLeDocumentToolStripMenuItem.Text = "Nettoyer le document"
        Me.NettoyerLeDocumentToolStripMenuItem.ToolTipText = "Nettoyer le document actif"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(318, 6)
        '
        'ListerLesFichiersToolStripMenuItem
        '
        Me.ListerLesFichiersToolStripMenuItem.Name = "ListerLesFichiersToolStripMenuItem"
        Me.ListerLesFichiersToolStripMenuItem.Size = New System.Drawing.Size(321, 22)
        Me.ListerLesFichiersToolStripMenuItem.Text = "Lister les fichiers"
        Me.ListerLesFichiersToolStripMenuItem.ToolTipText = "Lister les fichiers utilisé par le document actif"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(318, 6)
        '
        'DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem
        '
        Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.Name = "DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem"
        Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.Size = New System.Drawing.Size(321, 22)
        Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.Text = "Déterminer le temps de chargement du document"
        Me.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.ToolTipText = "Déterminer le temps de chargement du document actif"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(318, 6)
        '
        'VérifierLesLiensToolStripMenuItem
        '
        Me.VérifierLesLiensToolStripMenuItem.Name = "VérifierLesLiensToolStripMenuItem"
        Me.VérifierLesLiensToolStripMenuItem.Size = New System.Drawing.Size(321, 22)
        Me.VérifierLesLiensToolStripMenuItem.Text = "Vérifier les liens"
        Me.VérifierLesLiensToolStripMenuItem.ToolTipText = "Vérifier les liens morts du document actif"
        '
        'SiteToolStripMenuItem
        '
        Me.SiteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GestionnaireDeSiteToolStripMenuItem, Me.NouveauSiteToolStripMenuItem, Me.ToolStripSeparator39, Me.WebzFileToolStripMenuItem})
        Me.SiteToolStripMenuItem.Name = "SiteToolStripMenuItem"
        Me.SiteToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.SiteToolStripMenuItem.Text = "Site"
        '
        'GestionnaireDeSiteToolStripMenuItem
        '
        Me.GestionnaireDeSiteToolStripMenuItem.Name = "GestionnaireDeSiteToolStripMenuItem"
        Me.GestionnaireDeSiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GestionnaireDeSiteToolStripMenuItem.Text = "Gestionnaire de site"
        Me.GestionnaireDeSiteToolStripMenuItem.ToolTipText = "Ouvrir le gestionnaire de site internet"
        '
        'NouveauSiteToolStripMenuItem
        '
        Me.NouveauSiteToolStripMenuItem.Name = "NouveauSiteToolStripMenuItem"
        Me.NouveauSiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NouveauSiteToolStripMenuItem.Text = "Nouveau site"
        Me.NouveauSiteToolStripMenuItem.ToolTipText = "Créer un nouveau site internet"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(177, 6)
        '
        'WebzFileToolStripMenuItem
        '
        Me.WebzFileToolStripMenuItem.Image = My.Resources.Resources.Download2
        Me.WebzFileToolStripMenuItem.Name = "WebzFileToolStripMenuItem"
        Me.WebzFileToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.WebzFileToolStripMenuItem.Text = "WebzFile"
        '
        'OutilsToolStripMenuItem
        '
        Me.OutilsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutilsExternesToolStripMenuItem, Me.ToolStripSeparator9, Me.WebzStoreToolStripMenuItem, Me.ToolStripSeparator40, Me.WebzFileToolStripMenuItem1, Me.ToolStripSeparator38, Me.OptionsToolStripMenuItem})
        Me.OutilsToolStripMenuItem.Name = "OutilsToolStripMenuItem"
        Me.OutilsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.OutilsToolStripMenuItem.Text = "Outils"
        '
        'OutilsExternesToolStripMenuItem
        '
        Me.OutilsExternesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModifierLesOutilsExternesToolStripMenuItem})
        Me.OutilsExternesToolStripMenuItem.Name = "OutilsExternesToolStripMenuItem"
        Me.OutilsExternesToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.OutilsExternesToolStripMenuItem.Text = "Outils externes"
        '
        'ModifierLesOutilsExternesToolStripMenuItem
        '
        Me.ModifierLesOutilsExternesToolStripMenuItem.Name = "ModifierLesOutilsExternesToolStripMenuItem"
        Me.ModifierLesOutilsExternesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ModifierLesOutilsExternesToolStripMenuItem.Text = "Modifier les outils externes"
        Me.ModifierLesOutilsExternesToolStripMenuItem.ToolTipText = "Modifier la liste des outils externes"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(155, 6)
        '
        'WebzStoreToolStripMenuItem
        '
        Me.WebzStoreToolStripMenuItem.Image = My.Resources.Resources.shop
        Me.WebzStoreToolStripMenuItem.Name = "WebzStoreToolStripMenuItem"
        Me.WebzStoreToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WebzStoreToolStripMenuItem.Text = "WebzStore"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(155, 6)
        '
        'WebzFileToolStripMenuItem1
        '
        Me.WebzFileToolStripMenuItem1.Image = My.Resources.Resources.Download2
        Me.WebzFileToolStripMenuItem1.Name = "WebzFileToolStripMenuItem1"
        Me.WebzFileToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.WebzFileToolStripMenuItem1.Text = "WebzFile"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(155, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        Me.OptionsToolStripMenuItem.ToolTipText = "Options de WebzDitor"
        '
        'FenêtreToolStripMenuItem
        '
        Me.FenêtreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageDeDémarrageToolStripMenuItem, Me.ToolStripSeparator34, Me.ToolStripMenuItem16, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripSeparator8})
        Me.FenêtreToolStripMenuItem.Name = "FenêtreToolStripMenuItem"
        Me.FenêtreToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.FenêtreToolStripMenuItem.Text = "Fenêtre"
        '
        'PageDeDémarrageToolStripMenuItem
        '
        Me.PageDeDémarrageToolStripMenuItem.Image = My.Resources.Resources.page_de_demarrage
        Me.PageDeDémarrageToolStripMenuItem.Name = "PageDeDémarrageToolStripMenuItem"
        Me.PageDeDémarrageToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.PageDeDémarrageToolStripMenuItem.Text = "Page de démarrage"
        Me.PageDeDémarrageToolStripMenuItem.ToolTipText = "Ouvrir la page de démarrage"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(290, 6)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem16.Text = "Fermer"
        Me.ToolStripMenuItem16.ToolTipText = "Fermer le document actif"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem18.Text = "Fermer tout"
        Me.ToolStripMenuItem18.ToolTipText = "Fermer tout les documents ouverts"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem19.Text = "Fermer tout sauf ce document"
        Me.ToolStripMenuItem19.ToolTipText = "Fermer tout les doucments ouverts sauf le document actif"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(290, 6)
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem1, Me.ToolStripSeparator36, Me.RechercherDesMisesÀJoursToolStripMenuItem, Me.SiteDeWebzDitorToolStripMenuItem, Me.SiteDeCyvoLioToolStripMenuItem, Me.ToolStripSeparator35, Me.AProposDeWebzDitorToolStripMenuItem})
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'AideToolStripMenuItem1
        '
        Me.AideToolStripMenuItem1.Image = My.Resources.Resources.Help
        Me.AideToolStripMenuItem1.Name = "AideToolStripMenuItem1"
        Me.AideToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AideToolStripMenuItem1.Size = New System.Drawing.Size(266, 22)
        Me.AideToolStripMenuItem1.Text = "Aide et Aide sur la programmation"
        Me.AideToolStripMenuItem1.ToolTipText = "Ouvrir l'aide de WebzDitor et l'aide sur la programmation"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(263, 6)
        '
        'RechercherDesMisesÀJoursToolStripMenuItem
        '
        Me.RechercherDesMisesÀJoursToolStripMenuItem.Image = CType(resources.GetObject("RechercherDesMisesÀJoursToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RechercherDesMisesÀJoursToolStripMenuItem.Name = "RechercherDesMisesÀJoursToolStripMenuItem"
        Me.RechercherDesMisesÀJoursToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.RechercherDesMisesÀJoursToolStripMenuItem.Text = "Rechercher des mises à jours"
        Me.RechercherDesMisesÀJoursToolStripMenuItem.ToolTipText = "Rechercher des mises à jour pour WebzDitor"
        '
        'SiteDeWebzDitorToolStripMenuItem
        '
        Me.SiteDeWebzDitorToolStripMenuItem.Name = "SiteDeWebzDitorToolStripMenuItem"
        Me.SiteDeWebzDitorToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SiteDeWebzDitorToolStripMenuItem.Text = "Site de WebzDitor"
        Me.SiteDeWebzDitorToolStripMenuItem.ToolTipText = "Accéder au site internet de WebzDitor"
        '
        'SiteDeCyvoLioToolStripMenuItem
        '
        Me.SiteDeCyvoLioToolStripMenuItem.Name = "SiteDeCyvoLioToolStripMenuItem"
        Me.SiteDeCyvoLioToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SiteDeCyvoLioToolStripMenuItem.Text = "Site de Lumio Studio"
        Me.SiteDeCyvoLioToolStripMenuItem.ToolTipText = "Accéder au site internet de Lumio Studio"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(263, 6)
        '
        'AProposDeWebzDitorToolStripMenuItem
        '
        Me.AProposDeWebzDitorToolStripMenuItem.Name = "AProposDeWebzDitorToolStripMenuItem"
        Me.AProposDeWebzDitorToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.AProposDeWebzDitorToolStripMenuItem.Text = "A propos de WebzDitor"
        Me.AProposDeWebzDitorToolStripMenuItem.ToolTipText = "A propos de WebzDitor"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 644)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(892, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator29, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator30, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator33, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(892, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentToolStripMenuItem1, Me.SiteToolStripMenuItem2})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.news
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        '
        'DocumentToolStripMenuItem1
        '
        Me.DocumentToolStripMenuItem1.Name = "DocumentToolStripMenuItem1"
        Me.DocumentToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.DocumentToolStripMenuItem1.Text = "Document"
        '
        'SiteToolStripMenuItem2
        '
        Me.SiteToolStripMenuItem2.Name = "SiteToolStripMenuItem2"
        Me.SiteToolStripMenuItem2.Size = New System.Drawing.Size(133, 22)
        Me.SiteToolStripMenuItem2.Text = "Site"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.open
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.save
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.save_as
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.save_all
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.undo
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.redo
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.cut
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.copy
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = My.Resources.Resources.paste_sma
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.shop
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "WebzStore"
        '
        'DockPanel
        '
        Me.DockPanel.ActiveAutoHideContent = Nothing
        Me.DockPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockPanel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.DockPanel.Location = New System.Drawing.Point(0, 49)
        Me.DockPanel.Name = "DockPanel"
        Me.DockPanel.Size = New System.Drawing.Size(892, 595)
        Me.DockPanel.TabIndex = 15
        '
        'Enregistrer_Document_SaveFileDialog
        '
        Me.Enregistrer_Document_SaveFileDialog.Filter = resources.GetString("Enregistrer_Document_SaveFileDialog.Filter")
        Me.Enregistrer_Document_SaveFileDialog.Title = "Enregistrer un document"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        '
        'Attacher_CSS_OpenFileDialog
        '
        Me.Attacher_CSS_OpenFileDialog.Filter = "Feuille de Style (*.css)|*.css|Tous les fichiers (*.*)|*.*"
        Me.Attacher_CSS_OpenFileDialog.Title = "Ouvrir un document"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 666)
        Me.Controls.Add(Me.DockPanel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fenetre Principale"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
