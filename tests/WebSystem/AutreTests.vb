Imports System.Drawing
Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class AutreTests

        <Fact>
        Public Sub Color_To_HTML_ecrit_RRGGBB()
            ' Each channel is written as two uppercase hex digits: 255, 128 and 0 give FF, 80 and
            ' 00.
            Assert.Equal("#FF8000", Autre.Color_To_HTML(Color.FromArgb(255, 128, 0)))
        End Sub

        <Fact>
        Public Sub Color_To_HTML_garde_six_chiffres_pour_un_alpha_faible()
            ' Alpha is dropped: an alpha of 8 still gives six digits. Color.Transparent, which is
            ' white with zero alpha, gives #FFFFFF.
            Assert.Equal("#FF0000", Autre.Color_To_HTML(Color.FromArgb(8, 255, 0, 0)))
            Assert.Equal("#FFFFFF", Autre.Color_To_HTML(Color.Transparent))
        End Sub

    End Class

End Namespace
