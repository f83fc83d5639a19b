' Routes insert-menu clicks to the active MDI child document. Each handler first checks the
' runtime type of Me.ActiveMdiChild. It then either opens a modal insertion dialog or writes a
' fixed markup snippet straight into that editor through its Ecrire method. Most items act only
' for the HTML, JSP or PHP editors, and the CSS rule item acts only for the CSS editor; any other
' child, or none at all, makes the click do nothing. Every handler stores a caught exception in
' Deboguer.Err and shows Deboguer modally, so a failed insertion is reported and the click simply
' ends.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the active child is doc_Editeur_CSS. TypeOf yields False when ActiveMdiChild
    ''' is Nothing, so with no document open the click silently does nothing and no error is
    ''' reported.
    ''' </summary>
    Private Sub RègleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RègleToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_CSS Then
                ' ShowDialog is modal, so this handler stays blocked until box_CSS_Aouter_Classe
                ' is closed, and the menu cannot start a second insertion meanwhile.
                box_CSS_Aouter_Classe.ShowDialog()
            End If
        Catch ex As Exception
            ' Err is assigned before ShowDialog so that the Deboguer form already holds the
            ' exception when it opens. Swapping these two lines would open it before the exception
            ' is handed over.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Bound through its Handles clause to ToolStripMenuItem17, not to a member named like this
    ''' method. Renaming the method keeps the binding, but renaming or removing that menu item stops
    ''' this code from compiling.
    ''' </summary>
    Private Sub BaliseDivCssToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Try
            ' VB's Or does not short-circuit, so all three TypeOf tests run on every click. That
            ' is harmless because TypeOf never throws, even when ActiveMdiChild is Nothing. The
            ' same three-editor gate guards most insertion dialogs below.
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                ' The dialog is opened with no argument, so this handler passes it no reference to
                ' the active editor.
                Insertion_Balise_Div.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and modal pattern as the div item. A CSS editor, or any other kind of child
    ''' window, leaves the click without effect.
    ''' </summary>
    Private Sub ImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Image.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' HTML, JSP and PHP editors are treated alike here, because the handler never casts the child.
    ''' By contrast, the direct-write handlers further down need one branch per editor type.
    ''' </summary>
    Private Sub FlashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlashToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Flash.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same three-editor gate; the hyperlink dialog is opened exactly as the image and Flash
    ''' dialogs are.
    ''' </summary>
    Private Sub HyperlienToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyperlienToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Hyperlien.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and modal dialog pattern, applied to the anchor dialog.
    ''' </summary>
    Private Sub AncreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AncreToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Ancre.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate; the messaging-link dialog gets no preset values from this handler.
    ''' </summary>
    Private Sub LienDeMessagerieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LienDeMessagerieToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Messagerie.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a snippet directly instead of opening a dialog, so each editor type needs its own
    ''' branch. The shown code calls Ecrire on each concrete class through its own cast, with no
    ''' shared base type or interface in use. The ElseIf chain guarantees that at most one write
    ''' happens.
    ''' </summary>
    Private Sub CommentaireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentaireToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                ' CType cannot fail here because the TypeOf test just above has already confirmed
                ' the type. The snippet is an HTML comment with one space between its markers, and
                ' it is used unchanged for JSP and PHP pages too.
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<!-- -->")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<!-- -->")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<!-- -->")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate; the table dialog is opened with no preset values.
    ''' </summary>
    Private Sub TableauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableauToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Tableau.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to FormulaireToolStripMenuItem1, so the trailing 1
    ''' must match the designer's member name exactly.
    ''' </summary>
    Private Sub FormulaireToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormulaireToolStripMenuItem1.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Formulaire.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The text-field item and the hidden-text-field item share the Insertion_Champ_Texte dialog.
    ''' They differ only in the ComboBox1 index preset before it opens: 0 here and 1 in the next
    ''' handler.
    ''' </summary>
    Private Sub ChampDeTexeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChampDeTexeToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                ' The index is set before ShowDialog so that the dialog opens with that entry
                ' already chosen. ComboBox throws ArgumentOutOfRangeException when the index is
                ' not below its item count; that exception lands in the Catch and the dialog is
                ' never shown.
                Insertion_Champ_Texte.ComboBox1.SelectedIndex = 0
                Insertion_Champ_Texte.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub ChampDeTexteMasquéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChampDeTexteMasquéToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                ' Index 1 requires ComboBox1 to hold at least two items. For example, with only
                ' one item, this line throws and the user sees Deboguer instead of the dialog.
                ' Because each click sets the index anew, the entry shown never depends on an
                ' earlier use.
                Insertion_Champ_Texte.ComboBox1.SelectedIndex = 1
                Insertion_Champ_Texte.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate; the text-area dialog is opened without any combo preset, unlike the two
    ''' text-field items above.
    ''' </summary>
    Private Sub ZoneDeTexteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneDeTexteToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Zone_Texte.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and modal pattern, applied to the checkbox dialog.
    ''' </summary>
    Private Sub CaseÀCocherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaseÀCocherToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Case_Cocher.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate; the button dialog is a separate form from the radio-button dialog that follows.
    ''' </summary>
    Private Sub BoutonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Bouton.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and modal pattern, applied to the radio-button dialog.
    ''' </summary>
    Private Sub BoutonRadioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonRadioToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Bouton_Radio.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate; the image-field dialog is distinct from the plain image dialog opened earlier.
    ''' </summary>
    Private Sub ChampDimageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChampDimageToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Champ_Image.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same gate and modal pattern, applied to the file-field dialog.
    ''' </summary>
    Private Sub ChampDeFichierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChampDeFichierToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Or TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                Insertion_Champ_Fichier.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' A direct write like the comment item: an empty label element with no attributes, identical
    ''' for all three editor types.
    ''' </summary>
    Private Sub EtiquetteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<label></label>")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<label></label>")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<label></label>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Badge handlers insert a fixed img tag with alt text and a src but no width or height, so the
    ''' displayed size comes from the image file itself. The menu's size label maps to the file
    ''' suffix: 32x32 has no suffix, 39x16 uses _16 and 78x32 uses _32.
    ''' </summary>
    Private Sub HTML32x32ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTML32x32ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                ' Doubled quotes are VB's escape for one literal quote, so the inserted text
                ' contains ordinary attribute quotes such as alt="HTML".
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Traced example: the 39x16 item writes the file ending in html_16.png, following the
    ''' size-to-suffix mapping described above.
    ''' </summary>
    Private Sub HTML39x16ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTML39x16ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_16.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_16.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_16.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The 78x32 item writes html_32.png. It differs from the previous handler only in that suffix.
    ''' </summary>
    Private Sub HTML78x32ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTML78x32ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_32.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_32.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""HTML"" src=""http://badges.example/images/templates/html_32.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the W3C HTML 4.01 badge. The alt text carries the version, so the page still shows
    ''' it when the image is not loaded.
    ''' </summary>
    Private Sub W3CHTML40188x31ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W3CHTML40188x31ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""W3C - HTML 4.01"" src=""http://badges.example/images/templates/vh401.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""W3C - HTML 4.01"" src=""http://badges.example/images/templates/vh401.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""W3C - HTML 4.01"" src=""http://badges.example/images/templates/vh401.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the W3C XHTML 1.1 badge. Like every badge snippet here, it uses the self-closing "
    ''' /&gt;" form.
    ''' </summary>
    Private Sub W3CXHTML1188x31ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W3CXHTML1188x31ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""W3C - XHTML 1.1"" src=""http://badges.example/images/templates/vxhtml11.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""W3C - XHTML 1.1"" src=""http://badges.example/images/templates/vxhtml11.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""W3C - XHTML 1.1"" src=""http://badges.example/images/templates/vxhtml11.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the WebzDitor badge whose alt text includes the version label, with the same
    ''' three-branch direct write as the other badges.
    ''' </summary>
    Private Sub WebzDitor1088x31ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzDitor1088x31ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""WebzDitor 1.0"" src=""http://badges.example/images/templates/webz11.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""WebzDitor 1.0"" src=""http://badges.example/images/templates/webz11.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""WebzDitor 1.0"" src=""http://badges.example/images/templates/webz11.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The 32x32 WebzDitor badge uses the file without a size suffix, matching the HTML 32x32 item.
    ''' </summary>
    Private Sub WebzDitor32x32ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzDitor32x32ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The 39x16 WebzDitor badge uses the _16 file, the same mapping as the HTML 39x16 item.
    ''' </summary>
    Private Sub WebzDitor39x16ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzDitor39x16ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_16.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_16.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_16.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The 78x32 WebzDitor badge uses the _32 file. Its alt text is the same as the other two sized
    ''' WebzDitor badges.
    ''' </summary>
    Private Sub WebzDitor78x32ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzDitor78x32ToolStripMenuItem.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_32.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_32.png"" />")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<img alt=""WebzDitor"" src=""http://badges.example/images/templates/webz_32.png"" />")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts an empty paragraph element through the same per-type Ecrire branches as the comment
    ''' and label items. Any other child window type gets nothing.
    ''' </summary>
    Private Sub ParagrapheToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParagrapheToolStripMenuItem1.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is doc_Editeur_HTML Then
                CType(Me.ActiveMdiChild, doc_Editeur_HTML).Ecrire("<p></p>")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_JSP Then
                CType(Me.ActiveMdiChild, doc_Editeur_JSP).Ecrire("<p></p>")
            ElseIf TypeOf (Me.ActiveMdiChild) Is doc_Editeur_PHP Then
                CType(Me.ActiveMdiChild, doc_Editeur_PHP).Ecrire("<p></p>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
