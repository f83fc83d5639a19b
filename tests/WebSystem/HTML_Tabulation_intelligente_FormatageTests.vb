Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class HTML_Tabulation_intelligente_FormatageTests

        <Fact>
        Public Sub Tabluation_indente_par_balise_conteneur()
            Assert.Equal("<html>" & NL & "  <body>" & NL & "    <p>x</p>" & NL & "  </body>" & NL & "</html>", HTML_Tabulation_intelligente_Formatage.Tabluation({"<html>", " <body>", "<p>x</p>", "</body>", "</html>"}, 2))
        End Sub

    End Class

End Namespace
