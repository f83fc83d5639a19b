Namespace My

    ''' <summary>
    ''' My.Computer.FileSystem of WebzDitor. Mono's DeleteFile(file, UIOption, RecycleOption) deletes
    ''' the path as a folder and throws DirectoryNotFoundException; undo, redo and file deletion
    ''' call it. Every other member is the runtime's own (Microsoft.VisualBasic.FileIO.FileSystem).
    ''' </summary>
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New Systeme_Fichier
    End Class

    Friend Class Systeme_Fichier
        Inherits Microsoft.VisualBasic.FileIO.FileSystem

        ''' <summary>Deletes one file, as the four-argument overload does when nothing is cancelled.</summary>
        Public Overloads Shared Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            DeleteFile(file, showUI, recycle, FileIO.UICancelOption.ThrowException)
        End Sub
    End Class

End Namespace
