' Translates the text of several editor windows and dialogs from the current language file. That
' file is an XML document in the language folder under the application's start-up directory, named
' by Option_WebzDitor.Language. Every method makes the same single forward pass over it: if the
' file exists, each element named L is matched on its n attribute, and the element's text is
' written into a control's Text or into a LANGUAGEs field. The methods share no state besides
' those LANGUAGEs fields and the controls they write, so they can run in any order. Each must run
' after the controls it touches exist.
Imports System.Xml
Imports System.IO
Partial Public Class Class_Language

#Region "Document"

    'Doc_Editeur_JSP
    Public Shared Function Doc_Editeur_JSP_Langue(Fenetre As doc_Editeur_JSP)
        ' Relabels the close, undo, redo and editing commands and the first tab page of the JSP
        ' editor window passed in, and refreshes the LANGUAGEs strings keyed 606 and 607. When the
        ' language file is missing nothing is read, so every control keeps the text it already had
        ' and both LANGUAGEs fields keep their previous values.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' The reader is created on each call and streams the file forward only, so every call
            ' rereads the whole file from its start.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' The Finally releases the file even when parsing fails. A malformed file raises an
            ' exception that is not caught here and reaches the caller, and any controls matched
            ' before the bad spot keep their new text.
            Try
            ' Read returns False at end of file, which ends the loop. Entries are applied as they
            ' are met, so if an id appears twice the later element's text wins.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    ' Only element start nodes are examined; text, end tags, comments and
                    ' whitespace nodes are skipped by the outer loop.
                    Case XmlNodeType.Element 'Nom du noeud
                        ' Elements with other names, such as a root element, are not acted on, but
                        ' the reader still walks into them, so L entries are found at any depth.
                        Select Case Xml.Name
                            Case "L"
                                ' GetAttribute gives Nothing when an L element lacks an n
                                ' attribute. VB string equality treats that as an empty string, so
                                ' no branch matches and the entry is skipped. Ids are compared as
                                ' exact strings, so "0606" would not match "606".
                                If Xml.GetAttribute("n") = "606" Then
                                    ' ReadString returns the element's text and leaves the reader
                                    ' on its end tag, so the next Read moves past this entry; an
                                    ' empty element yields an empty string. Val25 is a shared
                                    ' field, so translating any of the four editor types
                                    ' overwrites the same value.
                                    LANGUAGEs.Val25 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "607" Then
                                    ' Like Val25, Val26 is overwritten whichever editor method
                                    ' runs last.
                                    LANGUAGEs.Val26 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "27" Then
                                    Fenetre.FermerToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "29" Then
                                    Fenetre.FermerToutToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "31" Then
                                    Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "39" Then
                                    Fenetre.AnnulerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "41" Then
                                    Fenetre.RétablirToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "43" Then
                                    Fenetre.CouperToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "45" Then
                                    Fenetre.CopierToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "47" Then
                                    Fenetre.CollerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "49" Then
                                    Fenetre.SupprimerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "51" Then
                                    Fenetre.SélectionnerToutToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "609" Then
                                    ' Only the window's first tab page is renamed; other pages
                                    ' keep their text.
                                    Fenetre.tabPage1.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closing here also runs after an exception, before it leaves the method.
            Xml.Close()
            End Try
        End If
        ' No return type is declared, so the function returns Object, and that value is always
        ' Nothing; callers use it only for its effect on the window.
        Return Nothing
    End Function

    'Doc_Editeur_PHP
    Public Shared Function Doc_Editeur_PHP_Langue(Fenetre As doc_Editeur_PHP)
        ' Same ids and targets as the JSP method, applied to a PHP editor window. The four editor
        ' methods must keep identical branches, or one editor type would show different menu
        ' wording from the others.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' A separate reader per call means the file is opened once per translated window.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Reading stops at end of file; a duplicate id means the later text wins.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' A missing n attribute compares as an empty string here, so such
                                ' elements are skipped.
                                If Xml.GetAttribute("n") = "606" Then
                                    ' Writes the same shared Val25 as the other editor methods.
                                    LANGUAGEs.Val25 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "607" Then
                                    LANGUAGEs.Val26 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "27" Then
                                    Fenetre.FermerToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "29" Then
                                    Fenetre.FermerToutToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "31" Then
                                    Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "39" Then
                                    Fenetre.AnnulerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "41" Then
                                    Fenetre.RétablirToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "43" Then
                                    Fenetre.CouperToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "45" Then
                                    Fenetre.CopierToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "47" Then
                                    Fenetre.CollerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "49" Then
                                    Fenetre.SupprimerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "51" Then
                                    Fenetre.SélectionnerToutToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "609" Then
                                    ' Renames only the first tab page of the PHP editor.
                                    Fenetre.tabPage1.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Runs whether the loop ended normally or by an exception.
            Xml.Close()
            End Try
        End If
        ' Always Nothing; the window passed in is the only real output.
        Return Nothing
    End Function

    'Doc_Editeur_Texte
    Public Shared Function Doc_Editeur_Texte_Langue(Fenetre As doc_Editeur_Texte)
        ' Plain-text editor version of the same translation. It writes exactly the same controls
        ' and the same two LANGUAGEs fields as the JSP and PHP methods.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' The path is built the same way in every method, so all of them read one shared file.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Each L element is handled once, in document order.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Non-matching ids fall through every branch and leave the window
                                ' unchanged.
                                If Xml.GetAttribute("n") = "606" Then
                                    ' Overwrites Val25 on every call, whatever editor opened last.
                                    LANGUAGEs.Val25 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "607" Then
                                    LANGUAGEs.Val26 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "27" Then
                                    Fenetre.FermerToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "29" Then
                                    Fenetre.FermerToutToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "31" Then
                                    Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "39" Then
                                    Fenetre.AnnulerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "41" Then
                                    Fenetre.RétablirToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "43" Then
                                    Fenetre.CouperToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "45" Then
                                    Fenetre.CopierToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "47" Then
                                    Fenetre.CollerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "49" Then
                                    Fenetre.SupprimerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "51" Then
                                    Fenetre.SélectionnerToutToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "609" Then
                                    ' Only the first tab page is affected.
                                    Fenetre.tabPage1.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Ensures the file handle is released even on a parse failure.
            Xml.Close()
            End Try
        End If
        ' The return value carries no information.
        Return Nothing
    End Function

    'Doc_Editeur_XML
    Public Shared Function Doc_Editeur_XML_Langue(Fenetre As doc_Editeur_XML)
        ' XML editor version of the same translation, with ids 606, 607, 27, 29, 31, 39 to 51 in
        ' steps of two, and 609, exactly as in the other editor methods.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' The reader is reopened on every call rather than shared between methods.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Loop ends when Read reports end of file.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Each else-if calls GetAttribute again on the same node; the
                                ' value does not change between calls.
                                If Xml.GetAttribute("n") = "606" Then
                                    ' Shared field written by all four editor methods.
                                    LANGUAGEs.Val25 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "607" Then
                                    LANGUAGEs.Val26 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "27" Then
                                    Fenetre.FermerToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "29" Then
                                    Fenetre.FermerToutToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "31" Then
                                    Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "39" Then
                                    Fenetre.AnnulerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "41" Then
                                    Fenetre.RétablirToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "43" Then
                                    Fenetre.CouperToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "45" Then
                                    Fenetre.CopierToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "47" Then
                                    Fenetre.CollerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "49" Then
                                    Fenetre.SupprimerToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "51" Then
                                    Fenetre.SélectionnerToutToolStripMenuItem.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "609" Then
                                    ' Renames the first tab page of the XML editor.
                                    Fenetre.tabPage1.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closing in Finally keeps the file from staying open after an error.
            Xml.Close()
            End Try
        End If
        ' Always returns Nothing.
        Return Nothing
    End Function

