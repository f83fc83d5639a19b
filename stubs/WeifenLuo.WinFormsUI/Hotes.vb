' Part of the stand-in for the outside docking library (1.x namespace WeifenLuo.WinFormsUI): the
' hosts of the tool panels (one per edge of the form, with its splitter, and one in the floating
' window) and the tab strip that the hosts and the DockPanel's documents share.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace WeifenLuo.WinFormsUI

    ''' <summary>The panels of one place, tabbed: only the selected one shows.</summary>
    Friend Class HoteVolet
        Inherits Panel

        Friend ReadOnly Contenus As New List(Of DockContent)
        Friend ReadOnly Barre As BarreOnglets
        ''' <summary>The splitter beside an edge host (Nothing in the floating window).</summary>
        Friend ReadOnly Separateur As Splitter
        Private ReadOnly m_Zone As New Panel
        Private m_Dimensionne As Boolean

        ''' <summary>Raised with the selected panel (Nothing once the host is empty).</summary>
        Friend Event Selection(ByVal c As DockContent)

        Friend Sub New(ByVal cote As DockStyle)
            Dock = cote
            Visible = False
            Barre = New BarreOnglets(Contenus)
            Barre.Dock = DockStyle.Top
            m_Zone.Dock = DockStyle.Fill
            Controls.Add(m_Zone)
            Controls.Add(Barre)
            AddHandler Barre.OngletChoisi, Sub(c As DockContent) Selectionner(c)
            If cote <> DockStyle.Fill Then
                Separateur = New Splitter
                Separateur.Dock = cote
                Separateur.Visible = False
            End If
        End Sub

        ''' <summary>Adds the panel; an empty edge takes the size of the first panel it gets.</summary>
        Friend Sub Ajouter(ByVal c As DockContent, ByVal taille As Size)
            If Not Contenus.Contains(c) Then Contenus.Add(c)
            c.Enveloppe.Parent = m_Zone
            If Not m_Dimensionne Then
                m_Dimensionne = True
                If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Width = taille.Width
                If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then Height = taille.Height + Barre.Height
            End If
            Visible = True
            If Separateur IsNot Nothing Then Separateur.Visible = True
        End Sub

        Friend Sub Retirer(ByVal c As DockContent)
            If Not Contenus.Remove(c) Then Return
            c.Visible = False
            c.Enveloppe.Visible = False
            If Barre.Actif Is c Then
                Barre.Actif = Nothing
                If Contenus.Count > 0 Then Selectionner(Contenus(Contenus.Count - 1))
            End If
            If Contenus.Count = 0 Then
                Visible = False
                If Separateur IsNot Nothing Then Separateur.Visible = False
                RaiseEvent Selection(Nothing)
            End If
            Barre.Invalidate()
        End Sub

        ''' <summary>Shows this panel, hides the other tabs (their Visible turns False).</summary>
        Friend Sub Selectionner(ByVal c As DockContent)
            Barre.Actif = c
            c.Enveloppe.Visible = True
            c.Visible = True
            For Each autre As DockContent In Contenus
                If autre IsNot c Then
                    autre.Visible = False
                    autre.Enveloppe.Visible = False
                End If
            Next
            Actualiser()
        End Sub

        Friend Sub Actualiser()
            Barre.Invalidate()
            RaiseEvent Selection(Barre.Actif)
        End Sub

    End Class

    ''' <summary>The window of the floating panels, owned by the DockPanel's form.</summary>
    Friend Class FenetreFlottante
        Inherits Form

        ''' <summary>
        ''' All floating panels share this one tabbed host in a single window in this stub, unlike
        ''' the library, which gives each floating pane its own float window so that several can
        ''' float apart at once.
        ''' </summary>
        Friend ReadOnly Hote As New HoteVolet(DockStyle.Fill)

        Friend Sub New(ByVal proprietaire As Form)
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            Size = New Size(300, 350)
            Controls.Add(Hote)
            Owner = proprietaire
            AddHandler Hote.Selection, AddressOf Hote_Selection
        End Sub

        Private Sub Hote_Selection(ByVal c As DockContent)
            If c Is Nothing Then
                Hide()
            Else
                Text = c.TabText
            End If
        End Sub

        ''' <summary>The window's close button closes its panels (hides those with HideOnClose).</summary>
        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                For Each c As DockContent In Hote.Contenus.ToArray()
                    c.FermerOnglet()
                Next
            End If
            MyBase.OnFormClosing(e)
        End Sub

    End Class

    ''' <summary>A strip of tabs (TabText, ToolTipText, TabPageContextMenuStrip) with a close button
    ''' for the selected one.</summary>
    Friend Class BarreOnglets
        Inherits Control

        Private ReadOnly m_Contenus As List(Of DockContent)
        Private ReadOnly m_Bulle As New ToolTip
        Private m_Survole As DockContent
        Friend Actif As DockContent

        Friend Const Hauteur As Integer = 22

        Friend Event OngletChoisi(ByVal c As DockContent)

        Friend Sub New(ByVal contenus As List(Of DockContent))
            m_Contenus = contenus
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Height = Hauteur
        End Sub

        Private Function ZoneFermer() As Rectangle
            Return New Rectangle(Width - 18, (Height - 14) \ 2, 14, 14)
        End Function

        ''' <summary>The tabs from the left, narrowed to share the width when they don't fit.</summary>
        Private Function Onglets() As List(Of Rectangle)
            Dim largeurs As New List(Of Integer)
            Dim total As Integer = 0
            For Each c As DockContent In m_Contenus
                Dim l As Integer = TextRenderer.MeasureText(c.TabText, Font).Width + 14
                largeurs.Add(l)
                total += l
            Next
            Dim place As Integer = Width - 24
            Dim rects As New List(Of Rectangle)
            Dim x As Integer = 2
            For Each l As Integer In largeurs
                If total > place AndAlso place > 0 Then l = Math.Max(30, l * place \ total)
                rects.Add(New Rectangle(x, 3, l, Height - 3))
                x += l
            Next
            Return rects
        End Function

        Private Function OngletA(ByVal p As Point) As DockContent
            Dim rects As List(Of Rectangle) = Onglets()
            For i As Integer = 0 To rects.Count - 1
                If rects(i).Contains(p) Then Return m_Contenus(i)
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SystemColors.ControlDark)
            Dim rects As List(Of Rectangle) = Onglets()
            For i As Integer = 0 To rects.Count - 1
                Dim c As DockContent = m_Contenus(i)
                Dim r As Rectangle = rects(i)
                g.FillRectangle(If(c Is Actif, SystemBrushes.Window, SystemBrushes.Control), r)
                g.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height)
                TextRenderer.DrawText(g, c.TabText, Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
            If Actif IsNot Nothing Then
                Dim f As Rectangle = ZoneFermer()
                Using p As New Pen(SystemColors.ControlText, 2)
                    g.DrawLine(p, f.Left + 3, f.Top + 3, f.Right - 3, f.Bottom - 3)
                    g.DrawLine(p, f.Left + 3, f.Bottom - 3, f.Right - 3, f.Top + 3)
                End Using
            End If
        End Sub

        ''' <summary>
        ''' A mouse press here only closes the selected tab, selects a tab or opens its context
        ''' menu. Dragging a tab never moves or re-docks a panel in this stub, unlike the library,
        ''' where a tab can be dragged to another edge, out to float or among the documents.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso Actif IsNot Nothing AndAlso ZoneFermer().Contains(e.Location) Then
                Actif.FermerOnglet()
                Return
            End If
            Dim c As DockContent = OngletA(e.Location)
            If c Is Nothing Then Return
            RaiseEvent OngletChoisi(c)
            If e.Button = MouseButtons.Right AndAlso c.TabPageContextMenuStrip IsNot Nothing Then c.TabPageContextMenuStrip.Show(Me, e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim c As DockContent = OngletA(e.Location)
            If c IsNot m_Survole Then
                m_Survole = c
                m_Bulle.SetToolTip(Me, If(c Is Nothing, "", c.ToolTipText))
            End If
        End Sub

    End Class

End Namespace
