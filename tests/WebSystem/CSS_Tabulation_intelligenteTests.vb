Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class CSS_Tabulation_intelligenteTests

        <Fact>
        Public Sub Tabluation_indente_par_niveau_d_accolades()
            ' Leading and trailing spaces are trimmed, lines inside braces get the given width of
            ' indent, the closing brace goes back to level 0, and the lines are joined with NL.
            Assert.Equal("h1 {" & NL & "    color:red;" & NL & "}", CSS_Tabulation_intelligente.Tabluation({" h1 {", "color:red;", "  }"}, 4))
        End Sub

        <Fact>
        Public Sub Une_regle_sur_une_ligne_ne_change_pas_le_niveau()
            ' A line that opens and closes its braces leaves the next line at the same level.
            Assert.Equal("h1 { color:red; }" & NL & "p {" & NL & "    margin:0;" & NL & "}", CSS_Tabulation_intelligente.Tabluation({"h1 { color:red; }", "p {", "margin:0;", "}"}, 4))
        End Sub

    End Class

End Namespace
