' Stand-in for DockPanel of the outside docking library (1.x namespace WeifenLuo.WinFormsUI).
' Placed (docked Fill) on an MDI form, it leaves the form's MDI client free for the documents:
' it turns itself into the strip of document tabs above the MDI client, and puts the hosts of
' the tool panels (left, right, top, bottom, each with its splitter) on the form's edges; the
' floating panels go in one floating window owned by the form.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace WeifenLuo.WinFormsUI

    Public Class DockPanel
        Inherits Panel

        Private ReadOnly m_Contenus As New List(Of DockContent)
        Private ReadOnly m_Documents As New List(Of DockContent)
        Private ReadOnly m_Barre As BarreOnglets
        Private m_Gauche, m_Droite, m_Haut, m_Bas As HoteVolet
        Private m_Flottante As FenetreFlottante
        Private m_Forme As Form
        ''' <summary>The document whose Activated was raised last (Nothing once none is shown).</summary>
        Friend DocumentActive As DockContent

        Public Sub New()
            m_Barre = New BarreOnglets(m_Documents)
            m_Barre.Dock = DockStyle.Fill
            Controls.Add(m_Barre)
            AddHandler m_Barre.OngletChoisi, Sub(c As DockContent) c.Activate()
        End Sub

        ''' <summary>The auto-hide panel shown open. Auto-hide panels stay open on their edge here,
        ''' so there is nothing to fold away.</summary>
        Public Property ActiveAutoHideContent As DockContent

        ''' <summary>Every content shown in this panel and not closed, hidden ones included.</summary>
        Public ReadOnly Property Contents As DockContent()
            Get
                Return m_Contenus.ToArray()
            End Get
        End Property

        ''' <summary>Suspends the layout of the panel and, with allWindows, of its form.</summary>
        Public Overloads Sub SuspendLayout(ByVal allWindows As Boolean)
            If allWindows AndAlso Parent IsNot Nothing Then Parent.SuspendLayout()
            MyBase.SuspendLayout()
        End Sub

        Public Overloads Sub ResumeLayout(ByVal performLayout As Boolean, ByVal allWindows As Boolean)
            MyBase.ResumeLayout(performLayout)
            If allWindows AndAlso Parent IsNot Nothing Then Parent.ResumeLayout(performLayout)
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            ' The designer adds the panel before it makes the form an MDI container, so the
            ' edges are laid out at the first Show or when the form loads.
            Dim f As Form = TryCast(Parent, Form)
            If f IsNot Nothing Then AddHandler f.Load, Sub() Preparer()
        End Sub

        ''' <summary>Moves the panel to the top of the MDI client and sets the edge hosts around it.</summary>
        Private Sub Preparer()
            If m_Gauche IsNot Nothing OrElse Parent Is Nothing Then Return
            m_Gauche = New HoteVolet(DockStyle.Left)
            m_Droite = New HoteVolet(DockStyle.Right)
            m_Haut = New HoteVolet(DockStyle.Top)
            m_Bas = New HoteVolet(DockStyle.Bottom)
            ' A docked control is laid out after those behind it: the outer edges go behind,
            ' the panel (the document tabs) in front, and the MDI client fills what is left.
            Dim ordre As Control() = {m_Bas.Separateur, m_Bas, m_Haut.Separateur, m_Haut, m_Droite.Separateur, m_Droite, m_Gauche.Separateur, m_Gauche}
            Dim conteneur As Control = Parent
            Dim position As Integer = conteneur.Controls.GetChildIndex(Me)
            For i As Integer = 0 To ordre.Length - 1
                conteneur.Controls.Add(ordre(i))
                conteneur.Controls.SetChildIndex(ordre(i), position + i + 1)
            Next
            Dock = DockStyle.Top
            Height = BarreOnglets.Hauteur
            Visible = m_Documents.Count > 0
            m_Forme = FindForm()
            If m_Forme IsNot Nothing Then
                AddHandler m_Forme.MdiChildActivate, AddressOf Forme_MdiChildActivate
                m_Flottante = New FenetreFlottante(m_Forme)
            End If
        End Sub

        ''' <summary>Selects the tab of the active MDI child and raises its Activated, once for each
        ''' change of the active document (DockContent.OnActivated drops the repeats). Mono raises it
        ''' itself only while the form's ActiveControl is not yet that child, seldom the case on a tab
        ''' click once a window manager has given the main window the focus; closing or hiding the
        ''' active document raises neither it nor MdiChildActivate: Placer, Masquer and Retirer call
        ''' this then.</summary>
        Private Sub Forme_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs)
            m_Barre.Actif = TryCast(m_Forme.ActiveMdiChild, DockContent)
            m_Barre.Invalidate()
            If m_Barre.Actif Is Nothing Then
                DocumentActive = Nothing
            Else
                m_Barre.Actif.Activer()
            End If
        End Sub

        Friend Sub Inscrire(ByVal c As DockContent)
            If Not m_Contenus.Contains(c) Then m_Contenus.Add(c)
        End Sub

        ''' <summary>Shows the content at the given place, moving it from where it was.</summary>
        Friend Sub Placer(ByVal c As DockContent, ByVal etat As DockState)
            Preparer()
            If m_Gauche Is Nothing Then Throw New InvalidOperationException("Le DockPanel n'est posé sur aucun formulaire.")
            If etat = DockState.Document Then
                If m_Forme Is Nothing OrElse Not m_Forme.IsMdiContainer Then _
                    Throw New InvalidOperationException("Un document demande un DockPanel posé sur un formulaire MDI (IsMdiContainer).")
                If c.Hote IsNot Nothing Then c.Hote.Retirer(c) : c.Hote = Nothing
                If Not c.IsMdiChild Then
                    If Not c.TopLevel Then
                        c.Parent = Nothing
                        c.Dock = DockStyle.None
                        c.TopLevel = True
                    End If
                    c.FormBorderStyle = FormBorderStyle.None
                    c.MdiParent = m_Forme
                    c.WindowState = FormWindowState.Maximized
                End If
                If Not m_Documents.Contains(c) Then m_Documents.Add(c)
                Visible = True
                m_Barre.Invalidate()
                c.AfficherForme()
                c.Activate()
            Else
                If c.IsMdiChild Then
                    c.CacherForme()
                    c.MdiParent = Nothing
                    m_Documents.Remove(c)
                    Visible = m_Documents.Count > 0
                    Forme_MdiChildActivate(Me, EventArgs.Empty)
                End If
                Dim h As HoteVolet = HotePour(etat)
                If c.Hote IsNot h Then
                    If c.Hote IsNot Nothing Then c.Hote.Retirer(c)
                    Dim taille As Drawing.Size = c.Size
                    ' The panel sits for good in its own wrapper, and the wrapper moves from host
                    ' to host: Mono raises Load again each time a Form itself changes parent.
                    If c.Enveloppe Is Nothing OrElse c.Parent IsNot c.Enveloppe Then
                        If c.Enveloppe Is Nothing Then c.Enveloppe = New Panel With {.Dock = DockStyle.Fill, .Visible = False}
                        c.TopLevel = False
                        c.FormBorderStyle = FormBorderStyle.None
                        c.Dock = DockStyle.Fill
                        c.Parent = c.Enveloppe
                    End If
                    c.Hote = h
                    h.Ajouter(c, taille)
                End If
                h.Selectionner(c)
                If etat = DockState.Float AndAlso Not m_Flottante.Visible Then
                    m_Flottante.Location = New Drawing.Point(m_Forme.Left + 80, m_Forme.Top + 80)
                    m_Flottante.Show()
                End If
            End If
        End Sub

        Private Function HotePour(ByVal etat As DockState) As HoteVolet
            Select Case etat
                Case DockState.DockLeft, DockState.DockLeftAutoHide : Return m_Gauche
                Case DockState.DockRight, DockState.DockRightAutoHide : Return m_Droite
                Case DockState.DockTop, DockState.DockTopAutoHide : Return m_Haut
                Case DockState.DockBottom, DockState.DockBottomAutoHide : Return m_Bas
            End Select
            Return m_Flottante.Hote
        End Function

        ''' <summary>Takes the content off the screen; it stays in Contents.</summary>
        Friend Sub Masquer(ByVal c As DockContent)
            If c.Hote IsNot Nothing Then c.Hote.Retirer(c) : c.Hote = Nothing
            c.CacherForme()
            If m_Documents.Remove(c) Then
                Visible = m_Documents.Count > 0
                Forme_MdiChildActivate(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>Forgets a closed content.</summary>
        Friend Sub Retirer(ByVal c As DockContent)
            If c.Hote IsNot Nothing Then c.Hote.Retirer(c) : c.Hote = Nothing
            m_Contenus.Remove(c)
            If m_Documents.Remove(c) Then
                Visible = m_Documents.Count > 0
                Forme_MdiChildActivate(Me, EventArgs.Empty)
            End If
        End Sub

        Friend Sub ActualiserOnglet(ByVal c As DockContent)
            If c.Hote IsNot Nothing Then
                c.Hote.Actualiser()
            Else
                m_Barre.Invalidate()
            End If
        End Sub

    End Class

End Namespace
