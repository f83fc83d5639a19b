Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form


#Region " LES CODE HTML,CSS ,JAVASCRIPT et PHP"

#Region " PHP"

    ''' <summary>
    ''' Builds the whole PHP syntax definition as an XDocument and appends one Style element per
    ''' colour category found in PropertyGrid1. It then writes the result to syntaxes\php.syn
    ''' under the application's startup folder. The Block definitions are fixed in code; only
    ''' the Style elements depend on what the user picked. Nothing reaches the disk until the
    ''' last statement, so an exception anywhere before it leaves any existing php.syn as it
    ''' was.
    ''' </summary>
    Private Sub Enregistrer_PHP()


        'Pour enregistrement des param colo
        'Création du DOM
        Dim stream As XNamespace = ""
        'créer l'identité
        Dim nameSyn As XName = stream.GetName("Language")
        ' Every tag and attribute name written to the file comes from one of these XName
        ' values, so a spelling change here applies to every element that uses it. XML names
        ' are case-sensitive: "Startblock" and "StartBlock" would be two different attributes.
        Dim nameName As XName = stream.GetName("Name")
        ' Startblock holds the Name of the block where colouring begins; it is set to "text"
        ' below and has to equal the Name given to the first Block element.
        Dim nameGSB As XName = stream.GetName("Startblock")
        ' FileTypes is the wrapper element and FileType is each entry inside it. The two XName
        ' values differ only by a trailing letter, so swapping the variables would write the entry
        ' tag where the wrapper belongs.
        Dim Filetypess As XName = stream.GetName("FileTypes")
        Dim Filetype As XName = stream.GetName("FileType")
        ' Extension is written only on the FileType entry, in the dotted form ".PHP".
        Dim nameExt As XName = stream.GetName("Extension")
        ' nameBlock serves every Block element, the text block included. Each block gets its Name
        ' attribute first, and that Name is what Child references and Startblock are compared
        ' against.
        Dim nameBlock As XName = stream.GetName("Block")
        ' The same "Style" name is used as an attribute on blocks, scopes, brackets and pattern
        ' groups. The Style elements added at the end are parsed from literal text that spells
        ' "Style" itself, so changing this XName would rename the attributes but not those
        ' elements.
        Dim nameStyle As XName = stream.GetName("Style")
        ' EscapeChar appears on blocks and, for the PHP and script string blocks, on individual
        ' Scope elements as well.
        Dim nameEC As XName = stream.GetName("EscapeChar")
        ' IsMultiline is always passed as the lowercase string "true" or "false", not as a
        ' Boolean.
        Dim nameML As XName = stream.GetName("IsMultiline")
        ' Keywords holds PatternGroup children. In the text block it is written with empty
        ' content.
        Dim nameKW As XName = stream.GetName("Keywords")
        ' Operators also holds PatternGroup children. Each Pattern inside a group carries either
        ' literal text or, with IsComplex, a regular expression.
        Dim nameOP As XName = stream.GetName("Operators")
        ' Each PatternGroup carries a Name and a Style. The Style value is the category name whose
        ' colours one of the passes at the end writes as a Style element.
        Dim namePG As XName = stream.GetName("PatternGroup")
        ' NormalizeCase is "true" on the keyword and function groups and "false" on the HTML Chars
        ' group.
        Dim nameNC As XName = stream.GetName("NormalizeCase")
        ' CaseSensitive is "false" on every group that sets it. The operator, attribute and
        ' variable groups leave it out.
        Dim nameCS As XName = stream.GetName("CaseSensitive")
        ' A Pattern holds one entry in its Text attribute, whereas a Patterns element holds many
        ' entries as its element text.
        Dim nameP As XName = stream.GetName("Pattern")
        ' Text has two uses. On a Pattern it is the text or expression to match. On a Scope it is
        ' a short label such as "<...>" or "{...}", and several scopes leave it empty.
        Dim nameText As XName = stream.GetName("Text")
        Dim nameCB As XName = stream.GetName("ChildBlocks")
        ' A Child element carries only a Name attribute. ChildBlocks is its container, and no
        ' block gets more than one ChildBlocks element.
        Dim nameChild As XName = stream.GetName("Child")
        ' TerminateChildren is "true" on four blocks: HTML JavaScriptMain, HTML StyleMain, HTML
        ' Style and PHP. No other block writes it.
        Dim nameTc As XName = stream.GetName("TerminateChildren")
        ' BackColor is written as a block attribute only once, on HTML JavaScriptMain. Every other
        ' colour setting comes from the Style elements.
        Dim nameBC As XName = stream.GetName("BackColor")
        ' A Scope gives a block its start and end delimiters. PHP String and PHP Comment each
        ' carry two Scope elements, one per delimiter form.
        Dim nameScope As XName = stream.GetName("Scope")
        Dim nameStart As XName = stream.GetName("Start")
        ' StartIsComplex and EndIsComplex appear only on the script and style tag scopes. Every
        ' other scope gives literal delimiters.
        Dim nameSIC As XName = stream.GetName("StartIsComplex")
        Dim nameEnd As XName = stream.GetName("End")
        Dim nameEIC As XName = stream.GetName("EndIsComplex")
        ' SpawnBlockOnStart is used on one scope only, the script scope.
        Dim nameSps As XName = stream.GetName("SpawnBlockOnStart")
        ' Patterns takes its list as the element's text content rather than as an attribute.
        Dim namePs As XName = stream.GetName("Patterns")
        ' IsComplex marks a single Pattern as a regular expression. It is used for the HTML
        ' attribute pattern and for the PHP variable pattern.
        Dim nameIsComp As XName = stream.GetName("IsComplex")
        ' Bracket is written only in the PHP block, as two elements each with Start, End and Style
        ' attributes.
        Dim nameBr As XName = stream.GetName("Bracket")
        ' IsSeparator is set only on the three two-word keyword patterns of the PHP block.
        Dim nameIsSep As XName = stream.GetName("IsSeparator")

        ' language becomes the root element; every Block, XComment and Style is added under
        ' it. Block1 is reassigned for each block after the first, so each block must be added
        ' to language before the variable is overwritten, or that block is lost.
        Dim language As XElement
        ' Extensions is the FileTypes element, and Exte is its single FileType child.
        Dim Extensions As XElement
        Dim Exte As XElement
        ' block holds only the text block. All later blocks go through Block1.
        Dim block As XElement
        Dim Block1 As XElement
        ' patt receives each parsed Style element. A fresh element is parsed on every pass, so
        ' reassigning patt never detaches the previous one, which already sits under the root.
        Dim patt As XElement
        ' bc and bbc hold the fore and back colours of the style being written, and b, e and
        ' Souligne hold its bold, italic and underline settings. All the style passes at the
        ' end share these variables, which is why each pass resets them before scanning the
        ' grid.
        Dim bbc As Color
        Dim bc As Color
        ' b holds the Bold text and e the Italic text. Both are Strings, so whatever text CType
        ' produces from the grid value is written unchanged into the attribute.
        Dim b As String
        Dim e As String
        Dim Souligne As String
        ' Si holds the markup text of one Style element at a time and is overwritten by every
        ' pass.
        Dim Si As String
        ' Each style pass runs its loop on its own counter from this list, i through ag, which
        ' gives 25 counters for 25 passes. No counter is read after its loop ends.
        Dim i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x, y, z, aa, ab, ac, ad, ae, af, ag As Integer

        ' The declaration gives version 1.0 and UTF-8 and writes no standalone value. The
        ' document starts with no content and gets exactly one top-level element, the language
        ' element added just below; XDocument would throw on a second one.
        Dim xmlDoc As New XDocument(New XDeclaration("1.0", "utf-8", Nothing), Nothing)
        ' Inside this With block the only statement that goes through xmlDoc is .Add(language).
        ' Every block is added through language directly.
        With xmlDoc

            ' The root element's tag is "Language" with no namespace, because stream is the empty
            ' namespace.
            language = New XElement(nameSyn)
            ' The same Name XName serves the language name here, every Block name, every Child
            ' reference and the FileType label.
            language.Add(New XAttribute(nameName, "PHP"))
            language.Add(New XAttribute(nameGSB, "text"))
            ' Once added, language is xmlDoc.Root. The style passes at the end append through
            ' Root rather than through the variable, so this element must stay the only
            ' top-level element of the document.
            .Add(language)

            Extensions = New XElement(Filetypess)
            ' FileTypes is added before any Block, so it is the first child of the root in the
            ' saved file.
            language.Add(Extensions)

            ' Only one FileType element is created.
            Exte = New XElement(Filetype)
            ' Only one file type is declared, and its extension is stored in capitals as
            ' ".PHP".
            Exte.Add(New XAttribute(nameExt, ".PHP"))
            Exte.Add(New XAttribute(nameName, "PHP file"))
            Extensions.Add(Exte)

            ' The text block is filled completely, with Keywords, Operators and ChildBlocks,
            ' before it is added to language further down.
            block = New XElement(nameBlock)
            ' The Name "text" is the value given to Startblock above. Its ChildBlocks list,
            ' added further down, names every block that can open directly in page text.
            block.Add(New XAttribute(nameName, "text"))
            ' The style "Text" is written by the first style pass, whose category test uses the
            ' same spelling.
            block.Add(New XAttribute(nameStyle, "Text"))
            ' The escape character is written as an attribute with no characters rather than
            ' left out.
            block.Add(New XAttribute(nameEC, ""))
            ' Every block is multi-line except HTML String, PHP Comment, Script String and Script
            ' String2, which set IsMultiline to "false".
            block.Add(New XAttribute(nameML, "true"))
            ' The Keywords element is written with no groups: plain page text has no keyword
            ' list, only the entity operators added next.
            block.Add(New XElement(nameKW, ""))
            ' The HTML Chars group lists named character references as literal operator texts.
            ' The "&" in each value is written as it stands: LINQ to XML escapes it to "&amp;"
            ' when the file is saved, so escaping it by hand here would double-escape it. Both
            ' capital and small forms appear as separate entries, for example "&Eacute;" and
            ' "&eacute;", and the group sets CaseSensitive to "false".
            block.Add(New XElement(nameOP, New XElement(namePG, New XAttribute(nameName, "HTML Chars"), New XAttribute(nameStyle, "HTML Chars"), New XAttribute(nameNC, "false"), New XAttribute(nameCS, "false"), _
                                   New XElement(nameP, New XAttribute(nameText, "&AElig;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Aacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Acirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Agrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Aring;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Atilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Auml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ccedil;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ETH;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Eacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ecirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Egrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Euml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Iacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Icirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Igrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Iuml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ntilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Oacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ocirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ograve;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Oslash;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Otilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ouml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&THORN;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Uacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ucirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Ugrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Uuml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&Yacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&aacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&acirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&acute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&aelig;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&agrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&amp;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&aring;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&atilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&auml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&brvbar;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ccedil;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&cedil;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&cent;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&copy;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&curren;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&deg;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&divide;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&eacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ecirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&egrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&eth;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&euml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&frac12;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&frac14;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&frac34;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&gt;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&iacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&icirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&iexcl;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&igrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&iquest;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&iuml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&laquo;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&lt;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&macr;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&micro;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&middot;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&nbsp;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&not;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ntilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&oacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ocirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ograve;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ordf;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ordm;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&oslash;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&otilde;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ouml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&para;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&plusmn;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&pound;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&quot;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&raquo;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&reg;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&sect;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&shy;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&sup1;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&sup2;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&sup3;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&szlig;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&thorn;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&times;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&uacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ucirc;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&ugrave;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&uml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&uuml;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&yacute;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&yen;")), _
                                   New XElement(nameP, New XAttribute(nameText, "&yuml;")))))
            ' Each Child refers to a Block by the value of its Name attribute, so renaming a
            ' block below without updating this list breaks the link. HTML Comment is listed
            ' ahead of HTML gnu, and the "<!--" that opens HTML Comment begins with the same
            ' "<!" that opens HTML gnu.
            block.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP Header")), New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "HTML Comment")), New XElement(nameChild, New XAttribute(nameName, "HTML gnu")), New XElement(nameChild, New XAttribute(nameName, "HTML StyleMain")), New XElement(nameChild, New XAttribute(nameName, "HTML JavaScriptMain")), New XElement(nameChild, New XAttribute(nameName, "HTML Tag"))))
            ' language keeps its children in the order they are added, which is the order they
            ' appear in the saved file. The text block therefore comes first, after FileTypes.
            language.Add(block)

            ' HTML JavaScriptMain covers a whole script element. Its scope runs from an
            ' opening script tag to the closing one, and SpawnBlockOnStart names HTML
            ' JavaScript, defined further down, as the block for the contents.
            Block1 = New XElement(nameBlock)
            ' This Name is the one the text block's ChildBlocks list refers to. The style on the
            ' next line is shared with the nested HTML JavaScript block.
            Block1.Add(New XAttribute(nameName, "HTML JavaScriptMain"))
            ' The script element and the block for its contents both take their colours from the
            ' single Style element named HTML JavaScript.
            Block1.Add(New XAttribute(nameStyle, "HTML JavaScript"))
            Block1.Add(New XAttribute(nameML, "true"))
            Block1.Add(New XAttribute(nameTc, "true"))
            ' This background is a fixed value written by the code; no entry of PropertyGrid1
            ' feeds it.
            Block1.Add(New XAttribute(nameBC, "WhiteSmoke"))
            ' Start and End are regular expressions, hence StartIsComplex and EndIsComplex set
            ' to "true". The leading "(?i)" makes them ignore case, so "<SCRIPT type=x>"
            ' matches as well as "<script>". The Text value "<Script>" is not part of either
            ' pattern.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "(?i)(<script(\s)*(.)*>)"), New XAttribute(nameSIC, "true"), New XAttribute(nameEnd, "(?i)(</script(\s)*(.)*>)"), New XAttribute(nameEIC, "true"), New XAttribute(nameStyle, "HTML JavaScript Pattern"), New XAttribute(nameText, "<Script>"), New XAttribute(nameSps, "HTML JavaScript")))
            ' HTML JavaScriptMain is the second Block in the file, directly after the text block.
            language.Add(Block1)

            ' Unlike the script block above, HTML StyleMain writes no BackColor attribute of its
            ' own.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML StyleMain"))
            ' The HTML Style style colours this outer block. The inner rule block uses HTML Style
            ' Attrib as its block style and HTML Style only for its braces.
            Block1.Add(New XAttribute(nameStyle, "HTML Style"))
            Block1.Add(New XAttribute(nameML, "true"))
            Block1.Add(New XAttribute(nameTc, "true"))
            ' The shape is the same as the script scope, but these two patterns carry no
            ' "(?i)" flag and there is no SpawnBlockOnStart; nesting comes from the
            ' ChildBlocks list instead.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<style(\s)*(.)*>"), New XAttribute(nameSIC, "true"), New XAttribute(nameEnd, "</style(\s)*(.)*>"), New XAttribute(nameEIC, "true"), New XAttribute(nameStyle, "HTML Style Pattern"), New XAttribute(nameText, "<Style>")))
            ' CSS is nested three levels deep. This block holds the style element, HTML Style
            ' holds each "{...}" rule body, and HTML Style Value holds each ":...;" pair
            ' inside a body. In "p { color: red; }", "{ color: red; }" is the rule body and ":
            ' red;" is the value. PHP is listed as a child at every level, so a PHP block can
            ' open anywhere inside CSS.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "HTML Style Comment")), New XElement(nameChild, New XAttribute(nameName, "HTML Style"))))
            language.Add(Block1)

            ' A block Name and a style name are separate values. This block is named HTML Style,
            ' but its block Style is HTML Style Attrib.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML Style"))
            Block1.Add(New XAttribute(nameStyle, "HTML Style Attrib"))
            Block1.Add(New XAttribute(nameML, "true"))
            Block1.Add(New XAttribute(nameTc, "true"))
            ' Start and End here are single characters with no StartIsComplex or EndIsComplex
            ' flags, unlike the tag scopes above.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "{"), New XAttribute(nameEnd, "}"), New XAttribute(nameStyle, "HTML Style"), New XAttribute(nameText, "{...}")))
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "HTML Style Comment")), New XElement(nameChild, New XAttribute(nameName, "HTML Style Value"))))
            language.Add(Block1)

            ' The Style Value block writes no TerminateChildren attribute, unlike the rule block
            ' that contains it.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML Style Value"))
            Block1.Add(New XAttribute(nameStyle, "HTML Style Value"))
            Block1.Add(New XAttribute(nameML, "true"))
            ' A value runs from a colon to the next semicolon, as in ": red;". The block lists
            ' PHP and CSS comments as its only children.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, ":"), New XAttribute(nameEnd, ";"), New XAttribute(nameStyle, "HTML Style Value"), New XAttribute(nameText, ":...;")))
            ' PHP comes first in this list, as in every CSS-level list. The only other child is
            ' the CSS comment.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "HTML Style Comment"))))
            language.Add(Block1)

            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML Style Comment"))
            Block1.Add(New XAttribute(nameStyle, "HTML Comment"))
            Block1.Add(New XAttribute(nameML, "true"))
            ' CSS comments reuse the HTML Comment style instead of having one of their own, so
            ' the HTML Comment entry of the property grid colours both kinds of comment.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "/*"), New XAttribute(nameEnd, "*/"), New XAttribute(nameStyle, "HTML Comment"), New XAttribute(nameText, "/*...*/")))
            ' A PHP block can open inside a CSS comment; PHP is the comment's only child.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP"))))
            language.Add(Block1)

            ' HTML JavaScript is the block named by the script scope's SpawnBlockOnStart. It also
            ' lists itself among its children, so a "{...}" inside script can open a nested copy
            ' of the same block.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML JavaScript"))
            Block1.Add(New XAttribute(nameStyle, "HTML JavaScript"))
            Block1.Add(New XAttribute(nameML, "true"))
            ' No style name is given for the braces of this scope. The script keywords and
            ' functions added next reuse the PHP Keywords and PHP Functions styles, so
            ' JavaScript and PHP share those two colours.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "{"), New XAttribute(nameEnd, "}"), New XAttribute(nameStyle, ""), New XAttribute(nameText, "{...}")))
            ' Each Patterns value is one string literal spanning many lines. Everything
            ' between the opening and closing double quotes is data, including lines that look
            ' like VB statements, and the entries are separated only by spaces and line
            ' breaks. A double quote typed inside the list would end the literal early.
            Block1.Add(New XElement(nameKW, New XElement(namePG, New XAttribute(nameName, "Keywords"), New XAttribute(nameStyle, "PHP Keywords"), New XAttribute(nameCS, "false"), New XAttribute(nameNC, "true"), New XElement(namePs, "
boolean
break byte
case catch char class const continue
debugger default delete do double
else enum export extends
false final finally float for function 
goto
if implements import in instanceof int interface
long
            native(New null)
package private protected public
            Return
short static super switch synchronized
this throw throws transient true try typeof
var void volatile
while with


				")), _
                                            New XElement(namePG, New XAttribute(nameName, "Functions"), New XAttribute(nameStyle, "PHP Functions"), New XAttribute(nameCS, "false"), New XAttribute(nameNC, "true"), New XElement(namePs, "
abs acos alert anchor apply asin atan atan2 atob attachEvent
back big blink blur bold borderWidths btoa
call captureEvents ceil charAt charCodeAt clear clearInterval clearTimeout click close compile concat confirm contextual cos createElement createEventObject createPopup createStyleSheet createTextNode
detachEvent disableExternalCapture dump
elementFromPoint enableExternalCapture escape eval exec execCommand execScript exp
fileCreatedDate fileModifiedDate fileSize fileUpdatedDate find firstChild fixed floor focus fontcolor fontsize fromCharCode forward
getAttention getDate getDay getElementById getElementsByName getElementsByTagName getFullYear getHours getMilliseconds getMinutes getMonth getSeconds getSelection getTime getTimezoneOffset getUTCDate getUTCDay getUTCFullYear getUTCHours getUTCMilliseconds getUTCMinutes getUTCMonth getUTCSeconds getYear go
                handleEvent(home)
indexOf isFinite isNaN italics
                javaEnabled(Join)
lastIndexOf link load log
margins match max mergeAttributes min moveAbove moveBelow moveBy moveTo moveToAbsolute
                navigate()
                open
paddings parse parseFloat parseInt plugins.refresh pop pow preference print prompt push
queryCommandEnabled queryCommandIndeterm queryCommandState queryCommandValue
random recalc releaseCapture releaseEvents reload replace reset resizeBy resizeTo returnValue reverse round routeEvents
savePreferences scroll scrollBy scrollByLines scrollByPages scrollTo scrollX scrollY search select setDate setFullYear setActive setCursor setHotKeys setHours setInterval setMilliseconds setMinutes setMonth setResizable setSeconds setTime setTimeout setUTCDate setUTCFullYear setUTCHours setUTCMilliseconds setUTCMinutes setUTCMonth setUTCSeconds setYear setZOptions shift showHelp showModalDialog showModelessDialog sidebar sin signText sizeToContent slice small sort splice split sqrt strike stop sub submit substr substring sup
taint taintEnabled tan test toGMTString toLocaleString toLowerCase toSource toString toUpperCase toUTCString 
                UTC()
unescape unshift untaint updateCommands unwatch
                valueOf()
watch write writeln

				"))))
            ' The Operators2 group colours the "<!--" and "-->" markers inside scripts with
            ' the PHP Comment style. The second group lists the single-character script
            ' operators.
            Block1.Add(New XElement(nameOP, New XElement(namePG, New XAttribute(nameName, "Operators2"), New XAttribute(nameStyle, "PHP Comment"), New XElement(nameP, New XAttribute(nameText, "-->")), _
                                                                                             New XElement(nameP, New XAttribute(nameText, "<!--"))), _
                                            New XElement(namePG, New XAttribute(nameName, "Operators"), New XAttribute(nameStyle, "Script Operators"), New XElement(nameP, New XAttribute(nameText, "+")), New XElement(nameP, New XAttribute(nameText, "-")), New XElement(nameP, New XAttribute(nameText, "*")), New XElement(nameP, New XAttribute(nameText, "/")), New XElement(nameP, New XAttribute(nameText, "^")), New XElement(nameP, New XAttribute(nameText, ".")), New XElement(nameP, New XAttribute(nameText, ":")), New XElement(nameP, New XAttribute(nameText, ";")), New XElement(nameP, New XAttribute(nameText, "=")), New XElement(nameP, New XAttribute(nameText, ">")), New XElement(nameP, New XAttribute(nameText, "<")), New XElement(nameP, New XAttribute(nameText, "&")), New XElement(nameP, New XAttribute(nameText, "|")))))
            ' Besides nested brace blocks, script strings in both quote styles, block comments and
            ' PHP can open inside script.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "HTML JavaScript")), New XElement(nameChild, New XAttribute(nameName, "Script String")), New XElement(nameChild, New XAttribute(nameName, "Script String2")), New XElement(nameChild, New XAttribute(nameName, "Script MultiComment")), New XElement(nameChild, New XAttribute(nameName, "PHP"))))
            language.Add(Block1)

            ' This XComment is written into the saved file just ahead of the HTML Tag block;
            ' it is not a VB comment.
            language.Add(New XComment(" this block is the HTML tags in HTML comments"))
            ' HTML Tag is the last child named in the text block's list. It is defined after the
            ' script, style and comment blocks.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML Tag"))
            Block1.Add(New XAttribute(nameStyle, "HTML Tag"))
            ' Like the text block, HTML Tag writes EscapeChar with no characters.
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "true"))
            ' The tag scope uses a literal "<" and ">" with no complex flags. The "<!" and "<!--"
            ' forms are separate blocks, listed ahead of HTML Tag in the text block's children.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<"), New XAttribute(nameEnd, ">"), New XAttribute(nameStyle, "HTML Tag Pattern"), New XAttribute(nameText, "<...>")))
            ' The attribute pattern is a regular expression (IsComplex "true") made of one
            ' whitespace character followed by letters or colons. In "<a href=x xml:lang=fr>"
            ' it matches " href" and " xml:lang", with the leading space included. Digits,
            ' hyphens and underscores end a match, so "data-id" yields only " data". The
            ' XComment inside the group is also written to the file.
            Block1.Add(New XElement(nameOP, New XElement(namePG, New XAttribute(nameName, "HTML Attrib"), New XAttribute(nameStyle, "HTML Attrib"), _
                                                    New XComment(" operator is the attributes that can exist within HTML tags"), _
                                                    New XElement(nameP, New XAttribute(nameText, "(\s[a-zA-Z:]+)"), New XAttribute(nameIsComp, "true")))))

            ' Quoted attribute values open HTML String, and a PHP block can open inside a tag.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP")), New XElement(nameChild, New XAttribute(nameName, "HTML String"))))
            ' HTML Tag is added after the XComment above, so that comment comes before it in the
            ' saved file.
            language.Add(Block1)

            ' HTML String is reached only through HTML Tag's child list. The text block and every
            ' other block leave it out.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML String"))
            Block1.Add(New XAttribute(nameStyle, "HTML String"))
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "false"))
            ' Start and End are each a single double-quote character; "" & ControlChars.Quote
            ' & "" is just that one character. IsMultiline is "false" for this block, unlike
            ' the tag and comment blocks around it.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "" & ControlChars.Quote & ""), New XAttribute(nameEnd, "" & ControlChars.Quote & ""), New XAttribute(nameStyle, "HTML String Pattern"), New XAttribute(nameText, "")))
            ' A PHP block can open inside a quoted attribute value, as in value="<?...?>".
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP"))))
            language.Add(Block1)

            ' HTML Comment is named only in the text block's children. It can open in page text
            ' but not inside a tag or a style element, where the separate CSS comment block is
            ' used.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML Comment"))
            Block1.Add(New XAttribute(nameStyle, "HTML Comment"))
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "true"))
            ' An HTML comment runs from "<!--" to "-->", and PHP is its only child, so a PHP
            ' block can still open inside an HTML comment.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<!--"), New XAttribute(nameEnd, "-->"), New XAttribute(nameStyle, "HTML Comment"), New XAttribute(nameText, "<!--...-->")))
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP"))))
            language.Add(Block1)

            ' HTML gnu uses its own style for the body and HTML Tag Pattern for its "<!" and ">"
            ' delimiters.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "HTML gnu"))
            Block1.Add(New XAttribute(nameStyle, "HTML gnu"))
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "true"))
            ' A construct such as "<!DOCTYPE html>" runs from "<!" to ">" here and takes the
            ' HTML Tag Pattern style for its delimiters. There is no ChildBlocks list, so
            ' nothing opens inside it.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<!"), New XAttribute(nameEnd, ">"), New XAttribute(nameStyle, "HTML Tag Pattern"), New XAttribute(nameText, "<!...>")))
            language.Add(Block1)

            ' PHP Header is the first child in the text block's list, and no other block lists it.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "PHP Header"))
            Block1.Add(New XAttribute(nameStyle, "PHP Pattern"))
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "true"))
            ' The "<%@...%>" block shares the PHP Pattern style with the "<?" and "?>"
            ' delimiters of the PHP block and has no children.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<%@"), New XAttribute(nameEnd, "%>"), New XAttribute(nameStyle, "PHP Pattern"), New XAttribute(nameText, "<%@...%>")))
            language.Add(Block1)

            ' This is another XComment written into the saved file, placed ahead of the PHP
            ' block.
            language.Add(New XComment("PHP PHP PHP PHP "))
            ' Every block that has a ChildBlocks list names PHP as a child, except the PHP block
            ' itself.
            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "PHP"))
            Block1.Add(New XAttribute(nameStyle, "PHP"))
            Block1.Add(New XAttribute(nameEC, ""))
            Block1.Add(New XAttribute(nameML, "true"))
            Block1.Add(New XAttribute(nameTc, "true"))
            ' Round and square brackets are declared as pairs in the PHP block, both with the
            ' PHP style.
            Block1.Add(New XElement(nameBr, New XAttribute(nameStart, "("), New XAttribute(nameEnd, ")"), New XAttribute(nameStyle, "PHP")))
            Block1.Add(New XElement(nameBr, New XAttribute(nameStart, "["), New XAttribute(nameEnd, "]"), New XAttribute(nameStyle, "PHP")))
            ' The first three patterns are two-word texts with IsSeparator "true", kept in the
            ' same Keywords group as the word list. The word list and the long Functions list
            ' that follows are multi-line string literals: lines such as "Return", "Switch()"
            ' and "break()" are text inside the quotes, not code, and the surrounding
            ' indentation is part of the string.
            Block1.Add(New XElement(nameKW, New XElement(namePG, New XAttribute(nameName, "Keywords"), New XAttribute(nameStyle, "PHP Keywords"), New XAttribute(nameCS, "false"), New XAttribute(nameNC, "true"), New XElement(nameP, New XAttribute(nameText, "End Function"), New XAttribute(nameIsSep, "true")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "End Sub"), New XAttribute(nameIsSep, "true")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "End Property"), New XAttribute(nameIsSep, "true")), _
                                                                        New XElement(namePs, "
echo else elseif
for
global
if
                        Return
while
include true false
                            Switch()
case
                            break()
default

				")), _
                                            New XElement(namePG, New XAttribute(nameName, "Functions"), New XAttribute(nameStyle, "PHP Functions"), New XAttribute(nameCS, "false"), New XAttribute(nameNC, "true"), New XElement(namePs, "
                            abs()
                            acos()
                            acosh()
                            addcslashes()
                            addslashes()
                            aggregate()
                            aggregate_info()
                            aggregate_methods()
                            aggregate_methods_by_list()
                            aggregate_methods_by_regexp()
                            aggregate_properties()
                            aggregate_properties_by_list()
                            aggregate_properties_by_regexp()
                            aggregation_info()
                            apache_child_terminate()
                            apache_lookup_uri()
                            apache_note()
                            apache_request_headers()
                            apache_response_headers()
                            apache_setenv()
                            Array()
                            array_change_key_case()
                            array_chunk()
                            array_combine()
                            array_count_values()
                            array_diff()
                            array_diff_assoc()
                            array_fill()
                            array_filter()
                            array_flip()
                            array_intersect()
                            array_intersect_assoc()
                            array_key_exists()
                            array_keys()
                            array_map()
                            array_merge()
                            array_merge_recursive()
                            array_multisort()
                            array_pad()
                            array_pop()
                            array_push()
                            array_rand()
                            array_reduce()
                            array_reverse()
                            array_search()
                            array_shift()
                            array_slice()
                            array_splice()
                            array_sum()
                            array_unique()
                            array_unshift()
                            array_values()
                            array_walk()
                            arsort()
                            ascii2ebcdic()
                            asin()
                            asinh()
                            asort()
                            aspell_check()
                            aspell_check_raw()
                            aspell_new()
                            aspell_suggest()
                            assert()
                            assert_options()
                            atan()
                            atan2()
                            atanh()
                            base64_decode()
                            base64_encode()
                            base_convert()
                            basename()
                            bcadd()
                            bccomp()
                            bcdiv()
                            bcmod()
                            bcmul()
                            bcpow()
                            bcpowmod()
                            bcscale()
                            bcsqrt()
                            bcsub()
                            bin2hex()
                            bind_textdomain_codeset()
                            bindec()
                            bindtextdomain()
                            bzclose()
                            bzcompress()
                            bzdecompress()
                            bzerrno()
                            bzerror()
                            bzerrstr()
                            bzflush()
                            bzopen()
                            bzread()
                            bzwrite()
                            cal_days_in_month()
                            cal_from_jd()
                            cal_info()
                            cal_to_jd()
                            call_user_func()
                            call_user_func_array()
                            call_user_method()
                            call_user_method_array()
                            ccvs_add()
                            ccvs_auth()
                            ccvs_command()
                            ccvs_count()
                            ccvs_delete()
                            ccvs_done()
                            ccvs_init()
                            ccvs_lookup()
                            ccvs_new()
                            ccvs_report()
                            ccvs_return()
                            ccvs_reverse()
                            ccvs_sale()
                            ccvs_status()
                            ccvs_textvalue()
                            ccvs_void()
                            ceil()
                            ChDir()
                            checkdate()
                            checkdnsrr()
                            chgrp()
                            chmod()
                            chop()
                            chown()
                            Chr()
                            chroot()
                            chunk_split()
                            class_exists()
                            clearstatcache()
                            closedir()
                            closelog()
                            com_addref()
                            com_get()
                            com_invoke()
                            com_isenum()
                            com_load()
                            com_load_typelib()
                            com_propget()
                            com_propput()
                            com_propset()
                            com_release()
                            com_set()
                            compact()
                            connection_aborted()
                            connection_status()
                            connection_timeout()
                            constant()
                            convert_cyr_string()
                            copy
                            cos()
                            cosh()
                            count()
                            count_chars()
                            cpdf_add_annotation()
                            cpdf_add_outline()
                            cpdf_arc()
                            cpdf_begin_text()
                            cpdf_circle()
                            cpdf_clip()
                            cpdf_close()
                            cpdf_closepath()
                            cpdf_closepath_fill_stroke()
                            cpdf_closepath_stroke()
                            cpdf_continue_text()
                            cpdf_curveto()
                            cpdf_end_text()
                            cpdf_fill()
                            cpdf_fill_stroke()
                            cpdf_finalize()
                            cpdf_finalize_page()
                            cpdf_global_set_document_limits()
                            cpdf_import_jpeg()
                            cpdf_lineto()
                            cpdf_moveto()
                            cpdf_newpath()
                            cpdf_open()
                            cpdf_output_buffer()
                            cpdf_page_init()
                            cpdf_place_inline_image()
                            cpdf_rect()
                            cpdf_restore()
                            cpdf_rlineto()
                            cpdf_rmoveto()
                            cpdf_rotate()
                            cpdf_rotate_text()
                            cpdf_save()
                            cpdf_save_to_file()
                            cpdf_scale()
                            cpdf_set_action_url()
                            cpdf_set_char_spacing()
                            cpdf_set_creator()
                            cpdf_set_current_page()
                            cpdf_set_font()
                            cpdf_set_font_directories()
                            cpdf_set_font_map_file()
                            cpdf_set_horiz_scaling()
                            cpdf_set_keywords()
                            cpdf_set_leading()
                            cpdf_set_page_animation()
                            cpdf_set_subject()
                            cpdf_set_text_matrix()
                            cpdf_set_text_pos()
                            cpdf_set_text_rendering()
                            cpdf_set_text_rise()
                            cpdf_set_title()
                            cpdf_set_viewer_preferences()
                            cpdf_set_word_spacing()
                            cpdf_setdash()
                            cpdf_setflat()
                            cpdf_setgray()
                            cpdf_setgray_fill()
                            cpdf_setgray_stroke()
                            cpdf_setlinecap()
                            cpdf_setlinejoin()
                            cpdf_setlinewidth()
                            cpdf_setmiterlimit()
                            cpdf_setrgbcolor()
                            cpdf_setrgbcolor_fill()
                            cpdf_setrgbcolor_stroke()
                            cpdf_show()
                            cpdf_show_xy()
                            cpdf_stringwidth()
                            cpdf_stroke()
                            cpdf_text()
                            cpdf_translate()
                            crack_check()
                            crack_closedict()
                            crack_getlastmessage()
                            crack_opendict()
                            Crc32()
                            create_function()
                            crypt()
                            ctype_alnum()
                            ctype_alpha()
                            ctype_cntrl()
                            ctype_digit()
                            ctype_graph()
                            ctype_lower()
                            ctype_print()
                            ctype_punct()
                            ctype_space()
                            ctype_upper()
                            ctype_xdigit()
                            curl_close()
                            curl_errno()
                            curl_error()
                            curl_exec()
                            curl_getinfo()
                            curl_init()
                            curl_multi_add_handle()
                            curl_multi_close()
                            curl_multi_exec()
                            curl_multi_getcontent()
                            curl_multi_info_read()
                            curl_multi_init()
                            curl_multi_remove_handle()
                            curl_multi_select()
                            curl_setopt()
                            curl_version()
                            current()
                            cybercash_base64_decode()
                            cybercash_base64_encode()
                            cybercash_decr()
                            cybercash_encr()
                            cyrus_authenticate()
                            cyrus_bind()
                            cyrus_close()
                            cyrus_connect()
                            cyrus_query()
                            cyrus_unbind()
date
                            dba_close()
                            dba_delete()
                            dba_exists()
                            dba_fetch()
                            dba_firstkey()
                            dba_handlers()
                            dba_insert()
                            dba_list()
                            dba_nextkey()
                            dba_open()
                            dba_optimize()
                            dba_popen()
                            dba_replace()
                            dba_sync()
                            dbase_add_record()
                            dbase_close()
                            dbase_create()
                            dbase_delete_record()
                            dbase_get_record()
                            dbase_get_record_with_names()
                            dbase_numfields()
                            dbase_numrecords()
                            dbase_open()
                            dbase_pack()
                            dbase_replace_record()
                            dblist()
                            dbmclose()
                            dbmdelete()
                            dbmexists()
                            dbmfetch()
                            dbmfirstkey()
                            dbminsert()
                            dbmnextkey()
                            dbmopen()
                            dbmreplace()
                            dbplus_add()
                            dbplus_aql()
                            dbplus_chdir()
                            dbplus_close()
                            dbplus_curr()
                            dbplus_errcode()
                            dbplus_errno()
                            dbplus_find()
                            dbplus_first()
                            dbplus_flush()
                            dbplus_freealllocks()
                            dbplus_freelock()
                            dbplus_freerlocks()
                            dbplus_getlock()
                            dbplus_getunique()
                            dbplus_info()
                            dbplus_last()
                            dbplus_lockrel()
                            dbplus_next()
                            dbplus_open()
                            dbplus_prev()
                            dbplus_rchperm()
                            dbplus_rcreate()
                            dbplus_rcrtexact()
                            dbplus_rcrtlike()
                            dbplus_resolve()
                            dbplus_restorepos()
                            dbplus_rkeys()
                            dbplus_ropen()
                            dbplus_rquery()
                            dbplus_rrename()
                            dbplus_rsecindex()
                            dbplus_runlink()
                            dbplus_rzap()
                            dbplus_savepos()
                            dbplus_setindex()
                            dbplus_setindexbynumber()
                            dbplus_sql()
                            dbplus_tcl()
                            dbplus_tremove()
                            dbplus_undo()
                            dbplus_undoprepare()
                            dbplus_unlockrel()
                            dbplus_unselect()
                            dbplus_update()
                            dbplus_xlockrel()
                            dbplus_xunlockrel()
                            dbx_close()
                            dbx_compare()
                            dbx_connect()
                            dbx_error()
                            dbx_escape_string()
                            dbx_query()
                            dbx_sort()
                            dcgettext()
                            dcngettext()
                            deaggregate()
                            debug_backtrace()
                            debug_print_backtrace()
                            debugger_off()
                            debugger_on()
                            decbin()
                            dechex()
                            decoct()
                            define()
                            define_syslog_variables()
                            defined()
                            deg2rad()
                            delete
                            dgettext()
                            die()
                            dio_close()
                            dio_fcntl()
                            dio_open()
                            dio_read()
                            dio_seek()
                            dio_stat()
                            dio_tcsetattr()
                            dio_truncate()
                            dio_write()
                            Dir()
                            dirname()
                            disk_free_space()
                            disk_total_space()
                            diskfreespace()
                            dl()
                            dngettext()
                            dns_check_record()
                            dns_get_mx()
                            dns_get_record()
                            domxml_new_doc()
                            domxml_open_file()
                            domxml_open_mem()
                            domxml_version()
                            domxml_xmltree()
                            domxml_xslt_stylesheet()
                            domxml_xslt_stylesheet_doc()
                            domxml_xslt_stylesheet_file()
                            dotnet_load()
                            doubleval()
each
                            easter_date()
                            easter_days()
                            ebcdic2ascii()
                            echo()
                            empty()
                            End
                            ereg()
                            ereg_replace()
                            eregi()
                            eregi_replace()
                            error_log()
                            error_reporting()
                            escapeshellarg()
                            escapeshellcmd()
                            eval()
                            exec()
                            exif_imagetype()
                            exif_read_data()
                            exif_thumbnail()
exit
                            exp()
                            explode()
                            expm1()
                            extension_loaded()
                            extract()
                            ezmlm_hash()
                            fbsql_affected_rows()
                            fbsql_autocommit()
                            fbsql_change_user()
                            fbsql_close()
                            fbsql_commit()
                            fbsql_connect()
                            fbsql_create_blob()
                            fbsql_create_clob()
                            fbsql_create_db()
                            fbsql_data_seek()
                            fbsql_database()
                            fbsql_database_password()
                            fbsql_db_query()
                            fbsql_db_status()
                            fbsql_drop_db()
                            fbsql_errno()
                            fbsql_error()
                            fbsql_fetch_array()
                            fbsql_fetch_assoc()
                            fbsql_fetch_field()
                            fbsql_fetch_lengths()
                            fbsql_fetch_object()
                            fbsql_fetch_row()
                            fbsql_field_flags()
                            fbsql_field_len()
                            fbsql_field_name()
                            fbsql_field_seek()
                            fbsql_field_table()
                            fbsql_field_type()
                            fbsql_free_result()
                            fbsql_get_autostart_info()
                            fbsql_hostname()
                            fbsql_insert_id()
                            fbsql_list_dbs()
                            fbsql_list_fields()
                            fbsql_list_tables()
                            fbsql_next_result()
                            fbsql_num_fields()
                            fbsql_num_rows()
                            fbsql_password()
                            fbsql_pconnect()
                            fbsql_query()
                            fbsql_read_blob()
                            fbsql_read_clob()
                            fbsql_result()
                            fbsql_rollback()
                            fbsql_select_db()
                            fbsql_set_lob_mode()
                            fbsql_set_transaction()
                            fbsql_start_db()
                            fbsql_stop_db()
                            fbsql_tablename()
                            fbsql_username()
                            fbsql_warnings()
                            fclose()
                            fdf_add_doc_javascript()
                            fdf_add_template()
                            fdf_close()
                            fdf_create()
                            fdf_enum_values()
                            fdf_errno()
                            fdf_error()
                            fdf_get_ap()
                            fdf_get_attachment()
                            fdf_get_encoding()
                            fdf_get_file()
                            fdf_get_flags()
                            fdf_get_opt()
                            fdf_get_status()
                            fdf_get_value()
                            fdf_get_version()
                            fdf_header()
                            fdf_next_field_name()
                            fdf_open()
                            fdf_open_string()
                            fdf_remove_item()
                            fdf_save()
                            fdf_save_string()
                            fdf_set_ap()
                            fdf_set_encoding()
                            fdf_set_file()
                            fdf_set_flags()
                            fdf_set_javascript_action()
                            fdf_set_opt()
                            fdf_set_status()
                            fdf_set_submit_form_action()
                            fdf_set_target_frame()
                            fdf_set_value()
                            fdf_set_version()
                            feof()
                            fflush()
                            fgetc()
                            fgetcsv()
                            fgets()
                            fgetss()
                            file()
                            file_exists()
                            file_get_contents()
                            file_put_contents()
                            fileatime()
                            filectime()
                            filegroup()
                            fileinode()
                            filemtime()
                            fileowner()
                            fileperms()
                            filepro()
                            filepro_fieldcount()
                            filepro_fieldname()
                            filepro_fieldtype()
                            filepro_fieldwidth()
                            filepro_retrieve()
                            filepro_rowcount()
                            filesize()
                            FileType()
                            floatval()
                            flock()
                            floor()
                            flush()
                            fmod()
                            fnmatch()
                            fopen()
                            fpassthru()
                            fprintf()
                            fputs()
                            fread()
                            frenchtojd()
                            fribidi_log2vis()
                            fscanf()
                            fseek()
                            fsockopen()
                            fstat()
                            ftell()
                            ftok()
                            ftp_cdup()
                            ftp_chdir()
                            ftp_chmod()
                            ftp_close()
                            ftp_connect()
                            ftp_delete()
                            ftp_exec()
                            ftp_fget()
                            ftp_fput()
                            ftp_get()
                            ftp_get_option()
                            ftp_login()
                            ftp_mdtm()
                            ftp_mkdir()
                            ftp_nb_continue()
                            ftp_nb_fget()
                            ftp_nb_fput()
                            ftp_nb_get()
                            ftp_nb_put()
                            ftp_nlist()
                            ftp_pasv()
                            ftp_put()
                            ftp_pwd()
                            ftp_quit()
                            ftp_raw()
                            ftp_rawlist()
                            ftp_rename()
                            ftp_rmdir()
                            ftp_set_option()
                            ftp_site()
                            ftp_size()
                            ftp_ssl_connect()
                            ftp_systype()
                            ftruncate()
                            func_get_arg()
                            func_get_args()
                            func_num_args()
                            function_exists()
                            fwrite()
                            gd_info()
                            get_browser()
                            get_cfg_var()
                            get_class()
                            get_class_methods()
                            get_class_vars()
                            get_current_user()
                            get_declared_classes()
                            get_defined_constants()
                            get_defined_functions()
                            get_defined_vars()
                            get_extension_funcs()
                            get_html_translation_table()
                            get_include_path()
                            get_included_files()
                            get_loaded_extensions()
                            get_magic_quotes_gpc()
                            get_magic_quotes_runtime()
                            get_meta_tags()
                            get_object_vars()
                            get_parent_class()
                            get_required_files()
                            get_resource_type()
                            getallheaders()
                            getcwd()
                            getdate()
                            getenv()
                            gethostbyaddr()
                            gethostbyname()
                            gethostbynamel()
                            getimagesize()
                            getlastmod()
                            getmxrr()
                            getmygid()
                            getmyinode()
                            getmypid()
                            getmyuid()
                            getopt()
                            getprotobyname()
                            getprotobynumber()
                            getrandmax()
                            getrusage()
                            getservbyname()
                            getservbyport()
                            gettext()
                            gettimeofday()
gettype
                            glob()
                            gmdate()
                            gmmktime()
                            gmp_abs()
                            gmp_add()
                            gmp_and()
                            gmp_clrbit()
                            gmp_cmp()
                            gmp_com()
                            gmp_div()
                            gmp_div_q()
                            gmp_div_qr()
                            gmp_div_r()
                            gmp_divexact()
                            gmp_fact()
                            gmp_gcd()
                            gmp_gcdext()
                            gmp_hamdist()
                            gmp_init()
                            gmp_intval()
                            gmp_invert()
                            gmp_jacobi()
                            gmp_legendre()
                            gmp_mod()
                            gmp_mul()
                            gmp_neg()
                            gmp_or()
                            gmp_perfect_square()
                            gmp_popcount()
                            gmp_pow()
                            gmp_powm()
                            gmp_prob_prime()
                            gmp_random()
                            gmp_scan0()
                            gmp_scan1()
                            gmp_setbit()
                            gmp_sign()
                            gmp_sqrt()
                            gmp_sqrtrm()
                            gmp_strval()
                            gmp_sub()
                            gmp_xor()
                            gmstrftime()
                            gregoriantojd()
                            gzclose()
                            gzcompress()
                            gzdeflate()
                            gzencode()
                            gzeof()
                            gzfile()
                            gzgetc()
                            gzgets()
                            gzgetss()
                            gzinflate()
                            gzopen()
                            gzpassthru()
                            gzputs()
                            gzread()
                            gzrewind()
                            gzseek()
                            gztell()
                            gzuncompress()
                            gzwrite()
                            header()
                            headers_sent()
                            hebrev()
                            hebrevc()
                            hexdec()
                            highlight_file()
                            highlight_string()
                            html_entity_decode()
                            htmlentities()
                            htmlspecialchars()
                            hw_array2objrec()
                            hw_changeobject()
                            hw_children()
                            hw_childrenobj()
                            hw_close()
                            hw_connect()
                            hw_connection_info()
                            hw_cp()
                            hw_deleteobject()
                            hw_docbyanchor()
                            hw_docbyanchorobj()
                            hw_document_attributes()
                            hw_document_bodytag()
                            hw_document_content()
                            hw_document_setcontent()
                            hw_document_size()
                            hw_dummy()
                            hw_edittext()
                            hw_error()
                            hw_errormsg()
                            hw_free_document()
                            hw_getanchors()
                            hw_getanchorsobj()
                            hw_getandlock()
                            hw_getchildcoll()
                            hw_getchildcollobj()
                            hw_getchilddoccoll()
                            hw_getchilddoccollobj()
                            hw_getobject()
                            hw_getobjectbyquery()
                            hw_getobjectbyquerycoll()
                            hw_getobjectbyquerycollobj()
                            hw_getobjectbyqueryobj()
                            hw_getparents()
                            hw_getparentsobj()
                            hw_getrellink()
                            hw_getremote()
                            hw_getremotechildren()
                            hw_getsrcbydestobj()
                            hw_gettext()
                            hw_getusername()
                            hw_identify()
                            hw_incollections()
                            hw_info()
                            hw_inscoll()
                            hw_insdoc()
                            hw_insertanchors()
                            hw_insertdocument()
                            hw_insertobject()
                            hw_mapid()
                            hw_modifyobject()
                            hw_mv()
                            hw_new_document()
                            hw_objrec2array()
                            hw_output_document()
                            hw_pconnect()
                            hw_pipedocument()
                            hw_root()
                            hw_setlinkroot()
                            hw_stat()
                            hw_unlock()
                            hw_who()
                            hwapi_hgcsp()
                            hypot()
                            ibase_add_user()
                            ibase_blob_add()
                            ibase_blob_cancel()
                            ibase_blob_close()
                            ibase_blob_create()
                            ibase_blob_echo()
                            ibase_blob_get()
                            ibase_blob_import()
                            ibase_blob_info()
                            ibase_blob_open()
                            ibase_close()
                            ibase_commit()
                            ibase_connect()
                            ibase_delete_user()
                            ibase_errmsg()
                            ibase_execute()
                            ibase_fetch_assoc()
                            ibase_fetch_object()
                            ibase_fetch_row()
                            ibase_field_info()
                            ibase_free_query()
                            ibase_free_result()
                            ibase_modify_user()
                            ibase_num_fields()
                            ibase_pconnect()
                            ibase_prepare()
                            ibase_query()
                            ibase_rollback()
                            ibase_timefmt()
                            ibase_trans()
                            iconv()
                            iconv_get_encoding()
                            iconv_set_encoding()
                            ifx_affected_rows()
                            ifx_blobinfile_mode()
                            ifx_byteasvarchar()
                            ifx_close()
                            ifx_connect()
                            ifx_copy_blob()
                            ifx_create_blob()
                            ifx_create_char()
                            ifx_do()
                            ifx_error()
                            ifx_errormsg()
                            ifx_fetch_row()
                            ifx_fieldproperties()
                            ifx_fieldtypes()
                            ifx_free_blob()
                            ifx_free_char()
                            ifx_free_result()
                            ifx_get_blob()
                            ifx_get_char()
                            ifx_getsqlca()
                            ifx_htmltbl_result()
                            ifx_nullformat()
                            ifx_num_fields()
                            ifx_num_rows()
                            ifx_pconnect()
                            ifx_prepare()
                            ifx_query()
                            ifx_textasvarchar()
                            ifx_update_blob()
                            ifx_update_char()
                            ifxus_close_slob()
                            ifxus_create_slob()
                            ifxus_free_slob()
                            ifxus_open_slob()
                            ifxus_read_slob()
                            ifxus_seek_slob()
                            ifxus_tell_slob()
                            ifxus_write_slob()
                            ignore_user_abort()
                            image2wbmp()
                            image_type_to_mime_type()
                            imagealphablending()
                            imageantialias()
                            imagearc()
                            imagechar()
                            imagecharup()
                            imagecolorallocate()
                            imagecolorallocatealpha()
                            imagecolorat()
                            imagecolorclosest()
                            imagecolorclosestalpha()
                            imagecolorclosesthwb()
                            imagecolordeallocate()
                            imagecolorexact()
                            imagecolorexactalpha()
                            imagecolormatch()
                            imagecolorresolve()
                            imagecolorresolvealpha()
                            imagecolorset()
                            imagecolorsforindex()
                            imagecolorstotal()
                            imagecolortransparent()
                            imagecopy()
                            imagecopymerge()
                            imagecopymergegray()
                            imagecopyresampled()
                            imagecopyresized()
                            imagecreate()
                            imagecreatefromgd()
                            imagecreatefromgd2()
                            imagecreatefromgd2part()
                            imagecreatefromgif()
                            imagecreatefromjpeg()
                            imagecreatefrompng()
                            imagecreatefromstring()
                            imagecreatefromwbmp()
                            imagecreatefromxbm()
                            imagecreatefromxpm()
                            imagecreatetruecolor()
                            imagedashedline()
                            imagedestroy()
                            imageellipse()
                            imagefill()
                            imagefilledarc()
                            imagefilledellipse()
                            imagefilledpolygon()
                            imagefilledrectangle()
                            imagefilltoborder()
                            imagefontheight()
                            imagefontwidth()
                            imageftbbox()
                            imagefttext()
                            imagegammacorrect()
                            imagegd()
                            imagegd2()
                            imagegif()
                            imageinterlace()
                            imageistruecolor()
                            imagejpeg()
                            imageline()
                            imageloadfont()
                            imagepalettecopy()
                            imagepng()
                            imagepolygon()
                            imagepsbbox()
                            imagepscopyfont()
                            imagepsencodefont()
                            imagepsextendfont()
                            imagepsfreefont()
                            imagepsloadfont()
                            imagepsslantfont()
                            imagepstext()
                            imagerectangle()
                            imagerotate()
                            imagesavealpha()
                            imagesetbrush()
                            imagesetpixel()
                            imagesetstyle()
                            imagesetthickness()
                            imagesettile()
                            imagestring()
                            imagestringup()
                            imagesx()
                            imagesy()
                            imagetruecolortopalette()
                            imagettfbbox()
                            imagettftext()
                            imagetypes()
                            imagewbmp()
                            imap_8bit()
                            imap_alerts()
                            imap_append()
                            imap_base64()
                            imap_binary()
                            imap_body()
                            imap_bodystruct()
                            imap_check()
                            imap_clearflag_full()
                            imap_close()
                            imap_createmailbox()
                            imap_delete()
                            imap_deletemailbox()
                            imap_errors()
                            imap_expunge()
                            imap_fetch_overview()
                            imap_fetchbody()
                            imap_fetchheader()
                            imap_fetchstructure()
                            imap_get_quota()
                            imap_get_quotaroot()
                            imap_getmailboxes()
                            imap_getsubscribed()
                            imap_header()
                            imap_headerinfo()
                            imap_headers()
                            imap_last_error()
                            imap_list()
                            imap_listmailbox()
                            imap_listscan()
                            imap_listsubscribed()
                            imap_lsub()
                            imap_mail()
                            imap_mail_compose()
                            imap_mail_copy()
                            imap_mail_move()
                            imap_mailboxmsginfo()
                            imap_mime_header_decode()
                            imap_msgno()
                            imap_num_msg()
                            imap_num_recent()
                            imap_open()
                            imap_ping()
                            imap_qprint()
                            imap_renamemailbox()
                            imap_reopen()
                            imap_rfc822_parse_adrlist()
                            imap_rfc822_parse_headers()
                            imap_rfc822_write_address()
                            imap_scanmailbox()
                            imap_search()
                            imap_set_quota()
                            imap_setacl()
                            imap_setflag_full()
                            imap_sort()
                            imap_status()
                            imap_subscribe()
                            imap_thread()
                            imap_uid()
                            imap_undelete()
                            imap_unsubscribe()
                            imap_utf7_decode()
                            imap_utf7_encode()
                            imap_utf8()
                            implode()
                            import_request_variables()
                            in_array()
                            ingres_autocommit()
                            ingres_close()
                            ingres_commit()
                            ingres_connect()
                            ingres_fetch_array()
                            ingres_fetch_object()
                            ingres_fetch_row()
                            ingres_field_length()
                            ingres_field_name()
                            ingres_field_nullable()
                            ingres_field_precision()
                            ingres_field_scale()
                            ingres_field_type()
                            ingres_num_fields()
                            ingres_num_rows()
                            ingres_pconnect()
                            ingres_query()
                            ingres_rollback()
                            ini_alter()
                            ini_get()
                            ini_get_all()
                            ini_restore()
                            ini_set()
                            intval()
                            ip2long()
                            iptcembed()
                            iptcparse()
                            ircg_channel_mode()
                            ircg_disconnect()
                            ircg_fetch_error_msg()
                            ircg_get_username()
                            ircg_html_encode()
                            ircg_ignore_add()
                            ircg_ignore_del()
                            ircg_is_conn_alive()
                            ircg_join()
                            ircg_kick()
                            ircg_lookup_format_messages()
                            ircg_msg()
                            ircg_nick()
                            ircg_nickname_escape()
                            ircg_nickname_unescape()
                            ircg_notice()
                            ircg_part()
                            ircg_pconnect()
                            ircg_register_format_messages()
                            ircg_set_current()
                            ircg_set_file()
                            ircg_set_on_die()
                            ircg_topic()
                            ircg_whois()
                            is_a()
                            is_array()
                            is_bool()
                            is_callable()
                            is_dir()
                            is_double()
                            is_executable()
                            is_file()
                            is_finite()
                            is_float()
                            is_infinite()
                            is_int()
                            is_integer()
                            is_link()
                            is_long()
                            is_nan()
                            is_null()
                            is_numeric()
                            is_object()
                            is_readable()
                            is_real()
                            is_resource()
                            is_scalar()
                            is_string()
                            is_subclass_of()
                            is_uploaded_file()
                            is_writable()
                            is_writeable()
                            isset()
                            java_last_exception_clear()
                            java_last_exception_get()
                            jddayofweek()
                            jdmonthname()
                            jdtofrench()
                            jdtogregorian()
                            jdtojewish()
                            jdtojulian()
                            jdtounix()
                            jewishtojd()
                            Join()
                            jpeg2wbmp()
                            juliantojd()
                            key()
                            krsort()
                            ksort()
                            lcg_value()
                            ldap_8859_to_t61()
                            ldap_add()
                            ldap_bind()
                            ldap_close()
                            ldap_compare()
                            ldap_connect()
                            ldap_count_entries()
                            ldap_delete()
                            ldap_dn2ufn()
                            ldap_err2str()
                            ldap_errno()
                            ldap_error()
                            ldap_explode_dn()
                            ldap_first_attribute()
                            ldap_first_entry()
                            ldap_first_reference()
                            ldap_free_result()
                            ldap_get_attributes()
                            ldap_get_dn()
                            ldap_get_entries()
                            ldap_get_option()
                            ldap_get_values()
                            ldap_get_values_len()
                            ldap_list()
                            ldap_mod_add()
                            ldap_mod_del()
                            ldap_mod_replace()
                            ldap_modify()
                            ldap_next_attribute()
                            ldap_next_entry()
                            ldap_next_reference()
                            ldap_parse_reference()
                            ldap_parse_result()
                            ldap_read()
                            ldap_rename()
                            ldap_search()
                            ldap_set_option()
                            ldap_set_rebind_proc()
                            ldap_sort()
                            ldap_start_tls()
                            ldap_t61_to_8859()
                            ldap_unbind()
                            levenshtein()
                            link
                            linkinfo()
                            List()
                            localeconv()
                            localtime()
                            log()
                            log10()
                            log1p()
                            long2ip()
                            lstat()
                            LTrim()
                            mail()
                            mailparse_determine_best_xfer_encoding()
                            mailparse_msg_create()
                            mailparse_msg_extract_part()
                            mailparse_msg_extract_part_file()
                            mailparse_msg_free()
                            mailparse_msg_get_part()
                            mailparse_msg_get_part_data()
                            mailparse_msg_get_structure()
                            mailparse_msg_parse()
                            mailparse_msg_parse_file()
                            mailparse_rfc822_parse_addresses()
                            mailparse_stream_encode()
                            mailparse_uudecode_all()
                            main()
                            max()
                            mb_convert_case()
                            mb_convert_encoding()
                            mb_convert_kana()
                            mb_convert_variables()
                            mb_decode_mimeheader()
                            mb_decode_numericentity()
                            mb_detect_encoding()
                            mb_detect_order()
                            mb_encode_mimeheader()
                            mb_encode_numericentity()
                            mb_ereg()
                            mb_ereg_match()
                            mb_ereg_replace()
                            mb_ereg_search()
                            mb_ereg_search_getpos()
                            mb_ereg_search_getregs()
                            mb_ereg_search_init()
                            mb_ereg_search_pos()
                            mb_ereg_search_regs()
                            mb_ereg_search_setpos()
                            mb_eregi()
                            mb_eregi_replace()
                            mb_get_info()
                            mb_http_input()
                            mb_http_output()
                            mb_internal_encoding()
                            mb_language()
                            mb_output_handler()
                            mb_parse_str()
                            mb_preferred_mime_name()
                            mb_regex_encoding()
                            mb_regex_set_options()
                            mb_send_mail()
                            mb_split()
                            mb_strcut()
                            mb_strimwidth()
                            mb_strlen()
                            mb_strpos()
                            mb_strrpos()
                            mb_strtolower()
                            mb_strtoupper()
                            mb_strwidth()
                            mb_substitute_character()
                            mb_substr()
                            mb_substr_count()
                            mcal_append_event()
                            mcal_close()
                            mcal_create_calendar()
                            mcal_date_compare()
                            mcal_date_valid()
                            mcal_day_of_week()
                            mcal_day_of_year()
                            mcal_days_in_month()
                            mcal_delete_calendar()
                            mcal_delete_event()
                            mcal_event_add_attribute()
                            mcal_event_init()
                            mcal_event_set_alarm()
                            mcal_event_set_category()
                            mcal_event_set_class()
                            mcal_event_set_description()
                            mcal_event_set_end()
                            mcal_event_set_recur_daily()
                            mcal_event_set_recur_monthly_mday()
                            mcal_event_set_recur_monthly_wday()
                            mcal_event_set_recur_none()
                            mcal_event_set_recur_weekly()
                            mcal_event_set_recur_yearly()
                            mcal_event_set_start()
                            mcal_event_set_title()
                            mcal_expunge()
                            mcal_fetch_current_stream_event()
                            mcal_fetch_event()
                            mcal_is_leap_year()
                            mcal_list_alarms()
                            mcal_list_events()
                            mcal_next_recurrence()
                            mcal_open()
                            mcal_popen()
                            mcal_rename_calendar()
                            mcal_reopen()
                            mcal_snooze()
                            mcal_store_event()
                            mcal_time_valid()
                            mcal_week_of_year()
                            mcrypt_cbc()
                            mcrypt_cfb()
                            mcrypt_create_iv()
                            mcrypt_decrypt()
                            mcrypt_ecb()
                            mcrypt_enc_get_algorithms_name()
                            mcrypt_enc_get_block_size()
                            mcrypt_enc_get_iv_size()
                            mcrypt_enc_get_key_size()
                            mcrypt_enc_get_modes_name()
                            mcrypt_enc_get_supported_key_sizes()
                            mcrypt_enc_is_block_algorithm()
                            mcrypt_enc_is_block_algorithm_mode()
                            mcrypt_enc_is_block_mode()
                            mcrypt_enc_self_test()
                            mcrypt_encrypt()
                            mcrypt_generic()
                            mcrypt_generic_deinit()
                            mcrypt_generic_end()
                            mcrypt_generic_init()
                            mcrypt_get_block_size()
                            mcrypt_get_cipher_name()
                            mcrypt_get_iv_size()
                            mcrypt_get_key_size()
                            mcrypt_list_algorithms()
                            mcrypt_list_modes()
                            mcrypt_module_close()
                            mcrypt_module_get_algo_block_size()
                            mcrypt_module_get_algo_key_size()
                            mcrypt_module_get_supported_key_sizes()
                            mcrypt_module_is_block_algorithm()
                            mcrypt_module_is_block_algorithm_mode()
                            mcrypt_module_is_block_mode()
                            mcrypt_module_open()
                            mcrypt_module_self_test()
                            mcrypt_ofb()
                            mcve_adduser()
                            mcve_adduserarg()
                            mcve_bt()
                            mcve_checkstatus()
                            mcve_chkpwd()
                            mcve_chngpwd()
                            mcve_completeauthorizations()
                            mcve_connect()
                            mcve_connectionerror()
                            mcve_deleteresponse()
                            mcve_deletetrans()
                            mcve_deleteusersetup()
                            mcve_deluser()
                            mcve_destroyconn()
                            mcve_destroyengine()
                            mcve_disableuser()
                            mcve_edituser()
                            mcve_enableuser()
                            mcve_force()
                            mcve_getcell()
                            mcve_getcellbynum()
                            mcve_getcommadelimited()
                            mcve_getheader()
                            mcve_getuserarg()
                            mcve_getuserparam()
                            mcve_gft()
                            mcve_gl()
                            mcve_gut()
                            mcve_initconn()
                            mcve_initengine()
                            mcve_initusersetup()
                            mcve_iscommadelimited()
                            mcve_liststats()
                            mcve_listusers()
                            mcve_maxconntimeout()
                            mcve_monitor()
                            mcve_numcolumns()
                            mcve_numrows()
                            mcve_override()
                            mcve_parsecommadelimited()
                            mcve_ping()
                            mcve_preauth()
                            mcve_preauthcompletion()
                            mcve_qc()
                            mcve_responseparam()
                            mcve_return()
                            mcve_returncode()
                            mcve_returnstatus()
                            mcve_sale()
                            mcve_setblocking()
                            mcve_setdropfile()
                            mcve_setip()
                            mcve_setssl()
                            mcve_setssl_files()
                            mcve_settimeout()
                            mcve_settle()
                            mcve_text_avs()
                            mcve_text_code()
                            mcve_text_cv()
                            mcve_transactionauth()
                            mcve_transactionavs()
                            mcve_transactionbatch()
                            mcve_transactioncv()
                            mcve_transactionid()
                            mcve_transactionitem()
                            mcve_transactionssent()
                            mcve_transactiontext()
                            mcve_transinqueue()
                            mcve_transnew()
                            mcve_transparam()
                            mcve_transsend()
                            mcve_ub()
                            mcve_uwait()
                            mcve_verifyconnection()
                            mcve_verifysslcert()
                            mcve_void()
                            md5()
                            md5_file()
                            mdecrypt_generic()
                            memory_get_usage()
                            metaphone()
                            method_exists()
                            mhash()
                            mhash_count()
                            mhash_get_block_size()
                            mhash_get_hash_name()
                            mhash_keygen_s2k()
                            microtime()
                            mime_content_type()
                            min()
                            ming_setcubicthreshold()
                            ming_setscale()
                            ming_useswfversion()
                            MkDir()
                            mktime()
                            money_format()
                            move_uploaded_file()
                            msession_connect()
                            msession_count()
                            msession_create()
                            msession_destroy()
                            msession_disconnect()
                            msession_find()
                            msession_get()
                            msession_get_array()
                            msession_getdata()
                            msession_inc()
                            msession_list()
                            msession_listvar()
                            msession_lock()
                            msession_plugin()
                            msession_randstr()
                            msession_set()
                            msession_set_array()
                            msession_setdata()
                            msession_timeout()
                            msession_uniq()
                            msession_unlock()
                            msg_get_queue()
                            msg_receive()
                            msg_remove_queue()
                            msg_send()
                            msg_set_queue()
                            msg_stat_queue()
                            msql()
                            msql_affected_rows()
                            msql_close()
                            msql_connect()
                            msql_create_db()
                            msql_createdb()
                            msql_data_seek()
                            msql_dbname()
                            msql_drop_db()
                            msql_dropdb()
                            msql_error()
                            msql_fetch_array()
                            msql_fetch_field()
                            msql_fetch_object()
                            msql_fetch_row()
                            msql_field_seek()
                            msql_fieldflags()
                            msql_fieldlen()
                            msql_fieldname()
                            msql_fieldtable()
                            msql_fieldtype()
                            msql_free_result()
                            msql_freeresult()
                            msql_list_dbs()
                            msql_list_fields()
                            msql_list_tables()
                            msql_listdbs()
                            msql_listfields()
                            msql_listtables()
                            msql_num_fields()
                            msql_num_rows()
                            msql_numfields()
                            msql_numrows()
                            msql_pconnect()
                            msql_query()
                            msql_regcase()
                            msql_result()
                            msql_select_db()
                            msql_selectdb()
                            msql_tablename()
                            mssql_bind()
                            mssql_close()
                            mssql_connect()
                            mssql_data_seek()
                            mssql_execute()
                            mssql_fetch_array()
                            mssql_fetch_assoc()
                            mssql_fetch_batch()
                            mssql_fetch_field()
                            mssql_fetch_object()
                            mssql_fetch_row()
                            mssql_field_length()
                            mssql_field_name()
                            mssql_field_seek()
                            mssql_field_type()
                            mssql_free_result()
                            mssql_free_statement()
                            mssql_get_last_message()
                            mssql_guid_string()
                            mssql_init()
                            mssql_min_error_severity()
                            mssql_min_message_severity()
                            mssql_next_result()
                            mssql_num_fields()
                            mssql_num_rows()
                            mssql_pconnect()
                            mssql_query()
                            mssql_result()
                            mssql_rows_affected()
                            mssql_select_db()
                            mt_getrandmax()
                            mt_rand()
                            mt_srand()
                            muscat_close()
                            muscat_get()
                            muscat_give()
                            muscat_setup()
                            muscat_setup_net()
                            mysql_affected_rows()
                            mysql_change_user()
                            mysql_client_encoding()
                            mysql_close()
                            mysql_connect()
                            mysql_create_db()
                            mysql_data_seek()
                            mysql_db_name()
                            mysql_db_query()
                            mysql_drop_db()
                            mysql_errno()
                            mysql_error()
                            mysql_escape_string()
                            mysql_fetch_array()
                            mysql_fetch_assoc()
                            mysql_fetch_field()
                            mysql_fetch_lengths()
                            mysql_fetch_object()
                            mysql_fetch_row()
                            mysql_field_flags()
                            mysql_field_len()
                            mysql_field_name()
                            mysql_field_seek()
                            mysql_field_table()
                            mysql_field_type()
                            mysql_free_result()
                            mysql_get_client_info()
                            mysql_get_host_info()
                            mysql_get_proto_info()
                            mysql_get_server_info()
                            mysql_info()
                            mysql_insert_id()
                            mysql_list_dbs()
                            mysql_list_fields()
                            mysql_list_processes()
                            mysql_list_tables()
                            mysql_num_fields()
                            mysql_num_rows()
                            mysql_pconnect()
                            mysql_ping()
                            mysql_query()
                            mysql_real_escape_string()
                            mysql_result()
                            mysql_select_db()
                            mysql_stat()
                            mysql_tablename()
                            mysql_thread_id()
                            mysql_unbuffered_query()
                            mysqli_affected_rows()
                            mysqli_autocommit()
                            mysqli_bind_param()
                            mysqli_bind_result()
                            mysqli_change_user()
                            mysqli_character_set_name()
                            mysqli_close()
                            mysqli_commit()
                            mysqli_connect()
                            mysqli_data_seek()
                            mysqli_debug()
                            mysqli_disable_reads_from_master()
                            mysqli_disable_rpl_parse()
                            mysqli_dump_debug_info()
                            mysqli_enable_reads_from_master()
                            mysqli_enable_rpl_parse()
                            mysqli_errno()
                            mysqli_error()
                            mysqli_execute()
                            mysqli_fetch()
                            mysqli_fetch_array()
                            mysqli_fetch_assoc()
                            mysqli_fetch_field()
                            mysqli_fetch_field_direct()
                            mysqli_fetch_fields()
                            mysqli_fetch_lengths()
                            mysqli_fetch_object()
                            mysqli_fetch_row()
                            mysqli_field_count()
                            mysqli_field_seek()
                            mysqli_field_tell()
                            mysqli_free_result()
                            mysqli_get_client_info()
                            mysqli_get_host_info()
                            mysqli_get_proto_info()
                            mysqli_get_server_info()
                            mysqli_get_server_version()
                            mysqli_info()
                            mysqli_init()
                            mysqli_insert_id()
                            mysqli_kill()
                            mysqli_master_query()
                            mysqli_num_fields()
                            mysqli_num_rows()
                            mysqli_options()
                            mysqli_param_count()
                            mysqli_ping()
                            mysqli_prepare()
                            mysqli_prepare_result()
                            mysqli_profiler()
                            mysqli_query()
                            mysqli_read_query_result()
                            mysqli_real_connect()
                            mysqli_real_escape_string()
                            mysqli_real_query()
                            mysqli_reload()
                            mysqli_rollback()
                            mysqli_rpl_parse_enabled()
                            mysqli_rpl_probe()
                            mysqli_rpl_query_type()
                            mysqli_select_db()
                            mysqli_send_long_data()
                            mysqli_send_query()
                            mysqli_slave_query()
                            mysqli_ssl_set()
                            mysqli_stat()
                            mysqli_stmt_affected_rows()
                            mysqli_stmt_close()
                            mysqli_stmt_errno()
                            mysqli_stmt_error()
                            mysqli_stmt_store_result()
                            mysqli_store_result()
                            mysqli_thread_id()
                            mysqli_thread_safe()
                            mysqli_use_result()
                            mysqli_warning_count()
                            natcasesort()
                            natsort()
                            ncurses_addch()
                            ncurses_addchnstr()
                            ncurses_addchstr()
                            ncurses_addnstr()
                            ncurses_addstr()
                            ncurses_assume_default_colors()
                            ncurses_attroff()
                            ncurses_attron()
                            ncurses_attrset()
                            ncurses_baudrate()
                            ncurses_beep()
                            ncurses_bkgd()
                            ncurses_bkgdset()
                            ncurses_border()
                            ncurses_bottom_panel()
                            ncurses_can_change_color()
                            ncurses_cbreak()
                            ncurses_clear()
                            ncurses_clrtobot()
                            ncurses_clrtoeol()
                            ncurses_color_content()
                            ncurses_color_set()
                            ncurses_curs_set()
                            ncurses_def_prog_mode()
                            ncurses_def_shell_mode()
                            ncurses_define_key()
                            ncurses_del_panel()
                            ncurses_delay_output()
                            ncurses_delch()
                            ncurses_deleteln()
                            ncurses_delwin()
                            ncurses_doupdate()
                            ncurses_echo()
                            ncurses_echochar()
                            ncurses_end()
                            ncurses_erase()
                            ncurses_erasechar()
                            ncurses_filter()
                            ncurses_flash()
                            ncurses_flushinp()
                            ncurses_getch()
                            ncurses_getmaxyx()
                            ncurses_getmouse()
                            ncurses_getyx()
                            ncurses_halfdelay()
                            ncurses_has_colors()
                            ncurses_has_ic()
                            ncurses_has_il()
                            ncurses_has_key()
                            ncurses_hide_panel()
                            ncurses_hline()
                            ncurses_inch()
                            ncurses_init()
                            ncurses_init_color()
                            ncurses_init_pair()
                            ncurses_insch()
                            ncurses_insdelln()
                            ncurses_insertln()
                            ncurses_insstr()
                            ncurses_instr()
                            ncurses_isendwin()
                            ncurses_keyok()
                            ncurses_keypad()
                            ncurses_killchar()
                            ncurses_longname()
                            ncurses_meta()
                            ncurses_mouse_trafo()
                            ncurses_mouseinterval()
                            ncurses_mousemask()
                            ncurses_move()
                            ncurses_move_panel()
                            ncurses_mvaddch()
                            ncurses_mvaddchnstr()
                            ncurses_mvaddchstr()
                            ncurses_mvaddnstr()
                            ncurses_mvaddstr()
                            ncurses_mvcur()
                            ncurses_mvdelch()
                            ncurses_mvgetch()
                            ncurses_mvhline()
                            ncurses_mvinch()
                            ncurses_mvvline()
                            ncurses_mvwaddstr()
                            ncurses_napms()
                            ncurses_new_panel()
                            ncurses_newpad()
                            ncurses_newwin()
                            ncurses_nl()
                            ncurses_nocbreak()
                            ncurses_noecho()
                            ncurses_nonl()
                            ncurses_noqiflush()
                            ncurses_noraw()
                            ncurses_pair_content()
                            ncurses_panel_above()
                            ncurses_panel_below()
                            ncurses_panel_window()
                            ncurses_pnoutrefresh()
                            ncurses_prefresh()
                            ncurses_putp()
                            ncurses_qiflush()
                            ncurses_raw()
                            ncurses_refresh()
                            ncurses_replace_panel()
                            ncurses_reset_prog_mode()
                            ncurses_reset_shell_mode()
                            ncurses_resetty()
                            ncurses_savetty()
                            ncurses_scr_dump()
                            ncurses_scr_init()
                            ncurses_scr_restore()
                            ncurses_scr_set()
                            ncurses_scrl()
                            ncurses_show_panel()
                            ncurses_slk_attr()
                            ncurses_slk_attroff()
                            ncurses_slk_attron()
                            ncurses_slk_attrset()
                            ncurses_slk_clear()
                            ncurses_slk_color()
                            ncurses_slk_init()
                            ncurses_slk_noutrefresh()
                            ncurses_slk_refresh()
                            ncurses_slk_restore()
                            ncurses_slk_set()
                            ncurses_slk_touch()
                            ncurses_standend()
                            ncurses_standout()
                            ncurses_start_color()
                            ncurses_termattrs()
                            ncurses_termname()
                            ncurses_timeout()
                            ncurses_top_panel()
                            ncurses_typeahead()
                            ncurses_ungetch()
                            ncurses_ungetmouse()
                            ncurses_update_panels()
                            ncurses_use_default_colors()
                            ncurses_use_env()
                            ncurses_use_extended_names()
                            ncurses_vidattr()
                            ncurses_vline()
                            ncurses_waddch()
                            ncurses_waddstr()
                            ncurses_wattroff()
                            ncurses_wattron()
                            ncurses_wattrset()
                            ncurses_wborder()
                            ncurses_wclear()
                            ncurses_wcolor_set()
                            ncurses_werase()
                            ncurses_wgetch()
                            ncurses_whline()
                            ncurses_wmouse_trafo()
                            ncurses_wmove()
                            ncurses_wnoutrefresh()
                            ncurses_wrefresh()
                            ncurses_wstandend()
                            ncurses_wstandout()
                            ncurses_wvline()
next
                ngettext()
                nl2br()
                nl_langinfo()
                notes_body()
                notes_copy_db()
                notes_create_db()
                notes_create_note()
                notes_drop_db()
                notes_find_note()
                notes_header_info()
                notes_list_msgs()
                notes_mark_read()
                notes_mark_unread()
                notes_nav_create()
                notes_search()
                notes_unread()
                notes_version()
                nsapi_request_headers()
                nsapi_response_headers()
                nsapi_virtual()
                number_format()
                ob_clean()
                ob_end_clean()
                ob_end_flush()
                ob_flush()
                ob_get_clean()
                ob_get_contents()
                ob_get_length()
                ob_get_level()
                ob_get_status()
                ob_gzhandler()
                ob_iconv_handler()
                ob_implicit_flush()
                ob_start()
                ocibindbyname()
                ocicancel()
                ocicollappend()
                ocicollassign()
                ocicollassignelem()
                ocicollgetelem()
                ocicollmax()
                ocicollsize()
                ocicolltrim()
                ocicolumnisnull()
                ocicolumnname()
                ocicolumnprecision()
                ocicolumnscale()
                ocicolumnsize()
                ocicolumntype()
                ocicolumntyperaw()
                ocicommit()
                ocidefinebyname()
                ocierror()
                ociexecute()
                ocifetch()
                ocifetchinto()
                ocifetchstatement()
                ocifreecollection()
                ocifreecursor()
                ocifreedesc()
                ocifreestatement()
                ociinternaldebug()
                ociloadlob()
                ocilogoff()
                ocilogon()
                ocinewcollection()
                ocinewcursor()
                ocinewdescriptor()
                ocinlogon()
                ocinumcols()
                ociparse()
                ociplogon()
                ociresult()
                ocirollback()
                ocirowcount()
                ocisavelob()
                ocisavelobfile()
                ociserverversion()
                ocisetprefetch()
                ocistatementtype()
                ociwritelobtofile()
                octdec()
                odbc_autocommit()
                odbc_binmode()
                odbc_close()
                odbc_close_all()
                odbc_columnprivileges()
                odbc_columns()
                odbc_commit()
                odbc_connect()
                odbc_cursor()
                odbc_data_source()
                odbc_do()
                odbc_error()
                odbc_errormsg()
                odbc_exec()
                odbc_execute()
                odbc_fetch_array()
                odbc_fetch_into()
                odbc_fetch_object()
                odbc_fetch_row()
                odbc_field_len()
                odbc_field_name()
                odbc_field_num()
                odbc_field_precision()
                odbc_field_scale()
                odbc_field_type()
                odbc_foreignkeys()
                odbc_free_result()
                odbc_gettypeinfo()
                odbc_longreadlen()
                odbc_next_result()
                odbc_num_fields()
                odbc_num_rows()
                odbc_pconnect()
                odbc_prepare()
                odbc_primarykeys()
                odbc_procedurecolumns()
                odbc_procedures()
                odbc_result()
                odbc_result_all()
                odbc_rollback()
                odbc_setoption()
                odbc_specialcolumns()
                odbc_statistics()
                odbc_tableprivileges()
                odbc_tables()
                opendir()
                openlog()
                openssl_csr_export()
                openssl_csr_export_to_file()
                openssl_csr_new()
                openssl_csr_sign()
                openssl_error_string()
                openssl_free_key()
                openssl_get_privatekey()
                openssl_get_publickey()
                openssl_open()
                openssl_pkcs7_decrypt()
                openssl_pkcs7_encrypt()
                openssl_pkcs7_sign()
                openssl_pkcs7_verify()
                openssl_pkey_export()
                openssl_pkey_export_to_file()
                openssl_pkey_get_private()
                openssl_pkey_get_public()
                openssl_pkey_new()
                openssl_private_decrypt()
                openssl_private_encrypt()
                openssl_public_decrypt()
                openssl_public_encrypt()
                openssl_seal()
                openssl_sign()
                openssl_verify()
                openssl_x509_check_private_key()
                openssl_x509_checkpurpose()
                openssl_x509_export()
                openssl_x509_export_to_file()
                openssl_x509_free()
                openssl_x509_parse()
                openssl_x509_read()
                ora_bind()
                ora_close()
                ora_columnname()
                ora_columnsize()
                ora_columntype()
                ora_commit()
                ora_commitoff()
                ora_commiton()
                ora_do()
                ora_error()
                ora_errorcode()
                ora_exec()
                ora_fetch()
                ora_fetch_into()
                ora_getcolumn()
                ora_logoff()
                ora_logon()
                ora_numcols()
                ora_numrows()
                ora_open()
                ora_parse()
                ora_plogon()
                ora_rollback()
                ord()
                overload()
                ovrimos_close()
                ovrimos_commit()
                ovrimos_connect()
                ovrimos_cursor()
                ovrimos_exec()
                ovrimos_execute()
                ovrimos_fetch_into()
                ovrimos_fetch_row()
                ovrimos_field_len()
                ovrimos_field_name()
                ovrimos_field_num()
                ovrimos_field_type()
                ovrimos_free_result()
                ovrimos_longreadlen()
                ovrimos_num_fields()
                ovrimos_num_rows()
                ovrimos_prepare()
                ovrimos_result()
                ovrimos_result_all()
                ovrimos_rollback()
                pack()
                parse_ini_file()
                parse_str()
                parse_url()
                passthru()
                pathinfo()
                pclose()
                pcntl_exec()
                pcntl_fork()
                pcntl_signal()
                pcntl_waitpid()
                pcntl_wexitstatus()
                pcntl_wifexited()
                pcntl_wifsignaled()
                pcntl_wifstopped()
                pcntl_wstopsig()
                pcntl_wtermsig()
                pdf_add_annotation()
                pdf_add_bookmark()
                pdf_add_launchlink()
                pdf_add_locallink()
                pdf_add_note()
                pdf_add_outline()
                pdf_add_pdflink()
                pdf_add_thumbnail()
                pdf_add_weblink()
                pdf_arc()
                pdf_arcn()
                pdf_attach_file()
                pdf_begin_page()
                pdf_begin_pattern()
                pdf_begin_template()
                pdf_circle()
                pdf_clip()
                pdf_close()
                pdf_close_image()
                pdf_close_pdi()
                pdf_close_pdi_page()
                pdf_closepath()
                pdf_closepath_fill_stroke()
                pdf_closepath_stroke()
                pdf_concat()
                pdf_continue_text()
                pdf_curveto()
                pdf_delete()
                pdf_end_page()
                pdf_end_pattern()
                pdf_end_template()
                pdf_fill()
                pdf_fill_stroke()
                pdf_findfont()
                pdf_get_buffer()
                pdf_get_font()
                pdf_get_fontname()
                pdf_get_fontsize()
                pdf_get_image_height()
                pdf_get_image_width()
                pdf_get_majorversion()
                pdf_get_minorversion()
                pdf_get_parameter()
                pdf_get_pdi_parameter()
                pdf_get_pdi_value()
                pdf_get_value()
                pdf_initgraphics()
                pdf_lineto()
                pdf_makespotcolor()
                pdf_moveto()
                pdf_new()
                pdf_open()
                pdf_open_ccitt()
                pdf_open_file()
                pdf_open_gif()
                pdf_open_image()
                pdf_open_image_file()
                pdf_open_jpeg()
                pdf_open_memory_image()
                pdf_open_pdi()
                pdf_open_pdi_page()
                pdf_open_png()
                pdf_open_tiff()
                pdf_place_image()
                pdf_place_pdi_page()
                pdf_rect()
                pdf_restore()
                pdf_rotate()
                pdf_save()
                pdf_scale()
                pdf_set_border_color()
                pdf_set_border_dash()
                pdf_set_border_style()
                pdf_set_char_spacing()
                pdf_set_duration()
                pdf_set_font()
                pdf_set_horiz_scaling()
                pdf_set_info()
                pdf_set_parameter()
                pdf_set_text_pos()
                pdf_set_value()
                pdf_setcolor()
                pdf_setdash()
                pdf_setflat()
                pdf_setfont()
                pdf_setgray()
                pdf_setgray_fill()
                pdf_setgray_stroke()
                pdf_setlinecap()
                pdf_setlinejoin()
                pdf_setlinewidth()
                pdf_setmatrix()
                pdf_setmiterlimit()
                pdf_setpolydash()
                pdf_setrgbcolor()
                pdf_setrgbcolor_fill()
                pdf_setrgbcolor_stroke()
                pdf_show()
                pdf_show_boxed()
                pdf_show_xy()
                pdf_skew()
                pdf_stringwidth()
                pdf_stroke()
                pdf_translate()
                pfpro_cleanup()
                pfpro_init()
                pfpro_process()
                pfpro_process_raw()
                pfpro_version()
                pfsockopen()
                pg_affected_rows()
                pg_cancel_query()
                pg_client_encoding()
                pg_close()
                pg_connect()
                pg_connection_busy()
                pg_connection_reset()
                pg_connection_status()
                pg_convert()
                pg_copy_from()
                pg_copy_to()
                pg_dbname()
                pg_delete()
                pg_end_copy()
                pg_escape_bytea()
                pg_escape_string()
                pg_fetch_all()
                pg_fetch_array()
                pg_fetch_assoc()
                pg_fetch_object()
                pg_fetch_result()
                pg_fetch_row()
                pg_field_is_null()
                pg_field_name()
                pg_field_num()
                pg_field_prtlen()
                pg_field_size()
                pg_field_type()
                pg_free_result()
                pg_get_notify()
                pg_get_pid()
                pg_get_result()
                pg_host()
                pg_insert()
                pg_last_error()
                pg_last_notice()
                pg_last_oid()
                pg_lo_close()
                pg_lo_create()
                pg_lo_export()
                pg_lo_import()
                pg_lo_open()
                pg_lo_read()
                pg_lo_read_all()
                pg_lo_seek()
                pg_lo_tell()
                pg_lo_unlink()
                pg_lo_write()
                pg_meta_data()
                pg_num_fields()
                pg_num_rows()
                pg_options()
                pg_pconnect()
                pg_ping()
                pg_port()
                pg_put_line()
                pg_query()
                pg_result_error()
                pg_result_seek()
                pg_result_status()
                pg_select()
                pg_send_query()
                pg_set_client_encoding()
                pg_trace()
                pg_tty()
                pg_unescape_bytea()
                pg_untrace()
                pg_update()
                php_ini_scanned_files()
                php_logo_guid()
                php_sapi_name()
                php_uname()
                phpcredits()
                phpinfo()
                phpversion()
                pi()
                png2wbmp()
                popen()
                pos()
                posix_ctermid()
                posix_get_last_error()
                posix_getcwd()
                posix_getegid()
                posix_geteuid()
                posix_getgid()
                posix_getgrgid()
                posix_getgrnam()
                posix_getgroups()
                posix_getlogin()
                posix_getpgid()
                posix_getpgrp()
                posix_getpid()
                posix_getppid()
                posix_getpwnam()
                posix_getpwuid()
                posix_getrlimit()
                posix_getsid()
                posix_getuid()
                posix_isatty()
                posix_kill()
                posix_mkfifo()
                posix_setegid()
                posix_seteuid()
                posix_setgid()
                posix_setpgid()
                posix_setsid()
                posix_setuid()
                posix_strerror()
                posix_times()
                posix_ttyname()
                posix_uname()
                pow()
                preg_grep()
                preg_match()
                preg_match_all()
                preg_quote()
                preg_replace()
                preg_replace_callback()
                preg_split()
                prev()
                Print()
                print_r()
                printer_abort()
                printer_close()
                printer_create_brush()
                printer_create_dc()
                printer_create_font()
                printer_create_pen()
                printer_delete_brush()
                printer_delete_dc()
                printer_delete_font()
                printer_delete_pen()
                printer_draw_bmp()
                printer_draw_chord()
                printer_draw_elipse()
                printer_draw_line()
                printer_draw_pie()
                printer_draw_rectangle()
                printer_draw_roundrect()
                printer_draw_text()
                printer_end_doc()
                printer_end_page()
                printer_get_option()
                printer_list()
                printer_logical_fontheight()
                printer_open()
                printer_select_brush()
                printer_select_font()
                printer_select_pen()
                printer_set_option()
                printer_start_doc()
                printer_start_page()
                printer_write()
                printf()
                proc_close()
                proc_get_status()
                proc_nice()
                proc_open()
                proc_terminate()
                pspell_add_to_personal()
                pspell_add_to_session()
                pspell_check()
                pspell_clear_session()
                pspell_config_create()
                pspell_config_ignore()
                pspell_config_mode()
                pspell_config_personal()
                pspell_config_repl()
                pspell_config_runtogether()
                pspell_config_save_repl()
                pspell_new()
                pspell_new_config()
                pspell_new_personal()
                pspell_save_wordlist()
                pspell_store_replacement()
                pspell_suggest()
                putenv()
                qdom_error()
                qdom_tree()
                quoted_printable_decode()
                quotemeta()
                rad2deg()
                rand()
                range()
                rawurldecode()
                rawurlencode()
                read_exif_data()
                readdir()
                readfile()
                readgzfile()
                readline()
                readline_add_history()
                readline_clear_history()
                readline_completion_function()
                readline_info()
                readline_list_history()
                readline_read_history()
                readline_write_history()
                readlink()
                realpath()
                recode()
                recode_file()
                recode_string()
                register_shutdown_function()
                register_tick_function()
                Rename()
                Reset()
                restore_error_handler()
                restore_include_path()
                rewind()
                rewinddir()
                RmDir()
                round()
                rsort()
                RTrim()
                scandir()
                sem_acquire()
                sem_get()
                sem_release()
                sem_remove()
                serialize()
                sesam_affected_rows()
                sesam_commit()
                sesam_connect()
                sesam_diagnostic()
                sesam_disconnect()
                sesam_errormsg()
                sesam_execimm()
                sesam_fetch_array()
                sesam_fetch_result()
                sesam_fetch_row()
                sesam_field_array()
                sesam_field_name()
                sesam_free_result()
                sesam_num_fields()
                sesam_query()
                sesam_rollback()
                sesam_seek_row()
                sesam_settransaction()
                session_cache_expire()
                session_cache_limiter()
                session_decode()
                session_destroy()
                session_encode()
                session_get_cookie_params()
                session_id()
                session_is_registered()
                session_module_name()
                session_name()
                session_regenerate_id()
                session_register()
                session_save_path()
                session_set_cookie_params()
                session_set_save_handler()
                session_start()
                session_unregister()
                session_unset()
                session_write_close()
                set_error_handler()
                set_file_buffer()
                set_include_path()
                set_magic_quotes_runtime()
                set_time_limit()
                setcookie()
                setlocale()
                settype()
                sha1()
                sha1_file()
                shell_exec()
                shm_attach()
                shm_detach()
                shm_get_var()
                shm_put_var()
                shm_remove()
                shm_remove_var()
                shmop_close()
                shmop_delete()
                shmop_open()
                shmop_read()
                shmop_size()
                shmop_write()
                show_source()
                shuffle()
                similar_text()
                sin()
                sinh()
                sizeof()
                sleep()
                snmp_get_quick_print()
                snmp_set_quick_print()
                snmpget()
                snmprealwalk()
                snmpset()
                snmpwalk()
                snmpwalkoid()
                socket_accept()
                socket_bind()
                socket_clear_error()
                socket_close()
                socket_connect()
                socket_create()
                socket_create_listen()
                socket_create_pair()
                socket_get_option()
                socket_get_status()
                socket_getpeername()
                socket_getsockname()
                socket_iovec_add()
                socket_iovec_alloc()
                socket_iovec_delete()
                socket_iovec_fetch()
                socket_iovec_free()
                socket_iovec_set()
                socket_last_error()
                socket_listen()
                socket_read()
                socket_readv()
                socket_recv()
                socket_recvfrom()
                socket_recvmsg()
                socket_select()
                socket_send()
                socket_sendmsg()
                socket_sendto()
                socket_set_block()
                socket_set_blocking()
                socket_set_nonblock()
                socket_set_option()
                socket_set_timeout()
                socket_shutdown()
                socket_strerror()
                socket_write()
                socket_writev()
                sort()
                soundex()
                Split()
                spliti()
                sprintf()
                sql_regcase()
                sqlite_array_query()
                sqlite_busy_timeout()
                sqlite_changes()
                sqlite_close()
                sqlite_column()
                sqlite_create_aggregate()
                sqlite_create_function()
                sqlite_current()
                sqlite_error_string()
                sqlite_escape_string()
                sqlite_fetch_array()
                sqlite_fetch_single()
                sqlite_fetch_string()
                sqlite_field_name()
                sqlite_has_more()
                sqlite_last_error()
                sqlite_last_insert_rowid()
                sqlite_libencoding()
                sqlite_libversion()
                sqlite_next()
                sqlite_num_fields()
                sqlite_num_rows()
                sqlite_open()
                sqlite_popen()
                sqlite_query()
                sqlite_rewind()
                sqlite_seek()
                sqlite_udf_decode_binary()
                sqlite_udf_encode_binary()
                sqlite_unbuffered_query()
                sqrt()
                srand()
                sscanf()
                stat()
                str_ireplace()
                str_pad()
                str_repeat()
                str_replace()
                str_rot13()
                str_shuffle()
                str_split()
                str_word_count()
                strcasecmp()
                strchr()
                strcmp()
                strcoll()
                strcspn()
                stream_context_create()
                stream_context_get_options()
                stream_context_set_option()
                stream_context_set_params()
                stream_copy_to_stream()
                stream_filter_append()
                stream_filter_prepend()
                stream_filter_register()
                stream_get_filters()
                stream_get_line()
                stream_get_meta_data()
                stream_get_transports()
                stream_get_wrappers()
                stream_register_wrapper()
                stream_select()
                stream_set_blocking()
                stream_set_timeout()
                stream_set_write_buffer()
                stream_socket_accept()
                stream_socket_client()
                stream_socket_get_name()
                stream_socket_server()
                stream_wrapper_register()
                strftime()
                strip_tags()
                stripcslashes()
                stripos()
                stripslashes()
                stristr()
                strlen()
                strnatcasecmp()
                strnatcmp()
                strncasecmp()
                strncmp()
                strpos()
                strrchr()
                strrev()
                strripos()
                strrpos()
                strspn()
                strstr()
                strtok()
                strtolower()
                strtotime()
                strtoupper()
                strtr()
                strval()
                substr()
                substr_count()
                substr_replace()
                swf_actiongeturl()
                swf_actiongotoframe()
                swf_actiongotolabel()
                swf_actionnextframe()
                swf_actionplay()
                swf_actionprevframe()
                swf_actionsettarget()
                swf_actionstop()
                swf_actiontogglequality()
                swf_actionwaitforframe()
                swf_addbuttonrecord()
                swf_addcolor()
                swf_closefile()
                swf_definebitmap()
                swf_definefont()
                swf_defineline()
                swf_definepoly()
                swf_definerect()
                swf_definetext()
                swf_endbutton()
                swf_enddoaction()
                swf_endshape()
                swf_endsymbol()
                swf_fontsize()
                swf_fontslant()
                swf_fonttracking()
                swf_getbitmapinfo()
                swf_getfontinfo()
                swf_getframe()
                swf_labelframe()
                swf_lookat()
                swf_modifyobject()
                swf_mulcolor()
                swf_nextid()
                swf_oncondition()
                swf_openfile()
                swf_ortho()
                swf_ortho2()
                swf_perspective()
                swf_placeobject()
                swf_polarview()
                swf_popmatrix()
                swf_posround()
                swf_pushmatrix()
                swf_removeobject()
                swf_rotate()
                swf_scale()
                swf_setfont()
                swf_setframe()
                swf_shapearc()
                swf_shapecurveto()
                swf_shapecurveto3()
                swf_shapefillbitmapclip()
                swf_shapefillbitmaptile()
                swf_shapefilloff()
                swf_shapefillsolid()
                swf_shapelinesolid()
                swf_shapelineto()
                swf_shapemoveto()
                swf_showframe()
                swf_startbutton()
                swf_startdoaction()
                swf_startshape()
                swf_startsymbol()
                swf_textwidth()
                swf_translate()
                swf_viewport()
                swfaction()
                swfbitmap()
                swfbutton()
                swfbutton_keypress()
                swfdisplayitem()
                swffill()
                swffont()
                swfgradient()
                swfmorph()
                swfmovie()
                swfshape()
                swfsprite()
                swftext()
                swftextfield()
                sybase_affected_rows()
                sybase_close()
                sybase_connect()
                sybase_data_seek()
                sybase_deadlock_retry_count()
                sybase_fetch_array()
                sybase_fetch_assoc()
                sybase_fetch_field()
                sybase_fetch_object()
                sybase_fetch_row()
                sybase_field_seek()
                sybase_free_result()
                sybase_get_last_message()
                sybase_min_client_severity()
                sybase_min_error_severity()
                sybase_min_message_severity()
                sybase_min_server_severity()
                sybase_num_fields()
                sybase_num_rows()
                sybase_pconnect()
                sybase_query()
                sybase_result()
                sybase_select_db()
                sybase_set_message_handler()
                sybase_unbuffered_query()
                symlink()
                syslog()
                System()
                tan()
                tanh()
                tempnam()
                textdomain()
                time()
                tmpfile()
                token_get_all()
                token_name()
                touch()
                trigger_error()
                Trim()
                uasort()
                ucfirst()
                ucwords()
                udm_add_search_limit()
                udm_alloc_agent()
                udm_api_version()
                udm_cat_list()
                udm_cat_path()
                udm_check_charset()
                udm_check_stored()
                udm_clear_search_limits()
                udm_close_stored()
                udm_crc32()
                udm_errno()
                udm_error()
                udm_find()
                udm_free_agent()
                udm_free_ispell_data()
                udm_free_res()
                udm_get_doc_count()
                udm_get_res_field()
                udm_get_res_param()
                udm_load_ispell_data()
                udm_open_stored()
                udm_set_agent_param()
                uksort()
                umask()
                uniqid()
                unixtojd()
                unlink()
                unpack()
                unregister_tick_function()
                unserialize()
                unset()
                urldecode()
                urlencode()
                user_error()
                usleep()
                usort()
                utf8_decode()
                utf8_encode()
                var_dump()
                var_export()
variant
                version_compare()
                virtual()
                vpopmail_add_alias_domain()
                vpopmail_add_alias_domain_ex()
                vpopmail_add_domain()
                vpopmail_add_domain_ex()
                vpopmail_add_user()
                vpopmail_alias_add()
                vpopmail_alias_del()
                vpopmail_alias_del_domain()
                vpopmail_alias_get()
                vpopmail_alias_get_all()
                vpopmail_auth_user()
                vpopmail_del_domain()
                vpopmail_del_domain_ex()
                vpopmail_del_user()
                vpopmail_error()
                vpopmail_passwd()
                vpopmail_set_user_quota()
                vprintf()
                vsprintf()
                w32api_deftype()
                w32api_init_dtype()
                w32api_invoke_function()
                w32api_register_function()
                w32api_set_call_method()
                wddx_add_vars()
                wddx_deserialize()
                wddx_packet_end()
                wddx_packet_start()
                wddx_serialize_value()
                wddx_serialize_vars()
                wordwrap()
                xml_error_string()
                xml_get_current_byte_index()
                xml_get_current_column_number()
                xml_get_current_line_number()
                xml_get_error_code()
                xml_parse()
                xml_parse_into_struct()
                xml_parser_create()
                xml_parser_create_ns()
                xml_parser_free()
                xml_parser_get_option()
                xml_parser_set_option()
                xml_set_character_data_handler()
                xml_set_default_handler()
                xml_set_element_handler()
                xml_set_end_namespace_decl_handler()
                xml_set_external_entity_ref_handler()
                xml_set_notation_decl_handler()
                xml_set_object()
                xml_set_processing_instruction_handler()
                xml_set_start_namespace_decl_handler()
                xml_set_unparsed_entity_decl_handler()
                xmlrpc_decode()
                xmlrpc_decode_request()
                xmlrpc_encode()
                xmlrpc_encode_request()
                xmlrpc_get_type()
                xmlrpc_parse_method_descriptions()
                xmlrpc_server_add_introspection_data()
                xmlrpc_server_call_method()
                xmlrpc_server_create()
                xmlrpc_server_destroy()
                xmlrpc_server_register_introspection_callback()
                xmlrpc_server_register_method()
                xmlrpc_set_type()
                xpath_eval()
                xpath_eval_expression()
                xpath_new_context()
                xptr_eval()
                xptr_new_context()
                xslt_create()
                xslt_errno()
                xslt_error()
                xslt_free()
                xslt_process()
                xslt_set_base()
                xslt_set_encoding()
                xslt_set_error_handler()
                xslt_set_log()
                xslt_set_sax_handler()
                xslt_set_sax_handlers()
                xslt_set_scheme_handler()
                xslt_set_scheme_handlers()
                yaz_addinfo()
                yaz_ccl_conf()
                yaz_ccl_parse()
                yaz_close()
                yaz_connect()
                yaz_database()
                yaz_element()
                yaz_errno()
                yaz_error()
                yaz_get_option()
                yaz_hits()
                yaz_itemorder()
                yaz_present()
                yaz_range()
                yaz_record()
                yaz_scan()
                yaz_scan_result()
                yaz_schema()
                yaz_search()
                yaz_set_option()
                yaz_sort()
                yaz_syntax()
                yaz_wait()
                yp_all()
                yp_cat()
                yp_err_string()
                yp_errno()
                yp_first()
                yp_get_default_domain()
                yp_master()
                yp_match()
                yp_next()
                yp_order()
                zend_logo_guid()
                zend_version()
                zip_close()
                zip_entry_close()
                zip_entry_compressedsize()
                zip_entry_compressionmethod()
                zip_entry_filesize()
                zip_entry_name()
                zip_entry_open()
                zip_entry_read()
                zip_open()
                zip_read()
                zlib_get_coding_type()


				"))))
            ' Each PHP operator is a single character. The Variables pattern is a regular
            ' expression (IsComplex "true"): a "$", then a letter, an underscore or a
            ' character from \x7f to \xff, then any run of letters, digits, underscores or
            ' characters in that range. "$user_1" matches as a whole, while "$1x" does not
            ' match because a digit cannot come straight after "$". The backslash before "$"
            ' is needed because a bare "$" is the end-of-input anchor in a regular expression.
            Block1.Add(New XElement(nameOP, New XElement(namePG, New XAttribute(nameName, "Operators"), New XAttribute(nameStyle, "PHP Operators"), New XElement(nameP, New XAttribute(nameText, "|")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "%")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "!")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "@")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "?")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "+")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "-")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "*")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "/")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "^")), _
                                                                        New XElement(nameP, New XAttribute(nameText, ".")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "=")), _
                                                                        New XElement(nameP, New XAttribute(nameText, ">")), _
                                                                        New XElement(nameP, New XAttribute(nameText, "<"))), _
                                            New XElement(namePG, New XAttribute(nameName, "Variables"), New XAttribute(nameStyle, "PHP Variables"), New XElement(nameP, New XAttribute(nameText, "\$[a-zA-Z_\x7f-\xff][a-zA-Z0-9_\x7f-\xff]*"), New XAttribute(nameIsComp, "true")))))
            ' The PHP block runs from "<?" to "?>", and "<?php" starts with the same two
            ' characters. Both delimiters take the PHP Pattern style.
            Block1.Add(New XElement(nameScope, New XAttribute(nameStart, "<?"), New XAttribute(nameEnd, "?>"), New XAttribute(nameStyle, "PHP Pattern"), New XAttribute(nameText, "<?...?>")))
            ' Inside PHP only strings and the two comment blocks are listed as children; no
            ' HTML block is.
            Block1.Add(New XElement(nameCB, New XElement(nameChild, New XAttribute(nameName, "PHP String")), New XElement(nameChild, New XAttribute(nameName, "PHP Comment")), New XElement(nameChild, New XAttribute(nameName, "PHP Comment2"))))
            ' The PHP block is added after its XComment and before the three child blocks it
            ' names.
            language.Add(Block1)

            ' PHP String, PHP Comment and PHP Comment2 are reachable only from the PHP block's
            ' child list.
            Block1 = New XElement(nameBlock)
            ' VB string literals have no backslash escapes: "\" is one backslash character and
            ' """" is one double-quote character. The block and both scopes therefore use
            ' backslash as the escape character, one scope covering '...' and the other "...".
            ' XContainer.Add takes the attributes and scopes in argument order. Both scopes
            ' carry the same Text value, written in VB as """...""", which is "..." in the
            ' file.
            Block1.Add(New XAttribute(nameName, "PHP String"), New XAttribute(nameStyle, "PHP String"), New XAttribute(nameEC, "\"), New XAttribute(nameML, "true"), New XElement(nameScope, New XAttribute(nameStart, "'"), New XAttribute(nameEnd, "'"), New XAttribute(nameStyle, "PHP String"), _
                                                     New XAttribute(nameText, """..."""), New XAttribute(nameEC, "\")), New XElement(nameScope, New XAttribute(nameStart, """"), New XAttribute(nameEnd, """"), New XAttribute(nameStyle, "PHP String"), _
                                                     New XAttribute(nameText, """..."""), New XAttribute(nameEC, "\")))
            language.Add(Block1)

            Block1 = New XElement(nameBlock)
            ' PHP single-line comments come in two forms, "//" and "#", held as two scopes of
            ' one block with IsMultiline "false".
            Block1.Add(New XAttribute(nameName, "PHP Comment"), New XAttribute(nameStyle, "PHP Comment"), New XAttribute(nameEC, ""), New XAttribute(nameML, "false"), New XElement(nameScope, New XAttribute(nameStart, "//"), New XAttribute(nameEnd, ""), New XAttribute(nameStyle, "PHP Comment"), New XAttribute(nameText, "")), _
                                                                       New XElement(nameScope, New XAttribute(nameStart, "#"), New XAttribute(nameEnd, ""), New XAttribute(nameStyle, "PHP Comment"), New XAttribute(nameText, "")))
            language.Add(Block1)

            Block1 = New XElement(nameBlock)
            Block1.Add(New XAttribute(nameName, "PHP Comment2"), New XAttribute(nameStyle, "PHP Comment"), New XAttribute(nameEC, ""), New XAttribute(nameML, "true"), New XElement(nameScope, New XAttribute(nameStart, "/*"), New XAttribute(nameEnd, "*/"), New XAttribute(nameStyle, "PHP Comment"), New XAttribute(nameText, "/*...*/")))
            language.Add(Block1)

            ' Script String, Script String2 and Script MultiComment are listed only by the HTML
            ' JavaScript block.
            Block1 = New XElement(nameBlock)
            ' Script String covers single-quoted script strings; Script String2, next, covers
            ' double-quoted ones. Both are single-line, use backslash as the escape character
            ' and share the Script String style.
            Block1.Add(New XAttribute(nameName, "Script String"), New XAttribute(nameStyle, "Script String"), New XAttribute(nameML, "false"), New XElement(nameScope, New XAttribute(nameStart, "'"), New XAttribute(nameEnd, "'"), New XAttribute(nameStyle, "Script String"), _
                                                              New XAttribute(nameText, ""), New XAttribute(nameEC, "\")))
            language.Add(Block1)

            Block1 = New XElement(nameBlock)
            ' The start and end here are one double-quote character each, written in VB as
            ' """".
            Block1.Add(New XAttribute(nameName, "Script String2"), New XAttribute(nameStyle, "Script String"), New XAttribute(nameML, "false"), New XElement(nameScope, New XAttribute(nameStart, """"), New XAttribute(nameEnd, """"), New XAttribute(nameStyle, "Script String"), _
                                                              New XAttribute(nameText, ""), New XAttribute(nameEC, "\")))
            ' Script String2 matches Script String except for the quote character. Both leave the
            ' Text label empty.
            language.Add(Block1)

            ' Script MultiComment uses the Script Comment style, a name that no other block or
            ' group uses.
            Block1 = New XElement(nameBlock)
            ' Unlike the script string blocks, Script MultiComment writes an empty EscapeChar and
            ' is multi-line.
            Block1.Add(New XAttribute(nameName, "Script MultiComment"), New XAttribute(nameStyle, "Script Comment"), New XAttribute(nameEC, ""), New XAttribute(nameML, "true"), New XElement(nameScope, New XAttribute(nameStart, "/*"), New XAttribute(nameEnd, "*/"), New XAttribute(nameStyle, "Script Comment"), New XAttribute(nameText, "/*...*/")))
            ' Script MultiComment is the last Block added. The Style elements appended after the
            ' With block all follow it.
            language.Add(Block1)
        End With

        ' Each style pass below follows one pattern. It clears the five values, scans every
        ' item of PropertyGrid1, keeps the items whose Category equals the style name, and
        ' reads ForeColor, BackColor, Bold, Italic and Underline from them. The reset matters:
        ' without it, a category missing one of these properties would carry over the previous
        ' category's value. The loop never stops early, so if a category holds the same
        ' property twice the later item wins. With an empty grid no item matches and every
        ' pass writes the reset values.
        bc = Nothing
        ' For a Color, Nothing is the structure's default value, Color.Empty, so bc and bbc
        ' restart as the empty colour rather than as a null reference.
        bbc = Nothing
        ' Nothing in a String variable is a null reference. The & operator treats it as no text
        ' when Si is built.
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'Text
        For i = 0 To PropertyGrid1.Item.Count - 1
            ' Category must equal "Text" exactly as spelled here; the grid's category names
            ' and these literals have to stay in step.
            If PropertyGrid1.Item(i).Category = "Text" Then
                ' These name tests use VB's = on strings, which follows the project's Option
                ' Compare setting. Under the default binary comparison, "forecolor" would not
                ' match.
                If PropertyGrid1.Item(i).Name = "ForeColor" Then
                    ' The grid value is stored straight into a Color, so the item has to hold
                    ' a Color. Before any match, bc holds the default Color, which is
                    ' Color.Empty.
                    bc = PropertyGrid1.Item(i).Value
                ElseIf PropertyGrid1.Item(i).Name = "BackColor" Then
                    ' The back colour follows the same route as the fore colour: the value is
                    ' converted to Color when stored. If the item holds anything else, the
                    ' conversion throws InvalidCastException, which ends the save before the file
                    ' is written.
                    bbc = PropertyGrid1.Item(i).Value
                ElseIf PropertyGrid1.Item(i).Name = "Bold" Then
                    ' If the value is a Boolean, CType gives "True" or "False", and that text
                    ' is what lands in the Bold attribute.
                    b = CType(PropertyGrid1.Item(i).Value, String)
                ElseIf PropertyGrid1.Item(i).Name = "Italic" Then
                    ' If the grid value is Nothing, CType gives Nothing and the Italic attribute
                    ' is written with no text.
                    e = CType(PropertyGrid1.Item(i).Value, String)
                ElseIf PropertyGrid1.Item(i).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(i).Value, String)
                End If
            End If
        Next
        ' Unlike the blocks above, which are built as objects, each Style element is assembled
        ' as raw XML text and then parsed. Color.Name gives the name of a known colour, such
        ' as "Red", or the ARGB value in hex for any other colour: alpha 255, red 0x12, green
        ' 0x34, blue 0x56 gives "ff123456". A Bold, Italic or Underline value that was never
        ' found is Nothing and concatenates as no text, giving Bold="". The values go in
        ' unescaped, so one containing a double quote, "<" or "&" would make XElement.Parse
        ' throw XmlException and abort the save. The Name written here and the Category tested
        ' above are separate copies of the same literal; change both together.
        Si = "<Style Name=""Text"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        ' Parse builds a parentless element, so the Add on the next line attaches this instance
        ' rather than a copy. For example, with ForeColor Blue, BackColor White, Bold True and no
        ' Italic or Underline item, Si reads <Style Name="Text" ForeColor="Blue" BackColor="White"
        ' Bold="True" Italic="" Underline="" />.
        patt = XElement.Parse(Si)
        ' Root is the language element, so each Style lands after all the Block elements, in
        ' the order the passes run.
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Tag
        For j = 0 To PropertyGrid1.Item.Count - 1
            ' The HTML Tag style is the one named by the HTML Tag block.
            If PropertyGrid1.Item(j).Category = "HTML Tag" Then
                If PropertyGrid1.Item(j).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(j).Value
                ElseIf PropertyGrid1.Item(j).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(j).Value
                ElseIf PropertyGrid1.Item(j).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(j).Value, String)
                ElseIf PropertyGrid1.Item(j).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(j).Value, String)
                ElseIf PropertyGrid1.Item(j).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(j).Value, String)
                End If
            End If
        Next
        ' The Name written here has to match the "HTML Tag" tested in the loop above.
        Si = "<Style Name=""HTML Tag"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        ' The Style named HTML Tag is the second element appended after the blocks, directly after
        ' Text.
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Tag Pattern
        For k = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Tag Pattern styles the "<" and ">" delimiters of the HTML Tag scope and the
            ' "<!" and ">" of the HTML gnu scope.
            If PropertyGrid1.Item(k).Category = "HTML Tag Pattern" Then
                If PropertyGrid1.Item(k).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(k).Value
                ElseIf PropertyGrid1.Item(k).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(k).Value
                ElseIf PropertyGrid1.Item(k).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(k).Value, String)
                ElseIf PropertyGrid1.Item(k).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(k).Value, String)
                ElseIf PropertyGrid1.Item(k).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(k).Value, String)
                End If
            End If
        Next
        ' From one pass to the next, only the category literal, the Name inside Si and the loop
        ' counter change. A new style is added by copying a pass and changing both literals
        ' together, with a counter from the Dim list.
        Si = "<Style Name=""HTML Tag Pattern"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML String Pattern
        For l = 0 To PropertyGrid1.Item.Count - 1
            ' HTML String Pattern is the style of the HTML String scope, that is, the
            ' delimiters of quoted attribute values.
            If PropertyGrid1.Item(l).Category = "HTML String Pattern" Then
                If PropertyGrid1.Item(l).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(l).Value
                ElseIf PropertyGrid1.Item(l).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(l).Value
                ElseIf PropertyGrid1.Item(l).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(l).Value, String)
                ElseIf PropertyGrid1.Item(l).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(l).Value, String)
                ElseIf PropertyGrid1.Item(l).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(l).Value, String)
                End If
            End If
        Next
        ' If the grid holds no item in this category, every value keeps its reset and the element
        ' is still written, with empty Bold, Italic and Underline. A Style element therefore
        ' exists for each of the 25 names, whatever the grid holds.
        Si = "<Style Name=""HTML String Pattern"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML String
        For m = 0 To PropertyGrid1.Item.Count - 1
            ' HTML String is the style of the HTML String block itself.
            If PropertyGrid1.Item(m).Category = "HTML String" Then
                If PropertyGrid1.Item(m).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(m).Value
                ElseIf PropertyGrid1.Item(m).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(m).Value
                ElseIf PropertyGrid1.Item(m).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(m).Value, String)
                ElseIf PropertyGrid1.Item(m).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(m).Value, String)
                ElseIf PropertyGrid1.Item(m).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(m).Value, String)
                End If
            End If
        Next
        ' Categories are compared as whole strings, so "HTML String" does not pick up the items of
        ' "HTML String Pattern", even though one name begins with the other.
        Si = "<Style Name=""HTML String"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Attrib
        For n = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Attrib colours the attribute names matched by the " href"-style pattern
            ' inside tags.
            If PropertyGrid1.Item(n).Category = "HTML Attrib" Then
                If PropertyGrid1.Item(n).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(n).Value
                ElseIf PropertyGrid1.Item(n).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(n).Value
                ElseIf PropertyGrid1.Item(n).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(n).Value, String)
                ElseIf PropertyGrid1.Item(n).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(n).Value, String)
                ElseIf PropertyGrid1.Item(n).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(n).Value, String)
                End If
            End If
        Next
        ' For example, an HTML Attrib item named Underline holding True ends up as
        ' Underline="True" in this element.
        Si = "<Style Name=""HTML Attrib"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Comment
        For o = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Comment serves both the HTML Comment block and the CSS comment block, HTML
            ' Style Comment.
            If PropertyGrid1.Item(o).Category = "HTML Comment" Then
                If PropertyGrid1.Item(o).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(o).Value
                ElseIf PropertyGrid1.Item(o).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(o).Value
                ElseIf PropertyGrid1.Item(o).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(o).Value, String)
                ElseIf PropertyGrid1.Item(o).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(o).Value, String)
                ElseIf PropertyGrid1.Item(o).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(o).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML Comment"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML gnu
        For p = 0 To PropertyGrid1.Item.Count - 1
            ' HTML gnu is the style of the "<!...>" block.
            If PropertyGrid1.Item(p).Category = "HTML gnu" Then
                If PropertyGrid1.Item(p).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(p).Value
                ElseIf PropertyGrid1.Item(p).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(p).Value
                ElseIf PropertyGrid1.Item(p).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(p).Value, String)
                ElseIf PropertyGrid1.Item(p).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(p).Value, String)
                ElseIf PropertyGrid1.Item(p).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(p).Value, String)
                End If
            End If
        Next
        ' A colour chosen from the system colours is a named colour, so Name gives its system
        ' name, for example "Window", rather than hex digits.
        Si = "<Style Name=""HTML gnu"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Style
        For q = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Style is used by the HTML StyleMain block and by the "{...}" scope of the
            ' HTML Style block.
            If PropertyGrid1.Item(q).Category = "HTML Style" Then
                If PropertyGrid1.Item(q).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(q).Value
                ElseIf PropertyGrid1.Item(q).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(q).Value
                ElseIf PropertyGrid1.Item(q).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(q).Value, String)
                ElseIf PropertyGrid1.Item(q).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(q).Value, String)
                ElseIf PropertyGrid1.Item(q).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(q).Value, String)
                End If
            End If
        Next
        ' This pass and the HTML Style Attrib pass write two separate Style elements. This one
        ' covers the style element and the rule braces; the other covers the rule bodies.
        Si = "<Style Name=""HTML Style"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Style Pattern
        For r = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Style Pattern styles the opening and closing style tags of the HTML
            ' StyleMain scope.
            If PropertyGrid1.Item(r).Category = "HTML Style Pattern" Then
                If PropertyGrid1.Item(r).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(r).Value
                ElseIf PropertyGrid1.Item(r).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(r).Value
                ElseIf PropertyGrid1.Item(r).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(r).Value, String)
                ElseIf PropertyGrid1.Item(r).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(r).Value, String)
                ElseIf PropertyGrid1.Item(r).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(r).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML Style Pattern"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Style Attrib
        For s = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Style Attrib is the style of the HTML Style block, the body of each CSS
            ' rule.
            If PropertyGrid1.Item(s).Category = "HTML Style Attrib" Then
                If PropertyGrid1.Item(s).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(s).Value
                ElseIf PropertyGrid1.Item(s).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(s).Value
                ElseIf PropertyGrid1.Item(s).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(s).Value, String)
                ElseIf PropertyGrid1.Item(s).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(s).Value, String)
                ElseIf PropertyGrid1.Item(s).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(s).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML Style Attrib"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Style Value
        For t = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Style Value is used by the HTML Style Value block and by its ":...;" scope.
            If PropertyGrid1.Item(t).Category = "HTML Style Value" Then
                If PropertyGrid1.Item(t).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(t).Value
                ElseIf PropertyGrid1.Item(t).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(t).Value
                ElseIf PropertyGrid1.Item(t).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(t).Value, String)
                ElseIf PropertyGrid1.Item(t).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(t).Value, String)
                ElseIf PropertyGrid1.Item(t).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(t).Value, String)
                End If
            End If
        Next
        ' A colour built with Color.FromArgb is not a named colour, even when its value equals a
        ' known one, so Name gives the hex form. For example, alpha 255, red 0xF0, green 0xF0 and
        ' blue 0xE0 give BackColor="fff0f0e0".
        Si = "<Style Name=""HTML Style Value"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP
        For u = 0 To PropertyGrid1.Item.Count - 1
            ' The PHP style is used by the PHP block and by its round and square bracket
            ' pairs.
            If PropertyGrid1.Item(u).Category = "PHP" Then
                If PropertyGrid1.Item(u).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(u).Value
                ElseIf PropertyGrid1.Item(u).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(u).Value
                ElseIf PropertyGrid1.Item(u).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(u).Value, String)
                ElseIf PropertyGrid1.Item(u).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(u).Value, String)
                ElseIf PropertyGrid1.Item(u).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(u).Value, String)
                End If
            End If
        Next
        ' The style name "PHP" equals the PHP block's Name. A grid category called "PHP" sets the
        ' colours of the block body and its brackets, but not its "<?" and "?>" delimiters, which
        ' use PHP Pattern.
        Si = "<Style Name=""PHP"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP Pattern
        For v = 0 To PropertyGrid1.Item.Count - 1
            ' PHP Pattern serves both the "<?...?>" delimiters of the PHP block and the whole
            ' "<%@...%>" header block.
            If PropertyGrid1.Item(v).Category = "PHP Pattern" Then
                If PropertyGrid1.Item(v).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(v).Value
                ElseIf PropertyGrid1.Item(v).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(v).Value
                ElseIf PropertyGrid1.Item(v).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(v).Value, String)
                ElseIf PropertyGrid1.Item(v).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(v).Value, String)
                ElseIf PropertyGrid1.Item(v).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(v).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""PHP Pattern"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP Operators
        For w = 0 To PropertyGrid1.Item.Count - 1
            ' PHP Operators is the style of the single-character operator group in the PHP
            ' block.
            If PropertyGrid1.Item(w).Category = "PHP Operators" Then
                If PropertyGrid1.Item(w).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(w).Value
                ElseIf PropertyGrid1.Item(w).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(w).Value
                ElseIf PropertyGrid1.Item(w).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(w).Value, String)
                ElseIf PropertyGrid1.Item(w).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(w).Value, String)
                ElseIf PropertyGrid1.Item(w).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(w).Value, String)
                End If
            End If
        Next
        ' Operators inside script use the Script Operators style, not this one, so PHP and script
        ' operators are coloured separately.
        Si = "<Style Name=""PHP Operators"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP Keywords
        For x = 0 To PropertyGrid1.Item.Count - 1
            ' PHP Keywords is shared by the Keywords groups of the PHP block and of the HTML
            ' JavaScript block.
            If PropertyGrid1.Item(x).Category = "PHP Keywords" Then
                If PropertyGrid1.Item(x).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(x).Value
                ElseIf PropertyGrid1.Item(x).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(x).Value
                ElseIf PropertyGrid1.Item(x).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(x).Value, String)
                ElseIf PropertyGrid1.Item(x).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(x).Value, String)
                ElseIf PropertyGrid1.Item(x).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(x).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""PHP Keywords"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP Functions
        For y = 0 To PropertyGrid1.Item.Count - 1
            ' PHP Functions is shared by the Functions groups of the PHP block and of the HTML
            ' JavaScript block.
            If PropertyGrid1.Item(y).Category = "PHP Functions" Then
                If PropertyGrid1.Item(y).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(y).Value
                ElseIf PropertyGrid1.Item(y).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(y).Value
                ElseIf PropertyGrid1.Item(y).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(y).Value, String)
                ElseIf PropertyGrid1.Item(y).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(y).Value, String)
                ElseIf PropertyGrid1.Item(y).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(y).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""PHP Functions"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP Comment
        For z = 0 To PropertyGrid1.Item.Count - 1
            ' PHP Comment is the style of both PHP comment blocks. It is also the style of the
            ' Operators2 group that marks "<!--" and "-->" inside script.
            If PropertyGrid1.Item(z).Category = "PHP Comment" Then
                If PropertyGrid1.Item(z).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(z).Value
                ElseIf PropertyGrid1.Item(z).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(z).Value
                ElseIf PropertyGrid1.Item(z).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(z).Value, String)
                ElseIf PropertyGrid1.Item(z).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(z).Value, String)
                ElseIf PropertyGrid1.Item(z).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(z).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""PHP Comment"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'PHP String
        For aa = 0 To PropertyGrid1.Item.Count - 1
            ' PHP String is the style of the PHP String block and of both its quote scopes.
            If PropertyGrid1.Item(aa).Category = "PHP String" Then
                If PropertyGrid1.Item(aa).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(aa).Value
                ElseIf PropertyGrid1.Item(aa).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(aa).Value
                ElseIf PropertyGrid1.Item(aa).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(aa).Value, String)
                ElseIf PropertyGrid1.Item(aa).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(aa).Value, String)
                ElseIf PropertyGrid1.Item(aa).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(aa).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""PHP String"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML Chars
        For ab = 0 To PropertyGrid1.Item.Count - 1
            ' HTML Chars is the style of the character-reference group in the text block.
            If PropertyGrid1.Item(ab).Category = "HTML Chars" Then
                If PropertyGrid1.Item(ab).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(ab).Value
                ElseIf PropertyGrid1.Item(ab).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(ab).Value
                ElseIf PropertyGrid1.Item(ab).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(ab).Value, String)
                ElseIf PropertyGrid1.Item(ab).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(ab).Value, String)
                ElseIf PropertyGrid1.Item(ab).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(ab).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML Chars"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML JavaScript Pattern
        For ac = 0 To PropertyGrid1.Item.Count - 1
            ' HTML JavaScript Pattern styles the opening and closing script tags of the HTML
            ' JavaScriptMain scope.
            If PropertyGrid1.Item(ac).Category = "HTML JavaScript Pattern" Then
                If PropertyGrid1.Item(ac).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(ac).Value
                ElseIf PropertyGrid1.Item(ac).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(ac).Value
                ElseIf PropertyGrid1.Item(ac).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(ac).Value, String)
                ElseIf PropertyGrid1.Item(ac).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(ac).Value, String)
                ElseIf PropertyGrid1.Item(ac).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(ac).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML JavaScript Pattern"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'HTML JavaScript
        For ad = 0 To PropertyGrid1.Item.Count - 1
            ' HTML JavaScript serves both the HTML JavaScriptMain block and the nested HTML
            ' JavaScript block.
            If PropertyGrid1.Item(ad).Category = "HTML JavaScript" Then
                If PropertyGrid1.Item(ad).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(ad).Value
                ElseIf PropertyGrid1.Item(ad).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(ad).Value
                ElseIf PropertyGrid1.Item(ad).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(ad).Value, String)
                ElseIf PropertyGrid1.Item(ad).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(ad).Value, String)
                ElseIf PropertyGrid1.Item(ad).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(ad).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""HTML JavaScript"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'Script Operators
        For ae = 0 To PropertyGrid1.Item.Count - 1
            ' Script Operators is the style of the single-character operator group in the HTML
            ' JavaScript block.
            If PropertyGrid1.Item(ae).Category = "Script Operators" Then
                If PropertyGrid1.Item(ae).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(ae).Value
                ElseIf PropertyGrid1.Item(ae).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(ae).Value
                ElseIf PropertyGrid1.Item(ae).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(ae).Value, String)
                ElseIf PropertyGrid1.Item(ae).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(ae).Value, String)
                ElseIf PropertyGrid1.Item(ae).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(ae).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""Script Operators"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'Script Comment
        For af = 0 To PropertyGrid1.Item.Count - 1
            ' Script Comment is the style of the Script MultiComment block and of its scope.
            If PropertyGrid1.Item(af).Category = "Script Comment" Then
                If PropertyGrid1.Item(af).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(af).Value
                ElseIf PropertyGrid1.Item(af).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(af).Value
                ElseIf PropertyGrid1.Item(af).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(af).Value, String)
                ElseIf PropertyGrid1.Item(af).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(af).Value, String)
                ElseIf PropertyGrid1.Item(af).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(af).Value, String)
                End If
            End If
        Next
        Si = "<Style Name=""Script Comment"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        xmlDoc.Root.Add(patt)

        bc = Nothing
        bbc = Nothing
        b = Nothing
        e = Nothing
        Souligne = Nothing
        'Script String
        For ag = 0 To PropertyGrid1.Item.Count - 1
            ' Script String is shared by the single-quoted and double-quoted script string
            ' blocks.
            If PropertyGrid1.Item(ag).Category = "Script String" Then
                If PropertyGrid1.Item(ag).Name = "ForeColor" Then
                    bc = PropertyGrid1.Item(ag).Value
                ElseIf PropertyGrid1.Item(ag).Name = "BackColor" Then
                    bbc = PropertyGrid1.Item(ag).Value
                ElseIf PropertyGrid1.Item(ag).Name = "Bold" Then
                    b = CType(PropertyGrid1.Item(ag).Value, String)
                ElseIf PropertyGrid1.Item(ag).Name = "Italic" Then
                    e = CType(PropertyGrid1.Item(ag).Value, String)
                ElseIf PropertyGrid1.Item(ag).Name = "Underline" Then
                    Souligne = CType(PropertyGrid1.Item(ag).Value, String)
                End If
            End If
        Next
        ' This is the last Style element; the save follows immediately after it is appended.
        Si = "<Style Name=""Script String"" ForeColor=" & ControlChars.Quote & bc.Name & ControlChars.Quote & " BackColor=" & ControlChars.Quote & bbc.Name & ControlChars.Quote & " Bold=" & ControlChars.Quote & b & ControlChars.Quote & " Italic=" & ControlChars.Quote & e & ControlChars.Quote & " Underline=" & ControlChars.Quote & Souligne & ControlChars.Quote & " />"
        patt = XElement.Parse(Si)
        ' After this Add the document is complete. The root holds FileTypes, then the blocks with
        ' their two XComments, then the 25 Style elements in pass order.
        xmlDoc.Root.Add(patt)

        ' Save overwrites any existing php.syn. The syntaxes folder must already exist under
        ' Application.StartupPath, because XDocument.Save does not create folders and throws
        ' DirectoryNotFoundException if it is missing. The write also fails with an access
        ' error when the user cannot write to the startup folder.
        xmlDoc.Save(Application.StartupPath & "\syntaxes\php.syn")
    End Sub

#End Region
#End Region


End Class
