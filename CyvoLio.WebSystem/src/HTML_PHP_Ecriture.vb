''' <summary>
''' Replaces the tag around a position in an HTML string with one rebuilt from a property grid.
''' HTML_PHP_Lecture supplies the bounds, and the text before the '&lt;' and after the '&gt;' is
''' kept. Between them goes a tag named by Variable.HTML_PHP_Balise_Actuellement_Selectionne, which
''' Identifier_Balise must set first, with one name="value" attribute for each item that has a
''' value.
''' </summary>
Public Class HTML_PHP_Ecriture
    Public Shared Function Modifier_Balise(ByVal Position_Balise As Integer, ByVal HTML As String, ByVal CTRL As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As String
        Dim Balise As String
        Dim Position_Debut As Integer
        Dim Nouveau_HTML_1 As String
        Dim Position_Fin As Integer
        Dim Nouveau_HTML_2 As String
        Dim Nouveau_HTML As String = Nothing

        Position_Debut = HTML_PHP_Lecture.Recuperer_Position_Debut_Balise(HTML, Position_Balise)
        Position_Fin = HTML_PHP_Lecture.Recuperer_Position_Fin_Balise(HTML, Position_Balise)

        ' Position_Debut is one before the '<' and Position_Fin is one past the '>', so the old
        ' tag is dropped with both brackets.
        Nouveau_HTML_1 = HTML.Substring(0, Position_Debut + 1)
        Nouveau_HTML_2 = HTML.Substring(Position_Fin, HTML.Length - Position_Fin)

        Balise = "<" + Variable.HTML_PHP_Balise_Actuellement_Selectionne

        For i = 0 To CTRL.Item.Count - 1
            If CTRL.Item(i).Value <> Nothing Then
                ' il y a une valeur !
                Balise = Balise + " " + CTRL.Item(i).Name + "=" + Chr(34) & CTRL.Item(i).Value & Chr(34)
            End If
        Next

        'Determiner si c'est une balise auto-fermant
        If HTML.Substring(Position_Debut + 1, Position_Fin - Position_Debut - 1).Replace(" ", "").EndsWith("/>") = True Then
            'Balise auto-fermant
            Balise = Balise + "/>"
        Else
            'Balise avec fermeture
            Balise = Balise + ">"
        End If

        Nouveau_HTML = Nouveau_HTML_1 + Balise + Nouveau_HTML_2

        Modifier_Balise = Nouveau_HTML
    End Function
End Class
