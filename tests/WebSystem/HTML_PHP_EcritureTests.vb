Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class HTML_PHP_EcritureTests

        ''' <summary>The tag at the caret into the grid, one value edited, the tag written back, as
        ''' the HTML editor's CaretChange and Modifier_Balise do.</summary>
        Private Function Modifier(ByVal HTML As String, ByVal Curseur As Integer, ByVal Nom As String, ByVal Nouvelle_Valeur As String) As String
            ' Reads the tag around the caret into the grid, sets one row, and writes the tag back.
            ' The position passed to Modifier_Balise is one less than the caret.
            Dim Grille = Grille_Balise(HTML_PHP_Lecture.Recuperer_Balise_Actuel(HTML, Curseur))
            Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i)).First(Function(p) p.Name = Nom).Value = Nouvelle_Valeur
            Return HTML_PHP_Ecriture.Modifier_Balise(Curseur - 1, HTML, Grille)
        End Function

        <Fact>
        Public Sub Modifier_Balise_reecrit_la_balise_depuis_la_grille()
            ' Caret 4 is inside the a tag that follows "x". The new attribute goes after the
            ' existing ones, and the text outside the tag is unchanged.
            Assert.Equal("x<a href=""a.html"" title=""t"">lien</a>", Modifier("x<a href=""a.html"">lien</a>", 4, "title", "t"))
        End Sub

        <Fact>
        Public Sub Modifier_Balise_au_debut_du_texte()
            ' The tag starts at index 0, and caret 2 gives position 1.
            Assert.Equal("<p id=""i"">a</p>", Modifier("<p>a</p>", 2, "id", "i"))
        End Sub

        <Fact>
        Public Sub Modifier_Balise_garde_le_nom_dd()
            ' The two-letter name dd is kept whole when the tag is written back.
            Assert.Equal("x<dd id=""i"">a</dd>", Modifier("x<dd>a</dd>", 3, "id", "i"))
        End Sub

    End Class

End Namespace
