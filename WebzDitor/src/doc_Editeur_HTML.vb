Imports CyvoLio.XLTab.UI.Controls

''' <summary>
''' Document window for one HTML page, with a code tab and a preview tab showing the current text.
''' </summary>
Public Class doc_Editeur_HTML

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "HTML"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "html.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_HTML_Langue(Me)
    End Sub
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.HTML_4Edit, Option_WebzDitor.HTML_Line, Option_WebzDitor.HTML_NumberLine, Option_WebzDitor.HTML_Police, _
                          Option_WebzDitor.HTML_PoliceSize, Option_WebzDitor.HTML_Space, Option_WebzDitor.HTML_Sur)
    End Sub
    Protected Overrides Function Intellisense() As Boolean
        Return Option_WebzDitor.HTML_IntellisenseIn
    End Function
    Protected Overrides Function Intellisense_Attribut() As Boolean
        Return Option_WebzDitor.HTML_IntellisenseOut
    End Function
    Protected Overrides Function Taille_Tabulation() As String
        Return Option_WebzDitor.HTML_Tabulation
    End Function
    ''' <summary>
    ''' TabChanging runs before the switch. Leaving tabPage1 rebuilds the preview from the current
    ''' text; leaving the preview blanks it.
    ''' </summary>
    Private Sub TabControl1_TabChanging(ByVal sender As Object, ByVal tcea As TabChangingEventArgs) Handles YaTabControl1.TabChanging
        Try
            If FinishLoad = True Then
                If YaTabControl1.SelectedTab Is Me.tabPage1 Then
                    Actualiser_Apercu()
                Else
                    Me.GeckoWebBrowser1.Navigate("")
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The text is written next to the page and named after it ("C:\site\page.html temp.html"), so
    ''' its relative links and images resolve, shown, then deleted.
    ''' </summary>
    Public Sub Actualiser_Apercu()
        Try
            If FinishLoad = True Then
                Me.GeckoWebBrowser1.Navigate("")
                My.Computer.FileSystem.WriteAllText(DossierFichier & "\" & NomFichier & " temp.html", Me.CodeEditorControl1.Document.Text, False)
                Application.DoEvents()
                Me.GeckoWebBrowser1.Can_Show_ContextMenu = False
                Me.GeckoWebBrowser1.Navigate("file:///" & DossierFichier & "\" & NomFichier & " temp.html")
                Application.DoEvents()
                If System.IO.File.Exists(DossierFichier & "\" & NomFichier & " temp.html") Then
                    My.Computer.FileSystem.DeleteFile(DossierFichier & "\" & NomFichier & " temp.html")
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' On the preview tab, text goes to the end of the document and the preview is rebuilt.
    ''' On the code tab, it goes at the caret.
    ''' </summary>
    Public Overrides Sub Ecrire(ByVal txt As String)
        Try
            If YaTabControl1.SelectedTab Is tabPage2 Then
                Me.CodeEditorControl1.Caret.MoveAbsoluteEnd(False)
                MyBase.Ecrire(txt)
                Actualiser_Apercu()
            Else
                MyBase.Ecrire(txt)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Protected Overrides Sub Copier_Apercu()
        Me.GeckoWebBrowser1.CopySelection()
    End Sub
    Protected Overrides Sub SelectionnerTout_Apercu()
        Me.GeckoWebBrowser1.SelectAll()
    End Sub

End Class
