Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports WebzDitor
Imports Xunit

Namespace Sites

    ''' <summary>
    ''' The web sites of config\site.xml: the new site wizard (Site › Nouveau site), the site manager
    ''' (Site › Gestionnaire de site) with its edit dialog, and the explorer's Sites list that makes a
    ''' site the current one.
    ''' </summary>
    Public Class SitesTests
        Inherits Menus.Programme

        ''' <summary>
        ''' Every test overwrites this file through Ecrire_Sites before acting, and Lire_Sites reads
        ''' it back afterwards, so no test depends on the sites another test left behind.
        ''' </summary>
        Private ReadOnly Fichier_Sites As String = Application.StartupPath & "\config\site.xml"

        ''' <summary>site.xml holding these Site elements (title, path), then the explorer's list read again.</summary>
        Private Sub Ecrire_Sites(ParamArray Sites()() As String)
            Dim Xml As String = "<?xml version=""1.0"" encoding=""iso-8859-1""?>" & Environment.NewLine & "<Root>" & Environment.NewLine
            For Each Site() As String In Sites
                Xml &= "<Site title=""" & Site(0) & """ path=""" & Site(1) & """ adress=""http://" & Site(0) & ".example/"" host=""ftp." & Site(0) & ".example"" user=""u" & Site(0) & """ pass=""p" & Site(0) & """ />" & Environment.NewLine
            Next
            File.WriteAllText(Fichier_Sites, Xml & "</Root>")
            ' Reloads the explorer's Sites list, so Liste_Explorateur reflects the file just
            ' written and not the one an earlier test wrote.
            Fenetre.Explorateur_de_Fichiers.Lister_Sites()
        End Sub

        ''' <summary>Each Site of site.xml as "title|path|adress|host|user|pass".</summary>
        Private Function Lire_Sites() As String()
            Dim Document As New XmlDocument()
            Document.Load(Fichier_Sites)
            ' Reads the attributes in a fixed order, in document order, so the assertions also
            ' check the order of the sites. GetAttribute returns an empty string for a missing
            ' attribute, so a missing field shows as an empty piece between two bars.
            Return Document.GetElementsByTagName("Site").Cast(Of XmlElement).Select(Function(s) String.Join("|", {"title", "path", "adress", "host", "user", "pass"}.Select(Function(a) s.GetAttribute(a)))).ToArray()
        End Function

        ''' <summary>
        ''' The combo's items as text, including the separator and the "Nouveau site..." entry that
        ''' follow the sites.
        ''' </summary>
        Private Function Liste_Explorateur() As String()
            Return Fenetre.Explorateur_de_Fichiers.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
        End Function

        ''' <summary>Goes through the three pages of the wizard and finishes; the summary's three values go to Recap.</summary>
        Private Sub Remplir_Assistant(ByVal f As Nouveau_Site, ByVal Titre As String, ByVal Recap As List(Of String))
            ' Button3 moves the wizard on, one page per click. Before the third click, which
            ' finishes the wizard, the summary page's three labels and the button's own text are
            ' recorded.
            f.Nouveau_Site_11.TextBox1.Text = Titre
            f.Nouveau_Site_11.TextBox2.Text = Path.Combine(Dossier, Titre)
            f.Nouveau_Site_11.TextBox3.Text = "http://" & Titre & ".example/"
            f.Button3.PerformClick()
            f.Nouveau_Site_21.TextBox1.Text = "ftp." & Titre & ".example"
            f.Nouveau_Site_21.TextBox2.Text = "u" & Titre
            f.Nouveau_Site_21.TextBox3.Text = "p" & Titre
            f.Button3.PerformClick()
            Recap.AddRange({f.Nouveau_Site_31.Label5.Text, f.Nouveau_Site_31.Label6.Text, f.Nouveau_Site_31.Label7.Text, f.Button3.Text})
            f.Button3.PerformClick()
        End Sub

        <Fact>
        Public Sub Nouveau_site_ajoute_deux_sites_a_site_xml_et_a_la_liste_de_l_explorateur()
            ' Starts with no sites. Each Quand is set up before the menu click that opens the
            ' wizard it handles; Alpha comes from NouveauSiteToolStripMenuItem and Beta from
            ' SiteToolStripMenuItem1.
            Ecrire_Sites()
            Dim Recap As New List(Of String)
            Quand(Of Nouveau_Site)(Sub(f) Remplir_Assistant(f, "Alpha", Recap))
            Fenetre.NouveauSiteToolStripMenuItem.PerformClick()
            Quand(Of Nouveau_Site)(Sub(f) Remplir_Assistant(f, "Beta", Recap))
            Fenetre.SiteToolStripMenuItem1.PerformClick()

            ' Only the first wizard's record is checked here: the title, folder and address from
            ' the summary, then the last page's button text.
            Assert.Equal({"Alpha", Path.Combine(Dossier, "Alpha"), "http://Alpha.example/", "Terminer"}, Recap.Take(4))
            ' Both wizard runs end up in site.xml, in the order they were added, with the FTP
            ' values from the second page.
            Assert.Equal({"Alpha|" & Path.Combine(Dossier, "Alpha") & "|http://Alpha.example/|ftp.Alpha.example|uAlpha|pAlpha",
                          "Beta|" & Path.Combine(Dossier, "Beta") & "|http://Beta.example/|ftp.Beta.example|uBeta|pBeta"}, Lire_Sites())
            ' The explorer lists the sites in file order, then the separator and the new-site
            ' entry.
            Assert.Equal({"Alpha", "Beta", "---------------", "Nouveau site..."}, Liste_Explorateur())
        End Sub

        <Fact>
        Public Sub L_assistant_refuse_un_nom_vide_un_dossier_vide_et_un_nom_deja_pris()
            ' Alpha already exists, so the third try is a duplicate name.
            Ecrire_Sites({"Alpha", Dossier})
            Dim Messages As New List(Of String)
            Dim Pages As New List(Of Boolean)
            ' Posted, so that each message box opens outside the watch that handed the wizard over.
            Quand(Of Nouveau_Site)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                              ' The three tries are an empty name, an empty folder
                                                                              ' and a name already taken. Each time, Quand_Message
                                                                              ' is armed just before the click to answer the box
                                                                              ' with OK and keep its text. Pages records whether
                                                                              ' the first page is still shown, meaning the wizard
                                                                              ' did not move on.
                                                                              For Each Essai() As String In {New String() {"", Dossier}, New String() {"Beta", ""}, New String() {"Alpha", Dossier}}
                                                                                  f.Nouveau_Site_11.TextBox1.Text = Essai(0)
                                                                                  f.Nouveau_Site_11.TextBox2.Text = Essai(1)
                                                                                  Quand_Message(DialogResult.OK, Messages)
                                                                                  f.Button3.PerformClick()
                                                                                  Pages.Add(f.Nouveau_Site_11.Visible)
                                                                              Next
                                                                              ' Button1 then closes the wizard. The last assertion
                                                                              ' shows that site.xml still holds only Alpha.
                                                                              f.Button1.PerformClick()
                                                                          End Sub)))
            Fenetre.NouveauSiteToolStripMenuItem.PerformClick()

            Assert.Equal({"Veuillez indiquer le nom du site.", "Veuillez choisir le dossier du site.", "Un site porte déjà ce nom."}, Messages)
            Assert.Equal({True, True, True}, Pages)
            Assert.Equal({"Alpha|" & Dossier & "|http://Alpha.example/|ftp.Alpha.example|uAlpha|pAlpha"}, Lire_Sites())
        End Sub

        <Fact>
        Public Sub Le_gestionnaire_modifie_un_site()
            Ecrire_Sites({"Alpha", Dossier}, {"Beta", Dossier})
            Dim Lu As String = Nothing
            Quand(Of Gestionnaire_des_sites)(Sub(g) g.BeginInvoke(New MethodInvoker(Sub()
                                                                                        ' Index 1 is Beta. Button2 opens the Modifier_Site
                                                                                        ' dialog, which the next Quand handles, and Button5
                                                                                        ' then closes the manager.
                                                                                        g.ListBox1.SelectedIndex = 1
                                                                                        g.Button2.PerformClick()
                                                                                        g.Button5.PerformClick()
                                                                                    End Sub)))
            Quand(Of Modifier_Site)(Sub(m)
                                        ' The six boxes are recorded before editing, in the same
                                        ' order as Lire_Sites, to prove the dialog was filled from
                                        ' the selected site.
                                        Lu = String.Join("|", {m.TextBox1.Text, m.TextBox2.Text, m.TextBox3.Text, m.TextBox4.Text, m.TextBox5.Text, m.TextBox6.Text})
                                        m.TextBox1.Text = "Gamma"
                                        m.TextBox4.Text = "ftp.gamma.example"
                                        m.OK_Button.PerformClick()
                                    End Sub)
            Fenetre.GestionnaireDeSiteToolStripMenuItem.PerformClick()

            Assert.Equal("Beta|" & Dossier & "|http://Beta.example/|ftp.Beta.example|uBeta|pBeta", Lu)
            ' Only the title and host change. Beta's address, user and password stay, and the
            ' edited site keeps its second place in the file.
            Assert.Equal({"Alpha|" & Dossier & "|http://Alpha.example/|ftp.Alpha.example|uAlpha|pAlpha",
                          "Gamma|" & Dossier & "|http://Beta.example/|ftp.gamma.example|uBeta|pBeta"}, Lire_Sites())
            Assert.Equal({"Alpha", "Gamma", "---------------", "Nouveau site..."}, Liste_Explorateur())
        End Sub

        <Fact>
        Public Sub Le_gestionnaire_supprime_un_site()
            Ecrire_Sites({"Alpha", Dossier}, {"Beta", Dossier})
            Dim Liste As String() = Nothing
            Quand(Of Gestionnaire_des_sites)(Sub(g)
                                                 ' Button3 removes the selected site, Alpha. The
                                                 ' manager's list is read before Button5 closes the
                                                 ' manager.
                                                 g.ListBox1.SelectedIndex = 0
                                                 g.Button3.PerformClick()
                                                 Liste = g.ListBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
                                                 g.Button5.PerformClick()
                                             End Sub)
            Fenetre.GestionnaireDeSiteToolStripMenuItem.PerformClick()

            Assert.Equal({"Beta"}, Liste)
            Assert.Equal({"Beta|" & Dossier & "|http://Beta.example/|ftp.Beta.example|uBeta|pBeta"}, Lire_Sites())
            Assert.Equal({"Beta", "---------------", "Nouveau site..."}, Liste_Explorateur())
        End Sub

        <Fact>
        Public Sub Choisir_un_site_en_fait_le_site_courant_et_montre_les_fichiers_de_son_dossier()
            ' Each site folder holds one lowercase .html file, so the explorer's file list shows
            ' which site is current.
            For Each Nom As String In {"Alpha", "Beta"}
                Directory.CreateDirectory(Path.Combine(Dossier, Nom))
                File.WriteAllText(Path.Combine(Dossier, Nom, Nom.ToLower & ".html"), "<p></p>")
            Next
            Ecrire_Sites({"Alpha", Path.Combine(Dossier, "Alpha")}, {"Beta", Path.Combine(Dossier, "Beta")})
            Dim Explorateur As box_Explorateur_Fichier = Fenetre.Explorateur_de_Fichiers
            ' Reads lv2's item texts fresh on each call.
            Dim Fichiers As Func(Of String()) = Function() Explorateur.lv2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()

            ' From the explorer's Sites list.
            Explorateur.ComboBox1.SelectedIndex = 1
            ' Waits until the listing shows beta.html, so the assertions run only after the
            ' explorer has switched folders. Index 1 is Beta because the combo lists the sites in
            ' file order.
            Attendre(Function() Fichiers().Contains("beta.html"))
            ' The current site takes its title, folder and address from the chosen Site element.
            Assert.Equal("Beta", Variables.Site_Actuel.Titre)
            Assert.Equal(Path.Combine(Dossier, "Beta"), Variables.Site_Actuel.Dossier)
            Assert.Equal("http://Beta.example/", Variables.Site_Actuel.Adresse)
            ' Exactly one file is listed, so only Beta's folder is shown, not Alpha's as well.
            Assert.Equal({"beta.html"}, Fichiers())

            ' From the site manager's Ouvrir.
            Quand(Of Gestionnaire_des_sites)(Sub(g)
                                                 g.ListBox1.SelectedIndex = 0
                                                 ' Button4 opens the selected site, index 0, which is
                                                 ' Alpha, and the listing then switches to Alpha's
                                                 ' folder.
                                                 g.Button4.PerformClick()
                                             End Sub)
            Fenetre.GestionnaireDeSiteToolStripMenuItem.PerformClick()
            Attendre(Function() Fichiers().Contains("alpha.html"))
            Assert.Equal("Alpha", Variables.Site_Actuel.Titre)
            Assert.Equal({"alpha.html"}, Fichiers())
        End Sub

    End Class

End Namespace
