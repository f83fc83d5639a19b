Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Panneaux

    ''' <summary>
    ''' The CSS panel (box_CSS) with the add-rule dialog (box_CSS_Aouter_Classe), and the error list
    ''' panel (box_Validation) run by the five commands of the Page menu, on files of the test's
    ''' folder opened as the program opens them.
    ''' </summary>
    Public Class PanneauxTests
        Inherits Menus.Programme

        ''' <summary>
        ''' Opens files of the test's folder as the program does, then checks what the CSS panel,
        ''' the Inspector and the error list panel show. The tree and the active document change
        ''' only after the program handles later events, so tests poll with Attendre until Groupe
        ''' shows the expected selectors. The helpers Groupe, Valeur_Inspecteur and Lignes turn the
        ''' panels into plain strings. Page builds one page whose faults four tests share.
        ''' Activer_Comme_Un_Gestionnaire_De_Fenetres uses Xlib to make the main window active. NL
        ''' builds both the files and the expected texts, so they match the line ends the program
        ''' writes.
        ''' </summary>
        Private Shared ReadOnly NL As String = Environment.NewLine

        ''' <summary>The selectors of one group of the CSS panel's tree, comma separated.</summary>
        Private Function Groupe(ByVal Index As Integer) As String
            ' The tree's top nodes are groups and their children are selectors. In these tests
            ' group 0 holds tags, 1 classes and 2 ids, so p, .note and #menu land in 0, 1 and 2.
            ' An empty group gives ""; a missing group throws.
            Return String.Join(",", Fenetre.CSSs.TreeView1.Nodes(Index).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        End Function

        ''' <summary>
        ''' Looks up the Inspector row by property name, one row at a time. Returns Nothing when no
        ''' row matches, as when a group node is selected.
        ''' </summary>
        Private Function Valeur_Inspecteur(ByVal Nom As String) As Object
            Dim Grille = Fenetre.Inspecteurs.PropertyGrids1
            For i As Integer = 0 To Grille.Item.Count - 1
                If Grille.Item(i).Name = Nom Then Return Grille.Item(i).Value
            Next
            Return Nothing
        End Function

        ''' <summary>The rows of a list, each as its cells joined by "|".</summary>
        Private Shared Function Lignes(ByVal Liste As ListView) As String()
            ' A validation row reads "1|4|Balise non fermée|<b>": number, line, message and item.
            Return Liste.Items.Cast(Of ListViewItem).Select(Function(l) String.Join("|", l.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
        End Function

        <Fact>
        Public Sub L_arbre_des_regles_et_l_inspecteur_suivent_la_feuille_de_style_active()
            Dim A As doc_Editeur_CSS = CType(Ouvrir(Fichier("a.css", "p { color: red; }" & NL & ".note { color: blue; }" & NL & "#menu { width: 10px; }")), doc_Editeur_CSS)
            Ouvrir(Fichier("b.css", "h1 { color: green; }"))
            ' b.css, opened last, is active: the tree shows only its h1 and leaves the class and
            ' id groups empty.
            Attendre(Function() Groupe(0) = "h1")
            Assert.Equal({"h1", "", ""}, {Groupe(0), Groupe(1), Groupe(2)})

            ' Back to the first sheet, as its tab does.
            A.Activate()
            Attendre(Function() Groupe(1) = ".note")
            Assert.Equal({"p", ".note", "#menu"}, {Groupe(0), Groupe(1), Groupe(2)})

            ' A rule shows its properties in the Inspector; a group clears it.
            Fenetre.CSSs.TreeView1.SelectedNode = Fenetre.CSSs.TreeView1.Nodes(1).Nodes(0)
            Application.DoEvents()
            Assert.Equal("blue", Valeur_Inspecteur("color"))
            Fenetre.CSSs.TreeView1.SelectedNode = Fenetre.CSSs.TreeView1.Nodes(2)
            Application.DoEvents()
            Assert.Equal(0, Fenetre.Inspecteurs.PropertyGrids1.Item.Count)

            ' The panel's refresh reads the sheet again.
            A.CodeEditorControl1.Document.Text &= NL & "em { color: gray; }"
            Fenetre.CSSs.ToolStripButton1.PerformClick()
            Attendre(Function() Groupe(0) = "p,em")
            Assert.Equal("p,em", Groupe(0))
        End Sub

        <DllImport("libX11")>
        Private Shared Function XOpenDisplay(ByVal Nom As IntPtr) As IntPtr
        End Function
        <DllImport("libX11")>
        Private Shared Function XDefaultRootWindow(ByVal Affichage As IntPtr) As IntPtr
        End Function
        <DllImport("libX11")>
        Private Shared Function XInternAtom(ByVal Affichage As IntPtr, ByVal Nom As String, ByVal Existant As Boolean) As IntPtr
        End Function
        <DllImport("libX11")>
        Private Shared Function XChangeProperty(ByVal Affichage As IntPtr, ByVal Fenetre As IntPtr, ByVal Propriete As IntPtr, ByVal Type As IntPtr, ByVal Format As Integer, ByVal Mode As Integer, ByVal Donnees As IntPtr(), ByVal Nombre As Integer) As Integer
        End Function
        <DllImport("libX11")>
        Private Shared Function XCloseDisplay(ByVal Affichage As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' Makes the main window the active one, as a window manager does: it names it in the root
        ''' window's _NET_ACTIVE_WINDOW (type WINDOW), which Mono follows. Xvfb alone leaves none active.
        ''' </summary>
        Private Sub Activer_Comme_Un_Gestionnaire_De_Fenetres()
            Dim Affichage As IntPtr = XOpenDisplay(IntPtr.Zero)
            ' Sets the root window's _NET_ACTIVE_WINDOW to one 32-bit item, the main window's
            ' handle; mode 0 replaces any value. Closing the display right after flushes the
            ' request.
            XChangeProperty(Affichage, XDefaultRootWindow(Affichage), XInternAtom(Affichage, "_NET_ACTIVE_WINDOW", False), New IntPtr(33), 32, 0, {Fenetre.Handle}, 1)
            XCloseDisplay(Affichage)
            ' Mono takes the property change in later, so the active form is polled for before the
            ' assertion.
            Attendre(Function() Form.ActiveForm Is Fenetre)
            Assert.Same(Fenetre, Form.ActiveForm)
        End Sub

        <Fact>
        Public Sub Le_document_choisi_par_son_onglet_ou_laisse_par_la_fermeture_d_un_autre_mene_les_panneaux_et_les_menus()
            ' Done before any document opens, so the documents open in a main window that is
            ' active, as on a desktop.
            Activer_Comme_Un_Gestionnaire_De_Fenetres()
            Dim A As doc_Editeur_CSS = CType(Ouvrir(Fichier("a.css", "p { color: red; }")), doc_Editeur_CSS)
            Dim B As doc_Editeur_HTML = CType(Ouvrir(Fichier("b.html", "<p>Bonjour</p>")), doc_Editeur_HTML)
            ' The page, opened last, is active, and an HTML page leaves the CSS panel disabled.
            Assert.False(Fenetre.CSSs.Enabled)
            ' The handlers are added only now, so the counts hold just the activations that
            ' follow.
            Dim Activations_A As Integer = 0, Activations_B As Integer = 0
            AddHandler A.Activated, Sub() Activations_A += 1
            AddHandler B.Activated, Sub() Activations_B += 1

            ' The sheet's tab: the CSS panel shows its rules, the page's menus go.
            A.Activate()
            Attendre(Function() Groupe(0) = "p")
            ' Activating through the tab must raise Activated exactly once.
            Assert.Equal(1, Activations_A)
            Assert.True(Fenetre.CSSs.Enabled)
            Assert.Equal("p", Groupe(0))
            Assert.False(Fenetre.PageToolStripMenuItem.Visible)

            ' Closing the sheet leaves the page active: its menus come back, the CSS panel empties.
            A.Close()
            ' Closing the sheet activates the page without any call. The wait ends at its first
            ' Activated, and the check then requires exactly one.
            Attendre(Function() Activations_B > 0)
            Assert.Equal(1, Activations_B)
            Assert.Same(B, Fenetre.ActiveMdiChild)
            Assert.False(Fenetre.CSSs.Enabled)
            Assert.Equal("", Groupe(0))
            Assert.True(Fenetre.PageToolStripMenuItem.Visible)
        End Sub

        ''' <summary>The next add-rule dialog gets this tag, name and kind, then OK.</summary>
        Private Sub Remplir_Regle(ByVal Balise As String, ByVal Nom As String, ByVal Identifiant As Boolean)
            ' Registered before the click that opens the dialog. Both radio buttons are set, so
            ' the kind never depends on the dialog's default: RadioButton1 for a class,
            ' RadioButton2 for an id.
            Quand(Of box_CSS_Aouter_Classe)(Sub(f)
                                                 f.ComboBox1.Text = Balise
                                                 f.TextBox1.Text = Nom
                                                 f.RadioButton1.Checked = Not Identifiant
                                                 f.RadioButton2.Checked = Identifiant
                                                 f.OK_Button.PerformClick()
                                             End Sub)
        End Sub

        <Fact>
        Public Sub Ajouter_une_regle_l_ecrit_a_la_fin_de_la_feuille_et_dans_l_arbre()
            Dim Doc As doc_Editeur_CSS = CType(Ouvrir(Fichier("a.css", "p { color: red; }")), doc_Editeur_CSS)
            Attendre(Function() Groupe(0) = "p")

            ' From the panel's button: a class of a tag.
            Remplir_Regle("h2", "titre", False)
            ' The rule is appended after a blank line, with an empty line inside the braces and a
            ' final line end. Tag h2 and name titre give h2.titre, filed among the classes.
            Fenetre.CSSs.ToolStripButton2.PerformClick()
            Attendre(Function() Groupe(1) = "h2.titre")
            Assert.Equal("p { color: red; }" & NL & NL & "h2.titre {" & NL & NL & "}" & NL, Doc.CodeEditorControl1.Document.Text)

            ' From the Insertion menu: an id alone.
            Remplir_Regle("", "menu", True)
            ' With no tag the id is written alone, as #menu, and lands in the id group; the text
            ' keeps the same layout.
            Fenetre.RègleToolStripMenuItem.PerformClick()
            Attendre(Function() Groupe(2) = "#menu")
            Assert.Equal({"p", "h2.titre", "#menu"}, {Groupe(0), Groupe(1), Groupe(2)})
            Assert.EndsWith("}" & NL & NL & "#menu {" & NL & NL & "}" & NL, Doc.CodeEditorControl1.Document.Text)
        End Sub

        ''' <summary>
        ''' A page beside a style sheet (100 bytes), an image and another page, with a tag left open
        ''' (line 4), a missing image (line 5), and a dead link (line 6) among a good and a web one.
        ''' </summary>
        Private Function Page() As doc_Editeur_HTML
            ' A real 4×4 PNG, so logo.png exists with a size that the listing and load time tests
            ' read back from disk.
            Using Image As New System.Drawing.Bitmap(4, 4)
                Image.Save(Path.Combine(Dossier, "logo.png"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
            ' "p { color: red; }" is 17 characters; 83 spaces pad it to the 100 bytes that two
            ' tests expect.
            Fichier("style.css", "p { color: red; }" & New String(" "c, 83))
            Fichier("autre.html", "<html></html>")
            ' The fourth page line leaves <b> open and the fifth loads the missing absente.png.
            ' The sixth links to autre.html, which exists, to perdue.html, which does not, and to
            ' a web address.
            Return CType(Ouvrir(Fichier("page.html", String.Join(NL, {
                "<html>",
                "<head><link rel=""stylesheet"" href=""style.css""></head>",
                "<body>",
                "<p>Bonjour <b>monde</p>",
                "<img src=""logo.png""><img src=""absente.png"">",
                "<a href=""autre.html"">ok</a> <a href=""perdue.html#haut"">mort</a> <a href=""http://example.org/"">web</a>",
                "</body>",
                "</html>"}))), doc_Editeur_HTML)
        End Function

        <Fact>
        Public Sub Valider_le_document_signale_la_balise_non_fermee_et_l_image_absente()
            Page()
            Fenetre.ValiderLeDocumentToolStripMenuItem.PerformClick()
            Assert.Same(Fenetre.Liste_Erreurs.tabPage1, Fenetre.Liste_Erreurs.YaTabControl1.SelectedTab)
            ' Validation switches the error list to its first tab; each fault gives number, page
            ' line, message and the item at fault.
            Assert.Equal({"1|4|Balise non fermée|<b>", "2|5|Fichier introuvable|absente.png"}, Lignes(Fenetre.Liste_Erreurs.ListView1))

            ' Once mended, nothing is left to report.
            Dim Doc As doc_Editeur_HTML = CType(Fenetre.ActiveMdiChild, doc_Editeur_HTML)
            ' Removing <b> and pointing the second image at logo.png mends both faults. The second
            ' run shows a single row that holds only its message.
            Doc.CodeEditorControl1.Document.Text = Doc.CodeEditorControl1.Document.Text.Replace("<b>", "").Replace("absente", "logo")
            Fenetre.ValiderLeDocumentToolStripMenuItem.PerformClick()
            Assert.Equal({"||Aucune erreur n'a été trouvée.|"}, Lignes(Fenetre.Liste_Erreurs.ListView1))
        End Sub

        <Fact>
        Public Sub Nettoyer_le_document_enleve_les_espaces_de_fin_de_ligne_et_les_balises_vides()
            Dim Doc As doc_Editeur_HTML = CType(Ouvrir(Fichier("page.html", "<p>Un <i></i>texte   " & NL & "<span><b></b></span>fin" & vbTab & NL & "<td></td>")), doc_Editeur_HTML)
            Fenetre.NettoyerLeDocumentToolStripMenuItem.PerformClick()
            ' The empty <i></i> goes, as does <b></b> and then the <span> it leaves empty.
            ' Trailing spaces and the tab go too, while the empty <td></td> stays.
            Assert.Equal("<p>Un texte" & NL & "fin" & NL & "<td></td>", Doc.CodeEditorControl1.Document.Text)
            Assert.Equal({"||Le document a été nettoyé.|"}, Lignes(Fenetre.Liste_Erreurs.ListView1))
        End Sub

        <Fact>
        Public Sub Lister_les_fichiers_donne_la_page_et_ce_qu_elle_charge_avec_leur_taille()
            Dim Doc As doc_Editeur_HTML = Page()
            ' The page is counted in UTF-8 bytes of the editor's text. The list holds the page and
            ' what it loads (style sheet, logo, missing image), but not autre.html, which is only
            ' linked.
            Dim Octets_Page As Integer = System.Text.Encoding.UTF8.GetByteCount(Doc.CodeEditorControl1.Document.Text)
            Dim Octets_Image As Long = New FileInfo(Path.Combine(Dossier, "logo.png")).Length
            Fenetre.ListerLesFichiersToolStripMenuItem.PerformClick()
            Dim Liste As ListView = Fenetre.Liste_Erreurs.ListView2
            Assert.Equal({"page.html|" & Octets_Page & " octets", "style.css|100 octets", "logo.png|" & Octets_Image & " octets", "absente.png|Fichier introuvable"}, Lignes(Liste))

            ' The selected image shows in the preview.
            Liste.Items(2).Selected = True
            Application.DoEvents()
            Dim Apercu As Box_Validation_Apercu_Fichier = Fenetre.Liste_Erreurs.Box_Validation_Apercu_Fichier1
            Assert.Equal({"logo.png", Octets_Image & " octets"}, {Apercu.Label3.Text, Apercu.Label4.Text})
            Assert.NotNull(Apercu.PictureBox1.Image)
        End Sub

        <Fact>
        Public Sub Le_temps_de_chargement_vient_de_la_taille_de_la_page_et_de_ses_fichiers()
            Dim Doc As doc_Editeur_HTML = Page()
            ' Total adds the page, the 100-byte style sheet and the logo; the missing image adds
            ' nothing. Each row's seconds are Total × 8 over the speed: 56000 on the first row and
            ' 8192000 on the fourth. So 1000 bytes give 8000 / 56000 = 0.14 s on the first row.
            Dim Total As Long = System.Text.Encoding.UTF8.GetByteCount(Doc.CodeEditorControl1.Document.Text) + 100 + New FileInfo(Path.Combine(Dossier, "logo.png")).Length
            Fenetre.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.PerformClick()
            Dim Liste As ListView = Fenetre.Liste_Erreurs.ListView4
            Assert.Equal("Temps de chargement estimé :", Liste.Columns(1).Text)
            Assert.Equal(4, Liste.Items.Count)
            Assert.Equal("56 Kbit/s|" & Format(Total * 8 / 56000, "0.00") & " secondes", Lignes(Liste)(0))
            Assert.Equal("8 Mbit/s|" & Format(Total * 8 / 8192000, "0.00") & " secondes", Lignes(Liste)(3))
        End Sub

        <Fact>
        Public Sub Verifier_les_liens_donne_les_liens_morts_de_ce_poste()
            Page()
            Fenetre.VérifierLesLiensToolStripMenuItem.PerformClick()
            ' Only perdue.html#haut, on the sixth page line, is reported; autre.html exists and
            ' the web address is not listed.
            Assert.Equal({"perdue.html#haut|6|Lien mort"}, Lignes(Fenetre.Liste_Erreurs.ListView3))
        End Sub

        <Fact>
        Public Sub Une_page_jamais_enregistree_n_a_pas_de_fichier_local()
            ' A file of the program's working folder, which a relative address must not reach.
            Dim Present As String = Path.GetFileName(Directory.GetFiles(Environment.CurrentDirectory)(0))
            ' Present names the first file of the working folder, so that folder must not be
            ' empty. The page is never saved, so a relative src or href must not find that file.
            Quand(Of Nouveau_Document)(Sub(f)
                                           ' A page (HTML), the dialog's first kind.
                                           GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Label1, {EventArgs.Empty})
                                           ' Label1, the HTML kind, is clicked through
                                           ' Control.OnClick by reflection, since a Label has no
                                           ' PerformClick; Button1 then confirms.
                                           f.Button1.PerformClick()
                                       End Sub)
            ' The Document item opens the new-document dialog answered above, leaving the new page
            ' active.
            Fenetre.DocumentToolStripMenuItem.PerformClick()
            Dim Doc As doc_Editeur_HTML = CType(Fenetre.ActiveMdiChild, doc_Editeur_HTML)
            Doc.CodeEditorControl1.Document.Text = "<img src=""" & Present & """><a href=""perdue.html"">mort</a>"

            Fenetre.ListerLesFichiersToolStripMenuItem.PerformClick()
            Fenetre.VérifierLesLiensToolStripMenuItem.PerformClick()

            ' Present is not listed, although it exists in the working folder.
            Assert.Equal(1, Fenetre.Liste_Erreurs.ListView2.Items.Count)
            ' perdue.html is not reported dead either, since an unsaved page has no local folder
            ' to look in.
            Assert.DoesNotContain(Lignes(Fenetre.Liste_Erreurs.ListView3), Function(l) l.Contains("perdue.html"))
        End Sub

    End Class

End Namespace
