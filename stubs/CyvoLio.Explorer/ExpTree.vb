' Stand-in for the control CyvoLio.Explorer.ExpTree of the outside library CyvoLio.Explorer (a
' shell folder tree), which no registry serves: a TreeView of this machine's folders. Its root is
' the start folder (Desktop: the user's home), which holds its sub-folders and "Poste de travail"
' with the drives. Folders are read when their node is first opened.
Imports System.IO
Imports System.Windows.Forms

Namespace CyvoLio.Explorer

    Public Class ExpTree
        Inherits TreeView

        Public Enum StartDir
            Desktop
        End Enum

        ''' <summary>
        ''' Raised each time a folder is selected, by the user, ExpandANode or RefreshTree.
        ''' </summary>
        Public Event ExpTreeNodeSelected(ByVal SelPath As String, ByVal Item As CShItem)

        Private _StartUpDirectory As StartDir = StartDir.Desktop
        Private _ShowHiddenFolders As Boolean = True

        Public Property StartUpDirectory() As StartDir
            Get
                Return _StartUpDirectory
            End Get
            Set(ByVal value As StartDir)
                _StartUpDirectory = value
            End Set
        End Property

        Public Property ShowHiddenFolders() As Boolean
            Get
                Return _ShowHiddenFolders
            End Get
            Set(ByVal value As Boolean)
                _ShowHiddenFolders = value
            End Set
        End Property

        ''' <summary>
        ''' The item of the selected node, Nothing before the tree is shown.
        ''' </summary>
        Public ReadOnly Property SelectedItem() As CShItem
            Get
                If SelectedNode Is Nothing Then Return Nothing
                Return CType(SelectedNode.Tag, CShItem)
            End Get
        End Property

        ''' <summary>
        ''' Opens the tree down to the folder Item and selects it. False when it is not in the tree.
        ''' </summary>
        Public Function ExpandANode(ByVal Item As CShItem) As Boolean
            Return ExpandANode(Item.Path)
        End Function

        ''' <summary>
        ''' Opens the tree down to the folder at Chemin and selects it. False for Nothing, "" or a
        ''' folder that is not in the tree (missing, or hidden while ShowHiddenFolders is False).
        ''' </summary>
        Public Function ExpandANode(ByVal Chemin As String) As Boolean
            If String.IsNullOrEmpty(Chemin) Then Return False
            Preparer()
            Dim Noeud As TreeNode = Nothing
            If Chemin = CShItem.strMyComputer Then
                Noeud = Poste_de_Travail()
            Else
                Chemin = Path.GetFullPath(Chemin.Replace("\"c, Path.DirectorySeparatorChar))
                If Chemin.Length > Path.GetPathRoot(Chemin).Length Then Chemin = Chemin.TrimEnd(Path.DirectorySeparatorChar)
                ' From the start folder when it holds Chemin, else from the drive that does.
                Noeud = Nodes(0)
                If Not Contient(Noeud, Chemin) Then Noeud = Enfant(Poste_de_Travail(), Chemin)
                Do While Noeud IsNot Nothing AndAlso String.Compare(Element(Noeud).Path, Chemin, True) <> 0
                    Noeud = Enfant(Noeud, Chemin)
                Loop
            End If
            If Noeud Is Nothing Then Return False
            Noeud.Expand()
            Noeud.EnsureVisible()
            Selectionner(Noeud)
            Return True
        End Function

        ''' <summary>
        ''' Reads the tree again from disk and selects the same folder again (the start folder if it
        ''' is gone), which raises ExpTreeNodeSelected.
        ''' </summary>
        Public Sub RefreshTree(Optional ByVal rootCSI As CShItem = Nothing)
            Dim Chemin As String = If(SelectedItem Is Nothing, Nothing, SelectedItem.Path)
            BeginUpdate()
            Nodes.Clear()
            Preparer()
            EndUpdate()
            If Not ExpandANode(Chemin) Then Selectionner(Nodes(0))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Nodes.Count = 0 Then
                Preparer()
                Selectionner(Nodes(0))
            End If
        End Sub

        Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
            Remplir(e.Node)
            MyBase.OnBeforeExpand(e)
        End Sub

        Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If e.Node IsNot Nothing Then RaiseEvent ExpTreeNodeSelected(Element(e.Node).Path, Element(e.Node))
        End Sub

        ''' <summary>
        ''' Builds the root (the start folder) with "Poste de travail" after its sub-folders.
        ''' </summary>
        Private Sub Preparer()
            If Nodes.Count > 0 Then Exit Sub
            Dim Racine As TreeNode = Nouveau_Noeud(New CShItem(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)))
            Nodes.Add(Racine)
            Remplir(Racine)
            Racine.Nodes.Add(Nouveau_Noeud(New CShItem(CShItem.strMyComputer)))
            Racine.Expand()
        End Sub

        ''' <summary>
        ''' A node for Item; a folder holding shown sub-folders gets an empty child (Tag Nothing)
        ''' until it is opened, so that it can be expanded.
        ''' </summary>
        Private Function Nouveau_Noeud(ByVal Item As CShItem) As TreeNode
            Dim Noeud As New TreeNode(Item.GetFileName())
            Noeud.Tag = Item
            If Sous_Dossiers(Item).Count > 0 Then Noeud.Nodes.Add(New TreeNode())
            Return Noeud
        End Function

        Private Sub Remplir(ByVal Noeud As TreeNode)
            If Noeud.Nodes.Count <> 1 OrElse Noeud.Nodes(0).Tag IsNot Nothing Then Exit Sub
            Noeud.Nodes.Clear()
            For Each Dossier As CShItem In Sous_Dossiers(Element(Noeud))
                Noeud.Nodes.Add(Nouveau_Noeud(Dossier))
            Next
        End Sub

        Private Function Sous_Dossiers(ByVal Item As CShItem) As ArrayList
            Dim Dossiers As ArrayList = Item.GetDirectories(True)
            If Not ShowHiddenFolders Then
                For i As Integer = Dossiers.Count - 1 To 0 Step -1
                    If CType(Dossiers(i), CShItem).IsHidden Then Dossiers.RemoveAt(i)
                Next
            End If
            Dossiers.Sort()
            Return Dossiers
        End Function

        Private Function Poste_de_Travail() As TreeNode
            Return Nodes(0).Nodes(Nodes(0).Nodes.Count - 1)
        End Function

        ''' <summary>
        ''' The child of Noeud (opened first) that is Chemin or holds it, or Nothing.
        ''' </summary>
        Private Function Enfant(ByVal Noeud As TreeNode, ByVal Chemin As String) As TreeNode
            Remplir(Noeud)
            For Each Suivant As TreeNode In Noeud.Nodes
                If Element(Suivant).IsFileSystem AndAlso Contient(Suivant, Chemin) Then Return Suivant
            Next
            Return Nothing
        End Function

        Private Shared Function Contient(ByVal Noeud As TreeNode, ByVal Chemin As String) As Boolean
            Dim Dossier As String = Element(Noeud).Path
            If Not Dossier.EndsWith(Path.DirectorySeparatorChar.ToString()) Then Dossier &= Path.DirectorySeparatorChar
            Return String.Compare(Element(Noeud).Path, Chemin, True) = 0 OrElse Chemin.StartsWith(Dossier, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function Element(ByVal Noeud As TreeNode) As CShItem
            Return CType(Noeud.Tag, CShItem)
        End Function

        ''' <summary>
        ''' Selecting the node already selected raises ExpTreeNodeSelected all the same.
        ''' </summary>
        Private Sub Selectionner(ByVal Noeud As TreeNode)
            If SelectedNode Is Noeud Then
                RaiseEvent ExpTreeNodeSelected(Element(Noeud).Path, Element(Noeud))
            Else
                SelectedNode = Noeud
            End If
        End Sub
    End Class

End Namespace
