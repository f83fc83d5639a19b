' Stand-in for the outside code editor library: one view of a CodeEditorControl (it paints the
' document with margin, line numbers, colours, selection and caret, and takes the keyboard and the
' mouse). Not public. See README.md, "Stand-ins (stubs/)".
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports CyvoLio.Syntax

Namespace CyvoLio.Windows.Forms

    Friend Class VueEdition
        Inherits Control

        Private ReadOnly Editeur As CodeEditorControl
        Private ReadOnly Defilement_V As New VScrollBar
        Private ReadOnly Defilement_H As New HScrollBar
        Private _LigneHaut As Integer
        Private _ColonneGauche As Integer
        Private Glisse As Boolean
        ' The column Up and Down keep to, in screen columns.
        Private Colonne_Voulue As Integer = -1
        ' A key the list or a command used: its character is not typed.
        Private Ignorer_KeyPress As Boolean

        Public Sub New(ByVal editeur As CodeEditorControl)
            Me.Editeur = editeur
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.Selectable Or ControlStyles.ResizeRedraw, True)
            Cursor = Cursors.IBeam
            Defilement_V.Dock = DockStyle.Right
            Defilement_H.Dock = DockStyle.Bottom
            Defilement_V.Cursor = Cursors.Default
            Defilement_H.Cursor = Cursors.Default
            Controls.Add(Defilement_V)
            Controls.Add(Defilement_H)
            AddHandler Defilement_V.ValueChanged, Sub() Defiler(Defilement_V.Value, _ColonneGauche)
            AddHandler Defilement_H.ValueChanged, Sub() Defiler(_LigneHaut, Defilement_H.Value)
        End Sub

        Public ReadOnly Property ColonneGauche() As Integer
            Get
                Return _ColonneGauche
            End Get
        End Property

        Private ReadOnly Property Document() As SyntaxDocument
            Get
                Return Editeur.Document
            End Get
        End Property

        ' ---- Geometry ----

        Private Function LargeurMarge() As Integer
            Dim l As Integer = 0
            If Editeur.ShowGutterMargin Then l += If(Editeur.GutterMarginWidth > 0, Editeur.GutterMarginWidth, 16)
            If Editeur.ShowLineNumbers Then l += CInt(Math.Ceiling(Editeur.LargeurCar * (Math.Max(3, Document.NombreLignes.ToString().Length) + 1)))
            Return l + 4
        End Function

        Private ReadOnly Property ZoneTexte() As Rectangle
            Get
                Dim g As Integer = LargeurMarge()
                Return New Rectangle(g, 0, Math.Max(0, ClientSize.Width - Defilement_V.Width - g), Math.Max(0, ClientSize.Height - Defilement_H.Height))
            End Get
        End Property

        Private ReadOnly Property LignesVisibles() As Integer
            Get
                Return Math.Max(1, ZoneTexte.Height \ Editeur.HauteurLigne)
            End Get
        End Property

        Private ReadOnly Property ColonnesVisibles() As Integer
            Get
                Return Math.Max(1, CInt(ZoneTexte.Width / Editeur.LargeurCar))
            End Get
        End Property

        ''' <summary>
        ''' The top-left pixel of a column of a line in this view.
        ''' </summary>
        Public Function PointDe(ByVal colonne As Integer, ByVal ligne As Integer) As Point
            Dim texte As String = Document.Ligne(Math.Min(ligne, Document.NombreLignes - 1))
            Dim vc As Integer = SyntaxDocument.ColonneVisuelle(texte, colonne)
            Return New Point(ZoneTexte.X + CInt((vc - _ColonneGauche) * Editeur.LargeurCar), (ligne - _LigneHaut) * Editeur.HauteurLigne)
        End Function

        ''' <summary>
        ''' The offset in the text under a pixel.
        ''' </summary>
        Private Function OffsetDe(ByVal pt As Point) As Integer
            Dim ligne As Integer = Math.Max(0, Math.Min(_LigneHaut + Math.Max(0, pt.Y) \ Editeur.HauteurLigne, Document.NombreLignes - 1))
            If pt.Y < 0 Then ligne = Math.Max(0, _LigneHaut - 1)
            Dim vc As Integer = CInt(Math.Round((pt.X - ZoneTexte.X) / Editeur.LargeurCar)) + _ColonneGauche
            Return Document.PositionVersOffset(IndexDeColonne(Document.Ligne(ligne), vc), ligne)
        End Function

        Private Shared Function IndexDeColonne(ByVal texte As String, ByVal colonne As Integer) As Integer
            Dim col As Integer = 0
            For i As Integer = 0 To texte.Length - 1
                Dim suivante As Integer = If(texte(i) = ControlChars.Tab, (col \ 4 + 1) * 4, col + 1)
                If colonne < (col + suivante + 1) \ 2 Then Return i
                col = suivante
            Next
            Return texte.Length
        End Function

        ' ---- Scrolling ----

        Public Sub Defiler(ByVal ligne As Integer, ByVal colonne As Integer)
            ligne = Math.Max(0, Math.Min(ligne, Document.NombreLignes - 1))
            colonne = Math.Max(0, colonne)
            If ligne = _LigneHaut AndAlso colonne = _ColonneGauche Then Return
            _LigneHaut = ligne
            _ColonneGauche = colonne
            ActualiserDefilement()
            Invalidate()
        End Sub

        Public Sub ActualiserDefilement()
            Defilement_V.Minimum = 0
            Defilement_V.LargeChange = LignesVisibles
            Defilement_V.SmallChange = 1
            Defilement_V.Maximum = Math.Max(0, Document.NombreLignes - 1)
            Defilement_V.Value = Math.Max(0, Math.Min(_LigneHaut, Defilement_V.Maximum))
            Defilement_H.Minimum = 0
            Defilement_H.LargeChange = ColonnesVisibles
            Defilement_H.SmallChange = 1
            Defilement_H.Maximum = Document.LargeurMax() + ColonnesVisibles \ 2
            Defilement_H.Value = Math.Max(0, Math.Min(_ColonneGauche, Defilement_H.Maximum))
        End Sub

        ''' <summary>
        ''' Scrolls so that the caret is inside the view.
        ''' </summary>
        Public Sub MontrerCaret()
            Dim p As TextPoint = Editeur.Caret.Position
            Dim vc As Integer = SyntaxDocument.ColonneVisuelle(Document.Ligne(p.Y), p.X)
            Dim ligne As Integer = _LigneHaut
            Dim colonne As Integer = _ColonneGauche
            If p.Y < ligne Then ligne = p.Y
            If p.Y >= ligne + LignesVisibles Then ligne = p.Y - LignesVisibles + 1
            If vc < colonne Then colonne = Math.Max(0, vc - 4)
            If vc >= colonne + ColonnesVisibles - 1 Then colonne = vc - ColonnesVisibles + 4
            Defiler(ligne, colonne)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ActualiserDefilement()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Defiler(_LigneHaut - Math.Sign(e.Delta) * 3, _ColonneGauche)
        End Sub

        ' ---- Painting ----

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim zone As Rectangle = ZoneTexte
            Dim hl As Integer = Editeur.HauteurLigne
            Dim lc As Single = Editeur.LargeurCar
            g.Clear(Editeur.BackColor)
            Dim selDebut As TextPoint = Document.OffsetVersPosition(Math.Min(Editeur.OffsetAncre, Editeur.OffsetCaret))
            Dim selFin As TextPoint = Document.OffsetVersPosition(Math.Max(Editeur.OffsetAncre, Editeur.OffsetCaret))
            Dim vide As Boolean = Editeur.OffsetAncre = Editeur.OffsetCaret
            Dim caret As TextPoint = Editeur.Caret.Position
            Dim nombre As Integer = Document.NombreLignes
            Dim fmt As StringFormat = CodeEditorControl.FormatTexte

            ' Margin: gutter strip, then line numbers.
            Dim x As Integer = 0
            If Editeur.ShowGutterMargin Then
                Dim w As Integer = If(Editeur.GutterMarginWidth > 0, Editeur.GutterMarginWidth, 16)
                g.FillRectangle(SystemBrushes.Control, 0, 0, w, zone.Height)
                g.DrawLine(SystemPens.ControlDark, w - 1, 0, w - 1, zone.Height)
                x = w
            End If
            If Editeur.ShowLineNumbers Then
                Dim w As Integer = zone.X - 4 - x
                Using b As New SolidBrush(Color.Teal)
                    For i As Integer = 0 To LignesVisibles
                        Dim n As Integer = _LigneHaut + i
                        If n >= nombre Then Exit For
                        Dim s As String = (n + 1).ToString()
                        g.DrawString(s, Editeur.Police(FontStyle.Regular), b, x + w - s.Length * lc - lc / 2, i * hl, fmt)
                    Next
                End Using
                g.DrawLine(Pens.Teal, zone.X - 2, 0, zone.X - 2, zone.Height)
            End If

            g.SetClip(zone)
            For i As Integer = 0 To LignesVisibles
                Dim n As Integer = _LigneHaut + i
                If n >= nombre Then Exit For
                Dim y As Integer = i * hl
                Dim texte As String = Document.Ligne(n)
                If Editeur.HighLightActiveLine AndAlso n = caret.Y Then
                    Using b As New SolidBrush(Editeur.HighLightedLineColor)
                        g.FillRectangle(b, zone.X, y, zone.Width, hl)
                    End Using
                End If
                Dim segments As List(Of Segment) = Document.Segments(n)
                ' Backgrounds of blocks and styles.
                For Each s As Segment In segments
                    Dim fond As Color = If(s.Style IsNot Nothing AndAlso Not s.Style.CouleurFond.IsEmpty, s.Style.CouleurFond, s.Fond)
                    If Not fond.IsEmpty Then
                        Using b As New SolidBrush(fond)
                            g.FillRectangle(b, X_De(texte, s.Debut, zone), y, X_De(texte, s.Debut + s.Longueur, zone) - X_De(texte, s.Debut, zone), hl)
                        End Using
                    End If
                Next
                ' Selection.
                If Not vide AndAlso n >= selDebut.Y AndAlso n <= selFin.Y Then
                    Dim a As Integer = If(n = selDebut.Y, X_De(texte, selDebut.X, zone), zone.X)
                    Dim b_ As Integer = If(n = selFin.Y, X_De(texte, selFin.X, zone), X_De(texte, texte.Length, zone) + CInt(lc))
                    Using b As New SolidBrush(Color.FromArgb(173, 214, 255))
                        g.FillRectangle(b, a, y, b_ - a, hl)
                    End Using
                End If
                ' Text, segment by segment; plain text is one segment.
                If segments.Count = 0 Then
                    Dim s As New Segment
                    s.Longueur = texte.Length
                    segments.Add(s)
                End If
                For Each s As Segment In segments
                    Dim morceau As String = Afficher(texte, s.Debut, s.Longueur)
                    If morceau.Trim() = "" Then Continue For
                    Dim style As FontStyle = FontStyle.Regular
                    Dim couleur As Color = Editeur.ForeColor
                    If s.Style IsNot Nothing Then
                        If s.Style.Gras Then style = style Or FontStyle.Bold
                        If s.Style.Italique Then style = style Or FontStyle.Italic
                        If s.Style.Souligne Then style = style Or FontStyle.Underline
                        If Not s.Style.CouleurTexte.IsEmpty Then couleur = s.Style.CouleurTexte
                    End If
                    Using b As New SolidBrush(couleur)
                        g.DrawString(morceau, Editeur.Police(style), b, X_De(texte, s.Debut, zone), y, fmt)
                    End Using
                Next
                ' Whitespace and end-of-line marks.
                If Editeur.ShowWhitespace OrElse Editeur.ShowEOLMarker Then
                    Using b As New SolidBrush(Editeur.WhitespaceColor)
                        If Editeur.ShowWhitespace Then
                            For c As Integer = 0 To texte.Length - 1
                                If texte(c) = " "c Then
                                    g.DrawString("·", Editeur.Police(FontStyle.Regular), b, X_De(texte, c, zone), y, fmt)
                                ElseIf texte(c) = ControlChars.Tab Then
                                    g.DrawString("»", Editeur.Police(FontStyle.Regular), b, X_De(texte, c, zone), y, fmt)
                                End If
                            Next
                        End If
                        If Editeur.ShowEOLMarker AndAlso n < nombre - 1 Then
                            g.DrawString("¶", Editeur.Police(FontStyle.Regular), b, X_De(texte, texte.Length, zone), y, fmt)
                        End If
                    End Using
                End If
            Next
            ' Caret.
            If Focused AndAlso Editeur.CaretAffiche AndAlso caret.Y >= _LigneHaut AndAlso caret.Y <= _LigneHaut + LignesVisibles Then
                Dim cx As Integer = X_De(Document.Ligne(caret.Y), caret.X, zone)
                Dim cy As Integer = (caret.Y - _LigneHaut) * hl
                g.FillRectangle(Brushes.Black, cx, cy, 2, hl)
            End If
            g.ResetClip()
        End Sub

        Private Function X_De(ByVal texte As String, ByVal index As Integer, ByVal zone As Rectangle) As Integer
            Return zone.X + CInt((SyntaxDocument.ColonneVisuelle(texte, index) - _ColonneGauche) * Editeur.LargeurCar)
        End Function

        ''' <summary>
        ''' Part of a line as drawn: tabs become the spaces up to the next tab stop.
        ''' </summary>
        Private Shared Function Afficher(ByVal texte As String, ByVal debut As Integer, ByVal longueur As Integer) As String
            Dim sb As New System.Text.StringBuilder
            Dim col As Integer = SyntaxDocument.ColonneVisuelle(texte, debut)
            For i As Integer = debut To debut + longueur - 1
                If texte(i) = ControlChars.Tab Then
                    Dim suivante As Integer = (col \ 4 + 1) * 4
                    sb.Append(" "c, suivante - col)
                    col = suivante
                Else
                    sb.Append(texte(i))
                    ' A zero-width non-joiner after "f" keeps fonts from joining "ff" or "fi" into
                    ' one glyph, which would shift the columns.
                    If texte(i) = "f"c Then sb.Append(ChrW(&H200C))
                    col += 1
                End If
            Next
            Return sb.ToString()
        End Function

        ' ---- Focus ----

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Editeur.VueActivee(Me)
            Editeur.CaretAffiche = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        ' ---- Keyboard ----

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Tab, Keys.Enter, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Ignorer_KeyPress = False
            Editeur.RelayerKeyDown(e)
            If e.Handled Then Return
            If Editeur.ToucheListe(e.KeyCode) Then
                Ignorer_KeyPress = True
                e.Handled = True
                Return
            End If
            Dim etendre As Boolean = e.Shift
            Dim p As TextPoint = Editeur.Caret.Position
            Dim texte As String = Document.Ligne(p.Y)
            Dim offset As Integer = Editeur.OffsetCaret
            Dim garderColonne As Boolean = False
            Select Case e.KeyCode
                Case Keys.Left
                    If e.Control Then offset = MotPrecedent(offset) Else offset = If(p.X > 0, offset - 1, offset - Environment.NewLine.Length)
                Case Keys.Right
                    If e.Control Then offset = MotSuivant(offset) Else offset = If(p.X < texte.Length, offset + 1, offset + Environment.NewLine.Length)
                Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                    Dim pas As Integer = If(e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down, 1, LignesVisibles - 1)
                    If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.PageUp Then pas = -pas
                    If Colonne_Voulue < 0 Then Colonne_Voulue = SyntaxDocument.ColonneVisuelle(texte, p.X)
                    Dim ligne As Integer = Math.Max(0, Math.Min(p.Y + pas, Document.NombreLignes - 1))
                    offset = Document.PositionVersOffset(IndexDeColonne(Document.Ligne(ligne), Colonne_Voulue), ligne)
                    If e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then Defiler(_LigneHaut + pas, _ColonneGauche)
                    garderColonne = True
                Case Keys.Home
                    If e.Control Then
                        offset = 0
                    Else
                        ' First to the indentation, then to the line start.
                        Dim retrait As Integer = texte.Length - texte.TrimStart().Length
                        offset = offset - p.X + If(p.X = retrait, 0, retrait)
                    End If
                Case Keys.End
                    offset = If(e.Control, Document.Longueur, offset - p.X + texte.Length)
                Case Keys.Back
                    If Editeur.Selection.SelLength = 0 Then
                        If offset = 0 Then Return
                        Editeur.DeplacerCaret(If(p.X > 0, offset - 1, offset - Environment.NewLine.Length), False, False)
                        Editeur.DeplacerCaret(offset, True, False)
                    End If
                    Editeur.RemplacerSelection("")
                    Ignorer_KeyPress = True
                    e.Handled = True
                    Return
                Case Keys.Delete
                    If e.Shift Then Editeur.Cut() Else Editeur.Delete()
                    e.Handled = True
                    Return
                Case Keys.A, Keys.C, Keys.X, Keys.V, Keys.Insert
                    If e.KeyCode = Keys.A AndAlso e.Control Then
                        Editeur.Selection.SelectAll()
                    ElseIf (e.KeyCode = Keys.C OrElse e.KeyCode = Keys.Insert) AndAlso e.Control Then
                        Editeur.Copy()
                    ElseIf e.KeyCode = Keys.X AndAlso e.Control Then
                        Editeur.Cut()
                    ElseIf (e.KeyCode = Keys.V AndAlso e.Control) OrElse (e.KeyCode = Keys.Insert AndAlso e.Shift) Then
                        Editeur.Paste()
                    Else
                        Return
                    End If
                    Ignorer_KeyPress = True
                    e.Handled = True
                    Return
                Case Else
                    Return
            End Select
            If Not garderColonne Then Colonne_Voulue = -1
            Editeur.DeplacerCaret(offset, etendre, True)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Ignorer_KeyPress Then
                Ignorer_KeyPress = False
                Return
            End If
            Editeur.RelayerKeyPress(e)
            If e.Handled Then Return
            Dim c As Char = e.KeyChar
            Dim texte As String
            If c = ControlChars.Cr OrElse c = ControlChars.Lf Then
                texte = Environment.NewLine
                If Editeur.Indent <> CodeEditor.IndentStyle.None Then
                    ' The new line keeps the indentation of the one it leaves.
                    Dim ligne As String = Document.Ligne(Editeur.Caret.Position.Y)
                    texte &= ligne.Substring(0, ligne.Length - ligne.TrimStart(" "c, ControlChars.Tab).Length)
                End If
            ElseIf c = ControlChars.Tab OrElse AscW(c) >= 32 AndAlso AscW(c) <> 127 Then
                texte = c
            Else
                Return
            End If
            Colonne_Voulue = -1
            Editeur.RemplacerSelection(texte)
            Editeur.SuivreListe()
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            Editeur.RelayerKeyUp(e)
        End Sub

        Private Function MotPrecedent(ByVal offset As Integer) As Integer
            Dim t As String = Document.Text
            Dim i As Integer = offset
            While i > 0 AndAlso Char.IsWhiteSpace(t(i - 1))
                i -= 1
            End While
            Dim mot As Boolean = i > 0 AndAlso Langage.EstMot(t(i - 1))
            While i > 0 AndAlso Not Char.IsWhiteSpace(t(i - 1)) AndAlso Langage.EstMot(t(i - 1)) = mot
                i -= 1
            End While
            Return If(i = offset, Math.Max(0, offset - 1), i)
        End Function

        Private Function MotSuivant(ByVal offset As Integer) As Integer
            Dim t As String = Document.Text
            Dim i As Integer = offset
            If i < t.Length Then
                Dim mot As Boolean = Langage.EstMot(t(i))
                While i < t.Length AndAlso Not Char.IsWhiteSpace(t(i)) AndAlso Langage.EstMot(t(i)) = mot
                    i += 1
                End While
            End If
            While i < t.Length AndAlso Char.IsWhiteSpace(t(i))
                i += 1
            End While
            Return If(i = offset, Math.Min(t.Length, offset + 1), i)
        End Function

        ' ---- Mouse ----

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            Editeur.RelayerMouseDown(e)
            If e.X < ZoneTexte.X Then
                ' A click in the margin selects the line.
                Dim ligne As Integer = Math.Min(_LigneHaut + e.Y \ Editeur.HauteurLigne, Document.NombreLignes - 1)
                Editeur.DeplacerCaret(Document.PositionVersOffset(0, ligne), False, False)
                Editeur.DeplacerCaret(Document.PositionVersOffset(0, ligne + 1) + If(ligne + 1 < Document.NombreLignes, 0, Document.Ligne(ligne).Length), True, True)
                Return
            End If
            Dim offset As Integer = OffsetDe(e.Location)
            Colonne_Voulue = -1
            If e.Button = MouseButtons.Left Then
                Editeur.DeplacerCaret(offset, (ModifierKeys And Keys.Shift) = Keys.Shift, True)
                Glisse = True
            ElseIf e.Button = MouseButtons.Right Then
                ' A right click outside the selection moves the caret there first.
                Dim s As Integer = Editeur.Selection.SelStart
                If offset < s OrElse offset > s + Editeur.Selection.SelLength Then Editeur.DeplacerCaret(offset, False, False)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Glisse AndAlso e.Button = MouseButtons.Left Then Editeur.DeplacerCaret(OffsetDe(e.Location), True, True)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Glisse = False
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Glisse = False
            If e.X < ZoneTexte.X Then Return
            ' Selects the word under the mouse.
            Dim t As String = Document.Text
            Dim debut As Integer = OffsetDe(e.Location)
            Dim fin As Integer = debut
            While debut > 0 AndAlso Langage.EstMot(t(debut - 1))
                debut -= 1
            End While
            While fin < t.Length AndAlso Langage.EstMot(t(fin))
                fin += 1
            End While
            Editeur.Selectionner(debut, fin - debut)
        End Sub

    End Class

End Namespace
