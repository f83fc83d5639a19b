''' <summary>
''' Panel listing the rules of the active style sheet in three fixed groups (elements, classes,
''' ids). doc_Editeur_CSS fills TreeView1 (Actualiser) and reads its selected node
''' (CSS_Item_Selectionne) to show the rule's properties in the Inspector.
''' </summary>
Public Class box_CSS

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click
        Me.DockState = WeifenLuo.WinFormsUI.DockState.Float
    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click
        ' ShowHint is DockLeft, so this always re-docks on the left.
        Me.DockState = Me.ShowHint
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four docked sides have an auto-hide counterpart.
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.DockBottom
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockLeft
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockRight
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockRightAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
        End Select
    End Sub

    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DockStateChanged
        ' Every item in ContextMenuDock must be a ToolStripMenuItem for this loop's cast.
        For Each menuItem As ToolStripMenuItem In Me.ContextMenuDock.Items
            menuItem.Checked = False
        Next
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.Float
                Me.FloatingToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
                Me.AutoHideToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockRight, WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockableToolStripMenuItem.Checked = True
        End Select
    End Sub

    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Box_CSS_Langue()
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' A rule (level 1) shows its properties in the Inspector; a group node (level 0) clears it.
    ''' Only a CSS editor reads this tree.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CSS_Item_Selectionne()
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the rules of the active style sheet again.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Actualiser()
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a rule to the active style sheet, as the Insertion menu's "Règle" does.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                box_CSS_Aouter_Classe.ShowDialog()
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
