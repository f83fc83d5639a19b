Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Menus

    ''' <summary>The file explorer panel (its Fichiers page) on a folder made for the test.</summary>
    Public Class ExplorateurTests
        Inherits Programme

        ''' <summary>
        ''' The explorer panel is taken once from the main window when each test instance is built.
        ''' </summary>
        Private ReadOnly Explorateur As box_Explorateur_Fichier

        ''' <summary>
        ''' xUnit builds a new instance for each test, so each test starts with its own folder
        ''' holding the folder "sous" and the files b.txt and a.css, b.txt written first.
        ''' </summary>
        Public Sub New()
            Explorateur = Fenetre.Explorateur_de_Fichiers
            Directory.CreateDirectory(Path.Combine(Dossier, "sous"))
            Fichier("b.txt", "B")
            Fichier("a.css", "p { }")
        End Sub

        ''' <summary>Opens Chemin in the folder tree, as a click on its node does.</summary>
        Private Sub Parcourir(ByVal Chemin As String)
            ' ExpandANode must report success; the pumped messages let the list on the right fill
            ' before it is read.
            Assert.True(Explorateur.ExpTree1.ExpandANode(Chemin))
            Application.DoEvents()
        End Sub

        Private Function Liste() As String()
            ' Item texts in display order, so tests check sorting as well as content.
            Return Explorateur.lv1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
        End Function

        Private Sub Selectionner(ByVal Nom As String)
            ' The selection is cleared first so that only Nom is selected; Single throws if no
            ' item, or more than one, has that text.
            Explorateur.lv1.SelectedItems.Clear()
            Explorateur.lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = Nom).Selected = True
        End Sub

        <Fact>
        Public Sub Parcourir_un_dossier_liste_ses_dossiers_puis_ses_fichiers()
            Parcourir(Dossier)

            ' Folders come before files, and files are sorted by name, so a.css comes before b.txt
            ' even though b.txt was written first.
            Assert.Equal({"sous", "a.css", "b.txt"}, Liste())
        End Sub

        <Fact>
        Public Sub Ouvrir_un_fichier_le_montre_dans_son_editeur()
            Parcourir(Dossier)
            Selectionner("a.css")

            Explorateur.OuvrirToolStripMenuItem.PerformClick()

            Dim Document As doc_Editeur_CSS = Assert.IsType(Of doc_Editeur_CSS)(Fenetre.ActiveMdiChild)
            Assert.Equal("a.css", Document.TabText)
            Assert.Equal("p { }", Document.CodeEditorControl1.Document.Text)
        End Sub

        <Fact>
        Public Sub Nouveau_dossier_cree_Nouveau_dossier_puis_Nouveau_dossier_2()
            Parcourir(Dossier)

            Explorateur.NouveauToolStripMenuItem.PerformClick()
            ' The second click finds "Nouveau dossier" taken and must pick "Nouveau dossier (2)";
            ' both new folders sort before "sous".
            Explorateur.NouveauToolStripMenuItem.PerformClick()

            Assert.True(Directory.Exists(Path.Combine(Dossier, "Nouveau dossier")))
            Assert.True(Directory.Exists(Path.Combine(Dossier, "Nouveau dossier (2)")))
            Assert.Equal({"Nouveau dossier", "Nouveau dossier (2)", "sous", "a.css", "b.txt"}, Liste())
        End Sub

        <Fact>
        Public Sub Copier_coller_copie_le_fichier_et_prefixe_Copie_de_si_le_nom_est_pris()
            Parcourir(Dossier)
            Selectionner("a.css")
            Explorateur.CopierToolStripMenuItem.PerformClick()
            ' Copying from the root and pasting into "sous" makes the first paste keep the name
            ' a.css.
            Parcourir(Path.Combine(Dossier, "sous"))

            Explorateur.CollerToolStripMenuItem.PerformClick()
            ' The second paste finds a.css taken; the name it gets has a leading space, " Copie de
            ' a.css", as the assertion below spells out.
            Explorateur.CollerToolStripMenuItem.PerformClick()

            Assert.Equal("p { }", File.ReadAllText(Path.Combine(Dossier, "sous", "a.css")))
            Assert.Equal("p { }", File.ReadAllText(Path.Combine(Dossier, "sous", " Copie de a.css")))
        End Sub

        <Fact>
        Public Sub Coller_un_fichier_efface_depuis_la_copie_ne_colle_rien()
            Parcourir(Dossier)
            Selectionner("a.css")
            Explorateur.CopierToolStripMenuItem.PerformClick()
            ' The source is removed after it was copied, so the paste has nothing to read.
            File.Delete(Path.Combine(Dossier, "a.css"))

            ' A paste that kept looking for a free name would stop only when the file came back.
            Using Retour As New Threading.Timer(Sub(x) File.WriteAllText(Path.Combine(Dossier, "a.css"), "p { }"), Nothing, 3000, Threading.Timeout.Infinite)
                ' If the paste returns before three seconds, the timer is disposed unfired and
                ' a.css stays gone; if it loops until the file is rewritten, a.css is back and the
                ' check below fails.
                Explorateur.CollerToolStripMenuItem.PerformClick()
            End Using

            ' Only b.txt may remain: nothing was pasted and a.css was not written back.
            Assert.Equal({"b.txt"}, Directory.GetFiles(Dossier).Select(Function(f) Path.GetFileName(f)))
        End Sub

        ''' <summary>The end of the label edit that Renommer starts, with Nom typed.</summary>
        Private Sub Renommer(ByVal Ancien As String, ByVal Nom As String)
            Selectionner(Ancien)
            Explorateur.RenommerToolStripMenuItem.PerformClick()
            ' The edit ends on the selected item's index with Nom as the typed label; the
            ' protected OnAfterLabelEdit is called directly, so no real edit box is needed.
            Dim Fin As New LabelEditEventArgs(Explorateur.lv1.SelectedIndices(0), Nom)
            GetType(ListView).GetMethod("OnAfterLabelEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Explorateur.lv1, {Fin})
            Application.DoEvents()
        End Sub

        <Fact>
        Public Sub Renommer_renomme_le_fichier_et_refuse_un_nom_aux_caracteres_interdits()
            Parcourir(Dossier)
            Dim Messages As New List(Of String)
            ' Every message box is answered OK and its text is added to Messages.
            Quand_Message(DialogResult.OK, Messages)

            ' A name with "/" is refused and the file keeps its name, so the second rename still
            ' finds b.txt.
            Renommer("b.txt", "c/d.txt")
            Renommer("b.txt", "c.txt")

            ' Exactly one message: the refused name shows one, and the accepted rename must show
            ' none.
            Assert.Single(Messages)
            Assert.False(File.Exists(Path.Combine(Dossier, "b.txt")))
            Assert.Equal("B", File.ReadAllText(Path.Combine(Dossier, "c.txt")))
            Assert.Equal({"sous", "a.css", "c.txt"}, Liste())
        End Sub

        <Fact>
        Public Sub Supprimer_efface_le_fichier_et_le_dossier_choisis()
            Parcourir(Dossier)
            Selectionner("b.txt")
            ' The folder is added to the selection without clearing it, so one delete acts on a
            ' file and a folder together.
            Explorateur.lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "sous").Selected = True

            Explorateur.SupprimerToolStripMenuItem.PerformClick()

            Assert.False(File.Exists(Path.Combine(Dossier, "b.txt")))
            Assert.False(Directory.Exists(Path.Combine(Dossier, "sous")))
            Assert.Equal({"a.css"}, Liste())
        End Sub

    End Class

End Namespace
