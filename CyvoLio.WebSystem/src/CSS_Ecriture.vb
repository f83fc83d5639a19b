''' <summary>
''' Rewrites a CSS text so that the body of each rule whose selector matches a given name is
''' replaced by declarations built from a property grid, while other rules are copied through
''' unchanged. Ecrire_Propriete does this in one pass: it splits on closing braces and then on
''' opening braces, switches between selector and body fragments, and rebuilds the output as it
''' goes. Ecrire_Crochet stands apart; it chooses the closing-brace text to emit from the first
''' brace it finds in its second argument.
''' </summary>
Public Class CSS_Ecriture


    Public Shared Function Ecrire_Propriete(ByVal CSS As String, ByVal Classe_Balise As String, ByVal Ctrl As PropertyGrids.PropertyGrids.PropertyGrids) As String

        Dim Element_Separer() As String


        Dim HTML_Final As String = Nothing
        Dim CSS_Temp As String

        CSS_Temp = CSS

        Dim CSS_Propriete As String = Nothing

        Dim Compteur_Propriete As Integer = 0
        Dim Compteur As Integer 'utiliser pour faire défilé les propriétés

        Dim Class_Balise_Présente As Boolean = False

        CSS = CSS.ToLower

        '###########################################################################################
        'Recherche de l'objet et ses propriètes défini "CSS_Propriete" arreter si dejà trouver
        '###########################################################################################
        Dim Nom_Class() As String = CSS_Temp.Split("}")
        ' Splitting on "}" and then on "{" gives selector and body fragments in turn.
        ' Compteur_Propriete carries that parity across fragments: 0 means the next fragment is a
        ' selector and 1 means a body. For "a{x:1}" the fragments are "a", "x:1" and one empty
        ' selector from the text after the last "}".
        For Each Ligne As String In Nom_Class
            For Each Ligne_Separer As String In Split(Ligne, "{")
                If Compteur_Propriete = 0 Then
                    Compteur_Propriete = 1
                    HTML_Final = HTML_Final & Ligne_Separer & "{"
                    Ligne_Separer = Ligne_Separer.Trim
                    ' Only the text after the last semicolon counts as the selector, and it is
                    ' compared case-sensitively with Classe_Balise.
                    Element_Separer = Ligne_Separer.Split(";")
                    Element_Separer(Element_Separer.Length - 1) = Element_Separer(Element_Separer.Length - 1).Trim
                    Element_Separer(Element_Separer.Length - 1) = Element_Separer(Element_Separer.Length - 1).Replace(Environment.NewLine, "")

                    If Element_Separer(Element_Separer.Length - 1) <> "" Then
                        Dim debut As Integer = InStr(Element_Separer(Element_Separer.Length - 1), "/*")
                        Dim fin As Integer = InStr(Element_Separer(Element_Separer.Length - 1), "*/")
                        Dim removed As String
                        'enleve commentaire
                        Try
                            removed = Element_Separer(Element_Separer.Length - 1).Remove(debut - 1, fin - debut + 2).Trim
                            Element_Separer(Element_Separer.Length - 1) = removed
                        Catch
                        End Try

                        If Element_Separer(Element_Separer.Length - 1) = Classe_Balise Then
                            Class_Balise_Présente = True
                        End If
                    End If

                ElseIf Compteur_Propriete = 1 Then
                    Compteur_Propriete = 0
                    If Class_Balise_Présente = True Then
                        Class_Balise_Présente = False

                        CSS_Propriete = Space(4)

                        ' Holds the new body. If no grid entry has a value, it stays Nothing, the
                        ' null-conditional Substring at the close yields Nothing, and the rule is
                        ' written with only a newline and "}".
                        Ligne_Separer = Nothing
                        For Compteur = 0 To Ctrl.Item.Count - 1
                            If Ctrl.Item(Compteur).Value <> Nothing Then

                                Dim visual As String = Ctrl.Item(Compteur).Name
                                Dim visual_value As String

                                If TypeOf (Ctrl.Item(Compteur).Value) Is Color Then
                                    visual_value = Autre.Color_To_HTML(CType(Ctrl.Item(Compteur).Value, Color))
                                Else
                                    visual_value = CType(Ctrl.Item(Compteur).Value, String)
                                End If

                                ' Each declaration goes on its own indented line as name:value;,
                                ' and the last semicolon is cut when the block closes.
                                Ligne_Separer = Ligne_Separer & Environment.NewLine & CSS_Propriete & visual & ":" & visual_value & ";"

                            End If
                        Next

                        'Ajoute Fermeture
                        HTML_Final = HTML_Final & Ligne_Separer?.Substring(0, Ligne_Separer.Length - 1) & Environment.NewLine & "}"

                    Else

                        HTML_Final = HTML_Final & Ligne_Separer & "}"
                    End If


                End If

            Next
        Next

        ' Drops the "{" added for the empty fragment after the final "}". For example, "a{x:1}{"
        ' becomes "a{x:1}", and an empty input gives an empty result.
        HTML_Final = HTML_Final.Remove(HTML_Final.Length - 1, 1)

        Return HTML_Final

    End Function

    ''' <summary>
    ''' Only the first brace in b matters. "x}y{" gives Nothing, "x{" gives two newlines and then
    ''' "}", and text with no brace gives one newline and then "}".
    ''' </summary>
    Public Shared Function Ecrire_Crochet(ByVal a As String, ByVal b As String) As String


        Dim output As String = Nothing


        Dim trouve As Boolean = False
        Dim compteur As Integer = 0

        For i = 0 To b.Length - 1

            If b(i) = "}" Then
                output = Nothing
                trouve = True
                Exit For
            ElseIf b(i) = "{" Then
                output = Environment.NewLine & Environment.NewLine & "}"
                trouve = True
                Exit For
            End If
        Next

        If trouve = False Then
            output = Environment.NewLine & "}"

        End If

        Return output

    End Function

End Class
