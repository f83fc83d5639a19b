''' <summary>
''' Cette classe contient des methodes variés
''' </summary>
Public Class Autre

    ''' <summary>
    ''' Vérifie que la couleur, conforme à la norme RGB(A) (Décimal), soit en HTML (Hexadécimal).
    ''' </summary>
    ''' <param name="Couleur">Couleur au format RGB(A) (Décimal).</param>
    ''' <returns>String</returns>
    ''' <remarks>Dans la mesure du possible, retrouve la couleur en HTML.</remarks>
    Public Shared Function Color_To_HTML(Couleur As Color) As String
        ' Hex gives the alpha byte as the first two digits of an opaque colour, so removing them
        ' keeps RRGGBB: Color.Red gives FFFF0000, then #FF0000.
        Dim HTML As String = "#" & Hex(Couleur.ToArgb).Remove(0, 2)
        Return HTML
    End Function

End Class
