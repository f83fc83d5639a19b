Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Menus

    ''' <summary>
    ''' What writes into the active page from outside its editor: the Format menu, the Insertion
    ''' panel's tool box and the clipboard history panel.
    ''' </summary>
    Public Class InsertionTests
        Inherits Programme

        ''' <summary>
        ''' Every call writes the same a.html, so each test opens one HTML page, empty unless given
        ''' text.
        ''' </summary>
        Private Function Page(Optional ByVal Texte As String = "") As doc_Editeur_HTML
            Return Ouvrir(Fichier("a.html", Texte))
        End Function

        <Theory>
        <InlineData("ParagrapheToolStripMenuItem1", "<p></p>")>
        <InlineData("CentréToolStripMenuItem1", "<div align=""center"">")>
        <InlineData("ListeNumérotéToolStripMenuItem", "<ol></ol>")>
        <InlineData("ArialHelveticaSansserifToolStripMenuItem", "<font face=""Arial, Helvetica, sans-serif""></font>")>
        <InlineData("GrasToolStripMenuItem", "<strong></strong>")>
        <InlineData("ToolStripMenuItem2", "<font size=""1""></font>")>
        Public Sub Le_menu_Format_ecrit_son_element_dans_la_page(ByVal Commande As String, ByVal Element As String)
            Dim Document As doc_Editeur_HTML = Page()

            ' The Format item is fetched as a non-public instance property by name; the page
            ' starts empty, so its whole text must equal the element written.
            CType(GetType(Form1).GetProperty(Commande, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenetre), ToolStripMenuItem).PerformClick()

            Assert.Equal(Element, Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Format_Couleur_ecrit_la_couleur_choisie()
            Dim Document As doc_Editeur_HTML = Page()
            ' 255, 0, 128 become #FF0080: 255 is FF, 0 is 00 and 128 is 80 in hex.
            Fenetre.ColorDialog1.Color = Color.FromArgb(255, 0, 128)
            ' The color dialog is confirmed by clicking its private OK button, so the color set
            ' just before is the one accepted.
            Quand_Dialogue(Fenetre.ColorDialog1, Sub(d, f) CType(Champ_Prive(d, "okButton"), Button).PerformClick())

            Fenetre.CouleurToolStripMenuItem1.PerformClick()

            Assert.Equal("<font color=""#FF0080""></font>", Document.CodeEditorControl1.Document.Text)
        End Sub

        ''' <summary>"|" stands for a line break; a head holding only one gets the link there alone, whatever the tags' case.</summary>
        <Theory>
        <InlineData("<html><head><title>t</title></head><body></body></html>", "<html><head><title>t</title><link href=""style.css"" rel=""stylesheet"" type=""text/css"" />|</head><body></body></html>")>
        <InlineData("<HTML><HEAD>|</HEAD><BODY>|</BODY></HTML>", "<HTML><HEAD>|<link href=""style.css"" rel=""stylesheet"" type=""text/css"" />|</HEAD><BODY>|</BODY></HTML>")>
        Public Sub Attacher_une_feuille_de_style_ajoute_son_lien_dans_head(ByVal Texte As String, ByVal Attendu As String)
            ' "|" in the test data becomes the platform line break before the page is written.
            Dim Document As doc_Editeur_HTML = Page(Texte.Replace("|", Environment.NewLine))
            Dim Feuille As String = Fichier("style.css", "p { }")
            ' The sheet is written beside a.html, and the open dialog answers with its path.
            Quand_Dialogue_Fichier(Fenetre.Attacher_CSS_OpenFileDialog, Feuille)

            Fenetre.AttacherUneFeuilleDeStyleToolStripMenuItem.PerformClick()

            ' The sheet lies beside the page, so the link is relative.
            Assert.Equal(Attendu.Replace("|", Environment.NewLine), Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Un_double_clic_dans_la_boite_a_outils_ecrit_son_element()
            Dim Document As doc_Editeur_HTML = Page()
            Dim Outils As TreeView = Fenetre.Insertions.ToolBox1
            ' Find searches all levels by the key "Gras"; Single fails unless exactly one node has
            ' it.
            Dim Gras As TreeNode = Outils.Nodes.Find("Gras", True).Single()
            Outils.SelectedNode = Gras

            ' The protected OnNodeMouseDoubleClick is called with two clicks at the node's
            ' position, as a real double-click would raise it.
            GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Outils, {New TreeNodeMouseClickEventArgs(Gras, MouseButtons.Left, 2, Gras.Bounds.X, Gras.Bounds.Y)})

            Assert.Equal("<strong></strong>", Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Un_double_clic_sur_une_entree_JavaScript_ecrit_son_texte_dans_le_script()
            Dim Document As doc_Editeur_JavaScript = Ouvrir(Fichier("a.js", ""))
            Dim Outils As TreeView = Fenetre.Insertions.ToolBox1
            Dim Maths As TreeNode = Outils.Nodes("Maths")
            ' The category node is double-clicked first, then its Math.PI child; only the child's
            ' text may end up in the script.
            For Each Noeud As TreeNode In {Maths, Maths.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Math.PI")}
                Outils.SelectedNode = Noeud
                GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Outils, {New TreeNodeMouseClickEventArgs(Noeud, MouseButtons.Left, 2, 0, 0)})
            Next

            Assert.Equal("Math.PI", Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Un_texte_copie_entre_dans_le_presse_papier_et_s_insere_dans_la_page()
            ' A fresh GUID makes the copied text unique, so it cannot be mistaken for an older
            ' entry in the clipboard history.
            Dim Copie As String = "copie " & Guid.NewGuid().ToString("N")
            Dim Source As doc_Editeur_CSS = Ouvrir(Fichier("a.css", Copie))
            Source.CodeEditorControl1.Selection.SelectAll()
            Fenetre.CopierToolStripMenuItem.PerformClick()
            Dim Historique As ListView = Fenetre.Presse_Papier.ListView1
            ' The history may show the copy only later, so the test waits until an item with that
            ' text appears.
            Attendre(Function() Historique.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = Copie))
            ' The HTML page is opened after the copy so that it is the active document when the
            ' history entry is inserted.
            Dim Document As doc_Editeur_HTML = Page()

            Historique.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = Copie).Selected = True
            ' The selected history entry is written into the active page, which was empty, so its
            ' text must equal the copy.
            Fenetre.Presse_Papier.ToolStripButton2.PerformClick()

            Assert.Equal(Copie, Document.CodeEditorControl1.Document.Text)
        End Sub

    End Class

End Namespace
