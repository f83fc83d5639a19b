' Applies the chosen interface language to several dialogs and to pages of the new-document
' window. It reads the selected language XML file and copies the text of matching entries onto
' control captions and window titles. Each shared function opens the file in the startup folder's
' language subfolder, named by Option_WebzDitor.Language, and walks every node with an
' XmlTextReader. It reacts only to L elements whose n attribute equals one of its own keys. A few
' entries go into LANGUAGEs fields instead of controls. The functions share no state with each
' other, can be called in any order, and each returns Nothing, so callers see their effect only
' through the updated controls and fields.
Imports System.Xml
Partial Public Class Class_Language
    ''' <summary>
    ''' Sets three label captions on the PHP page of the new-document window from keys 649, 650 and
    ''' 651. The keys map to Label8, Label7 and Label6, in that descending order. The function is
    ''' declared without an As clause, so it returns Object, and the result is always Nothing.
    ''' </summary>
    Public Shared Function Nouveau_Document_PHP_Langue()
        ' If the selected language file is absent, the method does nothing and every control keeps
        ' the text it already had; no fallback text is written here. File.Exists also returns
        ' False for a directory or an inaccessible path, with the same silent outcome.
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            ' Clearing the resolver stops the reader from fetching any external DTD or entity the
            ' file might reference, so only the file's own content is used.
            MyXmlTextReader.XmlResolver = Nothing
            ' The Try has only a Finally and no Catch. A malformed file therefore raises its
            ' exception to the caller after the reader is closed. Any captions assigned before the
            ' bad spot keep their new text, so a form can end up partly translated.
            Try
            ' Read visits every node in document order up to the end of the file, so the scan
            ' never stops early even after all keys are found. If a key appears twice, the later
            ' entry's text wins because it is assigned last.
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        ' Name is the qualified name, so an element written with a namespace
                        ' prefix does not match L and is ignored.
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                ' A missing n attribute gives Nothing, which VB string equality
                                ' treats as an empty string, so such an element matches no key and
                                ' is skipped. Each ElseIf reads the attribute again, and the chain
                                ' stops at the first match.
                                If MyXmlTextReader.GetAttribute("n") = "649" Then
                                    ' ReadString returns the element's text content. For example,
                                    ' an L element with n equal to 649 holding the text Nom gives
                                    ' Label8.Text = "Nom". An element with no text yields an empty
                                    ' string, which blanks the caption. The call also moves the
                                    ' reader past that text, so the next Read continues after it.
                                    Nouveau_Document.Nouveau_Document_PHP1.Label8.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "650" Then
                                    Nouveau_Document.Nouveau_Document_PHP1.Label7.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "651" Then
                                    Nouveau_Document.Nouveau_Document_PHP1.Label6.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Runs whether the loop finished or threw, releasing the file handle so the next
            ' function can open the same language file.
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Localises a single caption, Label22 on the JavaScript page of the new-document window, from
    ''' key 652. Every other entry in the file is read and ignored.
    ''' </summary>
    Public Shared Function Nouveau_Document_JavaScript_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                ' Only one key is tested, so there is no ElseIf chain; a file
                                ' without entry 652 leaves Label22 unchanged.
                                If MyXmlTextReader.GetAttribute("n") = "652" Then
                                    Nouveau_Document.Nouveau_Document_JavaScript1.Label22.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closing in the Finally rather than after the loop means a parse error still frees
            ' the file.
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Follows the JavaScript variant, with key 653 feeding Label28 on the text page of the
    ''' new-document window.
    ''' </summary>
    Public Shared Function Nouveau_Document_Texte_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                ' The match is an exact text comparison, so values such as 0653 or
                                ' 653 with surrounding spaces do not match.
                                If MyXmlTextReader.GetAttribute("n") = "653" Then
                                    Nouveau_Document.Nouveau_Document_Texte1.Label28.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Key 654 sets Label31 on the XML page of the new-document window; the rest of the file is
    ''' scanned without effect.
    ''' </summary>
    Public Shared Function Nouveau_Document_XML_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "654" Then
                                    Nouveau_Document.Nouveau_Document_XML1.Label31.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Releases the reader even when parsing fails, as in the other functions.
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Translates the special-characters window. Keys 655 and 656 go to Button1 and Button2, 657
    ''' goes to Label1, and 658 goes to the window's own Text.
    ''' </summary>
    Public Shared Function Caractere_speciaux_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "655" Then
                                    Caractere_Speciaux.Button1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "656" Then
                                    Caractere_Speciaux.Button2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "657" Then
                                    Caractere_Speciaux.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "658" Then
                                    ' Assigning Text on Caractere_Speciaux itself, rather than on
                                    ' a child control, changes the caption of that window.
                                    Caractere_Speciaux.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the anchor insertion dialog with keys 659 to 663. Key 659 is not shown on any
    ''' control here; its text is stored in LANGUAGEs.Val28, so it only appears where other code
    ''' reads that field.
    ''' </summary>
    Public Shared Function Insertion_Ancre_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "659" Then
                                    ' The value stays in the field after the reader closes. If the
                                    ' file lacks key 659, the field keeps whatever it held before.
                                    LANGUAGEs.Val28 = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "660" Then
                                    Insertion_ancre.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "661" Then
                                    ' The OK and Cancel captions come from separate keys, 661 and
                                    ' 662, so each dialog's buttons can be worded independently of
                                    ' the others.
                                    Insertion_ancre.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "662" Then
                                    Insertion_ancre.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "663" Then
                                    Insertion_ancre.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Same cleanup as above; an exception still leaves earlier captions changed.
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Applies keys 664 to 668 to the DIV insertion dialog: Label1, Label2, OK, Cancel and the
    ''' window title, in that order.
    ''' </summary>
    Public Shared Function Insertion_Balise_DIV_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "664" Then
                                    Insertion_Balise_Div.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "665" Then
                                    Insertion_Balise_Div.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "666" Then
                                    Insertion_Balise_Div.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "667" Then
                                    Insertion_Balise_Div.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "668" Then
                                    ' Key 668 changes the caption of the dialog itself rather than
                                    ' a control on it.
                                    Insertion_Balise_Div.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Covers the button insertion dialog with ten keys, 669 to 678. They set two labels, a group
    ''' box, three radio buttons, a checkbox, OK, Cancel and finally the window title.
    ''' </summary>
    Public Shared Function Insertion_Bouton_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "669" Then
                                    Insertion_Bouton.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "670" Then
                                    Insertion_Bouton.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "671" Then
                                    ' The group box receives 671, and the three radio buttons take
                                    ' 672, 673 and 674 in the same numeric order as their names.
                                    Insertion_Bouton.GroupBox1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "672" Then
                                    Insertion_Bouton.RadioButton1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "673" Then
                                    Insertion_Bouton.RadioButton2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "674" Then
                                    Insertion_Bouton.RadioButton3.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "675" Then
                                    ' CheckBox2 is the only checkbox this method sets; any other
                                    ' checkbox on the dialog keeps its existing caption.
                                    Insertion_Bouton.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "676" Then
                                    Insertion_Bouton.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "677" Then
                                    Insertion_Bouton.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "678" Then
                                    ' The title key is the last of the block here too, as in the
                                    ' other dialog functions of this file.
                                    Insertion_Bouton.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the radio-button insertion dialog with keys 679 to 685: two labels, two checkboxes,
    ''' OK, Cancel and the title.
    ''' </summary>
    Public Shared Function Insertion_Bouton_Radio_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "679" Then
                                    Insertion_Bouton_Radio.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "680" Then
                                    Insertion_Bouton_Radio.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "681" Then
                                    Insertion_Bouton_Radio.CheckBox1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "682" Then
                                    Insertion_Bouton_Radio.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "683" Then
                                    Insertion_Bouton_Radio.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "684" Then
                                    Insertion_Bouton_Radio.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "685" Then
                                    ' The title entry closes this chain; a file that stops before
                                    ' key 685 leaves the dialog's caption untouched.
                                    Insertion_Bouton_Radio.Text = MyXmlTextReader.ReadString()

                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the checkbox insertion dialog. It mirrors the radio-button variant control for
    ''' control, offset by seven keys: 686 maps to what 679 did there, and 692 to what 685 did.
    ''' </summary>
    Public Shared Function Insertion_Case_A_Cocher_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "686" Then
                                    ' As in every function here, a missing entry is not an error;
                                    ' that control simply keeps its current text.
                                    Insertion_Case_Cocher.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "687" Then
                                    Insertion_Case_Cocher.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "688" Then
                                    Insertion_Case_Cocher.CheckBox1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "689" Then
                                    Insertion_Case_Cocher.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "690" Then
                                    Insertion_Case_Cocher.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "691" Then
                                    Insertion_Case_Cocher.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "692" Then
                                    Insertion_Case_Cocher.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the image-field insertion dialog with sixteen keys, 693 to 708. Label1 to Label11
    ''' take 693 to 703 in step, so Label n gets key 692 plus n; for example, Label7 comes from 699.
    ''' Then 704 sets CheckBox2, 705 Button1, 706 OK, 707 Cancel and 708 the title.
    ''' </summary>
    Public Shared Function Insertion_Champ_Image_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                ' With sixteen branches, an element for key 708 is compared
                                ' against all fifteen earlier keys first. Each comparison re-reads
                                ' the n attribute, and this is repeated for every L element in the
                                ' file.
                                If MyXmlTextReader.GetAttribute("n") = "693" Then
                                    Insertion_Champ_Image.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "694" Then
                                    Insertion_Champ_Image.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "695" Then
                                    Insertion_Champ_Image.Label3.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "696" Then
                                    Insertion_Champ_Image.Label4.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "697" Then
                                    Insertion_Champ_Image.Label5.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "698" Then
                                    Insertion_Champ_Image.Label6.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "699" Then
                                    Insertion_Champ_Image.Label7.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "700" Then
                                    Insertion_Champ_Image.Label8.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "701" Then
                                    Insertion_Champ_Image.Label9.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "702" Then
                                    Insertion_Champ_Image.Label10.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "703" Then
                                    Insertion_Champ_Image.Label11.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "704" Then
                                    Insertion_Champ_Image.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "705" Then
                                    Insertion_Champ_Image.Button1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "706" Then
                                    Insertion_Champ_Image.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "707" Then
                                    Insertion_Champ_Image.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "708" Then
                                    ' The window title is again the highest key in this function's
                                    ' range.
                                    Insertion_Champ_Image.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the file-field insertion dialog with keys 846 to 851, which do not continue from
    ''' 708. A language file must use exactly these numbers for this dialog's text to change.
    ''' </summary>
    Public Shared Function Insertion_Champ_Fichier_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "846" Then
                                    Insertion_Champ_Fichier.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "847" Then
                                    Insertion_Champ_Fichier.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "848" Then
                                    Insertion_Champ_Fichier.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "849" Then
                                    Insertion_Champ_Fichier.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "850" Then
                                    Insertion_Champ_Fichier.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "851" Then
                                    ' Key 851 sets the dialog's own caption.
                                    Insertion_Champ_Fichier.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the text-field insertion dialog with keys 716 to 726. The labels are not in key
    ''' order: 716 sets Label1, 717 to 719 set Label4 to Label6, 720 sets Label2, and 721 sets
    ''' Label7. Control numbers therefore cannot be derived from key numbers here, and Label3 is not
    ''' set by any key.
    ''' </summary>
    Public Shared Function Insertion_Champ_Texte_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "716" Then
                                    Insertion_Champ_Texte.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "717" Then
                                    Insertion_Champ_Texte.Label4.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "718" Then
                                    Insertion_Champ_Texte.Label5.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "719" Then
                                    Insertion_Champ_Texte.Label6.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "720" Then
                                    Insertion_Champ_Texte.Label2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "721" Then
                                    Insertion_Champ_Texte.Label7.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "722" Then
                                    ' From 722 onward the order is regular again: CheckBox1,
                                    ' CheckBox2, OK, Cancel, then the title at 726.
                                    Insertion_Champ_Texte.CheckBox1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "723" Then
                                    Insertion_Champ_Texte.CheckBox2.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "724" Then
                                    Insertion_Champ_Texte.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "725" Then
                                    Insertion_Champ_Texte.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "726" Then
                                    Insertion_Champ_Texte.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            MyXmlTextReader.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles the Flash insertion dialog with keys 727 to 733. The first two, 727 and 728, go into
    ''' LANGUAGEs.Val29 and Val30 rather than onto controls. Keys 729 to 733 set Label1, Button1,
    ''' OK, Cancel and the title.
    ''' </summary>
    Public Shared Function Insertion_Flash_Langue()
        If IO.File.Exists(Application.StartupPath + "\language\" + Option_WebzDitor.Language) Then
            Dim MyXmlTextReader As New XmlTextReader(Application.StartupPath + "\language\" + Option_WebzDitor.Language)
            MyXmlTextReader.XmlResolver = Nothing
            Try
            Do While (MyXmlTextReader.Read())
                Select Case MyXmlTextReader.NodeType
                    Case XmlNodeType.Element
                        Select Case MyXmlTextReader.Name
                            Case "L"
                                If MyXmlTextReader.GetAttribute("n") = "727" Then
                                    ' In this file, Val29 and Val30 are assigned only here, so
                                    ' their contents reflect the selected language only after this
                                    ' function has run with a file that contains these keys.
                                    LANGUAGEs.Val29 = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "728" Then
                                    LANGUAGEs.Val30 = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "729" Then
                                    Insertion_Flash.Label1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "730" Then
                                    Insertion_Flash.Button1.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "731" Then
                                    Insertion_Flash.OK_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "732" Then
                                    Insertion_Flash.Cancel_Button.Text = MyXmlTextReader.ReadString()
                                ElseIf MyXmlTextReader.GetAttribute("n") = "733" Then
                                    Insertion_Flash.Text = MyXmlTextReader.ReadString()
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Closes the reader on every path out of the loop, including exceptions.
            MyXmlTextReader.Close()
            End Try
        End If
        ' Returns Nothing like every function in this file; the caller gets no status telling
        ' whether the file existed or any key matched.
        Return Nothing
    End Function
End Class
