''' <summary>
''' Builds an HTML preview page for a CSS stylesheet and writes it to disk as a hidden file. The CSS
''' text goes into the page's STYLE block. Each name returned by CSS_Lecture.Récupérer_Nom_Class is
''' mapped to a sample element, so the rules can be seen applied in the page body. The page is
''' written to FileName. The function gives back Nothing, so callers must read the file itself.
''' </summary>
Public Class CSS_Apercu

    ' Tous les éléments contenut dans cette classe peuvent changer
    ' sans en informer les utilisateur.

    ''' <returns>Object</returns>
    Public Shared Function Créer_Aperçu(ByVal CSS As String, ByVal FileName As String) As Object

        Dim Result As String = Nothing
        Dim [Class], Enrobant As String
        ' HTML starts as Nothing, which Visual Basic concatenation treats as an empty string. If
        ' no name yields markup, the body stays empty.
        Dim HTML As String = Nothing

        ' The stylesheet sits inside an HTML comment within the STYLE block, and applies to every
        ' sample element added below.
        Enrobant = "" _
                & "<HTML><HEAD><TITLE>Aperçu</TITLE>" & Environment.NewLine _
                & "<STYLE TYPE=""text/css""><!--" & Environment.NewLine _
                & CSS & Environment.NewLine _
                & "--></STYLE>" & Environment.NewLine _
                & "</HEAD><BODY>" & Environment.NewLine

        ' Samples appear in the same order as the names are returned.
        For Each [Class] In CSS_Lecture.Récupérer_Nom_Class(True, CSS)

            ' Upper-casing makes every comparison below case-insensitive, so "h2" matches "H2".
            [Class] = [Class].ToUpper
            ' The page already has a BODY element that the rules style directly, so no sample is
            ' added for it.
            If [Class] = "BODY" Then Continue For
            ' All six heading levels share one template: "H3" gives <H3>Element H3</H3>.
            If [Class] = "H1" _
                OrElse [Class] = "H2" _
                OrElse [Class] = "H3" _
                OrElse [Class] = "H4" _
                OrElse [Class] = "H5" _
                OrElse [Class] = "H6" Then
                HTML = HTML & "<" & [Class] & ">Element " & [Class] & "</" & [Class] & "><BR />" & Environment.NewLine
            ElseIf [Class] = "A" Then
                HTML = HTML & "<A HREF=""#""TARGET=""_blank"">Element A</A><BR />" & Environment.NewLine

            ElseIf [Class] = "B" Then
                HTML = HTML & "<B>Element B</B><BR />" & Environment.NewLine
            ElseIf [Class] = "BLOCKQUOTE" Then
                HTML = HTML & "<BLOCKQUOTE>Element BLOCKQUOTE</BLOCKQUOTE><BR />" & Environment.NewLine
            ElseIf [Class] = "CODE" Then
                HTML = HTML & "<CODE>Element CODE</CODE><BR />" & Environment.NewLine
            ElseIf [Class] = "DIV" Then
                HTML = HTML & "<DIV>Element DIV</DIV><BR />" & Environment.NewLine
            ElseIf [Class] = "EM" Then
                HTML = HTML & "<EM>Element EM</EM><BR />" & Environment.NewLine
            ElseIf [Class] = "FORM" Then
                HTML = HTML & "<FORM>Element FORM</FORM><BR />" & Environment.NewLine
            ElseIf [Class] = "I" Then
                HTML = HTML & "<I>Element I</I><BR />" & Environment.NewLine
            ElseIf [Class] = "INPUT" Then
                HTML = HTML & "<FORM><INPUT VALUE=""Element INPUT"" /></FORM><BR />" & Environment.NewLine
            ElseIf [Class] = "LI" OrElse [Class] = "OL" Then
                HTML = HTML & "<OL><LI>Element " & [Class] & "</LI></OL><BR />" & Environment.NewLine
            ElseIf [Class] = "P" Then
                HTML = HTML & "<P>Element P</P><BR />" & Environment.NewLine
            ElseIf [Class] = "PRE" Then
                HTML = HTML & "<PRE>Element PRE</PRE><BR />" & Environment.NewLine
            ElseIf [Class] = "SMALL" Then
                HTML = HTML & "<SMALL>Element SMALL</SMALL><BR />" & Environment.NewLine
            ElseIf [Class] = "SPAN" Then
                HTML = HTML & "<SPAN>Element SPAN</SPAN><BR />" & Environment.NewLine
            ElseIf [Class] = "STRONG" Then
                HTML = HTML & "<STRONG>Element STRONG</STRONG><BR />" & Environment.NewLine
            ElseIf [Class] = "TABLE" OrElse [Class] = "TD" OrElse [Class] = "TR" Then
                HTML = HTML & "<TABLE><TR><TD>Element " & [Class] & "</TD></TR></TABLE><BR />" & Environment.NewLine
            ElseIf [Class] = "TH" Then
                HTML = HTML & "<TABLE><TR><TH>Element TH</TH></TR></TABLE><BR />" & Environment.NewLine
            ElseIf [Class] = "TEXTAREA" Then
                HTML = HTML & "<FORM><TEXTAREA>""Element TEXTAREA""</TEXTAREA></FORM><BR />" & Environment.NewLine
            ElseIf [Class] = "UL" Then
                HTML = HTML & "<UL><LI>Element UL</LI></UL><BR />" & Environment.NewLine
            ElseIf [Class].StartsWith(".") Then
                ' The leading dot is dropped for the attribute: ".NOTE" gives <DIV
                ' CLASS="NOTE">Class .NOTE</DIV>.
                HTML = HTML & "<DIV CLASS=""" & [Class].Substring(1, [Class].Length - 1) & """>Class " & [Class] & "</DIV><BR />" & Environment.NewLine
            ElseIf [Class].StartsWith("#") Then
                HTML = HTML & "<DIV ID=""" & [Class].Substring(1, [Class].Length - 1) & """>Id " & [Class] & "</DIV><BR />" & Environment.NewLine
            ElseIf Not [Class].Contains("#") Then
                If [Class].Contains(".") Then
                    Continue For
                Else
                    HTML = HTML & "<" & [Class] & ">Element " & [Class] & "</" & [Class] & "><BR />" & Environment.NewLine
                End If
            Else
                ' Names with "#" after the first character, such as "DIV#MAIN", get no sample.
                Continue For
            End If

        Next

        Dim Envelopant As String = "" _
                    & "</BODY></HTML>"

        Result = Enrobant & HTML & Envelopant

        ' A file hidden by an earlier call is reset to Normal first, because writing over a hidden
        ' file can be refused.
        If My.Computer.FileSystem.FileExists(FileName) Then My.Computer.FileSystem.GetFileInfo(FileName).Attributes = IO.FileAttributes.Normal
        ' False overwrites the file instead of appending to it.
        My.Computer.FileSystem.WriteAllText(FileName, Result, False)
        ' The file is hidden again after each write, which is why the reset above is needed on the
        ' next call.
        My.Computer.FileSystem.GetFileInfo(FileName).Attributes = IO.FileAttributes.Hidden
        Return Nothing
    End Function

End Class
