Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports CyvoLio.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Editeurs

    ''' <summary>
    ''' The document editors (HTML, PHP, JSP, JavaScript, XML, text) through WebzDitor's own menus:
    ''' opening files, typing, undo and redo, the clipboard, go to line, smart indentation, the
    ''' Inspector, tag completion, saving, the close prompt and the recovery of unsaved work.
    ''' </summary>
    Public Class EditeursTests
        Inherits Menus.Programme

        ''' <summary>
        ''' Reads the non-public instance property CodeEditorControl1 from the form's runtime type,
        ''' so one helper serves every editor class that declares it; on a form whose type has no
        ''' such property GetProperty returns Nothing and the call fails with a
        ''' NullReferenceException.
        ''' </summary>
        Private Shared Function Editeur(ByVal Document As Form) As CodeEditorControl
            Return CType(Document.GetType().GetProperty("CodeEditorControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Document), CodeEditorControl)
        End Function

        ''' <summary>The editor's view, which takes the keys as the user types them.</summary>
        Private Shared Function Vue(ByVal Document As Form) As Control
            ' First throws InvalidOperationException when no child qualifies; the Visible test
            ' keeps a hidden control of the same type name from ever taking the keys.
            Return Editeur(Document).Controls.Cast(Of Control).First(Function(c) c.GetType().Name = "VueEdition" AndAlso c.Visible)
        End Function

        ''' <summary>
        ''' Sends each character as its own KeyPress, as a user's keystrokes arrive one by one, so
        ''' each character is handled on its own: separate undo steps, and completion lists opened
        ''' by "&lt;" or a space.
        ''' </summary>
        Private Shared Sub Taper(ByVal Document As Form, ByVal Texte As String)
            ' OnKeyPress is protected on Control, hence the NonPublic lookup; Invoke still
            ' dispatches to the view's override.
            Dim Methode As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each c As Char In Texte
                ' The view is looked up anew for each character, so typing keeps reaching
                ' whichever view is visible after the previous key.
                Methode.Invoke(Vue(Document), New Object() {New KeyPressEventArgs(c)})
            Next
            ' One DoEvents after the whole string lets work the editor posted to the message queue
            ' run before the test reads the text or the title.
            Application.DoEvents()
        End Sub

        Private Shared Sub Touche(ByVal Document As Form, ByVal Code As Keys)
            ' Same path as Taper but through OnKeyDown, for keys that carry no character, such as
            ' Enter to take the highlighted entry of a completion list.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Vue(Document), New Object() {New KeyEventArgs(Code)})
            Application.DoEvents()
        End Sub

        Private Shared Function Texte(ByVal Document As Form) As String
            ' The text is read from the editor control rather than the file, so it shows unsaved
            ' typing.
            Return Editeur(Document).Document.Text
        End Function

        <Fact>
        Public Sub Ouvrir_document_ouvre_chaque_fichier_dans_son_editeur_une_seule_fois_et_l_ajoute_aux_recents()
            ' Each name maps to the editor class its extension must open; "b.HTM" checks an
            ' upper-case extension, and "h.txt" and "i.ini" both expect the text editor.
            Dim Attendus As New Dictionary(Of String, Type) From {
                {"a.html", GetType(doc_Editeur_HTML)}, {"b.HTM", GetType(doc_Editeur_HTML)}, {"c.php", GetType(doc_Editeur_PHP)},
                {"d.jsp", GetType(doc_Editeur_JSP)}, {"e.css", GetType(doc_Editeur_CSS)}, {"f.js", GetType(doc_Editeur_JavaScript)},
                {"g.xml", GetType(doc_Editeur_XML)}, {"h.txt", GetType(doc_Editeur_Texte)}, {"i.ini", GetType(doc_Editeur_Texte)}}
            For Each Nom As String In Attendus.Keys
                ' Every file holds its own name in its text, so a document showing another file's
                ' content fails the second assert.
                Dim Document As Form = Ouvrir(Fichier(Nom, "texte de " & Nom))
                Assert.IsType(Attendus(Nom), Document)
                Assert.Equal("texte de " & Nom, Texte(Document))
                ' Nothing was typed yet, so the title is the bare name with no modification mark.
                Assert.Equal(Nom, Document.Text)
            Next
            Dim Premier As Form = Fenetre.MdiChildren.First(Function(f) f.Text = "a.html")
            ' Opening the same path again must give back the very form already open rather than a
            ' second one.
            Assert.Same(Premier, Ouvrir(Path.Combine(Dossier, "a.html")))
            ' The start page is left out of the count, which must then be 9, one form per file
            ' despite the repeated open of a.html.
            Assert.Equal(Attendus.Count, Fenetre.MdiChildren.Count(Function(f) Not TypeOf f Is doc_PageDemarrage))
            ' Only entries whose tooltip starts with the test folder are kept, so recents from
            ' elsewhere do not disturb the comparison; the tooltip holds the full path and Text
            ' the bare name.
            Dim Recents = Fenetre.RécentToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Where(Function(i) i.ToolTipText IsNot Nothing AndAlso i.ToolTipText.StartsWith(Dossier)).ToList()
            ' Compared in the order the keys enumerate, which is the order the files were opened.
            Assert.Equal(Attendus.Keys.Select(Function(n) Path.Combine(Dossier, n)), Recents.Select(Function(i) i.ToolTipText))
            Assert.Equal(Attendus.Keys, Recents.Select(Function(i) i.Text))
        End Sub

        <Fact>
        Public Sub La_frappe_marque_le_document_modifie_dans_chaque_editeur_colore_par_son_fichier_de_syntaxe()
            ' Each name maps to the base name of the syntax file its editor must load, e.g. "d.js"
            ' to "javascript".
            Dim Syntaxes As New Dictionary(Of String, String) From {
                {"a.html", "html"}, {"b.php", "php"}, {"c.jsp", "jsp"}, {"d.js", "javascript"}, {"e.xml", "xml"}, {"f.txt", "texte"}}
            For Each Nom As String In Syntaxes.Keys
                Dim Document As Form = Ouvrir(Fichier(Nom, "x"))
                ' For d.js the full path must end with \syntaxes\javascript.syn, whatever folder
                ' holds the syntaxes.
                Assert.EndsWith("\syntaxes\" & Syntaxes(Nom) & ".syn", Editeur(Document).Document.SyntaxFile)
                ' Modifier is read late-bound through Object because Form does not declare it;
                ' each editor tested here must expose it.
                Assert.False(CType(Document, Object).Modifier)
                Taper(Document, "yz")
                ' The caret starts at offset 0 of a freshly opened document, so "yz" lands before
                ' the existing "x", giving "yzx".
                Assert.Equal("yzx", Texte(Document))
                Assert.True(CType(Document, Object).Modifier)
                ' The modification shows in the title as a trailing asterisk, e.g. "a.html*".
                Assert.Equal(Nom & "*", Document.Text)
            Next
        End Sub

        <Fact>
        Public Sub Annuler_et_retablir_reprennent_le_texte_d_avant_et_d_apres()
            Dim Document As Form = Ouvrir(Fichier("a.xml", ""))
            ' Two separate keystrokes, so each undo below removes one character, "ab" to "a" to
            ' "", and each redo adds one back in the same order.
            Taper(Document, "ab")
            Fenetre.AnnulerToolStripMenuItem.PerformClick()
            Assert.Equal("a", Texte(Document))
            Fenetre.AnnulerToolStripMenuItem.PerformClick()
            Assert.Equal("", Texte(Document))
            Fenetre.RétablirToolStripMenuItem.PerformClick()
            Assert.Equal("a", Texte(Document))
            Fenetre.RétablirToolStripMenuItem.PerformClick()
            Assert.Equal("ab", Texte(Document))
            ' After the redos the text differs from the file again, and the title keeps its
            ' asterisk.
            Assert.Equal("a.xml*", Document.Text)
        End Sub

        <Fact>
        Public Sub Couper_copier_coller_supprimer_selectionner_et_deselectionner_tout()
            Dim Document As Form = Ouvrir(Fichier("a.js", "var a;"))
            Fenetre.SéléctionnerToutToolStripMenuItem.PerformClick()
            ' "var a;" is six characters, so Select All gives a length of 6.
            Assert.Equal(6, Editeur(Document).Selection.SelLength)
            Fenetre.DéséléctionnerToutToolStripMenuItem.PerformClick()
            Assert.Equal(0, Editeur(Document).Selection.SelLength)
            Fenetre.SéléctionnerToutToolStripMenuItem.PerformClick()
            ' Cut empties the document and leaves "var a;" to paste; each paste puts the caret
            ' after what it inserted, so two pastes give "var a;var a;".
            Fenetre.CouperToolStripMenuItem.PerformClick()
            Assert.Equal("", Texte(Document))
            Fenetre.CollerToolStripMenuItem.PerformClick()
            Fenetre.CollerToolStripMenuItem.PerformClick()
            Assert.Equal("var a;var a;", Texte(Document))
            ' Selects "var " at offsets 0 to 3; Copy makes it the text to paste and Supprimer
            ' removes it without changing that, leaving "a;var a;" with the caret at 0.
            Editeur(Document).Selection.SelStart = 0
            Editeur(Document).Selection.SelLength = 4
            Fenetre.CopierToolStripMenuItem.PerformClick()
            Fenetre.SupprimerToolStripMenuItem.PerformClick()
            Assert.Equal("a;var a;", Texte(Document))
            ' Pasting at offset 0 puts "var " back in front, restoring the doubled text.
            Fenetre.CollerToolStripMenuItem.PerformClick()
            Assert.Equal("var a;var a;", Texte(Document))
        End Sub

        <Fact>
        Public Sub Aller_a_la_ligne_propose_les_lignes_du_document_et_y_place_le_curseur()
            ' Four lines, so the dialog's upper bound must come out as 4.
            Dim Document As Form = Ouvrir(Fichier("a.txt", "un" & vbCrLf & "deux" & vbCrLf & "trois" & vbCrLf & "quatre"))
            Dim Maximum As Decimal
            ' Set up before the click because the menu shows the dialog modally; the handler fills
            ' and confirms it once it shows.
            Quand(Of AllerALaLigne)(Sub(f)
                                        Maximum = f.NumericUpDown1.Maximum
                                        f.NumericUpDown1.Value = 3
                                        f.OK_Button.PerformClick()
                                    End Sub)
            Fenetre.AllerÀLaLigneToolStripMenuItem.PerformClick()
            Assert.Equal(4D, Maximum)
            Assert.Equal(2, Editeur(Document).Caret.Position.Y)
            ' Cancel must leave the caret where it was, even with 1 entered in the box.
            Quand(Of AllerALaLigne)(Sub(f)
                                        f.NumericUpDown1.Value = 1
                                        f.Cancel_Button.PerformClick()
                                    End Sub)
            Fenetre.AllerÀLaLigneToolStripMenuItem.PerformClick()
            Assert.Equal(2, Editeur(Document).Caret.Position.Y)
        End Sub

        <Fact>
        Public Sub La_tabulation_intelligente_indente_les_balises_de_la_page()
            ' The option is a string; "2" gives the two spaces per nesting level seen in the
            ' expected lines below.
            Variables.Option_WebzDitor.PHP_Tabulation = "2"
            Dim Document As Form = Ouvrir(Fichier("a.php", "<html>" & vbCrLf & "<body>" & vbCrLf & "<p>x</p>" & vbCrLf & "</body>" & vbCrLf & "</html>"))
            Assert.True(Fenetre.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled)
            Fenetre.AppliquerLaTabulationIntelligenteToolStripMenuItem.PerformClick()
            ' Each opening tag pushes the next line one level in and each closing tag brings it
            ' back out: body at 2 spaces, p at 4, </body> at 2, </html> at 0.
            Assert.Equal({"<html>", "  <body>", "    <p>x</p>", "  </body>", "</html>"}, Editeur(Document).Document.Lines)
            ' Opening b.js makes it the active document, and smart indentation must then be
            ' disabled for it.
            Ouvrir(Fichier("b.js", ""))
            Assert.False(Fenetre.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled)
        End Sub

        <Fact>
        Public Sub L_inspecteur_montre_la_balise_du_curseur_et_y_ecrit_la_valeur_modifiee()
            Dim Document As Form = Ouvrir(Fichier("a.html", "<p>t</p><a href=""x.html"" id=""l"">y</a><br/>"))
            Dim Grille = Fenetre.Inspecteurs.PropertyGrids1
            ' "<p>t</p>" takes offsets 0 to 7, so offset 12 falls on the "r" of "href" inside the
            ' a tag.
            Editeur(Document).Selection.SelStart = 12
            Application.DoEvents()
            ' Only attributes with a value are kept, name to value; just href and id must come
            ' out, read from the tag at the caret.
            Dim Valeurs = Enumerable.Range(0, Grille.Item.Count).Where(Function(i) CStr(Grille.Item(i).Value) <> "").ToDictionary(Function(i) Grille.Item(i).Name, Function(i) CStr(Grille.Item(i).Value))
            Assert.Equal(New Dictionary(Of String, String) From {{"href", "x.html"}, {"id", "l"}}, Valeurs)
            ' The grid still lists target though the tag lacks it, so empty attributes are offered
            ' too.
            Assert.Contains(Enumerable.Range(0, Grille.Item.Count), Function(i) Grille.Item(i).Name = "target")
            Dim Href As Integer = Enumerable.Range(0, Grille.Item.Count).First(Function(i) Grille.Item(i).Name = "href")
            Grille.Item(Href).Value = "z.html"
            ' Raises the grid's value-changed event through the protected method, as a user's edit
            ' would, with "x.html" as the old value and no grid item.
            GetType(PropertyGrid).GetMethod("OnPropertyValueChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grille, New Object() {New PropertyValueChangedEventArgs(Nothing, "x.html")})
            Application.DoEvents()
            ' Only the href value is replaced in the text; the p and br tags around it are
            ' untouched.
            Assert.Equal("<p>t</p><a href=""z.html"" id=""l"">y</a><br/>", Texte(Document))
            Assert.Equal("z.html", CStr(Grille.Item(Href).Value))
            ' Offset 2 is inside "<p>", a tag without href, so the grid must no longer show the a
            ' tag's attributes.
            Editeur(Document).Selection.SelStart = 2
            Application.DoEvents()
            Assert.DoesNotContain(Enumerable.Range(0, Grille.Item.Count), Function(i) Grille.Item(i).Name = "href")
        End Sub

        <Fact>
        Public Sub Un_chevron_ouvre_la_liste_des_balises_et_le_choix_ecrit_la_balise()
            ' The option is taken into account when "<" is typed, not when the document opens, as
            ' the last three lines of the test show.
            Variables.Option_WebzDitor.JSP_IntellisenseIn = True
            Dim Document As Form = Ouvrir(Fichier("a.jsp", ""))
            Taper(Document, "<")
            Assert.True(Editeur(Document).AutoListVisible)
            Taper(Document, "ul")
            ' Enter takes the entry matching "ul"; the editor writes the closing tag as well and
            ' hides the list.
            Touche(Document, Keys.Enter)
            Assert.Equal("<ul></ul>", Texte(Document))
            Assert.False(Editeur(Document).AutoListVisible)
            Variables.Option_WebzDitor.JSP_IntellisenseIn = False
            Taper(Document, "<")
            Assert.False(Editeur(Document).AutoListVisible)
        End Sub

        <Fact>
        Public Sub Une_espace_dans_une_balise_ouvre_la_liste_de_ses_attributs_et_le_choix_ecrit_l_attribut()
            ' IntellisenseIn is off here, so the list opened by the space below depends on
            ' IntellisenseOut alone.
            Variables.Option_WebzDitor.HTML_IntellisenseIn = False
            Variables.Option_WebzDitor.HTML_IntellisenseOut = True
            Dim Document As Form = Ouvrir(Fichier("a.html", ""))
            Taper(Document, "<img ")
            Assert.True(Editeur(Document).AutoListVisible)
            Taper(Document, "sr")
            Touche(Document, Keys.Enter)
            ' The choice writes just the attribute name, with no = or quotes.
            Assert.Equal("<img src", Texte(Document))
            ' With the option off, another space inside the same tag opens nothing.
            Variables.Option_WebzDitor.HTML_IntellisenseOut = False
            Taper(Document, " ")
            Assert.False(Editeur(Document).AutoListVisible)
        End Sub

        <Fact>
        Public Sub Enregistrer_ecrit_le_fichier_et_retire_la_marque_de_modification()
            Dim Chemin As String = Fichier("a.html", "<p></p>")
            Dim Document As Form = Ouvrir(Chemin)
            ' "x" lands at offset 0, so the saved file must read "x<p></p>".
            Taper(Document, "x")
            Fenetre.EnregistrerToolStripMenuItem.PerformClick()
            Assert.Equal("x<p></p>", File.ReadAllText(Chemin))
            ' Saving drops the asterisk from the title and clears Modifier.
            Assert.Equal("a.html", Document.Text)
            Assert.False(CType(Document, Object).Modifier)
        End Sub

        <Fact>
        Public Sub Fermer_un_document_modifie_demande_s_il_faut_l_enregistrer()
            Dim Oui As String = Fichier("oui.txt", "a")
            Dim Non As String = Fichier("non.txt", "a")
            Dim Messages As New List(Of String)
            ' Each document gets "b" typed before its text, making "ba", and is the active one
            ' when Fermer is clicked.
            Taper(Ouvrir(Oui), "b")
            ' Answers the next message box with Yes and records its text in Messages.
            Quand_Message(DialogResult.Yes, Messages)
            Fenetre.FermerToolStripMenuItem.PerformClick()
            Taper(Ouvrir(Non), "b")
            Quand_Message(DialogResult.No, Messages)
            Fenetre.FermerToolStripMenuItem.PerformClick()
            Assert.Equal("ba", File.ReadAllText(Oui))
            ' Answering No closes without writing, so the file keeps "a".
            Assert.Equal("a", File.ReadAllText(Non))
            ' One prompt per modified document closed, the first naming the file it asks about.
            Assert.Equal(2, Messages.Count)
            Assert.Contains("oui.txt", Messages(0))
            Assert.DoesNotContain(Fenetre.MdiChildren, Function(f) f.Text.StartsWith("oui.txt") OrElse f.Text.StartsWith("non.txt"))
        End Sub

        ''' <summary>A folder of backups as an abrupt end leaves it under temp\edit: names, each followed by its text.</summary>
        Private Function Sauvegardes(ParamArray Fichiers() As String) As String
            ' A fresh GUID folder (32 hex digits with "N") per call, so the backups of two
            ' documents in one test never share a folder.
            Dim Sous_Dossier As String = Path.Combine(Dossier, "edit", Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Sous_Dossier)
            ' Arguments come in pairs, name then text; an odd count makes Fichiers(i + 1) throw
            ' IndexOutOfRangeException on the last name.
            For i As Integer = 0 To Fichiers.Length - 1 Step 2
                File.WriteAllText(Path.Combine(Sous_Dossier, Fichiers(i)), Fichiers(i + 1))
            Next
            Return Sous_Dossier
        End Function

        ''' <summary>The recovery dialog of the start lists the entries (a name, then its backup folder), all ticked; Terminer is pressed.</summary>
        Private Sub Recuperer(ParamArray Entrees() As String)
            ' The default instance from My.Forms; its list is filled before it is shown.
            Dim Recuperation As Recuperer_fichier_non_enregistrer = Global.WebzDitor.My.MyProject.Forms.Recuperer_fichier_non_enregistrer
            Try
                For i As Integer = 0 To Entrees.Length - 1 Step 2
                    ' Tag holds the backup folder for the entry's name, and Checked marks the
                    ' entry for recovery.
                    Recuperation.ListView1.Items.Add(New ListViewItem(Entrees(i)) With {.Tag = Entrees(i + 1), .Checked = True})
                Next
                ' Registered before ShowDialog, which blocks until the dialog closes; the
                ' recovered documents are open by the time it returns, as the tests read them
                ' right after.
                Quand(Of Recuperer_fichier_non_enregistrer)(Sub(f) f.Cancel_Button.PerformClick())
                Recuperation.ShowDialog()
            Finally
                ' The list stays in the dialog, which the next start would offer again.
                Global.WebzDitor.My.MyProject.Forms.Recuperer_fichier_non_enregistrer = Nothing
            End Try
        End Sub

        <Fact>
        Public Sub Le_travail_non_enregistre_de_deux_documents_revient_dans_l_editeur_de_chaque_extension()
            ' page.php has two undo backups, ANU0 and ANU1, and notes.txt one; each must come back
            ' in the editor of its extension.
            Recuperer("page.php", Sauvegardes("page.phpANU0", "ancien", "page.phpANU1", "<?php echo 1; ?>"), "notes.txt", Sauvegardes("notes.txtANU0", "notes"))

            Dim Document As Form = Fenetre.MdiChildren.Single(Function(f) TypeOf f Is doc_Editeur_PHP)
            ' The text of the higher undo number, ANU1, is the one recovered, not ANU0's "ancien".
            Assert.Equal("<?php echo 1; ?>", Texte(Document))
            ' A recovered document starts out marked modified.
            Assert.Equal("page.php*", Document.Text)
            Assert.Equal("notes", Texte(Fenetre.MdiChildren.Single(Function(f) TypeOf f Is doc_Editeur_Texte)))
        End Sub

        <Fact>
        Public Sub La_recuperation_prend_la_derniere_sauvegarde_d_annulation_et_passe_celles_de_retablir()
            ' RET0 holds "abc" but a redo backup is passed over; ANU1's "ab" is the last undo
            ' backup.
            Recuperer("notes.txt", Sauvegardes("notes.txtANU0", "a", "notes.txtANU1", "ab", "notes.txtRET0", "abc"))

            Assert.Equal("ab", Texte(Fenetre.MdiChildren.Single(Function(f) TypeOf f Is doc_Editeur_Texte)))
        End Sub

        <Fact>
        Public Sub Fermer_un_document_recupere_laisse_l_annulation_des_autres_documents()
            Dim Autre As Form = Ouvrir(Fichier("a.xml", ""))
            ' Gives a.xml an undo history of two steps before the recovery opens another document.
            Taper(Autre, "ab")
            Recuperer("notes.txt", Sauvegardes("notes.txtANU0", "notes"))
            Dim Recupere As Form = Fenetre.MdiChildren.Single(Function(f) TypeOf f Is doc_Editeur_Texte)
            Taper(Recupere, "x")
            ' Answers No to the prompt the typed "x" brings up, so Close does not save.
            Quand_Message(DialogResult.No)

            Recupere.Close()
            ' Making a.xml active again points the Annuler menu at it.
            Autre.Activate()
            Application.DoEvents()
            Fenetre.AnnulerToolStripMenuItem.PerformClick()

            ' One undo takes "ab" to "a", so closing the recovered document left a.xml's history
            ' intact.
            Assert.Equal("a", Texte(Autre))
        End Sub

    End Class

End Namespace
