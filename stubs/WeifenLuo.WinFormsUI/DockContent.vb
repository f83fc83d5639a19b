' Stand-in for DockContent of the outside docking library (1.x namespace WeifenLuo.WinFormsUI):
' a Form that a DockPanel shows either as a document (a real MDI child of the DockPanel's form,
' with a tab) or as a tool panel (a non-MDI child along one edge of the form, or in a floating
' window, tabbed with the others of that place).
Imports System.Windows.Forms

Namespace WeifenLuo.WinFormsUI

    Public Class DockContent
        Inherits Form

        Private m_DockPanel As DockPanel
        ''' <summary>The last place shown (Unknown before the first Show); Hidden is kept apart.</summary>
        Private m_Etat As DockState = DockState.Unknown
        Private m_Cache As Boolean
        Private m_ShowHint As DockState = DockState.Unknown
        Private m_TabText As String

        ''' <summary>The edge or floating host holding the panel (Nothing for a document).</summary>
        Friend Hote As HoteVolet
        ''' <summary>The panel that holds the content inside its host.</summary>
        Friend Enveloppe As Panel

        ''' <summary>Raised whenever DockState changes, Hide() included.</summary>
        Public Event DockStateChanged As EventHandler

        Public Property DockableAreas As DockAreas = DockAreas.Float Or DockAreas.DockLeft Or DockAreas.DockRight Or DockAreas.DockTop Or DockAreas.DockBottom Or DockAreas.Document

        ''' <summary>True: the tab's close button hides the content, to be shown again later.</summary>
        Public Property HideOnClose As Boolean

        Public Property ToolTipText As String

        ''' <summary>The menu shown by a right click on the content's tab.</summary>
        Public Property TabPageContextMenuStrip As ContextMenuStrip

        ''' <summary>The place the first Show(DockPanel) uses.</summary>
        Public Property ShowHint As DockState
            Get
                Return m_ShowHint
            End Get
            Set(ByVal value As DockState)
                If value <> DockState.Unknown AndAlso value <> DockState.Hidden AndAlso Not EtatPermis(value) Then _
                    Throw New InvalidOperationException("ShowHint " & value.ToString() & " n'est pas dans DockableAreas.")
                m_ShowHint = value
            End Set
        End Property

        ''' <summary>The text of the tab; Text while it is not set.</summary>
        Public Property TabText As String
            Get
                If m_TabText Is Nothing Then Return Text
                Return m_TabText
            End Get
            Set(ByVal value As String)
                m_TabText = value
                If m_DockPanel IsNot Nothing Then m_DockPanel.ActualiserOnglet(Me)
            End Set
        End Property

        ''' <summary>Where the content is; setting it moves the content there (Hidden hides it).</summary>
        Public Property DockState As DockState
            Get
                If m_Cache Then Return DockState.Hidden
                Return m_Etat
            End Get
            Set(ByVal value As DockState)
                If value = DockState.Hidden Then
                    Hide()
                    Return
                End If
                If m_DockPanel Is Nothing Then Throw New InvalidOperationException("Le contenu n'est dans aucun DockPanel.")
                If Not EtatPermis(value) Then Throw New InvalidOperationException("DockState " & value.ToString() & " n'est pas dans DockableAreas.")
                Placer(value)
            End Set
        End Property

        ''' <summary>Shows the content in the panel: in ShowHint the first time, else where it was.</summary>
        Public Shadows Sub Show(ByVal panneau As DockPanel)
            If panneau Is Nothing Then Throw New ArgumentNullException("panneau")
            If panneau IsNot m_DockPanel OrElse m_Etat = DockState.Unknown Then
                Dim etat As DockState = m_ShowHint
                If etat = DockState.Unknown Then
                    For Each essai As DockState In New DockState() {DockState.Document, DockState.DockRight, DockState.DockLeft, DockState.DockBottom, DockState.DockTop, DockState.Float}
                        If EtatPermis(essai) Then etat = essai : Exit For
                    Next
                End If
                Show(panneau, etat)
            Else
                Placer(m_Etat)
            End If
        End Sub

        ''' <summary>Shows the content in the panel at the given place, tabbed with those already there.</summary>
        Public Shadows Sub Show(ByVal panneau As DockPanel, ByVal etat As DockState)
            If panneau Is Nothing Then Throw New ArgumentNullException("panneau")
            If etat = DockState.Unknown OrElse etat = DockState.Hidden Then Throw New ArgumentException("DockState " & etat.ToString() & " ne peut pas être montré.")
            If Not EtatPermis(etat) Then Throw New InvalidOperationException("DockState " & etat.ToString() & " n'est pas dans DockableAreas.")
            If panneau IsNot m_DockPanel Then
                If m_DockPanel IsNot Nothing Then m_DockPanel.Retirer(Me)
                m_DockPanel = panneau
                panneau.Inscrire(Me)
            End If
            Placer(etat)
        End Sub

        ''' <summary>Shows the content again in its DockPanel, or as a plain form if it has none.</summary>
        Public Shadows Sub Show()
            If m_DockPanel IsNot Nothing Then
                Show(m_DockPanel)
            Else
                MyBase.Show()
            End If
        End Sub

        ''' <summary>Hides the content; DockState becomes Hidden until it is shown again.</summary>
        Public Shadows Sub Hide()
            If m_DockPanel Is Nothing Then
                MyBase.Hide()
                Return
            End If
            If m_Cache Then Return
            Dim avant As DockState = DockState
            m_DockPanel.Masquer(Me)
            m_Cache = True
            If avant <> DockState.Hidden Then OnDockStateChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnDockStateChanged(ByVal e As EventArgs)
            RaiseEvent DockStateChanged(Me, e)
        End Sub

        Private Sub Placer(ByVal etat As DockState)
            Dim avant As DockState = DockState
            m_DockPanel.Placer(Me, etat)
            m_Etat = etat
            m_Cache = False
            If avant <> etat Then OnDockStateChanged(EventArgs.Empty)
        End Sub

        Private Function EtatPermis(ByVal etat As DockState) As Boolean
            Select Case etat
                Case DockState.Float : Return (DockableAreas And DockAreas.Float) <> 0
                Case DockState.DockLeft, DockState.DockLeftAutoHide : Return (DockableAreas And DockAreas.DockLeft) <> 0
                Case DockState.DockRight, DockState.DockRightAutoHide : Return (DockableAreas And DockAreas.DockRight) <> 0
                Case DockState.DockTop, DockState.DockTopAutoHide : Return (DockableAreas And DockAreas.DockTop) <> 0
                Case DockState.DockBottom, DockState.DockBottomAutoHide : Return (DockableAreas And DockAreas.DockBottom) <> 0
                Case DockState.Document : Return (DockableAreas And DockAreas.Document) <> 0
            End Select
            Return False
        End Function

        ''' <summary>The close button of the tab: hides with HideOnClose, else closes the form.</summary>
        Friend Sub FermerOnglet()
            If HideOnClose Then
                Hide()
            Else
                Close()
            End If
        End Sub

        Friend Sub AfficherForme()
            MyBase.Show()
        End Sub

        Friend Sub Activer()
            OnActivated(EventArgs.Empty)
        End Sub

        ''' <summary>A document raises Activated once each time it becomes the active one, whether
        ''' Mono raises it, the DockPanel (Activer) or both.</summary>
        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            If IsMdiChild AndAlso m_DockPanel IsNot Nothing Then
                If m_DockPanel.DocumentActive Is Me Then Return
                m_DockPanel.DocumentActive = Me
            End If
            MyBase.OnActivated(e)
        End Sub

        Friend Sub CacherForme()
            MyBase.Hide()
        End Sub

        ''' <summary>Hosted in a tab, the panel fills its host whatever size or place is asked
        ''' (Class_Option gives it the sizes it saved).</summary>
        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            If Enveloppe IsNot Nothing AndAlso Parent Is Enveloppe Then
                Dim r As Drawing.Rectangle = Enveloppe.DisplayRectangle
                MyBase.SetBoundsCore(r.X, r.Y, r.Width, r.Height, BoundsSpecified.All)
            Else
                MyBase.SetBoundsCore(x, y, width, height, specified)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If m_DockPanel IsNot Nothing Then m_DockPanel.ActualiserOnglet(Me)
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            If m_DockPanel IsNot Nothing Then m_DockPanel.Retirer(Me)
            m_DockPanel = Nothing
            MyBase.OnFormClosed(e)
        End Sub

    End Class

End Namespace
