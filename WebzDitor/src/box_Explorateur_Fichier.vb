' Runs a dockable panel with two file browsers, each pairing a folder tree (ExpTree1, ExpTree2)
' with a list view (lv1, lv2). Selecting a tree node fills its list, and the list's menus open,
' copy, paste, delete, rename and create items on disk under the tree's selected folder. Every
' disk path is built as the tree's selected path plus "\" plus the list item's text, and each list
' item's Tag holds its CShItem. After a list is filled, a short-lived thread posts icon loading to
' the UI thread, and a ManualResetEvent per list (Event1, Event2) makes the next refill wait until
' that post is queued. The second tree's starting folder comes from the site chosen in ComboBox1,
' read from config\site.xml into Variables.Site_Actuel, and most handlers report exceptions
' through Deboguer.
Imports Microsoft.Win32
Imports System.Threading
Imports CyvoLio.Explorer
Imports CyvoLio.OtherC.ListViewStored

Public Class box_Explorateur_Fichier
    ''' <summary>
    ''' Set while no icon thread for lv1 is pending, and created set so the first refill of lv1 does
    ''' not wait. Being Shared, one event serves every instance of this form.
    ''' </summary>
    Private Shared Event1 As New ManualResetEvent(True)
    ''' <summary>
    ''' Same role as Event1, but for lv2 and its icon thread.
    ''' </summary>
    Private Shared Event2 As New ManualResetEvent(True)
    ''' <summary>
    ''' Column sorter for lv1; its comparers are registered in frmSolution_Load.
    ''' </summary>
    Private listviewsorter_lv1 As New CyvoLio.OtherC.ListViewStored.ListViewSorter()
    Private listviewsorter_lv2 As New CyvoLio.OtherC.ListViewStored.ListViewSorter()
    ''' <summary>
    ''' Both node-selected handlers write this field, so it holds the node last selected in either
    ''' tree.
    ''' </summary>
    Dim LastSelectedCSI As CShItem
    ''' <summary>
    ''' Never assigned in this class, so it keeps the default Date value; an item whose
    ''' LastWriteTime equals it gets an empty date cell.
    ''' </summary>
    Dim testTime As Date
    ''' <summary>
    ''' Replaced with a new empty list on every call to SetUpComboBox or SetUpComboBox_2.
    ''' </summary>
    Dim BackList As ArrayList

#Region "Changement Style Fenetre"
    'cliquer sur flottante
    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FloatingToolStripMenuItem.Click
        Me.DockState = WeifenLuo.WinFormsUI.DockState.Float
    End Sub
    'cliquer sur ancrable
    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DockableToolStripMenuItem.Click
        ' ShowHint is the dock state the content was first shown with, so choosing this item puts
        ' a floating panel back where it was docked.
        Me.DockState = Me.ShowHint
    End Sub
    'cliquer sur masquer
    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub
    'cliquer sur masquer automatiquement
    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four docked sides have an auto-hide counterpart; a floating or already
        ' auto-hidden panel keeps its current state.
        If Me.DockState = WeifenLuo.WinFormsUI.DockState.DockBottom Then
            Me.DockState = WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide
        ElseIf Me.DockState = WeifenLuo.WinFormsUI.DockState.DockTop Then
            Me.DockState = WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
        ElseIf Me.DockState = WeifenLuo.WinFormsUI.DockState.DockLeft Then
            Me.DockState = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide
        ElseIf Me.DockState = WeifenLuo.WinFormsUI.DockState.DockRight Then
            Me.DockState = WeifenLuo.WinFormsUI.DockState.DockRightAutoHide
        End If
    End Sub
    'changement style fenetre
    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DockStateChanged
        ' Every item is unchecked first, so at most one mode stays checked afterwards; the Hide
        ' item is never checked because no case below sets it.
        Dim itm As ToolStripMenuItem
        For Each itm In Me.ContextMenuDock.Items
            itm.Checked = False
        Next

        ' States other than float, docked or auto-hidden leave all items unchecked.
        Select Case DockState
            Case WeifenLuo.WinFormsUI.DockState.Float
                Me.FloatingToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide, WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
                Me.AutoHideToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockRight, WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockableToolStripMenuItem.Checked = True
        End Select
    End Sub
#End Region

#Region "Gestion Fichier"
    'lors du chargement de l'explorateur de fichier
    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The language data is loaded before the sorters, and each comparer is keyed by the column
        ' header text read after that call, so columns 0 to 3 are taken as name, size, type and
        ' date.
        Try
            'recuperationdes donnees de langues pour cette interface
            Class_Language.Box_Explorateur_Fichier_Langue()
            'dispostion du tri par colonne pour la listeview fichier
            listviewsorter_lv1.ListView = lv1
            'Tri par nom
            listviewsorter_lv1.ColumnComparerCollection(lv1.Columns(0).Text) = New Collections.NameComparer()
            'Tri par taille
            listviewsorter_lv1.ColumnComparerCollection(lv1.Columns(1).Text) = New Collections.SizeComparer()
            'Tri par type
            listviewsorter_lv1.ColumnComparerCollection(lv1.Columns(2).Text) = New Collections.NameComparer()
            'Tri par date
            listviewsorter_lv1.ColumnComparerCollection(lv1.Columns(3).Text) = New Collections.DateComparer()

            'dispostion du tri par colonne pour la listeview des sites
            listviewsorter_lv2.ListView = lv2
            'Tri par nom
            listviewsorter_lv2.ColumnComparerCollection(lv2.Columns(0).Text) = New Collections.NameComparer()
            'Tri par taille
            listviewsorter_lv2.ColumnComparerCollection(lv2.Columns(1).Text) = New Collections.SizeComparer()
            'Tri par type
            listviewsorter_lv2.ColumnComparerCollection(lv2.Columns(2).Text) = New Collections.NameComparer()
            'Tri par date
            listviewsorter_lv2.ColumnComparerCollection(lv2.Columns(3).Text) = New Collections.DateComparer()
        Catch ex As Exception
            ' Any setup error opens the Deboguer dialog modally and is not rethrown, so the panel
            ' still opens.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    'doucle clic sur listeview de document
    Private Sub lv1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseDoubleClick
        ' Opens on double-click; only the first selected item is used, even when several are
        ' selected.
        Try
            If lv1.SelectedIndices.Count > 0 Then
                Dim SendItem As CShItem = CType(lv1.SelectedItems(0).Tag, CShItem)
                ' A folder is opened by expanding its node in the tree rather than by opening a
                ' document.
                If SendItem.IsFolder = True Then
                    ' Blocks until any pending icon thread for lv1 has posted its work, because
                    ' expanding the node leads to lv1 being rebuilt.
                    Event1.WaitOne()
                    ExpTree1.ExpandANode(SendItem)
                Else
                    ' The arrays start with length 0; ReDim Preserve x(x.Length) turns length 0
                    ' into length 1, so index Length - 1 is 0.
                    Dim paths() As String = New String() {}
                    Dim names() As String = New String() {}
                    ReDim Preserve paths(paths.Length)
                    ReDim Preserve names(names.Length)
                    ' The path is the selected tree folder plus the item's text, for example
                    ' C:\Docs plus "a.htm" gives C:\Docs\a.htm.
                    paths(paths.Length - 1) = Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(0).Text
                    names(names.Length - 1) = lv1.SelectedItems(0).Text
                    ' Class_Fichier.Ouvrir_Document takes parallel arrays of full paths and
                    ' display names.
                    Class_Fichier.Ouvrir_Document(paths, names)
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur ouvrir un fichier
    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem.Click
        Try
            If lv1.SelectedIndices.Count > 0 Then
                ' Same flow as the double-click handler above: folders expand in the tree, files
                ' open through Class_Fichier.
                Dim SendItem As CShItem = CType(lv1.SelectedItems(0).Tag, CShItem)
                If SendItem.IsFolder = True Then
                    Event1.WaitOne()
                    ExpTree1.ExpandANode(SendItem)
                Else
                    Dim paths() As String = New String() {}
                    Dim names() As String = New String() {}
                    ReDim Preserve paths(paths.Length)
                    ReDim Preserve names(names.Length)
                    paths(paths.Length - 1) = Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(0).Text
                    names(names.Length - 1) = lv1.SelectedItems(0).Text
                    Class_Fichier.Ouvrir_Document(paths, names)
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'renommer un fichier ou dossier (textbox)
    Private Sub lv1_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lv1.AfterLabelEdit
        Try
            ' Runs once the user ends an in-place edit started by typing or by
            ' RenommerToolStripMenuItem.
            If lv1.SelectedIndices.Count > 0 Then
                ' In VB a String compared to Nothing with = is also true for "", so a cancelled
                ' edit (Label is Nothing) and an empty name are both ignored, and the old text
                ' stays.
                If Not e.Label = Nothing Then
                    ' Rejects the nine characters that Windows does not allow in file or folder
                    ' names; for example "a:b" goes to the message and the edit is cancelled.
                    If e.Label.Contains("/") = False And e.Label.Contains("\") = False And e.Label.Contains(":") = False And e.Label.Contains("*") = False And e.Label.Contains("?") = False And e.Label.Contains("""") = False And e.Label.Contains("<") = False And e.Label.Contains(">") = False And e.Label.Contains("|") = False Then
                        Dim SendItem As CShItem = CType(lv1.SelectedItems(0).Tag, CShItem)
                        '------------------------------------------------------------
                        If SendItem.IsFolder = True Then
                            Try
                                ' During AfterLabelEdit the item's Text still holds the old name,
                                ' so old path plus e.Label as the new name gives the rename.
                                My.Computer.FileSystem.RenameDirectory(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(0).Text, e.Label)
                                ' After a rename the list is emptied and the tree is refreshed, so
                                ' items with the old name do not stay on screen.
                                lv1.Items.Clear()
                                Me.ExpTree1.Refresh()
                                ExpTree1.RefreshTree(Nothing)
                                Me.lv1.Refresh()
                            Catch
                                ' Any rename failure, such as a name already taken, cancels the
                                ' edit so the item shows its old name again.
                                e.CancelEdit = True
                            End Try
                            '------------------------------------------------------------
                        ElseIf SendItem.IsFileSystem Then
                            Try
                                My.Computer.FileSystem.RenameFile(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(0).Text, e.Label)
                                lv1.Items.Clear()
                                Me.ExpTree1.Refresh()
                                ExpTree1.RefreshTree(Nothing)
                                Me.lv1.Refresh()
                            Catch : e.CancelEdit = True
                            End Try
                        End If
                    Else
                        ' Shows the localized message followed by the forbidden characters, then
                        ' restores the old label.
                        MsgBox(Variables.LANGUAGEs.Val14 + Environment.NewLine + "\ / : * ? "" < > |", vbExclamation + vbOKOnly)
                        e.CancelEdit = True
                    End If
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'mettre a jour la liste de fichier de Lv1
    Private Sub AfterNodeSelect(ByVal pathName As String, ByVal CSI As CShItem) Handles ExpTree1.ExpTreeNodeSelected
        ' Handles node selection in ExpTree1 and rebuilds lv1 from the chosen node's children,
        ' folders first, then files.
        Try
            Dim dirList As New ArrayList
            Dim fileList As New ArrayList
            LastSelectedCSI = CSI
            ' The My Computer node lists only its child folders (drives and the like); every other
            ' node also lists its files.
            If CSI.GetFileName.Equals(CShItem.strMyComputer) Then
                dirList = CSI.GetDirectories(True)
            Else
                dirList = CSI.GetDirectories(True)
                fileList = CSI.GetFiles()
            End If
            SetUpComboBox(CSI)
            ' Counts hidden items too, so a folder holding only hidden items takes the rebuild
            ' path and ends with an empty list.
            Dim totalCount As Integer = dirList.Count + fileList.Count
            ' Waits for any icon thread still running before the items are cleared and
            ' rebuilt below.
            Event1.WaitOne()
            If totalCount > 0 Then
                ' Folders and files are sorted separately with their default comparer and then
                ' joined, so folders always come before files no matter their names.
                dirList.Sort()
                fileList.Sort()
                Dim itemList As New ArrayList(totalCount)
                itemList.AddRange(dirList)
                itemList.AddRange(fileList)
                ' BeginUpdate and EndUpdate keep the list from redrawing for each added item.
                lv1.BeginUpdate()
                lv1.Items.Clear()
                Dim itemCSI As CShItem
                For Each itemCSI In itemList
                    Dim lvi As New ListViewItem(itemCSI.GetFileName())
                    With lvi
                        ' A size is shown only for real files; folders, disks and virtual items
                        ' get an empty cell so the four columns stay aligned.
                        If Not itemCSI.IsDisk And itemCSI.IsFileSystem And Not itemCSI.IsFolder Then
                            ' Above 1024 bytes the size is shown in KB and rounded by the format,
                            ' for example 5000 / 1024 = 4.88 gives "5 KB"; 1024 bytes or less, for
                            ' example 800, gives "800 Bytes".
                            If itemCSI.Length > 1024 Then
                                .SubItems.Add(Format(itemCSI.Length / 1024, "#,### KB"))
                            Else
                                .SubItems.Add(Format(itemCSI.Length, "##0 Bytes"))
                            End If
                        Else
                            .SubItems.Add("")
                        End If
                        .SubItems.Add(itemCSI.TypeName)
                        ' Disks get no date; other items get one unless their LastWriteTime equals
                        ' testTime.
                        If itemCSI.IsDisk Then
                            .SubItems.Add("")
                        Else
                            If itemCSI.LastWriteTime = testTime Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(CStr(itemCSI.LastWriteTime))
                            End If
                        End If
                        ' The CShItem kept in Tag is what the open, rename, delete and icon code
                        ' read back later.
                        .Tag = itemCSI
                    End With
                    ' Hidden items are built but never added, so they do not show in the list.
                    If Not itemCSI.IsHidden Then
                        lv1.Items.Add(lvi)
                    End If
                Next
                lv1.EndUpdate()
                ' Icons are loaded only after EndUpdate, and only when there is something to show.
                LoadLV1Images()
            Else
                lv1.Items.Clear()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'gerer le composoant orientation de docuement
    Private Sub SetUpComboBox(ByVal item As CShItem)
        Try
            ' Resets BackList and gives focus to lv1; the item argument is not read.
            BackList = New ArrayList
            Me.lv1.Focus()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'icon chargement fichier des fichier dans le lv
    Private Sub LoadLV1Images()
        Try
            Dim oLoadImagesThread As Thread
            ' Runs DoLoadLv on a separate thread in a single-threaded apartment.
            Dim oLoadImagesThreadStart As ThreadStart = AddressOf DoLoadLv
            oLoadImagesThread = New Thread(oLoadImagesThreadStart)
            oLoadImagesThread.SetApartmentState(ApartmentState.STA)
            ' Reset comes before Start, so the thread's Event1.Set cannot come first and be lost;
            ' done the other way round, the event could stay reset and the next WaitOne would
            ' block.
            Event1.Reset()
            oLoadImagesThread.Start()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'icon charegement
    Private Sub DoLoadLv()
        ' The icons are set on the UI thread, which owns lv1. An error in posting them is skipped
        ' so that Event1.Set below is always reached; if it were not, the next Event1.WaitOne on
        ' the UI thread would block for good.
        On Error Resume Next
        ' BeginInvoke only queues AppliquerIconesLv and returns at once, so Event1 is set when the
        ' work is queued, not when the icons are in place.
        Me.BeginInvoke(New Action(Of ListView)(AddressOf AppliquerIconesLv), lv1)
        Event1.Set()
    End Sub
    'application des icones sur le thread de l'interface
    Private Sub AppliquerIconesLv(ByVal lv As ListView)
        ' Any failure on one item skips to the next, so one bad icon lookup does not stop the
        ' others; this method serves both lv1 and lv2.
        On Error Resume Next
        For Each lvi As ListViewItem In lv.Items
            ' Tag holds the item's CShItem, and the returned index points into the image lists
            ' attached in lv1_VisibleChanged and lv1_VisibleChanged_2.
            lvi.ImageIndex = SystemImageListManager.GetIconIndex(lvi.Tag, False, False)
        Next
    End Sub
    'modification image (grand ou petit)
    Private Sub lv1_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lv1.VisibleChanged
        Try
            ' The system image lists are attached each time the list becomes visible, once with
            ' the first flag set and once with it cleared.
            If lv1.Visible Then
                SystemImageListManager.SetListViewImageList(lv1, True, False)
                SystemImageListManager.SetListViewImageList(lv1, False, False)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

    End Sub
    'Chargement du menu taskbar
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Try
            ' Paste is enabled only when the clipboard holds a file drop list, such as the one
            ' CopierToolStripMenuItem puts there.
            If Not Clipboard.ContainsFileDropList Then
                Me.CollerToolStripMenuItem.Enabled = False
            Else
                Me.CollerToolStripMenuItem.Enabled = True
            End If
            ' Open, copy, delete and rename need a selection; the new folder item is not touched
            ' here and stays enabled.
            If lv1.SelectedIndices.Count = 0 Then
                With Me
                    .OuvrirToolStripMenuItem.Enabled = False
                    .CopierToolStripMenuItem.Enabled = False
                    .SupprimerToolStripMenuItem.Enabled = False
                    .RenommerToolStripMenuItem.Enabled = False
                End With
            Else
                With Me
                    .OuvrirToolStripMenuItem.Enabled = True
                    .CopierToolStripMenuItem.Enabled = True
                    .SupprimerToolStripMenuItem.Enabled = True
                    .RenommerToolStripMenuItem.Enabled = True
                End With
            End If
            If Not lv1.SelectedIndices.Count = 0 Then
                Dim SendItem As CShItem = CType(lv1.SelectedItems(0).Tag, CShItem)
                If SendItem.IsFolder = True Then
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur copier un fichier
    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        Try
            If lv1.SelectedIndices.Count > 0 Then
                Dim paths() As String = New String() {}
                ' Every selected item, file or folder, goes into the list, each as the tree's
                ' selected path plus its text.
                For Each Items As ListViewItem In lv1.SelectedItems
                    ReDim Preserve paths(paths.Length)
                    paths(paths.Length - 1) = Me.ExpTree1.SelectedItem.Path.ToString + "\" + Items.Text
                Next
                Dim strcoll As New System.Collections.Specialized.StringCollection
                Dim fname As String
                For Each fname In paths
                    strcoll.Add(fname)
                Next
                ' The clipboard receives a file drop list, the same format that
                ' CollerToolStripMenuItem and ContextMenuStrip1_Opening read.
                Clipboard.SetFileDropList(strcoll)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur coller un fichier/document
    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        Try
            ' Each clipboard entry is copied into the folder selected in ExpTree1; the drop list
            ' is read again from the clipboard on each use.
            For ii = 0 To Clipboard.GetFileDropList.Count - 1
                ' Class_Fichier.Recuperer_Nom_Fichier gives the name part used for the target,
                ' which goes in the selected folder.
                Dim filenames As String = Class_Fichier.Recuperer_Nom_Fichier(Clipboard.GetFileDropList.Item(ii))
                Dim previou As String
                ' Concatenating Nothing yields "", so the first target tried is the plain name.
                previou = Nothing
                ' Adds " Copie de " in front of the name until no file or folder of that name
                ' exists; for example if a.txt exists the target becomes " Copie de a.txt", and if
                ' that exists too, " Copie de  Copie de a.txt".
                Do
                    If My.Computer.FileSystem.DirectoryExists(Clipboard.GetFileDropList.Item(ii)) Then
                        If Not System.IO.Directory.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + previou + filenames) Then Exit Do
                    ElseIf My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) AndAlso Not System.IO.File.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + previou + filenames) Then
                        Exit Do
                    ElseIf Not My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) Then
                        Exit Do
                    End If
                    previou = previou + " Copie de "
                Loop
                ' A file is copied with CopyFile and a folder with all its contents with
                ' CopyDirectory, to the free name found above.
                If My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) Then
                    My.Computer.FileSystem.CopyFile(Clipboard.GetFileDropList.Item(ii), Me.ExpTree1.SelectedItem.Path.ToString + "\" + previou + filenames)
                ElseIf My.Computer.FileSystem.DirectoryExists(Clipboard.GetFileDropList.Item(ii)) Then
                    My.Computer.FileSystem.CopyDirectory(Clipboard.GetFileDropList.Item(ii), Me.ExpTree1.SelectedItem.Path.ToString + "\" + previou + filenames)
                End If
            Next
            ' Lists and tree are refreshed once, after every entry has been copied.
            Me.lv1.Refresh()
            Me.ExpTree1.Refresh()
            ExpTree1.RefreshTree(Nothing)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur supprimer un fichier/document
    Private Sub SupprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerToolStripMenuItem.Click
        Try
            If lv1.SelectedIndices.Count > 0 Then
                ' Deletes each selected item in turn, folder or file according to its CShItem,
                ' sending it to the recycle bin.
                For ii = 0 To Me.lv1.SelectedItems.Count - 1
                    Dim SendItem As CShItem = CType(lv1.SelectedItems(ii).Tag, CShItem)
                    If SendItem.IsFolder = True Then
                        ' Items no longer on disk are skipped rather than raising an error.
                        If System.IO.Directory.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(ii).Text) Then
                            ' Only error dialogs are shown, so there is no confirmation prompt,
                            ' and a user cancel in a dialog is ignored rather than thrown.
                            My.Computer.FileSystem.DeleteDirectory(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(ii).Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
                        End If
                    Else
                        If System.IO.File.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(ii).Text) Then
                            My.Computer.FileSystem.DeleteFile(Me.ExpTree1.SelectedItem.Path.ToString + "\" + lv1.SelectedItems(ii).Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
                        End If
                    End If
                Next
                Me.lv1.Refresh()
                Me.ExpTree1.Refresh()
                ExpTree1.RefreshTree(Nothing)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur renommer
    Private Sub RenommerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenommerToolStripMenuItem.Click
        Try
            If Me.lv1.SelectedIndices.Count > 0 Then
                ' Starts in-place editing of the first selected item; the rename itself happens in
                ' lv1_AfterLabelEdit.
                Me.lv1.SelectedItems.Item(0).BeginEdit()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur nouveau dossier
    Private Sub NouveauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauToolStripMenuItem.Click
        Try
            ' j = 1 tries "Nouveau dossier" and j from 2 up tries "Nouveau dossier (j)", so "(1)"
            ' is never made; for example with "Nouveau dossier" and "(2)" taken, "Nouveau dossier
            ' (3)" is created.
            For j = 1 To 9999
                If j = 1 Then
                    If System.IO.Directory.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + "Nouveau dossier") = True Then
                    Else
                        System.IO.Directory.CreateDirectory(Me.ExpTree1.SelectedItem.Path.ToString + "\" + "Nouveau dossier")
                        ' Exit For stops after the first free name; if all 9999 names are taken
                        ' nothing is created.
                        Exit For
                    End If
                Else
                    If System.IO.Directory.Exists(Me.ExpTree1.SelectedItem.Path.ToString + "\" + "Nouveau dossier" + " (" + CStr(j) + ")") = True Then
                    Else
                        System.IO.Directory.CreateDirectory(Me.ExpTree1.SelectedItem.Path.ToString + "\" + "Nouveau dossier" + " (" + CStr(j) + ")")
                        Exit For
                    End If
                End If
            Next
            Me.lv1.Refresh()
            Me.ExpTree1.Refresh()
            ExpTree1.RefreshTree(Nothing)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
#End Region

#Region "Gestion Site"
    'doucle clic sur list de docement du site automatque
    Private Sub lv2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv2.MouseDoubleClick
        ' Same as the lv1 double-click handler, but for the site browser (lv2 and ExpTree2).
        Try
            If lv2.SelectedIndices.Count > 0 Then
                Dim SendItem As CShItem = CType(lv2.SelectedItems(0).Tag, CShItem)
                If SendItem.IsFolder = True Then
                    ' Here the folder is expanded in ExpTree2 at once, with no wait on Event2
                    ' first.
                    ExpTree2.ExpandANode(SendItem)
                Else
                    ' One-element path and name arrays, built as in the lv1 handler.
                    Dim paths() As String = New String() {}
                    Dim names() As String = New String() {}
                    ReDim Preserve paths(paths.Length)
                    ReDim Preserve names(names.Length)
                    paths(paths.Length - 1) = Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(0).Text
                    names(names.Length - 1) = lv2.SelectedItems(0).Text
                    Class_Fichier.Ouvrir_Document(paths, names)
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'clic sur ouvrir un doucumnet de site automatique
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            If lv2.SelectedIndices.Count > 0 Then
                ' Same flow as lv2's double-click handler, started from ContextMenuStrip2.
                Dim SendItem As CShItem = CType(lv2.SelectedItems(0).Tag, CShItem)
                If SendItem.IsFolder = True Then
                    ExpTree2.ExpandANode(SendItem)
                Else
                    Dim paths() As String = New String() {}
                    Dim names() As String = New String() {}
                    ReDim Preserve paths(paths.Length)
                    ReDim Preserve names(names.Length)
                    paths(paths.Length - 1) = Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(0).Text
                    names(names.Length - 1) = lv2.SelectedItems(0).Text
                    Class_Fichier.Ouvrir_Document(paths, names)
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'click sur renommer doucement de site automatiqsue
    Private Sub lv2_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lv2.AfterLabelEdit
        Try
            ' Same checks and rename flow as lv1_AfterLabelEdit, applied to lv2 with paths from
            ' ExpTree2.
            If lv2.SelectedIndices.Count > 0 Then
                If Not e.Label = Nothing Then
                    If e.Label.Contains("/") = False And e.Label.Contains("\") = False And e.Label.Contains(":") = False And e.Label.Contains("*") = False And e.Label.Contains("?") = False And e.Label.Contains("""") = False And e.Label.Contains("<") = False And e.Label.Contains(">") = False And e.Label.Contains("|") = False Then
                        Dim SendItem As CShItem = CType(lv2.SelectedItems(0).Tag, CShItem)
                        '------------------------------------------------------------
                        If SendItem.IsFolder = True Then
                            Try
                                My.Computer.FileSystem.RenameDirectory(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(0).Text, e.Label)
                                lv2.Items.Clear()
                                Me.ExpTree2.Refresh()
                                ExpTree2.RefreshTree(Nothing)
                                Me.lv2.Refresh()
                            Catch
                                e.CancelEdit = True
                            End Try
                            '------------------------------------------------------------
                        ElseIf SendItem.IsFileSystem Then
                            Try
                                My.Computer.FileSystem.RenameFile(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(0).Text, e.Label)
                                lv2.Items.Clear()
                                Me.ExpTree2.Refresh()
                                ExpTree2.RefreshTree(Nothing)
                                Me.lv2.Refresh()
                            Catch : e.CancelEdit = True
                            End Try
                        End If
                    Else
                        ' Invalid characters show the same localized message and restore the old
                        ' label.
                        MsgBox(Variables.LANGUAGEs.Val14 + Environment.NewLine + "\ / : * ? "" < > |", vbExclamation + vbOKOnly)
                        e.CancelEdit = True
                    End If
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'mettre a jour la liste de fichier de Lv2
    Private Sub AfterNodeSelect_2(ByVal pathName As String, ByVal CSI As CShItem) Handles ExpTree2.ExpTreeNodeSelected
        ' Rebuilds lv2 for the node selected in ExpTree2, with the same layout and filters as
        ' AfterNodeSelect for lv1.
        Try
            Dim dirList As New ArrayList
            Dim fileList As New ArrayList
            ' Writes the same LastSelectedCSI field that AfterNodeSelect writes for the other
            ' tree.
            LastSelectedCSI = CSI
            If CSI.GetFileName.Equals(CShItem.strMyComputer) Then
                dirList = CSI.GetDirectories(True)
            Else
                dirList = CSI.GetDirectories(True)
                fileList = CSI.GetFiles()
            End If
            SetUpComboBox_2(CSI)
            Dim totalCount As Integer = dirList.Count + fileList.Count
            ' Waits for any pending lv2 icon thread before lv2 is cleared and rebuilt.
            Event2.WaitOne()
            If totalCount > 0 Then
                dirList.Sort()
                fileList.Sort()
                Dim itemList As New ArrayList(totalCount)
                itemList.AddRange(dirList)
                itemList.AddRange(fileList)
                lv2.BeginUpdate()
                lv2.Items.Clear()
                Dim itemCSI As CShItem
                For Each itemCSI In itemList
                    Dim lvi As New ListViewItem(itemCSI.GetFileName())
                    With lvi
                        If Not itemCSI.IsDisk And itemCSI.IsFileSystem And Not itemCSI.IsFolder Then
                            ' Same size rule as lv1: above 1024 bytes in rounded KB, otherwise in
                            ' bytes.
                            If itemCSI.Length > 1024 Then
                                .SubItems.Add(Format(itemCSI.Length / 1024, "#,### KB"))
                            Else
                                .SubItems.Add(Format(itemCSI.Length, "##0 Bytes"))
                            End If
                        Else
                            .SubItems.Add("")
                        End If
                        .SubItems.Add(itemCSI.TypeName)
                        If itemCSI.IsDisk Then
                            .SubItems.Add("")
                        Else
                            If itemCSI.LastWriteTime = testTime Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(CStr(itemCSI.LastWriteTime))
                            End If
                        End If
                        .Tag = itemCSI
                    End With
                    ' Hidden items are left out of lv2 as in lv1.
                    If Not itemCSI.IsHidden Then
                        lv2.Items.Add(lvi)
                    End If
                Next
                lv2.EndUpdate()
                LoadLV1Images_2()
            Else
                lv2.Items.Clear()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'gerer composant orientation document
    Private Sub SetUpComboBox_2(ByVal item As CShItem)
        Try
            ' Resets BackList, the same field SetUpComboBox uses, and gives focus to lv2.
            BackList = New ArrayList
            Me.lv2.Focus()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'icone chargement lv2
    Private Sub LoadLV1Images_2()
        Try
            Dim oLoadImagesThread As Thread
            Dim oLoadImagesThreadStart As ThreadStart = AddressOf DoLoadLv_2
            oLoadImagesThread = New Thread(oLoadImagesThreadStart)
            oLoadImagesThread.SetApartmentState(ApartmentState.STA)
            ' Reset precedes Start for the same reason as in LoadLV1Images, here with Event2.
            Event2.Reset()
            oLoadImagesThread.Start()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Same as DoLoadLv but for lv2: an error in posting the icons is skipped so that Event2.Set
    ''' always runs and the next Event2.WaitOne does not block for good.
    ''' </summary>
    Private Sub DoLoadLv_2()
        On Error Resume Next
        Me.BeginInvoke(New Action(Of ListView)(AddressOf AppliquerIconesLv), lv2)
        Event2.Set()
    End Sub
    'modification image (petit ou grand)
    Private Sub lv1_VisibleChanged_2(ByVal sender As Object, ByVal e As EventArgs) Handles lv2.VisibleChanged
        Try
            ' Attaches the system image lists to lv2 each time it becomes visible, as for lv1.
            If lv2.Visible Then
                SystemImageListManager.SetListViewImageList(lv2, True, False)
                SystemImageListManager.SetListViewImageList(lv2, False, False)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

    End Sub
    'Chargement du menu taskbar
    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        Try
            ' ToolStripMenuItem6 is paste and needs a file drop list on the clipboard.
            If Not Clipboard.ContainsFileDropList Then
                Me.ToolStripMenuItem6.Enabled = False
            Else
                Me.ToolStripMenuItem6.Enabled = True
            End If
            ' Open (1), copy (5), delete (7) and rename (8) need a selection in lv2; new folder
            ' (4) is not touched here.
            If lv2.SelectedIndices.Count = 0 Then
                With Me
                    .ToolStripMenuItem1.Enabled = False
                    .ToolStripMenuItem5.Enabled = False
                    .ToolStripMenuItem7.Enabled = False
                    .ToolStripMenuItem8.Enabled = False
                End With
            Else
                With Me
                    .ToolStripMenuItem1.Enabled = True
                    .ToolStripMenuItem5.Enabled = True
                    .ToolStripMenuItem7.Enabled = True
                    .ToolStripMenuItem8.Enabled = True
                End With
            End If
            If Not lv2.SelectedIndices.Count = 0 Then
                Dim SendItem As CShItem = CType(lv2.SelectedItems(0).Tag, CShItem)
                If SendItem.IsFolder = True Then
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'copier un doucumnet de site automatique
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Try
            If lv2.SelectedIndices.Count > 0 Then
                Dim paths() As String = New String() {}
                ' Builds the same file drop list as CopierToolStripMenuItem_Click, with paths
                ' under ExpTree2's selected folder.
                For Each Items As ListViewItem In lv2.SelectedItems
                    ReDim Preserve paths(paths.Length)
                    paths(paths.Length - 1) = Me.ExpTree2.SelectedItem.Path.ToString + "\" + Items.Text
                Next
                Dim strcoll As New System.Collections.Specialized.StringCollection
                Dim fname As String
                For Each fname In paths
                    strcoll.Add(fname)
                Next
                Clipboard.SetFileDropList(strcoll)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'coller un documnet de site automatique
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Try
            ' Same paste and " Copie de " naming as CollerToolStripMenuItem_Click, with the target
            ' folder taken from ExpTree2.
            For ii = 0 To Clipboard.GetFileDropList.Count - 1
                Dim filenames As String = Class_Fichier.Recuperer_Nom_Fichier(Clipboard.GetFileDropList.Item(ii))
                Dim previou As String
                previou = Nothing
                Do
                    If My.Computer.FileSystem.DirectoryExists(Clipboard.GetFileDropList.Item(ii)) Then
                        If Not System.IO.Directory.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + previou + filenames) Then Exit Do
                    ElseIf My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) AndAlso Not System.IO.File.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + previou + filenames) Then
                        Exit Do
                    ElseIf Not My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) Then
                        Exit Do
                    End If
                    previou = previou + " Copie de "
                Loop
                If My.Computer.FileSystem.FileExists(Clipboard.GetFileDropList.Item(ii)) Then
                    My.Computer.FileSystem.CopyFile(Clipboard.GetFileDropList.Item(ii), Me.ExpTree2.SelectedItem.Path.ToString + "\" + previou + filenames)
                ElseIf My.Computer.FileSystem.DirectoryExists(Clipboard.GetFileDropList.Item(ii)) Then
                    My.Computer.FileSystem.CopyDirectory(Clipboard.GetFileDropList.Item(ii), Me.ExpTree2.SelectedItem.Path.ToString + "\" + previou + filenames)
                End If
            Next
            Me.lv2.Refresh()
            Me.ExpTree2.Refresh()
            ExpTree2.RefreshTree(Nothing)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'supprimer un document de site automatique
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Try
            If lv2.SelectedIndices.Count > 0 Then
                ' Unlike the lv1 delete, AllDialogs is used, so a confirmation and progress
                ' dialogs can appear for each item.
                For ii = 0 To Me.lv2.SelectedItems.Count - 1
                    Dim SendItem As CShItem = CType(lv2.SelectedItems(ii).Tag, CShItem)
                    If SendItem.IsFolder = True Then
                        If System.IO.Directory.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(ii).Text) Then
                            My.Computer.FileSystem.DeleteDirectory(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(ii).Text, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
                        End If
                    Else
                        If System.IO.File.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(ii).Text) Then
                            My.Computer.FileSystem.DeleteFile(Me.ExpTree2.SelectedItem.Path.ToString + "\" + lv2.SelectedItems(ii).Text, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
                        End If
                    End If
                Next
                Me.lv2.Refresh()
                Me.ExpTree2.Refresh()
                ExpTree2.RefreshTree(Nothing)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'renommer un document de site automatique
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Try
            If Me.lv2.SelectedIndices.Count > 0 Then
                ' Starts in-place editing; lv2_AfterLabelEdit does the rename.
                Me.lv2.SelectedItems.Item(0).BeginEdit()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'nouveau dossier
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Try
            ' Same naming as the lv1 new-folder item: "Nouveau dossier", then "Nouveau dossier
            ' (2)" up to "(9999)", under ExpTree2's selected folder.
            For j = 1 To 9999
                If j = 1 Then
                    If System.IO.Directory.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + "Nouveau dossier") = True Then
                    Else
                        System.IO.Directory.CreateDirectory(Me.ExpTree2.SelectedItem.Path.ToString + "\" + "Nouveau dossier")
                        Exit For
                    End If
                Else
                    If System.IO.Directory.Exists(Me.ExpTree2.SelectedItem.Path.ToString + "\" + "Nouveau dossier" + " (" + CStr(j) + ")") = True Then
                    Else
                        System.IO.Directory.CreateDirectory(Me.ExpTree2.SelectedItem.Path.ToString + "\" + "Nouveau dossier" + " (" + CStr(j) + ")")
                        Exit For
                    End If
                End If
            Next
            Me.lv2.Refresh()
            Me.ExpTree2.Refresh()
            ExpTree2.RefreshTree(Nothing)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the Sites list again from site.xml, as after the add-a-site entry; called too by
    ''' Nouveau_Site, Modifier_Site and Gestionnaire_des_sites when they write site.xml.
    ''' </summary>
    Public Sub Lister_Sites()
        Try
            ' The list is rebuilt from site.xml, with one entry per Site
            ' element's title in file order. The separator and the add entry then go back at
            ' the end so that the add entry stays last.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "config" & "\" & "site.xml") = True Then
                ' When site.xml is absent, the existing items are kept and the two trailing
                ' entries are added after them.
                Me.ComboBox1.Items.Clear()
                Dim structurereader2 As New Xml.XmlTextReader(Application.StartupPath & "\" & "config" & "\" & "site.xml")
                ' With no resolver, DTDs and other external resources named in the file are not
                ' fetched.
                structurereader2.XmlResolver = Nothing
                Try
                Do While (structurereader2.Read())
                    Select Case structurereader2.NodeType
                        Case Xml.XmlNodeType.Element
                            Select Case structurereader2.Name
                                Case "Site"
                                    ' Each Site element gives one entry, its title attribute, in
                                    ' file order.
                                    Dim titre As String = structurereader2.GetAttribute("title")
                                    Me.ComboBox1.Items.Add(titre)
                            End Select
                    End Select
                Loop
                Finally
                ' The reader is closed in Finally, so a parse error still releases the file before
                ' the error reaches Deboguer.
                structurereader2.Close()
                End Try
            End If
            Me.ComboBox1.Items.Add("---------------")
            Me.ComboBox1.Items.Add(Variables.LANGUAGEs.Val5)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    'gestion du changmeent de site automatique
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' The last entry is the add-a-site item added by Lister_Sites, so selecting it opens
            ' Nouveau_Site modally and then reloads the list.
            If ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1 Then
                Nouveau_Site.ShowDialog()
                Lister_Sites()
            Else
                ' Any other entry is looked up by title in site.xml; the separator normally
                ' matches no Site and so changes nothing.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "config" & "\" & "site.xml") = True Then
                    Dim structurereader2 As New Xml.XmlTextReader(Application.StartupPath & "\" & "config" & "\" & "site.xml")
                    structurereader2.XmlResolver = Nothing
                    Try
                    Do While (structurereader2.Read())
                        Select Case structurereader2.NodeType
                            Case Xml.XmlNodeType.Element
                                Select Case structurereader2.Name
                                    Case "Site"
                                        ' Every Site element whose title equals the selected text
                                        ' is applied, so with duplicate titles the last one in the
                                        ' file wins.
                                        If structurereader2.GetAttribute("title") = Me.ComboBox1.SelectedItem Then
                                            ' Copies the site's attributes into the shared
                                            ' Variables.Site_Actuel; an absent attribute gives
                                            ' Nothing.
                                            Variables.Site_Actuel.Titre = structurereader2.GetAttribute("title")
                                            Variables.Site_Actuel.Dossier = structurereader2.GetAttribute("path")
                                            Variables.Site_Actuel.Adresse = structurereader2.GetAttribute("adress")
                                            Variables.Site_Actuel.Hote = structurereader2.GetAttribute("host")
                                            Variables.Site_Actuel.NomUtilisateur = structurereader2.GetAttribute("user")
                                            Variables.Site_Actuel.Password = structurereader2.GetAttribute("pass")
                                            ' ExpTree2 is expanded to the site's folder, which in
                                            ' turn fills lv2 through AfterNodeSelect_2.
                                            Me.ExpTree2.ExpandANode(Variables.Site_Actuel.Dossier)
                                        End If
                                End Select
                        End Select
                    Loop
                    Finally
                    structurereader2.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
#End Region

End Class
