''' <summary>
''' The HTML page of Nouveau_Document: the title (TextBox1) and the encoding (ComboBox1) of the new
''' page. The PHP and JSP pages build on its skeleton.
''' </summary>
Public Class Nouveau_Document_HTML

    ''' <summary>
    ''' An XHTML page whose head declares Encodage and Titre, with Corps in its body.
    ''' </summary>
    Public Shared Function Squelette(ByVal Titre As String, ByVal Encodage As String, ByVal Corps As String) As String
        Return "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & Environment.NewLine & _
            "<html xmlns=""http://www.w3.org/1999/xhtml"">" & Environment.NewLine & _
            "<head>" & Environment.NewLine & _
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=" & Encodage & """ />" & Environment.NewLine & _
            "<title>" & Titre & "</title>" & Environment.NewLine & _
            "</head>" & Environment.NewLine & _
            "<body>" & Environment.NewLine & Corps & Environment.NewLine & "</body>" & Environment.NewLine & _
            "</html>" & Environment.NewLine
    End Function

    Public Function Code() As String
        Return Squelette(TextBox1.Text, ComboBox1.Text, "")
    End Function

End Class
