''' <summary>
''' The XML page of Nouveau_Document: the new document starts with its declaration.
''' </summary>
Public Class Nouveau_Document_XML

    Public Function Code() As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & Environment.NewLine
    End Function

End Class
