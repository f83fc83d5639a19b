Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class HTML_Tabulation_intelligente_FormatageTests

        <Fact>
        Public Sub Tabluation_indente_par_balise_conteneur()
            Assert.Equal("<html>" & NL & "  <body>" & NL & "    <p>x</p>" & NL & "  </body>" & NL & "</html>", HTML_Tabulation_intelligente_Formatage.Tabluation({"<html>", " <body>", "<p>x</p>", "</body>", "</html>"}, 2))
        End Sub

        ''' <summary>A row that opens and closes its first cell on its own line is still open after it.</summary>
        <Fact>
        Public Sub Tabluation_compte_la_ligne_qui_referme_une_autre_balise_que_la_sienne()
            Assert.Equal("<table>" & NL & "  <tr><td>a</td>" & NL & "  </tr>" & NL & "</table>" & NL & "<div>" & NL & "  <p>x</p>" & NL & "</div>", HTML_Tabulation_intelligente_Formatage.Tabluation({"<table>", "<tr><td>a</td>", "</tr>", "</table>", "<div>", "<p>x</p>", "</div>"}, 2))
        End Sub

    End Class

End Namespace
