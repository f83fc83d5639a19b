' Starts and shuts down the main editor window. On load it reads options, applies translations,
' restores the window and panel layout from the config folder, and prepares the update and temp
' folders. It also builds the external-tools and recent-files menus, offers recovery of unsaved
' edits found under temp\edit, reopens the configured site in the file explorer, and reports each
' stage on SplashScreen1. On closing it writes the options, the recent list, and the window and
' panel placement back to the config files that loading reads, so the file names used in both
' methods must stay paired. The other handlers open the new-document, new-site and open-file
' dialogs, pass chosen files to Ouvrir_Document, and send any exception to the Deboguer dialog.
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the startup steps in a fixed order. The Variables.Option_WebzDitor flags tested below
    ''' (Update, RecentFile, OpenWebSite, StartPage) are only read after Class_Option.Lire_Option
    ''' has run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception stops the remaining steps at once and shows Deboguer instead, so the
        ' splash screen is not closed by this method in that case.
        Try
            '------------------------------------------
            'Titre
            Me.Text = My.Application.Info.CompanyName & " - " & My.Application.Info.ProductName
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Lecture des options"
            ' Splash progress only ever rises through the stages: 15, 20, 25 and so on up to 100
            ' just before SplashScreen1 is closed.
            SplashScreen1.ProgressBar1.Value = 15
            '--------------------------------------------------------------
            '------------------------------------------
            'Lecture des options
            Class_Option.Lire_Option()
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Chargement et application de la langue"
            SplashScreen1.ProgressBar1.Value = 20
            '--------------------------------------------------------------
            'Ajouter traductions
            Class_Language.AUTRE_Langue()
            ' Each of these calls applies the current language's texts to one form or box, with
            ' AUTRE_Langue running first. A new form needs its own call added to this list.
            Class_Language.Form1_Langue()
            Class_Language.AboutBox1_Langue()
            Class_Language.AllerALaLigne_Langue()
            Class_Language.Box_CSS_Ajouter_Classe_Langue()
            Class_Language.Box_CSS_Langue()
            Class_Language.Box_Explorateur_Fichier_Langue()
            Class_Language.Box_Insertion_Langue()
            Class_Language.Box_Inspecteur_Langue()
            Class_Language.Box_PressePapier_Langue()
            Class_Language.Box_Rechercher_Remplacer_Langue()
            Class_Language.Box_Validateur_Langue()
            Class_Language.Box_Validation_Apercu_Fichier_Langue()
            Class_Language.Caractere_speciaux_Langue()
            Class_Language.Colorisation_Syntaxe_Langue()
            Class_Language.Configuration_Environement_Langue()
            Class_Language.Gestionnaire_des_sites_Langue()
            Class_Language.Insertion_Ancre_Langue()
            Class_Language.Insertion_Balise_DIV_Langue()
            Class_Language.Insertion_Bouton_Langue()
            Class_Language.Insertion_Bouton_Radio_Langue()
            Class_Language.Insertion_Case_A_Cocher_Langue()
            Class_Language.Insertion_Champ_Fichier_Langue()
            Class_Language.Insertion_Champ_Image_Langue()
            Class_Language.Insertion_Champ_Texte_Langue()
            Class_Language.Insertion_Flash_Langue()
            Class_Language.Insertion_Formulaire_Langue()
            Class_Language.Insertion_Hyperlien_Langue()
            Class_Language.Insertion_Image_Langue()
            Class_Language.Insertion_Messagerie_Langue()
            Class_Language.Insertion_Tableau_Langue()
            Class_Language.Insertion_Zone_Texte_Langue()
            Class_Language.Modifier_outils_externes_Langue()
            Class_Language.Modifier_Site_Langue()
            Class_Language.Modifier_un_outil_externe_Langue()
            Class_Language.Nouveau_Document_CSS_Langue()
            Class_Language.Nouveau_Document_HTML_Langue()
            Class_Language.Nouveau_Document_PHP_Langue()
            Class_Language.Nouveau_Document_JSP_Langue()
            Class_Language.Nouveau_Document_Texte_Langue()
            Class_Language.Nouveau_Document_XML_Langue()
            Class_Language.Nouveau_Document_JavaScript_Langue()
            Class_Language.Nouveau_outil_externe_Langue()
            Class_Language.Nouveau_Site_1_Langue()
            Class_Language.Nouveau_Site_2_Langue()
            Class_Language.Nouveau_Site_3_Langue()
            Class_Language.Nouveau_Site_Langue()
            Class_Language.Options_CSS_Langue()
            Class_Language.Options_General_Langue()
            Class_Language.Options_HTML_Langue()
            Class_Language.Options_PHP_Langue()
            Class_Language.Options_JSP_Langue()
            Class_Language.Options_JavaScript_Langue()
            Class_Language.Options_Texte_Langue()
            Class_Language.Options_XML_Langue()
            Class_Language.Options_Langue()
            Class_Language.Recuperer_fichier_non_enregistrer_Langue()
            Class_Language.ToolBox_Item_Langue()
            '------------------------------------------
            'Lecture fenetre
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Restauration de la fenêtre principale"
            ' The main window's saved size and position are restored only when
            ' Variables.Premier_Demarrage is False, so a first start keeps the designer defaults.
            SplashScreen1.ProgressBar1.Value = 25
            '--------------------------------------------------------------
            If Variables.Premier_Demarrage = False Then
                Class_Option.Ouverture_Fenetre()
            End If
            '------------------------------------------
            'Création fichier site si il n'existe pas
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Détection de la présence de site internet"
            SplashScreen1.ProgressBar1.Value = 30
            '--------------------------------------------------------------
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\site.xml") = False Then
                ' Builds an XML document with an empty Root element; Chr(34) supplies the quote
                ' marks around the declaration values. It gives the two site.xml readers further
                ' down a file to parse even before any site exists.
                Dim xml_site As String = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "iso-8859-1" & Chr(34) & "?>" & System.Environment.NewLine & "<Root>" & System.Environment.NewLine & "</Root>"
                ' Append mode is harmless here because the file was just found not to exist, so
                ' the text becomes the whole file.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\config\site.xml", xml_site, True)
            End If
            '------------------------------------------
            'Vérification Mise à jour
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Initialisation du moteur de mise à jour automatique"
            SplashScreen1.ProgressBar1.Value = 35
            '--------------------------------------------------------------
            If IO.Directory.Exists(Application.StartupPath & "\update") = True Then
                ' The update folder is deleted with all its contents and then recreated, so every
                ' start begins with an empty update folder.
                System.IO.Directory.Delete((Application.StartupPath & "\update"), True)
            End If
            IO.Directory.CreateDirectory(Application.StartupPath & "\update")
            ' Updater.exe is launched only when the Update option is on and the program file is
            ' present; Process.Start does not wait, so loading carries on while the updater runs.
            If Variables.Option_WebzDitor.Update = True Then
                If IO.File.Exists(Application.StartupPath & "\Updater.exe") Then
                    System.Diagnostics.Process.Start(Application.StartupPath & "\Updater.exe")
                End If
            End If
            '------------------------------------------
            'Outils externes
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Chargement des outils externes"
            SplashScreen1.ProgressBar1.Value = 40
            '--------------------------------------------------------------
            Charger_Outils_Externes()
            '------------------------------------------
            'Menu Récent
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Chargement de la liste des fichiers récents"
            SplashScreen1.ProgressBar1.Value = 45
            '--------------------------------------------------------------
            If Variables.Option_WebzDitor.RecentFile = False Then
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\recent.xml") = True Then
                    Dim xmla As New Xml.XmlTextReader(Application.StartupPath & "\config\recent.xml")
                    Try
                    ' The Finally block closes the reader even when reading throws, before the
                    ' outer Catch reports the error.
                    Do While xmla.Read()
                        Select Case xmla.NodeType
                            Case Xml.XmlNodeType.Element
                                Select Case xmla.Name
                                    Case "Recent"
                                        Dim NomRecentFile As String
                                        ' The title attribute becomes the menu caption and the
                                        ' path attribute the tooltip.
                                        ' Ouvrir_Un_Fichier_Recent_Click later reads both back,
                                        ' and Form1_FormClosing saves them in the same two
                                        ' attributes.
                                        NomRecentFile = xmla.GetAttribute("title")
                                        Dim MenuFile As New ToolStripMenuItem
                                        MenuFile.Text = NomRecentFile
                                        NomRecentFile = xmla.GetAttribute("path")
                                        MenuFile.ToolTipText = NomRecentFile
                                        AddHandler MenuFile.Click, New System.EventHandler(AddressOf Ouvrir_Un_Fichier_Recent_Click)
                                        ' Items are added after those the menu already holds;
                                        ' Form1_FormClosing saves only from index 2 onward.
                                        RécentToolStripMenuItem.DropDownItems.Add(MenuFile)
                                End Select
                        End Select
                    Loop
                    Finally
                    xmla.Close()
                    End Try
                End If
            End If
            '------------------------------------------
            'Application du design
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Application du design de WebzDitor"
            SplashScreen1.ProgressBar1.Value = 50
            '--------------------------------------------------------------
            ToolStripManager.Renderer = oDefaultRenderer
            oDefaultRenderer.RoundedEdges = False
            DockPanel.ActiveAutoHideContent = Nothing
            DockPanel.Parent = Me
            ' Applies the VS2005 look to the docking panel after it has been attached to this
            ' form.
            CyvoLio.StyleVS.CyvoLio.StyleVS.Extender.SetSchema(DockPanel, CyvoLio.StyleVS.CyvoLio.StyleVS.Extender.Schema.VS2005)

            '------------------------------------------
            'Ouverture panels
            '------------------------------------------
            'Vérification
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Vérification de données non enregistrées"
            SplashScreen1.ProgressBar1.Value = 55
            '--------------------------------------------------------------
            Dim TabSite() As String = New String() {}
            Dim TabDossier() As String = New String() {}
            ' Creating temp\edit first makes sure GetDirectories below has a folder to scan, even
            ' on a first start.
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit")
            ' Only subfolders of temp\edit are scanned, and each one yields its own list rows.
            ' Files lying directly in temp\edit are not listed.
            For Each Dossier As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath & "\temp\edit\", FileIO.SearchOption.SearchAllSubDirectories)
                For Each Fichier As String In My.Computer.FileSystem.GetFiles(Dossier, FileIO.SearchOption.SearchAllSubDirectories)
                    Dim FichierNom As String = Recuperer_Nom_Fichier(Fichier)
                    ' The part of the file name before "ANU" is taken as the site name. For
                    ' example, a name "BlogANU4.html" gives "Blog", and a name without "ANU" is
                    ' used whole.
                    Dim FichierTab() As String = Split(FichierNom, "ANU")
                    ' Array.IndexOf keeps each site name once per folder, so three files
                    ' "BlogANU1", "BlogANU2" and "ShopANU1" in one folder give two rows: Blog and
                    ' Shop.
                    If Array.IndexOf(TabSite, FichierTab(0)) < 0 Then
                        Array.Resize(TabSite, TabSite.Length + 1)
                        Array.Resize(TabDossier, TabDossier.Length + 1)
                        TabSite(TabSite.Length - 1) = FichierTab(0)
                        TabDossier(TabDossier.Length - 1) = Dossier
                    End If
                Next
                If TabSite.Length <> 0 Then
                    For i As Integer = 0 To TabSite.Length - 1
                        Dim itema As New ListViewItem
                        itema.Checked = True
                        itema.Text = TabSite(i)
                        ' The row's Tag holds the folder path, so the recovery form can find the
                        ' files that belong to that entry.
                        itema.Tag = TabDossier(i)
                        Recuperer_fichier_non_enregistrer.ListView1.Items.Add(itema)
                    Next
                End If
                ' Both arrays are emptied per folder, so the same site name found in two folders
                ' gives two rows, each with its own folder.
                TabSite = New String() {}
                TabDossier = New String() {}
            Next
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Récupération des données non enregistrées"
            SplashScreen1.ProgressBar1.Value = 60
            '--------------------------------------------------------------
            If Recuperer_fichier_non_enregistrer.ListView1.Items.Count <> 0 Then
                ' The recovery dialog is modal and shown only when at least one entry was found.
                ' It must run before the temp folder is wiped near the end of this method, or the
                ' files it lists would already be gone.
                Recuperer_fichier_non_enregistrer.ShowDialog()
            End If
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Paramètre de l'interface et des panneaux"
            SplashScreen1.ProgressBar1.Value = 70
            '--------------------------------------------------------------
            DockPanel.SuspendLayout(True)
            ' Each panel is placed in a default dock side when its pane_*.xml file is missing;
            ' otherwise Class_Option.Ouverture_Panel restores it from that file. The file names
            ' match those Form1_FormClosing writes, for example pane_Validator.xml for the
            ' box_Validation content.
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Validator.xml") = False Then
                Liste_Erreurs.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockBottom)
            Else
                Class_Option.Ouverture_Panel(Liste_Erreurs, "pane_Validator.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Inspector.xml") = False Then
                Inspecteurs.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockRight)
            Else
                Class_Option.Ouverture_Panel(Inspecteurs, "pane_Inspector.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Explorer.xml") = False Then
                Explorateur_de_Fichiers.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockRight)
            Else
                Class_Option.Ouverture_Panel(Explorateur_de_Fichiers, "pane_Explorer.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Insert.xml") = False Then
                Insertions.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockLeft)
            Else
                Class_Option.Ouverture_Panel(Insertions, "pane_Insert.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_CSS.xml") = False Then
                CSSs.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockLeft)
            Else
                Class_Option.Ouverture_Panel(CSSs, "pane_CSS.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Clipboard.xml") = False Then
                Presse_Papier.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockLeft)
            Else
                Class_Option.Ouverture_Panel(Presse_Papier, "pane_Clipboard.xml")
            End If
            If System.IO.File.Exists(Application.StartupPath & "\config\pane_Search.xml") = False Then
                Rechercher_Remplacer.Show(DockPanel, WeifenLuo.WinFormsUI.DockState.DockBottom)
            Else
                Class_Option.Ouverture_Panel(Rechercher_Remplacer, "pane_Search.xml")
            End If
            DockPanel.ResumeLayout(True, True)
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Ouverture du site"
            SplashScreen1.ProgressBar1.Value = 75
            '--------------------------------------------------------------
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\site.xml") = True Then
                ' First pass over site.xml: when OpenWebSite is on, the Site element whose title
                ' equals the saved WebSite name fills Variables.Site_Actuel. If several share that
                ' title, the last one read wins.
                Dim xmlr As New Xml.XmlTextReader(Application.StartupPath & "\config\site.xml")

                Try
                Do While xmlr.Read()
                    Select Case xmlr.NodeType
                        Case Xml.XmlNodeType.Element
                            Select Case xmlr.Name
                                Case "Site"
                                    If Variables.Option_WebzDitor.OpenWebSite = True Then
                                        If xmlr.GetAttribute("title") = Variables.Option_WebzDitor.WebSite Then
                                            Variables.Site_Actuel.Titre = xmlr.GetAttribute("title")
                                            Variables.Site_Actuel.Dossier = xmlr.GetAttribute("path")
                                            Variables.Site_Actuel.Adresse = xmlr.GetAttribute("adress")
                                            Variables.Site_Actuel.Hote = xmlr.GetAttribute("host")
                                            Variables.Site_Actuel.NomUtilisateur = xmlr.GetAttribute("user")
                                            Variables.Site_Actuel.Password = xmlr.GetAttribute("pass")
                                        End If
                                    End If
                            End Select
                    End Select
                Loop
                Finally
                xmlr.Close()
                End Try
            End If
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\site.xml") = True Then
                ' Second pass: the combo box is cleared and refilled with every site title, in
                ' file order.
                Explorateur_de_Fichiers.ComboBox1.Items.Clear()
                ' Initialise le lecteur XML.
                Dim xmlr As New Xml.XmlTextReader(Application.StartupPath & "\config\site.xml")
                Dim NomSite As String

                ' Analyse le document XML.
                Try
                Do While xmlr.Read()
                    Select Case xmlr.NodeType
                        Case Xml.XmlNodeType.Element
                            ' Traitement des noeuds d'éléments.
                            Select Case xmlr.Name
                                Case "Site"
                                    NomSite = xmlr.GetAttribute("title")
                                    Explorateur_de_Fichiers.ComboBox1.Items.Add(NomSite)
                            End Select
                    End Select
                Loop
                Finally
                xmlr.Close()
                End Try
            End If
            ' A separator and the Variables.LANGUAGEs.Val5 text always follow the site titles,
            ' even when site.xml lists no site.
            Explorateur_de_Fichiers.ComboBox1.Items.Add("---------------")
            Explorateur_de_Fichiers.ComboBox1.Items.Add(Variables.LANGUAGEs.Val5)
            ' Selects the entry equal to the current site's title, expands the explorer tree to
            ' its folder and switches to TabPage2. When nothing matches, the combo box keeps no
            ' selection and the tree is left as it is.
            For x = 0 To Explorateur_de_Fichiers.ComboBox1.Items.Count - 1
                If Explorateur_de_Fichiers.ComboBox1.Items.Item(x) = Variables.Site_Actuel.Titre Then
                    Explorateur_de_Fichiers.ComboBox1.SelectedIndex = x
                    Explorateur_de_Fichiers.ExpTree2.ExpandANode(Variables.Site_Actuel.Dossier)
                    Explorateur_de_Fichiers.TabControl1.SelectedTab = Explorateur_de_Fichiers.TabPage2
                End If
            Next
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Ouverture de la page de démarrage"
            SplashScreen1.ProgressBar1.Value = 85
            '--------------------------------------------------------------
            'Ouvrir page de demarrage
            If Variables.Option_WebzDitor.StartPage = True Then
                ' The start page is created and docked only when the StartPage option is on.
                Dim page As New doc_PageDemarrage
                page.Show(DockPanel)
            End If
            '------------------------------------------
            '------------------------------------------
            'Suppression cache
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Suppressions des caches"
            SplashScreen1.ProgressBar1.Value = 90
            '--------------------------------------------------------------
            If IO.Directory.Exists(Application.StartupPath & "\temp") = True Then _
                My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "\temp", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            ' The test just before this removes the whole temp tree, including the files the
            ' recovery dialog listed. Recreating temp and temp\edit then leaves both folders
            ' present and empty for the session.
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp")
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit")
            '-SplashScreen-------------------------------------------------
            SplashScreen1.Label5.Text = "Etat : Terminé !"
            SplashScreen1.ProgressBar1.Value = 100
            '--------------------------------------------------------------
            SplashScreen1.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Builds Tools › External tools from the files of config\tools (each file's name is the
    ''' caption, its text the program's path). Form1_Load and the closing of Modifier_outils_externes
    ''' call it; the tools listed before are removed first, the edit item stays.
    ''' </summary>
    Public Sub Charger_Outils_Externes()
        ' Removing at index 1 until one item remains clears the tool entries from earlier calls,
        ' so calling this again rebuilds the list without duplicates.
        Do While OutilsExternesToolStripMenuItem.DropDownItems.Count > 1
            OutilsExternesToolStripMenuItem.DropDownItems.RemoveAt(1)
        Loop
        ' The folder is created if absent, because GetFiles throws for a missing directory.
        My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\config\tools")
        For Each File_Tools As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\config\tools")
            Dim File_Tools_Separate() = File_Tools.Split("\"c, "/"c)
            ' The whole file text is used as the program path. It is shown as the tooltip and is
            ' what the click handler gets back through that tooltip.
            Dim File_Tools_Path = System.IO.File.ReadAllText(File_Tools)
            'Ajout Icone
            Dim MenuTool As New ToolStripMenuItem
            ' The last segment after "\" (or "/", as Mono gives the path) is the file name, so
            ' "...\config\tools\Editor" gives "Editor".
            MenuTool.Text = File_Tools_Separate(File_Tools_Separate.Length - 1)
            MenuTool.ToolTipText = File_Tools_Path
            ' An icon is looked for only when that text names an existing file; otherwise the item
            ' has a caption but no image.
            If IO.File.Exists(MenuTool.ToolTipText) Then
                'Liste Image
                Dim listeic As New ImageList
                listeic.Images.Clear()
                listeic.ImageSize = New Size(32, 32)
                listeic.ColorDepth = ColorDepth.Depth32Bit
                Dim hIcon As IntPtr = IntPtr.Zero
                Try
                    ' With index -1, the Win32 ExtractIcon returns the number of icons in the file
                    ' rather than an icon handle.
                    hIcon = ExtractIcon(Handle, MenuTool.ToolTipText, -1)
                Catch ex As DllNotFoundException
                    ' No shell32 outside Windows (Mono): the tool is listed without an icon.
                End Try
                ' Zero means the file holds no icons, so the item keeps no image.
                If hIcon.ToInt32 <> 0 Then
                    ' Get its number of icons.
                    Dim num_icons As Int32 = hIcon.ToInt32
                    ' Extract each icon from the EXE file.
                    Dim i As Integer
                    ' Icon indexes are zero-based, hence i - 1. For example, a count of 3 extracts
                    ' icons 0, 1 and 2, and the menu image is always the first one added.
                    For i = 1 To num_icons
                        hIcon = ExtractIcon(Handle, MenuTool.ToolTipText, i - 1)
                        ' Add this icon to ImageList1.
                        listeic.Images.Add(i, Icon.FromHandle(hIcon))
                        'Attribuer image
                        MenuTool.Image = listeic.Images(0)
                    Next i
                End If
            End If
            ' Every tool item, with or without an icon, is wired to Ouvrir_Outil_Externe_Click.
            AddHandler MenuTool.Click, New System.EventHandler(AddressOf Ouvrir_Outil_Externe_Click)
            OutilsExternesToolStripMenuItem.DropDownItems.Add(MenuTool)
        Next
    End Sub

    ''' <summary>
    ''' Saves the session state in an order where each step relies on the config files being
    ''' writable. Any exception is shown by Deboguer and does not cancel the closing.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '----------------------------
            'Enregistrement de l'option
            '----------------------------
            Class_Option.Enregistrer_Option()
            '----------------------------
            'Effacer page démarrage
            '----------------------------
            Dim path_options_start As String = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "iso-8859-1" & Chr(34) & " ?>" & System.Environment.NewLine & "<Root>" & System.Environment.NewLine & "</Root>"
            ' recent.xml is overwritten, not appended, with an empty Root document, so entries
            ' from the previous session do not add up.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\config\recent.xml", path_options_start, False)
            '-----------------------------
            'Sauvegarde recent File
            '-----------------------------
            Dim fichierDom As New System.Xml.XmlDocument
            ' The file is loaded back so that DocumentElement is that Root, and the new Recent
            ' elements are appended under it.
            fichierDom.Load(Application.StartupPath & "\config\recent.xml")
            ' Traitement des noeuds d'éléments.
            Dim fichierNode As System.Xml.XmlNodeList
            fichierNode = fichierDom.GetElementsByTagName("Root")
            ' Menu items 0 and 1 are never written. For example, with five items, indexes 2, 3 and
            ' 4 become Recent elements, carrying each caption as title and each tooltip as path,
            ' the same attributes Form1_Load reads.
            For x = 2 To RécentToolStripMenuItem.DropDownItems.Count - 1
                Dim fileElmt As System.Xml.XmlElement
                fileElmt = fichierDom.CreateElement("Recent")
                fileElmt.SetAttribute("title", RécentToolStripMenuItem.DropDownItems.Item(x).Text)
                fileElmt.SetAttribute("path", RécentToolStripMenuItem.DropDownItems.Item(x).ToolTipText)
                fichierDom.DocumentElement.AppendChild(fileElmt)
            Next
            ' Saving replaces the file written at the start of this step with the completed list.
            fichierDom.Save(Application.StartupPath & "\config\recent.xml")
            '-----------------------------
            'Sauvegarde fenetre
            '-----------------------------
            Class_Option.Enregistrer_Fenetre()
            '-----------------------------
            'Enregistrement des panels
            '-----------------------------
            For Each i As WeifenLuo.WinFormsUI.DockContent In DockPanel.Contents
                ' The first matching type decides which pane file a content is saved to, and
                ' contents of any other type (such as documents) are not saved. These names must
                ' stay identical to the ones Form1_Load checks for each panel.
                If TypeOf i Is box_CSS Then
                    Class_Option.Enregistrer_Panel(i, "pane_CSS.xml")
                ElseIf TypeOf i Is box_Explorateur_Fichier Then
                    Class_Option.Enregistrer_Panel(i, "pane_Explorer.xml")
                ElseIf TypeOf i Is box_Insertion Then
                    Class_Option.Enregistrer_Panel(i, "pane_Insert.xml")
                ElseIf TypeOf i Is box_Inspecteur Then
                    Class_Option.Enregistrer_Panel(i, "pane_Inspector.xml")
                ElseIf TypeOf i Is box_PressePapier Then
                    Class_Option.Enregistrer_Panel(i, "pane_Clipboard.xml")
                ElseIf TypeOf i Is box_Rechercher_Remplacer Then
                    Class_Option.Enregistrer_Panel(i, "pane_Search.xml")
                ElseIf TypeOf i Is box_Validation Then
                    Class_Option.Enregistrer_Panel(i, "pane_Validator.xml")
                End If
            Next
        Catch ex As Exception
            ' Reports the failure. Steps after the one that threw, for example panel saving after
            ' a recent-list error, are skipped.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the split button and both Document menu items. It opens the new-document
    ''' dialog modally.
    ''' </summary>
    Public Sub DocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick, DocumentToolStripMenuItem.Click, DocumentToolStripMenuItem1.Click
        Try
            Nouveau_Document.ShowDialog()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Three menu items share this handler, which opens the new-site dialog modally.
    ''' </summary>
    Public Sub SiteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauSiteToolStripMenuItem.Click, SiteToolStripMenuItem1.Click, SiteToolStripMenuItem2.Click
        Try
            Nouveau_Site.ShowDialog()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the menu item and the toolbar button.
    ''' </summary>
    Public Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem.Click, ToolStripButton1.Click
        Try
            If Ouvrir_Document_OpenFileDialog.ShowDialog() = DialogResult.OK Then
                ' FileNames (full paths) and SafeFileNames (names only) are passed as parallel
                ' arrays of equal length, one pair per chosen file, matching what
                ' Ouvrir_Un_Fichier_Recent_Click builds.
                Ouvrir_Document(Ouvrir_Document_OpenFileDialog.FileNames, Ouvrir_Document_OpenFileDialog.SafeFileNames)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' sender is typed as Object, so ToolTipText and Text are resolved at run time through late
    ''' binding. The tooltip holds the path and the caption the display name, as set when the recent
    ''' menu was loaded.
    ''' </summary>
    Public Sub Ouvrir_Un_Fichier_Recent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A recent entry whose file no longer exists is ignored silently, and its menu item
            ' stays.
            If System.IO.File.Exists(sender.ToolTipText) = True Then
                Dim file() As String = New String() {}
                Dim filesafe() As String = New String() {}
                ' Each ReDim Preserve grows an empty array to a single element (index 0), so each
                ' array holds exactly one entry before the call to Ouvrir_Document.
                ReDim Preserve file(file.Length)
                ReDim Preserve filesafe(filesafe.Length)
                file(file.Length - 1) = sender.ToolTipText
                filesafe(filesafe.Length - 1) = sender.Text
                Ouvrir_Document(file, filesafe)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
