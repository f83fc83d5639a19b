' Localizes the captions of the options pages and of two external-tool dialogs from the selected
' language XML file, copying the text of matching L elements onto controls. Each function builds
' the same file path, does nothing when that file is absent, and otherwise streams the whole file
' once. While it streams, it matches each L element's n attribute against its own contiguous block
' of numeric codes and ignores all other codes. The functions do not depend on each other: each
' reopens and rescans the file, so they can run in any order. A caller that wants several areas
' translated calls each one.
Imports System
Imports System.IO
Imports VELER.Explorer
Imports VELER
Imports VELER.otherC

Partial Public Class Class_Language

    ''' <summary>
    ''' Sets the captions of the text options page from codes 386 to 396. It is declared without an
    ''' As clause and returns Nothing, so callers receive an Object and only its effect on the
    ''' controls matters.
    ''' </summary>
    Public Shared Function Options_Texte_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' Option_WebzDitor.Language is used as the file name exactly as it stands, with
            ' nothing appended, and it is read again on every call, so a changed language setting
            ' takes effect the next time this runs.
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' Clearing the resolver stops the reader from fetching external entities or DTDs that
            ' the file may reference, so only the file's own content is processed.
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            ' The Try/Finally releases the file even when Read throws on malformed XML. The
            ' exception still reaches the caller, and captions assigned before the bad spot keep
            ' their new text.
            Try
            ' Read walks every node in document order, so the whole file is scanned even after all
            ' eleven codes are found. If an L element with the same code appears twice, the later
            ' text overwrites the earlier caption.
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    ' Only L start tags get through. Any other element name, and every text,
                    ' comment or end-tag node, is passed over.
                    Select Case reader.Name
                        Case "L"
                            ' The n attribute is compared as a string, so "0386" or " 386" do not
                            ' match. An L element with no n attribute gives Nothing, which VB
                            ' string equality treats like an empty string, so it matches no branch
                            ' and is ignored.
                            If reader.GetAttribute("n") = "386" Then
                                ' ReadString returns the element's text content. For example, <L
                                ' n="386">abc</L> sets GroupBox1.Text to abc, and an empty <L
                                ' n="386"/> sets it to an empty string.
                                Options.Options_TEXTE1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "387" Then
                                Options.Options_TEXTE1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "388" Then
                                Options.Options_TEXTE1.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "389" Then
                                Options.Options_TEXTE1.GroupBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "390" Then
                                Options.Options_TEXTE1.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "391" Then
                                Options.Options_TEXTE1.Label3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "392" Then
                                Options.Options_TEXTE1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "393" Then
                                Options.Options_TEXTE1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "394" Then
                                Options.Options_TEXTE1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "395" Then
                                Options.Options_TEXTE1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "396" Then
                                ' 396 ends this page's block and 397 starts the JavaScript page.
                                ' Because the blocks do not overlap, each code lands on exactly
                                ' one control across all these functions.
                                Options.Options_TEXTE1.CheckBox5.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            ' Close runs once per call, whether the loop ends normally or by an exception.
            reader.Close()
            End Try
        End If
        ' The returned value is always Nothing, so no caller can tell from it whether the language
        ' file existed or which captions changed.
        Return Nothing
    End Function

    ''' <summary>
    ''' Performs the same scan for the JavaScript options page, codes 397 to 407. The control layout
    ''' repeats the text page's layout eleven codes later, so 401 sets Label2 here just as 390 does
    ''' there.
    ''' </summary>
    Public Shared Function Options_JavaScript_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            ' Each ElseIf calls GetAttribute again, so an L element whose code
                            ' belongs to another page is looked up up to eleven times before it is
                            ' skipped. Adding a caption means adding one more branch with an
                            ' unused code.
                            If reader.GetAttribute("n") = "397" Then
                                Options.Options_JAVASCRIPT1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "398" Then
                                Options.Options_JAVASCRIPT1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "399" Then
                                Options.Options_JAVASCRIPT1.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "400" Then
                                Options.Options_JAVASCRIPT1.GroupBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "401" Then
                                Options.Options_JAVASCRIPT1.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "402" Then
                                Options.Options_JAVASCRIPT1.Label3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "403" Then
                                Options.Options_JAVASCRIPT1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "404" Then
                                Options.Options_JAVASCRIPT1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "405" Then
                                Options.Options_JAVASCRIPT1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "406" Then
                                Options.Options_JAVASCRIPT1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "407" Then
                                ' 407 closes the JavaScript block, and any higher code is ignored
                                ' by this function.
                                Options.Options_JAVASCRIPT1.CheckBox5.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the HTML options page from codes 408 to 425. It shares the text page's layout only up
    ''' to Label3 (413); after that come GroupBox3, Label1, GroupBox5 and nine checkboxes.
    ''' </summary>
    Public Shared Function Options_HTML_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "408" Then
                                Options.Options_HTML1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "409" Then
                                Options.Options_HTML1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "410" Then
                                Options.Options_HTML1.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "411" Then
                                Options.Options_HTML1.GroupBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "412" Then
                                Options.Options_HTML1.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "413" Then
                                Options.Options_HTML1.Label3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "414" Then
                                ' This is where the mapping departs from the text and JavaScript
                                ' pages: code 414 targets GroupBox3 rather than a checkbox.
                                Options.Options_HTML1.GroupBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "415" Then
                                Options.Options_HTML1.Label1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "416" Then
                                Options.Options_HTML1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "417" Then
                                Options.Options_HTML1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "418" Then
                                Options.Options_HTML1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "419" Then
                                Options.Options_HTML1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "420" Then
                                Options.Options_HTML1.CheckBox5.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "421" Then
                                Options.Options_HTML1.CheckBox6.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "422" Then
                                Options.Options_HTML1.CheckBox7.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "423" Then
                                ' GroupBox5 falls between CheckBox7 and CheckBox8 in the
                                ' numbering. The code is the only key that matters, not the order
                                ' of the controls on the page.
                                Options.Options_HTML1.GroupBox5.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "424" Then
                                Options.Options_HTML1.CheckBox8.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "425" Then
                                ' 425 is the last HTML code. The codes that follow belong to the
                                ' JSP page and are skipped here.
                                Options.Options_HTML1.CheckBox9.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the JSP options page from codes 426 to 440. It uses the same fifteen controls in the
    ''' same order as the HTML page's codes 408 to 422, so it has no GroupBox5, CheckBox8 or
    ''' CheckBox9.
    ''' </summary>
    Public Shared Function Options_JSP_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "426" Then
                                Options.Options_JSP1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "427" Then
                                Options.Options_JSP1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "428" Then
                                Options.Options_JSP1.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "429" Then
                                Options.Options_JSP1.GroupBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "430" Then
                                Options.Options_JSP1.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "431" Then
                                Options.Options_JSP1.Label3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "432" Then
                                Options.Options_JSP1.GroupBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "433" Then
                                ' Example of the shared layout: 433 sets Label1 here, the same
                                ' control that 415 sets on the HTML page, an offset of 18.
                                Options.Options_JSP1.Label1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "434" Then
                                Options.Options_JSP1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "435" Then
                                Options.Options_JSP1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "436" Then
                                Options.Options_JSP1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "437" Then
                                Options.Options_JSP1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "438" Then
                                Options.Options_JSP1.CheckBox5.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "439" Then
                                Options.Options_JSP1.CheckBox6.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "440" Then
                                ' 440 closes the JSP block, and the PHP page begins at 441.
                                Options.Options_JSP1.CheckBox7.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the PHP options page from codes 441 to 455. These map onto the same fifteen controls as
    ''' the JSP page, fifteen codes later, so 448 sets Label1 just as 433 does there.
    ''' </summary>
    Public Shared Function Options_PHP_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "441" Then
                                Options.Options_PHP1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "442" Then
                                Options.Options_PHP1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "443" Then
                                Options.Options_PHP1.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "444" Then
                                Options.Options_PHP1.GroupBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "445" Then
                                Options.Options_PHP1.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "446" Then
                                Options.Options_PHP1.Label3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "447" Then
                                Options.Options_PHP1.GroupBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "448" Then
                                Options.Options_PHP1.Label1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "449" Then
                                Options.Options_PHP1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "450" Then
                                Options.Options_PHP1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "451" Then
                                Options.Options_PHP1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "452" Then
                                Options.Options_PHP1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "453" Then
                                Options.Options_PHP1.CheckBox5.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "454" Then
                                Options.Options_PHP1.CheckBox6.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "455" Then
                                ' 455 is the last PHP code; 456 starts the general options page.
                                Options.Options_PHP1.CheckBox7.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the general options page from codes 456 to 463. Its eight captions have their own
    ''' layout, with group boxes and checkboxes interleaved, and do not follow the pattern of the
    ''' editor pages.
    ''' </summary>
    Public Shared Function Options_General_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "456" Then
                                Options.Options_General1.GroupBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "457" Then
                                Options.Options_General1.CheckBox1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "458" Then
                                Options.Options_General1.CheckBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "459" Then
                                Options.Options_General1.GroupBox2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "460" Then
                                Options.Options_General1.CheckBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "461" Then
                                Options.Options_General1.GroupBox3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "462" Then
                                Options.Options_General1.CheckBox4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "463" Then
                                ' 463 ends this block. The external-tool dialogs continue the
                                ' numbering at 464.
                                Options.Options_General1.Label2.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the external-tool edit dialog from codes 464 to 471. Besides control captions, it sets
    ''' the dialog's own title bar and the title of its file picker.
    ''' </summary>
    Public Shared Function Modifier_un_outil_externe_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "464" Then
                                ' Code 464 is not placed on any control. It is stored in the
                                ' shared LANGUAGEs.Val14 for use by code outside this function,
                                ' and if the file lacks code 464 the field keeps its previous
                                ' value.
                                LANGUAGEs.Val14 = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "465" Then
                                Modifier_un_outil_externe.Label2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "466" Then
                                Modifier_un_outil_externe.Label1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "467" Then
                                Modifier_un_outil_externe.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "468" Then
                                Modifier_un_outil_externe.OK_Button.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "469" Then
                                Modifier_un_outil_externe.Cancel_Button.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "470" Then
                                ' For the OpenFileDialog the Title property is set rather than
                                ' Text; Title is the caption the file-picker window shows when it
                                ' opens.
                                Modifier_un_outil_externe.OpenFileDialog1.Title = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "471" Then
                                ' Assigning Text on the dialog itself changes its title bar, so
                                ' code 471 translates the window title.
                                Modifier_un_outil_externe.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the dialog that lists external tools from codes 472 to 476: four button captions and,
    ''' from 476, the window title.
    ''' </summary>
    Public Shared Function Modifier_outils_externes_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            Dim reader As New Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            reader.XmlResolver = Nothing
            Dim t As Xml.XmlNodeType
            Try
            While reader.Read()
                t = reader.NodeType
                If t = Xml.XmlNodeType.Element Then
                    Select Case reader.Name
                        Case "L"
                            If reader.GetAttribute("n") = "472" Then
                                Modifier_outils_externes.Button1.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "473" Then
                                Modifier_outils_externes.Button2.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "474" Then
                                Modifier_outils_externes.Button3.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "475" Then
                                Modifier_outils_externes.Button4.Text = reader.ReadString
                            ElseIf reader.GetAttribute("n") = "476" Then
                                ' 476 is the highest code handled anywhere in these functions, so
                                ' codes above it in the language file are not used by them.
                                Modifier_outils_externes.Text = reader.ReadString
                            End If
                    End Select
                End If
            End While
            Finally
            reader.Close()
            End Try
        End If
        ' As in the other functions, Nothing is returned on every path, whether the file was
        ' missing or fully read.
        Return Nothing
    End Function

End Class
