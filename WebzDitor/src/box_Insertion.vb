''' <summary>
''' Makes a dockable tool window whose tree of toolbox entries inserts markup into the active MDI
''' editor of Form1, and whose context menu changes how the window is docked. Double-clicking an
''' entry is dispatched on the node's Name. An entry either opens a modal insertion dialog, when the
''' active child is an HTML, JSP or PHP editor, or writes an empty tag pair through that editor's
''' Ecrire. The context menu handlers set DockState. The DockStateChanged handler then keeps the
''' menu check marks in step with whatever state results, including changes made by dragging. On
''' load, two Class_Language routines run, and any failure there or in the dispatch is handed to the
''' Deboguer dialog.
''' </summary>
Public Class box_Insertion

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click
        ' Float detaches the window into its own floating frame. DockStateChanged then moves the
        ' check mark to the Floating item.
        Me.DockState = WeifenLuo.WinFormsUI.DockState.Float
    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click
        ' ShowHint holds the window's preferred dock state, so this returns the window there
        ' whatever the current state is. For example, a window whose hint is DockRight goes back
        ' to the right edge after floating.
        Me.DockState = Me.ShowHint
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        ' Hides the content rather than closing it, so the instance and its dock settings remain
        ' for a later Show.
        Me.Hide()
    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four docked-edge states have an auto-hide counterpart here, for example
        ' DockLeft becomes DockLeftAutoHide. There is no Case Else, so Float, Document, Hidden or
        ' an already auto-hidden state leaves DockState unchanged, and no DockStateChanged
        ' follows.
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.DockBottom
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockLeft
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockRight
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockRightAutoHide
        End Select
    End Sub

    ''' <summary>
    ''' Runs after every change of DockState, whether it came from the menu above or from the user
    ''' dragging the window. This keeps the check marks true to the actual state.
    ''' </summary>
    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockStateChanged
        Dim mnuItem As ToolStripMenuItem
        ' The loop variable is typed ToolStripMenuItem, so each entry of ContextMenuDock must be a
        ' menu item for the conversion to succeed.
        For Each mnuItem In ContextMenuDock.Items
            ' Clearing every item first means at most one item ends up checked, since each Case
            ' below checks a single item.
            mnuItem.Checked = False
        Next

        ' The Hide item is never checked here. States with no Case, such as Document or Hidden,
        ' leave every item unchecked.
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.Float : FloatingToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockTopAutoHide, WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide : AutoHideToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockTop, WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockRight : DockableToolStripMenuItem.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs the two Class_Language routines in this order when the window first loads. An exception
    ''' is not rethrown: it is stored in Deboguer.Err before the dialog is shown, so the dialog has
    ''' it to display, and loading then carries on.
    ''' </summary>
    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Box_Insertion_Langue()
            Class_Language.ToolBox_Item_Langue()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Compares SelectedNode.Name against fixed strings with plain, case-sensitive equality, so
    ''' accents and spacing must match the node names exactly. Each matching branch ends with Exit
    ''' Sub, so at most one action runs per double-click. A branch whose editor check fails still
    ''' exits rather than falling through to the JavaScript fallback at the end.
    ''' </summary>
    Private Sub ToolBox1_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As Windows.Forms.TreeNodeMouseClickEventArgs) Handles ToolBox1.NodeMouseDoubleClick
        Try
            ' A CSS rule dialog only makes sense in the CSS editor. With any other active child
            ' nothing opens, but Exit Sub still stops the search.
            If ToolBox1.SelectedNode.Name = "Règle" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                    box_CSS_Aouter_Classe.ShowDialog()
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Balise <div>" Then
                ' And evaluates all three TypeOf tests; the dialog opens only when at least one is
                ' true. With no MDI child active, ActiveMdiChild is Nothing, and TypeOf Nothing Is
                ' any type gives False. All three comparisons are then True and the handler exits
                ' without opening anything.
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                ' ShowDialog on the form's default instance is modal, so this handler does not
                ' continue until the dialog closes. The same default instance is reused on every
                ' double-click.
                Insertion_Balise_Div.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Image" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Image.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Tableau" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Tableau.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Hyperlien" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Hyperlien.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Ancre" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Ancre.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Lien de messagerie" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Messagerie.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Gras" Then
                ' Each editor type is tested and cast separately because Ecrire is called on the
                ' concrete type. If the active child is none of the three, for example a CSS or
                ' JavaScript editor or no child at all, nothing is written, but the branch still
                ' exits.
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<strong></strong>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<strong></strong>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<strong></strong>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Italique" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<em></em>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<em></em>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<em></em>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Souligné" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<u></u>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<u></u>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<u></u>")
                End If
                Exit Sub
            End If
            ' The six heading entries, H1 through H6, follow one pattern in which only the tag
            ' number differs. Adding a level means adding one more identical branch with its own
            ' Name.
            If ToolBox1.SelectedNode.Name = "H1" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h1></h1>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h1></h1>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h1></h1>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "H2" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h2></h2>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h2></h2>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h2></h2>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "H3" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h3></h3>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h3></h3>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h3></h3>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "H4" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h4></h4>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h4></h4>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h4></h4>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "H5" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h5></h5>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h5></h5>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h5></h5>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "H6" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h6></h6>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h6></h6>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h6></h6>")
                End If
                Exit Sub
            End If
            ' The paragraph, quotation and preformatted entries each insert an empty element of
            ' their own tag. The text goes inside the element, between the opening and closing
            ' tags that Ecrire writes.
            If ToolBox1.SelectedNode.Name = "Paragraphe" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<p></p>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<p></p>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<p></p>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Citation de paragraphe" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<blockquote></blockquote>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<blockquote></blockquote>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<blockquote></blockquote>")
                End If
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Texte pré-formaté" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<pre></pre>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<pre></pre>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<pre></pre>")
                End If
                Exit Sub
            End If
            ' The form entry opens a dialog, under the same three-editor guard as the other dialog
            ' entries, instead of writing a fixed tag.
            If ToolBox1.SelectedNode.Name = "Formulaire" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Formulaire.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Champ de texte" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                ' One dialog serves both text-field entries. The index is set before ShowDialog so
                ' the dialog opens with that choice already selected. Index 0 is used here and
                ' index 1 for the masked variant, so the combo box must hold at least two items.
                ' An index out of range throws ArgumentOutOfRangeException, which the Catch below
                ' reports.
                Insertion_Champ_Texte.ComboBox1.SelectedIndex = 0
                Insertion_Champ_Texte.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Champ de texte masqué" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                ' Same dialog as the plain text field, opened with the second combo entry
                ' preselected.
                Insertion_Champ_Texte.ComboBox1.SelectedIndex = 1
                Insertion_Champ_Texte.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Zone de texte" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                ' The text-area, checkbox, button, radio, image-field and file-field entries below
                ' each open their own dialog behind the same guard. None of them preset a field
                ' the way the text-field entries do.
                Insertion_Zone_Texte.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Case à cocher" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Case_Cocher.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Bouton" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Bouton.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Bouton radio" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Bouton_Radio.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Champ d'image" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Champ_Image.ShowDialog()
                Exit Sub
            End If
            If ToolBox1.SelectedNode.Name = "Champ de fichier" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP = False And TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP = False Then Exit Sub
                Insertion_Champ_Fichier.ShowDialog()
                Exit Sub
            End If
            ' This is the last entry matched by Name. Any node whose Name matches none of the
            ' strings above falls through to the JavaScript test below.
            If ToolBox1.SelectedNode.Name = "Etiquette" Then
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<label></label>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<label></label>")
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<label></label>")
                End If

                Exit Sub
            End If
            ' JavaScript entries have no Name: an entry (a node in a group) writes its Text into
            ' the JavaScript editor; a group writes nothing.
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript AndAlso ToolBox1.SelectedNode.Parent IsNot Nothing Then
                CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Ecrire(ToolBox1.SelectedNode.Text)
            End If

        Catch ex As Exception
            ' This Catch covers the whole dispatch, including exceptions from the dialogs and from
            ' Ecrire. It also covers the case where SelectedNode is Nothing, because reading its
            ' Name then throws. Each error is shown in Deboguer instead of reaching the tree
            ' control's event loop.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
