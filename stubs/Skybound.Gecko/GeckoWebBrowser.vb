' Stand-in for the browser control Skybound.Gecko.GeckoWebBrowser of the outside library
' Skybound.Gecko (GeckoFX with a XULRunner runtime), which cannot be had here. It renders nothing:
' it shows a page in a plain form, its text in a read-only text box, and takes DocumentTitle from
' the page's <title>. Nothing is fetched from the network: an http: address is shown as such.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Skybound.Gecko

    Public Class GeckoWebBrowser
        Inherits UserControl

        Private ReadOnly Page As New TextBox
        Private _DocumentTitle As String = ""
        Private _Can_Show_ContextMenu As Boolean = True

        ''' <summary>
        ''' Raised at the end of each Navigate, once the page is shown and DocumentTitle is set.
        ''' </summary>
        Public Event DocumentCompleted As EventHandler

        Public Sub New()
            Page.Multiline = True
            Page.ReadOnly = True
            Page.HideSelection = False
            Page.ScrollBars = ScrollBars.Vertical
            Page.BackColor = Drawing.SystemColors.Window
            Page.Dock = DockStyle.Fill
            Controls.Add(Page)
        End Sub

        ''' <summary>
        ''' The text of the shown page's &lt;title&gt;, or "" when it has none.
        ''' </summary>
        Public ReadOnly Property DocumentTitle() As String
            Get
                Return _DocumentTitle
            End Get
        End Property

        ''' <summary>
        ''' False takes the text box's own menu (copy, select all...) off the page.
        ''' </summary>
        Public Property Can_Show_ContextMenu() As Boolean
            Get
                Return _Can_Show_ContextMenu
            End Get
            Set(ByVal value As Boolean)
                _Can_Show_ContextMenu = value
                If Not value Then Page.ContextMenu = Nothing
            End Set
        End Property

        ''' <summary>
        ''' Shows the page at Adresse: "" gives a blank page; a file: address (backslashes allowed)
        ''' is read at once, so the file may be deleted as soon as this returns; any other address,
        ''' or a missing file, is shown as the address itself.
        ''' </summary>
        Public Sub Navigate(ByVal Adresse As String)
            Dim Contenu As String = ""
            If Adresse Is Nothing Then Adresse = ""
            If Adresse.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then
                ' "file:///C:\site\a.html" gives "C:\site\a.html", "file:////tmp/a.html" "//tmp/a.html".
                Dim Chemin As String = Adresse.Substring(5)
                If Chemin.StartsWith("//") Then Chemin = Chemin.Substring(2)
                If Regex.IsMatch(Chemin, "^/[A-Za-z]:") Then Chemin = Chemin.Substring(1)
                Chemin = Chemin.Replace("\"c, Path.DirectorySeparatorChar)
                If Not File.Exists(Chemin) Then Chemin = Uri.UnescapeDataString(Chemin)
                Contenu = If(File.Exists(Chemin), File.ReadAllText(Chemin), Adresse)
            ElseIf Adresse <> "" Then
                Contenu = Adresse
            End If

            Dim Titre As Match = Regex.Match(Contenu, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            _DocumentTitle = If(Titre.Success, WebUtility.HtmlDecode(Titre.Groups(1).Value).Trim(), "")
            Page.Text = Texte_Page(Contenu)
            Page.Select(0, 0)
            RaiseEvent DocumentCompleted(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Copies the selected text of the page; False when nothing is selected.
        ''' </summary>
        Public Function CopySelection() As Boolean
            If Page.SelectionLength = 0 Then Return False
            Page.Copy()
            Return True
        End Function

        Public Sub SelectAll()
            Page.SelectAll()
        End Sub

        ''' <summary>
        ''' The page as plain text: head, scripts, styles and comments are dropped, tags that end a
        ''' line (br, p, div, h1-h6, li, tr) become line ends, other tags go and entities are decoded.
        ''' </summary>
        Private Shared Function Texte_Page(ByVal HTML As String) As String
            Dim Texte As String = Regex.Replace(HTML, "<!--.*?-->|<(head|script|style)\b.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Texte = Regex.Replace(Texte, "\s+", " ")
            Texte = Regex.Replace(Texte, "\s*<(br|/?p|/?div|/h\d|/li|/tr)\b[^>]*>\s*", vbCrLf, RegexOptions.IgnoreCase)
            Texte = Regex.Replace(Texte, "<[^>]*>", "")
            Texte = Regex.Replace(Texte, "(\r\n)+", vbCrLf)
            Return WebUtility.HtmlDecode(Texte).Trim()
        End Function
    End Class

End Namespace
