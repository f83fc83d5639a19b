' Handles the main window's help, web and tool menu commands for the editor. Every handler wraps
' its work in a Try that passes any exception to Deboguer by setting its Err field and then
' showing it modally. Help, update and file-manager items start executables from the startup
' folder only when the file exists, and web items open addresses held in Variables.LANGUAGEs. Tool
' items drive the Liste_Erreurs window: select a tab, show the window if hidden, then call that
' window's own command handler. The start page item activates an existing start page child before
' creating one.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Les menus "
    '*****************************************************************************************************
    Private Sub CaractèreSpéciauxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaractèreSpéciauxToolStripMenuItem.Click
        ' The same special-character dialog serves three editor types; any other active child, or
        ' none at all (TypeOf on Nothing is False), falls through and nothing opens.
        Try

            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                Caractere_Speciaux.ShowDialog()
                Exit Sub

            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                Caractere_Speciaux.ShowDialog()
                Exit Sub

            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                Caractere_Speciaux.ShowDialog()
                Exit Sub

            End If
        Catch EX As Exception
            ' Err is assigned before ShowDialog so the dialog already holds the exception when it
            ' opens; every handler below reports failures this same way.
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '****************************************************************************************************
    Private Sub AideToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem1.Click
        Try

            ' Without the existence check Process.Start would throw for a missing Help.exe; here a
            ' missing file simply does nothing, with no message.
            If System.IO.File.Exists(Application.StartupPath & "\Help.exe") = True Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "Help.exe"))
            End If

        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '*****************************************************************************************************************
    Private Sub RechercherDesMisesÀJoursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherDesMisesÀJoursToolStripMenuItem.Click
        Try

            ' A missing Updater.exe is skipped without a message, the same way as Help.exe.
            If System.IO.File.Exists(Application.StartupPath & "\Updater.exe") = True Then
                Process.Start(Application.StartupPath & "\Updater.exe")
            End If

        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '*****************************************************************************************************************
    Private Sub SiteDeCyvoLioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteDeCyvoLioToolStripMenuItem.Click
        Try

            ' The address is read from the language table's Val3 rather than written here, so
            ' changing the target means changing that table, not this handler.
            Process.Start(Variables.LANGUAGEs.Val3)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '***************************************************************************************
    Private Sub SiteDeWebzDitorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteDeWebzDitorToolStripMenuItem.Click
        Try

            ' Val4 of the same table supplies this address.
            Process.Start(Variables.LANGUAGEs.Val4)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try


    End Sub
    '*************************************************************************************
    Private Sub WebzStoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzStoreToolStripMenuItem.Click, ToolStripButton10.Click
        Try

            ' This handler is also bound to ToolStripButton10, so the menu item and the toolbar
            ' button open the same Val37 target.
            Process.Start(Variables.LANGUAGEs.Val37)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try


    End Sub
    '*************************************************************************************
    Private Sub AProposDeWebzDitorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDeWebzDitorToolStripMenuItem.Click
        Try
            AboutBox1.ShowDialog()
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '*************************************************************************************
    Private Sub GestionnaireDeSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GestionnaireDeSiteToolStripMenuItem.Click

        Try

            ' Opened modally, so the main window waits until the site manager closes.
            Gestionnaire_des_sites.ShowDialog()
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try


    End Sub
    '*************************************************************************************
    Private Sub WebzFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebzFileToolStripMenuItem1.Click, WebzFileToolStripMenuItem.Click

        Try

            ' Two menu items share this handler, and both start the same WebzFile.exe if it
            ' exists.
            If System.IO.File.Exists(Application.StartupPath & "\WebzFile.exe") = True Then
                Process.Start(Application.StartupPath & "\WebzFile.exe")
            End If

        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try


    End Sub
#End Region

