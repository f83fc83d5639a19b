''' <summary>
''' The JavaScript page of Nouveau_Document: the new file starts empty.
''' </summary>
Public Class Nouveau_Document_JavaScript

    Public Function Code() As String
        Return ""
    End Function

End Class
