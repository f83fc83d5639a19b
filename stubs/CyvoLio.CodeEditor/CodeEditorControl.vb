' Stand-in for the outside code editor library, namespace CyvoLio.Windows.Forms: the editor control
' CodeEditorControl, LineMarginRender, ControlBorderStyle and the enums of CodeEditor and
' CodeEditor.TextDraw. A small editor of its own: it paints the SyntaxDocument's text coloured by
' its .syn file, with caret, selection, clipboard, completion list and split view. See README.md,
' "Stand-ins (stubs/)".
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports CyvoLio.Syntax

Namespace CyvoLio.Windows.Forms.CodeEditor
    Public Enum ActiveView
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum
    Public Enum IndentStyle
        None
        LastRow
        Scope
    End Enum
End Namespace

Namespace CyvoLio.Windows.Forms.CodeEditor.TextDraw
    Public Enum TextDrawType
        StarBorder
        MinusBorder
        SingleBorder
        DoubleBorder
    End Enum
End Namespace

Namespace CyvoLio.Windows.Forms

    Public Enum ControlBorderStyle
        None
        FixedSingle
        Fixed3D
    End Enum

    Public Class LineMarginRender
        Public Property Bounds As Rectangle
    End Class

    ''' <summary>
    ''' The code editor. Its text lives in Document (a SyntaxDocument); the views inside it only
    ''' paint and take the keyboard and mouse. TextChanged, KeyPress and MouseDown are raised with
    ''' the control itself as sender; CaretChange when the caret moves.
    ''' </summary>
    Public Class CodeEditorControl
        Inherits Control

        Public Event CaretChange(ByVal sender As Object, ByVal e As EventArgs)

        Private _Document As SyntaxDocument
        Private ReadOnly _Caret As Global.CyvoLio.CodeEditor.Caret
        Private ReadOnly _Selection As Global.CyvoLio.CodeEditor.Selection
        Private _OffsetCaret As Integer
        Private _OffsetAncre As Integer
        Private Derniere_Position As New TextPoint(0, 0)

        Private ReadOnly Vue_Principale As VueEdition
        Private Vue_Active As VueEdition
        Private Vues_Partagees As New List(Of VueEdition)
        Private Partage As SplitContainer
        Private ReadOnly Minuteur As New Timer

        Private _Police As Font
        Private ReadOnly Polices As New Dictionary(Of FontStyle, Font)
        Friend LargeurCar As Single = 8
        Friend HauteurLigne As Integer = 16
        Friend CaretAffiche As Boolean = True

        ' Completion list.
        Private ReadOnly Liste As New ListBox
        Private ReadOnly Entrees As New List(Of String())
        Private ReadOnly Images_Entrees As New List(Of Integer)
        Private _AutoListVisible As Boolean
        Private _AutoListPosition As New TextPoint(0, 0)

        Public Sub New()
            SetStyle(ControlStyles.Selectable, True)
            _Caret = New Global.CyvoLio.CodeEditor.Caret(Me)
            _Selection = New Global.CyvoLio.CodeEditor.Selection(Me)
            BackColor = SystemColors.Window
            ForeColor = Color.Black
            Vue_Principale = New VueEdition(Me)
            Vue_Principale.Dock = DockStyle.Fill
            Vue_Active = Vue_Principale
            Controls.Add(Vue_Principale)
            Document = New SyntaxDocument
            DefinirPolice("Courier New", 10)
            Liste.Visible = False
            Liste.TabStop = False
            Liste.IntegralHeight = False
            Liste.DrawMode = DrawMode.OwnerDrawFixed
            Liste.Size = New Size(220, 140)
            AddHandler Liste.DrawItem, AddressOf Liste_DrawItem
            AddHandler Liste.DoubleClick, AddressOf Liste_DoubleClick
            AddHandler Liste.Click, Sub() Vue_Active.Focus()
            Minuteur.Interval = 500
            AddHandler Minuteur.Tick, AddressOf Minuteur_Tick
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Minuteur.Dispose()
                For Each f As Font In Polices.Values
                    f.Dispose()
                Next
                Polices.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' ---- Document, text, caret, selection ----

        Public Property Document() As SyntaxDocument
            Get
                Return _Document
            End Get
            Set(ByVal value As SyntaxDocument)
                If value Is Nothing OrElse value Is _Document Then Return
                If _Document IsNot Nothing Then
                    RemoveHandler _Document.Modifie, AddressOf Document_Modifie
                    RemoveHandler _Document.SyntaxeChangee, AddressOf Redessiner
                End If
                _Document = value
                AddHandler _Document.Modifie, AddressOf Document_Modifie
                AddHandler _Document.SyntaxeChangee, AddressOf Redessiner
                _OffsetCaret = 0
                _OffsetAncre = 0
                Actualiser()
                SignalerCaret()
            End Set
        End Property

        ''' <summary>
        ''' The control's Text is the document's text.
        ''' </summary>
        <Browsable(False)>
        Public Overrides Property Text() As String
            Get
                If _Document Is Nothing Then Return ""
                Return _Document.Text
            End Get
            Set(ByVal value As String)
                If _Document IsNot Nothing Then _Document.Text = value
            End Set
        End Property

        Public ReadOnly Property Caret() As Global.CyvoLio.CodeEditor.Caret
            Get
                Return _Caret
            End Get
        End Property

        Public ReadOnly Property Selection() As Global.CyvoLio.CodeEditor.Selection
            Get
                Return _Selection
            End Get
        End Property

        Friend ReadOnly Property OffsetCaret() As Integer
            Get
                Return _OffsetCaret
            End Get
        End Property

        Friend ReadOnly Property OffsetAncre() As Integer
            Get
                Return _OffsetAncre
            End Get
        End Property

        Private Sub Document_Modifie(ByVal debut As Integer, ByVal supprime As Integer, ByVal insere As Integer, ByVal complet As Boolean)
            If complet Then
                ' A new text keeps the caret's offset as far as it goes, with nothing selected.
                _OffsetCaret = Math.Min(_OffsetCaret, insere)
                _OffsetAncre = _OffsetCaret
            Else
                _OffsetCaret = Decaler(_OffsetCaret, debut, supprime, insere)
                _OffsetAncre = Decaler(_OffsetAncre, debut, supprime, insere)
            End If
            Actualiser()
            OnTextChanged(EventArgs.Empty)
            SignalerCaret(False)
        End Sub

        ''' <summary>
        ''' An offset at or before an insertion point stays, so text inserted at the caret lands
        ''' after it; one after the changed range follows the text.
        ''' </summary>
        Private Shared Function Decaler(ByVal p As Integer, ByVal debut As Integer, ByVal supprime As Integer, ByVal insere As Integer) As Integer
            If p <= debut Then Return p
            If p >= debut + supprime Then Return p + insere - supprime
            Return debut
        End Function

        ''' <summary>
        ''' Moves the caret to an offset; etendre keeps the anchor, so the text between is
        ''' selected. visible scrolls the active view to it.
        ''' </summary>
        Friend Sub DeplacerCaret(ByVal offset As Integer, ByVal etendre As Boolean, ByVal visible As Boolean)
            Dim l As Integer = _Document.Longueur
            _OffsetCaret = Math.Max(0, Math.Min(offset, l))
            If Not etendre Then _OffsetAncre = _OffsetCaret
            CaretAffiche = True
            If visible Then Vue_Active.MontrerCaret()
            Redessiner()
            SignalerCaret()
        End Sub

        Friend Sub Selectionner(ByVal debut As Integer, ByVal longueur As Integer)
            Dim l As Integer = _Document.Longueur
            _OffsetAncre = Math.Max(0, Math.Min(debut, l))
            _OffsetCaret = Math.Max(_OffsetAncre, Math.Min(_OffsetAncre + Math.Max(0, longueur), l))
            Redessiner()
            SignalerCaret()
        End Sub

        ''' <summary>
        ''' Replaces the selection (or inserts at the caret) and leaves the caret after the text.
        ''' </summary>
        Friend Sub RemplacerSelection(ByVal texte As String)
            Dim debut As Integer = Math.Min(_OffsetAncre, _OffsetCaret)
            Dim insere As Integer = _Document.Remplacer(debut, Math.Abs(_OffsetCaret - _OffsetAncre), texte, False)
            DeplacerCaret(debut + insere, False, True)
        End Sub

        ''' <summary>
        ''' Raises CaretChange when the caret is on another line or column. A caret moved off the
        ''' completion list's line or before its column closes the list.
        ''' </summary>
        Private Sub SignalerCaret(Optional ByVal suivreListe As Boolean = True)
            If _Document Is Nothing Then Return
            Dim p As TextPoint = _Document.OffsetVersPosition(_OffsetCaret)
            If suivreListe AndAlso _AutoListVisible AndAlso (p.Y <> _AutoListPosition.Y OrElse p.X < _AutoListPosition.X) Then AutoListVisible = False
            If p.X <> Derniere_Position.X OrElse p.Y <> Derniere_Position.Y Then
                Derniere_Position = p
                RaiseEvent CaretChange(Me, EventArgs.Empty)
            End If
        End Sub

        ' ---- Files and editing commands ----

        ''' <summary>
        ''' Loads a file (UTF-8, or the encoding its byte order mark names, or Windows-1252 when it
        ''' is not valid UTF-8) with the caret at the start.
        ''' </summary>
        Public Sub Open(ByVal fileName As String)
            Dim octets() As Byte = IO.File.ReadAllBytes(fileName)
            Dim encodage As System.Text.Encoding
            Using lecteur As New IO.StreamReader(New IO.MemoryStream(octets), New System.Text.UTF8Encoding(False, True), True)
                Try
                    lecteur.ReadToEnd()
                    encodage = lecteur.CurrentEncoding
                Catch ex As System.Text.DecoderFallbackException
                    encodage = Nothing
                End Try
            End Using
            If encodage Is Nothing Then
                Try
                    encodage = System.Text.Encoding.GetEncoding(1252)
                Catch ex As Exception
                    encodage = System.Text.Encoding.GetEncoding("iso-8859-1")
                End Try
            ElseIf TypeOf encodage Is System.Text.UTF8Encoding AndAlso encodage.GetPreamble().Length = 0 Then
                encodage = New System.Text.UTF8Encoding(False)
            End If
            Dim texte As String
            Using lecteur As New IO.StreamReader(New IO.MemoryStream(octets), encodage, True)
                texte = lecteur.ReadToEnd()
            End Using
            _Document.Encodage = encodage
            _OffsetCaret = 0
            _OffsetAncre = 0
            _Document.Text = texte
            _Document.Modified = False
            Vue_Principale.Defiler(0, 0)
        End Sub

        ''' <summary>
        ''' Writes the text in the encoding it was opened with (UTF-8 by default).
        ''' </summary>
        Public Sub Save(ByVal fileName As String)
            IO.File.WriteAllText(fileName, _Document.Text, _Document.Encodage)
            _Document.Modified = False
            Saved = True
        End Sub

        Public Sub Copy()
            If Selection.SelLength > 0 Then Clipboard.SetText(Selection.Text)
        End Sub

        Public Sub Cut()
            If Selection.SelLength > 0 Then
                Copy()
                RemplacerSelection("")
            End If
        End Sub

        Public Sub Paste()
            If Clipboard.ContainsText() Then RemplacerSelection(Clipboard.GetText())
        End Sub

        ''' <summary>
        ''' Deletes the selection, or the character after the caret.
        ''' </summary>
        Public Sub Delete()
            If Selection.SelLength = 0 Then
                Dim p As TextPoint = Caret.Position
                Dim n As Integer = If(p.X < _Document.Ligne(p.Y).Length, 1, Environment.NewLine.Length)
                If _OffsetCaret + n > _Document.Longueur Then Return
                _OffsetAncre = _OffsetCaret + n
            End If
            RemplacerSelection("")
        End Sub

        ''' <summary>
        ''' Puts the caret at the start of a 0-based line and scrolls to it.
        ''' </summary>
        Public Sub GotoLine(ByVal line As Integer)
            DeplacerCaret(_Document.PositionVersOffset(0, line), False, False)
            Vue_Active.Defiler(Math.Max(0, Math.Min(line, _Document.NombreLignes - 1)), Vue_Active.ColonneGauche)
            Vue_Active.MontrerCaret()
        End Sub

        ''' <summary>
        ''' Scrolls the active view to the caret (the end of the selection).
        ''' </summary>
        Public Sub ScrollIntoView()
            Vue_Active.MontrerCaret()
        End Sub

        ' ---- Options ----

        Private _SplitView As Boolean
        ''' <summary>
        ''' True splits the editor into four views of the same document.
        ''' </summary>
        Public Property SplitView() As Boolean
            Get
                Return _SplitView
            End Get
            Set(ByVal value As Boolean)
                If value = _SplitView Then Return
                _SplitView = value
                SuspendLayout()
                If value Then
                    Controls.Remove(Vue_Principale)
                    Partage = New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
                    Dim haut As New SplitContainer With {.Dock = DockStyle.Fill}
                    Dim bas As New SplitContainer With {.Dock = DockStyle.Fill}
                    Partage.Panel1.Controls.Add(haut)
                    Partage.Panel2.Controls.Add(bas)
                    Vues_Partagees = New List(Of VueEdition) From {New VueEdition(Me), New VueEdition(Me), New VueEdition(Me)}
                    For Each v As VueEdition In Vues_Partagees
                        v.Dock = DockStyle.Fill
                        v.ContextMenuStrip = ContextMenuStrip
                    Next
                    haut.Panel1.Controls.Add(Vues_Partagees(0))
                    haut.Panel2.Controls.Add(Vues_Partagees(1))
                    bas.Panel1.Controls.Add(Vues_Partagees(2))
                    bas.Panel2.Controls.Add(Vue_Principale)
                    Controls.Add(Partage)
                    ResumeLayout(True)
                    Try
                        Partage.SplitterDistance = Math.Max(Partage.Panel1MinSize, Partage.Height \ 2)
                        haut.SplitterDistance = Math.Max(haut.Panel1MinSize, haut.Width \ 2)
                        bas.SplitterDistance = Math.Max(bas.Panel1MinSize, bas.Width \ 2)
                    Catch ex As Exception
                    End Try
                    SuspendLayout()
                Else
                    Vue_Active = Vue_Principale
                    If Liste.Parent IsNot Nothing Then Liste.Parent.Controls.Remove(Liste)
                    Vue_Principale.Parent.Controls.Remove(Vue_Principale)
                    Controls.Add(Vue_Principale)
                    Controls.Remove(Partage)
                    Partage.Dispose()
                    Partage = Nothing
                    Vues_Partagees.Clear()
                End If
                ResumeLayout()
                Actualiser()
            End Set
        End Property

        Private _ShowGutterMargin As Boolean = True
        Public Property ShowGutterMargin() As Boolean
            Get
                Return _ShowGutterMargin
            End Get
            Set(ByVal value As Boolean)
                _ShowGutterMargin = value
                Redessiner()
            End Set
        End Property

        Private _ShowLineNumbers As Boolean = True
        Public Property ShowLineNumbers() As Boolean
            Get
                Return _ShowLineNumbers
            End Get
            Set(ByVal value As Boolean)
                _ShowLineNumbers = value
                Redessiner()
            End Set
        End Property

        Private _ShowWhitespace As Boolean
        Public Property ShowWhitespace() As Boolean
            Get
                Return _ShowWhitespace
            End Get
            Set(ByVal value As Boolean)
                _ShowWhitespace = value
                Redessiner()
            End Set
        End Property

        Private _ShowEOLMarker As Boolean
        Public Property ShowEOLMarker() As Boolean
            Get
                Return _ShowEOLMarker
            End Get
            Set(ByVal value As Boolean)
                _ShowEOLMarker = value
                Redessiner()
            End Set
        End Property

        Private _HighLightActiveLine As Boolean
        Public Property HighLightActiveLine() As Boolean
            Get
                Return _HighLightActiveLine
            End Get
            Set(ByVal value As Boolean)
                _HighLightActiveLine = value
                Redessiner()
            End Set
        End Property

        Public Property HighLightedLineColor As Color = Color.LightYellow
        Public Property WhitespaceColor As Color = SystemColors.ControlDark

        ''' <summary>
        ''' Nothing or "" keeps the current font.
        ''' </summary>
        Public Property FontName() As String
            Get
                Return _Police.Name
            End Get
            Set(ByVal value As String)
                If Not String.IsNullOrEmpty(value) Then DefinirPolice(value, _Police.Size)
            End Set
        End Property

        ''' <summary>
        ''' 0 or less keeps the current size.
        ''' </summary>
        Public Property FontSize() As Single
            Get
                Return _Police.Size
            End Get
            Set(ByVal value As Single)
                If value > 0 Then DefinirPolice(_Police.Name, value)
            End Set
        End Property

        Private Sub DefinirPolice(ByVal nom As String, ByVal taille As Single)
            Dim nouvelle As Font
            Try
                nouvelle = New Font(nom, taille, FontStyle.Regular, GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return
            End Try
            For Each f As Font In Polices.Values
                f.Dispose()
            Next
            Polices.Clear()
            _Police = nouvelle
            Polices(FontStyle.Regular) = nouvelle
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                LargeurCar = g.MeasureString(New String("M"c, 20), _Police, PointF.Empty, FormatTexte).Width / 20
            End Using
            HauteurLigne = Math.Max(1, _Police.Height)
            Liste.Font = _Police
            Liste.ItemHeight = Math.Max(HauteurLigne, 16)
            Actualiser()
        End Sub

        Friend Function Police(ByVal style As FontStyle) As Font
            Dim f As Font = Nothing
            If Not Polices.TryGetValue(style, f) Then
                f = New Font(_Police, style)
                Polices(style) = f
            End If
            Return f
        End Function

        Friend Shared ReadOnly FormatTexte As StringFormat = CreerFormat()

        Private Shared Function CreerFormat() As StringFormat
            Dim f As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            f.FormatFlags = f.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Return f
        End Function

        ' Kept for the designer's settings; they change nothing visible here.
        Public Property ActiveView As Global.CyvoLio.Windows.Forms.CodeEditor.ActiveView = Global.CyvoLio.Windows.Forms.CodeEditor.ActiveView.BottomRight
        Public Property AutoListSelectedText As String = ""
        Public Property ChildBorderStyle As ControlBorderStyle
        Public Property CopyAsRTF As Boolean
        Public Property GutterMarginWidth As Integer
        Public Property Indent As Global.CyvoLio.Windows.Forms.CodeEditor.IndentStyle = Global.CyvoLio.Windows.Forms.CodeEditor.IndentStyle.Scope
        Public Property InfoTipCount As Integer
        Public Property InfoTipPosition As TextPoint
        Public Property InfoTipSelectedIndex As Integer
        Public Property InfoTipVisible As Boolean
        Public Property LineMarginRender As LineMarginRender
        Public Property LockCursorUpdate As Boolean
        Public Property Saved As Boolean
        Public Property ScopeBackColor As Color
        Public Property ScopeIndicatorColor As Color
        Public Property ShowScopeIndicator As Boolean
        Public Property ShowTabGuides As Boolean
        Public Property SmoothScroll As Boolean
        Public Property SplitviewH As Integer
        Public Property SplitviewV As Integer
        Public Property TabGuideColor As Color
        Public Property TextDrawStyle As Global.CyvoLio.Windows.Forms.CodeEditor.TextDraw.TextDrawType
        Public Property TooltipDelay As Integer
        Public Property VirtualWhitespace As Boolean

        ' ---- Completion list ----

        Public Property AutoListIcons As ImageList
        Public Property AutoListAutoSelect As Boolean

        Public Sub AutoListBeginLoad()
            Liste.BeginUpdate()
        End Sub

        Public Sub AutoListClear()
            Entrees.Clear()
            Images_Entrees.Clear()
            Liste.Items.Clear()
        End Sub

        ''' <summary>
        ''' Adds an entry shown as text with an icon of AutoListIcons; choosing it writes
        ''' insertText in place of the word being typed.
        ''' </summary>
        Public Sub AutoListAdd(ByVal text As String, ByVal insertText As String, ByVal tipText As String, ByVal imageIndex As Integer)
            Entrees.Add(New String() {text, insertText, tipText})
            Images_Entrees.Add(imageIndex)
            Liste.Items.Add(text)
        End Sub

        Public Sub AutoListEndLoad()
            Liste.EndUpdate()
        End Sub

        ''' <summary>
        ''' Where the list opens: X the column, Y the line; it shows under that line.
        ''' </summary>
        Public Property AutoListPosition() As TextPoint
            Get
                Return _AutoListPosition
            End Get
            Set(ByVal value As TextPoint)
                _AutoListPosition = If(value, New TextPoint(0, 0))
                If _AutoListVisible Then PlacerListe()
            End Set
        End Property

        Public Property AutoListVisible() As Boolean
            Get
                Return _AutoListVisible
            End Get
            Set(ByVal value As Boolean)
                _AutoListVisible = value
                If value Then
                    PlacerListe()
                    Dim i As Integer = Liste.FindStringExact(AutoListSelectedText)
                    If Liste.Items.Count > 0 Then Liste.SelectedIndex = Math.Max(0, i)
                    Liste.Visible = True
                    Liste.BringToFront()
                Else
                    Liste.Visible = False
                End If
            End Set
        End Property

        Private Sub PlacerListe()
            If Liste.Parent IsNot Vue_Active Then Vue_Active.Controls.Add(Liste)
            Dim pt As Point = Vue_Active.PointDe(_AutoListPosition.X, _AutoListPosition.Y + 1)
            pt.X = Math.Max(0, Math.Min(pt.X, Vue_Active.ClientSize.Width - Liste.Width))
            If pt.Y + Liste.Height > Vue_Active.ClientSize.Height Then pt.Y = Math.Max(0, pt.Y - HauteurLigne - Liste.Height)
            Liste.Location = pt
        End Sub

        ''' <summary>
        ''' The word before the caret that an entry replaces; it never starts before the list's
        ''' column.
        ''' </summary>
        Private Function DebutMot() As Integer
            Dim p As TextPoint = Caret.Position
            Dim ligne As String = _Document.Ligne(p.Y)
            Dim x As Integer = p.X
            Dim limite As Integer = If(p.Y = _AutoListPosition.Y, Math.Min(_AutoListPosition.X, p.X), 0)
            While x > limite AndAlso (Langage.EstMot(ligne(x - 1)) OrElse ligne(x - 1) = "-"c)
                x -= 1
            End While
            Return _OffsetCaret - (p.X - x)
        End Function

        ''' <summary>
        ''' After a typed character: selects the first entry that starts with the word typed.
        ''' </summary>
        Friend Sub SuivreListe()
            If Not _AutoListVisible OrElse Not AutoListAutoSelect Then Return
            Dim debut As Integer = DebutMot()
            Dim mot As String = _Document.Text.Substring(debut, _OffsetCaret - debut)
            If mot = "" Then Return
            For i As Integer = 0 To Entrees.Count - 1
                Dim t As String = Entrees(i)(0)
                If t.StartsWith(mot, StringComparison.OrdinalIgnoreCase) OrElse t.TrimStart("<"c).StartsWith(mot, StringComparison.OrdinalIgnoreCase) OrElse (Entrees(i)(1) IsNot Nothing AndAlso Entrees(i)(1).StartsWith(mot, StringComparison.OrdinalIgnoreCase)) Then
                    Liste.SelectedIndex = i
                    Return
                End If
            Next
        End Sub

        ''' <summary>
        ''' Keys for the open list: moves in it, Enter or Tab chooses, Escape closes. True when
        ''' the key was used.
        ''' </summary>
        Friend Function ToucheListe(ByVal touche As Keys) As Boolean
            If Not _AutoListVisible OrElse Liste.Items.Count = 0 Then Return False
            Dim i As Integer = Liste.SelectedIndex
            Dim page As Integer = Math.Max(1, Liste.ClientSize.Height \ Liste.ItemHeight)
            Select Case touche
                Case Keys.Down : i += 1
                Case Keys.Up : i -= 1
                Case Keys.PageDown : i += page
                Case Keys.PageUp : i -= page
                Case Keys.Enter, Keys.Tab
                    ChoisirEntree()
                    Return True
                Case Keys.Escape
                    AutoListVisible = False
                    Return True
                Case Else
                    Return False
            End Select
            Liste.SelectedIndex = Math.Max(0, Math.Min(i, Liste.Items.Count - 1))
            Return True
        End Function

        Private Sub ChoisirEntree()
            Dim i As Integer = Liste.SelectedIndex
            AutoListVisible = False
            If i < 0 OrElse i >= Entrees.Count Then Return
            _OffsetAncre = DebutMot()
            RemplacerSelection(If(Entrees(i)(1), Entrees(i)(0)))
        End Sub

        Private Sub Liste_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            ChoisirEntree()
            Vue_Active.Focus()
        End Sub

        Private Sub Liste_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= Entrees.Count Then Return
            e.DrawBackground()
            Dim x As Integer = e.Bounds.X + 2
            Dim img As Integer = Images_Entrees(e.Index)
            If AutoListIcons IsNot Nothing AndAlso img >= 0 AndAlso img < AutoListIcons.Images.Count Then
                AutoListIcons.Draw(e.Graphics, x, e.Bounds.Y + (e.Bounds.Height - AutoListIcons.ImageSize.Height) \ 2, img)
            End If
            x += 18
            Using b As New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(Entrees(e.Index)(0), Liste.Font, b, x, e.Bounds.Y)
            End Using
        End Sub

        ' ---- Views ----

        Friend Sub VueActivee(ByVal vue As VueEdition)
            Vue_Active = vue
            If Not Minuteur.Enabled Then Minuteur.Start()
        End Sub

        Private Sub Minuteur_Tick(ByVal sender As Object, ByVal e As EventArgs)
            If Not ContainsFocus Then
                Minuteur.Stop()
                CaretAffiche = False
            Else
                CaretAffiche = Not CaretAffiche
            End If
            Vue_Active.Invalidate()
        End Sub

        ''' <summary>
        ''' Scroll bars and painting after a change of text, font or layout.
        ''' </summary>
        Friend Sub Actualiser()
            Vue_Principale.ActualiserDefilement()
            For Each v As VueEdition In Vues_Partagees
                v.ActualiserDefilement()
            Next
            Redessiner()
        End Sub

        Private Sub Redessiner()
            Vue_Principale.Invalidate()
            For Each v As VueEdition In Vues_Partagees
                v.Invalidate()
            Next
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Vue_Active.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Vue_Principale.ContextMenuStrip = ContextMenuStrip
            For Each v As VueEdition In Vues_Partagees
                v.ContextMenuStrip = ContextMenuStrip
            Next
        End Sub

        ' The views hand their input to the control, so handlers get the control as sender.
        Friend Sub RelayerKeyDown(ByVal e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        Friend Sub RelayerKeyPress(ByVal e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub
        Friend Sub RelayerKeyUp(ByVal e As KeyEventArgs)
            OnKeyUp(e)
        End Sub
        Friend Sub RelayerMouseDown(ByVal e As MouseEventArgs)
            OnMouseDown(e)
        End Sub

    End Class

End Namespace
