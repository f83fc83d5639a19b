' Stand-in for CyvoLio.OtherC.ToolBox.ToolBox of the outside library CyvoLio.OtherC, which no
' registry serves: a TreeView drawn by itself as a tool box. Root nodes are group headers opened
' and closed by a click; their children are tools, each with its image from ImageList.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CyvoLio.OtherC.ToolBox

    Public Class ToolBox
        Inherits TreeView

        ''' <summary>
        ''' A node of the tool box; ToolTipCaption is the title of its tooltip.
        ''' </summary>
        Public Class VSTreeNode
            Inherits TreeNode

            Private _ToolTipCaption As String = ""

            Public Property ToolTipCaption() As String
                Get
                    Return _ToolTipCaption
                End Get
                Set(ByVal value As String)
                    _ToolTipCaption = value
                End Set
            End Property
        End Class

        Public Sub New()
            DrawMode = TreeViewDrawMode.OwnerDrawAll
        End Sub

        ''' <summary>
        ''' A click on a group header opens or closes the group (there are no plus/minus signs).
        ''' </summary>
        Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
            If e.Node.Level = 0 AndAlso e.Button = MouseButtons.Left Then e.Node.Toggle()
            MyBase.OnNodeMouseClick(e)
        End Sub

        ''' <summary>
        ''' Each node is drawn across the whole row: a group as a shaded band with an open/closed
        ''' sign and its name in bold; a tool with its image and name, highlighted when selected.
        ''' </summary>
        Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
            If e.Bounds.Height = 0 Then Exit Sub
            Dim Ligne As New Rectangle(0, e.Bounds.Top, ClientSize.Width, e.Bounds.Height)
            Dim Format As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis
            If e.Node.Level = 0 Then
                e.Graphics.FillRectangle(SystemBrushes.ControlDark, Ligne)
                Using Gras As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, If(e.Node.IsExpanded, "-  ", "+  ") & e.Node.Text, Gras, New Rectangle(Ligne.Left + 4, Ligne.Top, Ligne.Width - 4, Ligne.Height), SystemColors.ControlText, Format)
                End Using
            Else
                Using Fond As New SolidBrush(If(e.Node.IsSelected, SystemColors.Highlight, BackColor))
                    e.Graphics.FillRectangle(Fond, Ligne)
                End Using
                If ImageList IsNot Nothing AndAlso e.Node.ImageIndex >= 0 AndAlso e.Node.ImageIndex < ImageList.Images.Count Then
                    ImageList.Draw(e.Graphics, Ligne.Left + 8, Ligne.Top + (Ligne.Height - ImageList.ImageSize.Height) \ 2, e.Node.ImageIndex)
                End If
                TextRenderer.DrawText(e.Graphics, e.Node.Text, Font, New Rectangle(Ligne.Left + 30, Ligne.Top, Ligne.Width - 30, Ligne.Height), If(e.Node.IsSelected, SystemColors.HighlightText, ForeColor), Format)
            End If
            MyBase.OnDrawNode(e)
        End Sub
    End Class

End Namespace
