''' <summary>
''' Re-indents HTML given as an array of lines by one level per open block tag, and returns the
''' lines joined with Environment.NewLine. Each line is trimmed, and a space-free lowercase copy
''' picks its case from fourteen block tags: head, html, body, div, ul, dl, dt, dd, table, tr, td,
''' form, script and ol. A line starting with one of them opens a level unless it also closes it. A
''' line starting with its closing tag drops a level before it is printed. Any other line drops a
''' level after printing, but only when it closes such a tag without opening one. The depth
''' Tabulation carries from line to line in spaces, Espace per level.
''' </summary>
Public Class HTML_Tabulation_intelligente_Formatage
    ''' <summary>
    ''' The caller's array is changed in place, since each element is replaced by its trimmed,
    ''' indented form. Tabulation starts at 0 and can fall below zero after more closings than
    ''' openings.
    ''' </summary>
    Public Shared Function Tabluation(ByVal HTML() As String, ByVal Espace As Integer) As String
        Dim Tabulation As Integer
        Dim HTML_Retour As String = ""
        ' Tabulation ' ====> pour le nombre de tabulation
        ' HTML_Retour ' ====> pour regrouper le code tabule ! Returne cette varriable.

        Dim Saut_De_Ligne As Boolean ' ====> pour indiquer si la ligne contient du code ! Si la ligne contient du code, la tabulation ne sera pas augmenter. Mais on va regarder si il y a une balise de fermeture.

        Dim Balise_De_Fermeture As Boolean = False
        Dim Balise_D_Ouverture As Boolean = False

        Dim Ligne_Analyse As String ' ====> pour regarde la ligne -> trim() et replace(" ",vbnullstring).ToLower

        Dim Boucle_Principal_Generation_Tabulation As Integer
        Dim Boucle_Principal_Detection_Code_Sur_Ligne As Integer
        Dim Boucle_Principal_Detection_De_Fermeture As Integer

        ' A single top-to-bottom pass, so each line's indent depends only on the depth left by the
        ' lines before it.
        For Boucle_Principal_Generation_Tabulation = 0 To HTML.Length - 1
            ' Trimming first removes the old indentation, so the new one is not added on top of
            ' it.
            HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation).Trim
            Ligne_Analyse = HTML(Boucle_Principal_Generation_Tabulation)
            ' The test copy has no spaces and is lowercased, so "< div" and "<DIV" are both seen
            ' as "<div"; the printed line keeps its own text.
            Ligne_Analyse = Ligne_Analyse.Replace(" ", vbNullString)
            Ligne_Analyse = Ligne_Analyse.ToLower

            ' These are prefix tests, so longer names also count as openings, such as "<header"
            ' for "<head" or "<track" for "<tr". A listed tag with text before it falls through to
            ' the last branch.
            If Ligne_Analyse.StartsWith("<head") OrElse _
                Ligne_Analyse.StartsWith("<html") OrElse _
                Ligne_Analyse.StartsWith("<body") OrElse _
                Ligne_Analyse.StartsWith("<div") OrElse _
                Ligne_Analyse.StartsWith("<ul") OrElse _
                Ligne_Analyse.StartsWith("<dl") OrElse _
                Ligne_Analyse.StartsWith("<dt") OrElse _
                Ligne_Analyse.StartsWith("<dd") OrElse _
                Ligne_Analyse.StartsWith("<table") OrElse _
                Ligne_Analyse.StartsWith("<tr") OrElse _
                Ligne_Analyse.StartsWith("<td") OrElse _
                Ligne_Analyse.StartsWith("<form") OrElse _
                Ligne_Analyse.StartsWith("<script") OrElse _
                Ligne_Analyse.StartsWith("<ol") Then

                'Manipulation si la balise est une balise de type header !

                Saut_De_Ligne = False

                'On vas regarder si la balise existe sur la ligne (Ex : bouquet <abbre></abbre></div>

                For Boucle_Principal_Detection_Code_Sur_Ligne = 0 To Ligne_Analyse.Length - 1
                    ' Every offset of the line is scanned. A closing tag anywhere for the
                    ' tag the line starts with, as in "<div>text</div>", means the line
                    ' closes what it opens, so the depth stays the same.
                    If Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</body") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</html") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</head") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</div") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</ul") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</dl") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</dt") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</dd") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</table") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</tr") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</td") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</form") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</script") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne).StartsWith("</ol") = True Then
                        'Si entre la balise de fermeture
                        If Ligne_Analyse.StartsWith("<" + Ligne_Analyse.Substring(Boucle_Principal_Detection_Code_Sur_Ligne + 2, 2)) Then Saut_De_Ligne = True
                    End If
                Next

                ' Example with Espace 2 at depth 2: "<div>" is printed with 2 spaces and the depth
                ' becomes 4, while "<div>a</div>" is printed with 2 spaces and the depth stays 2.
                ' Only the two letters after "</" are compared with the line start, which is
                ' enough to tell the fourteen names apart.
                If Saut_De_Ligne = False Then

                    'Aucune balise de fermeture sur la ligne
                    If Tabulation > 0 Then
                        'On augmente la tabulation
                        HTML(Boucle_Principal_Generation_Tabulation) = Space(Tabulation) + HTML(Boucle_Principal_Generation_Tabulation)
                    Else
                        ' A depth of zero or less leaves the trimmed line flush left, so Space
                        ' never gets a zero or negative count.
                        HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation)
                    End If

                    'Incrémenté la tabulation pour le résultat a la ligne suivante.
                    Tabulation = Tabulation + Espace

                Else

                    'Une balise de fermeture entre sur la ligne'
                    If Tabulation > 0 Then
                        'On augmente la tabulation
                        HTML(Boucle_Principal_Generation_Tabulation) = Space(Tabulation) + HTML(Boucle_Principal_Generation_Tabulation)
                    Else
                        HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation)
                    End If

                End If

            ElseIf Ligne_Analyse.StartsWith("</head") OrElse _
                    Ligne_Analyse.StartsWith("</html") OrElse _
                    Ligne_Analyse.StartsWith("</body") OrElse _
                    Ligne_Analyse.StartsWith("</div") OrElse _
                    Ligne_Analyse.StartsWith("</ul") OrElse _
                    Ligne_Analyse.StartsWith("</dl") OrElse _
                    Ligne_Analyse.StartsWith("</dt") OrElse _
                    Ligne_Analyse.StartsWith("</dd") OrElse _
                    Ligne_Analyse.StartsWith("</table") OrElse _
                    Ligne_Analyse.StartsWith("</tr") OrElse _
                    Ligne_Analyse.StartsWith("</td") OrElse _
                    Ligne_Analyse.StartsWith("</form") OrElse _
                    Ligne_Analyse.StartsWith("</script") OrElse _
                    Ligne_Analyse.StartsWith("</ol") Then

                'Manipulation si la balise est une balise de fermeture
                Tabulation = Tabulation - Espace

                ' Decrementing before printing aligns the closing tag with its opening: "<div>"
                ' printed at depth 0 moved the depth to 2, and "</div>" drops back to 0 and is
                ' printed flush.
                If Tabulation > 0 Then
                    'On augmente la tabulation
                    HTML(Boucle_Principal_Generation_Tabulation) = Space(Tabulation) + HTML(Boucle_Principal_Generation_Tabulation)
                Else
                    HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation)
                End If

            Else
                'Reste.
                Balise_De_Fermeture = False
                ' Both flags are reset for each line and are only read in this branch.
                Balise_D_Ouverture = False

                ' Two full scans record whether any listed opening tag and any listed closing tag
                ' appear anywhere on the line, as in "text</div>".
                For Boucle_Principal_Detection_De_Fermeture = 0 To Ligne_Analyse.Length - 1
                    If Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<body") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<html") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<head") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<div") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<ul") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<dl") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<dt") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<dd") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<table") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<tr") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<td") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<form") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<script") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("<ol") Then
                        'Si entre la balise d'ouverture
                        Balise_D_Ouverture = True
                    End If
                Next

                For Boucle_Principal_Detection_De_Fermeture = 0 To Ligne_Analyse.Length - 1
                    If Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</body") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</html") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</head") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</div") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</ul") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</dl") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</dt") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</dd") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</table") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</tr") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</td") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</form") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</script") = True OrElse _
                        Ligne_Analyse.Substring(Boucle_Principal_Detection_De_Fermeture).StartsWith("</ol") Then
                        'Si entre la balise de fermeture
                        Balise_De_Fermeture = True
                    End If
                Next

                ' Only a line that closes without opening moves the depth, and it moves it after
                ' printing: "text</div>" at depth 4 is printed with 4 spaces and the next line
                ' gets 2. A line that opens a block mid-line, such as "text<div>", or that both
                ' opens and closes one, leaves the depth unchanged.
                If Balise_D_Ouverture = False And Balise_De_Fermeture = True Then
                    If Tabulation > 0 Then
                        'On augmente la tabulation
                        HTML(Boucle_Principal_Generation_Tabulation) = Space(Tabulation) + HTML(Boucle_Principal_Generation_Tabulation)
                    Else
                        HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation)
                    End If

                    Tabulation = Tabulation - Espace

                Else
                    If Tabulation > 0 Then
                        'On augmente la tabulation
                        HTML(Boucle_Principal_Generation_Tabulation) = Space(Tabulation) + HTML(Boucle_Principal_Generation_Tabulation)
                    Else
                        HTML(Boucle_Principal_Generation_Tabulation) = HTML(Boucle_Principal_Generation_Tabulation)
                    End If

                End If
            End If
        Next

        ' Environment.NewLine goes between lines but not after the last one, and an empty array
        ' returns an empty string.
        For i = 0 To HTML.Length - 1
            If i = HTML.Length - 1 Then
                HTML_Retour = HTML_Retour + HTML(i)
            Else
                HTML_Retour = HTML_Retour + HTML(i) + Environment.NewLine
            End If
        Next

        Return HTML_Retour
    End Function
End Class
