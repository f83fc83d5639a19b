' Routes the main window's Edit and View commands. Edit commands go to whichever editor form is
' the active MDI child. Each handler tests ActiveMdiChild against a fixed list of editor types,
' casts to the first match, and calls that editor's own handler or method, so the editing logic
' lives in the editors. View commands toggle docked panels, the toolbar, the status strip and
' full-screen mode, and each menu item's check mark is the record of what is shown. Every handler
' catches any exception and passes it to Deboguer through its Err member before showing that form
' modally.
Imports CyvoLio.Explorer
Imports WeifenLuo.WinFormsUI.Docking
Imports CyvoLio.XLTab
Imports CyvoLio.Windows.Forms
Imports CyvoLio.CodeEditor

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Declaration des fenetre"
#End Region

#Region "Fenetre"
    ''' <summary>
    ''' Also raised by ToolStripButton7. The sender and e of the main form's event are passed
    ''' straight to the editor's handler, so that handler sees the main menu item or toolbar button
    ''' as its sender, not its own menu item.
    ''' </summary>
    Private Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click, ToolStripButton7.Click
        Try
            ' Only the first matching type is used, because each line ends with Exit Sub. If there
            ' is no active child, or the child is a form of any other type, TypeOf is False on
            ' every line and the click does nothing, with no error.
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).CouperToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            ' Err is set before ShowDialog so the dialog already holds the exception when it
            ' opens. ShowDialog blocks until the user closes it, and the exception is not
            ' rethrown, so the command simply ends there.
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Also raised by ToolStripButton9. Dispatch works as in the cut handler, trying the seven
    ''' editor types in the same order with the same sender and e.
    ''' </summary>
    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click, ToolStripButton9.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).CollerToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Also raised by ToolStripButton8. A new editor type must be added to this list and to each
    ''' sibling handler, because a form type left out is skipped without any message.
    ''' </summary>
    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click, ToolStripButton8.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).CopierToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Wired to both its menu item and ToolStripButton6, and forwarded to the matching editor's
    ''' RétablirToolStripMenuItem_Click.
    ''' </summary>
    Private Sub RétablirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RétablirToolStripMenuItem.Click, ToolStripButton6.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).RétablirToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the cut, copy, paste and Rétablir handlers, this one has no toolbar button in its
    ''' Handles clause, so only the menu item triggers it.
    ''' </summary>
    Private Sub SupprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).SupprimerToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The handler's name is spelled SéléctionnerTout, but the editor method it calls is spelled
    ''' SélectionnerToutToolStripMenuItem_Click, so a search on one spelling will not find the
    ''' other.
    ''' </summary>
    Private Sub SéléctionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SéléctionnerToutToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).SélectionnerToutToolStripMenuItem_Click(sender, e) : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Here each editor exposes a parameterless DésélectionnerTout method instead of a click
    ''' handler, so sender and e are not passed on.
    ''' </summary>
    Private Sub DéséléctionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DéséléctionnerToutToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).DésélectionnerTout() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).DésélectionnerTout() : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' This handler passes no line number, so any prompt for the target line and any check of its
    ''' range must happen inside each editor's AllerLigne.
    ''' </summary>
    Private Sub AllerÀLaLigneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllerÀLaLigneToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JavaScript Then CType(ActiveMdiChild, doc_Editeur_JavaScript).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_Texte Then CType(ActiveMdiChild, doc_Editeur_Texte).AllerLigne() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_XML Then CType(ActiveMdiChild, doc_Editeur_XML).AllerLigne() : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the toggles below, this decides from the panel's own Visible property, not from a
    ''' check mark. If the panel is already visible, nothing changes, including the check mark.
    ''' </summary>
    Private Sub RechercherEtRemplacerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherEtRemplacerToolStripMenuItem.Click
        Try
            ' This item only shows the panel and never hides it. It calls Show(DockPanel), like the
            ' toggle in RechercherRemplacerToolStripMenuItem_Click. It also checks that item, so
            ' the check mark stays in step with the panel.
            If Rechercher_Remplacer.Visible = False Then
                ' With this item checked, a later click on the toggle item reads Checked and hides
                ' the panel, instead of calling Show again.
                RechercherRemplacerToolStripMenuItem.CheckState = CheckState.Checked
                Rechercher_Remplacer.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Only the CSS, HTML, JSP and PHP editors are dispatched here. When a doc_Editeur_JavaScript,
    ''' doc_Editeur_Texte or doc_Editeur_XML form is active, the command does nothing.
    ''' </summary>
    Private Sub AppliquerLaTabulationIntelligenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppliquerLaTabulationIntelligenteToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_CSS Then CType(ActiveMdiChild, doc_Editeur_CSS).Tabulation() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then CType(ActiveMdiChild, doc_Editeur_HTML).Tabulation() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_JSP Then CType(ActiveMdiChild, doc_Editeur_JSP).Tabulation() : Exit Sub
            If TypeOf ActiveMdiChild Is doc_Editeur_PHP Then CType(ActiveMdiChild, doc_Editeur_PHP).Tabulation() : Exit Sub
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Switches between full screen and the framed window. The choice comes from the item's own
    ''' check mark, not from the form's current WindowState or border style.
    ''' </summary>
    Private Sub PleinÉcranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PleinÉcranToolStripMenuItem.Click
        Try
            If PleinÉcranToolStripMenuItem.CheckState = CheckState.Unchecked Then
                PleinÉcranToolStripMenuItem.CheckState = CheckState.Checked
                ' The border is removed before the form is maximized, so it maximizes without
                ' frame or title bar. The status strip's sizing grip is hidden too, and the other
                ' branch restores it.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.StatusStrip1.SizingGrip = False
                Me.WindowState = FormWindowState.Maximized
            ElseIf PleinÉcranToolStripMenuItem.CheckState = CheckState.Checked Then
                PleinÉcranToolStripMenuItem.CheckState = CheckState.Unchecked
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                Me.StatusStrip1.SizingGrip = True
                ' Leaving full screen always sets FormWindowState.Normal, so a window that was
                ' maximized before entering full screen comes back at its normal size.
                Me.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Example: starting Checked with ToolStrip1 shown, one click sets Unchecked and hides it, and
    ''' the next click sets Checked and shows it again. Visibility only follows the check mark, so
    ''' the two match only when their starting values match.
    ''' </summary>
    Private Sub BarreDoutilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarreDoutilToolStripMenuItem.Click
        Try
            If BarreDoutilToolStripMenuItem.CheckState = CheckState.Checked Then
                BarreDoutilToolStripMenuItem.CheckState = CheckState.Unchecked
                Me.ToolStrip1.Visible = False
            ElseIf BarreDoutilToolStripMenuItem.CheckState = CheckState.Unchecked Then
                BarreDoutilToolStripMenuItem.CheckState = CheckState.Checked
                Me.ToolStrip1.Visible = True
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as the toolbar item, applied to StatusStrip1. Hiding the strip leaves the
    ''' SizingGrip value from the full-screen handler as it was.
    ''' </summary>
    Private Sub BarreDétatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarreDétatToolStripMenuItem.Click
        Try
            If BarreDétatToolStripMenuItem.CheckState = CheckState.Checked Then
                BarreDétatToolStripMenuItem.CheckState = CheckState.Unchecked
                Me.StatusStrip1.Visible = False
            ElseIf BarreDétatToolStripMenuItem.CheckState = CheckState.Unchecked Then
                BarreDétatToolStripMenuItem.CheckState = CheckState.Checked
                Me.StatusStrip1.Visible = True
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

#End Region

#Region "Afficher les Fenetre"

    ''' <summary>
    ''' Each handler in this region toggles one docked panel. Hide takes it out of view while the
    ''' object stays in its field, here CSSs, so the next Show(DockPanel) puts that same instance
    ''' back into the main DockPanel and never creates a new one.
    ''' </summary>
    Private Sub CSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSSToolStripMenuItem.Click
        Try
            If CSSToolStripMenuItem.CheckState = CheckState.Checked Then
                CSSToolStripMenuItem.CheckState = CheckState.Unchecked
                CSSs.Hide()
            ElseIf CSSToolStripMenuItem.CheckState = CheckState.Unchecked Then
                CSSToolStripMenuItem.CheckState = CheckState.Checked
                CSSs.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The check mark, not the panel's Visible property, decides whether this click hides or shows
    ''' Explorateur_de_Fichiers. The mark is updated before the panel call.
    ''' </summary>
    Private Sub ExplorateurDeFichierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExplorateurDeFichierToolStripMenuItem.Click
        Try
            If ExplorateurDeFichierToolStripMenuItem.CheckState = CheckState.Checked Then
                ExplorateurDeFichierToolStripMenuItem.CheckState = CheckState.Unchecked
                Explorateur_de_Fichiers.Hide()
            ElseIf ExplorateurDeFichierToolStripMenuItem.CheckState = CheckState.Unchecked Then
                ExplorateurDeFichierToolStripMenuItem.CheckState = CheckState.Checked
                Explorateur_de_Fichiers.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the Insertions panel: hides it when the item is Checked and shows it in DockPanel
    ''' when Unchecked, flipping the mark first in both cases.
    ''' </summary>
    Private Sub InsertionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertionToolStripMenuItem.Click
        Try
            If InsertionToolStripMenuItem.CheckState = CheckState.Checked Then
                InsertionToolStripMenuItem.CheckState = CheckState.Unchecked
                Insertions.Hide()
            ElseIf InsertionToolStripMenuItem.CheckState = CheckState.Unchecked Then
                InsertionToolStripMenuItem.CheckState = CheckState.Checked
                Insertions.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles Presse_Papier with the same check-mark logic, keeping one panel instance between
    ''' hide and show.
    ''' </summary>
    Private Sub PressepapierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressepapierToolStripMenuItem.Click
        Try
            If PressepapierToolStripMenuItem.CheckState = CheckState.Checked Then
                PressepapierToolStripMenuItem.CheckState = CheckState.Unchecked
                Presse_Papier.Hide()
            ElseIf PressepapierToolStripMenuItem.CheckState = CheckState.Unchecked Then
                PressepapierToolStripMenuItem.CheckState = CheckState.Checked
                Presse_Papier.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The menu item and the panel have different names here, Validation and Liste_Erreurs, so this
    ''' handler is the link between them when either is renamed.
    ''' </summary>
    Private Sub ValidationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidationToolStripMenuItem.Click
        Try
            If ValidationToolStripMenuItem.CheckState = CheckState.Checked Then
                ValidationToolStripMenuItem.CheckState = CheckState.Unchecked
                Liste_Erreurs.Hide()
            ElseIf ValidationToolStripMenuItem.CheckState = CheckState.Unchecked Then
                ValidationToolStripMenuItem.CheckState = CheckState.Checked
                Liste_Erreurs.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub


    ''' <summary>
    ''' Toggles Inspecteurs in the same way. Show always passes the form's DockPanel, so the panel
    ''' is docked into the main window each time it comes back.
    ''' </summary>
    Private Sub InspecteurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InspecteurToolStripMenuItem.Click
        Try
            If InspecteurToolStripMenuItem.CheckState = CheckState.Checked Then
                InspecteurToolStripMenuItem.CheckState = CheckState.Unchecked
                Inspecteurs.Hide()
            ElseIf InspecteurToolStripMenuItem.CheckState = CheckState.Unchecked Then
                InspecteurToolStripMenuItem.CheckState = CheckState.Checked
                Inspecteurs.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' This controls the same panel as RechercherEtRemplacerToolStripMenuItem_Click, which checks
    ''' this item when it shows the panel.
    ''' </summary>
    Private Sub RechercherRemplacerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherRemplacerToolStripMenuItem.Click
        Try
            If RechercherRemplacerToolStripMenuItem.CheckState = CheckState.Checked Then
                RechercherRemplacerToolStripMenuItem.CheckState = CheckState.Unchecked
                Rechercher_Remplacer.Hide()
            ElseIf RechercherRemplacerToolStripMenuItem.CheckState = CheckState.Unchecked Then
                RechercherRemplacerToolStripMenuItem.CheckState = CheckState.Checked
                ' This is the same Show(DockPanel) call the other search item makes, so both paths
                ' dock the one Rechercher_Remplacer instance.
                Rechercher_Remplacer.Show(DockPanel)
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
#End Region

End Class
