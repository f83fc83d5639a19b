Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form


''' <summary>
''' Rebuilds html.syn from scratch on every call. It first writes the fixed HTML, CSS, JavaScript
''' and ASP block rules, then appends one Style element per category read from PropertyGrid1.
''' Nothing from the existing file is merged in; the saved document replaces it whole.
''' </summary>
Private Sub Enregistrer_HTML()
    
  ' Document is built entirely in memory before anything is written. The Language element added in
  ' the With block becomes Document.Root, and all 25 Style sections below call Document.Root.Add,
  ' so they must run after that block. Before it, Root is Nothing and the first Add would throw
  ' NullReferenceException.
  Dim Document As XDocument

    ' Color is a structure, so Nothing here means Color.Empty, not a null reference. Reading .Name
    ' on it later never throws a NullReferenceException.
    Dim Fore_Color As Color = Nothing
    ' Color.Empty has no name, so its Name property returns "0", the zero ARGB value in hex. A
    ' category with no BackColor item therefore writes BackColor="0" into its Style element. The
    ' same happens to ForeColor through Fore_Color.
    Dim Back_Color As Color = Nothing
    ' A Nothing string concatenates as empty text in VB. An unset Bold, Italic or Underline
    ' therefore writes an empty attribute such as Bold="" instead of failing.
    Dim Bold As String = Nothing
    ' Italic starts as Nothing. In a section it gets a value only when a grid item of that
    ' section's category has the Name "Italic", spelled exactly that way.
    Dim Italic As String = Nothing
    ' Like Bold and Italic, Underline holds text rather than a Boolean. Whatever conversion the
    ' grid value goes through decides the attribute text, for example "True", "False", or "1" from
    ' an Integer 1.
    Dim Underline As String = Nothing
    ' Each XElement.Parse below creates a new element, so reusing Ligne for the next section does
    ' not move or replace a Style element already added.
    Dim Ligne As XElement

 ' An empty XNamespace is XNamespace.None. Every element and attribute is written with no prefix
 ' and no xmlns declaration. The Style elements parsed later from plain strings have no namespace
 ' either, so they sit in the same empty namespace as the rest of the file.
 Dim ns As XNamespace = ""
 ' XML names are case-sensitive, and each string here is written verbatim into the file. For
 ' example, Startblock keeps its lower-case b and StartIsComplex keeps its exact capitals.
 Dim nLan As XName = ns.GetName("Language")
 ' One XName serves the Name attribute of Language, FileType, Block, PatternGroup and Child alike.
 ' Changing the string here renames that attribute on all five element kinds at once.
 Dim nName As XName = ns.GetName("Name")
 ' Startblock is written only on the Language element. Its value "text" equals the Name of the
 ' first Block written in the With block.
 Dim nSt As XName = ns.GetName("Startblock")
' FileTypes wraps two FileType entries, one for ".htm" and one for ".html". Supporting another
' extension means adding another FileType child with its own Extension and Name attributes.
Dim nFts As XName = ns.GetName("FileTypes")
Dim nFt As XName = ns.GetName("FileType")
' The square brackets only mark an escaped identifier in VB, so [nExt] is the same variable as
' nExt would be. The XML name it produces is Extension, and each value keeps its leading dot.
Dim [nExt] As XName = ns.GetName("Extension")
 ' Eighteen Block elements are built with this name, from "text" to "Script MultiComment". Their
 ' Name values are the strings that Startblock, every Child and SpawnBlockOnStart point at.
 Dim nBlk As XName = ns.GetName("Block")
 ' Style is used here only as an attribute name, on Block, Scope and PatternGroup. The Style
 ' elements appended later are parsed from literal strings and do not go through this XName. An
 ' attribute such as Style="HTML Tag" pairs with the element <Style Name="HTML Tag" .../> written
 ' in the HTML Tag section.
 Dim nStyle As XName = ns.GetName("Style")
 ' Twelve of the 18 blocks carry EscapeChar, and every one sets it to the empty string. HTML
 ' JavaScriptMain, HTML StyleMain, HTML Style, HTML Style Value, HTML Style Comment and HTML
 ' JavaScript leave it out.
 Dim nEsc As XName = ns.GetName("EscapeChar")
 ' IsMultiline is written as the lower-case literals "true" and "false". Bold, Italic and
 ' Underline in the Style elements differ, because their text comes from the grid. The ASP Comment
 ' block also writes IsMultiline="false" on its Scope, so this name appears on a Scope as well as
 ' on Blocks.
 Dim nMulti As XName = ns.GetName("IsMultiline")
 ' Keywords holds PatternGroup children in the HTML JavaScript and ASP blocks. In the text block
 ' its only content is an empty string, which LINQ to XML writes as an opening and closing tag
 ' pair rather than a self-closing element.
 Dim nKeys As XName = ns.GetName("Keywords")
 ' Operators holds PatternGroups of single tokens. The HTML JavaScript block has three groups
 ' under it: Operators2, Operators and Comment. The ASP and HTML Tag blocks have one group each,
 ' and in the text block the single group is the HTML Chars entity list.
 Dim nOps As XName = ns.GetName("Operators")
 ' The group names Keywords, Functions and Operators each occur in both the HTML JavaScript block
 ' and the ASP block. A PatternGroup Name is unique within its block but does not identify one
 ' group across the whole file.
 Dim nPg As XName = ns.GetName("PatternGroup")
 ' A Pattern carries one token in its Text attribute, such as "+" or "&lt;". When IsComplex="true"
 ' sits beside it, the Text is written in regular-expression syntax instead, as in
 ' "(\s[a-zA-Z:]+)".
 Dim nPtrn As XName = ns.GetName("Pattern")
 ' Text is shared by Pattern and Scope. On a Scope it holds a short display form such as "<...>",
 ' "{...}" or "<%@...%>". The HTML String, ASP String, Script String, Script String2 and ASP
 ' Comment scopes set it to the empty string.
 Dim nTxt As XName = ns.GetName("Text")


 ' ChildBlocks lists other blocks by Name through Child elements. ASP is listed in nine of these
 ' lists, from the text block down to HTML Comment, more often than any other name.
 Dim nChBlks As XName = ns.GetName("ChildBlocks")
 ' The element this names is Child, and each Child carries nothing but a Name attribute.
 Dim nChtxt As XName = ns.GetName("Child")

    ' TerminateChildren="true" is set on four blocks: HTML JavaScriptMain, HTML StyleMain, HTML
    ' Style and ASP. It is never written with the value "false".
    Dim nTermCh As XName = ns.GetName("TerminateChildren")


    ' This BackColor is a Block attribute, set only on HTML JavaScriptMain to the known colour
    ' name WhiteSmoke. It is separate from the BackColor attribute each Style element takes from
    ' the grid, although both have the same spelling.
    Dim nBkC As XName = ns.GetName("BackColor")
    ' Scope is a child element of a Block. The ASP block writes its Scope after Keywords and
    ' Operators, while HTML JavaScript and HTML Tag write theirs first, so the Scope's position
    ' among a block's children varies. The text block has no Scope at all.
    Dim nScp As XName = ns.GetName("Scope")
    ' Start is literal text on most scopes, such as "<!--", "<%@" or "{". On HTML JavaScriptMain
    ' it is "(?i)(<script(\s)*(.)*>)", where the (?i) inline option makes matching ignore case, so
    ' "<SCRIPT>" fits the pattern as well as "<script>".
    Dim nSrt As XName = ns.GetName("Start")
    ' StartIsComplex, like EndIsComplex, is written on the HTML JavaScriptMain scope and nowhere
    ' else. It flags the Start and End of that scope as patterns rather than literal text.
    Dim nSrtCplx As XName = ns.GetName("StartIsComplex")
    ' End equals Start for the quoted-string scopes. HTML String, ASP String and Script String2
    ' open and close on a double quote, written in VB as """", and Script String opens and closes
    ' on a single quote. The ASP Comment scope has an empty End.
    Dim nEnd As XName = ns.GetName("End")
    Dim nEndCplx As XName = ns.GetName("EndIsComplex")
    ' SpawnBlockOnStart appears once, on the HTML JavaScriptMain scope. Its value "HTML
    ' JavaScript" is the Name of the block that holds the JavaScript keyword and function lists.
    Dim nSpwn As XName = ns.GetName("SpawnBlockOnStart")

    ' Patterns, plural, holds one text node of many words separated by spaces and line feeds
    ' (ChrW(10)), ending in four tabs (ChrW(9)). Pattern, singular, holds one token in an
    ' attribute. The ASP Keywords group mixes both kinds: three Pattern elements followed by one
    ' Patterns list.
    Dim nPtrns As XName = ns.GetName("Patterns")
    ' IsComplex="true" appears on two Patterns: "'[a-z,A-Z,0-9 ]*" in the Comment group of HTML
    ' JavaScript, and "(\s[a-zA-Z:]+)" in the HTML Attrib group.
    Dim nCplx As XName = ns.GetName("IsComplex")
    ' IsSeparator="true" marks the three ASP patterns "End Function", "End Sub" and "End
    ' Property". Each is two words joined by a space, unlike the single words of the Patterns list
    ' beside them.
    Dim nSep As XName = ns.GetName("IsSeparator")



' Save writes this declaration with encoding utf-8. The Nothing passed as content adds no node.
Document = New XDocument(New XDeclaration("1.0", "utf-8", Nothing), Nothing)
' Block names act as cross-references inside the file. Startblock="text", every Child Name and
' SpawnBlockOnStart="HTML JavaScript" must each equal a Block Name exactly, including case and
' spaces. Renaming a block means updating every Child element that lists it.
With Document
  ' LINQ to XML escapes attribute text on Save. An entity pattern such as "&amp;" is stored as
  ' "&amp;amp;" and reads back as "&amp;", so these literals need no manual escaping. This differs
  ' from the Style strings built by hand further down.
  .Add( _
    New XElement(nLan, _
      New XAttribute(nName, "HTML"), _
      New XAttribute(nSt, "text"), _
      New XElement(nFts, _
        New XElement(nFt, _
          New XAttribute([nExt], ".htm"), _
          New XAttribute(nName, "HTM file") _
        ), _
        New XElement(nFt, _
          New XAttribute([nExt], ".html"), _
          New XAttribute(nName, "HTML file") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "text"), _
        New XAttribute(nStyle, "Text"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nKeys, _
          "" _
        ), _
        New XElement(nOps, _
          New XElement(nPg, _
            New XAttribute(nName, "HTML Chars"), _
            New XAttribute(nStyle, "HTML Chars"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&AElig;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Aacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Acirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Agrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Aring;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Atilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Auml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ccedil;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ETH;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Eacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ecirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Egrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Euml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Iacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Icirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Igrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Iuml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ntilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Oacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ocirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ograve;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Oslash;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Otilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ouml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&THORN;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Uacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ucirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Ugrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Uuml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&Yacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&aacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&acirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&acute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&aelig;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&agrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&amp;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&aring;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&atilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&auml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&brvbar;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ccedil;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&cedil;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&cent;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&copy;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&curren;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&deg;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&divide;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&eacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ecirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&egrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&eth;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&euml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&frac12;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&frac14;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&frac34;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&gt;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&iacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&icirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&iexcl;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&igrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&iquest;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&iuml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&laquo;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&lt;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&macr;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&micro;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&middot;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&nbsp;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&not;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ntilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&oacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ocirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ograve;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ordf;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ordm;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&oslash;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&otilde;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ouml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&para;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&plusmn;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&pound;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&quot;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&raquo;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&reg;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&sect;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&shy;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&sup1;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&sup2;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&sup3;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&szlig;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&thorn;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&times;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&uacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ucirc;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&ugrave;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&uml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&uuml;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&yacute;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&yen;") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&yuml;") _
            ) _
          ) _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP Header") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "PHP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Comment") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML gnu") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML StyleMain") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML JavaScriptMain") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Tag") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML JavaScriptMain"), _
        New XAttribute(nStyle, "HTML JavaScript"), _
        New XAttribute(nMulti, "true"), _
        New XAttribute(nTermCh, "true"), _
        New XAttribute(nBkC, "WhiteSmoke"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "(?i)(<script(\s)*(.)*>)"), _
          New XAttribute(nSrtCplx, "true"), _
          New XAttribute(nEnd, "(?i)(</script(\s)*(.)*>)"), _
          New XAttribute(nEndCplx, "true"), _
          New XAttribute(nStyle, "HTML JavaScript Pattern"), _
          New XAttribute(nTxt, "<Script>"), _
          New XAttribute(nSpwn, "HTML JavaScript") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML StyleMain"), _
        New XAttribute(nStyle, "HTML Style"), _
        New XAttribute(nMulti, "true"), _
        New XAttribute(nTermCh, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<Style>"), _
          New XAttribute(nEnd, "</Style>"), _
          New XAttribute(nStyle, "HTML Style Pattern"), _
          New XAttribute(nTxt, "<Style>") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Style Comment") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Style") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML Style"), _
        New XAttribute(nStyle, "HTML Style Attrib"), _
        New XAttribute(nMulti, "true"), _
        New XAttribute(nTermCh, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "{"), _
          New XAttribute(nEnd, "}"), _
          New XAttribute(nStyle, "HTML Style"), _
          New XAttribute(nTxt, "{...}") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Style Comment") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Style Value") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML Style Value"), _
        New XAttribute(nStyle, "HTML Style Value"), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, ":"), _
          New XAttribute(nEnd, ";"), _
          New XAttribute(nStyle, "HTML Style Value"), _
          New XAttribute(nTxt, ":...;") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML Style Comment") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML Style Comment"), _
        New XAttribute(nStyle, "HTML Comment"), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "/*"), _
          New XAttribute(nEnd, "*/"), _
          New XAttribute(nStyle, "HTML Comment"), _
          New XAttribute(nTxt, "/*...*/") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML JavaScript"), _
        New XAttribute(nStyle, "HTML JavaScript"), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "{"), _
          New XAttribute(nEnd, "}"), _
          New XAttribute(nStyle, ""), _
          New XAttribute(nTxt, "{...}") _
        ), _
        New XElement(nKeys, _
          New XElement(nPg, _
            New XAttribute(nName, "Keywords"), _
            New XAttribute(nStyle, "ASP Keywords"), _
            New XElement(nPtrns, _
              (ChrW(10) & "boolean" & ChrW(10) & "break byte" & ChrW(10) & "case catch char class const continue" & ChrW(10) & "debugger default delete do double" & ChrW(10) & "else enum export extends" & ChrW(10) & "false final finally float for function " & ChrW(10) & "goto" & ChrW(10) & "if implements import in instanceof int interface" & ChrW(10) & "long" & ChrW(10) & "native new null" & ChrW(10) & "package private protected public" & ChrW(10) & "return" & ChrW(10) & "short static super switch synchronized" & ChrW(10) & "this throw throws transient true try typeof" & ChrW(10) & "var void volatile" & ChrW(10) & "while with" & ChrW(10) & ChrW(10) & ChrW(10) & ChrW(9) & ChrW(9) & ChrW(9) & ChrW(9)) _
            ) _
          ), _
          New XElement(nPg, _
            New XAttribute(nName, "Functions"), _
            New XAttribute(nStyle, "ASP Functions"), _
            New XElement(nPtrns, _
              (ChrW(10) & "abs acos alert anchor apply asin atan atan2 atob attachEvent" & ChrW(10) & "back big blink blur bold borderWidths btoa" & ChrW(10) & "call captureEvents ceil charAt charCodeAt clear clearInterval clearTimeout click close compile concat confirm contextual cos createElement createEventObject createPopup createStyleSheet createTextNode" & ChrW(10) & "detachEvent disableExternalCapture dump" & ChrW(10) & "elementFromPoint enableExternalCapture escape eval exec execCommand execScript exp" & ChrW(10) & "fileCreatedDate fileModifiedDate fileSize fileUpdatedDate find firstChild fixed floor focus fontcolor fontsize fromCharCode forward" & ChrW(10) & "getAttention getDate getDay getElementById getElementsByName getElementsByTagName getFullYear getHours getMilliseconds getMinutes getMonth getSeconds getSelection getTime getTimezoneOffset getUTCDate getUTCDay getUTCFullYear getUTCHours getUTCMilliseconds getUTCMinutes getUTCMonth getUTCSeconds getYear go" & ChrW(10) & "handleEvent home" & ChrW(10) & "indexOf isFinite isNaN italics" & ChrW(10) & "javaEnabled join" & ChrW(10) & "lastIndexOf link load log" & ChrW(10) & "margins match max mergeAttributes min moveAbove moveBelow moveBy moveTo moveToAbsolute" & ChrW(10) & "navigate " & ChrW(10) & "open" & ChrW(10) & "paddings parse parseFloat parseInt plugins.refresh pop pow preference print prompt push" & ChrW(10) & "queryCommandEnabled queryCommandIndeterm queryCommandState queryCommandValue" & ChrW(10) & "random recalc releaseCapture releaseEvents reload replace reset resizeBy resizeTo returnValue reverse round routeEvents" & ChrW(10) & "savePreferences scroll scrollBy scrollByLines scrollByPages scrollTo scrollX scrollY search select setDate setFullYear setActive setCursor setHotKeys setHours setInterval setMilliseconds setMinutes setMonth setResizable setSeconds setTime setTimeout setUTCDate setUTCFullYear setUTCHours setUTCMilliseconds setUTCMinutes setUTCMonth setUTCSeconds setYear setZOptions shift showHelp showModalDialog showModelessDialog sidebar sin signText sizeToContent slice small sort splice split sqrt strike stop sub submit substr substring sup" & ChrW(10) & "taint taintEnabled tan test toGMTString toLocaleString toLowerCase toSource toString toUpperCase toUTCString " & ChrW(10) & "UTC" & ChrW(10) & "unescape unshift untaint updateCommands unwatch" & ChrW(10) & "valueOf" & ChrW(10) & "watch write writeln" & ChrW(10) & ChrW(10) & ChrW(9) & ChrW(9) & ChrW(9) & ChrW(9)) _
            ) _
          ) _
        ), _
        New XElement(nOps, _
          New XElement(nPg, _
            New XAttribute(nName, "Operators2"), _
            New XAttribute(nStyle, "ASP Comment"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "-->") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "<!--") _
            ) _
          ), _
          New XElement(nPg, _
            New XAttribute(nName, "Operators"), _
            New XAttribute(nStyle, "Script Operators"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "+") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "-") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "*") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "/") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "^") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ".") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ":") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ";") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "=") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ">") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "<") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "&") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "|") _
            ) _
          ), _
          New XElement(nPg, _
            New XAttribute(nName, "Comment"), _
            New XAttribute(nStyle, "ASP Comment"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "'[a-z,A-Z,0-9 ]*"), _
              New XAttribute(nCplx, "true") _
            ) _
          ) _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML JavaScript") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "Script String") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "Script String2") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "Script MultiComment") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ) _
        ) _
      ), _
      New XComment(" this block is the HTML tags in HTML comments"), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML Tag"), _
        New XAttribute(nStyle, "HTML Tag"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<"), _
          New XAttribute(nEnd, ">"), _
          New XAttribute(nStyle, "HTML Tag Pattern"), _
          New XAttribute(nTxt, "<...>") _
        ), _
        New XElement(nOps, _
          New XElement(nPg, _
            New XAttribute(nName, "HTML Attrib"), _
            New XAttribute(nStyle, "HTML Attrib"), _
            New XComment(" operator is the attributes that can exist within HTML tags"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "(\s[a-zA-Z:]+)"), _
              New XAttribute(nCplx, "true") _
            ) _
          ) _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "HTML String") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML String"), _
        New XAttribute(nStyle, "HTML String"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "false"), _
        New XElement(nScp, _
          New XAttribute(nSrt, """"), _
          New XAttribute(nEnd, """"), _
          New XAttribute(nStyle, "HTML String Pattern"), _
          New XAttribute(nTxt, "") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML Comment"), _
        New XAttribute(nStyle, "HTML Comment"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<!--"), _
          New XAttribute(nEnd, "-->"), _
          New XAttribute(nStyle, "HTML Comment"), _
          New XAttribute(nTxt, "<!--...-->") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "HTML gnu"), _
        New XAttribute(nStyle, "HTML gnu"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<!"), _
          New XAttribute(nEnd, ">"), _
          New XAttribute(nStyle, "HTML Tag Pattern"), _
          New XAttribute(nTxt, "<!...>") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "ASP Header"), _
        New XAttribute(nStyle, "ASP Pattern"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<%@"), _
          New XAttribute(nEnd, "%>"), _
          New XAttribute(nStyle, "ASP Pattern"), _
          New XAttribute(nTxt, "<%@...%>") _
        ) _
      ), _
      New XComment("ASP ASP ASP ASP "), _
      New XElement(nBlk, _
        New XAttribute(nName, "ASP"), _
        New XAttribute(nStyle, "ASP"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XAttribute(nTermCh, "true"), _
        New XElement(nKeys, _
          New XElement(nPg, _
            New XAttribute(nName, "Keywords"), _
            New XAttribute(nStyle, "ASP Keywords"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "End Function"), _
              New XAttribute(nSep, "true") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "End Sub"), _
              New XAttribute(nSep, "true") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "End Property"), _
              New XAttribute(nSep, "true") _
            ), _
            New XElement(nPtrns, _
              (ChrW(10) & "And As" & ChrW(10) & "Call Case Class Const" & ChrW(10) & "Dim Do" & ChrW(10) & "Each Else ElseIf Empty End Eqv Erase Error Execute Exit Explicit" & ChrW(10) & "For Function" & ChrW(10) & "Get Goto" & ChrW(10) & "If Imp Is" & ChrW(10) & "Let Loop" & ChrW(10) & "Mod" & ChrW(10) & "Next New Not Nothing Null" & ChrW(10) & "On Option Or" & ChrW(10) & "Private Property Public" & ChrW(10) & "Randomize ReDim Rem Resume" & ChrW(10) & "Select Set Stop Sub" & ChrW(10) & "Then To " & ChrW(10) & "Until" & ChrW(10) & "Wend While With" & ChrW(10) & "True False" & ChrW(10) & ChrW(10) & ChrW(10) & ChrW(9) & ChrW(9) & ChrW(9) & ChrW(9)) _
            ) _
          ), _
          New XElement(nPg, _
            New XAttribute(nName, "Functions"), _
            New XAttribute(nStyle, "ASP Functions"), _
            New XElement(nPtrns, _
              (ChrW(10) & "Server Request Response Session Application" & ChrW(10) & ChrW(9) & ChrW(9) & ChrW(9) & ChrW(9)) _
            ) _
          ) _
        ), _
        New XElement(nOps, _
          New XElement(nPg, _
            New XAttribute(nName, "Operators"), _
            New XAttribute(nStyle, "ASP Operators"), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "+") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "-") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "*") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "/") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "^") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ".") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "=") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, ">") _
            ), _
            New XElement(nPtrn, _
              New XAttribute(nTxt, "<") _
            ) _
          ) _
        ), _
        New XElement(nScp, _
          New XAttribute(nSrt, "<%"), _
          New XAttribute(nEnd, "%>"), _
          New XAttribute(nStyle, "ASP Pattern"), _
          New XAttribute(nTxt, "<%...%>") _
        ), _
        New XElement(nChBlks, _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP String") _
          ), _
          New XElement(nChtxt, _
            New XAttribute(nName, "ASP Comment") _
          ) _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "ASP String"), _
        New XAttribute(nStyle, "ASP String"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "false"), _
        New XElement(nScp, _
          New XAttribute(nSrt, """"), _
          New XAttribute(nEnd, """"), _
          New XAttribute(nStyle, "ASP String"), _
          New XAttribute(nTxt, "") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "ASP Comment"), _
        New XAttribute(nStyle, "ASP Comment"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "false"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "'"), _
          New XAttribute(nEnd, ""), _
          New XAttribute(nStyle, "ASP Comment"), _
          New XAttribute(nTxt, ""), _
          New XAttribute(nMulti, "false") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "Script String"), _
        New XAttribute(nStyle, "Script String"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "false"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "'"), _
          New XAttribute(nEnd, "'"), _
          New XAttribute(nStyle, "Script String"), _
          New XAttribute(nTxt, "") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "Script String2"), _
        New XAttribute(nStyle, "Script String"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "false"), _
        New XElement(nScp, _
          New XAttribute(nSrt, """"), _
          New XAttribute(nEnd, """"), _
          New XAttribute(nStyle, "Script String"), _
          New XAttribute(nTxt, "") _
        ) _
      ), _
      New XElement(nBlk, _
        New XAttribute(nName, "Script MultiComment"), _
        New XAttribute(nStyle, "Script Comment"), _
        New XAttribute(nEsc, ""), _
        New XAttribute(nMulti, "true"), _
        New XElement(nScp, _
          New XAttribute(nSrt, "/*"), _
          New XAttribute(nEnd, "*/"), _
          New XAttribute(nStyle, "Script Comment"), _
          New XAttribute(nTxt, "/*...*/") _
        ) _
      ) _
    ) _
  )
End With

    ' The path is only built after the whole document, including every Style element, exists in
    ' memory.
    Dim path As String

        ' These values are reset before each category. A property missing from the grid then falls
        ' back to Color.Empty or empty text instead of keeping the previous category's value. The
        ' same reset comes before every section below.
        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        ' Every Dim at the top level of this Sub shares one scope, so a second "Dim i" would be a
        ' duplicate declaration and would not compile. Each of the 25 sections therefore declares
        ' its own counter, from i through ag.
        Dim i As Integer
        ' With an empty grid, Count - 1 is -1 and the loop body never runs, so the defaults are
        ' written. If two items share both category and name, the later one wins because it is
        ' assigned last.
        For i = 0 To PropertyGrid1.Item.Count - 1
            ' This category string is matched exactly, with case and spaces significant. A grid
            ' category spelled differently is skipped without any error and gets the defaults.
            If Me.PropertyGrid1.Item(i).Category = "Text" Then
                ' Name is compared against five fixed spellings in turn. An item of this category
                ' whose Name matches none of them falls through the whole chain and changes
                ' nothing.
                If Me.PropertyGrid1.Item(i).Name = "ForeColor" Then
                    ' If Value is typed Object, it is converted to Color at run time. A boxed
                    ' value that is not a Color throws InvalidCastException here and ends the
                    ' method before anything is saved.
                    Fore_Color = Me.PropertyGrid1.Item(i).Value
                ElseIf Me.PropertyGrid1.Item(i).Name = "BackColor" Then
                    ' If the grid value is Nothing, converting it to Color yields Color.Empty, so
                    ' BackColor is written as "0". That is the same result as when the category
                    ' has no BackColor item at all.
                    Back_Color = Me.PropertyGrid1.Item(i).Value
                ElseIf Me.PropertyGrid1.Item(i).Name = "Bold" Then
                    ' If Value holds a Boolean, VB converts it to the text "True" or "False", and
                    ' that text becomes the Bold attribute. The same applies to Italic and
                    ' Underline.
                    Bold = Me.PropertyGrid1.Item(i).Value
                ElseIf Me.PropertyGrid1.Item(i).Name = "Italic" Then
                    ' A Nothing value leaves Italic as Nothing, and the string built below then
                    ' turns it into Italic="".
                    Italic = Me.PropertyGrid1.Item(i).Value
                ElseIf Me.PropertyGrid1.Item(i).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(i).Value
                End If
            End If
        Next

        ' Color.Name gives a known colour name such as "Red" or "WhiteSmoke", or the ARGB value in
        ' hex for other colours. For example, Color.FromArgb(255, 18, 52, 86) gives "ff123456". A
        ' typical result of this line is <Style Name="Text" ForeColor="Black" BackColor="White"
        ' Bold="True" Italic="False" Underline="False" />.
        Dim str As String = "<Style Name=""Text"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        ' The values are pasted into the string without escaping. If any of them contains a double
        ' quote, < or &, Parse throws XmlException. That exception stops the method before Save,
        ' so the existing html.syn stays unchanged.
        Ligne = XElement.Parse(str)

        ' Root is the Language element. Add places this Style after every Block and after the
        ' Style elements from earlier sections, so the file lists styles in the order of these
        ' sections.
        Document.Root.Add(Ligne)


        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        ' From here on, str is reused rather than declared, and Ligne receives a newly parsed
        ' element. Each section copies the Text section with two strings changed: the category
        ' test and the Name inside str. If the two differ, a Style element is written with another
        ' category's values.
        Dim j As Integer
        ' Every section scans the whole grid again. With 125 items, for 25 categories of five
        ' properties each, the method makes 25 passes and tests Category 3,125 times.
        For j = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the HTML Tag block.
            If Me.PropertyGrid1.Item(j).Category = "HTML Tag" Then
                If Me.PropertyGrid1.Item(j).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(j).Value
                ElseIf Me.PropertyGrid1.Item(j).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(j).Value
                ElseIf Me.PropertyGrid1.Item(j).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(j).Value
                ElseIf Me.PropertyGrid1.Item(j).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(j).Value
                ElseIf Me.PropertyGrid1.Item(j).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(j).Value
                End If
            End If
        Next

        ' Suppose ForeColor is Color.Blue, BackColor is Color.FromArgb(255, 255, 255), Bold is
        ' True, Italic is False and there is no Underline item. The result is <Style Name="HTML
        ' Tag" ForeColor="Blue" BackColor="ffffffff" Bold="True" Italic="False" Underline="" />.
        ' FromArgb returns an unnamed colour, so white built that way is not written as "White".
        str = "<Style Name=""HTML Tag"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        ' Parse returns an element that has no parent, so the Add below attaches this very object
        ' to Root instead of a copy.
        Ligne = XElement.Parse(str)

        ' FileTypes, 18 Blocks and two XComment nodes come before the Styles, so the Text style
        ' became the 22nd child node of Language. This HTML Tag style becomes the 23rd.
        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim k As Integer
        ' The If tests Category before Name, so in this pass an item named ForeColor in any other
        ' category is skipped even though its Name would match.
        For k = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scopes of the HTML Tag and HTML gnu blocks.
            If Me.PropertyGrid1.Item(k).Category = "HTML Tag Pattern" Then
                If Me.PropertyGrid1.Item(k).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(k).Value
                ElseIf Me.PropertyGrid1.Item(k).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(k).Value
                ElseIf Me.PropertyGrid1.Item(k).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(k).Value
                ElseIf Me.PropertyGrid1.Item(k).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(k).Value
                ElseIf Me.PropertyGrid1.Item(k).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(k).Value
                End If
            End If
        Next

        ' Name writes hex without leading zeros. For example, Color.FromArgb(10, 0, 0, 255) has
        ' ARGB 0x0A0000FF and is written as ForeColor="a0000ff", seven digits instead of eight.
        str = "<Style Name=""HTML Tag Pattern"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        ' Parse needs the closing "/>" at the end of str. Without it the text is an unclosed
        ' element, and Parse throws XmlException.
        Ligne = XElement.Parse(str)

        ' Document is created anew on each call, so calling this method twice still leaves one
        ' Style element per name in the saved file rather than two.
        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim l As Integer
        For l = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the HTML String block.
            If Me.PropertyGrid1.Item(l).Category = "HTML String Pattern" Then
                If Me.PropertyGrid1.Item(l).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(l).Value
                ElseIf Me.PropertyGrid1.Item(l).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(l).Value
                ElseIf Me.PropertyGrid1.Item(l).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(l).Value
                ElseIf Me.PropertyGrid1.Item(l).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(l).Value
                ElseIf Me.PropertyGrid1.Item(l).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(l).Value
                End If
            End If
        Next

        ' The HTML String block and its scope name two different styles, HTML String and HTML
        ' String Pattern, so the grid needs a separate category for each. This section supplies
        ' the scope's style, and the next section supplies the block's.
        str = "<Style Name=""HTML String Pattern"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        ' Styles are appended in the order of these sections, not in the order of the Blocks they
        ' serve. For example, HTML String Pattern lands before HTML String.
        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim m As Integer
        For m = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the HTML String block.
            If Me.PropertyGrid1.Item(m).Category = "HTML String" Then
                If Me.PropertyGrid1.Item(m).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(m).Value
                ElseIf Me.PropertyGrid1.Item(m).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(m).Value
                ElseIf Me.PropertyGrid1.Item(m).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(m).Value
                ElseIf Me.PropertyGrid1.Item(m).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(m).Value
                ElseIf Me.PropertyGrid1.Item(m).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(m).Value
                End If
            End If
        Next

        ' A system colour keeps its system name. For example, SystemColors.WindowText gives
        ' ForeColor="WindowText" rather than the hex of its current value.
        str = "<Style Name=""HTML String"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim n As Integer
        ' In one pass an item can be read up to seven times: once for Category, up to five times
        ' for Name, and once for Value. An Underline item reaches all five Name tests before its
        ' Value is read.
        For n = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the HTML Attrib pattern group inside the HTML Tag block.
            If Me.PropertyGrid1.Item(n).Category = "HTML Attrib" Then
                If Me.PropertyGrid1.Item(n).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(n).Value
                ElseIf Me.PropertyGrid1.Item(n).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(n).Value
                ElseIf Me.PropertyGrid1.Item(n).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(n).Value
                ElseIf Me.PropertyGrid1.Item(n).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(n).Value
                ElseIf Me.PropertyGrid1.Item(n).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(n).Value
                End If
            End If
        Next

        ' Bold, Italic and Underline go into str unchanged. A grid that stores them as strings
        ' such as "yes" therefore writes Bold="yes", because nothing here limits them to True or
        ' False.
        str = "<Style Name=""HTML Attrib"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        ' Only characters that break XML cause Parse to fail. A value with an apostrophe, such as
        ' "it's", is accepted inside the double-quoted attributes that str uses.
        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim o As Integer
        For o = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the HTML Comment block and its scope, and as the Style of both the HTML
            ' Style Comment block and its scope.
            If Me.PropertyGrid1.Item(o).Category = "HTML Comment" Then
                If Me.PropertyGrid1.Item(o).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(o).Value
                ElseIf Me.PropertyGrid1.Item(o).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(o).Value
                ElseIf Me.PropertyGrid1.Item(o).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(o).Value
                ElseIf Me.PropertyGrid1.Item(o).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(o).Value
                ElseIf Me.PropertyGrid1.Item(o).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(o).Value
                End If
            End If
        Next

        ' Color.Transparent is a known colour, so a transparent back colour is written by name as
        ' BackColor="Transparent" rather than in hex.
        str = "<Style Name=""HTML Comment"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim p As Integer
        For p = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the HTML gnu block.
            If Me.PropertyGrid1.Item(p).Category = "HTML gnu" Then
                If Me.PropertyGrid1.Item(p).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(p).Value
                ElseIf Me.PropertyGrid1.Item(p).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(p).Value
                ElseIf Me.PropertyGrid1.Item(p).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(p).Value
                ElseIf Me.PropertyGrid1.Item(p).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(p).Value
                ElseIf Me.PropertyGrid1.Item(p).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(p).Value
                End If
            End If
        Next

        ' The HTML gnu block names this style for its body, while its "<!" to ">" scope names HTML
        ' Tag Pattern. The scope's attributes therefore come from the section two steps before
        ' HTML String Pattern, not from this one.
        str = "<Style Name=""HTML gnu"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim q As Integer
        For q = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the HTML StyleMain block and of the scope of the HTML Style
            ' block.
            If Me.PropertyGrid1.Item(q).Category = "HTML Style" Then
                If Me.PropertyGrid1.Item(q).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(q).Value
                ElseIf Me.PropertyGrid1.Item(q).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(q).Value
                ElseIf Me.PropertyGrid1.Item(q).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(q).Value
                ElseIf Me.PropertyGrid1.Item(q).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(q).Value
                ElseIf Me.PropertyGrid1.Item(q).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(q).Value
                End If
            End If
        Next

        ' HTML Style is also the Name of a Block, and that block's own Style attribute is HTML
        ' Style Attrib. Block names and style names are separate sets, so sharing the same text
        ' does not link this Style element to that Block.
        str = "<Style Name=""HTML Style"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim r As Integer
        For r = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the HTML StyleMain block.
            If Me.PropertyGrid1.Item(r).Category = "HTML Style Pattern" Then
                If Me.PropertyGrid1.Item(r).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(r).Value
                ElseIf Me.PropertyGrid1.Item(r).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(r).Value
                ElseIf Me.PropertyGrid1.Item(r).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(r).Value
                ElseIf Me.PropertyGrid1.Item(r).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(r).Value
                ElseIf Me.PropertyGrid1.Item(r).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(r).Value
                End If
            End If
        Next

        ' The scope that names this style opens on the literal "<Style>" and closes on "</Style>",
        ' with no (?i) pattern and no StartIsComplex flag, unlike the script scope.
        str = "<Style Name=""HTML Style Pattern"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim s As Integer
        For s = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the HTML Style block.
            If Me.PropertyGrid1.Item(s).Category = "HTML Style Attrib" Then
                If Me.PropertyGrid1.Item(s).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(s).Value
                ElseIf Me.PropertyGrid1.Item(s).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(s).Value
                ElseIf Me.PropertyGrid1.Item(s).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(s).Value
                ElseIf Me.PropertyGrid1.Item(s).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(s).Value
                ElseIf Me.PropertyGrid1.Item(s).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(s).Value
                End If
            End If
        Next

        ' A colour made with Color.FromName and an unknown name keeps that name, so its text goes
        ' into str as it stands. A name holding a double quote or "<" would make the following
        ' Parse throw.
        str = "<Style Name=""HTML Style Attrib"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        ' If this Parse throws, the Style elements added by earlier sections stay only in memory.
        ' Document is then discarded with the method, so none of them reaches the file.
        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim t As Integer
        For t = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the HTML Style Value block and its scope.
            If Me.PropertyGrid1.Item(t).Category = "HTML Style Value" Then
                If Me.PropertyGrid1.Item(t).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(t).Value
                ElseIf Me.PropertyGrid1.Item(t).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(t).Value
                ElseIf Me.PropertyGrid1.Item(t).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(t).Value
                ElseIf Me.PropertyGrid1.Item(t).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(t).Value
                ElseIf Me.PropertyGrid1.Item(t).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(t).Value
                End If
            End If
        Next

        ' This style is the one named by the ":" to ";" scope inside the braces of the HTML Style
        ' block. That scope is the innermost of the three style-sheet levels: StyleMain, then
        ' Style, then Style Value.
        str = "<Style Name=""HTML Style Value"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim u As Integer
        For u = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of the ASP block.
            If Me.PropertyGrid1.Item(u).Category = "ASP" Then
                If Me.PropertyGrid1.Item(u).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(u).Value
                ElseIf Me.PropertyGrid1.Item(u).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(u).Value
                ElseIf Me.PropertyGrid1.Item(u).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(u).Value
                ElseIf Me.PropertyGrid1.Item(u).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(u).Value
                ElseIf Me.PropertyGrid1.Item(u).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(u).Value
                End If
            End If
        Next

        ' The body of the ASP block names this style, while its "<%" to "%>" scope names ASP
        ' Pattern, which is written in the next section.
        str = "<Style Name=""ASP"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim v As Integer
        For v = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the ASP Header block and its scope, and by the scope of the ASP block.
            If Me.PropertyGrid1.Item(v).Category = "ASP Pattern" Then
                If Me.PropertyGrid1.Item(v).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(v).Value
                ElseIf Me.PropertyGrid1.Item(v).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(v).Value
                ElseIf Me.PropertyGrid1.Item(v).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(v).Value
                ElseIf Me.PropertyGrid1.Item(v).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(v).Value
                ElseIf Me.PropertyGrid1.Item(v).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(v).Value
                End If
            End If
        Next

        ' With none of the five ASP Pattern items in the grid, this line yields <Style Name="ASP
        ' Pattern" ForeColor="0" BackColor="0" Bold="" Italic="" Underline="" />, which Parse
        ' still accepts.
        str = "<Style Name=""ASP Pattern"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim w As Integer
        For w = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Operators pattern group of the ASP block.
            If Me.PropertyGrid1.Item(w).Category = "ASP Operators" Then
                If Me.PropertyGrid1.Item(w).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(w).Value
                ElseIf Me.PropertyGrid1.Item(w).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(w).Value
                ElseIf Me.PropertyGrid1.Item(w).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(w).Value
                ElseIf Me.PropertyGrid1.Item(w).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(w).Value
                ElseIf Me.PropertyGrid1.Item(w).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(w).Value
                End If
            End If
        Next

        ' The ASP Operators group lists nine tokens: + - * / ^ . = > <. The JavaScript Operators
        ' group uses the separate Script Operators style even though it contains these same nine
        ' tokens.
        str = "<Style Name=""ASP Operators"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim x As Integer
        For x = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Keywords pattern groups of both the ASP block and the HTML JavaScript
            ' block.
            If Me.PropertyGrid1.Item(x).Category = "ASP Keywords" Then
                If Me.PropertyGrid1.Item(x).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(x).Value
                ElseIf Me.PropertyGrid1.Item(x).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(x).Value
                ElseIf Me.PropertyGrid1.Item(x).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(x).Value
                ElseIf Me.PropertyGrid1.Item(x).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(x).Value
                ElseIf Me.PropertyGrid1.Item(x).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(x).Value
                End If
            End If
        Next

        ' The two Keywords groups that name this style are different in shape. The ASP one has
        ' three IsSeparator patterns plus a word list, and the JavaScript one has only a word
        ' list. One grid category supplies the values for both.
        str = "<Style Name=""ASP Keywords"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim y As Integer
        For y = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Functions pattern groups of both the ASP block and the HTML JavaScript
            ' block.
            If Me.PropertyGrid1.Item(y).Category = "ASP Functions" Then
                If Me.PropertyGrid1.Item(y).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(y).Value
                ElseIf Me.PropertyGrid1.Item(y).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(y).Value
                ElseIf Me.PropertyGrid1.Item(y).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(y).Value
                ElseIf Me.PropertyGrid1.Item(y).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(y).Value
                ElseIf Me.PropertyGrid1.Item(y).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(y).Value
                End If
            End If
        Next

        ' The ASP Functions group lists just five words: Server, Request, Response, Session and
        ' Application. The JavaScript Functions group lists far more, and both name this one
        ' style.
        str = "<Style Name=""ASP Functions"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim z As Integer
        For z = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the ASP Comment block and its scope, and by the Operators2 and Comment
            ' groups of the HTML JavaScript block.
            If Me.PropertyGrid1.Item(z).Category = "ASP Comment" Then
                If Me.PropertyGrid1.Item(z).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(z).Value
                ElseIf Me.PropertyGrid1.Item(z).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(z).Value
                ElseIf Me.PropertyGrid1.Item(z).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(z).Value
                ElseIf Me.PropertyGrid1.Item(z).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(z).Value
                ElseIf Me.PropertyGrid1.Item(z).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(z).Value
                End If
            End If
        Next

        str = "<Style Name=""ASP Comment"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        ' After this Add, Language holds 18 Style elements, counted from Text through ASP Comment.
        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim aa As Integer
        For aa = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the ASP String block and its scope.
            If Me.PropertyGrid1.Item(aa).Category = "ASP String" Then
                If Me.PropertyGrid1.Item(aa).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(aa).Value
                ElseIf Me.PropertyGrid1.Item(aa).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(aa).Value
                ElseIf Me.PropertyGrid1.Item(aa).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(aa).Value
                ElseIf Me.PropertyGrid1.Item(aa).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(aa).Value
                ElseIf Me.PropertyGrid1.Item(aa).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(aa).Value
                End If
            End If
        Next

        ' The ASP String block and its scope both name ASP String, so one category serves both.
        ' The block is written with IsMultiline="false".
        str = "<Style Name=""ASP String"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim ab As Integer
        For ab = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the HTML Chars pattern group of entities in the text block.
            If Me.PropertyGrid1.Item(ab).Category = "HTML Chars" Then
                If Me.PropertyGrid1.Item(ab).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(ab).Value
                ElseIf Me.PropertyGrid1.Item(ab).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(ab).Value
                ElseIf Me.PropertyGrid1.Item(ab).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(ab).Value
                ElseIf Me.PropertyGrid1.Item(ab).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(ab).Value
                ElseIf Me.PropertyGrid1.Item(ab).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(ab).Value
                End If
            End If
        Next

        ' The HTML Chars group is the only Operators group of the text block. It lists entity
        ' patterns such as "&amp;" and "&nbsp;", which is why this category is separate from the
        ' tag styles.
        str = "<Style Name=""HTML Chars"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim ac As Integer
        For ac = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the scope of the HTML JavaScriptMain block.
            If Me.PropertyGrid1.Item(ac).Category = "HTML JavaScript Pattern" Then
                If Me.PropertyGrid1.Item(ac).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(ac).Value
                ElseIf Me.PropertyGrid1.Item(ac).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(ac).Value
                ElseIf Me.PropertyGrid1.Item(ac).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(ac).Value
                ElseIf Me.PropertyGrid1.Item(ac).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(ac).Value
                ElseIf Me.PropertyGrid1.Item(ac).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(ac).Value
                End If
            End If
        Next

        ' This is the style named by the case-insensitive script scope, the one whose Start and
        ' End carry the (?i) patterns.
        str = "<Style Name=""HTML JavaScript Pattern"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim ad As Integer
        For ad = 0 To PropertyGrid1.Item.Count - 1
            ' Used as the Style of both the HTML JavaScriptMain block and the HTML JavaScript
            ' block.
            If Me.PropertyGrid1.Item(ad).Category = "HTML JavaScript" Then
                If Me.PropertyGrid1.Item(ad).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(ad).Value
                ElseIf Me.PropertyGrid1.Item(ad).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(ad).Value
                ElseIf Me.PropertyGrid1.Item(ad).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(ad).Value
                ElseIf Me.PropertyGrid1.Item(ad).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(ad).Value
                ElseIf Me.PropertyGrid1.Item(ad).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(ad).Value
                End If
            End If
        Next

        ' The scope inside the HTML JavaScript block has Style="", which matches none of the 25
        ' names written by these sections.
        str = "<Style Name=""HTML JavaScript"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim ae As Integer
        For ae = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Operators group of the HTML JavaScript block. Its 13 tokens are the nine
            ' ASP operators plus ":", ";", "&" and "|".
            If Me.PropertyGrid1.Item(ae).Category = "Script Operators" Then
                If Me.PropertyGrid1.Item(ae).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(ae).Value
                ElseIf Me.PropertyGrid1.Item(ae).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(ae).Value
                ElseIf Me.PropertyGrid1.Item(ae).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(ae).Value
                ElseIf Me.PropertyGrid1.Item(ae).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(ae).Value
                ElseIf Me.PropertyGrid1.Item(ae).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(ae).Value
                End If
            End If
        Next

        str = "<Style Name=""Script Operators"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim af As Integer
        For af = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Script MultiComment block and its scope.
            If Me.PropertyGrid1.Item(af).Category = "Script Comment" Then
                If Me.PropertyGrid1.Item(af).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(af).Value
                ElseIf Me.PropertyGrid1.Item(af).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(af).Value
                ElseIf Me.PropertyGrid1.Item(af).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(af).Value
                ElseIf Me.PropertyGrid1.Item(af).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(af).Value
                ElseIf Me.PropertyGrid1.Item(af).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(af).Value
                End If
            End If
        Next

        str = "<Style Name=""Script Comment"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        Document.Root.Add(Ligne)

        Fore_Color = Nothing
        Back_Color = Nothing
        Bold = Nothing
        Italic = Nothing
        Underline = Nothing

        Dim ag As Integer
        For ag = 0 To PropertyGrid1.Item.Count - 1
            ' Used by the Script String and Script String2 blocks and their scopes.
            If Me.PropertyGrid1.Item(ag).Category = "Script String" Then
                If Me.PropertyGrid1.Item(ag).Name = "ForeColor" Then
                    Fore_Color = Me.PropertyGrid1.Item(ag).Value
                ElseIf Me.PropertyGrid1.Item(ag).Name = "BackColor" Then
                    Back_Color = Me.PropertyGrid1.Item(ag).Value
                ElseIf Me.PropertyGrid1.Item(ag).Name = "Bold" Then
                    Bold = Me.PropertyGrid1.Item(ag).Value
                ElseIf Me.PropertyGrid1.Item(ag).Name = "Italic" Then
                    Italic = Me.PropertyGrid1.Item(ag).Value
                ElseIf Me.PropertyGrid1.Item(ag).Name = "Underline" Then
                    Underline = Me.PropertyGrid1.Item(ag).Value
                End If
            End If
        Next

        ' Script String and Script String2 differ only in their quote character, single or double,
        ' and both name this one style.
        str = "<Style Name=""Script String"" ForeColor=""" & Fore_Color.Name & _
        """ BackColor=""" & Back_Color.Name & """ Bold=""" & Bold & _
        """ Italic=""" & Italic & """ Underline=""" & Underline & """ />"

        Ligne = XElement.Parse(str)

        ' This is the 25th and last Style. Language now has 44 child elements and 46 child nodes,
        ' and Document is complete for the Save below.
        Document.Root.Add(Ligne)

    

    ' StartupPath is the folder holding the executable, so the file always goes under a syntaxes
    ' subfolder next to it.
    path = Application.StartupPath & "\syntaxes\html.syn"
    ' Save overwrites an existing html.syn. It throws DirectoryNotFoundException if the syntaxes
    ' folder does not exist, and UnauthorizedAccessException if the folder cannot be written. Any
    ' exception from the sections above means this line is never reached and the file keeps its
    ' previous content.
    Document.Save(path)

End Sub

End Class
