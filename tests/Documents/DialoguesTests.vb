Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Documents

    ''' <summary>
    ''' Fichier › Nouveau › Document, Outils › Options and the syntax colours dialog that the options
    ''' pages open. The harness puts config\ back after each test; the tests put back what else they
    ''' change.
    ''' </summary>
    Public Class DialoguesTests
        Inherits Menus.Programme

        ''' <summary>A click on a label, as the user's.</summary>
        Private Shared Sub Cliquer(ByVal Etiquette As Control)
            ' OnClick is Protected on Control and a label has no PerformClick, so the Click event
            ' is raised by reflection.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Etiquette, {EventArgs.Empty})
        End Sub

        Private Shared Function Editeur(ByVal Doc As Form) As CyvoLio.Windows.Forms.CodeEditorControl
            ' Find searches all nested controls; the first editor found is taken, and a document
            ' without one throws on the index.
            Return CType(Doc.Controls.Find("CodeEditorControl1", True)(0), CyvoLio.Windows.Forms.CodeEditorControl)
        End Function

        ''' <summary>The new document dialog: Reglages fills the page of the label, then OK.</summary>
        Private Function Nouveau(ByVal Etiquette As String, Optional ByVal Reglages As Action(Of Nouveau_Document) = Nothing) As Form
            ' The handler is set before the menu click below opens the dialog; the label click
            ' selects its page before Reglages fills it.
            Quand(Of Nouveau_Document)(Sub(f)
                                           Cliquer(f.Controls.Find(Etiquette, True)(0))
                                           If Reglages IsNot Nothing Then Reglages(f)
                                           f.Button1.PerformClick()
                                       End Sub)
            Fenetre.DocumentToolStripMenuItem.PerformClick()
            ' The document just created is the active MDI child once the dialog has closed.
            Return Fenetre.ActiveMdiChild
        End Function

        ''' <summary>The options dialog: Reglages sets its pages, then OK.</summary>
        Private Sub Options(ByVal Reglages As Action(Of Global.WebzDitor.Options))
            Quand(Of Global.WebzDitor.Options)(Sub(f)
                                                   Reglages(f)
                                                   f.Button1.PerformClick()
                                               End Sub)
            Fenetre.OptionsToolStripMenuItem.PerformClick()
        End Sub

        <Theory>
        <InlineData("Label1", GetType(doc_Editeur_HTML), ".html", "<title>Sans titre</title>")>
        <InlineData("Label2", GetType(doc_Editeur_PHP), ".php", "<?php")>
        <InlineData("Label3", GetType(doc_Editeur_JSP), ".jsp", "<%@ page contentType=""text/html; charset=utf-8"" pageEncoding=""utf-8"" %>")>
        <InlineData("Label4", GetType(doc_Editeur_CSS), ".css", "body {")>
        <InlineData("Label5", GetType(doc_Editeur_JavaScript), ".js", "")>
        <InlineData("Label6", GetType(doc_Editeur_Texte), ".txt", "")>
        <InlineData("Label7", GetType(doc_Editeur_XML), ".xml", "<?xml version=""1.0"" encoding=""utf-8""?>")>
        Public Sub Nouveau_document_de_chaque_sorte(ByVal Etiquette As String, ByVal Sorte As Type, ByVal Extension As String, ByVal Attendu As String)
            Dim Doc As Form = Nouveau(Etiquette)
            Assert.IsType(Sorte, Doc)
            ' The backslash escapes the dot of the extension: ".html" gives ^Sans titre\d+\.html$,
            ' which matches "Sans titre1.html".
            Assert.Matches("^Sans titre\d+\" & Extension & "$", Doc.Text)
            ' An empty expectation is checked with Equal, since Contains with an empty string
            ' would always pass.
            If Attendu = "" Then Assert.Equal("", Editeur(Doc).Document.Text) Else Assert.Contains(Attendu, Editeur(Doc).Document.Text)
            ' Modifier is read late-bound because Doc is typed as Form; a new document must not
            ' start as modified.
            Assert.False(CBool(CallByName(Doc, "Modifier", CallType.Get)))
        End Sub

        <Fact>
        Public Sub Les_reglages_de_la_page_donnent_le_texte_de_depart()
            Try
                Dim Css As Form = Nouveau("Label4", Sub(f)
                                                        With f.Nouveau_Document_CSS1
                                                            .TextBox1.Text = "h1"
                                                            .ComboBox1.Text = "Arial"
                                                            .NumericUpDown1.Value = 12
                                                            .Gras_CheckBox.Checked = True
                                                            .CheckBox1.Checked = True
                                                            .CheckBox2.Checked = True
                                                            .NumericUpDown4.Value = 20
                                                        End With
                                                    End Sub)
                Dim L As String = Environment.NewLine
                ' The expected text is exact: four-space indents, Environment.NewLine after every
                ' line, the two check boxes together giving one text-decoration line with both
                ' values, and the sizes in px.
                Assert.Equal("h1 {" & L & "    font-family:Arial;" & L & "    font-size:12px;" & L & "    font-weight:bold;" & L &
                             "    text-decoration:underline line-through;" & L & "    text-indent:20px;" & L & "}" & L, Editeur(Css).Document.Text)
                Dim Html As Form = Nouveau("Label1", Sub(f)
                                                         f.Nouveau_Document_HTML1.TextBox1.Text = "Accueil"
                                                         f.Nouveau_Document_HTML1.ComboBox1.Text = "iso-8859-1"
                                                     End Sub)
                Assert.Contains("<title>Accueil</title>", Editeur(Html).Document.Text)
                Assert.Contains("charset=iso-8859-1", Editeur(Html).Document.Text)
            Finally
                ' The dialog keeps its pages between uses: the next test starts from a new one.
                Global.WebzDitor.My.MyProject.Forms.Nouveau_Document = Nothing
            End Try
        End Sub

        <Fact>
        Public Sub Un_nouveau_document_garde_ses_annulations_dans_un_dossier_a_lui()
            Dim Doc As Form = Nouveau("Label6")
            ' Ecrire is called late-bound with the edit whose undo data the test then looks for.
            CallByName(Doc, "Ecrire", CallType.Method, "texte")
            ' Start-up offers back what it finds in the folders of temp\edit, not in temp\edit itself.
            Dim Dossiers As String() = Directory.GetDirectories(Application.StartupPath & "\temp\edit")
            ' Doc.Text is a name such as "Sans titre1.txt", so the pattern looks for files
            ' beginning "Sans titre1.txtANU" in any folder of temp\edit.
            Assert.Contains(Dossiers, Function(d) Directory.GetFiles(d, Doc.Text & "ANU*").Length > 0)
        End Sub

        <Fact>
        Public Sub Une_option_s_applique_aux_editeurs_ouverts_et_reste_au_redemarrage()
            Dim Doc As Form = Nouveau("Label4")
            Options(Sub(f)
                        ' In the options dialog Label5 selects the CSS page, whereas in the new
                        ' document dialog CSS is Label4.
                        Cliquer(f.Label5)
                        f.Options_CSS1.NumericUpDown1.Value = 15
                        f.Options_CSS1.CheckBox4.Checked = False
                    End Sub)
            ' The open editor takes the new font size and line-number setting at once, without
            ' being reopened.
            Assert.Equal(15, Editeur(Doc).FontSize)
            Assert.False(Editeur(Doc).ShowLineNumbers)
            ' A restart reads config\options.xml into fresh options.
            Option_WebzDitor = New OPTIONSS
            Class_Option.Lire_Option()
            ' The option is kept as text, hence "15" and not a number.
            Assert.Equal("15", Option_WebzDitor.CSS_PoliceSize)
            Assert.False(Option_WebzDitor.CSS_NumberLine)
        End Sub

        <Fact>
        Public Sub La_langue_de_l_interface_change_aussitot()
            Dim Langue As String = Application.StartupPath & "\language\Essai.xml"
            ' The expectations below show that entry 1 gives the Fichier menu's text and entry 360
            ' the options window's title.
            File.WriteAllText(Langue, "<?xml version=""1.0"" encoding=""utf-8""?>" & Environment.NewLine &
                              "<Language name=""Essai""><L n=""1"">File</L><L n=""360"">Settings</L></Language>")
            Try
                Options(Sub(f) f.Options_General1.ComboBox2.Text = "Essai.xml")
                Assert.Equal("Essai.xml", Option_WebzDitor.Language)
                ' The menu of the main window changes without a restart.
                Assert.Equal("File", Fenetre.FichierToolStripMenuItem.Text)
                Assert.Equal("Settings", Global.WebzDitor.My.MyProject.Forms.Options.Text)
            Finally
                File.Delete(Langue)
                ' The options dialog is dropped so the next test gets a new one rather than this
                ' one with the test language's texts.
                Global.WebzDitor.My.MyProject.Forms.Options = Nothing
            End Try
        End Sub

        <Theory>
        <InlineData("Label2", "html.syn")>
        <InlineData("Label3", "php.syn")>
        <InlineData("Label4", "jsp.syn")>
        <InlineData("Label5", "css.syn")>
        <InlineData("Label6", "javascript.syn")>
        <InlineData("Label7", "texte.syn")>
        <InlineData("Label8", "xml.syn")>
        Public Sub Une_couleur_de_syntaxe_est_ecrite_dans_le_fichier_et_relue(ByVal Etiquette As String, ByVal Fichier As String)
            Dim Syn As String = Application.StartupPath & "\syntaxes\" & Fichier
            ' The file's exact bytes are kept so Finally can put it back whatever the dialog
            ' wrote.
            Dim Avant As Byte() = File.ReadAllBytes(Syn)
            ' 18, 52 and 86 are 12, 34 and 56 in hexadecimal, so with alpha 255 the file is
            ' expected to hold ff123456.
            Dim Couleur As Color = Color.FromArgb(255, 18, 52, 86)
            Dim Relu As New List(Of Object)
            Try
                ' Both handlers are set before the options dialog opens, one for each of the two
                ' clicks on the page's Button1 below, taken in that order: the first writes the
                ' colour, the second reads it back and cancels.
                Quand(Of Colorisation_Syntaxe)(Sub(f)
                                                   f.PropertyGrid1.Item(0).Value = Couleur
                                                   f.OK_Button.PerformClick()
                                               End Sub)
                Quand(Of Colorisation_Syntaxe)(Sub(f)
                                                   Relu.AddRange({f.PropertyGrid1.Item(0).Value, f.PropertyGrid1.Item(1).Value})
                                                   f.Cancel_Button.PerformClick()
                                               End Sub)
                Options(Sub(f)
                            Cliquer(f.Controls.Find(Etiquette, True)(0))
                            ' Clicking the label leaves one language page visible; Single throws
                            ' if none or more than one is.
                            Dim Page As Options_Langage = f.Controls.OfType(Of Options_Langage).Single(Function(p) p.Visible)
                            Page.Button1.PerformClick()
                            Page.Button1.PerformClick()
                        End Sub)
                Assert.Contains("ForeColor=""ff123456""", File.ReadAllText(Syn))
                Assert.Equal(Couleur, Relu(0))
                ' A colour written as "0" is no colour, not transparent black.
                Assert.True(CType(Relu(1), Color).IsEmpty)
            Finally
                ' Restored in Finally, so a failing assertion does not leave the changed colours
                ' for later tests.
                File.WriteAllBytes(Syn, Avant)
            End Try
        End Sub

    End Class

End Namespace