#End Region

#Region "PageDemarrage"

    ''' <summary>
    ''' Relabels a start page window: its tab and caption (858), a group box and three link labels
    ''' (859 to 862), and three close commands that reuse the editor ids 27, 29 and 31.
    ''' </summary>
    Public Shared Function Doc_PageDemarrage_Langue(Fenetre As doc_PageDemarrage)
        ' A missing language file leaves the page's existing text untouched.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Forward pass over the whole file; a later duplicate id overrides an earlier one.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Ids not listed here, including the editor-only ones such as 39
                                ' or 609, are ignored for this window.
                                If Xml.GetAttribute("n") = "858" Then
                                    ' ReadString consumes the text and moves the reader past it,
                                    ' so a second ReadString would return an empty string.
                                    Fenetre.TabText = Xml.ReadString
                                    ' Copying TabText into Text keeps the tab label and the window
                                    ' caption identical without reading the entry twice.
                                    Fenetre.Text = Fenetre.TabText
                                ElseIf Xml.GetAttribute("n") = "859" Then
                                    Fenetre.GroupBox1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "860" Then
                                    Fenetre.LinkLabel1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "861" Then
                                    Fenetre.LinkLabel2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "862" Then
                                    Fenetre.LinkLabel3.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "27" Then
                                    ' Uses the same id as the editor close item, so one
                                    ' translation serves both kinds of window.
                                    Fenetre.FermerToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "29" Then
                                    Fenetre.FermerToutToolStripMenuItem2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "31" Then
                                    Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Released even when the file cannot be parsed.
            Xml.Close()
            End Try
        End If
        ' Result is always Nothing.
        Return Nothing
    End Function

