''' <summary>
''' Reads tag structure out of raw HTML text by scanning strings for markers.
''' Recuperer_Balise_Actuel extracts the whole tag around a position, and
''' Determiner_Si_On_Est_Dans_Une_Citation records in Variable whether that position lies inside
''' double quotes. Recuperer_Position_Debut_Balise and Recuperer_Position_Fin_Balise give the bounds
''' where HTML_PHP_Ecriture.Modifier_Balise cuts. Identifier_Balise stores the tag name that the
''' same method writes back. Lire_Attribut, Lire_Toute_Les_Balises_De_Type and Lire pull out
''' attribute values, whole tags or delimited text; their searches run on a lowercased copy, but the
''' results keep the original casing.
''' </summary>
Public Class HTML_PHP_Lecture
    ''' <summary>
    ''' Returns the text from the '&lt;' before Position to the '&gt;' after it, in original case
    ''' and with Environment.NewLine pairs removed. It returns Nothing when Position is not inside a
    ''' tag or when any step throws. Position is 1-based, as InStr and InStrRev expect.
    ''' </summary>
    Public Shared Function Recuperer_Balise_Actuel(ByVal HTML As String, ByVal Position As Integer) As String
        '******************************************************'
        'Cette fonction permet de recupérer la balise actuelle.'
        'Essayer d'éviter les faux positifs tout en'
        'permettant de sauver au maximum de positifs possible'
        '******************************************************'
        Try
            Dim Existence As Boolean
            Dim Retour As String = Nothing

            Dim Balise_Balise_Ouverture_Sucess As Boolean
            Dim Balise_Balise_Fermeture_Sucess As Boolean
            Dim Balise_Balise_Non_Fermer As Boolean

            Dim Balise_Balise_Ouverture_Position As Integer
            Dim Balise_Balise_Fermeture_Position As Integer
            Dim Balise_Tout_Position As Integer
            Dim Position_Actuel As Integer
            Dim Longeur As Integer
            Dim HTML_Buffer As String

            Dim Boucle_Principal_Compter_Nombre_Balise_Ouverte_Position As Integer

            Balise_Balise_Ouverture_Sucess = True
            Balise_Balise_Fermeture_Sucess = True
            Balise_Balise_Non_Fermer = False
            Balise_Balise_Ouverture_Position = Position
            Balise_Tout_Position = Position
            Balise_Balise_Fermeture_Position = Position
            Position_Actuel = Position
            Longeur = 0
            HTML_Buffer = HTML
            ' Only the lowercased copy is searched; the returned slice is cut from HTML_Buffer, so
            ' it keeps the caller's casing.
            HTML = HTML.ToLower

            Boucle_Principal_Compter_Nombre_Balise_Ouverte_Position = 0

            'Essayons de trouver la balise'

            Dim Buffer As String = Nothing

            Try
                ' Both results are 1-based and are 0 when nothing is found: the nearest '<' and
                ' the nearest '>' at or before Position.
                Balise_Balise_Ouverture_Position = InStrRev(HTML, "<", Position)
                Balise_Balise_Fermeture_Position = InStrRev(HTML, ">", Position)

                ' A '>' later than the last '<' means that tag was already closed, so Position
                ' lies between tags.
                If Balise_Balise_Ouverture_Position < Balise_Balise_Fermeture_Position Then
                    Balise_Balise_Fermeture_Sucess = False
                End If
                Balise_Tout_Position = InStr(Position, HTML, ">")
                Position_Actuel = InStr(Position, HTML, "<")

                ' A '<' ahead of the next '>' means a new tag starts first, so Position is outside
                ' any tag; Position_Actuel = 0, meaning no later '<', does not count against it.
                If Position_Actuel > 0 AndAlso Balise_Tout_Position > Position_Actuel Then
                    Balise_Balise_Ouverture_Sucess = False
                End If

                If Balise_Balise_Ouverture_Sucess And Balise_Balise_Fermeture_Sucess Then
                    'Ok, la balise est fermer.

                    Longeur = Balise_Tout_Position - Balise_Balise_Ouverture_Position

                    ' Example: "ab<p id>x" with Position 5 gives an opening of 3 and a closing of
                    ' 8, so Longeur is 5 and Substring(2, 6) returns "<p id>". With no '>' after
                    ' Position, or no '<' before it, the method ends up returning Nothing.
                    Buffer = HTML_Buffer.Substring(Balise_Balise_Ouverture_Position - "<".Length, Longeur + ">".Length)
                    Buffer = Buffer.Replace(Environment.NewLine, "")

                    Existence = True
                Else
                    Existence = False
                End If
            Catch ex As Exception
                'Aucune balise trouvé'
                Existence = False
            End Try

            If Existence = True Then
                Retour = Buffer
                ' Maps Position into the buffer as Retour.Length minus the distance from Position
                ' to the closing '>'. In the example, 6 - (8 - 5) = 3, so quotes are counted in
                ' "<p ". Any removed newlines shift this offset.
                Position = Retour.Length - (Balise_Tout_Position - Position)

                Dim Citation_Actuellement_Dans_Une_Citation As Boolean
                ' With Update True, this call stores the quote state in
                ' Variable.Somme_Nous_Dans_Une_Citation; the local flag is not read afterwards.
                Citation_Actuellement_Dans_Une_Citation = Determiner_Si_On_Est_Dans_Une_Citation(Retour, Position, True)

            End If
            Recuperer_Balise_Actuel = Retour
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Scans backwards for the '&lt;' of the tag around Position and returns one less than its
    ''' zero-based index. Modifier_Balise adds 1 back, so it keeps exactly the text before the
    ''' '&lt;'. Example: "ab&lt;p&gt;" with Position 3 tests indexes 4, 3 and 2, finds '&lt;' at 2,
    ''' and returns 1.
    ''' </summary>
    Public Shared Function Recuperer_Position_Debut_Balise(ByVal HTML As String, ByVal Position As Integer) As Integer
        Dim Retour As Integer = Nothing
        Dim Boucle_Principal_Trouver_Position_Debut_Text As Integer

        Dim Premier_Char As Integer = Nothing
        Dim HTML_TEMP As String = Nothing
        Dim Position_Actuel As Integer = Nothing

        'ne pas toucher ! indique que le premier char demander par "SmartCodeSelect"
        Dim char_1_existe As Integer = Nothing


        Retour = Position
        Position_Actuel = Nothing
        'HTML = taille de la position en cours ou la position du signe et demander par"SmartCodeSelect"
        'Position = Position actuel dans HTML

        HTML_TEMP = HTML
        HTML = HTML.ToLower

        Premier_Char = Nothing
        char_1_existe = Nothing
        Boucle_Principal_Trouver_Position_Debut_Text = Nothing

        Do
            ' The first index tested is Position + 1. An index past the end, or one that goes
            ' negative because no '<' exists, makes Chars throw, and nothing here catches it.
            If HTML.Chars(Position - Boucle_Principal_Trouver_Position_Debut_Text + 1) = "<" Then
                'on a trouvé le début de la balise 
                Retour = Position - Boucle_Principal_Trouver_Position_Debut_Text
                Exit Do
            End If
            Boucle_Principal_Trouver_Position_Debut_Text = Boucle_Principal_Trouver_Position_Debut_Text + 1
            char_1_existe = 1
        Loop

        Return Retour
    End Function
    ''' <summary>
    ''' Scans forward from index Position - 1 for the next '&gt;' and returns the index just past
    ''' it, where Modifier_Balise starts the text it keeps. Example: "ab&lt;p&gt;x" with Position 3
    ''' tests indexes 2, 3 and 4, finds '&gt;' at 4, and returns 5.
    ''' </summary>
    Public Shared Function Recuperer_Position_Fin_Balise(ByVal HTML As String, ByVal Position As Integer) As Integer
        Dim Retour As Integer = Nothing
        Dim Boucle_Principal_Trouver_Position_Debut_Text As Integer

        Dim Premier_Char As Integer = Nothing
        Dim HTML_TEMP As String = Nothing
        Dim Position_Actuel As Integer = Nothing

        'ne pas toucher ! indique que le premier char demander par "SmartCodeSelect"
        Dim char_1_existe As Integer = Nothing


        Retour = Position
        Position_Actuel = Nothing
        'HTML = taille de la position en cours ou la position du signe et demander par"SmartCodeSelect"
        'Position = Position actuel dans HTML

        HTML_TEMP = HTML
        HTML = HTML.ToLower

        Premier_Char = Nothing
        char_1_existe = Nothing
        Boucle_Principal_Trouver_Position_Debut_Text = Nothing
        char_1_existe = Nothing

        Do
            ' Without a '>' from this index on, Chars runs past the end and throws; a Position of
            ' 0 throws at once.
            If HTML.Chars(Position + Boucle_Principal_Trouver_Position_Debut_Text - 1) = ">" Then
                'on a trouvé la fin de la balise 
                Retour = Position + Boucle_Principal_Trouver_Position_Debut_Text
                Exit Do
            End If
            Boucle_Principal_Trouver_Position_Debut_Text = Boucle_Principal_Trouver_Position_Debut_Text + 1
            char_1_existe = 1
        Loop

        Return Retour
    End Function
    ''' <summary>
    ''' Returns "name|||||value" for Attribut in a tag's text, or Nothing. Example: &lt;a
    ''' href="x.html" id='y'&gt; with "href" splits on '=' into &lt;a href, then "x.html" id, then
    ''' 'y'&gt;. The first piece ends with " href". The second starts with a double quote, so
    ''' splitting it on quotes makes element 1 x.html, and the result is href|||||x.html.
    ''' </summary>
    Public Shared Function Lire_Attribut(ByVal Balise As String, ByVal Attribut As String) As String
        Dim Attribut_Retour As String = Nothing
        ' Splitting on '=' cuts a value that contains '=' down to its part before the first '='.
        Dim Tableau() As String = Balise.Split("=")
        Dim Tableau_Actuel As String = Nothing

        'Cette tableau permet de gerer les guillemets et les apostrophes
        Dim Tableau_Actuel_2() As String = Nothing

        Dim Boucle_Principal_Lire_Attribut As String

        Dim Status_Recherche_De_Valeure As Boolean = False
        For Each Boucle_Principal_Lire_Attribut In Tableau
            Boucle_Principal_Lire_Attribut = Boucle_Principal_Lire_Attribut.TrimStart(" ")
            Boucle_Principal_Lire_Attribut = Boucle_Principal_Lire_Attribut.TrimEnd(" ")
            Tableau_Actuel = Boucle_Principal_Lire_Attribut
            Boucle_Principal_Lire_Attribut = Boucle_Principal_Lire_Attribut.ToLower
            If Status_Recherche_De_Valeure = False Then
                'On cherche l'attribut

                If Boucle_Principal_Lire_Attribut.EndsWith(" " + Attribut) Then
                    Status_Recherche_De_Valeure = True
                End If
            Else
                'On as trouvé l'attribut, on recherche la valeur

                If Boucle_Principal_Lire_Attribut.StartsWith(Chr(34)) Then
                    'Les guillemets
                    Tableau_Actuel_2 = Tableau_Actuel.Split(Chr(34))
                ElseIf Boucle_Principal_Lire_Attribut.StartsWith("'") Then
                    'L'apostrophe
                    Tableau_Actuel_2 = Tableau_Actuel.Split("'")

                ElseIf Boucle_Principal_Lire_Attribut.StartsWith(">") Then
                    Tableau_Actuel_2 = Tableau_Actuel.Split(">")
                End If

                Try

                    ' For an unquoted value no branch matched and Tableau_Actuel_2 is still
                    ' Nothing. The indexing then throws into the empty catch, and the method
                    ' returns Nothing.
                    Attribut_Retour = Attribut + "|||||" + Tableau_Actuel_2(1)

                Catch
                    'Pas de valeur
                End Try

                ' Only the piece right after the first matching name is examined; a later
                ' occurrence is never tried, even when this one gives no value.
                Exit For

            End If
        Next

        Return Attribut_Retour
    End Function
    ''' <summary>
    ''' Returns each piece of html that starts with Value and runs to the next '&gt;', in original
    ''' case, or an empty array when there is none. Example: Value "&lt;img" on "&lt;IMG
    ''' src=a&gt;&lt;p&gt;&lt;img&gt;" gives "&lt;IMG src=a&gt;", then a search from index 10 gives
    ''' "&lt;img&gt;".
    ''' </summary>
    Public Shared Function Lire_Toute_Les_Balises_De_Type(ByVal Value As String, ByVal html As String) As String()
        Dim html_2 As String = html
        Dim Debut As Integer = 0
        Dim Fin As Integer

        html = html.ToLower
        Dim decoupe As Integer
        Dim Precedentes() As String
        Dim Trouvees(-1) As String
        Do While Debut <> -1
            ' The html was lowercased, so Value only matches when given in lower case.
            Debut = html.IndexOf(Value, Debut)
            If Debut <> -1 Then
                Fin = html.IndexOf(">", Debut + 1)

                If Fin <> -1 Then
                    decoupe = Fin - Debut
                    Precedentes = Trouvees
                    ' The result grows by one slot per match: the old array is copied into a new
                    ' array one element larger.
                    ReDim Trouvees(Precedentes.Length)
                    Precedentes.CopyTo(Trouvees, 0)
                    Trouvees(Precedentes.Length) = html_2.Substring(Debut, decoupe + 1)
                End If
                ' The next search starts at the ">" just found. When no ">" is left, Fin is
                ' -1 and the loop ends.
                Debut = Fin
            End If
        Loop
        Return Trouvees
    End Function
    ''' <summary>
    ''' Returns the text between each Value and the next Value_2 after it, with both markers
    ''' excluded, or an empty array. Example: "&lt;title&gt;" and "&lt;/title&gt;" on
    ''' "&lt;title&gt;Home&lt;/title&gt;" find Value at 0 and Value_2 at 11, and Substring(7, 4)
    ''' gives "Home".
    ''' </summary>
    Public Shared Function Lire(ByVal Value As String, ByVal Value_2 As String, ByVal html As String) As Array
        Dim html_2 As String = html
        Dim Debut As Integer = 0
        Dim Fin As Integer

        html = html.ToLower
        Dim decoupe As Integer
        Dim Precedentes() As String
        Dim Trouvees(-1) As String
        Do While Debut <> -1
            Debut = html.IndexOf(Value, Debut)
            If Debut <> -1 Then
                ' The search for Value_2 starts after the whole Value, so the two markers cannot
                ' overlap. Both are matched against lowercased text, so they must be given in
                ' lower case.
                Fin = html.IndexOf(Value_2, Debut + Value.Length)

                If Fin <> -1 Then
                    decoupe = Fin - Debut
                    Precedentes = Trouvees
                    ReDim Trouvees(Precedentes.Length)
                    Precedentes.CopyTo(Trouvees, 0)
                    Trouvees(Precedentes.Length) = html_2.Substring(Debut + Value.Length, decoupe - Value.Length)
                End If
                ' The next Value is searched from Value_2's position; when Value_2 is missing, Fin
                ' is -1 and the loop ends.
                Debut = Fin
            End If
        Loop
        Return Trouvees
    End Function
    ''' <summary>
    ''' Counts double quotes in the first Position characters of Balise; an odd count means Position
    ''' falls inside a quoted value. Single quotes are not counted. A Position of zero or less gives
    ''' False, and a Position beyond Balise's length makes Chars throw.
    ''' </summary>
    Public Shared Function Determiner_Si_On_Est_Dans_Une_Citation(ByVal Balise As String, ByVal Position As Integer, ByVal Update As Boolean) As Boolean
        Dim Nombre_Guillemets As Integer = 0

        For i = 0 To (Position - 1)
            If Balise.Chars(i) = Chr(34) Then
                Nombre_Guillemets = Nombre_Guillemets + 1
            End If
        Next

        ' Odd test: 3 quotes give 1.5 against Int 1, so the result is True; 2 quotes give 1
        ' against 1, so the result is False.
        If Nombre_Guillemets / 2 <> Int(Nombre_Guillemets / 2) Then

            Determiner_Si_On_Est_Dans_Une_Citation = True
            If Update = True Then
                CyvoLio.WebSystem.Variable.Somme_Nous_Dans_Une_Citation = True
            End If
        Else
            Determiner_Si_On_Est_Dans_Une_Citation = False
            If Update = True Then
                CyvoLio.WebSystem.Variable.Somme_Nous_Dans_Une_Citation = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the lowercase name of the listed tag that Value starts with, or Nothing if none
    ''' matches, and stores it in Variable. Spaces are removed first, so attributes run into the
    ''' name: "&lt;td colspan=2&gt;" is tested as "&lt;tdcolspan=2&gt;" and gives "td".
    ''' </summary>
    Public Shared Function Identifier_Balise(ByVal Value As String) As String
        Dim Balise As String = Nothing

        If Value.Contains(" ") Then
            Value = Value.Replace(" ", "")
        End If
        Value = Value.ToLower

        'Balise de type "a"
        If Value.StartsWith("<a") = True Then
            ' The checks run in alphabetical order and do not stop at a match, so a longer name
            ' that extends a shorter one overwrites it: "<abbr" first sets "a", then "abbr". An
            ' unlisted name keeps a listed prefix, as "<header" gives "head". A closing tag such
            ' as "</div" matches nothing.
            Balise = "a"
        End If
        If Value.StartsWith("<abbr") = True Then
            Balise = "abbr"
        End If
        If Value.StartsWith("<acronym") = True Then
            Balise = "acronym"
        End If
        If Value.StartsWith("<address") = True Then
            Balise = "address"
        End If
        If Value.StartsWith("<applet") = True Then
            Balise = "applet"
        End If
        If Value.StartsWith("<area") = True Then
            Balise = "area"
        End If
        If Value.StartsWith("<b") = True Then
            Balise = "b"
        End If
        If Value.StartsWith("<base") = True Then
            Balise = "base"
        End If
        If Value.StartsWith("<bdo") = True Then
            Balise = "bdo"
        End If
        If Value.StartsWith("<bgsound") = True Then
            Balise = "bgsound"
        End If
        If Value.StartsWith("<big") = True Then
            Balise = "big"
        End If
        If Value.StartsWith("<blockquote") = True Then
            Balise = "blockquote"
        End If
        If Value.StartsWith("<body") = True Then
            Balise = "body"
        End If
        If Value.StartsWith("<br") = True Then
            Balise = "br"
        End If
        If Value.StartsWith("<button") = True Then
            Balise = "button"
        End If
        If Value.StartsWith("<caption") = True Then
            Balise = "caption"
        End If
        If Value.StartsWith("<cite") = True Then
            Balise = "cite"
        End If
        If Value.StartsWith("<code") = True Then
            Balise = "code"
        End If
        If Value.StartsWith("<col") = True Then
            Balise = "col"
        End If
        If Value.StartsWith("<colgroup") = True Then
            Balise = "colgroup"
        End If
        If Value.StartsWith("<dd") = True Then
            Balise = "dd"
        End If
        If Value.StartsWith("<del") = True Then
            Balise = "del"
        End If
        If Value.StartsWith("<dfn") = True Then
            Balise = "dfn"
        End If
        If Value.StartsWith("<div") = True Then
            Balise = "div"
        End If
        If Value.StartsWith("<dl") = True Then
            Balise = "dl"
        End If
        If Value.StartsWith("<dt") = True Then
            Balise = "dt"
        End If
        If Value.StartsWith("<em") = True Then
            Balise = "em"
        End If
        If Value.StartsWith("<fieldset") = True Then
            Balise = "fieldset"
        End If
        If Value.StartsWith("<form") = True Then
            Balise = "form"
        End If
        If Value.StartsWith("<h1") = True Then
            Balise = "h1"
        End If
        If Value.StartsWith("<h2") = True Then
            Balise = "h2"
        End If
        If Value.StartsWith("<h3") = True Then
            Balise = "h3"
        End If
        If Value.StartsWith("<h4") = True Then
            Balise = "h4"
        End If
        If Value.StartsWith("<h5") = True Then
            Balise = "h5"
        End If
        If Value.StartsWith("<h6") = True Then
            Balise = "h6"
        End If
        If Value.StartsWith("<head") = True Then
            Balise = "head"
        End If
        If Value.StartsWith("<hr") = True Then
            Balise = "hr"
        End If
        If Value.StartsWith("<html") = True Then
            Balise = "html"
        End If
        If Value.StartsWith("<i") = True Then
            Balise = "i"
        End If
        If Value.StartsWith("<iframe") = True Then
            Balise = "iframe"
        End If
        If Value.StartsWith("<img") = True Then
            Balise = "img"
        End If
        If Value.StartsWith("<input") = True Then
            Balise = "input"
        End If
        If Value.StartsWith("<ins") = True Then
            Balise = "ins"
        End If
        If Value.StartsWith("<kbd") = True Then
            Balise = "kbd"
        End If
        If Value.StartsWith("<label") = True Then
            Balise = "label"
        End If
        If Value.StartsWith("<legend") = True Then
            Balise = "legend"
        End If
        If Value.StartsWith("<li") = True Then
            Balise = "li"
        End If
        If Value.StartsWith("<link") = True Then
            Balise = "link"
        End If
        If Value.StartsWith("<map") = True Then
            Balise = "map"
        End If
        If Value.StartsWith("<marquee") = True Then
            Balise = "marquee"
        End If
        If Value.StartsWith("<menu") = True Then
            Balise = "menu"
        End If
        If Value.StartsWith("<meta") = True Then
            Balise = "meta"
        End If
        If Value.StartsWith("<noscript") = True Then
            Balise = "noscript"
        End If
        If Value.StartsWith("<object") = True Then
            Balise = "object"
        End If
        If Value.StartsWith("<ol") = True Then
            Balise = "ol"
        End If
        If Value.StartsWith("<optgroup") = True Then
            Balise = "optgroup"
        End If
        If Value.StartsWith("<option") = True Then
            Balise = "option"
        End If
        If Value.StartsWith("<p") = True Then
            Balise = "p"
        End If
        If Value.StartsWith("<param") = True Then
            Balise = "param"
        End If
        If Value.StartsWith("<pre") = True Then
            Balise = "pre"
        End If
        If Value.StartsWith("<q") = True Then
            Balise = "q"
        End If
        If Value.StartsWith("<samp") = True Then
            Balise = "samp"
        End If
        If Value.StartsWith("<script") = True Then
            Balise = "script"
        End If
        If Value.StartsWith("<select") = True Then
            Balise = "select"
        End If
        If Value.StartsWith("<small") = True Then
            Balise = "small"
        End If
        If Value.StartsWith("<span") = True Then
            Balise = "span"
        End If
        If Value.StartsWith("<strong") = True Then
            Balise = "strong"
        End If
        If Value.StartsWith("<style") = True Then
            Balise = "style"
        End If
        If Value.StartsWith("<sub") = True Then
            Balise = "sub"
        End If
        If Value.StartsWith("<sup") = True Then
            Balise = "sup"
        End If
        If Value.StartsWith("<table") = True Then
            Balise = "table"
        End If
        If Value.StartsWith("<tbody") = True Then
            Balise = "tbody"
        End If
        If Value.StartsWith("<td") = True Then
            Balise = "td"
        End If
        If Value.StartsWith("<textarea") = True Then
            Balise = "textarea"
        End If
        If Value.StartsWith("<tfoot") = True Then
            Balise = "tfoot"
        End If
        If Value.StartsWith("<th") = True Then
            Balise = "th"
        End If
        If Value.StartsWith("<thead") = True Then
            Balise = "thead"
        End If
        If Value.StartsWith("<title") = True Then
            Balise = "title"
        End If
        If Value.StartsWith("<tr") = True Then
            Balise = "tr"
        End If
        If Value.StartsWith("<tt") = True Then
            Balise = "tt"
        End If
        If Value.StartsWith("<ul") = True Then
            Balise = "ul"
        End If
        If Value.StartsWith("<var") = True Then
            Balise = "var"
        End If

        ' Modifier_Balise reads this value as the name of the tag it rebuilds, so this call must
        ' come before it.
        CyvoLio.WebSystem.Variable.HTML_PHP_Balise_Actuellement_Selectionne = Balise

        Identifier_Balise = Balise

    End Function
End Class
