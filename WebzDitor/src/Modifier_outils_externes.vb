' Manages the list of external tools. Each tool is a file in the config\tools folder under the
' program's startup path, and the file name is the tool's name. On load and after a deletion, the
' list box is rebuilt from that folder's top-level files. Adding and editing are handed to the
' Nouveau_outil_externe and Modifier_un_outil_externe dialogs, and the edit dialog reads the
' current selection from this form's ListBox1. Whenever this form closes, Form1 reloads its
' external tools, and any exception in a handler is stored in Deboguer.Err and shown through the
' Deboguer dialog.
Imports System
Imports System.IO
Public Class Modifier_outils_externes
    Public Sub New()
        InitializeComponent()
        ' Runs on every close, whether from Button4 or the window's close box, so the main form's
        ' tools are reloaded either way.
        AddHandler Me.FormClosing, AddressOf Modifier_outils_externes_FormClosing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Nouveau_outil_externe.ShowDialog()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The edit dialog takes its tool name from this selection when it loads, so it opens
            ' only when an item is selected.
            If ListBox1.SelectedItem <> Nothing Then
                Modifier_un_outil_externe.ShowDialog()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If ListBox1.SelectedItem <> Nothing Then
                ' If the file is already gone, nothing is deleted but the list is still rebuilt
                ' below. The deletion skips the Recycle Bin, and a cancelled prompt is ignored
                ' rather than thrown.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\tools\" & ListBox1.SelectedItem) Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\config\tools\" & ListBox1.SelectedItem, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
                End If
            End If
            ' Rebuilding from disk, instead of removing one item, keeps the list matching the
            ' folder's actual contents.
            ListBox1.Items.Clear()
            Dim INT() As String = Nothing
            For Each files As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\config\tools\", FileIO.SearchOption.SearchTopLevelOnly)
                ' Keeps only the text after the last backslash (or slash, as Mono gives the path),
                ' e.g. "C:\App\config\tools\Bloc-notes" gives "Bloc-notes".
                INT = files.Split("\"c, "/"c)
                ListBox1.Items.Add(INT(INT.Length - 1))
            Next
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The tools added, edited or deleted here show in Tools › External tools once the dialog closes.
    ''' </summary>
    Private Sub Modifier_outils_externes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Try
            Form1.Charger_Outils_Externes()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Modifier_outils_externes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Class_Language.Modifier_outils_externes_Langue()
            ListBox1.Items.Clear()
            Dim INT() As String = Nothing
            ' A missing tools folder makes GetFiles throw, which ends in the Deboguer dialog with
            ' the list left empty.
            For Each files As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\config\tools\", FileIO.SearchOption.SearchTopLevelOnly)
                INT = files.Split("\"c, "/"c)
                ListBox1.Items.Add(INT(INT.Length - 1))
            Next
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
