Imports System.IO
Imports System.Text.RegularExpressions
Imports CyvoLio.WebSystem

''' <summary>
''' Error list panel for the active HTML, PHP or JSP document. It reads the document's own text
''' and the files it names relative to its folder: tabPage1 validates (tags left open, files not
''' found) and cleans it, tabPage2 lists the files the page loads with their sizes, tabPage3
''' estimates the loading time from those sizes, tabPage4 lists the dead links. Nothing is
''' fetched from the web: an http address is neither counted nor checked.
''' </summary>
Public Class box_Validation

    Private Sub FloatingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FloatingToolStripMenuItem.Click
        Me.DockState = WeifenLuo.WinFormsUI.DockState.Float
    End Sub

    Private Sub DockableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockableToolStripMenuItem.Click
        ' ShowHint is DockBottom, so this always re-docks at the bottom.
        Me.DockState = Me.ShowHint
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub AutoHideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideToolStripMenuItem.Click
        ' Only the four docked sides have an auto-hide counterpart.
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.DockBottom
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockLeft
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockRight
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockRightAutoHide
            Case WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockState = WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
        End Select
    End Sub

    Private Sub frmSolution_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DockStateChanged
        ' Every item in ContextMenuDock must be a ToolStripMenuItem for this loop's cast.
        For Each menuItem As ToolStripMenuItem In Me.ContextMenuDock.Items
            menuItem.Checked = False
        Next
        Select Case Me.DockState
            Case WeifenLuo.WinFormsUI.DockState.Float
                Me.FloatingToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide, WeifenLuo.WinFormsUI.DockState.DockRightAutoHide, WeifenLuo.WinFormsUI.DockState.DockBottomAutoHide, WeifenLuo.WinFormsUI.DockState.DockTopAutoHide
                Me.AutoHideToolStripMenuItem.Checked = True
            Case WeifenLuo.WinFormsUI.DockState.DockLeft, WeifenLuo.WinFormsUI.DockState.DockBottom, WeifenLuo.WinFormsUI.DockState.DockRight, WeifenLuo.WinFormsUI.DockState.DockTop
                Me.DockableToolStripMenuItem.Checked = True
        End Select
    End Sub

    Private Sub frmSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Box_Validateur_Langue()
            Class_Language.Box_Validation_Apercu_Fichier_Langue()
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Validates the document: each tag opened and never closed (LANGUAGEs.Val19), then each file
    ''' the page loads that is not on disk (Val20), or Val18 when there is none.
    ''' </summary>
    Public Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            Me.ListView1.Items.Clear()
            Dim Dossier As String = Nothing, Nom As String = Nothing
            Dim Editeur As CyvoLio.Windows.Forms.CodeEditorControl = Editeur_Actif(Dossier, Nom)
            If Editeur Is Nothing Then Exit Sub
            Dim Texte As String = Editeur.Document.Text
            Dim Balises As List(Of Match) = Lire_Balises(Texte)

            For Each Balise As Match In Balises_Non_Fermees(Balises)
                Ajouter(Me.ListView1, CStr(Me.ListView1.Items.Count + 1), CStr(Ligne(Texte, Balise.Index)), LANGUAGEs.Val19, "<" & Balise.Groups(2).Value & ">")
            Next
            For Each Reference As String() In Lire_References(Texte, Balises)
                If Est_Charge(Reference) Then
                    Dim Chemin As String = Chemin_Local(Dossier, Reference(2))
                    If Chemin IsNot Nothing AndAlso Not File.Exists(Chemin) Then
                        Ajouter(Me.ListView1, CStr(Me.ListView1.Items.Count + 1), Reference(3), LANGUAGEs.Val20, Reference(2))
                    End If
                End If
            Next
            If Me.ListView1.Items.Count = 0 Then
                Ajouter(Me.ListView1, "", "", LANGUAGEs.Val18, "")
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Cleans the document: spaces and tabs at line ends, and empty text-style tags with no
    ''' attribute such as "&lt;b&gt;&lt;/b&gt;" or "&lt;span&gt;&lt;/span&gt;" (again while one is
    ''' left, so "&lt;b&gt;&lt;i&gt;&lt;/i&gt;&lt;/b&gt;" goes too). The text is replaced only when
    ''' something changed, which makes it an undo step of the editor.
    ''' </summary>
    Public Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Me.ListView1.Items.Clear()
            Dim Editeur As CyvoLio.Windows.Forms.CodeEditorControl = Editeur_Actif(Nothing, Nothing)
            If Editeur Is Nothing Then Exit Sub
            Dim Lignes() As String = Editeur.Document.Lines
            For i As Integer = 0 To Lignes.Length - 1
                Lignes(i) = Lignes(i).TrimEnd(" "c, ControlChars.Tab)
            Next
            Dim Texte As String = String.Join(Environment.NewLine, Lignes)
            Dim Vide As New Regex("<(b|i|u|s|em|strong|span|font|small|big|sub|sup)></\1>", RegexOptions.IgnoreCase)
            Do While Vide.IsMatch(Texte)
                Texte = Vide.Replace(Texte, "")
            Loop
            If Texte <> Editeur.Document.Text Then
                Editeur.Document.Text = Texte
            End If
            Ajouter(Me.ListView1, "", "", LANGUAGEs.Val21, "")
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the document (the size of its text) and each file it loads with its size, or Val20
    ''' for a file not found. An item's Tag holds the file's path for the preview.
    ''' </summary>
    Public Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            Me.ListView2.Items.Clear()
            Me.Box_Validation_Apercu_Fichier1.Afficher("", "", Nothing)
            Dim Dossier As String = Nothing, Nom As String = Nothing
            Dim Editeur As CyvoLio.Windows.Forms.CodeEditorControl = Editeur_Actif(Dossier, Nom)
            If Editeur Is Nothing Then Exit Sub
            Ajouter(Me.ListView2, Nom, Taille(System.Text.Encoding.UTF8.GetByteCount(Editeur.Document.Text)))
            For Each Fichier As String() In Fichiers_Charges(Editeur.Document.Text, Dossier)
                If File.Exists(Fichier(0)) Then
                    Ajouter(Me.ListView2, Fichier(1), Taille(New FileInfo(Fichier(0)).Length)).Tag = Fichier(0)
                Else
                    Ajouter(Me.ListView2, Fichier(1), LANGUAGEs.Val20)
                End If
            Next
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Estimates the loading time of the page, its text and the files it loads that exist, at a
    ''' few connection speeds: 56 Kbit/s takes 1 second for 7000 bytes.
    ''' </summary>
    Public Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            Me.ListView4.Items.Clear()
            Dim Dossier As String = Nothing, Nom As String = Nothing
            Dim Editeur As CyvoLio.Windows.Forms.CodeEditorControl = Editeur_Actif(Dossier, Nom)
            If Editeur Is Nothing Then Exit Sub
            Dim Total As Long = System.Text.Encoding.UTF8.GetByteCount(Editeur.Document.Text)
            For Each Fichier As String() In Fichiers_Charges(Editeur.Document.Text, Dossier)
                If File.Exists(Fichier(0)) Then Total += New FileInfo(Fichier(0)).Length
            Next
            If LANGUAGEs.Val22 IsNot Nothing Then Me.ListView4.Columns(1).Text = LANGUAGEs.Val22
            For Each Debit As Integer In New Integer() {56, 512, 1024, 8192}
                Ajouter(Me.ListView4, If(Debit < 1024, Debit & " Kbit/s", Debit \ 1024 & " Mbit/s"), Format(Total * 8 / (Debit * 1000), "0.00") & " " & LANGUAGEs.Val23)
            Next
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Lists each link (href of a and area) to a file of this machine that does not exist, with
    ''' its line and Val24, or Val18 when there is none. Anchors in the page, web and mail
    ''' addresses are not checked.
    ''' </summary>
    Public Sub LiensMortsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiensMortsToolStripMenuItem.Click, ToolStripSplitButton4.ButtonClick
        Try
            Me.ListView3.Items.Clear()
            Dim Dossier As String = Nothing, Nom As String = Nothing
            Dim Editeur As CyvoLio.Windows.Forms.CodeEditorControl = Editeur_Actif(Dossier, Nom)
            If Editeur Is Nothing Then Exit Sub
            Dim Texte As String = Editeur.Document.Text
            For Each Reference As String() In Lire_References(Texte, Lire_Balises(Texte))
                If Reference(1) = "href" AndAlso (Reference(0) = "a" OrElse Reference(0) = "area") Then
                    Dim Chemin As String = Chemin_Local(Dossier, Reference(2))
                    If Chemin IsNot Nothing AndAlso Not File.Exists(Chemin) AndAlso Not Directory.Exists(Chemin) Then
                        Ajouter(Me.ListView3, Reference(2), Reference(3), LANGUAGEs.Val24)
                    End If
                End If
            Next
            If Me.ListView3.Items.Count = 0 Then
                Ajouter(Me.ListView3, LANGUAGEs.Val18, "", "")
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        Try
            If Me.ListView2.SelectedItems.Count > 0 Then
                Me.Box_Validation_Apercu_Fichier1.Afficher(Me.ListView2.SelectedItems(0).Text, Me.ListView2.SelectedItems(0).SubItems(1).Text, Me.ListView2.SelectedItems(0).Tag)
            Else
                Me.Box_Validation_Apercu_Fichier1.Afficher("", "", Nothing)
            End If
        Catch ex As Exception : Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The editor of the active HTML, PHP or JSP document with its folder and file name, or
    ''' Nothing when another kind of document, or none, is active.
    ''' </summary>
    Private Function Editeur_Actif(ByRef Dossier As String, ByRef Nom As String) As CyvoLio.Windows.Forms.CodeEditorControl
        ' The HTML, PHP and JSP editors share doc_Editeur_Balise.
        Dim Editeur As doc_Editeur_Balise = TryCast(Form1.ActiveMdiChild, doc_Editeur_Balise)
        If Editeur Is Nothing Then Return Nothing
        Dossier = Editeur.DossierFichier
        Nom = Editeur.NomFichier
        Return Editeur.CodeEditorControl1
    End Function

    Private Shared Function Ajouter(ByVal Liste As ListView, ByVal ParamArray Textes() As String) As ListViewItem
        Dim Item As New ListViewItem(Textes)
        Liste.Items.Add(Item)
        Return Item
    End Function

    ''' <summary>
    ''' A tag, a comment, or a PHP or JSP block; groups 1, 2 and 3 of a tag are its "/" when it
    ''' closes, its name and its attributes. Quoted values may hold "&gt;".
    ''' </summary>
    Private Shared ReadOnly Balise_Regex As New Regex("<!--.*?-->|<\?.*?\?>|<%.*?%>|<(/?)([a-zA-Z][a-zA-Z0-9]*)((?:[^<>""']|""[^""]*""|'[^']*')*)>", RegexOptions.Singleline)

    ''' <summary>
    ''' The elements that have no closing tag.
    ''' </summary>
    Private Shared ReadOnly Balises_Vides() As String = {"area", "base", "basefont", "br", "col", "embed", "frame", "hr", "img", "input", "isindex", "link", "meta", "param", "source", "wbr"}

    ''' <summary>
    ''' The tags of the text in order, without comments, PHP or JSP blocks and what a script or
    ''' style element holds.
    ''' </summary>
    Private Shared Function Lire_Balises(ByVal Texte As String) As List(Of Match)
        Dim Balises As New List(Of Match)
        Dim Balise As Match = Balise_Regex.Match(Texte)
        Do While Balise.Success
            If Balise.Groups(2).Success Then
                Balises.Add(Balise)
                Dim Nom As String = Balise.Groups(2).Value.ToLower
                If Balise.Groups(1).Value = "" AndAlso (Nom = "script" OrElse Nom = "style") AndAlso Not Balise.Groups(3).Value.EndsWith("/") Then
                    Dim Fin As Integer = Texte.IndexOf("</" & Nom, Balise.Index + Balise.Length, StringComparison.OrdinalIgnoreCase)
                    If Fin <> -1 Then
                        Balise = Balise_Regex.Match(Texte, Fin)
                        Continue Do
                    End If
                End If
            End If
            Balise = Balise.NextMatch()
        Loop
        Return Balises
    End Function

    ''' <summary>
    ''' The opening tags never closed, in text order. A closing tag closes the last open tag of
    ''' its name and leaves open those opened after it ("&lt;b&gt;&lt;i&gt;&lt;/b&gt;" leaves
    ''' "i"); one with no open tag of its name is ignored.
    ''' </summary>
    Private Shared Function Balises_Non_Fermees(ByVal Balises As List(Of Match)) As List(Of Match)
        Dim Ouvertes As New List(Of Match)
        Dim Non_Fermees As New List(Of Match)
        For Each Balise As Match In Balises
            Dim Nom As String = Balise.Groups(2).Value.ToLower
            If Balise.Groups(1).Value = "/" Then
                For i As Integer = Ouvertes.Count - 1 To 0 Step -1
                    If Ouvertes(i).Groups(2).Value.ToLower = Nom Then
                        Non_Fermees.AddRange(Ouvertes.GetRange(i + 1, Ouvertes.Count - i - 1))
                        Ouvertes.RemoveRange(i, Ouvertes.Count - i)
                        Exit For
                    End If
                Next
            ElseIf Array.IndexOf(Balises_Vides, Nom) = -1 AndAlso Not Balise.Groups(3).Value.EndsWith("/") Then
                Ouvertes.Add(Balise)
            End If
        Next
        Non_Fermees.AddRange(Ouvertes)
        Non_Fermees.Sort(Function(a As Match, b As Match) a.Index.CompareTo(b.Index))
        Return Non_Fermees
    End Function

    ''' <summary>
    ''' Each src, background and href attribute of the opening tags, as {tag name, attribute,
    ''' value, line}, read with HTML_PHP_Lecture.Lire_Attribut (quoted values).
    ''' </summary>
    Private Shared Function Lire_References(ByVal Texte As String, ByVal Balises As List(Of Match)) As List(Of String())
        Dim References As New List(Of String())
        For Each Balise As Match In Balises
            If Balise.Groups(1).Value = "" Then
                For Each Attribut As String In New String() {"src", "background", "href"}
                    Dim Lu As String = HTML_PHP_Lecture.Lire_Attribut(Balise.Value, Attribut)
                    If Lu IsNot Nothing Then
                        References.Add(New String() {Balise.Groups(2).Value.ToLower, Attribut, Lu.Substring(Attribut.Length + 5), CStr(Ligne(Texte, Balise.Index))})
                    End If
                Next
            End If
        Next
        Return References
    End Function

    ''' <summary>
    ''' True for a file the page loads with it: a src or background, or the href of a link tag
    ''' (a style sheet).
    ''' </summary>
    Private Shared Function Est_Charge(ByVal Reference As String()) As Boolean
        Return Reference(1) <> "href" OrElse Reference(0) = "link"
    End Function

    ''' <summary>
    ''' {path, value} for each distinct file of this machine that the page loads.
    ''' </summary>
    Private Shared Function Fichiers_Charges(ByVal Texte As String, ByVal Dossier As String) As List(Of String())
        Dim Fichiers As New List(Of String())
        For Each Reference As String() In Lire_References(Texte, Lire_Balises(Texte))
            If Est_Charge(Reference) Then
                Dim Chemin As String = Chemin_Local(Dossier, Reference(2))
                If Chemin IsNot Nothing AndAlso Not Fichiers.Exists(Function(f As String()) f(0) = Chemin) Then
                    Fichiers.Add(New String() {Chemin, Reference(2)})
                End If
            End If
        Next
        Return Fichiers
    End Function

    ''' <summary>
    ''' The path on this machine that an address names: relative to the document's folder (with
    ''' "/" first, to the current site's folder), without its "?query" and "#anchor"; the path of
    ''' a file: address. Nothing for an anchor in the page, an address with another scheme
    ''' (http:, mailto:, javascript:...), a value written by PHP or JSP code, and a relative address
    ''' in a page never saved (no folder), which has no local files.
    ''' </summary>
    Private Shared Function Chemin_Local(ByVal Dossier As String, ByVal Valeur As String) As String
        Dim Adresse As String = Valeur.Trim
        If Adresse = "" OrElse Adresse.StartsWith("#") OrElse Adresse.Contains("<") OrElse Adresse.Contains("$") Then Return Nothing
        If Adresse.ToLower.StartsWith("file:") Then Return New Uri(Adresse).LocalPath
        If Regex.IsMatch(Adresse, "^[a-zA-Z][a-zA-Z0-9+.-]+:") Then Return Nothing
        If Adresse.IndexOf("#") <> -1 Then Adresse = Adresse.Substring(0, Adresse.IndexOf("#"))
        If Adresse.IndexOf("?") <> -1 Then Adresse = Adresse.Substring(0, Adresse.IndexOf("?"))
        If Adresse = "" Then Return Nothing
        Adresse = Uri.UnescapeDataString(Adresse)
        If Path.IsPathRooted(Adresse) AndAlso Not Adresse.StartsWith("/") Then Return Adresse
        If Adresse.StartsWith("/") Then
            If Variables.Site_Actuel.Dossier <> "" Then Dossier = Variables.Site_Actuel.Dossier
            Adresse = Adresse.TrimStart("/"c)
        End If
        If Dossier = "" Then Return Nothing
        Return Path.Combine(Dossier, Adresse)
    End Function

    Private Shared Function Ligne(ByVal Texte As String, ByVal Position As Integer) As Integer
        Dim Numero As Integer = 1
        For i As Integer = 0 To Position - 1
            If Texte.Chars(i) = vbLf Then Numero += 1
        Next
        Return Numero
    End Function

    Private Shared Function Taille(ByVal Octets As Long) As String
        If Octets < 1024 Then Return Octets & " octets"
        Return Format(Octets / 1024, "0.0") & " Ko"
    End Function
End Class
