Public Class CSS_Lecture

    ''' <summary>
    ''' Every append replaces this field with a new, longer array, so an array returned earlier is
    ''' not changed by later calls.
    ''' </summary>
    Public Shared Nom_Class() As String

    Public Shared Function Récupérer_Nom_Class(ByVal Clear_Array As Boolean, ByVal CSS As String) As String()

        ' Passing True starts a new list. The first call must pass True, because while Nom_Class
        ' is still Nothing the append below reads Length on Nothing and throws
        ' NullReferenceException.
        If Clear_Array = True Then

            Nom_Class = Nothing
            Nom_Class = New String() {}
        End If

        Dim CSS_Temp As String
        Dim Element_Separer() As String

        Dim Compteur_Propriete As Integer = 0
        Dim Class_Check_Present As Boolean = False

        CSS_Temp = CSS

        CSS = CSS.ToLower

        Dim Class_Array() As String


        '###########################################################################################
        'Recherche de l'objet et ses propriètes défini "CSS_Propriete" arreter si dejà trouver
        '###########################################################################################
        Dim Nom() As String = CSS_Temp.Split("}")

        For Each Ligne As String In Nom
            For Each Ligne_Separer As String In Split(Ligne, "{")
                If Compteur_Propriete = 0 Then
                    Compteur_Propriete = 1
                    Ligne_Separer = Ligne_Separer.Trim
                    Element_Separer = Ligne_Separer.Split(";")
                    ' The selector is the text after the last semicolon, trimmed and with line
                    ' breaks removed. An empty result, such as the fragment after the final "}",
                    ' adds nothing.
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

                        Class_Array = Nom_Class
                        ' Grows the array by one: a new array is made, the old entries are copied
                        ' into it, and the selector goes in the last slot. Selectors therefore
                        ' keep their source order, and duplicates are kept.
                        Nom_Class = New String(Class_Array.Length) {}
                        Class_Array.CopyTo(Nom_Class, 0)
                        Nom_Class(Class_Array.Length) = Element_Separer(Element_Separer.Length - 1)

                    End If

                ElseIf Compteur_Propriete = 1 Then
                    Compteur_Propriete = 0

                End If
            Next
        Next


        Récupérer_Nom_Class = Nom_Class

    End Function

    Public Shared Function Récupérer_Propriete(ByVal CSS As String, ByVal Objet As String) As String()

        Dim Element_Separer() As String

        Dim CSS_Propriete() As String = Nothing
        CSS_Propriete = New String() {}

        Dim CSS_Temp As String
        Dim Compteur_Propriete As Integer = 0
        Dim CSS_Check_Present As Boolean = False

        CSS_Temp = CSS
        CSS = CSS.ToLower

        '###########################################################################################
        'Recherche de l'objet et ses propriètes défini "CSS_Propriete" arreter si dejà trouver
        '###########################################################################################
        Dim Nom() As String = CSS_Temp.Split("}")
        For Each Ligne As String In Nom
            For Each Ligne_Separer As String In Split(Ligne, "{")
                If Compteur_Propriete = 0 Then
                    Compteur_Propriete = 1
                    Ligne_Separer = Ligne_Separer.Trim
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

                        ' Exact, case-sensitive match against Objet, because CSS_Temp keeps the
                        ' original case.
                        If Element_Separer(Element_Separer.Length - 1) = Objet Then 'Identification de l'boject
                            CSS_Check_Present = True
                        End If
                    End If

                ElseIf Compteur_Propriete = 1 Then
                    Compteur_Propriete = 0
                    If CSS_Check_Present = True Then 'Vérifie si c'est le bon objet
                        CSS_Check_Present = False
                        ' Each matching rule overwrites the previous result, so the last rule with
                        ' that selector wins. If no rule matches, the empty array created at the
                        ' start is returned.
                        CSS_Propriete = Lire_Propriete(Ligne_Separer)
                    End If
                End If
            Next
        Next

        Récupérer_Propriete = CSS_Propriete

    End Function

    Public Shared Function Lire_Propriete(ByVal CSS As String) As String()

        Dim Element_Separer() As String

        Dim Compteur_Propriete As Integer = 0
        Dim Array_Temp() As String

        Dim CSS_Propriete() As String = Nothing
        CSS_Propriete = New String() {}

        Dim valeur_propriete As String = Nothing
        Dim CSS_Temp As String
        Dim CSS_Nom As String = Nothing

        CSS_Temp = CSS 'garde une copie conforme
        CSS = CSS.ToLower
        CSS_Temp = CSS_Temp.Replace(Environment.NewLine, "")

        '###########################################################################################
        'Recherche de l'objet et ses propriètes défini "CSS_Propriete" arreter si dejà trouver
        '###########################################################################################
        Dim Propriete() As String = CSS_Temp.Split(";")
        For Each Ligne As String In Propriete
            ' Reset for each declaration, so the first part of every split is read as the name.
            Compteur_Propriete = 0
            ' Splits on the first colon only, so "a:b:c" gives the name "a" and the value "b:c". A
            ' fragment with no colon, such as the empty one after the last ";", only sets the name
            ' and adds no entry.
            For Each Ligne_Separer As String In Ligne.Split(New Char() {":"c}, 2)

                If Compteur_Propriete = 0 Then 'print comm
                    Compteur_Propriete = 1

                    CSS_Nom = Ligne_Separer.Trim

                    'Enleve Commentaire ici 
                    Dim debut As Integer = InStr(CSS_Nom, "/*")
                    Dim fin As Integer = InStr(CSS_Nom, "*/")
                    Dim removed As String
                    'enleve commentaire
                    Try
                        removed = CSS_Nom.Remove(debut - 1, fin - debut + 2)
                        CSS_Nom = removed
                        CSS_Nom = CSS_Nom.Trim
                    Catch
                    End Try

                ElseIf Compteur_Propriete = 1 Then
                    Compteur_Propriete = 0
                    valeur_propriete = Ligne_Separer.Trim

                    Array_Temp = CSS_Propriete
                    CSS_Propriete = New String(Array_Temp.Length) {}
                    Array_Temp.CopyTo(CSS_Propriete, 0)
                    ' The name is lowercased but the value keeps its case, so "Color: Red" becomes
                    ' "color|||||Red".
                    CSS_Propriete(Array_Temp.Length) = CSS_Nom.ToLower & "|||||" & valeur_propriete

                End If
            Next
        Next

        Lire_Propriete = CSS_Propriete

    End Function


End Class