#End Region

#Region "Aller à la ligne"

    ''' <summary>
    ''' Takes no window argument and writes through the name AllerALaLigne, so it changes whatever
    ''' that name refers to at call time, and must run after its controls exist.
    ''' </summary>
    Public Shared Function AllerALaLigne_Langue()
        ' Without the language file the dialog keeps its current texts.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' The reader walks the whole file even after all four ids have been found.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Ids 610 to 613 map to the label, the two buttons and the
                                ' caption.
                                If Xml.GetAttribute("n") = "610" Then
                                    AllerALaLigne.Label1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "611" Then
                                    AllerALaLigne.OK_Button.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "612" Then
                                    AllerALaLigne.Cancel_Button.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "613" Then
                                    ' Sets the dialog's own caption.
                                    AllerALaLigne.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closed whether or not reading succeeded.
            Xml.Close()
            End Try
        End If
        ' Always Nothing.
        Return Nothing
    End Function

#End Region

#Region "Nouveau document"

    'Nouveau document
    Public Shared Function Nouveau_Document_Langue()
        ' Translates the controls reached through the name Nouveau_Document, and stores id 614 in
        ' LANGUAGEs.Val27 for use elsewhere. Nothing changes when the language file is missing.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' Each call opens its own reader on the shared language file.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Entries are applied in file order; the last duplicate wins.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Val27 is only set here among the methods shown.
                                If Xml.GetAttribute("n") = "614" Then
                                    LANGUAGEs.Val27 = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "615" Then
                                    ' Each of the seven labels gets three spaces before the
                                    ' translation, so an entry reading "HTML" is shown as "
                                    ' HTML". A translation that already starts with spaces keeps
                                    ' them after the added three.
                                    Nouveau_Document.Label1.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "616" Then
                                    Nouveau_Document.Label2.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "617" Then
                                    Nouveau_Document.Label3.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "618" Then
                                    Nouveau_Document.Label4.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "619" Then
                                    Nouveau_Document.Label5.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "620" Then
                                    Nouveau_Document.Label6.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "621" Then
                                    Nouveau_Document.Label7.Text = "   " & Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "622" Then
                                    ' Buttons get the text as read, without the leading spaces the
                                    ' labels receive.
                                    Nouveau_Document.Button1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "623" Then
                                    Nouveau_Document.Button2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "624" Then
                                    ' Sets the caption through the same name as the labels.
                                    Nouveau_Document.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' File handle released even when an exception leaves the loop.
            Xml.Close()
            End Try
        End If
        ' Always Nothing.
        Return Nothing
    End Function

    'Nouveau document CSS
    Public Shared Function Nouveau_Document_CSS_Langue()
        ' Translates the controls of Nouveau_Document_CSS1, reached through Nouveau_Document, so
        ' that member must already hold its controls when this runs. The ids form one unbroken
        ' block from 625 to 642.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' Reopens the language file independently of Nouveau_Document_Langue.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' All eighteen ids are checked for every L element met.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' The mapping goes by id, not by label number: for example, 631
                                ' goes to Label13 and 632 to Label12.
                                If Xml.GetAttribute("n") = "625" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label9.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "626" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.GroupBox3.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "627" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label10.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "628" Then
                                    ' Check boxes receive the text unchanged, with no added
                                    ' spacing.
                                    Nouveau_Document.Nouveau_Document_CSS1.Gras_CheckBox.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "629" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Italic_CheckBox.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "630" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label11.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "631" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label13.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "632" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label12.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "633" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.GroupBox4.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "634" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label16.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "635" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.CheckBox2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "636" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.CheckBox1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "637" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label15.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "638" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label14.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "639" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label18.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "640" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label17.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "641" Then
                                    Nouveau_Document.Nouveau_Document_CSS1.Label19.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "642" Then
                                    ' The last id of the block; ids above 642 belong to other
                                    ' methods.
                                    Nouveau_Document.Nouveau_Document_CSS1.Label20.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closed even after a parse error.
            Xml.Close()
            End Try
        End If
        ' Always Nothing.
        Return Nothing
    End Function

    'Nouveau document HTML
    Public Shared Function Nouveau_Document_HTML_Langue()
        ' Translates three labels of Nouveau_Document_HTML1 from ids 643 to 645. Labels keep their
        ' text when the file is missing or an id is absent.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' A new reader is opened for each call.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Forward pass; a later duplicate id replaces the earlier text.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Id 643 goes to Label2 and 644 to Label1, so the order follows
                                ' the ids, not the label numbers.
                                If Xml.GetAttribute("n") = "643" Then
                                    Nouveau_Document.Nouveau_Document_HTML1.Label2.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "644" Then
                                    Nouveau_Document.Nouveau_Document_HTML1.Label1.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "645" Then
                                    Nouveau_Document.Nouveau_Document_HTML1.Label3.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Reader released on every path out of the loop.
            Xml.Close()
            End Try
        End If
        ' Always Nothing.
        Return Nothing
    End Function

    'Nouveau document JSP
    Public Shared Function Nouveau_Document_JSP_Langue()
        ' Translates three labels of Nouveau_Document_JSP1 from ids 646 to 648, the block that
        ' follows the HTML one.
        If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' Opens the language file again for this panel alone.
            Dim Xml As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Try
            ' Each L element is tested against the three ids in turn.
            Do While (Xml.Read())
                Select Case Xml.NodeType
                    Case XmlNodeType.Element 'Nom du noeud
                        Select Case Xml.Name
                            Case "L"
                                ' Ids map in reverse label order: 646 to Label26, 647 to Label25
                                ' and 648 to Label24.
                                If Xml.GetAttribute("n") = "646" Then
                                    Nouveau_Document.Nouveau_Document_JSP1.Label26.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "647" Then
                                    Nouveau_Document.Nouveau_Document_JSP1.Label25.Text = Xml.ReadString
                                ElseIf Xml.GetAttribute("n") = "648" Then
                                    Nouveau_Document.Nouveau_Document_JSP1.Label24.Text = Xml.ReadString
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closed whether reading ended normally or by an exception.
            Xml.Close()
            End Try
        End If
        ' Always Nothing; the relabelled controls are the only effect.
        Return Nothing
    End Function

#End Region


End Class
