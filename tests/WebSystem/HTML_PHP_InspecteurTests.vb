Imports Xunit

Namespace WebSystem

    Public Class HTML_PHP_InspecteurTests

        <Fact>
        Public Sub La_grille_d_une_balise_a_ses_attributs_et_leurs_valeurs()
            Dim Grille = Grille_Balise("<a href=""page.html"" target=""_blank"">")
            ' The a tag gets 27 rows: one inspector method is called for each attribute the tag
            ' knows, matched by name without underscores, colons or hyphens.
            Assert.Equal(27, Grille.Item.Count)
            Assert.Equal("page.html", Valeur(Grille, "href"))
            Assert.Equal("_blank", Valeur(Grille, "target"))
            ' An attribute the tag does not hold reads as an empty string.
            Assert.Equal("", Valeur(Grille, "xml:lang"))
        End Sub

        <Theory>
        <InlineData("<td colspan=""2"">", "colspan")>
        <InlineData("<th colspan=""2"">", "colspan")>
        <InlineData("<form accept-charset=""utf-8"">", "accept-charset")>
        <InlineData("<iframe align=""left"">", "align")>
        <InlineData("<marquee behavior=""slide"">", "behavior")>
        <InlineData("<marquee bgcolor=""red"">", "bgcolor")>
        <InlineData("<meta scheme=""ISO"">", "scheme")>
        <InlineData("<select disabled=""disabled"">", "disabled")>
        Public Sub La_grille_lit_l_attribut_de_son_vrai_nom(ByVal Balise As String, ByVal Attribut As String)
            Dim Grille = Grille_Balise(Balise)
            ' The expected value is the text between the first pair of quotes. Each attribute,
            ' including the hyphenated ones, must come back under its own name for the tag it is
            ' on.
            Assert.Equal(Balise.Split(""""c)(1), Valeur(Grille, Attribut))
        End Sub

    End Class

End Namespace
