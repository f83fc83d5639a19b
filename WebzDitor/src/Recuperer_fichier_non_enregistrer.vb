' Lists unsaved files in a list view and reopens each checked entry in an editor, using that
' entry's highest-numbered "ANU" snapshot. On load, a sorter is attached to ListView1, with a name
' comparer for the "Nom" column. On the button click, each checked item's Tag is read as a folder
' and its Text as a file name. The folder is scanned for that name's highest "ANU" suffix, and
' that snapshot's text goes into a new editor document chosen by the name's extension, docked in
' Form1's DockPanel. The form then closes with OK; any exception is handed to the Deboguer dialog
' instead.
Imports CyvoLio.OtherC.ListViewStored

Public Class Recuperer_fichier_non_enregistrer

    ''' <summary>
    ''' One sorter lives for the whole form and is bound to ListView1 when the form loads.
    ''' </summary>
    Private listviewsorter_lv1 As New ListViewSorter


    Private Sub Recuperer_fichier_non_enregistrer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The sorter is given the list view before its "Nom" column comparer is registered.
            listviewsorter_lv1.ListView = ListView1
            listviewsorter_lv1.ColumnComparerCollection("Nom") = New CyvoLio.OtherC.ListViewStored.Collections.NameComparer
        Catch ex As Exception
            ' Failures are not rethrown: the exception is stored on Deboguer and shown modally,
            ' and the form stays open.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Try
            ' x and d are reused across every file of every checked entry.
            Dim x As String
            Dim d() As String
            Dim t() As String = {}
            ' ListView1.Items yields Object values, so each use below casts back to ListViewItem
            ' to reach Checked, Tag and Text.
            For Each items In ListView1.Items
                If DirectCast(items, ListViewItem).Checked Then
                    ' Each entry looks for its own highest snapshot number.
                    Dim n As Integer = 0
                    ' The entry's Tag must hold a folder path string. Only files directly in that
                    ' folder are examined, and subfolders are ignored.
                    For Each nameFile In My.Computer.FileSystem.GetFiles(CStr(DirectCast(items, ListViewItem).Tag), FileIO.SearchOption.SearchTopLevelOnly)
                        ' The StartsWith test and the Split below run on the value x.
                        x = Class_Fichier.Recuperer_Nom_Fichier(nameFile)
                        ' Only the undo snapshots count: the entry text, then "ANU", then a
                        ' number (the redo snapshots, "RET", are passed over).
                        If x.StartsWith(DirectCast(items, ListViewItem).Text & "ANU") Then
                            ' For "page.htmlANU3" the last piece is "3".
                            d = Split(x, "ANU")
                            ' A suffix replaces n only when it is larger, so n stays 0 when no
                            ' suffix is above 0.
                            If CInt(d(d.Length - 1)) > n Then 'on vérifie si le sufixe est plus grand
                                ' The last piece after Split is taken, so a name that itself
                                ' contains "ANU" still yields the suffix. For "MANUAL.txtANU2",
                                ' Split gives "M", "AL.txt", "2", and n becomes 2. A suffix that
                                ' CInt cannot convert throws and goes to the Catch.
                                n = CInt(d(d.Length - 1)) 'on le met avec la grande taille
                            End If
                        End If
                    Next
                    ' The extension test uses the lowercased Text, so "Index.HTML" matches. An
                    ' entry with none of the listed extensions opens nothing, although its folder
                    ' was still scanned.
                    If DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".htm") OrElse DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".html") Then
                        Dim y As String
                        ' The snapshot path is Tag, a backslash, Text, "ANU" and n. With files
                        ' page.htmlANU1 and page.htmlANU3 it reads "...\page.htmlANU3". With no
                        ' snapshot above 0 it reads "page.htmlANU0", and if that file is absent,
                        ' ReadAllText throws.
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_HTML
                        ' Every property below, including the recovered text, is assigned while
                        ' FinishLoad is False. It is set True only after the text is in place.
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        ' The document gets no folder or full path, and a folder of its own for
                        ' its undo snapshots. The name with a trailing "*" is used as both tab and
                        ' window text.
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        ' The full name and folder are empty, so the document is tied to no file
                        ' on disk.
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        ' The Modifier, Annuler and Retablir flags all start False on the new
                        ' document.
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        ' The editor's whole content is replaced by the snapshot text read above.
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        ' Each recovered document is shown as a pane of Form1's DockPanel, not as
                        ' a separate window.
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".css") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_CSS
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".xml") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_XML
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".php") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_PHP
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".js") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_JavaScript
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".jsp") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_JSP
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    ElseIf DirectCast(items, ListViewItem).Text.ToLower.EndsWith(".txt") Then
                        Dim y As String
                        y = My.Computer.FileSystem.ReadAllText(DirectCast(items, ListViewItem).Tag & "\" & DirectCast(items, ListViewItem).Text & "ANU" & n)
                        Dim doc As New doc_Editeur_Texte
                        doc.FinishLoad = False
                        doc.DossierFichier = ""
                        doc.NomFichier = DirectCast(items, ListViewItem).Text & "*"
                        doc.NomCompletFichier = ""
                        doc.NomCompletTemporaireFichier = "_tmp"
                        doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                        doc.Modifier = False
                        doc.Annuler = False
                        doc.Retablir = False
                        doc.TabText = doc.NomFichier
                        doc.Text = doc.NomFichier
                        doc.CodeEditorControl1.Document.Text = y
                        doc.FinishLoad = True
                        doc.Show(Form1.DockPanel)
                    End If
                End If
            Next
            ' This runs only when every checked entry was handled without an exception. The form
            ' then closes with DialogResult OK, whatever the button's name.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' After an exception, documents opened for earlier entries stay open, later entries
            ' are not processed, and the form is not closed.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
