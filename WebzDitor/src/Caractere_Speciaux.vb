Imports System.Windows.Forms
''' <summary>
''' Lists special characters, each beside its HTML entity; Button1 writes the chosen one's entity
''' into the active editor, Button2 closes.
''' </summary>
Public Class Caractere_Speciaux

    ' The entities offered, in the order of the list.
    Private Shared ReadOnly Entites As String() = {"&nbsp;", "&lt;", "&gt;", "&amp;", "&quot;", "&copy;", "&reg;", "&trade;",
        "&euro;", "&cent;", "&pound;", "&yen;", "&sect;", "&para;", "&deg;", "&plusmn;", "&times;", "&divide;", "&micro;",
        "&middot;", "&bull;", "&hellip;", "&ndash;", "&mdash;", "&laquo;", "&raquo;", "&lsquo;", "&rsquo;", "&ldquo;",
        "&rdquo;", "&iexcl;", "&iquest;", "&sup2;", "&sup3;", "&frac14;", "&frac12;", "&frac34;", "&agrave;", "&acirc;",
        "&auml;", "&ccedil;", "&egrave;", "&eacute;", "&ecirc;", "&euml;", "&icirc;", "&iuml;", "&ocirc;", "&ouml;",
        "&ugrave;", "&ucirc;", "&uuml;", "&yuml;", "&aelig;", "&oelig;", "&Agrave;", "&Acirc;", "&Ccedil;", "&Egrave;",
        "&Eacute;", "&Ecirc;", "&Euml;", "&Icirc;", "&Iuml;", "&Ocirc;", "&Ugrave;", "&Ucirc;", "&Uuml;", "&AElig;", "&OElig;"}

    ''' <summary>
    ''' Closes with Cancel and writes nothing, so the editor text stays as it was; any exception
    ''' goes to the Deboguer dialog instead of leaving the handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The list index picks the entity because the load handler adds one item per Entites entry in
    ''' the same order. The entity text such as "&amp;lt;" is written, not the decoded character, so
    ''' the page shows the symbol instead of starting markup.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Class_Insertion.Ecrire(Entites(ListBox1.SelectedIndex))
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Caractere_Speciaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Caractere_speciaux_Langue()
            ' Filled once; the first character stays chosen until the user picks another.
            If ListBox1.Items.Count = 0 Then
                For Each Entite As String In Entites
                    ' Each row shows the decoded character, three spaces and the entity itself, so
                    ' "&lt;" becomes "<   &lt;" and the row can be read both ways.
                    ListBox1.Items.Add(System.Net.WebUtility.HtmlDecode(Entite) & "   " & Entite)
                Next
                ' Selecting row 0 gives Button1 a valid index even when it is clicked straight
                ' away.
                ListBox1.SelectedIndex = 0
            End If
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub
End Class
