' Stand-in for CyvoLio.Explorer.SystemImageListManager of the outside library CyvoLio.Explorer
' (the shell's system image lists), which no registry serves. There are no system icons here:
' each list holds one blank placeholder icon, which every item gets.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CyvoLio.Explorer

    Public NotInheritable Class SystemImageListManager

        Private Shared ReadOnly Petites_Icones As ImageList = Liste(16)
        Private Shared ReadOnly Grandes_Icones As ImageList = Liste(32)

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The index of Item's icon in the lists given by SetListViewImageList: the blank icon, 0.
        ''' </summary>
        Public Shared Function GetIconIndex(ByVal Item As CShItem, ByVal GetOpenIcon As Boolean, ByVal GetSelectedIcon As Boolean) As Integer
            Return 0
        End Function

        ''' <summary>
        ''' Gives lv the large (32x32) or the small (16x16) icon list.
        ''' </summary>
        Public Shared Sub SetListViewImageList(ByVal lv As ListView, ByVal forLargeIcons As Boolean, ByVal forceLoadFromDisk As Boolean)
            If forLargeIcons Then
                lv.LargeImageList = Grandes_Icones
            Else
                lv.SmallImageList = Petites_Icones
            End If
        End Sub

        Private Shared Function Liste(ByVal Taille As Integer) As ImageList
            Dim Icones As New ImageList
            Icones.ImageSize = New Size(Taille, Taille)
            Icones.ColorDepth = ColorDepth.Depth32Bit
            Icones.Images.Add(New Bitmap(Taille, Taille))
            Return Icones
        End Function
    End Class

End Namespace
