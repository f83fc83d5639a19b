Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Insertion

    ''' <summary>
    ''' The insertion dialogs and the special characters dialog, each opened by its Form1 menu item
    ''' over an HTML page the program opened: the test fills the dialog when it shows, clicks OK, and
    ''' reads what the page then holds.
    ''' </summary>
    Public Class InsertionTests
        Inherits Menus.Programme

        ''' <summary>
        ''' Opened in the constructor, which xUnit runs for each test, so every test inserts into
        ''' its own page.html.
        ''' </summary>
        Private ReadOnly Page As doc_Editeur_HTML

        Public Sub New()
            ' The page starts empty, so each expected string below is the whole document text
            ' after the insertion.
            Page = Ouvrir(Fichier("page.html", ""))
        End Sub

        ''' <summary>Clicks the menu item; Remplir fills the dialog it opens and clicks OK.</summary>
        Private Function Inserer(Of T As Form)(ByVal Menu As ToolStripMenuItem, ByVal Remplir As Action(Of T)) As String
            ' Set up before the click because the menu shows the dialog modally and PerformClick
            ' returns only once it closes.
            Quand(Of T)(Remplir)
            Menu.PerformClick()
            ' Read whether the dialog wrote anything or not, so a cancelled dialog gives the empty
            ' text.
            Return Page.CodeEditorControl1.Document.Text
        End Function

        <Fact>
        Public Sub Div_ecrit_son_id_et_sa_classe()
            Assert.Equal("<div id=""menu"" class=""gauche""></div>",
                Inserer(Of Insertion_Balise_Div)(Fenetre.ToolStripMenuItem17, Sub(d)
                                                                                 d.TextBox1.Text = "menu" : d.TextBox2.Text = "gauche"
                                                                                 d.OK_Button.PerformClick()
                                                                             End Sub))
        End Sub

        ''' <summary>The refusal's message is modal: the clicks run after the dialog shows, where the harness answers it.</summary>
        <Fact>
        Public Sub Div_refuse_un_id_qui_commence_par_un_chiffre_puis_accepte_le_bon()
            ' Every message box is answered OK and its text kept, so the refusal can be checked.
            Dim Messages As New List(Of String)
            Quand_Message(DialogResult.OK, Messages)
            Dim Reste_Ouvert As Boolean
            Dim Texte As String = Inserer(Of Insertion_Balise_Div)(Fenetre.ToolStripMenuItem17, Sub(d)
                                                                                                   d.TextBox1.Text = "1bloc" : d.TextBox2.Text = ""
                                                                                                   ' Posted so the clicks run once the dialog's own
                                                                                                   ' message loop is running.
                                                                                                   d.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                                       d.OK_Button.PerformClick()
                                                                                                                                       ' The first click meets an id starting with a digit;
                                                                                                                                       ' the dialog must still be visible after it.
                                                                                                                                       Reste_Ouvert = d.Visible
                                                                                                                                       d.TextBox1.Text = "bloc1"
                                                                                                                                       ' "bloc1" starts with a letter and is accepted,
                                                                                                                                       ' closing the dialog.
                                                                                                                                       d.OK_Button.PerformClick()
                                                                                                                                   End Sub))
                                                                                               End Sub)
            Assert.True(Reste_Ouvert)
            ' Exactly one message, the refusal text from LANGUAGEs.Val28.
            Assert.Equal({LANGUAGEs.Val28}, Messages)
            ' The empty class gives no class attribute at all.
            Assert.Equal("<div id=""bloc1""></div>", Texte)
        End Sub

        <Fact>
        Public Sub Image_ecrit_sa_source_son_texte_et_sa_taille()
            ' Attributes in the order src, alt, width, height, closed with " />".
            Assert.Equal("<img src=""images/logo.png"" alt=""Logo"" width=""80"" height=""40"" />",
                Inserer(Of Insertion_Image)(Fenetre.ImageToolStripMenuItem, Sub(d)
                                                                               d.TextBox1.Text = "images/logo.png" : d.TextBox2.Text = "Logo"
                                                                               d.TextBox3.Text = "80" : d.TextBox4.Text = "40"
                                                                               d.OK_Button.PerformClick()
                                                                           End Sub))
        End Sub

        ''' <summary>Parcourir: a picture beside the page is given relative to it (the file dialog is modal, so the clicks run after the dialog shows).</summary>
        <Fact>
        Public Sub Image_parcourir_donne_la_source_relative_a_la_page()
            ' The picture is created beside page.html in the test folder, and the file dialog is
            ' readied to return it before the menu is clicked.
            Quand_Dialogue_Fichier(Global.WebzDitor.My.MyProject.Forms.Insertion_Image.OpenFileDialog1, Fichier("logo.png", ""))
            ' With the four boxes empty, alt is still written empty while width and height are
            ' left out.
            Assert.Equal("<img src=""logo.png"" alt="""" />",
                Inserer(Of Insertion_Image)(Fenetre.ImageToolStripMenuItem, Sub(d)
                                                                               d.TextBox1.Text = "" : d.TextBox2.Text = "" : d.TextBox3.Text = "" : d.TextBox4.Text = ""
                                                                               d.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                   ' Button1 opens the readied file dialog, and the
                                                                                                                   ' chosen path becomes "logo.png", relative to the
                                                                                                                   ' page.
                                                                                                                   d.Button1.PerformClick()
                                                                                                                   d.OK_Button.PerformClick()
                                                                                                               End Sub))
                                                                           End Sub))
        End Sub

        <Fact>
        Public Sub Flash_ecrit_un_object_avec_son_film()
            ' The movie's file goes both in data and in a param line indented by one tab, with
            ' Environment.NewLine between the lines.
            Assert.Equal("<object type=""application/x-shockwave-flash"" data=""anim.swf"">" & Environment.NewLine &
                         vbTab & "<param name=""movie"" value=""anim.swf"" />" & Environment.NewLine & "</object>",
                Inserer(Of Insertion_Flash)(Fenetre.FlashToolStripMenuItem, Sub(d)
                                                                               d.TextBox1.Text = "anim.swf"
                                                                               d.OK_Button.PerformClick()
                                                                           End Sub))
        End Sub

        <Fact>
        Public Sub Hyperlien_ecrit_son_adresse_sa_cible_et_son_texte()
            ' TextBox1 is the link text and TextBox2 the address; target comes from the combo's
            ' text, and the empty TextBox3 adds nothing.
            Assert.Equal("<a href=""http://www.example.com/"" target=""_blank"">Exemple</a>",
                Inserer(Of Insertion_Hyperlien)(Fenetre.HyperlienToolStripMenuItem, Sub(d)
                                                                                       d.TextBox1.Text = "Exemple" : d.TextBox2.Text = "http://www.example.com/"
                                                                                       d.ComboBox1.Text = "_blank" : d.TextBox3.Text = ""
                                                                                       d.OK_Button.PerformClick()
                                                                                   End Sub))
        End Sub

        <Fact>
        Public Sub Messagerie_ecrit_un_lien_mailto()
            ' The address gets a mailto: prefix, and the accented link text is written as it
            ' stands, not as entities.
            Assert.Equal("<a href=""mailto:contact@example.com"">Écrivez-nous</a>",
                Inserer(Of Insertion_Messagerie)(Fenetre.LienDeMessagerieToolStripMenuItem, Sub(d)
                                                                                               d.TextBox1.Text = "Écrivez-nous" : d.TextBox2.Text = "contact@example.com"
                                                                                               d.OK_Button.PerformClick()
                                                                                           End Sub))
        End Sub

        ''' <summary>In the expected code, | stands for a line break and ~ for a tab.</summary>
        <Theory>
        <InlineData(1, 2, "", 1, "", "<table border=""1"">|~<tr>|~~<td></td>|~~<td></td>|~</tr>|</table>")>
        <InlineData(2, 1, "100%", 0, "Prix", "<table width=""100%"">|~<caption>Prix</caption>|~<tr>|~~<td></td>|~</tr>|~<tr>|~~<td></td>|~</tr>|</table>")>
        Public Sub Tableau_ecrit_ses_lignes_ses_colonnes_sa_bordure_et_sa_largeur(ByVal Lignes As Integer, ByVal Colonnes As Integer, ByVal Largeur As String, ByVal Bordure As Integer, ByVal Titre As String, ByVal Attendu As String)
            ' | becomes Environment.NewLine first, then ~ a tab, on the expected text only.
            Assert.Equal(Attendu.Replace("|", Environment.NewLine).Replace("~", vbTab),
                Inserer(Of Insertion_Tableau)(Fenetre.TableauToolStripMenuItem, Sub(d)
                                                                                   ' First row: 1 line of 2 columns gives one tr
                                                                                   ' holding two td, and border 1 with an empty width
                                                                                   ' gives border="1" alone; second row: 2 lines of 1
                                                                                   ' column, width 100% and border 0 give width="100%"
                                                                                   ' alone, with the caption line before the first tr.
                                                                                   d.NumericUpDown1.Value = Lignes : d.NumericUpDown2.Value = Colonnes
                                                                                   d.TextBox1.Text = Largeur : d.NumericUpDown3.Value = Bordure
                                                                                   ' Both set to 0, and the expected markup carries no
                                                                                   ' attribute for them.
                                                                                   d.NumericUpDown4.Value = 0 : d.NumericUpDown5.Value = 0
                                                                                   d.TextBox2.Text = Titre
                                                                                   d.OK_Button.PerformClick()
                                                                               End Sub))
        End Sub

        <Fact>
        Public Sub Formulaire_ecrit_son_action_sa_methode_et_son_nom()
            ' The form tag opens and closes on separate lines; the empty ComboBox2 adds nothing
            ' after name.
            Assert.Equal("<form action=""envoi.php"" method=""post"" name=""contact"">" & Environment.NewLine & "</form>",
                Inserer(Of Insertion_Formulaire)(Fenetre.FormulaireToolStripMenuItem1, Sub(d)
                                                                                          d.TextBox1.Text = "envoi.php" : d.ComboBox1.Text = "post"
                                                                                          d.TextBox2.Text = "contact" : d.ComboBox2.Text = ""
                                                                                          d.OK_Button.PerformClick()
                                                                                      End Sub))
        End Sub

        ''' <summary>The two menu items open the same dialog on a text field and on a masked one.</summary>
        <Fact>
        Public Sub Champ_de_texte_et_champ_masque_selon_le_menu()
            ' One filling serves both items; its declared type lets Inserer infer T as
            ' Insertion_Champ_Texte.
            Dim Remplir As Action(Of Insertion_Champ_Texte) = Sub(d)
                                                                   d.TextBox1.Text = "nom" : d.TextBox2.Text = ""
                                                                   d.NumericUpDown1.Value = 20 : d.NumericUpDown2.Value = 0 : d.NumericUpDown3.Value = 0
                                                                   d.CheckBox1.Checked = False : d.CheckBox2.Checked = False
                                                                   d.OK_Button.PerformClick()
                                                               End Sub
            Assert.Equal("<input type=""text"" name=""nom"" size=""20"" />", Inserer(Fenetre.ChampDeTexeToolStripMenuItem, Remplir))
            ' Emptied between the two insertions so the second result holds only the masked field.
            Page.CodeEditorControl1.Document.Text = ""
            ' Same dialog and same inputs, but this menu item must give type="password".
            Assert.Equal("<input type=""password"" name=""nom"" size=""20"" />", Inserer(Fenetre.ChampDeTexteMasquéToolStripMenuItem, Remplir))
        End Sub

        <Fact>
        Public Sub Zone_de_texte_ecrit_ses_colonnes_ses_lignes_et_son_texte()
            ' CheckBox1 gives readonly="readonly", the zero NumericUpDown3 adds nothing, and
            ' TextBox2 becomes the content between the tags.
            Assert.Equal("<textarea name=""avis"" cols=""30"" rows=""4"" readonly=""readonly"">Votre avis</textarea>",
                Inserer(Of Insertion_Zone_Texte)(Fenetre.ZoneDeTexteToolStripMenuItem, Sub(d)
                                                                                          d.TextBox1.Text = "avis" : d.NumericUpDown1.Value = 30 : d.NumericUpDown2.Value = 4
                                                                                          d.NumericUpDown3.Value = 0 : d.CheckBox1.Checked = True : d.CheckBox2.Checked = False
                                                                                          d.TextBox2.Text = "Votre avis"
                                                                                          d.OK_Button.PerformClick()
                                                                                      End Sub))
        End Sub

        <Fact>
        Public Sub Case_a_cocher_ecrit_son_nom_sa_valeur_et_coche()
            ' CheckBox1 checked gives checked="checked" after the value.
            Assert.Equal("<input type=""checkbox"" name=""lettre"" value=""oui"" checked=""checked"" />",
                Inserer(Of Insertion_Case_Cocher)(Fenetre.CaseÀCocherToolStripMenuItem, Sub(d)
                                                                                           d.TextBox1.Text = "lettre" : d.TextBox2.Text = "oui"
                                                                                           d.CheckBox1.Checked = True : d.CheckBox2.Checked = False
                                                                                           d.OK_Button.PerformClick()
                                                                                       End Sub))
        End Sub

        <Fact>
        Public Sub Bouton_ecrit_l_action_choisie()
            ' RadioButton2 picks the reset type and CheckBox2 adds disabled="disabled".
            Assert.Equal("<input type=""reset"" name=""effacer"" value=""Effacer"" disabled=""disabled"" />",
                Inserer(Of Insertion_Bouton)(Fenetre.BoutonToolStripMenuItem, Sub(d)
                                                                                 d.TextBox1.Text = "effacer" : d.TextBox2.Text = "Effacer"
                                                                                 d.RadioButton2.Checked = True : d.CheckBox2.Checked = True
                                                                                 d.OK_Button.PerformClick()
                                                                             End Sub))
        End Sub

        <Fact>
        Public Sub Bouton_radio_ecrit_son_groupe_et_sa_valeur()
            Assert.Equal("<input type=""radio"" name=""taille"" value=""grand"" />",
                Inserer(Of Insertion_Bouton_Radio)(Fenetre.BoutonRadioToolStripMenuItem, Sub(d)
                                                                                            d.TextBox1.Text = "taille" : d.TextBox2.Text = "grand"
                                                                                            d.CheckBox1.Checked = False : d.CheckBox2.Checked = False
                                                                                            d.OK_Button.PerformClick()
                                                                                        End Sub))
        End Sub

        <Fact>
        Public Sub Champ_d_image_ecrit_sa_source_son_texte_et_sa_taille()
            ' NumericUpDown1 at 1 gives border="1" and the combo align="middle"; the empty boxes
            ' and zero counters add nothing.
            Assert.Equal("<input type=""image"" name=""ok"" src=""ok.png"" alt=""Valider"" width=""60"" border=""1"" align=""middle"" />",
                Inserer(Of Insertion_Champ_Image)(Fenetre.ChampDimageToolStripMenuItem, Sub(d)
                                                                                           d.TextBox1.Text = "ok" : d.TextBox2.Text = "ok.png" : d.TextBox3.Text = "Valider"
                                                                                           d.TextBox4.Text = "60" : d.TextBox5.Text = "" : d.NumericUpDown1.Value = 1
                                                                                           d.ComboBox1.Text = "middle" : d.NumericUpDown2.Value = 0 : d.NumericUpDown3.Value = 0
                                                                                           d.TextBox6.Text = "" : d.NumericUpDown4.Value = 0 : d.CheckBox2.Checked = False
                                                                                           d.OK_Button.PerformClick()
                                                                                       End Sub))
        End Sub

        <Fact>
        Public Sub Champ_de_fichier_ecrit_son_nom_et_sa_taille()
            ' NumericUpDown1 gives the size; no other box is filled.
            Assert.Equal("<input type=""file"" name=""piece"" size=""30"" />",
                Inserer(Of Insertion_Champ_Fichier)(Fenetre.ChampDeFichierToolStripMenuItem, Sub(d)
                                                                                                d.TextBox1.Text = "piece" : d.NumericUpDown1.Value = 30 : d.CheckBox2.Checked = False
                                                                                                d.OK_Button.PerformClick()
                                                                                            End Sub))
        End Sub

        <Fact>
        Public Sub Caracteres_speciaux_ecrit_l_entite_choisie()
            Assert.Equal("&eacute;",
                Inserer(Of Caractere_Speciaux)(Fenetre.CaractèreSpéciauxToolStripMenuItem, Sub(d)
                                                                                             ' FindString gives the index of the first item
                                                                                             ' starting with "é"; Button1 then writes its named
                                                                                             ' entity.
                                                                                             d.ListBox1.SelectedIndex = d.ListBox1.FindString("é")
                                                                                             d.Button1.PerformClick()
                                                                                         End Sub))
        End Sub

        <Fact>
        Public Sub Annuler_ferme_sans_rien_ecrire()
            ' Cancel closes the dialog and leaves the page empty.
            Assert.Equal("",
                Inserer(Of Insertion_Tableau)(Fenetre.TableauToolStripMenuItem, Sub(d) d.Cancel_Button.PerformClick()))
        End Sub

    End Class

End Namespace
