''' <summary>
''' Keeps an undo and redo history for the editor windows on disk. Each snapshot is a separate text
''' file under the application's temp\edit folder, in the subfolder given by Dossier, named Fichier
''' followed by ANU (undo) or RET (redo) and an integer index. Ajouter_Annuler and Ajouter_Retablir
''' push a snapshot by writing the index after the highest one found. Annuler and Retablir pop the
''' highest index: they load its text into the editor control, delete the file and push the caller's
''' Text onto the opposite stack. The active MDI child's Annuler and Retablir properties gate and
''' are toggled by the pop methods, and every method returns Nothing after sending any exception to
''' Deboguer.
''' </summary>
Public Class Class_Edition


    ''' <summary>
    ''' Pushes Text onto the undo stack of Fichier inside Dossier. When Can_Undo is True the new
    ''' file gets the highest existing ANU index plus one. When it is False, Repertoire keeps its
    ''' default of 0, so the snapshot overwrites ANU0 and leaves any higher-numbered ANU files in
    ''' place.
    ''' </summary>
    Public Shared Function Ajouter_Annuler(ByVal Can_Undo As Boolean, ByVal Fichier As String, ByVal Text As String, ByVal Dossier As String)
        Try

            ' The folder is created on demand so that GetFiles and WriteAllText below never fail
            ' on a missing directory.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & Dossier) = False Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit\" & Dossier)
            End If

            Dim Plus_Grand As Integer
            Dim Repertoire As Integer
            Dim dir As String
            Dim Nom_Fichier As String
            ' Starting at -1 lets an existing ANU0 pass the >= test. Then 0 + 1 gives index 1
            ' instead of overwriting 0.
            Plus_Grand = -1
            If Can_Undo Then
                ' Scans only the top level of the Dossier folder. File order does not matter
                ' because Plus_Grand keeps the running maximum and a smaller index never lowers
                ' it.
                For Each dir In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & Dossier & "\", FileIO.SearchOption.SearchTopLevelOnly)
                    Nom_Fichier = Class_Fichier.Recuperer_Nom_Fichier((dir))
                    ' Both tests together require the name to be exactly Fichier, then ANU, then
                    ' the index. For example, Fichier "page" accepts "pageANU4" but rejects
                    ' "pageRET4", and it also rejects "pagesANU4", since the text after "page"
                    ' starts with "s".
                    If Nom_Fichier.StartsWith(Fichier) Then
                        If Nom_Fichier.Substring(Fichier.Length).StartsWith("ANU") Then
                            ' The remainder after ANU must convert to a number. Otherwise CDbl
                            ' throws, control jumps to the Catch, and no snapshot is written. CDbl
                            ' is used for the comparison and CInt for the stored value.
                            If CDbl(Nom_Fichier.Substring(Fichier.Length + 3)) >= Plus_Grand Then
                                Plus_Grand = CInt(Nom_Fichier.Substring(Fichier.Length + 3))
                                ' Worked example: with pageANU0, pageANU1 and pageANU2 on disk,
                                ' Plus_Grand ends at 2 and Repertoire at 3, so the new snapshot
                                ' becomes pageANU3. With no matching files, Repertoire stays 0.
                                Repertoire = Plus_Grand + 1
                            End If
                        End If
                    End If
                Next
            End If

            ' The last argument False means overwrite rather than append, so a file already at
            ' this index is replaced by Text.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire), Text, False)
        Catch ex As System.Exception
            ' The exception is handed to the Deboguer form and shown modally. The caller gets no
            ' other signal and still receives Nothing.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        ' The function has no declared type, so it returns Object. That is always Nothing here,
        ' whether or not the write succeeded.
        Return Nothing
    End Function
    ''' <summary>
    ''' Undoes one step in Editeur. It pops the highest-numbered ANU snapshot into the control and
    ''' pushes the supplied Text, the content being replaced, onto the redo stack. Nothing happens
    ''' unless the active MDI child's Annuler property is True and a matching ANU file exists.
    ''' </summary>
    Public Shared Function Annuler(ByVal Fichier As String, ByVal Text As String, ByVal Editeur As Object, ByVal Dossier As String)
        Try
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & Dossier) = False Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit\" & Dossier)
            End If

            ' The Annuler property is read by reflection so that any child form type exposing it
            ' can be checked. If no child is active, or the child has no such property, an
            ' exception is raised and handled by the Catch.
            If CBool(Form1.ActiveMdiChild.GetType.GetProperty("Annuler").GetValue(Form1.ActiveMdiChild, Nothing)) Then
                ' Unlike the push methods, Plus_Grand starts at 0 here rather than -1. An index of
                ' 0 still qualifies because the test is >=.
                Dim Plus_Grand As Integer
                Dim Repertoire As Integer
                Dim dir As String
                Dim Nom_Fichier As String
                ' Same name filter as in Ajouter_Annuler. Here Repertoire becomes the highest
                ' index itself, not the next one, because the newest snapshot is being taken.
                For Each dir In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & Dossier & "\", FileIO.SearchOption.SearchTopLevelOnly)
                    Nom_Fichier = Class_Fichier.Recuperer_Nom_Fichier((dir))
                    If Nom_Fichier.StartsWith(Fichier) Then
                        If Nom_Fichier.Substring(Fichier.Length).StartsWith("ANU") Then
                            If CDbl(Nom_Fichier.Substring(Fichier.Length + 3)) >= Plus_Grand Then
                                Plus_Grand = CInt(Nom_Fichier.Substring(Fichier.Length + 3))
                                ' Example: with pageANU0, pageANU1 and pageANU2 present,
                                ' Repertoire is 2 and pageANU2 is the file restored. If no ANU
                                ' file matches, Repertoire stays 0 and the existence check below
                                ' decides.
                                Repertoire = Plus_Grand
                            End If
                        End If
                    End If
                Next

                ' This check guards the empty stack. With no ANU files, the probe of index 0 fails
                ' and the editor, the flags and the files are all left untouched.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire)) Then

                    ' Annuler on the active child is held False while the editor content is
                    ' replaced and the redo snapshot is written. It is set back to True after the
                    ' editor branch. Each If matches at most the one form type actually active.
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler = False

                    Dim Text_Undo As String
                    ' The control type decides which late-bound property receives the text.
                    ' Editeur is Object, so Document.Text and DocumentHTML are resolved at run
                    ' time. An Editeur of any other type leaves the snapshot file in place.
                    If TypeOf Editeur Is CyvoLio.Windows.Forms.CodeEditorControl Then
                        Text_Undo = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire))
                        ' The snapshot is deleted permanently, bypassing the recycle bin, only
                        ' after its text has been read into Text_Undo. This shrinks the undo stack
                        ' by one, so the next undo finds the previous index.
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Editeur.Document.Text = Text_Undo

                        ' Retablir is set True before the push below, so the Ajouter_Retablir call
                        ' receives True and appends after the highest RET index instead of
                        ' overwriting RET0.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir = True

                        ' Text, the content held before this undo, is pushed onto the redo stack.
                        ' A later Retablir can then bring it back. For example, if RET0 already
                        ' exists, this writes RET1.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir, Fichier, Text, Dossier)

                    ElseIf TypeOf Editeur Is AxDHTMLEDLib.AxDHTMLEdit Then
                        ' Same pop sequence as the code-editor branch: read, delete permanently,
                        ' then load. The difference is that the text is assigned as the whole HTML
                        ' document of the DHTML edit control.
                        Text_Undo = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire))
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "ANU" & CStr(Repertoire), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Editeur.DocumentHTML = Text_Undo

                        ' Retablir must be True before the following Ajouter_Retablir calls for
                        ' the same reason as in the code-editor branch: otherwise the redo
                        ' snapshot would overwrite index 0.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir = True

                        ' Pushes the replaced Text onto the redo stack, exactly as the code-editor
                        ' branch does.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then Ajouter_Retablir(CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir, Fichier, Text, Dossier)

                    End If

                    ' Annuler is restored to True whenever a snapshot file existed, including when
                    ' Editeur matched neither control type. Later undo calls pass the gate at the
                    ' top of this method.
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler = True
                End If
            End If

        Catch ex As System.Exception
            ' Any failure from reflection, file access or the late-bound assignment ends up here.
            ' Steps already completed, such as a deleted snapshot or a flag set False, are not
            ' rolled back.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

        ' Always Nothing. Callers cannot tell from the result whether an undo took place.
        Return Nothing
    End Function

    ''' <summary>
    ''' Pushes Text onto the redo stack of Fichier inside Dossier. It is the mirror of
    ''' Ajouter_Annuler with RET in place of ANU: with Can_Redo True the file gets the highest RET
    ''' index plus one. With Can_Redo False it overwrites RET0.
    ''' </summary>
    Public Shared Function Ajouter_Retablir(ByVal Can_Redo As Boolean, ByVal Fichier As String, ByVal Text As String, ByVal Dossier As String)
        Try

            ' Created on demand so that the scan and the write below have a directory to work in.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & Dossier) = False Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit\" & Dossier)
            End If

            Dim Plus_Grand As Integer
            Dim Repertoire As Integer
            Dim dir As String
            Dim Nom_Fichier As String
            ' A start value of -1 makes an existing RET0 count, so the next push goes to index 1.
            Plus_Grand = -1
            If Can_Redo = True Then
                For Each dir In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & Dossier & "\", FileIO.SearchOption.SearchTopLevelOnly)
                    Nom_Fichier = Class_Fichier.Recuperer_Nom_Fichier((dir))

                    ' Accepts only names of the form Fichier, then RET, then a number. ANU files
                    ' for the same Fichier are skipped.
                    If Nom_Fichier.StartsWith(Fichier) Then
                        If Nom_Fichier.Substring(Fichier.Length).StartsWith("RET") Then
                            ' A non-numeric remainder after RET makes CDbl throw and lands in the
                            ' Catch without writing.
                            If CDbl(Nom_Fichier.Substring(Fichier.Length + 3)) >= Plus_Grand Then
                                Plus_Grand = CInt(Nom_Fichier.Substring(Fichier.Length + 3))
                                ' Example: with pageRET0 and pageRET1 on disk, Repertoire becomes
                                ' 2 and Text is written to pageRET2.
                                Repertoire = Plus_Grand + 1
                            End If
                        End If
                    End If
                Next
            End If

            ' Overwrites any file already at this index, since the append argument is False.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire), Text, False)

        Catch ex As System.Exception
            ' Errors are shown in the Deboguer dialog and the method returns Nothing either way.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Redoes one step in Editeur. It mirrors Annuler: it pops the highest-numbered RET snapshot
    ''' into the control and pushes the supplied Text onto the undo stack. It is gated by the active
    ''' MDI child's Retablir property and by the presence of a RET file.
    ''' </summary>
    Public Shared Function Retablir(ByVal Fichier As String, ByVal Text As String, ByVal Editeur As Object, ByVal Dossier As String)
        Try
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\temp\edit\" & Dossier) = False Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\temp\edit\" & Dossier)
            End If
            ' The reflection read has the same requirements as in Annuler. There must be an active
            ' child with a public Retablir property whose value converts to Boolean.
            If CBool(Form1.ActiveMdiChild.GetType.GetProperty("Retablir").GetValue(Form1.ActiveMdiChild, Nothing)) Then

                ' Plus_Grand starts at 0 through default initialisation. The >= test still lets
                ' RET0 be selected.
                Dim Plus_Grand As Integer
                Dim Repertoire As Integer
                Dim dir As String
                Dim Nom_Fichier As String
                For Each dir In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\temp\edit\" & Dossier & "\", FileIO.SearchOption.SearchTopLevelOnly)
                    Nom_Fichier = Class_Fichier.Recuperer_Nom_Fichier((dir))
                    If Nom_Fichier.StartsWith(Fichier) Then
                        If Nom_Fichier.Substring(Fichier.Length).StartsWith("RET") Then
                            If CDbl(Nom_Fichier.Substring(Fichier.Length + 3)) >= Plus_Grand Then
                                Plus_Grand = CInt(Nom_Fichier.Substring(Fichier.Length + 3))
                                ' Repertoire holds the highest RET index itself. For example,
                                ' pageRET0 and pageRET1 give 1, so pageRET1 is restored first.
                                Repertoire = Plus_Grand
                            End If
                        End If
                    End If
                Next

                ' With no RET files the probe of index 0 fails, and the method returns without
                ' changing the flags or the editor.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire)) Then

                    ' Retablir is held False while the snapshot is loaded and the undo snapshot is
                    ' written, then restored to True after the editor branch.
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir = False
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir = False

                    Dim Text_Redo As String
                    ' The dispatch on the control type is the same as in Annuler. Any other
                    ' Editeur type leaves the RET file on disk.
                    If TypeOf Editeur Is CyvoLio.Windows.Forms.CodeEditorControl Then
                        Text_Redo = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire))
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        ' The file was deleted before this assignment, so this redo step cannot be
                        ' taken twice.
                        Editeur.Document.Text = Text_Redo

                        ' Annuler is set True so that the following Ajouter_Annuler call appends
                        ' after the highest ANU index rather than overwriting ANU0.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler = True

                        ' Text, the content present before this redo, goes back onto the undo
                        ' stack. An undo followed by a redo therefore leaves a snapshot to undo
                        ' again.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler, Fichier, Text, Dossier)

                    ElseIf TypeOf Editeur Is AxDHTMLEDLib.AxDHTMLEdit Then
                        ' Same read, permanent delete and load sequence, with the text assigned as
                        ' the HTML document of the DHTML edit control.
                        Text_Redo = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire))
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\edit\" & Dossier & "\" & Fichier & "RET" & CStr(Repertoire), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Editeur.DocumentHTML = Text_Redo

                        ' As in the code-editor branch, Annuler must be True before the push so
                        ' that the undo snapshot gets a fresh index.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler = True
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler = True

                        ' Pushes the replaced Text onto the undo stack of the active form type.
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_XML).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Annuler, Fichier, Text, Dossier)
                        If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then Ajouter_Annuler(CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Annuler, Fichier, Text, Dossier)

                    End If

                    ' Retablir is set back to True whenever a snapshot existed, so further redo
                    ' calls pass the gate above.
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_CSS Then CType(Form1.ActiveMdiChild, doc_Editeur_CSS).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_XML Then CType(Form1.ActiveMdiChild, doc_Editeur_XML).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_Texte Then CType(Form1.ActiveMdiChild, doc_Editeur_Texte).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_PHP Then CType(Form1.ActiveMdiChild, doc_Editeur_PHP).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JSP Then CType(Form1.ActiveMdiChild, doc_Editeur_JSP).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_JavaScript Then CType(Form1.ActiveMdiChild, doc_Editeur_JavaScript).Retablir = True
                    If TypeOf Form1.ActiveMdiChild Is doc_Editeur_HTML Then CType(Form1.ActiveMdiChild, doc_Editeur_HTML).Retablir = True

                End If

            End If

        Catch ex As System.Exception
            ' Partial work done before the failure, such as a deleted RET file or Retablir left
            ' False, stays as it is.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

        ' Returns Nothing on every path, like the other three methods.
        Return Nothing
    End Function

End Class
