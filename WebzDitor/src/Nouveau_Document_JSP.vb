''' <summary>
''' The JSP page of Nouveau_Document: an HTML page (title TextBox1, encoding ComboBox1) after the
''' page directive that gives the server the same encoding.
''' </summary>
Public Class Nouveau_Document_JSP

    Public Function Code() As String
        Return "<%@ page contentType=""text/html; charset=" & ComboBox1.Text & """ pageEncoding=""" & ComboBox1.Text & """ %>" & Environment.NewLine & _
            Nouveau_Document_HTML.Squelette(TextBox1.Text, ComboBox1.Text, "")
    End Function

End Class
