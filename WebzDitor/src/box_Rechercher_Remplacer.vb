' Provides a dockable find-and-replace panel that works on the editor in Form1's active MDI child
' when that child is one of seven editor types (HTML, XML, CSS, JavaScript, JSP, PHP, text). A
' search reads the whole document as lowercase text, scans it from POSITION for the search box
' text, selects the first match and moves POSITION past it. Reaching the end of the document
' resets POSITION to 0 and makes the search return True. Single replace alternates between
' searching and overwriting that selection with the replace box text, using the Remplacer flag,
' while replace-all repeats search and overwrite until the search returns True. The context menu
' moves the panel between floating, docked and auto-hide states and keeps a check mark on the
' current one.
Imports WeifenLuo.WinFormsUI

Public Class box_Rechercher_Remplacer
    ''' <summary>
    ''' Index in the lowercased document text where the next search starts: set just past each
    ''' match, reset to 0 at the end of the document, and shifted by the length difference after
    ''' each replacement.
    ''' </summary>
    Private POSITION As Integer
    ''' <summary>
    ''' Set when a single-replace click has selected a match, so that the next click overwrites that
    ''' match instead of searching again.
    ''' </summary>
    Private Remplacer As Boolean = False

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click
        Me.DockState = DockState.Float
    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click
        ' Returns the panel to the state held in ShowHint rather than to a fixed side.
        Me.DockState = Me.ShowHint
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four docked sides have an auto-hide counterpart here; a floating or already
        ' auto-hidden panel is left unchanged.
        Select Case DockState
            Case DockState.DockBottom
                DockState = DockState.DockBottomAutoHide
            Case DockState.DockTop
                DockState = DockState.DockTopAutoHide
            Case DockState.DockLeft
                DockState = DockState.DockLeftAutoHide
            Case DockState.DockRight
                DockState = DockState.DockRightAutoHide
        End Select
    End Sub


    ''' <summary>
    ''' Runs on every change of DockState, whether it came from the menu handlers above or from
    ''' anything else, so the check marks always follow the real state.
    ''' </summary>
    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockStateChanged
        Dim item As ToolStripMenuItem
        ' Every item is unchecked first so that at most one check mark remains after the Select
        ' below.
        For Each item In ContextMenuDock.Items
            item.Checked = False
        Next

        ' Any state not listed here leaves every menu item unchecked.
        Select Case DockState
            Case DockState.Float : Me.FloatingToolStripMenuItem.Checked = True
            Case DockState.DockTopAutoHide, DockState.DockLeftAutoHide, DockState.DockBottomAutoHide, DockState.DockRightAutoHide : Me.AutoHideToolStripMenuItem.Checked = True
            Case DockState.DockTop, DockState.DockLeft, DockState.DockBottom, DockState.DockRight : Me.DockableToolStripMenuItem.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Calls Class_Language.Box_Rechercher_Remplacer_Langue when the panel loads; an exception from
    ''' it is passed to Deboguer through its Err property and Deboguer is shown as a modal dialog,
    ''' so the load goes on.
    ''' </summary>
    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Class_Language.Box_Rechercher_Remplacer_Langue()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The search button runs one search step from the current POSITION; its Boolean result is not
    ''' used here.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            Rechercher_Document_Actif()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the scan reaches the end without a new match. A found match, an
    ''' unsupported active child and a caught exception all leave the function with the default
    ''' False.
    ''' </summary>
    Private Function Rechercher_Document_Actif() As Boolean
        Try
            ' Any other active child, or none, leaves through Exit Try with nothing cleared or
            ' selected and POSITION unchanged.
            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML) Then
                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML) Then
                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS) Then
                        If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript) Then
                            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP) Then
                                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP) Then
                                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte) Then
                                        Exit Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Both the search text and the document are lowercased, so matching ignores case, and
            ' the selection length later comes from this lowercased search text.
            Dim Recheche As String = TextBox1.Text.ToLower
            Dim Text1 As String = Nothing

            ' The current selection is cleared before scanning, so when the end is reached nothing
            ' stays selected in the editor.
            If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Document.Text.ToLower
            ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Selection.ClearSelection()
                Text1 = CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Document.Text.ToLower
            End If

            ' A POSITION past the last character counts as the end of the document, and so do an
            ' empty document and an empty search text, which would match at every index.
            If Recheche <> "" AndAlso POSITION < Text1.Length Then
                ' The scan starts at POSITION, so each call continues from where the previous
                ' match ended instead of from the top of the document.
                For i As Integer = POSITION To Text1.Length - 1
                    ' Each index is tested by comparing the rest of the text from that index with
                    ' the search text; the first index that matches is selected.
                    If Text1.Substring(i).StartsWith(Recheche) Then

                        ' Every branch does the same steps for its editor type: focus the editor,
                        ' select the match by start index and length, scroll it into view, then
                        ' refresh and focus again.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Focus()

                        ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Focus()

                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Selection.SelStart = i
                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Selection.SelLength = Recheche.Length
                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.ScrollIntoView()

                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Focus()
                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Update()
                            CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Focus()
                        End If

                        ' POSITION moves past the whole match, so the next search starts after it.
                        ' For a document "abcabc" and a search for "bc", the first call selects
                        ' index 1 and sets POSITION to 3, the second selects index 4 and sets it
                        ' to 6, and the third shows the end message because 6 is not below 6.
                        POSITION = i + Recheche.Length
                        ' Exit Function returns False, which Remplacer_Document_Actif and
                        ' Remplacer_Document_Actif_TOUT read as a match now being selected.
                        Exit Function
                    Else
                        ' Reached only at the last index after every earlier index failed, so the
                        ' message appears once per pass. For "abcabc" and a search for "x",
                        ' indices 0 to 4 fail silently and index 5 shows the message and returns
                        ' True.
                        If i = Text1.Length - 1 Then
                            MsgBox("La recherche est terminé", MsgBoxStyle.Information)
                            POSITION = 0
                            Return True
                        End If
                    End If
                Next
            Else
                ' An empty search text, an empty document and a POSITION at or past the end all
                ' come here. POSITION returns to 0 so the next search starts at the top, and True
                ' tells callers the end was reached.
                MsgBox("La recherche est terminé", MsgBoxStyle.Information)
                POSITION = 0
                Return True
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Function

    ''' <summary>
    ''' The replace button runs one step of the two-click replace cycle.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Remplacer_Document_Actif()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Each click does one half of a replace: when no match is pending it searches and selects one,
    ''' and when a match is pending it overwrites it. For "abcabc" with "bc" replaced by "xyz", the
    ''' first click selects index 1 and sets POSITION to 3. The second click writes "axyzabc" and
    ''' moves POSITION to 4, just after "xyz".
    ''' </summary>
    Private Sub Remplacer_Document_Actif()
        Try
            ' Without a supported editor in front, neither the flag nor POSITION changes.
            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML) Then
                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML) Then
                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS) Then
                        If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript) Then
                            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP) Then
                                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP) Then
                                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte) Then
                                        Exit Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' True means a previous click selected a match that has not been overwritten yet.
            If Remplacer Then

                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    ' Assigning Selection.Text overwrites the selected match with the replace box
                    ' text. Clearing the flag makes the next click search again.
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Selection.Text = TextBox2.Text
                    Remplacer = False
                End If
                ' The next search starts right after the replacement text.
                POSITION += TextBox2.Text.Length - TextBox1.Text.Length

            Else
                ' The flag is set only when the search selected a match; at the end of the
                ' document the next click searches again from the top.
                Remplacer = Not Me.Rechercher_Document_Actif()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The replace-all button runs the search-and-overwrite loop over the rest of the document from
    ''' the current POSITION.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            Remplacer_Document_Actif_TOUT()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces every match from the current POSITION to the end of the active document, then
    ''' leaves POSITION at 0 through the final search.
    ''' </summary>
    Private Sub Remplacer_Document_Actif_TOUT()
        Try
            ' Without a supported editor the loop is never entered, so no end-of-search message is
            ' shown.
            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML) Then
                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML) Then
                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS) Then
                        If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript) Then
                            If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP) Then
                                If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP) Then
                                    If Not (TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte) Then
                                        Exit Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If


            ' Each search selects the next match and each pass replaces that selection. The loop
            ' ends when the search reports the end of the document. The document text is read
            ' again on every search, so later matches are found in the text as already changed,
            ' from right after the replacement text.
            Do Until Rechercher_Document_Actif()
                ' Because POSITION skips over the inserted text, a replace text that contains the
                ' search text, such as "a" replaced by "aa", is not matched again and the loop
                ' still ends. The Remplacer flag is left as it is here.
                If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_XML).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_Texte).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_CSS).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Selection.Text = TextBox2.Text
                ElseIf TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then
                    CType(Form1.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Selection.Text = TextBox2.Text
                End If
                ' For "abcabc" with "bc" replaced by "x", the first search sets POSITION to 3. The
                ' overwrite gives "axabc" and POSITION 2. The next search selects index 3 and sets
                ' 5, the overwrite gives "axax" and POSITION 4, and the third search finds 4 not
                ' below 4 and ends the loop.
                POSITION += TextBox2.Text.Length - TextBox1.Text.Length
            Loop
        Catch ex As Exception
            ' An exception from any search or overwrite stops the remaining replacements, and the
            ' text already replaced stays changed.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub


End Class
