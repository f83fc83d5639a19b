' Stand-in for the control CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids of the outside library
' CyvoLio.PropertyGrids, which no registry serves: a WinForms PropertyGrid that shows its own Item
' list as rows when ShowCustomProperties is True.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CyvoLio.PropertyGrids.PropertyGrids

    Public Class PropertyGrids
        Inherits PropertyGrid

        Private ReadOnly Proprietes As New CustomPropertyCollection
        Private Montrer_Proprietes As Boolean
        Private ReadOnly Titre As Label
        Private ReadOnly Commentaire As Label
        Private ReadOnly Barre As ToolStrip

        Public Sub New()
            ' The help area's two labels, the title being the upper one; plain labels if the
            ' runtime's grid holds them otherwise.
            Dim Etiquettes() As Label = (From c In Controls.OfType(Of Control)() From l In c.Controls.OfType(Of Label)() Order By l.Top Select l).ToArray
            Titre = If(Etiquettes.Length = 2, Etiquettes(0), New Label)
            Commentaire = If(Etiquettes.Length = 2, Etiquettes(1), New Label)
            ' The toolbar stays docked at the top, where the grid lays it out, above the rows.
            Barre = Controls.OfType(Of ToolStrip)().First
            AddHandler Barre.DockChanged, Sub() Barre.Dock = DockStyle.Top
        End Sub

        ''' <summary>The rows shown when ShowCustomProperties is True, in the order added.</summary>
        Public ReadOnly Property Item As CustomPropertyCollection
            Get
                Return Proprietes
            End Get
        End Property

        ''' <summary>True shows the Item list instead of the selected object.</summary>
        Public Property ShowCustomProperties As Boolean
            Get
                Return Montrer_Proprietes
            End Get
            Set(ByVal value As Boolean)
                Montrer_Proprietes = value
                If value Then SelectedObject = Proprietes
            End Set
        End Property

        ''' <summary>Reads the Item list again, so added, cleared or changed rows show.</summary>
        Public Overrides Sub Refresh()
            Dim Boutons() As ToolStripItem = Barre.Items.Cast(Of ToolStripItem)().ToArray
            If Montrer_Proprietes Then SelectedObject = Nothing : SelectedObject = Proprietes
            MyBase.Refresh()
            ' Reading its object again, the grid may put back only its own buttons: the callers'
            ' ones follow them again.
            For Each Bouton In Boutons.Where(Function(b) Not Barre.Items.Contains(b)) : Barre.Items.Add(Bouton) : Next
        End Sub

        Public ReadOnly Property DocCommentTitle As Label
            Get
                Return Titre
            End Get
        End Property

        Public ReadOnly Property DocCommentDescription As Label
            Get
                Return Commentaire
            End Get
        End Property

        Public Property DocCommentImage As Image

        ''' <summary>The grid's own toolbar, where callers add their buttons.</summary>
        Public ReadOnly Property ToolStrip As ToolStrip
            Get
                Return Barre
            End Get
        End Property

    End Class

    ''' <summary>Menu colours for a ToolStripProfessionalRenderer; the default professional ones.</summary>
    Public Class CustomColorScheme
        Inherits ProfessionalColorTable
    End Class

End Namespace