#Region "Les outils "

    Private Sub ValiderLeDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValiderLeDocumentToolStripMenuItem.Click
        Try


            ' The tab is chosen before Show so the window appears on the page that the command
            ' below fills; validate and clean both use tabPage1.
            Liste_Erreurs.YaTabControl1.SelectedTab = Liste_Erreurs.tabPage1


            If Liste_Erreurs.Visible = False Then
                Liste_Erreurs.Show()

            End If
            ' Calls Liste_Erreurs' own toolbar handler directly, passing this menu item as sender,
            ' so that handler receives a ToolStripMenuItem rather than its own button.
            Liste_Erreurs.ToolStripButton1_Click(sender, e)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub NettoyerLeDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NettoyerLeDocumentToolStripMenuItem.Click
        Try


            Liste_Erreurs.YaTabControl1.SelectedTab = Liste_Erreurs.tabPage1


            If Liste_Erreurs.Visible = False Then
                Liste_Erreurs.Show()

            End If
            ' Same sequence as validation, ending in the second toolbar command on the same tab.
            Liste_Erreurs.ToolStripButton2_Click(sender, e)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub ListerLesFichiersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListerLesFichiersToolStripMenuItem.Click
        Try


            ' File listing uses tabPage2 and the third toolbar handler.
            Liste_Erreurs.YaTabControl1.SelectedTab = Liste_Erreurs.tabPage2


            If Liste_Erreurs.Visible = False Then
                Liste_Erreurs.Show()

            End If
            Liste_Erreurs.ToolStripButton3_Click(sender, e)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.Click
        Try


            ' Load-time measurement pairs tabPage3 with ToolStripButton5, not a button numbered
            ' like the tab.
            Liste_Erreurs.YaTabControl1.SelectedTab = Liste_Erreurs.tabPage3


            If Liste_Erreurs.Visible = False Then
                Liste_Erreurs.Show()

            End If
            Liste_Erreurs.ToolStripButton5_Click(sender, e)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub VérifierLesLiensToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VérifierLesLiensToolStripMenuItem.Click
        Try


            ' Link checking uses tabPage4 and reaches a menu-item handler of Liste_Erreurs instead
            ' of a toolbar button.
            Liste_Erreurs.YaTabControl1.SelectedTab = Liste_Erreurs.tabPage4


            If Liste_Erreurs.Visible = False Then
                Liste_Erreurs.Show()

            End If
            Liste_Erreurs.LiensMortsToolStripMenuItem_Click(sender, e)

        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub
    '************************************************************************************************
    Public Sub Ouvrir_Outil_Externe_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        ' There is no Handles clause, so this runs only for items attached to it at run time.
        ' Sender is Object and ToolTipText is read late-bound, so the clicked item must carry the
        ' tool's executable path in its tooltip; an item without that member throws and lands in
        ' Deboguer.
        Try

            ' The tooltip text is treated as a file path; it runs only if that file exists,
            ' otherwise the user is told.
            If System.IO.File.Exists(sender.ToolTipText) = True Then

                Dim Process As New Process

                Process.Start(sender.ToolTipText)
            Else

                ' The message is the Val1 text, then the path, then the Val2 text, so with a path
                ' of C:\x.exe it reads Val1 followed by C:\x.exe followed by Val2.
                MsgBox(Variables.LANGUAGEs.Val1 & sender.ToolTipText & Variables.LANGUAGEs.Val2, MsgBoxStyle.Critical)

            End If


        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub ModifierLesOutilsExternesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifierLesOutilsExternesToolStripMenuItem.Click
        Try
            ' Shown modally, so the main window waits until the external-tool editor closes.
            Modifier_outils_externes.ShowDialog()
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

        Try
            ' Shown modally like the other settings dialogs.
            Options.ShowDialog()
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub PageDeDémarrageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageDeDémarrageToolStripMenuItem.Click
        Try

            Dim frm As doc_PageDemarrage

            ' Scans the open children for a start page; the first match is brought forward and the
            ' handler returns, so a new page is built only when none is found.
            For Each item As Form In Me.MdiChildren


                If TypeOf item Is doc_PageDemarrage Then
                    item.Activate()

                    Exit Sub
                End If
            Next
            frm = New doc_PageDemarrage

            ' The new start page is shown inside DockPanel rather than as a free window.
            frm.Show(DockPanel)
        Catch EX As Exception
            Deboguer.Err = EX

            Deboguer.ShowDialog()
        End Try
    End Sub
#End Region

End Class
