Imports System.Drawing
Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class CSS_EcritureTests

        <Fact>
        Public Sub Ecrire_Propriete_reecrit_la_regle_depuis_la_grille()
            Dim CSS As String = "p { margin:0 }" & NL & "h1 { color:red; font-size:12px }"
            ' The grid is filled from the h1 rule only.
            Dim Grille = Grille_CSS(CSS, "h1")
            ' An edit in the grid: the colour picked for "color" comes back as a Color.
            Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i)).First(Function(p) p.Name = "color").Value = Color.Blue
            ' Only the h1 rule is rewritten and p is left untouched. Each property goes on its own
            ' line with four spaces of indent and a semicolon after every property but the last,
            ' and the picked Color comes out as #RRGGBB.
            Assert.Equal("p { margin:0 }" & NL & "h1 {" & NL & "    color:#0000FF;" & NL & "    font-size:12px" & NL & "}", CSS_Ecriture.Ecrire_Propriete(CSS, "h1", Grille))
        End Sub

        <Fact>
        Public Sub Ecrire_Propriete_vide_la_regle_quand_la_grille_est_vide()
            Dim Grille = Grille_CSS("h1 { color:red }", "h1")
            Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i)).First(Function(p) p.Name = "color").Value = ""
            ' With its only value cleared, the rule keeps its selector and braces but has no body.
            Assert.Equal("h1 {" & NL & "}", CSS_Ecriture.Ecrire_Propriete("h1 { color:red }", "h1", Grille))
        End Sub

        <Fact>
        Public Sub Ecrire_Propriete_trouve_un_selecteur_suivi_d_un_commentaire()
            Dim CSS As String = "p { margin:0 }" & NL & "h1 /* titre */ { color:red }"
            Dim Grille = Grille_CSS(CSS, "h1")
            ' The comment between the selector and the brace stays in the output, and the rule is
            ' still found.
            Assert.Equal("p { margin:0 }" & NL & "h1 /* titre */ {" & NL & "    color:red" & NL & "}", CSS_Ecriture.Ecrire_Propriete(CSS, "h1", Grille))
        End Sub

        <Fact>
        Public Sub Ecrire_Crochet_ferme_le_bloc()
            ' When the text after the rule starts with a line break, the result is a line break
            ' and "}". When that text opens another block, an extra break comes first. When the
            ' text already closes the rule on the same line, the result is Nothing.
            Assert.Equal(NL & "}", CSS_Ecriture.Ecrire_Crochet("h1 {", NL & "p"))
            Assert.Equal(NL & NL & "}", CSS_Ecriture.Ecrire_Crochet("h1 {", NL & "p {"))
            Assert.Null(CSS_Ecriture.Ecrire_Crochet("h1 {", " color:red }"))
        End Sub

    End Class

End Namespace
