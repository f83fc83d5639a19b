Imports System.IO
Imports System.Windows.Forms
Imports WebzDitor
Imports Xunit

Namespace Menus

    ''' <summary>
    ''' Outils › Outils externes: the tools of config\tools (a file per tool: its name is the caption,
    ''' its text the program), edited in Modifier_outils_externes, listed in the menu and started from it.
    ''' </summary>
    Public Class OutilsExternesTests
        Inherits Programme

        ''' <summary>
        ''' Drives the external tools feature end to end: each test either writes tool files into
        ''' config\tools itself or fills the dialogs. The tools dialog is always opened through
        ''' Modifier_Les_Outils, which registers its action with the base class's window watcher
        ''' before the menu click. Once the dialog is closed, the tests compare its list, the files
        ''' in config\tools and the menu items read by Menu_Outils. Dispose of the base class
        ''' deletes config and copies the installed files back, so tools written here do not reach
        ''' the next test.
        ''' </summary>
        Private ReadOnly Outils As String = Application.StartupPath & "\config\tools\"

        ''' <summary>The menu's tools (after the edit item) as "caption|program".</summary>
        Private Function Menu_Outils() As String()
            ' Skip(1) drops the edit command. Each other item carries the caption as Text and the
            ' program as ToolTipText, so a tool Editeur running /tmp/d/outil.sh reads
            ' "Editeur|/tmp/d/outil.sh".
            Return Fenetre.OutilsExternesToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Skip(1).Select(Function(i) i.Text & "|" & i.ToolTipText).ToArray()
        End Function

        ''' <summary>Opens the tools dialog from the menu, lets Action work in it, then closes it.</summary>
        Private Sub Modifier_Les_Outils(ByVal Action As Action(Of Modifier_outils_externes))
            ' Registered before the click below, which opens the dialog. The base class's timer
            ' hands the window to this action, and Button4 closes the dialog once the action is
            ' done.
            Quand(Of Modifier_outils_externes)(Sub(f)
                                                   Action(f)
                                                   f.Button4.PerformClick()
                                               End Sub)
            ' The tests read the list inside the action, and the files and the menu only after
            ' this call.
            Fenetre.ModifierLesOutilsExternesToolStripMenuItem.PerformClick()
        End Sub

        ''' <summary>A tool the test's program: a script that writes Marque into the test's folder.</summary>
        Private Function Programme_Outil() As String
            ' The script writes "lance" into a marque file of the test's folder, which the last
            ' test waits for as the sign that the tool was started.
            Dim Script As String = Fichier("outil.sh", "#!/bin/sh" & vbLf & "echo lance > """ & Path.Combine(Dossier, "marque") & """" & vbLf)
            ' Waited for, so the script is executable before any tool starts it.
            Process.Start("chmod", "+x """ & Script & """").WaitForExit()
            Return Script
        End Function

        <Fact>
        Public Sub Ajouter_un_outil_l_ecrit_dans_config_tools_et_le_met_au_menu()
            Dim Programme As String = Programme_Outil()
            Dim Liste As String() = Nothing
            Modifier_Les_Outils(Sub(f)
                                    ' Registered before Button1 opens the new-tool dialog:
                                    ' TextBox2 takes the caption and TextBox1 the program.
                                    Quand(Of Nouveau_outil_externe)(Sub(n)
                                                                        n.TextBox2.Text = "Editeur"
                                                                        n.TextBox1.Text = Programme
                                                                        n.OK_Button.PerformClick()
                                                                    End Sub)
                                    f.Button1.PerformClick()
                                    Liste = f.ListBox1.Items.Cast(Of String).ToArray()
                                End Sub)

            Assert.Equal({"Editeur"}, Liste)
            ' The file is named after the caption and holds exactly the program's path.
            Assert.Equal(Programme, File.ReadAllText(Outils & "Editeur"))
            Assert.Equal({"Editeur|" & Programme}, Menu_Outils())
        End Sub

        <Fact>
        Public Sub Modifier_un_outil_change_son_nom_et_son_programme()
            ' Written before the dialog opens, so its list holds Editeur; /bin/false is never run.
            File.WriteAllText(Outils & "Editeur", "/bin/false")
            Dim Programme As String = Programme_Outil()
            Modifier_Les_Outils(Sub(f)
                                    Quand(Of Modifier_un_outil_externe)(Sub(m)
                                                                            m.TextBox2.Text = "Visionneuse"
                                                                            m.TextBox1.Text = Programme
                                                                            m.OK_Button.PerformClick()
                                                                        End Sub)
                                    ' Button2 edits the selected tool; renaming it must remove the
                                    ' old file rather than leave both.
                                    f.ListBox1.SelectedItem = "Editeur"
                                    f.Button2.PerformClick()
                                End Sub)

            Assert.False(File.Exists(Outils & "Editeur"))
            Assert.Equal(Programme, File.ReadAllText(Outils & "Visionneuse"))
            Assert.Equal({"Visionneuse|" & Programme}, Menu_Outils())
        End Sub

        <Fact>
        Public Sub Supprimer_un_outil_l_efface_et_le_retire_du_menu()
            File.WriteAllText(Outils & "Editeur", "/bin/false")
            Dim Liste As String() = Nothing
            Modifier_Les_Outils(Sub(f)
                                    f.ListBox1.SelectedItem = "Editeur"
                                    f.Button3.PerformClick()
                                    Liste = f.ListBox1.Items.Cast(Of String).ToArray()
                                End Sub)

            Assert.Empty(Liste)
            Assert.False(File.Exists(Outils & "Editeur"))
            Assert.Empty(Menu_Outils())
        End Sub

        <Fact>
        Public Sub Un_outil_du_menu_lance_son_programme_et_signale_un_programme_absent()
            ' Editeur runs the script; Absent names a file of the test's folder that is never
            ' created.
            File.WriteAllText(Outils & "Editeur", Programme_Outil())
            File.WriteAllText(Outils & "Absent", Path.Combine(Dossier, "absent"))
            ' The empty action only opens and closes the dialog, after which the menu lists the
            ' files written above.
            Modifier_Les_Outils(Sub(f)
                                End Sub)
            Dim Messages As New List(Of String)
            ' One answer is queued, for the absent program. A second message would fail the test
            ' through the watcher, so the working tool must raise none.
            Quand_Message(DialogResult.OK, Messages)

            For Each Outil As ToolStripItem In Fenetre.OutilsExternesToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Skip(1).ToArray()
                Outil.PerformClick()
            Next
            ' The tool runs as its own process, so the marque file is polled for, up to 10 s.
            Attendre(Function() File.Exists(Path.Combine(Dossier, "marque")))

            ' Trim drops the line end that echo writes.
            Assert.Equal("lance", File.ReadAllText(Path.Combine(Dossier, "marque")).Trim())
            Assert.Single(Messages)
            Assert.Contains(Path.Combine(Dossier, "absent"), Messages(0))
        End Sub

    End Class

End Namespace
