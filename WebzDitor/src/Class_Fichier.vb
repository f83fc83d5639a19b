''' <summary>
''' Shared helpers that take the file name out of a path and turn a picked file into a path relative
''' to the project.
''' </summary>
Public Class Class_Fichier

#Region "RECUPERER SEULEMENT LE NOM DU FICHIER SANS EXTENSION"
    Public Shared Function Recuperer_Nom_Fichier(Optional ByVal Valeur_Actuel As String = "") As String
        Try
            ' Returns the text after the last backslash, or slash as Mono gives paths, extension
            ' included; a path with neither comes back whole.
            Dim Valeur As String() = Split(Replace(Valeur_Actuel, "/", "\"), "\")
            Return Valeur(Valeur.Length - 1)
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        ' Reached only after an error has been shown in the debug dialog.
        Return Nothing
    End Function
#End Region

#Region "OUVRIR UN FICHIER DEPUIS UNE BOITE DE DIALOGUE"
    ''' <summary>
    ''' Un control de dialogue doit être désigné en paramètre
    ''' </summary>
    ''' <param name="Ctrl"></param>
    ''' <returns>Retourne le chemin du ficheir selectionné [ouvert]</returns>
    ''' <remarks></remarks>
    Public Shared Function Ouvrir_Fichier(ByVal Ctrl As OpenFileDialog, Optional ByVal FileName_Complete As String = "", Optional ByVal FileName_Path As String = "") As String
        ' Returns "CANCEL!" on cancel, Nothing on error, otherwise a relative path, a bare file
        ' name or the full path.
        Try
            If Ctrl.ShowDialog = DialogResult.OK Then
                Dim Resulat As String = Nothing

                'Separation du chemin
                ' At "\", or at "/" as the dialog gives the path under Mono.
                Dim Chm As String() = Ctrl.FileName.Split("\"c, "/"c)
                Dim Chm_Sup As String() = FileName_Complete.Split("\"c, "/"c)

                If Chm.Length - 1 >= Chm_Sup.Length - 1 Then
                    For i = 0 To Chm.Length - 1

                        ' Grows the shorter array by one on each pass, so index i always exists;
                        ' the added slots hold Nothing.
                        If Chm_Sup.Length > i Then Array.Resize(Chm_Sup, Chm_Sup.Length + 1)

                        ' Keeps every segment from the first one that differs at the same position.
                        ' "C:\Site\index.html" against "C:\Site\img\a.png" gives "\img\a.png".
                        If Chm(i) <> Chm_Sup(i) OrElse Resulat <> Nothing Then
                            Resulat += "\" + Chm(i)
                        Else
                            Resulat += ""
                        End If

                    Next
                Else
                    For i = 0 To Chm_Sup.Length - 1

                        If Chm.Length > i Then Array.Resize(Chm, Chm.Length + 1)

                        If Chm_Sup(i) <> Chm(i) Then
                            Resulat += "\" + Chm(i)
                        Else
                            Resulat += ""
                        End If

                    Next
                End If

                ' Nothing and an empty string both count as no project folder here.
                If FileName_Path <> Nothing Then

                    'VERIFICATION SI LE FICHIER EXISTE DANS LE DOSSIER
                    '******************************************************************************************************************************
                    If My.Computer.FileSystem.FileExists(FileName_Path + Resulat) = False Then

                        'MESSAGE SI L'ELEMENT DOIT ETRE COPIER OU PAS
                        '******************************************************************************************************************************
                        If MsgBox(LANGUAGEs.Val35 + " " + Ctrl.FileName + " " + LANGUAGEs.Val36, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            'COPIER ELEMENT DANS LE DOSSIER
                            '******************************************************************************************************************************
                            My.Computer.FileSystem.CopyFile(Ctrl.FileName, FileName_Path + "\" + Ctrl.SafeFileName, True)

                            'ON RENVOIE LE NOM DU FICHIER SUIVI DE SON EXTENSION
                            '******************************************************************************************************************************
                            Return Ctrl.SafeFileName

                        Else

                            'ON RENVOIE LE CHEMIN COMPLET
                            '******************************************************************************************************************************
                            Return Ctrl.FileName

                        End If

                    Else

                        'ON NE COPIE L'ELEMENT ET ON RENVOI SON CHEMIN RELATIF
                        '******************************************************************************************************************************
                        Return Resulat.Substring(1, Resulat.Length - 1)

                    End If

                Else

                    'ON RENVOIE LE CHEMIN COMPLET
                    '******************************************************************************************************************************
                    Return Ctrl.FileName

                End If
            Else
                ' Gives cancel its own value, apart from the Nothing returned on error.
                Return "CANCEL!"
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Return Nothing
    End Function
#End Region

#Region "OUVRIR DES DOCUMENTS"
    ''' <summary>
    ''' paths(i) is the full path of a file and names(i) its name. Each file opens in the editor
    ''' for its extension, any other extension as text; a file already open is activated instead.
    ''' A newly opened file is added to File › Récent unless it is listed there already.
    ''' </summary>
    Public Shared Sub Ouvrir_Document(ByVal paths() As String, ByVal names() As String)
        Try
            For i As Integer = 0 To paths.Length - 1
                ' "C:\site\page.html" with "page.html" gives the folder "C:\site".
                Dim Dossier As String = paths(i).Substring(0, paths(i).Length - names(i).Length - 1)
                If Class_Application.Determiner_Si_Document_Deja_Ouvert(Dossier, names(i), paths(i), paths(i) & "_tmp") = False Then
                    ' The editors share these members, which are set late bound.
                    Dim doc As Object
                    Dim Extension As String = names(i).ToLower
                    If Extension.EndsWith(".htm") OrElse Extension.EndsWith(".html") Then
                        doc = New doc_Editeur_HTML
                    ElseIf Extension.EndsWith(".php") Then
                        doc = New doc_Editeur_PHP
                    ElseIf Extension.EndsWith(".jsp") Then
                        doc = New doc_Editeur_JSP
                    ElseIf Extension.EndsWith(".css") Then
                        doc = New doc_Editeur_CSS
                    ElseIf Extension.EndsWith(".js") Then
                        doc = New doc_Editeur_JavaScript
                    ElseIf Extension.EndsWith(".xml") Then
                        doc = New doc_Editeur_XML
                    Else
                        doc = New doc_Editeur_Texte
                    End If
                    doc.DossierFichier = Dossier
                    doc.NomFichier = names(i)
                    doc.NomCompletFichier = paths(i)
                    doc.NomCompletTemporaireFichier = paths(i) & "_tmp"
                    ' Each document keeps its undo and redo files in its own folder under
                    ' temp\edit, so two files of the same name do not mix.
                    doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
                    doc.TabText = names(i)
                    doc.Text = names(i)
                    doc.ChargerFichier()
                    CType(doc, WeifenLuo.WinFormsUI.DockContent).Show(Form1.DockPanel)

                    ' As Form1_Load builds the entries from recent.xml: the name as text, the path
                    ' as tooltip.
                    Dim Deja_Recent As Boolean = False
                    For Each Item As ToolStripItem In Form1.RécentToolStripMenuItem.DropDownItems
                        If Item.ToolTipText = paths(i) Then Deja_Recent = True
                    Next
                    If Deja_Recent = False Then
                        Dim MenuFile As New ToolStripMenuItem
                        MenuFile.Text = names(i)
                        MenuFile.ToolTipText = paths(i)
                        AddHandler MenuFile.Click, New System.EventHandler(AddressOf Form1.Ouvrir_Un_Fichier_Recent_Click)
                        Form1.RécentToolStripMenuItem.DropDownItems.Add(MenuFile)
                    End If
                End If
            Next
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
#End Region

End Class
