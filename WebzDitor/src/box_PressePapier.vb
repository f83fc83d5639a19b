' A dockable panel that keeps a history of text copied to the clipboard and pastes a chosen entry
' into the active editor. Timer1 polls the clipboard and adds each new text to ListView1, skipping
' text already in the list. Selecting an entry copies its stored text into TextBox1 and enables
' the insert and delete commands. Insert, by double-click, toolbar button or menu item, passes
' TextBox1's text to the Ecrire method of the active MDI child of Form1. The context menu switches
' the panel between floating, docked, auto-hidden and hidden, and DockStateChanged keeps the
' menu's check marks in line with the actual state.
Imports CyvoLio.OtherC
Imports CyvoLio.OtherC.TextBoxStored
Imports CyvoLio.OtherC.ListViewStored
Public Class box_PressePapier

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click
        Me.DockState = WeifenLuo.WinFormsUI.DockState.Float
    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click
        ' ShowHint is the panel's preferred dock position, so this returns the panel from floating
        ' or auto-hide to that docked side.
        Me.DockState = Me.ShowHint
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four plain docked states have an auto-hide counterpart here; a floating or
        ' already auto-hidden panel is left as it is.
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
        Dim menuItem As ToolStripMenuItem
        ' All checks are cleared first, so at most one item ends up checked; states not listed
        ' below, such as hidden, leave every item unchecked.
        For Each menuItem In Me.ContextMenuDock.Items
            menuItem.Checked = False
        Next menuItem
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.Float
                Me.FloatingToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
                Me.AutoHideToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockRight, WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockableToolStripMenuItem.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Created with the form but bound to ListView1 only in Load.
    ''' </summary>
    Private listviewsorter_lv1 As New ListViewSorter

    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Box_PressePapier_Langue()
            listviewsorter_lv1.ListView = Me.ListView1
            ' The comparer is keyed by the first column's header text, so sorting that column uses
            ' NameComparer.
            listviewsorter_lv1.ColumnComparerCollection.Item(Me.ListView1.Columns(0).Text) = New CyvoLio.OtherC.ListViewStored.Collections.NameComparer

            ' Starts with an empty history and no preview, and the commands stay disabled until
            ' SelectedIndexChanged sees a selection.
            Me.ListView1.Items.Clear()
            Me.TextBox1.Text = Nothing
            ' Polling begins only once the list is bound and emptied, so the first tick adds the
            ' current clipboard text to an empty list.
            Me.Timer1.Start()
            Me.InsérerToolStripMenuItem.Enabled = False
            Me.SupprimerToolStripMenuItem.Enabled = False
            Me.ToolStripButton1.Enabled = False
            Me.ToolStripButton2.Enabled = False
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        Try
            ' A selection is required, but the text written is whatever TextBox1 holds now, which
            ' SelectedIndexChanged filled from the selected entry.
            If Me.ListView1.SelectedIndices.Count > 0 Then

                ' The editor types are tried in order; if the active child is none of them, or
                ' there is no active child, nothing is inserted.
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_CSS).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_Texte).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_XML).Ecrire(Me.TextBox1.Text)
                End If

            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the double-click, shared by the toolbar button and the menu item.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, InsérerToolStripMenuItem.Click
        Try

            If Me.ListView1.SelectedIndices.Count > 0 Then

                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_CSS).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_Texte).Ecrire(Me.TextBox1.Text)

                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                    DirectCast(Form1.ActiveMdiChild, doc_Editeur_XML).Ecrire(Me.TextBox1.Text)
                End If

            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, SupprimerToolStripMenuItem.Click
        Try
            If Me.ListView1.SelectedIndices.Count > 0 Then
                ' Only the first selected item is removed.
                Me.ListView1.SelectedItems(0).Remove()
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            If Me.ListView1.SelectedIndices.Count > 0 Then
                Me.InsérerToolStripMenuItem.Enabled = True
                Me.SupprimerToolStripMenuItem.Enabled = True
                Me.ToolStripButton1.Enabled = True
                Me.ToolStripButton2.Enabled = True
                ' The full copied text is read from ToolTipText, which Timer1_Tick sets to the
                ' same clipboard text as the item's Text.
                Me.TextBox1.Text = Me.ListView1.SelectedItems(0).ToolTipText()
            Else
                Me.InsérerToolStripMenuItem.Enabled = False
                Me.SupprimerToolStripMenuItem.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton2.Enabled = False
                Me.TextBox1.Text = Nothing
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Any error during a tick is dropped without a dialog, and the next tick tries again.
        Try
            ' Each tick compares the clipboard text with every entry's ToolTipText and stops at
            ' the first exact match, so an unchanged clipboard never adds a duplicate. For
            ' example, after copying "abc" then "xyz", copying "abc" again adds nothing because
            ' "abc" is still in the list. If an entry is deleted while the clipboard still holds
            ' its text, the next tick adds it again.
            If Clipboard.ContainsText = True Then

                For Each item As ListViewItem In Me.ListView1.Items
                    If item.ToolTipText = Clipboard.GetText Then
                        Exit Sub
                    End If
                Next
                ' The new entry keeps the text twice, as its visible Text and as the ToolTipText
                ' that selection and duplicate checks read.
                Dim clip As New ListViewItem

                clip.Text = Clipboard.GetText
                clip.ToolTipText = Clipboard.GetText

                ' New entries are appended at the end of the list.
                Me.ListView1.Items.Add(clip)
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
