Imports System.Drawing
Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class CSS_InspecteurTests

        <Fact>
        Public Sub Mise_A_Jour_PropertyGrid_remplit_la_grille_d_une_regle()
            Dim Grille = Grille_CSS("h1 { font-size:12px }", "h1")
            ' Mise_A_Jour_PropertyGrid adds 108 rows whatever the rule holds; only the properties
            ' present in the rule get values.
            Assert.Equal(108, Grille.Item.Count)
            Assert.Equal("12px", Valeur(Grille, "font-size"))
            ' A colour row the rule does not set keeps Color.Empty.
            Assert.Equal(Color.Empty, Valeur(Grille, "color"))
            Dim Display = Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i)).First(Function(p) p.Name = "display")
            Assert.Equal("Classification", Display.Category)
            ' display sits in the Classification category and offers a list of choices.
            Assert.NotNull(Display.Choices)
        End Sub

        <Fact>
        Public Sub Les_noms_de_la_grille_sont_des_proprietes_CSS()
            Const CSS As String = "table { border-collapse:collapse; quotes:none; widows:2 }"
            ' A round trip with an untouched grid gives each property back under its CSS name.
            ' Grille_CSS matches rows by name, so a row named differently would lose its value.
            Assert.Equal("table {" & NL & "    border-collapse:collapse;" & NL & "    quotes:none;" & NL & "    widows:2" & NL & "}", CSS_Ecriture.Ecrire_Propriete(CSS, "table", Grille_CSS(CSS, "table")))
        End Sub

    End Class

End Namespace
