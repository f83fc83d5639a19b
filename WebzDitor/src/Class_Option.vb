Imports System.Xml
''' <summary>
''' Saves and restores the settings and window layout as XML files in the config folder beside the
''' executable, and pushes loaded settings into the running interface. Option_WebzDitor is the
''' shared store: Lire_Option fills it from options.xml, Enregistrer_Option writes it back, and
''' Appliquer_Option only reads it, so values must be loaded or set before that call. Form1 and each
''' docked panel have their own files, written by the Enregistrer_ methods and read by the
''' Ouverture_ methods. Each writer replaces its file with an empty Root, reloads it and appends one
''' element per value. Each reader streams the elements and matches a name or property attribute.
''' </summary>
Public Class Class_Option

    ''' <summary>
    ''' Reads config\options.xml, under the program folder, into Option_WebzDitor. With no file
    ''' nothing is changed, so the values already held stay in force. Errors are shown through
    ''' Deboguer and are not rethrown.
    ''' </summary>
    Public Shared Function Lire_Option()
        ' The outer Try covers the existence test and the whole read. Any exception, including
        ' malformed XML reported by Read, reaches the catch below, and only after the inner
        ' Finally has closed the reader.
        Try
            ' Application.StartupPath is the folder of the executable, so the settings sit with
            ' the installation and are shared by everyone who runs that copy. The leading empty
            ' string has no effect on the path, because & always joins its operands as text.
            If My.Computer.FileSystem.FileExists("" & Application.StartupPath & "\config\options.xml") = True Then
                ' XmlTextReader streams the file node by node and does not build a document tree,
                ' so each option is assigned the moment its element is reached. A later problem in
                ' the file therefore cannot undo assignments that were already made.
                Dim _Option_reader As XmlTextReader = New XmlTextReader("" & Application.StartupPath & "\config\options.xml")

                ' This inner Try has no Catch. It exists so that the Finally closes the reader
                ' however the loop ends, while the exception still travels on to the outer
                ' handler.
                Try
                ' Read moves to the next node and returns False at the end of the document, which
                ' ends the loop. A parse error in the file is thrown from this call.
                While _Option_reader.Read()

                    ' Only element nodes are examined; the declaration, whitespace and text nodes
                    ' pass through the loop untouched.
                    Select Case _Option_reader.NodeType

                        ' Start tags and self-closing tags both report Element. End tags report
                        ' EndElement and are passed over, so an Option written with a separate
                        ' closing tag is not handled twice.
                        Case XmlNodeType.Element

                            ' Name is tested without regard to depth or parent. An Option element
                            ' anywhere in the document is applied, not only one directly under
                            ' Root.
                            Select Case _Option_reader.Name

                                ' GetAttribute reads from the current element without moving the
                                ' reader, and it gives Nothing when the attribute is absent. An
                                ' Option with no name attribute therefore equals none of the names
                                ' below and changes nothing.
                                Case "Option"

                                    ' Each Option element is matched by its name attribute.
                                    ' Unknown names are ignored, a name absent from the file
                                    ' leaves its current value, and a name repeated in the file
                                    ' keeps the last value read.
                                    If _Option_reader.GetAttribute("name") = "StartPage" Then
                                        ' CBool accepts "True", "False" or a number, where 0 is
                                        ' False and any other number is True. Any other text
                                        ' throws and ends the read in the catch. Options read
                                        ' before that entry stay applied; those after it keep
                                        ' their current values.
                                        Option_WebzDitor.StartPage = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "RecentFile" Then
                                        ' The ElseIf chain calls GetAttribute("name") again for
                                        ' every branch it tests, so a late name such as XML_Sur is
                                        ' compared with every earlier name first. Since all 68
                                        ' names are distinct, the order changes only how long the
                                        ' search takes, never which branch is taken.
                                        Option_WebzDitor.RecentFile = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "OpenWebSite" Then
                                        ' OpenWebSite and WebSite work as a pair in
                                        ' Appliquer_Option. The site whose title equals WebSite is
                                        ' taken from site.xml only while this flag is True.
                                        Option_WebzDitor.OpenWebSite = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "WebSite" Then
                                        ' CStr on a value that is already a String leaves it as it
                                        ' is. A WebSite entry with no value attribute therefore
                                        ' stores Nothing rather than converting it to some other
                                        ' text.
                                        Option_WebzDitor.WebSite = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "Update" Then
                                        Option_WebzDitor.Update = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "Language" Then
                                        ' No check is made here that the text names a language
                                        ' that exists. Any value is stored as given, and an
                                        ' unknown one causes no error at load time.
                                        Option_WebzDitor.Language = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Police" Then
                                        ' Font name, size and tab values are kept as text. A size
                                        ' written as 10 is saved and read back as the string "10".
                                        Option_WebzDitor.HTML_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_PoliceSize" Then
                                        ' The size text is not checked for format or range, so
                                        ' "abc" loads as readily as "10". Only the Boolean entries
                                        ' can end the read with a conversion error.
                                        Option_WebzDitor.HTML_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Tabulation" Then
                                        ' Tabulation is kept as text like the font size. No
                                        ' conversion to a number is made here, so a non-numeric
                                        ' tab value loads without complaint.
                                        Option_WebzDitor.HTML_Tabulation = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_4Edit" Then
                                        ' The 4Edit, Space, Line, NumberLine and Sur flags repeat
                                        ' in every document-type group. Each of the 68 names
                                        ' tested in this chain has a writer entry spelled the same
                                        ' way in Enregistrer_Option, and each writer entry has a
                                        ' branch here.
                                        Option_WebzDitor.HTML_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Space" Then
                                        Option_WebzDitor.HTML_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Line" Then
                                        Option_WebzDitor.HTML_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_NumberLine" Then
                                        Option_WebzDitor.HTML_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Sur" Then
                                        Option_WebzDitor.HTML_Sur = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_IntellisenseIn" Then
                                        Option_WebzDitor.HTML_IntellisenseIn = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_IntellisenseOut" Then
                                        Option_WebzDitor.HTML_IntellisenseOut = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Border" Then
                                        ' HTML_Border and HTML_Det belong only to the HTML group.
                                        ' No other document type reads or writes a Border or Det
                                        ' entry.
                                        Option_WebzDitor.HTML_Border = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "HTML_Det" Then
                                        Option_WebzDitor.HTML_Det = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_Police" Then
                                        ' The PHP group has the HTML layout without Border and
                                        ' Det. Three text entries for font, size and tabulation
                                        ' come first, followed by the Boolean flags.
                                        Option_WebzDitor.PHP_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_PoliceSize" Then
                                        Option_WebzDitor.PHP_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_Tabulation" Then
                                        Option_WebzDitor.PHP_Tabulation = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_4Edit" Then
                                        Option_WebzDitor.PHP_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_Space" Then
                                        Option_WebzDitor.PHP_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_Line" Then
                                        Option_WebzDitor.PHP_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_NumberLine" Then
                                        Option_WebzDitor.PHP_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_Sur" Then
                                        Option_WebzDitor.PHP_Sur = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_IntellisenseIn" Then
                                        ' The IntellisenseIn and IntellisenseOut pair appears for
                                        ' HTML, PHP and JSP. The JavaScript, text and XML groups
                                        ' have no Intellisense entry at all.
                                        Option_WebzDitor.PHP_IntellisenseIn = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "PHP_IntellisenseOut" Then
                                        Option_WebzDitor.PHP_IntellisenseOut = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_Police" Then
                                        ' The JSP group uses the same ten names as the PHP group,
                                        ' with the JSP_ prefix.
                                        Option_WebzDitor.JSP_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_PoliceSize" Then
                                        Option_WebzDitor.JSP_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_Tabulation" Then
                                        Option_WebzDitor.JSP_Tabulation = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_4Edit" Then
                                        Option_WebzDitor.JSP_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_Space" Then
                                        Option_WebzDitor.JSP_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_Line" Then
                                        Option_WebzDitor.JSP_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_NumberLine" Then
                                        Option_WebzDitor.JSP_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_Sur" Then
                                        Option_WebzDitor.JSP_Sur = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_IntellisenseIn" Then
                                        Option_WebzDitor.JSP_IntellisenseIn = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JSP_IntellisenseOut" Then
                                        Option_WebzDitor.JSP_IntellisenseOut = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Police" Then
                                        ' The CSS group repeats the three text entries and the
                                        ' five common flags. It ends with one Intellisense flag in
                                        ' place of an In and Out pair.
                                        Option_WebzDitor.CSS_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_PoliceSize" Then
                                        Option_WebzDitor.CSS_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Tabulation" Then
                                        Option_WebzDitor.CSS_Tabulation = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_4Edit" Then
                                        Option_WebzDitor.CSS_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Space" Then
                                        Option_WebzDitor.CSS_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Line" Then
                                        Option_WebzDitor.CSS_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_NumberLine" Then
                                        Option_WebzDitor.CSS_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Sur" Then
                                        Option_WebzDitor.CSS_Sur = CBool(_Option_reader.GetAttribute("value"))

                                    ElseIf _Option_reader.GetAttribute("name") = "CSS_Intellisense" Then
                                        ' CSS_Intellisense is a single flag, so a branch copied by
                                        ' name from the HTML, PHP or JSP groups would not match
                                        ' it. Enregistrer_Option writes the same single name.
                                        Option_WebzDitor.CSS_Intellisense = CBool(_Option_reader.GetAttribute("value"))

                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_Police" Then
                                        ' The JavaScript, text and XML groups have no Tabulation
                                        ' entry in either the reader or the writer. A
                                        ' JAVASCRIPT_Tabulation element in the file matches no
                                        ' branch and is skipped.
                                        Option_WebzDitor.JAVASCRIPT_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_PoliceSize" Then
                                        Option_WebzDitor.JAVASCRIPT_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_4Edit" Then
                                        Option_WebzDitor.JAVASCRIPT_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_Space" Then
                                        Option_WebzDitor.JAVASCRIPT_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_Line" Then
                                        Option_WebzDitor.JAVASCRIPT_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_NumberLine" Then
                                        Option_WebzDitor.JAVASCRIPT_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "JAVASCRIPT_Sur" Then
                                        Option_WebzDitor.JAVASCRIPT_Sur = CBool(_Option_reader.GetAttribute("value"))

                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_Police" Then
                                        ' The TEXTE group mirrors the JAVASCRIPT group: two text
                                        ' entries for font and size, then five flags.
                                        Option_WebzDitor.TEXTE_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_PoliceSize" Then
                                        Option_WebzDitor.TEXTE_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_4Edit" Then
                                        Option_WebzDitor.TEXTE_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_Space" Then
                                        Option_WebzDitor.TEXTE_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_Line" Then
                                        Option_WebzDitor.TEXTE_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_NumberLine" Then
                                        Option_WebzDitor.TEXTE_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "TEXTE_Sur" Then
                                        Option_WebzDitor.TEXTE_Sur = CBool(_Option_reader.GetAttribute("value"))

                                    ElseIf _Option_reader.GetAttribute("name") = "XML_Police" Then
                                        ' The XML group has the same seven names as the TEXTE
                                        ' group, with the XML_ prefix.
                                        Option_WebzDitor.XML_Police = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_PoliceSize" Then
                                        Option_WebzDitor.XML_PoliceSize = CStr(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_4Edit" Then
                                        Option_WebzDitor.XML_4Edit = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_Space" Then
                                        Option_WebzDitor.XML_Space = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_Line" Then
                                        Option_WebzDitor.XML_Line = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_NumberLine" Then
                                        Option_WebzDitor.XML_NumberLine = CBool(_Option_reader.GetAttribute("value"))
                                    ElseIf _Option_reader.GetAttribute("name") = "XML_Sur" Then
                                        Option_WebzDitor.XML_Sur = CBool(_Option_reader.GetAttribute("value"))

                                    End If

                            End Select

                    End Select

                End While

                Finally
                ' Close releases the file handle even when a CBool conversion or a parse error has
                ' cut the loop short. Enregistrer_Option can then overwrite the same file without
                ' finding it still open.
                _Option_reader.Close()
                End Try


            End If


        Catch ex As Exception
            ' Err is set before ShowDialog so the dialog already holds the exception when it
            ' opens. ShowDialog waits until the dialog is closed, and the function returns only
            ' after that.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        ' The function has no declared type, so it returns Object. Nothing is returned on success
        ' and on failure alike.
        Lire_Option = Nothing
    End Function

    ''' <summary>
    ''' Writes every field of Option_WebzDitor to config\options.xml, one Option element per field,
    ''' using the names Lire_Option matches. The file is replaced as a whole, so any entry in it
    ''' that this method does not write is lost.
    ''' </summary>
    Public Shared Function Enregistrer_Option()
        Try

            Dim _Language_xml_ecire As String
            ' Chr(34) is the double quote, so the declaration reads version="1.0"
            ' encoding="iso-8859-1". Root is the element every entry below is appended to.
            _Language_xml_ecire = CStr("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "iso-8859-1" & Chr(34) & " ?>" & System.Environment.NewLine & "<Root>" & System.Environment.NewLine & "</Root>")
            ' The file is first replaced by an empty Root skeleton and then reloaded, so that
            ' DocumentElement is Root. If anything below throws before Save, the file on disk
            ' holds no options. Lire_Option then finds none and keeps the values already in
            ' memory.
            My.Computer.FileSystem.WriteAllText("" & Application.StartupPath & "\config\options.xml", _Language_xml_ecire, False)

            Dim _Language_xml_doc As XmlDocument = New XmlDocument()
            ' Load reads back the skeleton written just before. Root has no children yet, so the
            ' elements appended below are its only content, in the order they are appended.
            _Language_xml_doc.Load("" & Application.StartupPath & "\config\options.xml")

            Dim _Language_xml_root As XmlNodeList = _Language_xml_doc.GetElementsByTagName("Root")
            ' One XmlElement variable is reused for every entry. Each block assigns a new element
            ' from CreateElement, so an element already appended stays in the tree after the
            ' variable moves on to the next one.
            Dim _Language_xml_node As XmlElement

            ' Each option is one Option element with name and value attributes. The name must
            ' match a branch in Lire_Option exactly; otherwise the value is saved but never loaded
            ' again.
            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            ' The name attribute is the key Lire_Option looks up and the value attribute carries
            ' the setting. Neither Option element has text content, so each is saved as a
            ' self-closing tag.
            _Language_xml_node.SetAttribute("name", "StartPage")
            ' SetAttribute takes a string, so the Boolean is converted implicitly to "True" or
            ' "False". CBool in Lire_Option reads either form back.
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.StartPage)
            ' CreateElement only makes a node that belongs to the document. It appears in the
            ' saved file only after it is appended under DocumentElement, which here is Root.
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "RecentFile")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.RecentFile)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "OpenWebSite")
            ' OpenWebSite and WebSite are saved side by side. Appliquer_Option needs both of them
            ' to pick the current site from site.xml.
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.OpenWebSite)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "WebSite")
            ' WebSite is free text. XmlDocument escapes quotes, ampersands and angle brackets in
            ' attribute values when it saves, and XmlTextReader unescapes them when it reads, so a
            ' title holding such characters comes back unchanged.
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.WebSite)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "Update")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.Update)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "Language")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.Language)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Tabulation")
            ' Text entries are written back exactly as they are held. A size or tab value keeps
            ' the same characters through a save and a later load.
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Tabulation)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_4Edit")
            ' Each Boolean is written in VB's text form, True or False, whatever form it had in
            ' the file. A flag loaded from "1" is held as True and saved as "True".
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_IntellisenseIn")
            ' The entries are written in the order Lire_Option tests them, but loading does not
            ' depend on that order, because each element is matched by its name wherever it sits
            ' in the file.
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_IntellisenseIn)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_IntellisenseOut")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_IntellisenseOut)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Border")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Border)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "HTML_Det")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.HTML_Det)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_Tabulation")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_Tabulation)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_IntellisenseIn")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_IntellisenseIn)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "PHP_IntellisenseOut")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.PHP_IntellisenseOut)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_Tabulation")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_Tabulation)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_IntellisenseIn")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_IntellisenseIn)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JSP_IntellisenseOut")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JSP_IntellisenseOut)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Tabulation")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Tabulation)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "CSS_Intellisense")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.CSS_Intellisense)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "JAVASCRIPT_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.JAVASCRIPT_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "TEXTE_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.TEXTE_Sur)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_Police")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_Police)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_PoliceSize")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_PoliceSize)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_4Edit")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_4Edit)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_Space")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_Space)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_Line")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_Line)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_NumberLine")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_NumberLine)
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Option")
            _Language_xml_node.SetAttribute("name", "XML_Sur")
            _Language_xml_node.SetAttribute("value", Option_WebzDitor.XML_Sur)
            ' XML_Sur is the last of the 68 Option elements. A new setting needs a block here and
            ' a branch with the same name in Lire_Option; with only one of the two, its value is
            ' not restored on the next load.
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            ' Save writes with the encoding named in the declaration, iso-8859-1, not with the
            ' encoding WriteAllText used for the skeleton.
            _Language_xml_doc.Save("" & Application.StartupPath & "\config\options.xml")

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Enregistrer_Option = Nothing
    End Function

    ''' <summary>
    ''' Pushes the current settings to the interface in four steps. It sets the language texts of
    ''' every form, picks the current site from config\site.xml, fills the site list of the file
    ''' explorer, and refreshes each open editor. Option_WebzDitor must already hold the wanted
    ''' values when this is called.
    ''' </summary>
    Public Shared Function Appliquer_Option()
        ' An exception in any step stops all the steps after it, including the editor refresh, and
        ' is shown through Deboguer.
        Try

            ' The language routines run one after another with no arguments and no branching. A
            ' form that needs its texts set must have its own call in this list.
            Class_Language.AUTRE_Langue()
            Class_Language.Form1_Langue()
            Class_Language.AboutBox1_Langue()
            Class_Language.AllerALaLigne_Langue()
            Class_Language.Box_CSS_Ajouter_Classe_Langue()
            Class_Language.Box_CSS_Langue()
            Class_Language.Box_Explorateur_Fichier_Langue()
            Class_Language.Box_Insertion_Langue()
            Class_Language.Box_Inspecteur_Langue()
            Class_Language.Box_PressePapier_Langue()
            Class_Language.Box_Rechercher_Remplacer_Langue()
            Class_Language.Box_Validateur_Langue()
            Class_Language.Box_Validation_Apercu_Fichier_Langue()
            Class_Language.Caractere_speciaux_Langue()
            Class_Language.Colorisation_Syntaxe_Langue()
            Class_Language.Configuration_Environement_Langue()
            Class_Language.Gestionnaire_des_sites_Langue()
            Class_Language.Insertion_Ancre_Langue()
            Class_Language.Insertion_Balise_DIV_Langue()
            Class_Language.Insertion_Bouton_Langue()
            Class_Language.Insertion_Bouton_Radio_Langue()
            Class_Language.Insertion_Case_A_Cocher_Langue()
            Class_Language.Insertion_Champ_Fichier_Langue()
            Class_Language.Insertion_Champ_Image_Langue()
            Class_Language.Insertion_Champ_Texte_Langue()
            Class_Language.Insertion_Flash_Langue()
            Class_Language.Insertion_Formulaire_Langue()
            Class_Language.Insertion_Hyperlien_Langue()
            Class_Language.Insertion_Image_Langue()
            Class_Language.Insertion_Messagerie_Langue()
            Class_Language.Insertion_Tableau_Langue()
            Class_Language.Insertion_Zone_Texte_Langue()
            Class_Language.Modifier_outils_externes_Langue()
            Class_Language.Modifier_Site_Langue()
            Class_Language.Modifier_un_outil_externe_Langue()
            Class_Language.Nouveau_Document_CSS_Langue()
            Class_Language.Nouveau_Document_HTML_Langue()
            Class_Language.Nouveau_Document_PHP_Langue()
            Class_Language.Nouveau_Document_JSP_Langue()
            Class_Language.Nouveau_Document_Texte_Langue()
            Class_Language.Nouveau_Document_XML_Langue()
            Class_Language.Nouveau_Document_JavaScript_Langue()
            Class_Language.Nouveau_outil_externe_Langue()
            Class_Language.Nouveau_Site_1_Langue()
            Class_Language.Nouveau_Site_3_Langue()
            Class_Language.Nouveau_Site_Langue()
            Class_Language.Options_CSS_Langue()
            Class_Language.Options_General_Langue()
            Class_Language.Options_HTML_Langue()
            Class_Language.Options_PHP_Langue()
            Class_Language.Options_JSP_Langue()
            Class_Language.Options_JavaScript_Langue()
            Class_Language.Options_Texte_Langue()
            Class_Language.Options_XML_Langue()
            Class_Language.Options_Langue()
            Class_Language.Recuperer_fichier_non_enregistrer_Langue()
            Class_Language.ToolBox_Item_Langue()


            ' The file is read only when it exists. Without it, Site_Actuel is left as it was.
            If My.Computer.FileSystem.FileExists("" & Application.StartupPath & "\config\site.xml") = True Then
                ' This reader only picks the current site. It is closed in the Finally before the
                ' same file is opened again to build the site list, so the two passes never hold
                ' the file at the same time.
                Dim XmlR_Fichier As XmlTextReader = New XmlTextReader("" & Application.StartupPath & "\config\site.xml")
                Try
                ' OpenWebSite is tested for each Site element inside the loop. With the flag False
                ' the whole file is still read, but nothing is taken from it.
                While XmlR_Fichier.Read()
                    Select Case XmlR_Fichier.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlR_Fichier.Name
                                ' The attributes read are title, path and the one spelled adress.
                                ' A Site element without one of them gives Nothing for that field,
                                ' because GetAttribute returns Nothing and CStr keeps it.
                                Case "Site"
                                    ' Site_Actuel changes only when OpenWebSite is True and a Site
                                    ' title equals WebSite exactly; otherwise it keeps its earlier
                                    ' values. If several Site elements share that title, the last
                                    ' one in the file wins.
                                    If Option_WebzDitor.OpenWebSite = True Then
                                        If XmlR_Fichier.GetAttribute("title") = Option_WebzDitor.WebSite Then
                                            ' Titre, Dossier and Adresse are set together from the
                                            ' same element, so after a match all three describe
                                            ' the same Site entry.
                                            Site_Actuel.Titre = CStr(XmlR_Fichier.GetAttribute("title"))
                                            ' Dossier is passed further down to
                                            ' ExpTree2.ExpandANode once the combo entry for Titre
                                            ' is found.
                                            Site_Actuel.Dossier = CStr(XmlR_Fichier.GetAttribute("path"))
                                            Site_Actuel.Adresse = CStr(XmlR_Fichier.GetAttribute("adress"))
                                        End If
                                    End If
                            End Select
                    End Select
                End While
                Finally
                XmlR_Fichier.Close()
                End Try
            End If

            ' _Fichier holds each title only between reading it and adding it to the combo.
            Dim _Fichier As String

            ' A second pass over the same file lists every Site title in the explorer combo, in
            ' file order.
            If My.Computer.FileSystem.FileExists("" & Application.StartupPath & "\config\site.xml") = True Then
                ' The combo is cleared only when site.xml exists. Without the file its old items
                ' remain, and the separator and LANGUAGEs.Val5 below are appended to them once
                ' more.
                Form1.Explorateur_de_Fichiers.ComboBox1.Items.Clear()
                Dim XmlReader_Fichier As XmlTextReader = New XmlTextReader("" & Application.StartupPath & "\config\site.xml")
                Try
                While XmlReader_Fichier.Read()
                    Select Case XmlReader_Fichier.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlReader_Fichier.Name
                                Case "Site"
                                    ' A Site element with no title attribute gives Nothing here.
                                    ' ComboBox.Items.Add throws on a null item, and that exception
                                    ' ends the whole method in the catch, so the editor refresh is
                                    ' skipped.
                                    _Fichier = CStr(XmlReader_Fichier.GetAttribute("title"))
                                    Form1.Explorateur_de_Fichiers.ComboBox1.Items.Add(_Fichier)
                            End Select
                    End Select
                End While
                Finally
                XmlReader_Fichier.Close()
                End Try
            End If

            ' The separator and LANGUAGEs.Val5 are added after all site titles, so they are always
            ' the last two entries.
            Form1.Explorateur_de_Fichiers.ComboBox1.Items.Add("---------------")
            ' These two entries are added whether or not site.xml exists, so from this point on
            ' the combo holds at least two items.
            Form1.Explorateur_de_Fichiers.ComboBox1.Items.Add(LANGUAGEs.Val5)

            ' Every entry equal to Site_Actuel.Titre is selected in turn, so with duplicate titles
            ' the last match stays selected. Each match also expands Site_Actuel.Dossier in
            ' ExpTree2 and brings TabPage2 to the front. With no match, the selection is not
            ' changed by this loop.
            For i As Integer = 0 To Form1.Explorateur_de_Fichiers.ComboBox1.Items.Count - 1
                ' Item returns Object, so this comparison is resolved at run time against the
                ' title string. The separator and the Val5 entry are tested as well, so a site
                ' titled the same as either of them would match it too.
                If Form1.Explorateur_de_Fichiers.ComboBox1.Items.Item(i) = Site_Actuel.Titre Then
                    ' Setting SelectedIndex to a different index raises the combo's
                    ' SelectedIndexChanged event, so any handler attached to that event runs at
                    ' this point, before the tree is expanded.
                    Form1.Explorateur_de_Fichiers.ComboBox1.SelectedIndex = i
                    ' If no Site entry matched earlier, Site_Actuel still holds its previous
                    ' values, and the folder from those values is expanded whenever its title is
                    ' found among the items.
                    Form1.Explorateur_de_Fichiers.ExpTree2.ExpandANode(Site_Actuel.Dossier)
                    ' TabPage2 is brought forward on every match, whichever tab was open before.
                    Form1.Explorateur_de_Fichiers.TabControl1.SelectedTab = Form1.Explorateur_de_Fichiers.TabPage2
                End If
            Next


            ' Only MDI children of the eight listed types get AppliquerOption; any other child
            ' form is skipped.
            For Each frm As Form In Form1.MdiChildren
                ' The TypeOf tests run in order and stop at the first match. Each editor type
                ' declares its own AppliquerOption, so the form must be cast to that type before
                ' the call.
                If TypeOf (frm) Is doc_Editeur_CSS Then
                    CType(frm, doc_Editeur_CSS).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_HTML Then
                    CType(frm, doc_Editeur_HTML).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_JavaScript Then
                    CType(frm, doc_Editeur_JavaScript).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_JSP Then
                    CType(frm, doc_Editeur_JSP).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_PHP Then
                    CType(frm, doc_Editeur_PHP).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_Texte Then
                    CType(frm, doc_Editeur_Texte).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_Editeur_XML Then
                    CType(frm, doc_Editeur_XML).AppliquerOption()
                ElseIf TypeOf (frm) Is doc_PageDemarrage Then
                    CType(frm, doc_PageDemarrage).AppliquerOption()
                End If
            Next

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Appliquer_Option = Nothing
    End Function

#Region "POSITION"

    ''' <summary>
    ''' Saves one docked panel's state to config\Fichier, replacing that file. Fichier is a bare
    ''' file name joined to the config folder path, so panels that share a name overwrite each
    ''' other's settings.
    ''' </summary>
    Public Shared Function Enregistrer_Panel(ByVal Paneau As WeifenLuo.WinFormsUI.DockContent, ByVal Fichier As String)
        Try

            Dim _Language_xml_ecire As String
            _Language_xml_ecire = CStr("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "iso-8859-1" & Chr(34) & " ?>" & System.Environment.NewLine & "<Root>" & System.Environment.NewLine & "</Root>")
            ' Same skeleton pattern as Enregistrer_Option. The target file is emptied to a bare
            ' Root before the new entries are built, and is complete only after Save.
            My.Computer.FileSystem.WriteAllText("" & Application.StartupPath & "\config\" & Fichier & "", _Language_xml_ecire, False)

            ' Fichier is added to the config path as it is given, with no extension appended, so
            ' callers pass the full file name. Ouverture_Panel builds the path the same way.
            Dim _Language_xml_doc As XmlDocument = New XmlDocument()
            _Language_xml_doc.Load("" & Application.StartupPath & "\config\" & Fichier & "")

            Dim _Language_xml_root As XmlNodeList = _Language_xml_doc.GetElementsByTagName("Root")
            Dim _Language_xml_node As XmlElement

            ' One Pane element is written per property, keyed by the property attribute.
            ' Ouverture_Panel matches these property strings exactly.
            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "DockState")
            ' CStr on the DockState enum stores its numeric value. Ouverture_Panel reads it back
            ' with CInt, which could not convert a member name.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.DockState))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Height")
            ' Height and Width are the panel's current size in pixels when it is saved, whatever
            ' its dock state is at that moment.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Height))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Width")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Width))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Location.X")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Location.X))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Location.Y")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Location.Y))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Bottom")
            ' Bounds.Bottom is Top plus Height, and Bounds.Right is Left plus Width. For a panel
            ' at (10,20) sized 300 by 200, the file gets Bottom 220 and Right 310.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Bottom))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Height")
            ' Bounds.Height is the same number as Height and as Bounds.Size.Height, so one value
            ' is written under several property names.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Height))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Left")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Left))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Right")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Right))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Top")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Top))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Size.Height")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Size.Height))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Size.Width")
            ' Ouverture_Panel takes the width from Bounds.Size.Width and the height from
            ' Bounds.Height. These are two different keys, and renaming either one on this side
            ' stops that dimension from being restored.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Size.Width))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Location.X")
            ' Bounds.Location.X and Bounds.X both equal Bounds.Left, and Bounds.Location.Y and
            ' Bounds.Y both equal Bounds.Top.
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Location.X))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Location.Y")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Location.Y))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.X")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.X))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Pane")
            _Language_xml_node.SetAttribute("property", "Bounds.Y")
            _Language_xml_node.SetAttribute("value", CStr(Paneau.Bounds.Y))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_doc.Save("" & Application.StartupPath & "\config\" & Fichier & "")

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Enregistrer_Panel = Nothing
    End Function

    ''' <summary>
    ''' Saves Form1's location, size and window state to config\window.xml, replacing the file.
    ''' </summary>
    Public Shared Function Enregistrer_Fenetre()
        Try

            Dim _Language_xml_ecire As String
            _Language_xml_ecire = CStr("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "iso-8859-1" & Chr(34) & " ?>" & System.Environment.NewLine & "<Root>" & System.Environment.NewLine & "</Root>")
            ' Same skeleton pattern as Enregistrer_Option. window.xml holds only an empty Root
            ' until Save below succeeds.
            My.Computer.FileSystem.WriteAllText("" & Application.StartupPath & "\config\window.xml", _Language_xml_ecire, False)

            Dim _Language_xml_doc As XmlDocument = New XmlDocument()
            _Language_xml_doc.Load("" & Application.StartupPath & "\config\window.xml")

            Dim _Language_xml_root As XmlNodeList = _Language_xml_doc.GetElementsByTagName("Root")
            Dim _Language_xml_node As XmlElement

            ' Window elements carry property and value attributes just as Pane elements do.
            ' Ouverture_Fenetre matches only the element name Window, so the two kinds of file are
            ' not interchangeable.
            _Language_xml_node = _Language_xml_doc.CreateElement("Window")
            _Language_xml_node.SetAttribute("property", "Location.X")
            ' These are the current values, so while the window is maximized they are the
            ' maximized position and size, not the restored ones.
            _Language_xml_node.SetAttribute("value", CStr(Form1.Location.X))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Window")
            _Language_xml_node.SetAttribute("property", "Location.Y")
            _Language_xml_node.SetAttribute("value", CStr(Form1.Location.Y))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Window")
            _Language_xml_node.SetAttribute("property", "Size.Height")
            _Language_xml_node.SetAttribute("value", CStr(Form1.Size.Height))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_node = _Language_xml_doc.CreateElement("Window")
            _Language_xml_node.SetAttribute("property", "Size.Width")
            _Language_xml_node.SetAttribute("value", CStr(Form1.Size.Width))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            ' The window state is written after the location and size. The file is read back in
            ' document order, so the state is applied last, after the window has been placed and
            ' sized.
            _Language_xml_node = _Language_xml_doc.CreateElement("Window")
            ' The key is spelled WindowsState both here and in Ouverture_Fenetre. Renaming it on
            ' one side alone stops the state from being restored.
            _Language_xml_node.SetAttribute("property", "WindowsState")
            ' CStr on a FormWindowState gives its number, not its name: Normal is "0", Minimized
            ' "1" and Maximized "2". Those are the exact strings Ouverture_Fenetre compares
            ' against, so this must stay numeric.
            _Language_xml_node.SetAttribute("value", CStr(Form1.WindowState))
            _Language_xml_doc.DocumentElement.AppendChild(_Language_xml_node)

            _Language_xml_doc.Save("" & Application.StartupPath & "\config\window.xml")

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Enregistrer_Fenetre = Nothing
    End Function

    ''' <summary>
    ''' Shows Paneau in Form1.DockPanel, then applies what Enregistrer_Panel stored in
    ''' config\Fichier. The panel is shown even when the file does not exist.
    ''' </summary>
    Public Shared Function Ouverture_Panel(ByVal Paneau As WeifenLuo.WinFormsUI.DockContent, ByVal Fichier As String)
        Try
            ' Show attaches the panel to Form1.DockPanel before any saved property is applied. The
            ' DockState read below is therefore set on a panel that already belongs to that dock
            ' panel.
            Paneau.Show(Form1.DockPanel)

            ' These four start at 0 and keep it for any property missing from the file, or when
            ' the file does not exist. SetDesktopBounds below runs in either case.
            Dim _Panel_height, _Panel_width, _Panel_x, _Panel_Y As Integer

            ' The path is built exactly as Enregistrer_Panel builds it, so the same Fichier
            ' argument reaches the same file.
            If My.Computer.FileSystem.FileExists("" & Application.StartupPath & "\config\" & Fichier & "") = True Then
                Dim _Panel_reader As XmlTextReader = New XmlTextReader("" & Application.StartupPath & "\config\" & Fichier & "")

                Try
                While _Panel_reader.Read()

                    Select Case _Panel_reader.NodeType

                        Case XmlNodeType.Element

                            Select Case _Panel_reader.Name

                                ' Pane elements are matched wherever they sit in the file. If a
                                ' property appears twice, its later value is the one kept.
                                Case "Pane"

                                    ' Each Pane is matched by its property attribute. A key with
                                    ' no branch here is read and then passed over.
                                    If _Panel_reader.GetAttribute("property") = "DockState" Then
                                        ' DockState was stored as its number. CInt turns the text
                                        ' back into an Integer, which VB converts implicitly to
                                        ' the enum.
                                        Paneau.DockState = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Height" Then
                                        ' Height, Width and Location take effect as soon as they
                                        ' are read. SetDesktopBounds after the loop then sets
                                        ' position and size again, so the final geometry comes
                                        ' from the Bounds values.
                                        Paneau.Height = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Width" Then
                                        Paneau.Width = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Location.X" Then
                                        ' Only X comes from the file here; Y is taken from Form1's
                                        ' current location, not from the panel.
                                        Paneau.Location = New Point(CInt(_Panel_reader.GetAttribute("value")), Form1.Location.Y)

                                    ElseIf _Panel_reader.GetAttribute("property") = "Location.Y" Then
                                        ' Only Y comes from the file here; X is taken from Form1's
                                        ' current location, not from the panel.
                                        Paneau.Location = New Point(Form1.Location.X, CInt(_Panel_reader.GetAttribute("value")))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Bounds.Left" Then
                                        ' The saved Left goes into _Panel_x and the saved Top
                                        ' into _Panel_Y. These become the first and second
                                        ' arguments of SetDesktopBounds, in that order.
                                        _Panel_x = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Bounds.Top" Then
                                        _Panel_Y = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Bounds.Height" Then
                                        ' Bounds.Height supplies the height argument. With
                                        ' Bounds.Left 10, Bounds.Top 20, Bounds.Size.Width 300 and
                                        ' Bounds.Height 200 in the file, the call after the loop
                                        ' is SetDesktopBounds(10, 20, 300, 200).
                                        _Panel_height = CInt(_Panel_reader.GetAttribute("value"))

                                    ElseIf _Panel_reader.GetAttribute("property") = "Bounds.Size.Width" Then
                                        _Panel_width = CInt(_Panel_reader.GetAttribute("value"))

                                    End If

                            End Select

                    End Select

                End While

                Finally
                _Panel_reader.Close()
                End Try


            End If

            ' SetDesktopBounds takes x, y, width and height in that order, in desktop coordinates,
            ' and applies them in a single call.
            Paneau.SetDesktopBounds(_Panel_x, _Panel_Y, _Panel_width, _Panel_height)

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Ouverture_Panel = Nothing
    End Function

    ''' <summary>
    ''' Restores Form1 from config\window.xml. With no file, the window keeps its current placement
    ''' and state.
    ''' </summary>
    Public Shared Function Ouverture_Fenetre()
        Try
            If My.Computer.FileSystem.FileExists("" & Application.StartupPath & "\config\window.xml") = True Then
                ' The saved position holds: the window is no longer centred when it is shown.
                Form1.StartPosition = System.Windows.Forms.FormStartPosition.Manual
                ' The reader is created after StartPosition has been set, so even a window.xml
                ' with no Window elements switches Form1 to manual placement.
                Dim _Fenetre_reader As XmlTextReader = New XmlTextReader("" & Application.StartupPath & "\config\window.xml")

                Try
                While _Fenetre_reader.Read()

                    Select Case _Fenetre_reader.NodeType

                        Case XmlNodeType.Element

                            Select Case _Fenetre_reader.Name

                                Case "Window"

                                    ' CInt throws on text that is not numeric, which ends the read
                                    ' in the catch. Properties applied before that entry stay
                                    ' applied.
                                    If _Fenetre_reader.GetAttribute("property") = "Location.X" Then
                                        ' Each coordinate is applied alone, and the other is taken
                                        ' from the form's current location. With a saved X of 100
                                        ' and Y of 50 and the form at (0,0), this gives (100,0)
                                        ' and then (100,50).
                                        Form1.Location = New Point(CInt(_Fenetre_reader.GetAttribute("value")), Form1.Location.Y)

                                    ElseIf _Fenetre_reader.GetAttribute("property") = "Location.Y" Then
                                        Form1.Location = New Point(Form1.Location.X, CInt(_Fenetre_reader.GetAttribute("value")))

                                    ElseIf _Fenetre_reader.GetAttribute("property") = "Size.Width" Then
                                        ' The Point converts to a Size with the same two numbers,
                                        ' and the other dimension is kept. Height is written
                                        ' first, so with a saved height of 600 and width of 800,
                                        ' the size becomes (current width, 600) and then (800,
                                        ' 600).
                                        Form1.Size = New Point(CInt(_Fenetre_reader.GetAttribute("value")), Form1.Size.Height)

                                    ElseIf _Fenetre_reader.GetAttribute("property") = "Size.Height" Then
                                        Form1.Size = New Point(Form1.Size.Width, CInt(_Fenetre_reader.GetAttribute("value")))

                                    ElseIf _Fenetre_reader.GetAttribute("property") = "WindowsState" Then
                                        ' Only "0", "1" and "2" are recognised; any other value
                                        ' leaves the window state unchanged.
                                        If _Fenetre_reader.GetAttribute("value") = "0" Then
                                            ' The three tests are separate Ifs, not ElseIfs, but
                                            ' one value can equal only one of the strings, so at
                                            ' most one of the assignments runs.
                                            Form1.WindowState = System.Windows.Forms.FormWindowState.Normal
                                        End If
                                        If _Fenetre_reader.GetAttribute("value") = "2" Then
                                            Form1.WindowState = System.Windows.Forms.FormWindowState.Maximized
                                        End If
                                        If _Fenetre_reader.GetAttribute("value") = "1" Then
                                            ' The state restored is the state at the time of
                                            ' saving, so a window saved while minimized opens
                                            ' minimized again.
                                            Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized
                                        End If

                                    End If

                            End Select

                    End Select

                End While

                Finally
                _Fenetre_reader.Close()
                End Try
            End If

        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        Ouverture_Fenetre = Nothing
    End Function

#End Region

End Class
