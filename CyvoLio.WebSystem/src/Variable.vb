''' <summary>
''' Module-wide fields that the HTML reading and writing classes share.
''' </summary>
Public Module Variable
    Public Css_Classe_Balise_Actuellement_Selectionne As String
    Public HTML_PHP_Balise_Actuellement_Selectionne As String
    Public Somme_Nous_Dans_Une_Citation As Boolean
End Module
