' Stand-in for CyvoLio.Explorer.CShItem of the outside library CyvoLio.Explorer (a shell item),
' which no registry serves: one folder or file of this machine's file system, or the
' "Poste de travail" item that holds the drives.
Imports System.IO

Namespace CyvoLio.Explorer

    Public Class CShItem
        Implements IComparable

        ''' <summary>
        ''' Display name and Path of the item holding the drives.
        ''' </summary>
        Public Shared ReadOnly strMyComputer As String = "Poste de travail"

        Private ReadOnly _Path As String

        Public Sub New(ByVal Chemin As String)
            _Path = Chemin
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return _Path
            End Get
        End Property

        Public ReadOnly Property IsFileSystem() As Boolean
            Get
                Return _Path <> strMyComputer
            End Get
        End Property

        Public ReadOnly Property IsDisk() As Boolean
            Get
                Return IsFileSystem AndAlso IO.Path.GetPathRoot(_Path) = _Path
            End Get
        End Property

        Public ReadOnly Property IsFolder() As Boolean
            Get
                Return Not IsFileSystem OrElse Directory.Exists(_Path)
            End Get
        End Property

        Public ReadOnly Property IsHidden() As Boolean
            Get
                Return IsFileSystem AndAlso Not IsDisk AndAlso (File.GetAttributes(_Path) And FileAttributes.Hidden) <> 0
            End Get
        End Property

        ''' <summary>
        ''' Size in bytes of a file; 0 for a folder.
        ''' </summary>
        Public ReadOnly Property Length() As Long
            Get
                If IsFileSystem AndAlso File.Exists(_Path) Then Return New FileInfo(_Path).Length
                Return 0
            End Get
        End Property

        Public ReadOnly Property TypeName() As String
            Get
                If Not IsFileSystem Then Return "Dossier système"
                If IsDisk Then Return "Disque local"
                If IsFolder Then Return "Dossier de fichiers"
                Dim Extension As String = IO.Path.GetExtension(_Path).TrimStart("."c).ToUpper()
                Return If(Extension = "", "Fichier", "Fichier " & Extension)
            End Get
        End Property

        ''' <summary>
        ''' Date.MinValue for the drives and "Poste de travail", which have none.
        ''' </summary>
        Public ReadOnly Property LastWriteTime() As Date
            Get
                If Not IsFileSystem OrElse IsDisk Then Return Date.MinValue
                Return File.GetLastWriteTime(_Path)
            End Get
        End Property

        ''' <summary>
        ''' The name with its extension, the last part of Path; a drive's root path for a drive.
        ''' </summary>
        Public Function GetFileName() As String
            If Not IsFileSystem OrElse IsDisk Then Return _Path
            Return IO.Path.GetFileName(_Path)
        End Function

        ''' <summary>
        ''' The sub-folders, hidden ones included, read from disk on each call; the drives for
        ''' "Poste de travail". A folder that cannot be read gives an empty list.
        ''' </summary>
        Public Function GetDirectories(ByVal doRefresh As Boolean) As ArrayList
            If Not IsFileSystem Then Return Elements(Directory.GetLogicalDrives())
            Return Elements(Lire(AddressOf Directory.GetDirectories))
        End Function

        Public Function GetFiles() As ArrayList
            If Not IsFileSystem Then Return New ArrayList
            Return Elements(Lire(AddressOf Directory.GetFiles))
        End Function

        ''' <summary>
        ''' Items sort by name, case ignored.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            Return String.Compare(GetFileName(), CType(obj, CShItem).GetFileName(), True)
        End Function

        Private Function Lire(ByVal Liste As Func(Of String, String())) As String()
            Try
                Return Liste(_Path)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return New String() {}
            End Try
        End Function

        Private Shared Function Elements(ByVal Chemins As String()) As ArrayList
            Dim Liste As New ArrayList
            For Each Chemin As String In Chemins
                Liste.Add(New CShItem(Chemin))
            Next
            Return Liste
        End Function
    End Class

End Namespace
