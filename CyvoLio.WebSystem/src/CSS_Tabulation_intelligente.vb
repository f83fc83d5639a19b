Public Class CSS_Tabulation_intelligente

    ''' <summary>
    ''' Indents each line by its brace depth, using Espace spaces per level, and joins the lines
    ''' with Environment.NewLine. Each element of the caller's array is trimmed and indented in
    ''' place, because an array passed ByVal still shares its elements.
    ''' </summary>
    Public Shared Function Tabluation(ByVal HTML() As String, ByVal Espace As Integer) As String


        Dim HTML_Final As String = ""
        ' Current depth in spaces. It can drop below zero when closings outnumber openings. Lines
        ' then get no indent until openings bring it back above zero.
        Dim Compteur_Saut As Integer

        Dim valeuractuel As String

        For o = 0 To HTML.Length - 1

            'Effacer tous les espaces inutile
            HTML(o) = HTML(o).Trim
            valeuractuel = HTML(o)
            valeuractuel = valeuractuel.Replace(" ", Nothing)
            valeuractuel = valeuractuel.ToLower


            If valeuractuel.Contains("{") = True Then 'si ouvert : 
                If valeuractuel.Contains("}") = True Then
                    'si contient la 2 ouverture
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                Else
                    ' An opening line stays at the current depth and only the lines after it move
                    ' in. With Espace 4, "a {" gets 0 spaces, "color:red;" gets 4 and "}" goes
                    ' back to 0.
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                    Compteur_Saut = Compteur_Saut + Espace
                End If 'section indique si doit avance ou recule

            ElseIf valeuractuel.Contains("}") = True Then 'si fermeture : 
                If valeuractuel.Contains("{") = True Then
                    'si contient la 2 ouverture
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                    Compteur_Saut = Compteur_Saut + Espace
                Else
                    ' A closing line leaves the block before it is indented, so it lines up with
                    ' its opening line.
                    Compteur_Saut = Compteur_Saut - Espace
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                End If 'section indique si doit avance ou recule


            Else 'c'est ici que je place les pas normal ET sans fermeture
                'Creation Avance
                Dim Avance As Boolean = False
                Dim Fermeture As Boolean = False

                'Vérifie si c le debut de la page 
                For i = 0 To valeuractuel.Length - 1
                    If valeuractuel.Substring(i).Contains("{") = True Then
                        Avance = True
                    End If
                Next i


                'Creation Recule
                For i = 0 To valeuractuel.Length - 1
                    If valeuractuel.Substring(i).StartsWith("}") = True Then
                        Fermeture = True
                    End If
                Next i

                If Avance = False And Fermeture = True Then
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                    Compteur_Saut = Compteur_Saut - Espace
                Else 'fin de tableau code
                    ' A line with no brace takes the current depth unchanged.
                    If Compteur_Saut > 0 Then
                        HTML(o) = Space(Compteur_Saut) & HTML(o)
                    Else
                        HTML(o) = HTML(o)
                    End If
                End If


            End If ' fin du if TROIS pour vérifie si ouvert ou fermé

        Next

        ' No newline is added after the last line, and an empty array returns "".
        For i = 0 To HTML.Length - 1
            If i = HTML.Length - 1 Then
                HTML_Final = HTML_Final & HTML(i)
            Else
                HTML_Final = HTML_Final & HTML(i) & Environment.NewLine
            End If

        Next


        Return HTML_Final

    End Function


End Class
