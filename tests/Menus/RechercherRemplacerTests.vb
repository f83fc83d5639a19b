Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Menus

    ''' <summary>The find and replace panel (Edition › Rechercher et remplacer) on the active document.</summary>
    Public Class RechercherRemplacerTests
        Inherits Programme

        ''' <summary>
        ''' The CSS editor is one of the seven types the panel accepts, so the tests reach the same
        ''' search code as any editor.
        ''' </summary>
        Private Document As doc_Editeur_CSS

        ''' <summary>A style sheet holding Texte is open, and the panel searches for Cherche.</summary>
        Private Sub Preparer(ByVal Texte As String, ByVal Cherche As String, Optional ByVal Remplace As String = "")
            ' The panel keeps POSITION and Remplacer between clicks, so each test opens its own
            ' document before typing the search and replacement texts.
            Document = Ouvrir(Fichier("a.css", Texte))
            Fenetre.RechercherEtRemplacerToolStripMenuItem.PerformClick()
            Fenetre.Rechercher_Remplacer.TextBox1.Text = Cherche
            Fenetre.Rechercher_Remplacer.TextBox2.Text = Remplace
        End Sub

        <Fact>
        Public Sub Rechercher_et_remplacer_remontre_le_panneau_cache_a_sa_place_et_coche_Affichage()
            ' The dock state is read before the click at the next line so the assertion can
            ' compare the panel's place after it is shown again.
            Dim Place As WeifenLuo.WinFormsUI.DockState = Fenetre.Rechercher_Remplacer.DockState
            Fenetre.RechercherRemplacerToolStripMenuItem.PerformClick()

            Fenetre.RechercherEtRemplacerToolStripMenuItem.PerformClick()

            Assert.Equal(Place, Fenetre.Rechercher_Remplacer.DockState)
            Assert.True(Fenetre.RechercherRemplacerToolStripMenuItem.Checked)
        End Sub

        <Fact>
        Public Sub Recherche_suivant_selectionne_chaque_occurrence_sans_tenir_compte_de_la_casse()
            ' The search is lowered, so "a" matches index 0 first, then, scanning on from POSITION
            ' 1, the capital "A" at index 4, which the selection keeps in its original case.
            Preparer("a b A c", "a")

            Fenetre.Rechercher_Remplacer.ToolStripButton1.PerformClick()
            Dim Premiere As Integer = Document.CodeEditorControl1.Selection.SelStart
            Fenetre.Rechercher_Remplacer.ToolStripButton1.PerformClick()

            Assert.Equal(0, Premiere)
            Assert.Equal(4, Document.CodeEditorControl1.Selection.SelStart)
            Assert.Equal("A", Document.CodeEditorControl1.Selection.Text)
        End Sub

        <Fact>
        Public Sub Une_recherche_qui_ne_trouve_rien_dit_que_la_recherche_est_terminee()
            Preparer("a b A c", "zz")
            Dim Messages As New List(Of String)
            Quand_Message(DialogResult.OK, Messages)

            Fenetre.Rechercher_Remplacer.ToolStripButton1.PerformClick()

            ' The scan reaches the last index without a match, so the end message appears once and
            ' POSITION goes back to 0.
            Assert.Equal({"La recherche est terminé"}, Messages)
            ' The selection was cleared before the text was read, so nothing stays selected.
            Assert.Equal(0, Document.CodeEditorControl1.Selection.SelLength)
        End Sub

        <Fact>
        Public Sub Remplacer_trouve_puis_remplace_l_occurrence_trouvee_et_cherche_apres_le_remplacement()
            ' Click one selects 0–5 and sets POSITION to 5; click two writes "c" and sets POSITION
            ' to 5 + 1 − 5 = 1; click three finds "chien" at index 2 of "c chienx".
            Preparer("chien chienx", "chien", "c")

            Fenetre.Rechercher_Remplacer.ToolStripButton2.PerformClick()
            Dim Trouve As String = Document.CodeEditorControl1.Selection.Text
            Fenetre.Rechercher_Remplacer.ToolStripButton2.PerformClick()
            Dim Texte As String = Document.CodeEditorControl1.Document.Text
            Fenetre.Rechercher_Remplacer.ToolStripButton2.PerformClick()

            Assert.Equal("chien", Trouve)
            Assert.Equal("c chienx", Texte)
            Assert.Equal(2, Document.CodeEditorControl1.Selection.SelStart)
            Assert.Equal("chien", Document.CodeEditorControl1.Selection.Text)
        End Sub

        <Fact>
        Public Sub Remplacer_sans_occurrence_n_ecrit_rien()
            Preparer("a b A c", "zz", "x")
            ' Both clicks search and reach the end, so Remplacer stays False and two end messages
            ' are answered.
            Quand_Message(DialogResult.OK)
            Quand_Message(DialogResult.OK)

            Fenetre.Rechercher_Remplacer.ToolStripButton2.PerformClick()
            Fenetre.Rechercher_Remplacer.ToolStripButton2.PerformClick()

            Assert.Equal("a b A c", Document.CodeEditorControl1.Document.Text)
        End Sub

        ''' <summary>
        ''' For "aa", each "b" keeps the length, so POSITION goes 1 then 2 and the third search
        ''' ends. An empty search text ends at once and writes nothing.
        ''' </summary>
        <Theory>
        <InlineData("chien chienx chienx", "chien", "c", "c cx cx")>
        <InlineData("aa", "a", "b", "bb")>
        <InlineData("a b", "", "x", "a b")>
        Public Sub Remplacer_tout_remplace_chaque_occurrence(ByVal Texte As String, ByVal Cherche As String, ByVal Remplace As String, ByVal Attendu As String)
            Preparer(Texte, Cherche, Remplace)
            Quand_Message(DialogResult.OK)

            Fenetre.Rechercher_Remplacer.ToolStripButton3.PerformClick()

            Assert.Equal(Attendu, Document.CodeEditorControl1.Document.Text)
        End Sub

    End Class

End Namespace
