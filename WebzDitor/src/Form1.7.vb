' Inserts markup into whichever editor window is the active MDI child, and links a chosen
' stylesheet into a page's head. Every handler tests the active child against doc_Editeur_HTML,
' doc_Editeur_JSP and doc_Editeur_PHP in that order and casts it to the first match. When the
' active child is none of them, or there is none, the click does nothing. The formatting and font
' commands pass one fixed, empty tag pair to that editor's Ecrire, and the colour command builds
' its tag from ColorDialog1. The stylesheet command gets a file through
' Class_Fichier.Ouvrir_Fichier, then rewrites the editor's whole text to add a link tag in each
' head section that HTML_PHP_Lecture.Lire returns. Every handler stores any exception in
' Deboguer.Err before calling Deboguer.ShowDialog.
Imports CyvoLio.Windows.Forms
Imports WeifenLuo.WinFormsUI.Docking
Imports CyvoLio.WebSystem


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '*******************************************************
    '**                                                   **
    '**  Partie 14 de 15 du formulaire de l'application  **
    '**                                                   **
    '*******************************************************

    '*****************************
    '*** Mise en forme du code ***
    '*****************************

    ' Code :
    Private Sub CodeToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles CodeToolStripMenuItem.Click

        ' Inserts an empty code element, the HTML tag for a fragment of computer code. Each editor
        ' type is cast separately so the call reaches that type's own Ecrire. An active child of
        ' any other type matches no branch, and the document is left unchanged.
        Try

            ' TypeOf on a null reference yields False, so with no open document every branch is
            ' skipped and no exception is raised.
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                ' The opening and closing tags go in one call, with nothing between them.
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<code></code>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                ' A JSP editor receives exactly the same text as an HTML one; nothing specific to
                ' JSP is added.
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<code></code>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                ' The PHP editor likewise gets the plain HTML tag pair, unchanged.
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<code></code>")

            End If


        Catch ex As Exception
            ' Err is assigned before ShowDialog so the caught exception is already in place when
            ' the dialog opens. Every handler in this file keeps that order.
            Deboguer.Err = ex
            ' ShowDialog is modal, so the click handler only returns once the user closes the
            ' error dialog.
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Variable :
    Private Sub VariableToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles VariableToolStripMenuItem.Click
        ' Inserts an empty var element, which HTML uses to mark the name of a variable. The
        ' dispatch on editor type and the error path are the same as in the code command above.
        Try

            ' No editor of these three types active means no text is written and no error is
            ' shown.
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<var></var>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<var></var>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<var></var>")

            End If


        Catch ex As Exception
            ' On failure the exception is stored first, then the modal dialog is shown, and the
            ' click ends there.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Echantillon :
    Private Sub EchantillonToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles EchantillonToolStripMenuItem.Click
        ' Inserts an empty samp element, the HTML tag for sample output from a program. The same
        ' three-way dispatch applies.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<samp></samp>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<samp></samp>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<samp></samp>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Clavier :
    Private Sub ClavierToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles ClavierToolStripMenuItem.Click
        ' Inserts an empty kbd element, the HTML tag for text the user types on a keyboard. The
        ' same three-way dispatch applies.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<kbd></kbd>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<kbd></kbd>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<kbd></kbd>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Citation :
    Private Sub CitationToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles CitationToolStripMenuItem.Click
        ' Inserts an empty cite element, which HTML uses for the title of a cited work. The same
        ' three-way dispatch applies.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<cite></cite>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<cite></cite>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<cite></cite>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Définition :
    Private Sub DéfinitionToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) Handles DéfinitionToolStripMenuItem.Click
        ' Inserts an empty dfn element, the HTML tag for the defining instance of a term. The same
        ' three-way dispatch applies.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<dfn></dfn>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<dfn></dfn>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<dfn></dfn>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Effacée :
    Private Sub EffacéeToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles EffacéeToolStripMenuItem.Click
        ' Inserts an empty del element, which HTML uses for text removed from a document. It pairs
        ' with the ins command below.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<del></del>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<del></del>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<del></del>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' Insérée :
    Private Sub InséréeToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles InséréeToolStripMenuItem.Click
        ' Inserts an empty ins element, which HTML uses for text added to a document. The same
        ' three-way dispatch applies.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<ins></ins>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<ins></ins>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<ins></ins>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    '***************************
    '*** Police de caractères ***
    '***************************

    ' Bas :
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click


        ' Absolute font size 1, the smallest of the seven HTML sizes. The absolute-size items keep
        ' a fixed offset: ToolStripMenuItemN writes size N minus 1, so items 2 to 8 give sizes 1
        ' to 7.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                ' Inside a VB string each doubled quote stands for one quote character, so Ecrire
                ' receives <font size="1"></font> with the value quoted.
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""1""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 2 :
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click


        ' Absolute size 2, written by ToolStripMenuItem3 under the offset described at size 1.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""2""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 3 :
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click


        ' Absolute size 3, which is also HTML's default base font size. Text in this tag looks
        ' like unsized text unless the base size is changed.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""3""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 4 :
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click


        ' Absolute size 4, one step above the default base size of 3.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""4""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""4""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""4""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 5 :
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click


        ' Absolute size 5, written by ToolStripMenuItem6.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""5""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""5""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""5""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 6 :
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click


        ' Absolute size 6, written by ToolStripMenuItem7.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""6""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""6""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""6""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' 7 :
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click


        ' Absolute size 7, the largest value HTML accepts for this attribute. It is the last
        ' absolute item, ToolStripMenuItem8.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""7""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""7""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""7""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' +1 :
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click

        ' Relative sizes begin here, on items 9 to 12 for +1 to +4. HTML adds a signed value to
        ' the base font size, so +1 on the default base of 3 gives size 4.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""+1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""+1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""+1""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' +2 :
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click

        ' +2 on the default base of 3 gives size 5.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""+2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""+2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""+2""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' +3 :
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        ' +3 on the default base of 3 gives size 6.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""+3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""+3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""+3""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' +4 :
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        ' +4 on the default base of 3 gives 7, the largest size. With a higher base the sum would
        ' pass 7, and HTML keeps the result within 1 to 7.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""+4""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""+4""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""+4""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' -1 :
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ' Negative relative sizes come from items 13 to 15, giving -1 to -3. On the default base
        ' of 3, -1 gives size 2.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""-1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""-1""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""-1""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' -2 :
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' -2 on the default base of 3 gives size 1, the smallest size.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""-2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""-2""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""-2""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ' -3 :
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        ' -3 on the default base of 3 would give 0, which is below the smallest size, so HTML
        ' shows size 1 instead.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font size=""-3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font size=""-3""></font>")

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font size=""-3""></font>")

            End If


        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ' Couleur :
    Private Sub CouleurToolStripMenuItem1_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles CouleurToolStripMenuItem1.Click
        ' Unlike the other commands, this one asks the user first. The colour dialog opens only
        ' inside the branch of the matched editor, so no dialog appears when no editor of these
        ' types is active.
        Try

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then

                ' Any result other than OK, such as Cancel, skips the write and leaves the
                ' document unchanged. ColorDialog1 is a field of the form, so it opens on the
                ' colour chosen the previous time.
                If (Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' The string from Autre.Color_To_HTML for the chosen Color goes between the
                    ' quotes of the color attribute. The tag pair is left empty, as with the other
                    ' commands.
                    DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font color=""" & Autre.Color_To_HTML(Me.ColorDialog1.Color) & """></font>")
                    ' The handler returns right after writing, so one click writes at most one
                    ' tag.
                    Exit Sub
                End If

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                If (Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' A JSP editor gets the same prompt and the same tag.
                    DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font color=""" & Autre.Color_To_HTML(Me.ColorDialog1.Color) & """></font>")
                    Exit Sub
                End If

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                If (Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' The PHP branch writes the same tag. It has no Exit Sub, but End If and End
                    ' Sub follow, so the handler ends the same way.
                    DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font color=""" & Autre.Color_To_HTML(Me.ColorDialog1.Color) & """></font>")
                End If

            End If


        Catch ex As Exception
            ' A failure in the dialog or the write takes the same error path as the other
            ' handlers.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    '****************************
    '*** Attacher un fichier ***
    '****************************

    ' Attacher une feuille de style :
    Private Sub AttacherUneFeuilleDeStyleToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                                 ByVal e As System.EventArgs) _
                                                                 Handles AttacherUneFeuilleDeStyleToolStripMenuItem.Click

        ' retour holds what the file helper returns: either the text placed verbatim in the href
        ' of the new link tag, or the marker "CANCEL!", which stops any change.
        Dim retour As String
        ' These are the loop variables for head contents, one per editor type. They are declared
        ' As String because Lire's items are assigned to them.
        Dim retour2, retour3, retour4 As String

        Try

            ' retour is reset so it stays Nothing when no editor type matches. VB's = treats
            ' Nothing as an empty string, so the test against "CANCEL!" is False and Not makes it
            ' pass. No inner branch then matches, and the text is untouched.
            retour = Nothing

            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                ' InitialDirectory is set before the dialog is handed to the helper, so browsing
                ' starts in the folder of the document being edited.
                Attacher_CSS_OpenFileDialog.InitialDirectory = DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).DossierFichier

                ' Ouvrir_Fichier gets the dialog plus the document's full file name and folder.
                ' Only its returned string is used afterwards, first in the "CANCEL!" test and
                ' then as the href.
                retour = Class_Fichier.Ouvrir_Fichier(Attacher_CSS_OpenFileDialog, CType(Me.ActiveMdiChild, doc_Editeur_HTML).NomCompletFichier, CType(Me.ActiveMdiChild, doc_Editeur_HTML).DossierFichier)

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                Attacher_CSS_OpenFileDialog.InitialDirectory = DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).DossierFichier

                ' This is the same sequence for a JSP editor: folder first, then the helper call
                ' with that editor's own file name and folder.
                retour = Class_Fichier.Ouvrir_Fichier(Attacher_CSS_OpenFileDialog, CType(Me.ActiveMdiChild, doc_Editeur_JSP).NomCompletFichier, CType(Me.ActiveMdiChild, doc_Editeur_JSP).DossierFichier)

            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Attacher_CSS_OpenFileDialog.InitialDirectory = DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).DossierFichier

                ' This is the same sequence for a PHP editor.
                retour = Class_Fichier.Ouvrir_Fichier(Attacher_CSS_OpenFileDialog, CType(Me.ActiveMdiChild, doc_Editeur_PHP).NomCompletFichier, CType(Me.ActiveMdiChild, doc_Editeur_PHP).DossierFichier)

            End If

            ' Choix de l'attachement :
            If Not retour = "CANCEL!" Then

                ' The editor type is tested again because retour does not record which branch
                ' produced it. The loop must cast to that same type to read and write its text.
                If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then

                    ' The argument is evaluated once when the loop starts, so Lire reads the text
                    ' as it was before any insertion. Links added during the loop are never read
                    ' back as head content.
                    For Each retour2 In HTML_PHP_Lecture.Lire("<head>", "</head>", DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Document.Text)
                        ' The link goes into the head that Lire read, found as Lire finds it,
                        ' whatever the case of its tags, so only the head content gets a link tag
                        ' appended, even when it is empty. The new tag goes directly after the
                        ' matched content, before the closing tag, and ends with a line break.
                        DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Document.Text = DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Document.Text.Insert(DirectCast(Me.ActiveMdiChild, doc_Editeur_HTML).CodeEditorControl1.Document.Text.ToLower.IndexOf(("<head>" & retour2 & "</head>").ToLower) + ("<head>" & retour2).Length, "<link href=""" & retour & """ rel=""stylesheet"" type=""text/css"" />" & Environment.NewLine)
                    Next

                ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then

                    ' The rules of the HTML branch apply here too: the link goes before the closing
                    ' tag of the head holding retour3, and the whole text is rewritten on each pass.
                    For Each retour3 In HTML_PHP_Lecture.Lire("<head>", "</head>", DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Document.Text)
                        ' Worked example: in the text <HTML><HEAD><title>t</title></HEAD>, retour3
                        ' is <title>t</title>, which is 16 characters. The lower-cased search
                        ' finds <head> at index 6, and 6 + 6 + 16 = 28 is where </HEAD> starts, so
                        ' the link lands just before it.
                        DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Document.Text = DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Document.Text.Insert(DirectCast(Me.ActiveMdiChild, doc_Editeur_JSP).CodeEditorControl1.Document.Text.ToLower.IndexOf(("<head>" & retour3 & "</head>").ToLower) + ("<head>" & retour3).Length, "<link href=""" & retour & """ rel=""stylesheet"" type=""text/css"" />" & Environment.NewLine)
                    Next

                ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then

                    ' The rules of the HTML branch apply here too: the link goes before the closing
                    ' tag of the head holding retour4, and the whole text is rewritten on each pass.
                    For Each retour4 In HTML_PHP_Lecture.Lire("<head>", "</head>", DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Document.Text)
                        ' The index found in the lower-cased copy is used on the original text.
                        ' This lines up as long as lower-casing keeps every character count the
                        ' same, which holds for plain ASCII markup.
                        DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Document.Text = DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Document.Text.Insert(DirectCast(Me.ActiveMdiChild, doc_Editeur_PHP).CodeEditorControl1.Document.Text.ToLower.IndexOf(("<head>" & retour4 & "</head>").ToLower) + ("<head>" & retour4).Length, "<link href=""" & retour & """ rel=""stylesheet"" type=""text/css"" />" & Environment.NewLine)
                    Next

                End If

            End If


        Catch ex As Exception
            ' If an exception is raised partway through a loop, the insertions already assigned to
            ' Document.Text stay in the document.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
