' Fills a property grid with HTML attribute entries so an inspector can list the attributes an
' element accepts, using one shared function per attribute. Each function takes the grid, appends
' one entry to its Item collection, and returns Nothing. Every entry gets the attribute name as
' its first argument, the category "Général", and the same fixed remaining arguments. The class
' holds no fields, so the only state the calls share is the grid passed in, and the rows appear in
' the order the caller invokes the functions. The functions dir, rel, rev, target and shape also
' attach a fixed list of choices to the entry they just added.
Imports CyvoLio.PropertyGrids.PropertyGrids

''' <summary>
''' All members are Shared and keep no state, so nothing needs an instance. Every function has the
''' same shape, one grid in and Object out, so callers can treat them alike. The Object result is
''' always Nothing, and only the change to the grid matters. Passing Nothing as the grid throws a
''' NullReferenceException at the first member access, before anything is added.
''' </summary>
Public Class HTML_PHP_Inspecteur

    ''' <summary>
    ''' The string passed to Add, not the method name, is the attribute name stored in the grid.
    ''' Here the two match, but in several later functions they differ.
    ''' </summary>
    Public Shared Function accesskey(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        ' Apart from the first argument, every Add call in the class passes the same five
        ' arguments. Changing any of them here affects only this attribute, so it would no longer
        ' match its neighbours, including the shared "Général" category.
        PropertyGrid1.Item.Add("accesskey", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' The method is named accesscharset but adds the key "accept-charset", the same key
    ''' acceptcharset adds further down. Calling both on one grid gives two entries with the same
    ''' name, and how the grid handles that depends on its Item collection.
    ''' </summary>
    Public Shared Function accesscharset(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("accept-charset", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function action(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("action", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' The brackets let a Visual Basic keyword serve as a method name. The same escape is used for
    ''' class, type, loop, checked, readonly, declare and char.
    ''' </summary>
    Public Shared Function [for](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("for", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function charset(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("charset", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the key "class". Like most functions here, it attaches no choice list, so the entry
    ''' carries only what Add gives it.
    ''' </summary>
    Public Shared Function [class](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("class", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the entry first and then attaches a three-item choice list: the empty constant, "ltr"
    ''' and "rtl", in that order.
    ''' </summary>
    Public Shared Function dir(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        Const A As String = ""
        Const B As String = "ltr"
        Const C As String = "rtl"
        ' The array order is the order handed to CustomChoices. Adding a direction means adding a
        ' constant and putting it in this array.
        Dim strDir As String() = New String() {A, B, C}
        ' This Add must run before the Choices assignment below, because that assignment finds its
        ' target as the last entry in the collection.
        PropertyGrid1.Item.Add("dir", "", False, "Général", "", True)
        ' Item.Count - 1 is the index of the entry Add just appended. For a grid holding 5
        ' entries, Count becomes 6 and index 5 is the new "dir" entry. If another entry were added
        ' between these two lines, the choices would land on that entry instead. Each call builds
        ' a new CustomChoices, so separate grids do not share one choice object.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CyvoLio.PropertyGrids.PropertyGrids.CustomChoices(strDir, False)
        Return Nothing
    End Function

    Public Shared Function id(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("id", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' A colon cannot appear in a Visual Basic identifier, so the method name drops it while the
    ''' key "xml:lang" keeps it.
    ''' </summary>
    Public Shared Function xmllang(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("xml:lang", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function xmlns(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("xmlns", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds a plain "title" entry, with no choices and the same fixed arguments as the rest.
    ''' </summary>
    Public Shared Function title(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("title", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function href(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("href", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function hreflang(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("hreflang", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the longest choice list in the class: 17 strings, the empty constant followed by 16
    ''' link-type words.
    ''' </summary>
    Public Shared Function rel(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        Const A As String = ""
        Const B As String = "alternate"
        Const C As String = "designates"
        Const D As String = "stylesheet"
        Const E As String = "start"
        Const F As String = "next"
        Const G As String = "prev"
        Const H As String = "contents"
        Const I As String = "index"
        Const J As String = "glossary"
        Const K As String = "copyright"
        Const L As String = "chapter"
        Const M As String = "section"
        Const N As String = "subsection"
        Const P As String = "appendix"
        Const Q As String = "help"
        Const R As String = "bookmark"
        ' The constants run from A to R but skip O, so the array has 17 elements, not 18. Keep
        ' that in mind when counting or indexing the list.
        Dim strRel As String() = New String() {A, B, C, D, E, F, G, H, I, J, K, L, M, N, P, Q, R}
        PropertyGrid1.Item.Add("rel", "", False, "Général", "", True)
        ' The same last-entry rule as in dir applies. The choices go to index Count - 1, which is
        ' the "rel" entry only because nothing is added between these two lines.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CyvoLio.PropertyGrids.PropertyGrids.CustomChoices(strRel, False)
        Return Nothing
    End Function

    ''' <summary>
    ''' Repeats rel's list constant for constant and differs only in the key "rev" and the array
    ''' name. The two lists are separate literals, so an edit to one is not picked up by the other.
    ''' </summary>
    Public Shared Function rev(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        Const A As String = ""
        Const B As String = "alternate"
        Const C As String = "designates"
        Const D As String = "stylesheet"
        Const E As String = "start"
        Const F As String = "next"
        Const G As String = "prev"
        Const H As String = "contents"
        Const I As String = "index"
        Const J As String = "glossary"
        Const K As String = "copyright"
        Const L As String = "chapter"
        Const M As String = "section"
        Const N As String = "subsection"
        Const P As String = "appendix"
        Const Q As String = "help"
        Const R As String = "bookmark"
        ' strRev holds the same 17 values in the same order as strRel.
        Dim strRev As String() = New String() {A, B, C, D, E, F, G, H, I, J, K, L, M, N, P, Q, R}
        PropertyGrid1.Item.Add("rev", "", False, "Général", "", True)
        ' For example, after five earlier entries, Add leaves Count at 6, and index 5, the "rev"
        ' entry, receives the 17 choices.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CyvoLio.PropertyGrids.PropertyGrids.CustomChoices(strRev, False)
        Return Nothing
    End Function

    ''' <summary>
    ''' The entry is built exactly like the text attributes. Nothing in this class treats tabindex
    ''' as a number.
    ''' </summary>
    Public Shared Function tabindex(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("tabindex", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Offers five choices: the empty constant, then "_blank", "_parent", "_self" and "_top".
    ''' </summary>
    Public Shared Function target(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        Const A As String = ""
        Const B As String = "_blank"
        Const C As String = "_parent"
        Const D As String = "_self"
        Const E As String = "_top"
        Dim strTarget As String() = New String() {A, B, C, D, E}
        PropertyGrid1.Item.Add("target", "", False, "Général", "", True)
        ' As with the other choice lists, this relies on Add having placed "target" last in the
        ' collection.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CyvoLio.PropertyGrids.PropertyGrids.CustomChoices(strTarget, False)
        Return Nothing
    End Function

    ''' <summary>
    ''' [type] is escaped in the same way as [for]. The stored key is plain "type".
    ''' </summary>
    Public Shared Function [type](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("type", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Like every on-prefixed function in the class, onblur attaches no choices, so its entry
    ''' carries only what Add gives it.
    ''' </summary>
    Public Shared Function onblur(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onblur", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onclick(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onclick", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onkeyup(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onkeyup", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function ondblclick(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("ondblclick", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onfocus(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onfocus", "", False, "Général", "", True)
        Return Nothing
    End Function


    ''' <summary>
    ''' The key strings of these event functions match their method names exactly, so searching for
    ''' the key finds the function.
    ''' </summary>
    Public Shared Function onkeydown(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onkeydown", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onkeypress(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onkeypress", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onmousedown(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onmousedown", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onmousemove(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onmousemove", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onmouseover(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onmouseover", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onmouseup(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onmouseup", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' onmouseout is the last of the mouse-event functions. Each one adds a single, separate entry.
    ''' </summary>
    Public Shared Function onmouseout(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onmouseout", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the key "alt" with the shared fixed arguments.
    ''' </summary>
    Public Shared Function alt(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("alt", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function coords(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("coords", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function nohref(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("nohref", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Five choices, in order: the empty constant, "default", "rect", "circle" and "poly". They are
    ''' built and attached with the same add-then-index steps as dir.
    ''' </summary>
    Public Shared Function shape(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        Const A As String = ""
        Const B As String = "default"
        Const C As String = "rect"
        Const D As String = "circle"
        Const E As String = "poly"
        Dim strShape As String() = New String() {A, B, C, D, E}
        PropertyGrid1.Item.Add("shape", "", False, "Général", "", True)
        ' For example, with 10 entries before the call, Add brings Count to 11 and index 10
        ' receives strShape.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CyvoLio.PropertyGrids.PropertyGrids.CustomChoices(strShape, False)
        Return Nothing
    End Function

    ''' <summary>
    ''' [loop] is escaped because Loop is a Visual Basic keyword. The stored key is "loop".
    ''' </summary>
    Public Shared Function [loop](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("loop", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function volume(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("volume", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function src(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("src", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function balance(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("balance", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds "disabled" as an ordinary entry with the same fixed arguments. This class sets no
    ''' default for it beyond what every entry gets.
    ''' </summary>
    Public Shared Function disabled(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("disabled", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function cite(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("cite", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function value(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("value", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Unlike dir or shape, align sets no choice list, so its entry carries only what Add gives it.
    ''' </summary>
    Public Shared Function align(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("align", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function charoff(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("charoff", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function span(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("span", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' height and width below each add one separate entry. Calling one does not add the other.
    ''' </summary>
    Public Shared Function height(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("height", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function width(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("width", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function valign(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("valign", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function datetime(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("datetime", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' onsubmit follows the same pattern as the other event functions: one Add and no choices.
    ''' </summary>
    Public Shared Function onsubmit(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onsubmit", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the same "accept-charset" key as accesscharset near the top of the class. Either
    ''' function produces an identical entry.
    ''' </summary>
    Public Shared Function acceptcharset(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("accept-charset", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function enctype(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("enctype", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function method(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("method", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function profile(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("profile", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' name is one of several method names here that are also common member names elsewhere. Inside
    ''' the class, it only adds the "name" key.
    ''' </summary>
    Public Shared Function name(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("name", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function scrolling(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("scrolling", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function frameborder(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("frameborder", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function marginheight(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("marginheight", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function marginwidth(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("marginwidth", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function ismap(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("ismap", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function longdesc(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("longdesc", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function usemap(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("usemap", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function accept(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("accept", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Checked is not a Visual Basic keyword, but the brackets are allowed anyway and do not change
    ''' the stored key "checked".
    ''' </summary>
    Public Shared Function [checked](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("checked", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' maxlength is set up the same way as tabindex. The class attaches no limits or numeric
    ''' choices.
    ''' </summary>
    Public Shared Function maxlength(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("maxlength", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' [readonly] escapes the ReadOnly keyword. The key added is "readonly".
    ''' </summary>
    Public Shared Function [readonly](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("readonly", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function size(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("size", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onselect(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onselect", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function onchange(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("onchange", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function media(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("media", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function behavior(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("behavior", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function bgcolor(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("bgcolor", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function direction(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("direction", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function scrolldelay(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("scrolldelay", "", False, "Général", "", True)
        Return Nothing
    End Function


    ''' <summary>
    ''' The method name uses mixed case, but the key is all lower case, "scrollamount". The key is
    ''' what appears in the grid.
    ''' </summary>
    Public Shared Function ScrollAmount(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("scrollamount", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function vspace(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("vspace", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function content(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("content", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' The method name has an underscore where the key "http-equiv" has a hyphen, because a hyphen
    ''' cannot appear in an identifier.
    ''' </summary>
    Public Shared Function HTTP_Equiv(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("http-equiv", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function scheme(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("scheme", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function archive(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("archive", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' classid, codebase, codetype and data each add one plain entry. No choices are attached to
    ''' any of them.
    ''' </summary>
    Public Shared Function classid(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("classid", "", False, "Général", "", True)
        Return Nothing
    End Function


    Public Shared Function codebase(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("codebase", "", False, "Général", "", True)
        Return Nothing
    End Function


    Public Shared Function codetype(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("codetype", "", False, "Général", "", True)
        Return Nothing
    End Function


    Public Shared Function data(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("data", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Declare is a Visual Basic keyword, hence the brackets. The stored key is "declare".
    ''' </summary>
    Public Shared Function [declare](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("declare", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function standby(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("standby", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function label(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("label", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function selected(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("selected", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds "valuetype" as a plain entry. This class offers no fixed list of values for it.
    ''' </summary>
    Public Shared Function valuetype(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("valuetype", "", False, "Général", "", True)
        Return Nothing
    End Function


    Public Shared Function defer(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("defer", "", False, "Général", "", True)
        Return Nothing
    End Function


    Public Shared Function language(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("language", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function multiple(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("multiple", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' The table attributes from border to summary all use the shared fixed arguments and attach no
    ''' choice lists.
    ''' </summary>
    Public Shared Function border(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("border", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function cellpadding(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("cellpadding", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function cellspacing(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("cellspacing", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function frame(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("frame", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function rules(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("rules", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function summary(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("summary", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function abbr(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("abbr", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function axis(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("axis", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds "colspan". The separate function collspan further down adds a different key.
    ''' </summary>
    Public Shared Function colspan(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("colspan", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function headers(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("headers", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function rowspan(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("rowspan", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function scope(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("scope", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function cols(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("cols", "", False, "Général", "", True)
        Return Nothing
    End Function

    Public Shared Function rows(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("rows", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the key "collspan" exactly as spelled here. It is a different string from "colspan", so
    ''' the two functions produce separate entries.
    ''' </summary>
    Public Shared Function collspan(ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("collspan", "", False, "Général", "", True)
        Return Nothing
    End Function

    ''' <summary>
    ''' The last function in the class uses brackets because Char is a Visual Basic keyword. The
    ''' stored key is "char".
    ''' </summary>
    Public Shared Function [char](ByVal PropertyGrid1 As CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids) As Object
        PropertyGrid1.Item.Add("char", "", False, "Général", "", True)
        Return Nothing
    End Function


End Class
