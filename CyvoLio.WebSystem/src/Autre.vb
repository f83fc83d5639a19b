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
        ' Hex padded to eight digits gives the alpha byte first, so removing it keeps RRGGBB:
        ' Color.Red gives FFFF0000, then #FF0000.
        Dim HTML As String = "#" & Hex(Couleur.ToArgb).PadLeft(8, "0"c).Remove(0, 2)
        Return HTML
    End Function

End Class
