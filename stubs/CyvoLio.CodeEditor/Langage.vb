' Stand-in for the outside code editor library: its reader of .syn syntax files (the XML that
' Colorisation_Syntaxe writes: Language, Block, Scope, ChildBlocks, Keywords, Operators, Style) and
' the line lexer that colours a SyntaxDocument with it. Nothing here is public. See README.md,
' "Stand-ins (stubs/)".
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace CyvoLio.Syntax

    ''' <summary>
    ''' A Style element. An empty colour means the editor's default.
    ''' </summary>
    Friend Class StyleTexte
        Public CouleurTexte As Color = Color.Empty
        Public CouleurFond As Color = Color.Empty
        Public Gras As Boolean
        Public Italique As Boolean
        Public Souligne As Boolean
    End Class

    ''' <summary>
    ''' A run of a line drawn in one style (Nothing: the default style) on one background.
    ''' </summary>
    Friend Class Segment
        Public Debut As Integer
        Public Longueur As Integer
        Public Style As StyleTexte
        Public Fond As Color
    End Class

    ''' <summary>
    ''' A Scope's Start or End: a literal, compared without case, or a .NET regex when
    ''' StartIsComplex/EndIsComplex is "true".
    ''' </summary>
    Friend Class Motif
        Private ReadOnly Litteral As String
        Private ReadOnly Expression As Regex

        Private Sub New(ByVal litteral As String, ByVal expression As Regex)
            Me.Litteral = litteral
            Me.Expression = expression
        End Sub

        ''' <summary>
        ''' Nothing when the text is empty or not a valid regex.
        ''' </summary>
        Public Shared Function Creer(ByVal texte As String, ByVal complexe As Boolean) As Motif
            If String.IsNullOrEmpty(texte) Then Return Nothing
            If Not complexe Then Return New Motif(texte, Nothing)
            Try
                Return New Motif(Nothing, New Regex(texte))
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The first match at or after depart, or -1.
        ''' </summary>
        Public Function Chercher(ByVal ligne As String, ByVal depart As Integer, ByRef longueur As Integer) As Integer
            If depart > ligne.Length Then Return -1
            If Expression IsNot Nothing Then
                Dim m As Match = Expression.Match(ligne, depart)
                If Not m.Success Then Return -1
                longueur = m.Length
                Return m.Index
            End If
            longueur = Litteral.Length
            Return ligne.IndexOf(Litteral, depart, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Friend Class Portee
        Public Debut As Motif
        ' Nothing: the scope ends at the end of the line (End="").
        Public Fin As Motif
        Public Style As StyleTexte
        Public BlocEngendre As String = ""
        Public MultiLigne As Boolean = True
        Public Echappement As String = ""
    End Class

    ''' <summary>
    ''' A PatternGroup of Keywords or Operators: words (the Patterns list), literal patterns and
    ''' regexes (IsComplex), all in one style.
    ''' </summary>
    Friend Class GroupeMotifs
        Public Style As StyleTexte
        Public Mots As HashSet(Of String)
        Public ReadOnly Litteraux As New List(Of String)
        Public ReadOnly Expressions As New List(Of Regex)
        Public Comparaison As StringComparison = StringComparison.Ordinal

        ''' <summary>
        ''' The length of a keyword at pos (a word start), 0 if none. Literal keywords ("End Sub")
        ''' must end at a word boundary.
        ''' </summary>
        Public Function MotCle(ByVal ligne As String, ByVal pos As Integer, ByVal fin As Integer) As Integer
            For Each l As String In Litteraux
                If pos + l.Length <= fin AndAlso String.Compare(ligne, pos, l, 0, l.Length, Comparaison) = 0 Then
                    If pos + l.Length = ligne.Length OrElse Not Langage.EstMot(ligne(pos + l.Length)) Then Return l.Length
                End If
            Next
            Dim n As Integer = Expressionner(ligne, pos, fin)
            If n > 0 Then Return n
            If Mots.Count = 0 Then Return 0
            ' The word without and with hyphens (CSS names such as "font-size").
            Dim court As Integer = pos
            While court < fin AndAlso Langage.EstMot(ligne(court))
                court += 1
            End While
            Dim long_ As Integer = court
            While long_ < fin AndAlso (Langage.EstMot(ligne(long_)) OrElse ligne(long_) = "-"c)
                long_ += 1
            End While
            If long_ > court AndAlso Mots.Contains(ligne.Substring(pos, long_ - pos)) Then Return long_ - pos
            Dim mot As String = ligne.Substring(pos, court - pos)
            If Mots.Contains(mot) Then Return court - pos
            ' Function lists are written "abs()": the name is coloured when a "(" follows.
            If court < ligne.Length AndAlso ligne(court) = "("c AndAlso Mots.Contains(mot & "()") Then Return court - pos
            Return 0
        End Function

        ''' <summary>
        ''' The length of an operator at pos, 0 if none; the longest literal wins.
        ''' </summary>
        Public Function Operateur(ByVal ligne As String, ByVal pos As Integer, ByVal fin As Integer) As Integer
            Dim n As Integer = Expressionner(ligne, pos, fin)
            If n > 0 Then Return n
            For Each l As String In Litteraux
                If pos + l.Length <= fin AndAlso String.Compare(ligne, pos, l, 0, l.Length, Comparaison) = 0 Then Return l.Length
            Next
            Return 0
        End Function

        Private Function Expressionner(ByVal ligne As String, ByVal pos As Integer, ByVal fin As Integer) As Integer
            For Each r As Regex In Expressions
                Dim m As Match = r.Match(ligne, pos)
                If m.Success AndAlso m.Length > 0 Then Return Math.Min(m.Length, fin - pos)
            Next
            Return 0
        End Function
    End Class

    Friend Class Bloc
        Public Nom As String = ""
        Public Style As StyleTexte
        Public Fond As Color = Color.Empty
        Public MultiLigne As Boolean = True
        Public Echappement As String = ""
        Public TerminerEnfants As Boolean
        Public ReadOnly Portees As New List(Of Portee)
        Public ReadOnly NomsEnfants As New List(Of String)
        Public ReadOnly Enfants As New List(Of Bloc)
        Public ReadOnly MotsCles As New List(Of GroupeMotifs)
        Public ReadOnly Operateurs As New List(Of GroupeMotifs)
    End Class

    ''' <summary>
    ''' One level of the lexer's state: the block whose text is being read (Bloc, the spawned
    ''' block if the scope named one), the block whose scope opened it (Proprietaire) and that
    ''' scope. The root has no scope. States are never changed, so lines can share them.
    ''' </summary>
    Friend Class Cadre
        Public ReadOnly Parent As Cadre
        Public ReadOnly Bloc As Bloc
        Public ReadOnly Proprietaire As Bloc
        Public ReadOnly Portee As Portee
        Public ReadOnly Fond As Color

        Public Sub New(ByVal parent As Cadre, ByVal bloc As Bloc, ByVal proprietaire As Bloc, ByVal portee As Portee)
            Me.Parent = parent
            Me.Bloc = bloc
            Me.Proprietaire = proprietaire
            Me.Portee = portee
            If Not bloc.Fond.IsEmpty Then
                Fond = bloc.Fond
            ElseIf Not proprietaire.Fond.IsEmpty Then
                Fond = proprietaire.Fond
            ElseIf parent IsNot Nothing Then
                Fond = parent.Fond
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A loaded .syn file. Dangling names (a Child, Startblock, SpawnBlockOnStart or Style that
    ''' names nothing) are ignored or take the default style.
    ''' </summary>
    Friend Class Langage
        Private ReadOnly Blocs As New Dictionary(Of String, Bloc)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly Styles As New Dictionary(Of String, StyleTexte)(StringComparer.OrdinalIgnoreCase)
        Public EtatInitial As Cadre

        Friend Shared Function EstMot(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c
        End Function

        ''' <summary>
        ''' Nothing when the file is missing, not XML, or holds no Block.
        ''' </summary>
        Public Shared Function Charger(ByVal chemin As String) As Langage
            Try
                If String.IsNullOrEmpty(chemin) OrElse Not IO.File.Exists(chemin) Then Return Nothing
                Dim racine As XElement = XDocument.Load(chemin).Root
                Dim lang As New Langage
                For Each s As XElement In racine.Elements("Style")
                    Dim st As New StyleTexte
                    st.CouleurTexte = LireCouleur(Attribut(s, "ForeColor"))
                    st.CouleurFond = LireCouleur(Attribut(s, "BackColor"))
                    st.Gras = Vrai(Attribut(s, "Bold"))
                    st.Italique = Vrai(Attribut(s, "Italic"))
                    st.Souligne = Vrai(Attribut(s, "Underline"))
                    lang.Styles(Attribut(s, "Name")) = st
                Next
                Dim premier As Bloc = Nothing
                For Each b As XElement In racine.Elements("Block")
                    Dim bloc As Bloc = lang.LireBloc(b)
                    If premier Is Nothing Then premier = bloc
                    If Not lang.Blocs.ContainsKey(bloc.Nom) Then lang.Blocs.Add(bloc.Nom, bloc)
                Next
                If premier Is Nothing Then Return Nothing
                For Each bloc As Bloc In lang.Blocs.Values
                    For Each nom As String In bloc.NomsEnfants
                        If lang.Blocs.ContainsKey(nom) Then bloc.Enfants.Add(lang.Blocs(nom))
                    Next
                Next
                Dim depart As Bloc = Nothing
                If Not lang.Blocs.TryGetValue(Attribut(racine, "Startblock"), depart) Then depart = premier
                lang.EtatInitial = New Cadre(Nothing, depart, depart, Nothing)
                Return lang
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Function LireBloc(ByVal b As XElement) As Bloc
            Dim bloc As New Bloc
            bloc.Nom = Attribut(b, "Name")
            bloc.Style = StyleNomme(Attribut(b, "Style"))
            bloc.Fond = LireCouleur(Attribut(b, "BackColor"))
            bloc.MultiLigne = Attribut(b, "IsMultiline") <> "false"
            bloc.Echappement = Attribut(b, "EscapeChar")
            bloc.TerminerEnfants = Vrai(Attribut(b, "TerminateChildren"))
            For Each s As XElement In b.Elements("Scope")
                Dim p As New Portee
                p.Debut = Motif.Creer(Attribut(s, "Start"), Vrai(Attribut(s, "StartIsComplex")))
                p.Fin = Motif.Creer(Attribut(s, "End"), Vrai(Attribut(s, "EndIsComplex")))
                p.Style = If(StyleNomme(Attribut(s, "Style")), bloc.Style)
                p.BlocEngendre = Attribut(s, "SpawnBlockOnStart")
                p.MultiLigne = Attribut(s, "IsMultiline") <> "false"
                p.Echappement = If(Attribut(s, "EscapeChar") <> "", Attribut(s, "EscapeChar"), bloc.Echappement)
                If p.Debut IsNot Nothing Then bloc.Portees.Add(p)
            Next
            For Each c As XElement In b.Elements("ChildBlocks").Elements("Child")
                bloc.NomsEnfants.Add(Attribut(c, "Name"))
            Next
            For Each g As XElement In b.Elements("Keywords").Elements("PatternGroup")
                bloc.MotsCles.Add(LireGroupe(g))
            Next
            For Each g As XElement In b.Elements("Operators").Elements("PatternGroup")
                bloc.Operateurs.Add(LireGroupe(g))
            Next
            Return bloc
        End Function

        Private Function LireGroupe(ByVal g As XElement) As GroupeMotifs
            Dim groupe As New GroupeMotifs
            Dim casse As Boolean = Attribut(g, "CaseSensitive") <> "false"
            groupe.Comparaison = If(casse, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            groupe.Mots = New HashSet(Of String)(If(casse, StringComparer.Ordinal, StringComparer.OrdinalIgnoreCase))
            groupe.Style = StyleNomme(Attribut(g, "Style"))
            For Each p As XElement In g.Elements("Patterns")
                For Each mot As String In p.Value.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    groupe.Mots.Add(mot)
                Next
            Next
            For Each p As XElement In g.Elements("Pattern")
                Dim texte As String = Attribut(p, "Text")
                If texte = "" Then Continue For
                If Vrai(Attribut(p, "IsComplex")) Then
                    Try
                        groupe.Expressions.Add(New Regex("\G(?:" & texte & ")", If(casse, RegexOptions.None, RegexOptions.IgnoreCase)))
                    Catch ex As ArgumentException
                    End Try
                Else
                    groupe.Litteraux.Add(texte)
                End If
            Next
            groupe.Litteraux.Sort(Function(a, b) b.Length.CompareTo(a.Length))
            Return groupe
        End Function

        Private Function StyleNomme(ByVal nom As String) As StyleTexte
            Dim st As StyleTexte = Nothing
            If nom IsNot Nothing AndAlso Styles.TryGetValue(nom, st) Then Return st
            Return Nothing
        End Function

        Private Shared Function Attribut(ByVal e As XElement, ByVal nom As String) As String
            Dim a As XAttribute = e.Attribute(nom)
            If a Is Nothing Then Return ""
            Return a.Value
        End Function

        Private Shared Function Vrai(ByVal valeur As String) As Boolean
            Return String.Equals(valeur, "true", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Color.Name as the colour dialog writes it: a known name or 8 hex digits of ARGB ("#"
        ''' and 6 digits also read). "0", "", unknown names and fully transparent colours give
        ''' Color.Empty, the default colour.
        ''' </summary>
        Friend Shared Function LireCouleur(ByVal valeur As String) As Color
            If String.IsNullOrEmpty(valeur) OrElse valeur = "0" Then Return Color.Empty
            Dim c As Color
            Dim hex As String = valeur.TrimStart("#"c)
            Dim n As Integer
            If (hex.Length = 8 OrElse (hex.Length = 6 AndAlso valeur.StartsWith("#"))) AndAlso Integer.TryParse(hex, NumberStyles.HexNumber, CultureInfo.InvariantCulture, n) Then
                If hex.Length = 6 Then n = n Or &HFF000000
                c = Color.FromArgb(n)
            Else
                c = Color.FromName(valeur)
                If Not c.IsKnownColor Then Return Color.Empty
            End If
            If c.A = 0 Then Return Color.Empty
            Return c
        End Function

        ' ---- Lexer ----

        ''' <summary>
        ''' Adds the segments of one line, read from the state the line starts in, and returns the
        ''' state it ends in. In the current block the first of these wins: the end of its scope,
        ''' the end of an enclosing scope whose block has TerminateChildren, the start of a child
        ''' block's scope. Text between them is read for keywords and operators.
        ''' </summary>
        Public Function AnalyserLigne(ByVal ligne As String, ByVal etat As Cadre, ByVal segments As List(Of Segment)) As Cadre
            Dim pos As Integer = 0
            For garde As Integer = 0 To 10000
                Dim meilleur As Integer = -1
                Dim longueur As Integer = 0
                Dim cible As Cadre = Nothing
                Dim porteeTrouvee As Portee = Nothing
                Dim blocTrouve As Bloc = Nothing
                Dim l As Integer
                Dim a As Cadre = etat
                While a IsNot Nothing AndAlso a.Portee IsNot Nothing
                    If a Is etat OrElse a.Proprietaire.TerminerEnfants Then
                        Dim i As Integer = ChercherFin(a, ligne, pos, l)
                        If i >= 0 AndAlso (meilleur < 0 OrElse i < meilleur) Then
                            meilleur = i : longueur = l : cible = a
                        End If
                    End If
                    a = a.Parent
                End While
                For Each enfant As Bloc In etat.Bloc.Enfants
                    For Each p As Portee In enfant.Portees
                        Dim i As Integer = p.Debut.Chercher(ligne, pos, l)
                        If i >= 0 AndAlso l > 0 AndAlso (meilleur < 0 OrElse i < meilleur OrElse (i = meilleur AndAlso cible Is Nothing AndAlso l > longueur)) Then
                            meilleur = i : longueur = l : cible = Nothing : porteeTrouvee = p : blocTrouve = enfant
                        End If
                    Next
                Next
                If meilleur < 0 Then
                    Decouper(ligne, pos, ligne.Length, etat, segments)
                    Exit For
                End If
                Decouper(ligne, pos, meilleur, etat, segments)
                If cible IsNot Nothing Then
                    Ajouter(segments, meilleur, longueur, cible.Portee.Style, cible.Fond)
                    etat = cible.Parent
                Else
                    Dim contenu As Bloc = Nothing
                    If Not Blocs.TryGetValue(porteeTrouvee.BlocEngendre, contenu) Then contenu = blocTrouve
                    etat = New Cadre(etat, contenu, blocTrouve, porteeTrouvee)
                    Ajouter(segments, meilleur, longueur, porteeTrouvee.Style, etat.Fond)
                End If
                pos = meilleur + longueur
            Next
            ' Single-line blocks (an unclosed string) end with the line.
            While etat.Portee IsNot Nothing AndAlso (Not etat.Proprietaire.MultiLigne OrElse Not etat.Portee.MultiLigne)
                etat = etat.Parent
            End While
            Return etat
        End Function

        Private Shared Function ChercherFin(ByVal c As Cadre, ByVal ligne As String, ByVal pos As Integer, ByRef longueur As Integer) As Integer
            If c.Portee.Fin Is Nothing Then
                longueur = 0
                Return ligne.Length
            End If
            Dim esc As String = c.Portee.Echappement
            Dim i As Integer = c.Portee.Fin.Chercher(ligne, pos, longueur)
            While i > 0 AndAlso esc.Length = 1
                ' An end preceded by an odd number of escape characters is part of the text.
                Dim n As Integer = 0
                While i - n - 1 >= pos AndAlso ligne(i - n - 1) = esc(0)
                    n += 1
                End While
                If n Mod 2 = 0 Then Exit While
                i = c.Portee.Fin.Chercher(ligne, i + 1, longueur)
            End While
            Return i
        End Function

        ''' <summary>
        ''' Colours [debut, fin) of a line inside one block: keywords at word starts, then
        ''' operators, the rest in the block's style. Words are skipped whole, so no keyword is
        ''' found inside a longer word.
        ''' </summary>
        Private Shared Sub Decouper(ByVal ligne As String, ByVal debut As Integer, ByVal fin As Integer, ByVal etat As Cadre, ByVal segments As List(Of Segment))
            Dim bloc As Bloc = etat.Bloc
            Dim i As Integer = debut
            Dim texte As Integer = debut
            While i < fin
                Dim longueur As Integer = 0
                Dim style As StyleTexte = Nothing
                If EstMot(ligne(i)) AndAlso (i = 0 OrElse Not EstMot(ligne(i - 1))) Then
                    For Each g As GroupeMotifs In bloc.MotsCles
                        longueur = g.MotCle(ligne, i, fin)
                        If longueur > 0 Then style = g.Style : Exit For
                    Next
                End If
                If longueur = 0 Then
                    For Each g As GroupeMotifs In bloc.Operateurs
                        longueur = g.Operateur(ligne, i, fin)
                        If longueur > 0 Then style = g.Style : Exit For
                    Next
                End If
                If longueur > 0 Then
                    Ajouter(segments, texte, i - texte, bloc.Style, etat.Fond)
                    Ajouter(segments, i, longueur, If(style, bloc.Style), etat.Fond)
                    i += longueur
                    texte = i
                ElseIf EstMot(ligne(i)) Then
                    Do
                        i += 1
                    Loop While i < fin AndAlso EstMot(ligne(i))
                Else
                    i += 1
                End If
            End While
            Ajouter(segments, texte, fin - texte, bloc.Style, etat.Fond)
        End Sub

        Private Shared Sub Ajouter(ByVal segments As List(Of Segment), ByVal debut As Integer, ByVal longueur As Integer, ByVal style As StyleTexte, ByVal fond As Color)
            If longueur <= 0 Then Return
            Dim s As New Segment
            s.Debut = debut
            s.Longueur = longueur
            s.Style = style
            s.Fond = fond
            segments.Add(s)
        End Sub

    End Class

End Namespace
