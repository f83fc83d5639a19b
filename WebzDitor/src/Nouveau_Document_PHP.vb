''' <summary>
''' The PHP page of Nouveau_Document: an HTML page (title TextBox1, encoding ComboBox1) whose body
''' holds an empty PHP block.
''' </summary>
Public Class Nouveau_Document_PHP

    Public Function Code() As String
        Return Nouveau_Document_HTML.Squelette(TextBox1.Text, ComboBox1.Text, "<?php" & Environment.NewLine & Environment.NewLine & "?>")
    End Function

End Class
