Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports WebzDitor
Imports Xunit

Namespace Menus

    ''' <summary>
    ''' The File menu (and its toolbar buttons and Window menu twins) on the open documents: save, save
    ''' as, save all, close, close all, close all but this, quit, clear the recent list, print, print
    ''' preview, and Edit › Annuler.
    ''' </summary>
    Public Class FichierTests
        Inherits Programme

        ''' <summary>Text typed at the start of the editor's code, as the user types it.</summary>
        Private Shared Sub Taper(ByVal Document As doc_Editeur_CSS, ByVal Texte As String)
            Document.CodeEditorControl1.Document.InsertText(Texte, 0, 0)
            Application.DoEvents()
        End Sub

        <Fact>
        Public Sub Enregistrer_ecrit_le_document_actif_et_retire_l_etoile()
            Dim Chemin As String = Fichier("a.css", "p { }")
            Dim Document As doc_Editeur_CSS = Ouvrir(Chemin)
            Taper(Document, "b { }")
            ' The star in the tab text marks unsaved changes; the save must remove it.
            Assert.Equal("a.css*", Document.TabText)

            Fenetre.EnregistrerToolStripMenuItem.PerformClick()

            Assert.Equal("b { }p { }", File.ReadAllText(Chemin))
            Assert.Equal("a.css", Document.TabText)
        End Sub

        <Fact>
        Public Sub Enregistrer_sous_ecrit_sous_le_nom_choisi_et_le_document_le_prend()
            Dim Chemin As String = Fichier("a.css", "p { }")
            Dim Document As doc_Editeur_CSS = Ouvrir(Chemin)
            Taper(Document, "b { }")
            Dim Nouveau As String = Path.Combine(Dossier, "b.css")
            ' The save dialog answers with b.css in the same test folder.
            Quand_Dialogue_Fichier(Fenetre.Enregistrer_Document_SaveFileDialog, Nouveau)

            Fenetre.ToolStripButton3.PerformClick()

            Assert.Equal("b { }p { }", File.ReadAllText(Nouveau))
            ' The first file must keep its old text, and the document must take the new path and
            ' name.
            Assert.Equal("p { }", File.ReadAllText(Chemin))
            Assert.Equal(Nouveau, Document.NomCompletFichier)
            Assert.Equal("b.css", Document.TabText)
        End Sub

        <Fact>
        Public Sub Enregistrer_tout_ecrit_chaque_document_ouvert()
            Dim Premier As String = Fichier("a.css", "p { }")
            Dim Second As String = Fichier("b.css", "q { }")
            Taper(Ouvrir(Premier), "a ")
            ' Each document gets its own text, so the assertions show that both files were
            ' written, not only the active one.
            Taper(Ouvrir(Second), "b ")

            Fenetre.EnregistrerToutToolStripMenuItem.PerformClick()

            Assert.Equal("a p { }", File.ReadAllText(Premier))
            Assert.Equal("b q { }", File.ReadAllText(Second))
        End Sub

        <Fact>
        Public Sub Fermer_ferme_le_document_actif_seul()
            Dim Premier As Form = Ouvrir(Fichier("a.css", ""))
            Dim Second As Form = Ouvrir(Fichier("b.css", ""))

            ' The document opened last is the active one, so Second must close and Premier must
            ' stay.
            Fenetre.FermerToolStripMenuItem.PerformClick()
            ' Pumping messages lets the close finish, so Second is disposed by the time it is
            ' checked.
            Application.DoEvents()

            Assert.True(Second.IsDisposed)
            Assert.Contains(Premier, Fenetre.MdiChildren)
        End Sub

        <Fact>
        Public Sub Fermer_tout_ferme_tous_les_documents()
            Ouvrir(Fichier("a.css", ""), Fichier("b.txt", ""))

            ' The test treats this item as the close-all command: afterwards no MDI child may
            ' remain.
            Fenetre.ToolStripMenuItem18.PerformClick()
            Application.DoEvents()

            Assert.Empty(Fenetre.MdiChildren)
        End Sub

        <Fact>
        Public Sub Fermer_tout_sauf_ce_document_garde_le_document_actif()
            Ouvrir(Fichier("a.css", ""))
            Dim Garde As Form = Ouvrir(Fichier("b.txt", ""))
            Ouvrir(Fichier("c.xml", ""))
            ' c.xml was opened last and would be active, so b.txt is activated by hand to make it
            ' the one to keep.
            Garde.Activate()
            Application.DoEvents()

            Fenetre.ToolStripMenuItem19.PerformClick()
            Application.DoEvents()

            Assert.Same(Garde, Assert.Single(Fenetre.MdiChildren))
        End Sub

        <Fact>
        Public Sub Quitter_demande_d_enregistrer_puis_enregistre_la_session()
            Dim Chemin As String = Fichier("a.css", "p { }")
            Taper(Ouvrir(Chemin), "b { }")
            Dim Questions As New List(Of String)
            ' Every question is answered Yes and its text is recorded, so the test can check the
            ' wording and that the answer led to a save.
            Quand_Message(DialogResult.Yes, Questions)

            Fenetre.QuitterToolStripMenuItem.PerformClick()
            Application.DoEvents()

            Assert.False(Fenetre.Visible)
            ' Exactly one question is asked, naming the only changed file.
            Assert.Equal({"Voulez-vous enregistrer les modifications de a.css ?"}, Questions)
            Assert.Equal("b { }p { }", File.ReadAllText(Chemin))
            ' The open file must be written to recent.xml as the window closes.
            Assert.Contains(Chemin, Recents())
        End Sub

        <Fact>
        Public Sub Vider_la_liste_des_fichiers_recents_les_retire_du_menu_et_de_recent_xml()
            Ouvrir(Fichier("a.css", ""))
            ' With one recent file the menu holds three items; clearing leaves two, with the
            ' separator second.
            Assert.Equal(3, Fenetre.RécentToolStripMenuItem.DropDownItems.Count)

            Fenetre.ViderLaListeDesFichierRécentsToolStripMenuItem.PerformClick()

            Assert.Same(Fenetre.ToolStripSeparator28, Fenetre.RécentToolStripMenuItem.DropDownItems(1))
            Assert.Equal(2, Fenetre.RécentToolStripMenuItem.DropDownItems.Count)
            ' recent.xml is read only after the window has closed, once the cleared list has been
            ' written to it.
            Fenetre.Close()
            Assert.Empty(Recents())
        End Sub

        ''' <summary>The paths config\recent.xml holds.</summary>
        Private Shared Function Recents() As String()
            Dim Document As New XmlDocument()
            Document.Load(Application.StartupPath & "\config\recent.xml")
            ' Each Recent element's path attribute is read; an element without one gives "".
            Return Document.GetElementsByTagName("Recent").Cast(Of XmlElement).Select(Function(r) r.GetAttribute("path")).ToArray()
        End Function

        <Fact>
        Public Sub Apercu_avant_impression_montre_le_code_du_document_actif_page_par_page()
            ' 150 short lines joined with CRLF, enough text to fill more than one page.
            Ouvrir(Fichier("a.txt", String.Join(vbCrLf, Enumerable.Range(1, 150).Select(Function(i) "ligne " & i))))
            Dim Nom As String = Nothing
            Dim Pages As Integer
            Quand(Of PrintPreviewDialog)(Sub(f)
                                              Nom = f.Document.DocumentName
                                              Pages = Pages_Imprimees(f.Document)
                                              f.Close()
                                          End Sub)

            Fenetre.AperçuAvantImpressionToolStripMenuItem.PerformClick()

            Assert.Equal("a.txt", Nom)
            ' The 150 lines must take three pages of the 900-pixel printable height that
            ' Pages_Imprimees gives.
            Assert.Equal(3, Pages)
        End Sub

        ''' <summary>
        ''' Document printed page after page on images of a letter page (8.5 x 11 in at 100 dpi, with
        ''' 1 in margins) as a print controller does; the number of pages.
        ''' </summary>
        Private Shared Function Pages_Imprimees(ByVal Document As PrintDocument) As Integer
            ' Calls the protected On* methods of PrintDocument by name, so its BeginPrint and
            ' PrintPage handlers run with no printer.
            Dim Appeler = Sub(Nom As String, Argument As EventArgs) GetType(PrintDocument).GetMethod(Nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Document, {Argument})
            ' BeginPrint is raised before the first page so the document can start from the top of
            ' its text.
            Appeler("OnBeginPrint", New PrintEventArgs())
            Dim Pages As Integer = 0
            Dim Suite As Boolean = True
            Do While Suite
                ' 850 x 1100 pixels is 8.5 x 11 in at 100 dpi, and the margin box (100, 100, 650,
                ' 900) leaves 1 in on each side: 850 - 200 = 650 and 1100 - 200 = 900.
                Using Image As New Bitmap(850, 1100), Dessin As Graphics = Graphics.FromImage(Image)
                    Dim Page As New PrintPageEventArgs(Dessin, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings())
                    Appeler("OnPrintPage", Page)
                    Pages += 1
                    ' Each PrintPage call counts as a page, the last included; the loop stops once
                    ' a handler leaves HasMorePages False.
                    Suite = Page.HasMorePages
                End Using
            Loop
            Return Pages
        End Function

        <Fact>
        Public Sub Imprimer_ouvre_la_boite_d_impression_sur_le_code_du_document_actif()
            Ouvrir(Fichier("a.css", "p { }"))
            Dim Boite As PrintDialog = Nothing
            ' The print dialog's window knows its dialog (owner); it is cancelled, as no printer is here.
            Dim Proprietaire As Reflection.FieldInfo = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic).GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' A form matches only if it is the dialog's inner window type and its owner field
            ' holds a PrintDialog, so no other common dialog is caught.
            Quand(Function(f) f.GetType() Is Proprietaire.DeclaringType AndAlso TypeOf Proprietaire.GetValue(f) Is PrintDialog,
                  Sub(f)
                      ' The PrintDialog is kept for the assertion and its window is closed, which
                      ' cancels the printing.
                      Boite = Proprietaire.GetValue(f)
                      f.Close()
                  End Sub)

            Fenetre.ImprimerToolStripMenuItem.PerformClick()

            ' The dialog must print the active document, named after its file.
            Assert.Equal("a.css", Boite.Document.DocumentName)
        End Sub

        <Fact>
        Public Sub Annuler_rend_le_texte_d_avant_la_derniere_frappe()
            Dim Document As doc_Editeur_CSS = Ouvrir(Fichier("a.css", "p { }"))
            Taper(Document, "b { }")

            ' The test treats this toolbar button as undo: it must remove the whole typed
            ' insertion in one step.
            Fenetre.ToolStripButton5.PerformClick()

            Assert.Equal("p { }", Document.CodeEditorControl1.Document.Text)
        End Sub

    End Class

End Namespace
