Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the whole XML syntax definition in memory and writes it to syntaxes\xml.syn under the
    ''' application folder, replacing any file already there. The document has a declaration, one
    ''' Language element holding the FileTypes list, every Block rule, and then one Style element
    ''' per colour category. Style values are read from PropertyGrid1 at the moment of the call, so
    ''' unsaved grid edits are included. Nothing reaches the disk until the final Save, so an
    ''' exception anywhere above it leaves the old file untouched.
    ''' </summary>
    Private Sub Enregistrer_XML()
        ' Color is a structure, so both variables start as Color.Empty, and assigning Nothing
        ' later resets them to Color.Empty as well. Color.Name returns the colour's name for named
        ' colours, for example "Red" or "WhiteSmoke". For any other colour it returns the ARGB
        ' value as lowercase hex without a "#", for example "ff336699". Color.Empty has no name,
        ' so its Name is "0". That is what gets written when a category has no ForeColor or
        ' BackColor entry.
        Dim Default_Color, Background_Color As New System.Drawing.Color
        ' The three flag strings get no starting value, so each is Nothing until a property scan
        ' assigns it. They hold the exact text written to the Bold, Italic and Underline
        ' attributes of one Style element at a time, and they are cleared again before every scan.
        Dim Style_Bold, Style_Italic, Style_Underline As String
        ' NewRoot is only declared here. It stays Nothing until it is pointed at the finished
        ' document, after every Block element is in place. Reading NewRoot.Root before that
        ' assignment would throw a NullReferenceException.
        Dim NewRoot As Xml.Linq.XDocument
        '################
        Dim XName_Syntax As Xml.Linq.XNamespace = ""
        ' XName_Syntax is the empty namespace, so every element and attribute is written without a
        ' namespace prefix or xmlns declaration. Several XNames are reused across element kinds.
        ' "Name" labels FileType, Block, PatternGroup and Child, and "Text" appears on both
        ' Pattern and Scope.
        Dim XName_Language As Xml.Linq.XName = XName_Syntax.GetName("Language")
        ' This one variable supplies the attribute name for Language, FileType, Block,
        ' PatternGroup and Child alike. Editing its text would therefore rename that attribute on
        ' every one of those elements in the saved file, not only on Language.
        Dim XName_Language_Name As Xml.Linq.XName = XName_Syntax.GetName("Name")
        ' Startblock is written only on Language, and it is added right after the Name attribute.
        ' The saved element therefore lists Name first and Startblock second.
        Dim XName_Language_Startup As Xml.Linq.XName = XName_Syntax.GetName("Startblock")
        ' Only one FileTypes element is written. It becomes the first child of Language, ahead of
        ' every Block, because it is attached before any block is built.
        Dim XName_FileTypes As Xml.Linq.XName = XName_Syntax.GetName("FileTypes")
        Dim XName_FileType As Xml.Linq.XName = XName_Syntax.GetName("FileType")
        ' Each FileType carries exactly two attributes, Extension and then Name, in the order they
        ' are added below.
        Dim XName_FileType_Extension As Xml.Linq.XName = XName_Syntax.GetName("Extension")
        ' Every Block carries Name, Style and IsMultiline. EscapeChar appears on the text block
        ' and on every block from HTML Tag onward. The six blocks built between those two omit it.
        Dim XName_Block As Xml.Linq.XName = XName_Syntax.GetName("Block")
        ' Blocks, Scopes and PatternGroups use this name for the attribute that points at a Style
        ' element. The Style elements themselves take their element name from the parsed text at
        ' the end, not from this XName. The two only share the spelling.
        Dim XName_Block_Style As Xml.Linq.XName = XName_Syntax.GetName("Style")
        ' Every EscapeChar value given below is the empty string. XAttribute accepts an empty
        ' value, so the attribute is still written, as EscapeChar="".
        Dim XName_Block_EscapeChar As Xml.Linq.XName = XName_Syntax.GetName("EscapeChar")
        ' IsMultiline is always written as lowercase "true" or "false" text. The Bold, Italic and
        ' Underline values on the Style elements come from CStr instead, which gives capitalised
        ' "True" or "False".
        Dim XName_Block_IsMultiline As Xml.Linq.XName = XName_Syntax.GetName("IsMultiline")
        ' A Keywords section is written for three blocks. It is empty in the text block and holds
        ' PatternGroups in the HTML JavaScript and ASP blocks.
        Dim XName_Block_Keywords As Xml.Linq.XName = XName_Syntax.GetName("Keywords")
        ' An Operators section appears in four blocks: text, with the entity group; HTML
        ' JavaScript; HTML Tag, with the attribute group; and ASP. Each section holds one or more
        ' PatternGroup elements.
        Dim XName_Block_Operators As Xml.Linq.XName = XName_Syntax.GetName("Operators")
        ' A PatternGroup carries Name and Style. It holds Pattern elements, a Patterns word list,
        ' or both. The ASP keyword group shows the third case: three Pattern elements come before
        ' its word list.
        Dim XName_Block_PatternGroup As Xml.Linq.XName = XName_Syntax.GetName("PatternGroup")
        Dim XName_Block_Pattern As Xml.Linq.XName = XName_Syntax.GetName("Pattern")
        ' On a Pattern, Text holds the text to match. On a Scope it holds a short summary such as
        ' "{...}" or "<%...%>". For the string and ASP comment scopes it holds the empty string.
        Dim XName_Block_Pattern_Text As Xml.Linq.XName = XName_Syntax.GetName("Text")
        ' A ChildBlocks section lists, by name, the blocks allowed inside the block that owns it.
        ' HTML gnu, ASP Header, ASP String, ASP Comment, the two Script String blocks and Script
        ' MultiComment have no such section, so they list no children.
        Dim XName_Block_ChildBlocks As Xml.Linq.XName = XName_Syntax.GetName("ChildBlocks")
        Dim XName_Block_ChildBlocks_Child As Xml.Linq.XName = XName_Syntax.GetName("Child")
        ' TerminateChildren is written only with the value "true", and only on four blocks: HTML
        ' JavaScriptMain, HTML StyleMain, HTML Style and ASP.
        Dim XName_Block_TerminateChildren As Xml.Linq.XName = XName_Syntax.GetName("TerminateChildren")
        ' This name serves the BackColor attribute of a Block, which only HTML JavaScriptMain
        ' sets. The BackColor on each Style element comes from the parsed text instead.
        Dim XName_Block_BackColor As Xml.Linq.XName = XName_Syntax.GetName("BackColor")
        ' Seventeen of the eighteen blocks get exactly one Scope element. The text block is the
        ' only one without a Scope.
        Dim XName_Block_Scope As Xml.Linq.XName = XName_Syntax.GetName("Scope")
        ' Start and End hold the literal delimiter text. When the file is saved, characters such
        ' as "<", "&" and the double quote are escaped inside the attribute value, and they read
        ' back unchanged.
        Dim XName_Block_Scope_Start As Xml.Linq.XName = XName_Syntax.GetName("Start")
        Dim XName_Block_Scope_End As Xml.Linq.XName = XName_Syntax.GetName("End")
        ' Only the Scope of HTML JavaScriptMain carries SpawnBlockOnStart.
        Dim XName_Block_Scope_SpawnBlockOnStart As Xml.Linq.XName = XName_Syntax.GetName("SpawnBlockOnStart")
        ' "Patterns" is the element that holds a whole space-separated word list. "Pattern" holds
        ' a single text.
        Dim XName_Block_Patterns_xlmns As Xml.Linq.XName = XName_Syntax.GetName("Patterns")
        ' IsComplex is only ever added with the value "true". A Pattern that is matched literally
        ' has no IsComplex attribute at all.
        Dim XName_Block_Patterns_Pattern_IsComplex As Xml.Linq.XName = XName_Syntax.GetName("IsComplex")
        ' IsSeparator is likewise only written as "true". Patterns without it have no such
        ' attribute.
        Dim XName_Block_Patterns_Pattern_IsSeparator As Xml.Linq.XName = XName_Syntax.GetName("IsSeparator")
        '################
        Dim New_Doc As New Xml.Linq.XDocument(New Xml.Linq.XDeclaration("1.0", "utf-8", Nothing), Nothing)
        ' The declaration's "utf-8" encoding is applied when Save writes the file.
        With New_Doc


            ' Language is the only element placed directly under the document. Everything else,
            ' including the Style elements added after it is built, goes inside it.
            Dim New_Language As New Xml.Linq.XElement(XName_Language)
            ' The Language Name "XML" is kept apart from the display names written on each
            ' FileType below. The language has its own name, and each FileType has its own.
            New_Language.Add(New Xml.Linq.XAttribute(XName_Language_Name, "XML"))
            ' Startblock names the block the editor begins in. It must equal the Name attribute of
            ' one of the Block elements below; here that is the first block, "text". Renaming
            ' either one without the other breaks the link.
            New_Language.Add(New Xml.Linq.XAttribute(XName_Language_Startup, "text"))
            ' Within this With, a call that starts with a dot, such as .Add, goes to New_Language.
            ' The nested With on New_FileTypes redirects those calls until its End With. The
            ' position of each End With therefore decides which element receives each Add.
            With New_Language
                ' FileTypes receives all of its entries first and is attached to Language only
                ' afterwards.
                Dim New_FileTypes As New Xml.Linq.XElement(XName_FileTypes)
                With New_FileTypes
                    Dim New_FileType As Xml.Linq.XElement
                    ' A new element is created before each entry. Without that, the next Extension
                    ' attribute would go onto the element that already has one, and XElement
                    ' throws InvalidOperationException for a duplicate attribute name.
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    ' Each FileType pairs an extension, with its leading dot, with a display name.
                    ' New_FileType is replaced by a new element before each entry, so the six
                    ' entries are separate elements.
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".xml"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, "XML file"))
                    ' Inside the With on New_FileTypes, .Add makes each FileType a child of
                    ' FileTypes. The saved order follows the Add calls: .xml, .xsl, .res, .syn,
                    ' .config, .csproj.
                    .Add(New_FileType)
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".xsl"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, "XSL/XSLT file"))
                    .Add(New_FileType)
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".res"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, "RES file"))
                    .Add(New_FileType)
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".syn"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, "Compona Syntax file"))
                    .Add(New_FileType)
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".config"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, ".NET Config file"))
                    .Add(New_FileType)
                    New_FileType = New Xml.Linq.XElement(XName_FileType)
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_FileType_Extension, ".csproj"))
                    New_FileType.Add(New Xml.Linq.XAttribute(XName_Language_Name, "C# Project file"))
                    .Add(New_FileType)
                End With
                ' This .Add sits outside the FileTypes With, so it attaches FileTypes to Language
                ' rather than nesting it inside itself.
                .Add(New_FileTypes)
            End With


            ' The working variables below are declared inside this With, so they exist only until
            ' its End With. Each later With on New_Language declares its own New_Block,
            ' New_Section and New_Group under the same names.
            With New_Language
                ' Every block, section and group is built in a newly created element held in these
                ' variables. Reassigning a variable after its element has been attached leaves the
                ' attached element in the tree unchanged.
                Dim New_Block As Xml.Linq.XElement
                Dim New_Section As Xml.Linq.XElement
                Dim New_Group As Xml.Linq.XElement
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                ' Inside this With, .Add puts attributes and sections on the text block. The block
                ' itself reaches Language only through the .Add after the matching End With.
                With New_Block
                    ' The block Name is lowercase "text" while its Style is "Text". The Name must
                    ' match Startblock on Language. The Style must match the Style element named
                    ' "Text", the first Style element written at the end.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "text"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Text"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    ' The text block gets a Keywords section with no PatternGroup inside, so it
                    ' defines no keywords of its own.
                    New_Section = New Xml.Linq.XElement(XName_Block_Keywords)
                    ' Adding an empty string gives the element text content. It is therefore saved
                    ' as <Keywords></Keywords> rather than the self-closing <Keywords />.
                    New_Section.Add("")
                    ' Keywords is attached before Operators and ChildBlocks, giving the text block
                    ' the child order Keywords, Operators, ChildBlocks.
                    .Add(New_Section)
                    ' This Operators section holds only the HTML Chars group built next.
                    New_Section = New Xml.Linq.XElement(XName_Block_Operators)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        ' The group's Name and Style are both "HTML Chars". Nothing in this
                        ' document refers to a group by its Name. Only the Style value links the
                        ' group to another element.
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Chars"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Chars"))
                        ' XAttribute escapes "&" when the document is saved. The entity text
                        ' therefore appears doubled in the file: "&AElig;" is stored as
                        ' "&amp;AElig;" and reads back as "&AElig;". The same applies to "&amp;"
                        ' further down, which is stored as "&amp;amp;". Each entity gets its own
                        ' Pattern element, and all share the "HTML Chars" style, which is written
                        ' later as a Style element.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&AElig;")))
                        ' Each entity gets its own Pattern without IsComplex, so all one hundred
                        ' entries in this group are literal texts.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Aacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Acirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Agrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Aring;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Atilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Auml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ccedil;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ETH;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Eacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ecirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Egrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Euml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Iacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Icirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Igrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Iuml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ntilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Oacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ocirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ograve;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Oslash;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Otilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ouml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&THORN;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Uacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ucirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Ugrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Uuml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&Yacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&aacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&acirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&acute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&aelig;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&agrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&amp;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&aring;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&atilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&auml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&brvbar;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ccedil;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&cedil;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&cent;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&copy;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&curren;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&deg;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&divide;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&eacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ecirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&egrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&eth;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&euml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&frac12;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&frac14;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&frac34;")))
                        ' "&gt;", "&lt;", "&quot;" and "&amp;" are among the five entities
                        ' predefined by XML. Here they are ordinary entries like the rest, with
                        ' the same style.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&gt;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&iacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&icirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&iexcl;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&igrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&iquest;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&iuml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&laquo;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&lt;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&macr;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&micro;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&middot;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&nbsp;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&not;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ntilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&oacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ocirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ograve;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ordf;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ordm;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&oslash;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&otilde;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ouml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&para;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&plusmn;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&pound;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&quot;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&raquo;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&reg;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&sect;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&shy;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&sup1;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&sup2;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&sup3;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&szlig;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&thorn;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&times;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&uacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ucirc;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&ugrave;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&uml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&uuml;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&yacute;")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&yen;")))
                        ' The entries run in ordinal order, capitals before lowercase, from
                        ' "&AElig;" to "&yuml;". The saved file keeps whatever order the Add calls
                        ' use, so inserting a new entity at its sorted place keeps duplicates easy
                        ' to spot.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&yuml;")))
                    End With
                    ' New_Section still refers to the Operators element at this point. The
                    ' finished group therefore goes into Operators, and the next .Add attaches
                    ' Operators to the text block.
                    New_Section.Add(New_Group)
                    .Add(New_Section)
                    ' The eight entries in this ChildBlocks section name the blocks that may begin
                    ' directly inside the start block.
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' Each Child refers to a Block by that block's Name attribute. Renaming a
                        ' Block means changing every Child and SpawnBlockOnStart that uses the old
                        ' name. Two prefixes in this list overlap: "<%@" (ASP Header) begins with
                        ' "<%" (ASP), and "<!--" (HTML Comment) begins with "<!" (HTML gnu). In
                        ' each pair, the longer prefix is listed first.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP Header")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "PHP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Comment")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML gnu")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML StyleMain")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML JavaScriptMain")))
                        ' HTML Tag comes last among the children. Its Scope Start "<" is a prefix
                        ' of the starts of ASP Header ("<%@"), ASP ("<%"), HTML Comment ("<!--"),
                        ' HTML gnu ("<!"), HTML StyleMain ("<Style>") and HTML JavaScriptMain
                        ' ("<script language=...").
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Tag")))
                    End With
                    ' ChildBlocks becomes the last child of the text block.
                    .Add(New_Section)
                End With
                ' The text block is the first Block added to Language, placed right after
                ' FileTypes.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' The Style attribute on a block, scope or group names a Style element written
                    ' further down. The names must match exactly, spaces and case included.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML JavaScriptMain"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML JavaScript"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    ' TerminateChildren is "true" here, as it is on HTML StyleMain, HTML Style and
                    ' ASP.
                    .Add(New Xml.Linq.XAttribute(XName_Block_TerminateChildren, "true"))
                    ' BackColor is written as a colour name. "WhiteSmoke" is one of the named
                    ' System.Drawing colours.
                    .Add(New Xml.Linq.XAttribute(XName_Block_BackColor, "WhiteSmoke"))
                    ' This block holds only a Scope, with no Keywords, Operators or ChildBlocks.
                    ' Its inner rules come from the HTML JavaScript block, which the Scope names
                    ' through SpawnBlockOnStart.
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' The doubled quotes are a single quote character in Visual Basic. The
                        ' start text is therefore <script language="javascript">, which the saved
                        ' attribute holds with its quotes escaped as &quot;.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<script language=""javascript"">"))
                        ' The End text "</script>" is lowercase like the Start text. The Text
                        ' attribute below uses "<Script>" with a capital S.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "</script>"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML JavaScript Pattern"))
                        ' Text holds "<Script>", which is not the same string as the Start value
                        ' above.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<Script>"))
                        ' SpawnBlockOnStart names the "HTML JavaScript" block defined further
                        ' down. Both names must stay identical.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_SpawnBlockOnStart, "HTML JavaScript"))
                    End With
                    ' Attaches the single Scope. The block then has exactly one child element.
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' For HTML StyleMain the Scope Start "<Style>" and the Scope Text are the same
                    ' string.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML StyleMain"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    ' TerminateChildren is set here, as on the JavaScript main block.
                    .Add(New Xml.Linq.XAttribute(XName_Block_TerminateChildren, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<Style>"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "</Style>"))
                        ' The Scope uses "HTML Style Pattern" while the block uses "HTML Style".
                        ' These are two separate Style elements written at the end, each read from
                        ' its own grid category.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style Pattern"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<Style>"))
                    End With
                    .Add(New_Section)
                    ' Three children are listed: ASP, HTML Style Comment, and the HTML Style brace
                    ' block.
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Comment")))
                        ' HTML Style is the brace-delimited block built next. It carries its own
                        ' children, among them HTML Style Value.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' Here the block Name is "HTML Style", but its Style is "HTML Style Attrib".
                    ' The Style element named "HTML Style" is used by HTML StyleMain and by this
                    ' block's Scope, not by the block itself.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style Attrib"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_TerminateChildren, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' The delimiters "{" and "}" are the same as those of the HTML JavaScript
                        ' block's Scope. The two blocks differ in their styles and children.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "{"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "}"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "{...}"))
                    End With
                    .Add(New_Section)
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Comment")))
                        ' HTML Style Value is the third child, after ASP and HTML Style Comment.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Value")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' HTML Style Value has no TerminateChildren attribute, unlike its parent HTML
                    ' Style.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Value"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style Value"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' With Start ":" and End ";", the text "color: red;" has " red" between
                        ' its two delimiters.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, ":"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, ";"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Style Value"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ":...;"))
                    End With
                    .Add(New_Section)
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' The two children are ASP and HTML Style Comment, so the value block can
                        ' contain those as well.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Comment")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' This block uses the Style "HTML Comment", the same Style element the HTML
                    ' Comment block uses.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Style Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "/*"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "*/"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Comment"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "/*...*/"))
                    End With
                    .Add(New_Section)
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' ASP is the only child of the style comment block.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' The Name "HTML JavaScript" also appears as the SpawnBlockOnStart value in
                    ' HTML JavaScriptMain and as the first Child in this block's own ChildBlocks
                    ' list.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML JavaScript"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML JavaScript"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "{"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "}"))
                        ' This Scope's Style is written as an empty value, Style="".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, ""))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "{...}"))
                    End With
                    .Add(New_Section)
                    ' This Keywords section holds two groups, Keywords and then Functions.
                    New_Section = New Xml.Linq.XElement(XName_Block_Keywords)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        ' The group names "Keywords" and "Functions" are reused in the ASP block.
                        ' No element here refers to a group by its Name, so the repeated names
                        ' link nothing together.
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Keywords"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Keywords"))
                        ' The keywords are one text value, with words separated by spaces and line
                        ' feeds. To add a keyword, insert it with a space beside an existing word.
                        ' The leading line feed and the trailing line feeds and tabs are part of
                        ' the saved text; LINQ to XML writes them as they are.
                        .Add(New Xml.Linq.XElement(XName_Block_Patterns_xlmns, "" & vbLf & "boolean" & vbLf & "break byte" & vbLf & "case catch char class const continue" & vbLf & "debugger default delete do double" & vbLf & "else enum export extends" & vbLf & "false final finally float for function " & vbLf & "goto" & vbLf & "if implements import in instanceof int interface" & vbLf & "long" & vbLf & "native new null" & vbLf & "package private protected public" & vbLf & "return" & vbLf & "short static super switch synchronized" & vbLf & "this throw throws transient true try typeof" & vbLf & "var void volatile" & vbLf & "while with" & vbLf & vbLf & vbLf & vbTab & vbTab & vbTab & vbTab))
                    End With
                    ' The Keywords group is placed in the section before the Functions group is
                    ' created.
                    New_Section.Add(New_Group)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Functions"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Functions"))
                        ' In this word list, "plugins.refresh" is the only entry containing a dot.
                        ' "navigate" and "toUTCString" are each followed by a space before their
                        ' line feed. All of this is kept exactly in the saved text.
                        .Add(New Xml.Linq.XElement(XName_Block_Patterns_xlmns, "" & vbLf & "abs acos alert anchor apply asin atan atan2 atob attachEvent" & vbLf & "back big blink blur bold borderWidths btoa" & vbLf & "call captureEvents ceil charAt charCodeAt clear clearInterval clearTimeout click close compile concat confirm contextual cos createElement createEventObject createPopup createStyleSheet createTextNode" & vbLf & "detachEvent disableExternalCapture dump" & vbLf & "elementFromPoint enableExternalCapture escape eval exec execCommand execScript exp" & vbLf & "fileCreatedDate fileModifiedDate fileSize fileUpdatedDate find firstChild fixed floor focus fontcolor fontsize fromCharCode forward" & vbLf & "getAttention getDate getDay getElementById getElementsByName getElementsByTagName getFullYear getHours getMilliseconds getMinutes getMonth getSeconds getSelection getTime getTimezoneOffset getUTCDate getUTCDay getUTCFullYear getUTCHours getUTCMilliseconds getUTCMinutes getUTCMonth getUTCSeconds getYear go" & vbLf & "handleEvent home" & vbLf & "indexOf isFinite isNaN italics" & vbLf & "javaEnabled join" & vbLf & "lastIndexOf link load log" & vbLf & "margins match max mergeAttributes min moveAbove moveBelow moveBy moveTo moveToAbsolute" & vbLf & "navigate " & vbLf & "open" & vbLf & "paddings parse parseFloat parseInt plugins.refresh pop pow preference print prompt push" & vbLf & "queryCommandEnabled queryCommandIndeterm queryCommandState queryCommandValue" & vbLf & "random recalc releaseCapture releaseEvents reload replace reset resizeBy resizeTo returnValue reverse round routeEvents" & vbLf & "savePreferences scroll scrollBy scrollByLines scrollByPages scrollTo scrollX scrollY search select setDate setFullYear setActive setCursor setHotKeys setHours setInterval setMilliseconds setMinutes setMonth setResizable setSeconds setTime setTimeout setUTCDate setUTCFullYear setUTCHours setUTCMilliseconds setUTCMinutes setUTCMonth setUTCSeconds setYear setZOptions shift showHelp showModalDialog showModelessDialog sidebar sin signText sizeToContent slice small sort splice split sqrt strike stop sub submit substr substring sup" & vbLf & "taint taintEnabled tan test toGMTString toLocaleString toLowerCase toSource toString toUpperCase toUTCString " & vbLf & "UTC" & vbLf & "unescape unshift untaint updateCommands unwatch" & vbLf & "valueOf" & vbLf & "watch write writeln" & vbLf & vbLf & vbTab & vbTab & vbTab & vbTab))
                    End With
                    ' Functions becomes the second group of the section.
                    New_Section.Add(New_Group)
                    ' Keywords is attached after Scope, so this block's children are ordered
                    ' Scope, Keywords, Operators, ChildBlocks.
                    .Add(New_Section)
                    ' This Operators section holds three groups, in this order: Operators2,
                    ' Operators, Comment.
                    New_Section = New Xml.Linq.XElement(XName_Block_Operators)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        ' This group applies the "ASP Comment" style to the HTML comment markers
                        ' "-->" and "<!--" inside script.
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Operators2"))
                        ' The Style "ASP Comment" is shared with the Comment group below and with
                        ' the ASP Comment block. All three read the same grid category.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Comment"))
                        ' Both patterns are literal texts. "<!--" and "-->" are also the Start and
                        ' End of the HTML Comment block.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "-->")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<!--")))
                    End With
                    New_Section.Add(New_Group)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Operators"))
                        ' The Style "Script Operators" is referred to only by this group.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script Operators"))
                        ' "<", ">", "&" and "|" are stored as attribute text, so Save escapes the
                        ' first three as &lt;, &gt; and &amp;.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "+")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "-")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "*")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "/")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "^")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ".")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ":")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ";")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "=")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ">")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "&")))
                        ' "|" has no special meaning in XML, so it is saved as it stands.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "|")))
                    End With
                    ' The operator group is attached between Operators2 and Comment.
                    New_Section.Add(New_Group)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Comment"))
                        ' Group Name "Comment" with Style "ASP Comment".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Comment"))
                        ' Read as a regular expression, this matches a single quote followed by
                        ' any run of letters, digits, commas or spaces. In 'abc 12.x it matches
                        ' 'abc 12 and stops before the dot. IsComplex="true" is set only on this
                        ' pattern and on the HTML Attrib pattern; every other Pattern here is a
                        ' literal text.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "'[a-z,A-Z,0-9 ]*"), New Xml.Linq.XAttribute(XName_Block_Patterns_Pattern_IsComplex, "true")))
                    End With
                    ' The Comment group is the third and last group in Operators.
                    New_Section.Add(New_Group)
                    ' Operators is attached after Keywords in this block.
                    .Add(New_Section)
                    ' Five children are listed: HTML JavaScript itself first, then the two script
                    ' string blocks, the multi-line comment block, and ASP.
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' The block names itself as one of its own children.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML JavaScript")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "Script String")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "Script String2")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "Script MultiComment")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                    End With
                    ' ChildBlocks is the last child of the HTML JavaScript block.
                    .Add(New_Section)
                End With
                ' HTML JavaScript is the last block of this first group. The comment node added
                ' next comes after it in the saved file.
                .Add(New_Block)
            End With


            '################################################
            New_Language.Add(New Xml.Linq.XComment(" this block is the HTML tags in HTML comments"))
            ' A new With on the same Language element opens here, with its own block-scoped
            ' working variables.
            With New_Language
                Dim New_Block As Xml.Linq.XElement
                Dim New_Section As Xml.Linq.XElement
                Dim New_Group As Xml.Linq.XElement
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' HTML Tag uses "HTML Tag" as both Name and Style. Its Scope uses "HTML Tag
                    ' Pattern".
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Tag"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Tag"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' Start "<" and End ">" are single characters. They are saved escaped as
                        ' &lt; and &gt; and read back as written.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, ">"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Tag Pattern"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<...>"))
                    End With
                    .Add(New_Section)

                    ' This Operators section holds a single group, HTML Attrib.
                    New_Section = New Xml.Linq.XElement(XName_Block_Operators)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        ' The group's Name and Style are both "HTML Attrib", the Style read from
                        ' the grid category of that name.
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Attrib"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Attrib"))
                        ' This comment node is saved inside the PatternGroup, ahead of its Pattern
                        ' element.
                        .Add(New Xml.Linq.XComment(" operator is the attributes that can exist within HTML tags"))
                        ' Read as a regular expression, this matches one whitespace character
                        ' followed by letters or colons. In <a xml:lang="en"> it matches "
                        ' xml:lang", leading space included, and stops at "=". The parentheses
                        ' form a single capture group around the whole match.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "(\s[a-zA-Z:]+)"), New Xml.Linq.XAttribute(XName_Block_Patterns_Pattern_IsComplex, "true")))
                    End With
                    ' The attribute group goes into Operators.
                    New_Section.Add(New_Group)
                    ' Operators is attached after the Scope, so this block is ordered Scope,
                    ' Operators, ChildBlocks.
                    .Add(New_Section)

                    ' Two children are listed: ASP and the double-quote block HTML String built
                    ' next.
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "HTML String")))
                    End With
                    .Add(New_Section)
                End With
                ' HTML Tag is attached to Language after the comment node.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' HTML String uses "HTML String" as both Name and block Style. Its Scope uses
                    ' "HTML String Pattern".
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    ' IsMultiline is "false" here, unlike the HTML Tag block that lists this one
                    ' as a child.
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' The doubled quote is a single double-quote character, so the string
                        ' opens and closes on the same character. It is saved as &quot; inside the
                        ' attribute.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML String Pattern"))
                        ' The empty Text is saved as Text="".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ""))
                    End With
                    .Add(New_Section)
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' ASP is the only child of the string block.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' HTML Comment uses "HTML Comment" for the block Name, the block Style and the
                    ' Scope Style.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<!--"))
                        ' The End text "-->" is also a literal pattern in the Operators2 group of
                        ' the HTML JavaScript block.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "-->"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Comment"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<!--...-->"))
                    End With
                    .Add(New_Section)
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        ' ASP is the only child of the comment block.
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP")))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' HTML gnu has a Scope and nothing else; it lists no children.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "HTML gnu"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML gnu"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' "<!" is also the start of "<!--", the HTML Comment block's start. Both
                        ' blocks end with ">".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<!"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, ">"))
                        ' The Scope Style "HTML Tag Pattern" is shared with the HTML Tag Scope,
                        ' while this block itself uses "HTML gnu".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "HTML Tag Pattern"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<!...>"))
                    End With
                    .Add(New_Section)
                End With
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' ASP Header uses "ASP Pattern" for both the block and its Scope.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "ASP Header"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Pattern"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' "<%@" shares its first two characters with the "<%" start of the ASP
                        ' block. The text block lists ASP Header before ASP among its children.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<%@"))
                        ' The End "%>" is the same as the End of the ASP block.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "%>"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Pattern"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<%@...%>"))
                    End With
                    ' ASP Header has no ChildBlocks section. The Scope is its only child element.
                    .Add(New_Section)
                End With
                ' ASP Header is the last block in this group. The "ASP ASP ASP ASP " comment node
                ' follows it.
                .Add(New_Block)
            End With
            ' Also saved as a comment node, just before the ASP block.
            New_Language.Add(New Xml.Linq.XComment("ASP ASP ASP ASP "))
            ' A third With on Language opens here, again with block-scoped working variables.
            With New_Language
                Dim New_Block As Xml.Linq.XElement
                Dim New_Section As Xml.Linq.XElement
                Dim New_Group As Xml.Linq.XElement
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' The block's Name and Style are both "ASP".
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "ASP"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    ' ASP is one of the four blocks with TerminateChildren="true".
                    .Add(New Xml.Linq.XAttribute(XName_Block_TerminateChildren, "true"))
                    ' The ASP Keywords section holds two groups, Keywords and then Functions.
                    New_Section = New Xml.Linq.XElement(XName_Block_Keywords)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Keywords"))
                        ' This is the same Style as the HTML JavaScript keyword group, so both
                        ' groups refer to one Style element and one grid category.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Keywords"))
                        ' These keywords contain a space, so each is written as its own Pattern
                        ' element instead of going into the space-separated word list below. Each
                        ' carries IsSeparator="true"; no other Pattern in the file has that
                        ' attribute.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "End Function"), New Xml.Linq.XAttribute(XName_Block_Patterns_Pattern_IsSeparator, "true")))
                        ' Each multi-word entry is a separate Pattern placed ahead of the word
                        ' list, so the group's children run Pattern, Pattern, Pattern, Patterns.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "End Sub"), New Xml.Linq.XAttribute(XName_Block_Patterns_Pattern_IsSeparator, "true")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "End Property"), New Xml.Linq.XAttribute(XName_Block_Patterns_Pattern_IsSeparator, "true")))
                        ' This list is capitalised, unlike the lowercase JavaScript list. "End"
                        ' also appears here on its own, beside the three multi-word Pattern
                        ' elements. "To" is followed by a space before its line feed, which stays
                        ' in the saved text.
                        .Add(New Xml.Linq.XElement(XName_Block_Patterns_xlmns, "" & vbLf & "And As" & vbLf & "Call Case Class Const" & vbLf & "Dim Do" & vbLf & "Each Else ElseIf Empty End Eqv Erase Error Execute Exit Explicit" & vbLf & "For Function" & vbLf & "Get Goto" & vbLf & "If Imp Is" & vbLf & "Let Loop" & vbLf & "Mod" & vbLf & "Next New Not Nothing Null" & vbLf & "On Option Or" & vbLf & "Private Property Public" & vbLf & "Randomize ReDim Rem Resume" & vbLf & "Select Set Stop Sub" & vbLf & "Then To " & vbLf & "Until" & vbLf & "Wend While With" & vbLf & "True False" & vbLf & vbLf & vbLf & vbTab & vbTab & vbTab & vbTab))
                    End With
                    New_Section.Add(New_Group)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Functions"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Functions"))
                        ' This list holds five names on one line. It ends with a line feed and
                        ' four tabs, without the blank lines the other lists have.
                        .Add(New Xml.Linq.XElement(XName_Block_Patterns_xlmns, "" & vbLf & "Server Request Response Session Application" & vbLf & vbTab & vbTab & vbTab & vbTab))
                    End With
                    New_Section.Add(New_Group)
                    .Add(New_Section)
                    ' The ASP Operators section holds one group.
                    New_Section = New Xml.Linq.XElement(XName_Block_Operators)
                    New_Group = New Xml.Linq.XElement(XName_Block_PatternGroup)
                    With New_Group
                        .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Operators"))
                        ' The Style "ASP Operators" is used only by this group.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Operators"))
                        ' The group has nine operators. Compared with the Script Operators group,
                        ' ":", ";", "&" and "|" are absent.
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "+")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "-")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "*")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "/")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "^")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ".")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "=")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ">")))
                        .Add(New Xml.Linq.XElement(XName_Block_Pattern, New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<")))
                    End With
                    ' The operator group goes into the Operators section.
                    New_Section.Add(New_Group)
                    ' Operators is attached after Keywords and before the Scope.
                    .Add(New_Section)
                    ' In this block, the Scope element comes after Keywords and Operators, whereas
                    ' the other blocks place Scope first. The saved child order follows the order
                    ' of these Add calls.
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' "<%" is also the start of "<%@", the ASP Header start. That is why ASP
                        ' Header is listed ahead of ASP among the text block's children.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "<%"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "%>"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Pattern"))
                        ' The Scope Text "<%...%>" summarises the delimiters; ASP Header uses
                        ' "<%@...%>".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "<%...%>"))
                    End With
                    .Add(New_Section)
                    ' Two children are listed: ASP String and ASP Comment, both built next.
                    New_Section = New Xml.Linq.XElement(XName_Block_ChildBlocks)
                    With New_Section
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP String")))
                        .Add(New Xml.Linq.XElement(XName_Block_ChildBlocks_Child, New Xml.Linq.XAttribute(XName_Language_Name, "ASP Comment")))
                    End With
                    .Add(New_Section)
                End With
                ' ASP is attached to Language after the comment node that precedes it.
                .Add(New_Block)
            End With
            ' Only New_Block and New_Section are declared in this With, because none of the blocks
            ' below has a PatternGroup.
            With New_Language
                Dim New_Block As Xml.Linq.XElement
                Dim New_Section As Xml.Linq.XElement
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' ASP String has a single Scope and no children.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "ASP String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    ' IsMultiline is "false" on this block.
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' Start and End are the same double-quote character.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP String"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ""))
                    End With
                    .Add(New_Section)
                End With
                ' ASP String is attached before ASP Comment. Both are listed as children of the
                ' ASP block.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' ASP Comment uses "ASP Comment" for the block Name, the block Style and the
                    ' Scope Style.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "ASP Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    ' IsMultiline is "false" on this block, and again on its Scope below.
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' The comment scope starts at a single quote and has an empty End.
                        ' IsMultiline="false" is written both on the block and on this Scope
                        ' element.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "'"))
                        ' The empty End is saved as End="".
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, ""))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "ASP Comment"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ""))
                        .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    End With
                    .Add(New_Section)
                End With
                ' ASP Comment is attached as a direct child of Language, like every other Block.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' Script String uses "Script String" as both Name and Style.
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Script String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    ' IsMultiline is "false", as it is on Script String2.
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' This block and "Script String2" below differ only in their delimiters: a
                        ' single quote here and a double quote there. Both use the "Script String"
                        ' style.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "'"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "'"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script String"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ""))
                    End With
                    .Add(New_Section)
                End With
                ' Script String is attached before Script String2. The HTML JavaScript block lists
                ' both as children.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' Script String2 has a Name that differs from its Style "Script String".
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Script String2"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script String"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "false"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        ' The same scope as "Script String", with double quotes in place of single
                        ' quotes.
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, """"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script String"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, ""))
                    End With
                    .Add(New_Section)
                End With
                ' Script String2 is attached to Language after Script String.
                .Add(New_Block)
                '################################################
                New_Block = New Xml.Linq.XElement(XName_Block)
                With New_Block
                    ' Script MultiComment has a Name that differs from its Style "Script Comment".
                    .Add(New Xml.Linq.XAttribute(XName_Language_Name, "Script MultiComment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script Comment"))
                    .Add(New Xml.Linq.XAttribute(XName_Block_EscapeChar, ""))
                    ' IsMultiline is "true" here, unlike on the two Script String blocks.
                    .Add(New Xml.Linq.XAttribute(XName_Block_IsMultiline, "true"))
                    New_Section = New Xml.Linq.XElement(XName_Block_Scope)
                    With New_Section
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_Start, "/*"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Scope_End, "*/"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Style, "Script Comment"))
                        .Add(New Xml.Linq.XAttribute(XName_Block_Pattern_Text, "/*...*/"))
                    End With
                    .Add(New_Section)
                End With
                ' Script MultiComment is the last of the eighteen Block elements. After the End
                ' With, Language is added to the document.
                .Add(New_Block)
            End With
            ' The Language element is added to the document only after all its blocks are built.
            ' It becomes the document root, which the Style section below depends on through
            ' NewRoot.Root.
            .Add(New_Language)
        End With

        '################################################
        '################################################

        NewRoot = New_Doc
        '################################################
        Dim New_Syntax As Xml.Linq.XElement

        ' The five values are reset before every category scan. Otherwise a category that lacks
        ' one of the properties would inherit the value from the previous category.
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing

        ' The scan covers every grid item, and a later match overwrites an earlier one. If two
        ' items share a category and name, the last one wins. If the category is missing entirely,
        ' the Style element is still written, with ForeColor and BackColor "0" and empty Bold,
        ' Italic and Underline.
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Each scan picks the five properties of one category and turns them into one Style
            ' element. The category text is also the Name written on that Style element.
            If PropertyGrid1.Item(i).Category = "Text" Then
                ' Within a matching category only these five item names are read. Any other item
                ' in the category matches no branch and changes nothing.
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    ' The item's Value must hold a Color. CType from an Object holding another
                    ' type, such as a String, throws InvalidCastException and stops the save
                    ' before anything is written. A Value of Nothing converts to Color.Empty.
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    ' BackColor follows the same conversion rules as ForeColor: the Value must
                    ' hold a Color, and a Value of Nothing becomes Color.Empty.
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    ' CStr on a Boolean gives "True" or "False" with a capital first letter, and
                    ' that exact text is written to the Bold attribute. If the grid value is
                    ' Nothing, the variable stays Nothing. The & concatenation in the Style text
                    ' then turns it into an empty attribute, Bold="".
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    ' Italic and Underline are converted exactly like Bold.
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    ' The ElseIf chain makes each item set at most one of the five values.
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' New_Content is reused for every Style element. Each section overwrites it completely
        ' before parsing.
        Dim New_Content As String
        ' The Style element is built as text and then parsed, so every value goes in unescaped.
        ' Colour names, hex strings and "True"/"False" contain no quote, "<" or "&", and parse
        ' cleanly. Any value holding one of those characters would make XElement.Parse throw an
        ' XmlException and abort the save. Example: black text on white, not bold, gives <Style
        ' Name="Text" ForeColor="Black" BackColor="White" Bold="False" Italic="False"
        ' Underline="False" />.
        New_Content = "<Style Name=""Text"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        ' Parse returns a new element with no parent, ready to be attached. Its Name attribute
        ' comes from the literal text, so the category tested above and this Name must be kept
        ' identical by hand.
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        ' NewRoot refers to the same XDocument as New_Doc, so adding here changes the document
        ' saved at the end. Root is the Language element, because it is the only element added to
        ' the document. Style elements therefore sit inside Language, after all the Block
        ' elements.
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        ' Reset again so the "HTML Tag" scan starts from Color.Empty and Nothing, not from the
        ' "Text" values.
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        ' If Item.Count is 0, the loop runs from 0 to -1 and does nothing. Every Style element is
        ' then written with ForeColor and BackColor "0" and empty flags.
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the "HTML Tag" block.
            If PropertyGrid1.Item(i).Category = "HTML Tag" Then
                ' Item names are compared with the same "=" test as the categories. A name that
                ' differs, even in spelling, is passed over.
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' ForeColor Color.FromArgb(255, 255, 0, 0) gives "ffff0000", while Color.Red gives "Red",
        ' although both are the same colour. Grids holding the same colour can therefore save
        ' different text.
        New_Content = "<Style Name=""HTML Tag"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        ' A parse failure here stops the method. The document is never saved, so no partial file
        ' results.
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        ' Style elements are appended in the order of these sections, after all the Block
        ' elements.
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scopes of both the "HTML Tag" and "HTML gnu" blocks.
            If PropertyGrid1.Item(i).Category = "HTML Tag Pattern" Then
                ' "HTML Tag Pattern" is read into the same five variables, which were reset just
                ' before this loop.
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' A grid with ForeColor Color.Blue and no BackColor item gives ForeColor="Blue"
        ' BackColor="0".
        New_Content = "<Style Name=""HTML Tag Pattern"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        ' The HTML Tag Pattern Style is the third Style element in the saved file.
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the "HTML String" block.
            If PropertyGrid1.Item(i).Category = "HTML String Pattern" Then
                ' This category feeds the Style written next, which the HTML String scope refers
                ' to.
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' A grid with Bold True and no Italic item gives Bold="True" Italic="".
        New_Content = "<Style Name=""HTML String Pattern"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        ' The HTML String Pattern Style is the fourth Style element.
        NewRoot.Root.Add(New_Syntax)
        ''################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the "HTML String" block itself.
            If PropertyGrid1.Item(i).Category = "HTML String" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' A ForeColor of Color.FromArgb(128, 255, 0, 0), which has alpha 128, gives "80ff0000".
        New_Content = "<Style Name=""HTML String"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        ''################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the attribute pattern group inside the "HTML Tag" block.
            If PropertyGrid1.Item(i).Category = "HTML Attrib" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML Attrib is the Style of the attribute pattern group inside the HTML Tag block.
        New_Content = "<Style Name=""HTML Attrib"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Shared by the "HTML Comment" block and the "HTML Style Comment" block, including
            ' both of their scopes.
            If PropertyGrid1.Item(i).Category = "HTML Comment" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' A single Style element serves both comment blocks, so changing this category changes
        ' both.
        New_Content = "<Style Name=""HTML Comment"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "HTML gnu" block.
            If PropertyGrid1.Item(i).Category = "HTML gnu" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML gnu gets its own Style element, separate from "HTML Tag Pattern", which its Scope
        ' uses.
        New_Content = "<Style Name=""HTML gnu"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "HTML StyleMain" block and by the scope of the "HTML Style" block.
            If PropertyGrid1.Item(i).Category = "HTML Style" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' Both HTML StyleMain and the HTML Style scope take their values from this one element.
        New_Content = "<Style Name=""HTML Style"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the "HTML StyleMain" block.
            If PropertyGrid1.Item(i).Category = "HTML Style Pattern" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML Style Pattern is used only by the StyleMain scope.
        New_Content = "<Style Name=""HTML Style Pattern"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the "HTML Style" block.
            If PropertyGrid1.Item(i).Category = "HTML Style Attrib" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' Each category name must agree in three places: the Style attribute on a block, scope or
        ' group; the category test; and the Name written here.
        New_Content = "<Style Name=""HTML Style Attrib"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "HTML Style Value" block and its scope.
            If PropertyGrid1.Item(i).Category = "HTML Style Value" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML Style Value serves the value block and its Scope alike.
        New_Content = "<Style Name=""HTML Style Value"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the "ASP" block.
            If PropertyGrid1.Item(i).Category = "ASP" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' This is the Style of the ASP block itself. Its Scope uses "ASP Pattern", written next.
        New_Content = "<Style Name=""ASP"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "ASP Header" block and by the scope of the "ASP" block.
            If PropertyGrid1.Item(i).Category = "ASP Pattern" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' ASP Pattern serves ASP Header, its Scope, and the ASP Scope.
        New_Content = "<Style Name=""ASP Pattern"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the operator group of the "ASP" block.
            If PropertyGrid1.Item(i).Category = "ASP Operators" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' ASP Operators is used only by the ASP operator group.
        New_Content = "<Style Name=""ASP Operators"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Shared by the keyword groups of both the "ASP" and "HTML JavaScript" blocks.
            If PropertyGrid1.Item(i).Category = "ASP Keywords" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' One element colours the keyword groups of both ASP and HTML JavaScript.
        New_Content = "<Style Name=""ASP Keywords"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Shared by the function groups of both the "ASP" and "HTML JavaScript" blocks.
            If PropertyGrid1.Item(i).Category = "ASP Functions" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' One element likewise serves both Functions groups.
        New_Content = "<Style Name=""ASP Functions"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "ASP Comment" block, and by the "Operators2" and "Comment" groups of the
            ' "HTML JavaScript" block.
            If PropertyGrid1.Item(i).Category = "ASP Comment" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' This element serves three users: the ASP Comment block and its Scope, plus two groups in
        ' the JavaScript block.
        New_Content = "<Style Name=""ASP Comment"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "ASP String" block and its scope.
            If PropertyGrid1.Item(i).Category = "ASP String" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' ASP String serves its block and its Scope.
        New_Content = "<Style Name=""ASP String"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the entity group in the "text" block.
            If PropertyGrid1.Item(i).Category = "HTML Chars" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML Chars applies to the one hundred entity patterns of the text block.
        New_Content = "<Style Name=""HTML Chars"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the "HTML JavaScriptMain" block.
            If PropertyGrid1.Item(i).Category = "HTML JavaScript Pattern" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' This element is used only by the HTML JavaScriptMain Scope.
        New_Content = "<Style Name=""HTML JavaScript Pattern"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "HTML JavaScriptMain" and "HTML JavaScript" blocks.
            If PropertyGrid1.Item(i).Category = "HTML JavaScript" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' HTML JavaScript serves both the JavaScriptMain block and the HTML JavaScript block.
        New_Content = "<Style Name=""HTML JavaScript"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' "Script Operators" is used by the Operators group of the HTML JavaScript block. No
            ' other element refers to it.
            If PropertyGrid1.Item(i).Category = "Script Operators" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' Script Operators is the twenty-third Style element written.
        New_Content = "<Style Name=""Script Operators"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the "Script MultiComment" block and its scope.
            If PropertyGrid1.Item(i).Category = "Script Comment" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' Script Comment is used by the Script MultiComment block and its Scope.
        New_Content = "<Style Name=""Script Comment"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        NewRoot.Root.Add(New_Syntax)
        '################################################
        Default_Color = Nothing
        Background_Color = Nothing
        Style_Bold = Nothing
        Style_Italic = Nothing
        Style_Underline = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' Shared by the "Script String" and "Script String2" blocks.
            If PropertyGrid1.Item(i).Category = "Script String" Then
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    Default_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    Background_Color = CType(PropertyGrid1.Item(i).Value, System.Drawing.Color)
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    Style_Bold = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    Style_Italic = CStr(PropertyGrid1.Item(i).Value)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Style_Underline = CStr(PropertyGrid1.Item(i).Value)
                End If
            End If
        Next

        ' Both single-quote and double-quote script strings take this Style.
        New_Content = "<Style Name=""Script String"" ForeColor=""" & Default_Color.Name & """ BackColor=""" & Background_Color.Name & """ Bold=""" & Style_Bold & """ Italic=""" & Style_Italic & """ Underline=""" & Style_Underline & """ />"
        New_Syntax = Xml.Linq.XElement.Parse(New_Content)
        ' Script String is the last of the twenty-five Style elements. After it, the document
        ' holds FileTypes, eighteen Block elements, two comment nodes, and the Style elements in
        ' this section order.
        NewRoot.Root.Add(New_Syntax)

        ' XDocument.Save creates the file or overwrites an existing one, and writes the UTF-8
        ' declaration given at the top. The syntaxes folder must already exist under
        ' Application.StartupPath, or Save throws DirectoryNotFoundException. The process also
        ' needs write access to that folder, or Save throws UnauthorizedAccessException. The
        ' default save indents the elements, but text content such as the keyword lists is written
        ' as it stands.
        New_Doc.Save(Application.StartupPath & "\syntaxes\xml.syn")

    End Sub


End Class
