''' <summary>
''' Dockable inspector panel that lets the user change its docking mode from a context menu and
''' passes property-grid edits on to whichever editor window is active in Form1. Menu clicks set
''' DockState, and the resulting DockStateChanged event then clears and re-checks the menu items, so
''' the checkmarks follow the real state however it was changed. Property edits and the toolbar
''' refresh button test the active MDI child's type and call the matching CSS, HTML, PHP or JSP
''' editor method. Any exception goes to the Deboguer dialog.
''' </summary>
Public Class box_Inspecteur

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click

        DockState = WeifenLuo.WinFormsUI.DockState.Float

    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click

        ' ShowHint is the panel's preferred dock state, so this returns the panel to that position
        ' rather than to a fixed side.
        DockState = ShowHint

    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click

        Me.Hide()

    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click

        ' Only the four docked sides have auto-hide counterparts. When the panel is floating,
        ' hidden or already auto-hidden, no case matches and the state is left unchanged.
        Select Case DockState

            Case WeifenLuo.WinFormsUI.DockState.DockLeft

                DockState = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide

            Case WeifenLuo.WinFormsUI.DockState.DockBottom

                DockState = WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide

            Case WeifenLuo.WinFormsUI.DockState.DockTop

                DockState = WeifenLuo.WinFormsUI.DockState.DockTopAutoHide

            Case WeifenLuo.WinFormsUI.DockState.DockRight

                DockState = WeifenLuo.WinFormsUI.DockState.DockRightAutoHide

        End Select

    End Sub

    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockStateChanged

        ' Clearing every item first leaves at most one item checked. Each item in ContextMenuDock
        ' must be a ToolStripMenuItem, or the loop's cast throws.
        For Each menuItem As ToolStripMenuItem In ContextMenuDock.Items

            menuItem.Checked = False

        Next

        ' Any state not listed here, such as Hidden or Document, leaves every item unchecked.
        Select Case DockState

            Case WeifenLuo.WinFormsUI.DockState.Float

                FloatingToolStripMenuItem.Checked = True

                Exit Select

            Case WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockTopAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide

                AutoHideToolStripMenuItem.Checked = True

                Exit Select

            Case WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockTop, WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockRight

                DockableToolStripMenuItem.Checked = True

                Exit Select
        End Select

    End Sub

    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Call Class_Language.Box_Inspecteur_Langue()

        Catch ex As Exception

            ' A failure while loading is shown in the Deboguer dialog instead of propagating out
            ' of the Load handler.
            Deboguer.Err = ex
            Deboguer.ShowDialog()

        End Try

    End Sub

    Private Sub PropertyGrids1_PropertyValueChanged(ByVal s As [Object], ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrids1.PropertyValueChanged

        Try


            ' Only Form1's active MDI child receives the change. If no child is active, or it is
            ' another type, no branch matches and nothing happens.
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then

                CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Modifier_Propriete()

                ' The CSS preview is rebuilt only while tabPage2 is the selected tab; on other
                ' tabs, only the property is written.
                If CType(Form1.ActiveMdiChild, doc_Editeur_CSS).YaTabControl1.SelectedTab Is CType(Form1.ActiveMdiChild, doc_Editeur_CSS).tabPage2 Then

                    CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Actualiser_Apercu()

                End If

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then

                CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Modifier_Balise()

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then

                CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Modifier_Balise()

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then

                CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Modifier_Balise()

            End If

        Catch ex As Exception

            Deboguer.Err = ex
            Deboguer.ShowDialog()

        End Try

    End Sub

    Private Sub Actualiser_Click(ByVal s As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Try

            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then

                ' For CSS, the grid is reloaded from the selected item. For HTML, PHP and JSP, the
                ' refresh reuses each editor's caret-change handler, passing along this button's
                ' sender and event arguments.
                CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CSS_Item_Selectionne()

                If CType(Form1.ActiveMdiChild, doc_Editeur_CSS).YaTabControl1.SelectedTab Is CType(Form1.ActiveMdiChild, doc_Editeur_CSS).tabPage2 Then

                    CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Actualiser_Apercu()

                End If

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then

                CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1_CaretChange(s, e)

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then

                CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1_CaretChange(s, e)

            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then

                CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1_CaretChange(s, e)

            End If

        Catch ex As Exception

            ' Errors from the editor calls are reported the same way as property-change errors.
            Deboguer.Err = ex
            Deboguer.ShowDialog()

        End Try

    End Sub


End Class
