''' <summary>
''' The text page of Nouveau_Document: the new file starts empty.
''' </summary>
Public Class Nouveau_Document_Texte

    Public Function Code() As String
        Return ""
    End Function

End Class
