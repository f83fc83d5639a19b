Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class HTML_PHP_LectureTests

        <Fact>
        Public Sub La_balise_autour_du_curseur_et_son_nom()
            ' Caret 5 falls inside the p tag, and the whole tag is returned with its attributes.
            ' Identifier_Balise keeps only the name.
            Dim Balise As String = HTML_PHP_Lecture.Recuperer_Balise_Actuel("ab<p class=""x"">cd<i>", 5)
            Assert.Equal("<p class=""x"">", Balise)
            Assert.Equal("p", HTML_PHP_Lecture.Identifier_Balise(Balise))
        End Sub

        <Fact>
        Public Sub La_derniere_balise_du_texte_est_trouvee()
            ' Caret 4 is inside the last tag, with no tag after it.
            Assert.Equal("<p>", HTML_PHP_Lecture.Recuperer_Balise_Actuel("ab<p>cd", 4))
        End Sub

        <Fact>
        Public Sub Lire_donne_un_contenu_court()
            ' Returns the content between the start and end markers as an array.
            Assert.Equal({"Hi"}, HTML_PHP_Lecture.Lire("<title>", "</title>", "<title>Hi</title>"))
        End Sub

    End Class

End Namespace
