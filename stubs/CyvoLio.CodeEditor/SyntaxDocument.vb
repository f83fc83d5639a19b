' Stand-in for the outside code editor library, namespace CyvoLio.Syntax: SyntaxDocument (the text
' model an editor control shows) and TextPoint (a column/line pair). See README.md, "Stand-ins (stubs/)".
Imports System.ComponentModel
Imports System.Collections.Generic

Namespace CyvoLio.Syntax

    ''' <summary>
    ''' A place in a document: X is the column (character index in the line), Y the 0-based line.
    ''' </summary>
    Public Class TextPoint
        Public Sub New()
        End Sub
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Integer
        Public Property Y As Integer
    End Class

    ''' <summary>
    ''' The text of one editor, kept as lines (never holding a line break, at least one line) and
    ''' read as Text joined with Environment.NewLine. It needs no window, so Text can be set before
    ''' the control is shown and read from another thread. Offsets are positions in Text.
    ''' </summary>
    Public Class SyntaxDocument
        Inherits Component

        Private ReadOnly Verrou As New Object
        Private Lignes As New List(Of String) From {""}
        Private Texte_Cache As String = ""
        Private Longueur_Max As Integer = -1
        Private _SyntaxFile As String = ""
        ' The start state of each line whose colouring is known; lines after the last edit are
        ' lexed again when painted.
        Private ReadOnly Etats As New List(Of Cadre)
        Friend Syntaxe As Langage
        ' The encoding a file was opened with, used again to save it.
        Friend Encodage As System.Text.Encoding = New System.Text.UTF8Encoding(False)

        ''' <summary>
        ''' Raised after every change: the offset where it starts, the length removed and inserted,
        ''' and whether the whole text was replaced.
        ''' </summary>
        Friend Event Modifie(ByVal debut As Integer, ByVal supprime As Integer, ByVal insere As Integer, ByVal complet As Boolean)
        Friend Event SyntaxeChangee()

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Text() As String
            Get
                SyncLock Verrou
                    If Texte_Cache Is Nothing Then Texte_Cache = String.Join(Environment.NewLine, Lignes)
                    Return Texte_Cache
                End SyncLock
            End Get
            Set(ByVal value As String)
                Remplacer(0, Longueur, value, True)
            End Set
        End Property

        ''' <summary>
        ''' A fresh copy each time: callers may change its elements.
        ''' </summary>
        Public Property Lines() As String()
            Get
                SyncLock Verrou
                    Return Lignes.ToArray()
                End SyncLock
            End Get
            Set(ByVal value As String())
                If value Is Nothing Then value = New String() {""}
                Text = String.Join(Environment.NewLine, value)
            End Set
        End Property

        ''' <summary>
        ''' Inserts text at column x of line y (both clamped). Nothing or "" does nothing. The
        ''' caret of the control is not moved past the inserted text.
        ''' </summary>
        Public Sub InsertText(ByVal text As String, ByVal x As Integer, ByVal y As Integer)
            If String.IsNullOrEmpty(text) Then Return
            Remplacer(PositionVersOffset(x, y), 0, text, False)
        End Sub

        Public Property Modified As Boolean
        Public Property MaxUndoBufferSize As Integer = 10000
        Public Property UndoStep As Integer

        ''' <summary>
        ''' The .syn file that colours the text. A missing or unreadable file leaves the text plain.
        ''' </summary>
        Public Property SyntaxFile() As String
            Get
                Return _SyntaxFile
            End Get
            Set(ByVal value As String)
                _SyntaxFile = value
                Syntaxe = Langage.Charger(value)
                SyncLock Verrou
                    Etats.Clear()
                End SyncLock
                RaiseEvent SyntaxeChangee()
            End Set
        End Property

        ' ---- Text model shared with the control ----

        Friend ReadOnly Property NombreLignes() As Integer
            Get
                SyncLock Verrou
                    Return Lignes.Count
                End SyncLock
            End Get
        End Property

        Friend Function Ligne(ByVal index As Integer) As String
            SyncLock Verrou
                If index < 0 OrElse index >= Lignes.Count Then Return ""
                Return Lignes(index)
            End SyncLock
        End Function

        Friend ReadOnly Property Longueur() As Integer
            Get
                Return Text.Length
            End Get
        End Property

        ''' <summary>
        ''' The longest line, tabs counted as 4 columns, for the horizontal scroll bar.
        ''' </summary>
        Friend Function LargeurMax() As Integer
            SyncLock Verrou
                If Longueur_Max < 0 Then
                    Longueur_Max = 0
                    For Each l As String In Lignes
                        Longueur_Max = Math.Max(Longueur_Max, ColonneVisuelle(l, l.Length))
                    Next
                End If
                Return Longueur_Max
            End SyncLock
        End Function

        Friend Shared Function ColonneVisuelle(ByVal texte As String, ByVal index As Integer) As Integer
            Dim col As Integer = 0
            For i As Integer = 0 To Math.Min(index, texte.Length) - 1
                If texte(i) = ControlChars.Tab Then col = (col \ 4 + 1) * 4 Else col += 1
            Next
            Return col
        End Function

        Friend Function OffsetVersPosition(ByVal offset As Integer) As TextPoint
            SyncLock Verrou
                Dim nl As Integer = Environment.NewLine.Length
                If offset < 0 Then offset = 0
                For y As Integer = 0 To Lignes.Count - 1
                    If offset <= Lignes(y).Length OrElse y = Lignes.Count - 1 Then
                        Return New TextPoint(Math.Min(offset, Lignes(y).Length), y)
                    End If
                    offset -= Lignes(y).Length + nl
                    ' An offset inside a two-character line break belongs to the next line's start.
                    If offset < 0 Then Return New TextPoint(0, y + 1)
                Next
                Return New TextPoint(0, 0)
            End SyncLock
        End Function

        Friend Function PositionVersOffset(ByVal x As Integer, ByVal y As Integer) As Integer
            SyncLock Verrou
                Dim nl As Integer = Environment.NewLine.Length
                y = Math.Max(0, Math.Min(y, Lignes.Count - 1))
                Dim offset As Integer = 0
                For i As Integer = 0 To y - 1
                    offset += Lignes(i).Length + nl
                Next
                Return offset + Math.Max(0, Math.Min(x, Lignes(y).Length))
            End SyncLock
        End Function

        ''' <summary>
        ''' Replaces the range [debut, debut + longueur) of Text with texte (its line breaks of any
        ''' kind become Environment.NewLine). Returns the length inserted.
        ''' </summary>
        Friend Function Remplacer(ByVal debut As Integer, ByVal longueur As Integer, ByVal texte As String, ByVal complet As Boolean) As Integer
            If texte Is Nothing Then texte = ""
            Dim nouvelles() As String = texte.Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Cr, ControlChars.Lf).Split(ControlChars.Lf)
            Dim insere As Integer = String.Join(Environment.NewLine, nouvelles).Length
            Dim premiere As Integer
            SyncLock Verrou
                Dim total As Integer = If(Texte_Cache, String.Join(Environment.NewLine, Lignes)).Length
                debut = Math.Max(0, Math.Min(debut, total))
                longueur = Math.Max(0, Math.Min(longueur, total - debut))
                Dim p1 As TextPoint = OffsetVersPosition(debut)
                Dim p2 As TextPoint = OffsetVersPosition(debut + longueur)
                Dim avant As String = Lignes(p1.Y).Substring(0, p1.X)
                Dim apres As String = Lignes(p2.Y).Substring(p2.X)
                nouvelles(0) = avant & nouvelles(0)
                nouvelles(nouvelles.Length - 1) = nouvelles(nouvelles.Length - 1) & apres
                Lignes.RemoveRange(p1.Y, p2.Y - p1.Y + 1)
                Lignes.InsertRange(p1.Y, nouvelles)
                Texte_Cache = Nothing
                Longueur_Max = -1
                premiere = p1.Y
                If Etats.Count > premiere + 1 Then Etats.RemoveRange(premiere + 1, Etats.Count - premiere - 1)
            End SyncLock
            Modified = True
            RaiseEvent Modifie(debut, longueur, insere, complet)
            Return insere
        End Function

        ' ---- Colouring ----

        ''' <summary>
        ''' The coloured segments of a line, lexed from the state the lines above leave. Plain text
        ''' (no segment) when no syntax file is loaded.
        ''' </summary>
        Friend Function Segments(ByVal index As Integer) As List(Of Segment)
            Dim resultat As New List(Of Segment)
            Dim lang As Langage = Syntaxe
            If lang Is Nothing Then Return resultat
            SyncLock Verrou
                If index < 0 OrElse index >= Lignes.Count Then Return resultat
                If Etats.Count = 0 Then Etats.Add(lang.EtatInitial)
                Dim jetable As New List(Of Segment)
                While Etats.Count <= index
                    jetable.Clear()
                    Etats.Add(lang.AnalyserLigne(Lignes(Etats.Count - 1), Etats(Etats.Count - 1), jetable))
                End While
                lang.AnalyserLigne(Lignes(index), Etats(index), resultat)
            End SyncLock
            Return resultat
        End Function

    End Class

End Namespace
