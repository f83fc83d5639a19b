Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class CSS_LectureTests

        ''' <summary>
        ''' Three rules on separate lines, with an element selector, an id selector and a class
        ''' selector.
        ''' </summary>
        Private ReadOnly CSS As String = "body { margin:0 }" & NL & "#menu { color:red; font-size:12px }" & NL & ".note { color:blue }"

        <Fact>
        Public Sub Noms_des_selecteurs_et_proprietes_d_une_regle()
            ' Selectors come back in source order, with their # and . kept.
            Assert.Equal({"body", "#menu", ".note"}, CSS_Lecture.Récupérer_Nom_Class(True, CSS))
            ' Each property is its name, four empty fields and its value, joined by bars.
            ' Grille_CSS uses only the first and last pieces.
            Assert.Equal({"color|||||red", "font-size|||||12px"}, CSS_Lecture.Récupérer_Propriete(CSS, "#menu"))
        End Sub

        <Fact>
        Public Sub Un_commentaire_apres_le_selecteur_est_enleve()
            Dim Commente As String = "p { margin:0 }" & NL & "h1 /* titre */ { color /* texte */:red }"
            ' Comments are removed from both the selector and the property name.
            Assert.Equal({"p", "h1"}, CSS_Lecture.Récupérer_Nom_Class(True, Commente))
            Assert.Equal({"color|||||red"}, CSS_Lecture.Récupérer_Propriete(Commente, "h1"))
        End Sub

        <Fact>
        Public Sub Une_valeur_garde_ses_deux_points()
            ' Only the first colon separates the name from the value, so the colons in the URL
            ' stay.
            Assert.Equal({"background|||||url(http://site/a.png)"}, CSS_Lecture.Récupérer_Propriete("p { background:url(http://site/a.png) }", "p"))
        End Sub

    End Class

End Namespace
