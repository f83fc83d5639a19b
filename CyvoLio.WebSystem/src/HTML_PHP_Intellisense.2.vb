' Registers HTML completion entries on an editor control passed in as a late-bound object, calling
' its AutoListAdd method once per entry. One routine adds a fixed list of HTML tags, pairing a
' displayed label such as "<div>" with the text to insert. The other adds attribute names for a
' given tag, taken from Nom_Attribut_Existant. The two routines share no state, so they can be
' called in any order, and neither calls anything to clear entries before adding.
Partial Public Class HTML_PHP_Intellisense

    ''' <summary>
    ''' CTRL has no As clause, so it is typed Object and every AutoListAdd call is late-bound. It
    ''' compiles only with Option Strict Off, and an object without a matching AutoListAdd fails at
    ''' run time rather than at compile time. Every call here passes the same trailing arguments, a
    ''' single space and 2.
    ''' </summary>
    Public Shared Sub Creer_Intellisense_Balise(ByVal CTRL)
        ' The comment entry follows the same pattern as the tags: the inserted text is the label
        ' without its leading "<", so "<!-- -->" inserts "!-- -->".
        CTRL.AutoListAdd("<!-- -->", "!-- -->", " ", 2)
        ' Tags with content insert an opening and closing pair, so "<a>" inserts "a></a>", which
        ' appended to a "<" reads "<a></a>".
        CTRL.AutoListAdd("<a>", "a></a>", " ", 2)
        CTRL.AutoListAdd("<abbr>", "abbr></abbr>", " ", 2)
        CTRL.AutoListAdd("<acronym>", "acronym></acronym>", " ", 2)
        CTRL.AutoListAdd("<address>", "address></address>", " ", 2)
        CTRL.AutoListAdd("<applet>", "applet></applet>", " ", 2)
        ' Void elements such as area, br, hr, img, input, link and meta instead insert a
        ' self-closing form, for example "area/>" for "<area>".
        CTRL.AutoListAdd("<area>", "area/>", " ", 2)
        CTRL.AutoListAdd("<b>", "b></b>", " ", 2)
        CTRL.AutoListAdd("<base>", "base/>", " ", 2)
        CTRL.AutoListAdd("<basefont>", "basefont/>", " ", 2)
        CTRL.AutoListAdd("<bdo>", "bdo></bdo>", " ", 2)
        CTRL.AutoListAdd("<bgsound>", "bgsound/>", " ", 2)
        CTRL.AutoListAdd("<big>", "big></big>", " ", 2)
        CTRL.AutoListAdd("<blockquote>", "blockquote></blockquote>", " ", 2)
        CTRL.AutoListAdd("<body>", "body></body>", " ", 2)
        CTRL.AutoListAdd("<br>", "br/>", " ", 2)
        CTRL.AutoListAdd("<button>", "button></button>", " ", 2)
        CTRL.AutoListAdd("<caption>", "caption></caption>", " ", 2)
        CTRL.AutoListAdd("<center>", "center></center>", " ", 2)
        CTRL.AutoListAdd("<cite>", "cite></cite>", " ", 2)
        CTRL.AutoListAdd("<code>", "code></code>", " ", 2)
        CTRL.AutoListAdd("<col>", "col/>", " ", 2)
        CTRL.AutoListAdd("<colgroup>", "colgroup></colgroup>", " ", 2)
        CTRL.AutoListAdd("<dd>", "dd></dd>", " ", 2)
        CTRL.AutoListAdd("<del>", "del></del>", " ", 2)
        CTRL.AutoListAdd("<dfn>", "dfn></dfn>", " ", 2)
        CTRL.AutoListAdd("<div>", "div></div>", " ", 2)
        CTRL.AutoListAdd("<dl>", "dl></dl>", " ", 2)
        CTRL.AutoListAdd("<dt>", "dt></dt>", " ", 2)
        CTRL.AutoListAdd("<em>", "em></em>", " ", 2)
        CTRL.AutoListAdd("<embed>", "embed></embed>", " ", 2)
        CTRL.AutoListAdd("<fieldset>", "fieldset></fieldset>", " ", 2)
        CTRL.AutoListAdd("<font>", "font></font>", " ", 2)
        CTRL.AutoListAdd("<form>", "form></form>", " ", 2)
        CTRL.AutoListAdd("<frame>", "frame/>", " ", 2)
        CTRL.AutoListAdd("<frameset>", "frameset></frameset>", " ", 2)
        ' Headings are listed as one entry per level, h1 through h6, each with its own closing
        ' tag.
        CTRL.AutoListAdd("<h1>", "h1></h1>", " ", 2)
        CTRL.AutoListAdd("<h2>", "h2></h2>", " ", 2)
        CTRL.AutoListAdd("<h3>", "h3></h3>", " ", 2)
        CTRL.AutoListAdd("<h4>", "h4></h4>", " ", 2)
        CTRL.AutoListAdd("<h5>", "h5></h5>", " ", 2)
        CTRL.AutoListAdd("<h6>", "h6></h6>", " ", 2)
        CTRL.AutoListAdd("<head>", "head></head>", " ", 2)
        CTRL.AutoListAdd("<hr>", "hr/>", " ", 2)
        CTRL.AutoListAdd("<html>", "html></html>", " ", 2)
        CTRL.AutoListAdd("<i>", "i></i>", " ", 2)
        CTRL.AutoListAdd("<iframe>", "iframe></iframe>", " ", 2)
        CTRL.AutoListAdd("<img>", "img/>", " ", 2)
        CTRL.AutoListAdd("<input>", "input/>", " ", 2)
        CTRL.AutoListAdd("<ins>", "ins></ins>", " ", 2)
        CTRL.AutoListAdd("<kbd>", "kbd></kbd>", " ", 2)
        CTRL.AutoListAdd("<label>", "label></label>", " ", 2)
        CTRL.AutoListAdd("<legend>", "legend></legend>", " ", 2)
        CTRL.AutoListAdd("<li>", "li></li>", " ", 2)
        CTRL.AutoListAdd("<link>", "link/>", " ", 2)
        CTRL.AutoListAdd("<map>", "map></map>", " ", 2)
        CTRL.AutoListAdd("<marquee>", "marquee></marquee>", " ", 2)
        CTRL.AutoListAdd("<meta>", "meta/>", " ", 2)
        CTRL.AutoListAdd("<noframes>", "noframes></noframes>", " ", 2)
        CTRL.AutoListAdd("<noscript>", "noscript></noscript>", " ", 2)
        CTRL.AutoListAdd("<object>", "object></object>", " ", 2)
        CTRL.AutoListAdd("<ol>", "ol></ol>", " ", 2)
        CTRL.AutoListAdd("<optgroup>", "optgroup></optgroup>", " ", 2)
        CTRL.AutoListAdd("<option>", "option></option>", " ", 2)
        CTRL.AutoListAdd("<p>", "p></p>", " ", 2)
        CTRL.AutoListAdd("<param>", "param/>", " ", 2)
        CTRL.AutoListAdd("<pre>", "pre></pre>", " ", 2)
        CTRL.AutoListAdd("<q>", "q></q>", " ", 2)
        CTRL.AutoListAdd("<samp>", "samp></samp>", " ", 2)
        CTRL.AutoListAdd("<script>", "script></script>", " ", 2)
        CTRL.AutoListAdd("<select>", "select></select>", " ", 2)
        CTRL.AutoListAdd("<small>", "small></small>", " ", 2)
        CTRL.AutoListAdd("<span>", "span></span>", " ", 2)
        CTRL.AutoListAdd("<strong>", "strong></strong>", " ", 2)
        CTRL.AutoListAdd("<style>", "style></style>", " ", 2)
        CTRL.AutoListAdd("<sub>", "sub></sub>", " ", 2)
        CTRL.AutoListAdd("<sup>", "sup></sup>", " ", 2)
        CTRL.AutoListAdd("<table>", "table></table>", " ", 2)
        CTRL.AutoListAdd("<tbody>", "tbody></tbody>", " ", 2)
        CTRL.AutoListAdd("<td>", "td></td>", " ", 2)
        CTRL.AutoListAdd("<textarea>", "textarea></textarea>", " ", 2)
        CTRL.AutoListAdd("<tfoot>", "tfoot></tfoot>", " ", 2)
        CTRL.AutoListAdd("<th>", "th></th>", " ", 2)
        CTRL.AutoListAdd("<thead>", "thead></thead>", " ", 2)
        CTRL.AutoListAdd("<title>", "title></title>", " ", 2)
        CTRL.AutoListAdd("<tr>", "tr></tr>", " ", 2)
        CTRL.AutoListAdd("<tt>", "tt></tt>", " ", 2)
        CTRL.AutoListAdd("<ul>", "ul></ul>", " ", 2)
        ' Entries are added in alphabetical order of tag name, and the list ends at var, so any
        ' tag not named in this routine gets no entry.
        CTRL.AutoListAdd("<var>", "var></var>", " ", 2)
    End Sub

    ''' <summary>
    ''' Fills CTRL's list as Creer_Intellisense_Balise does, with the attribute names that
    ''' Nom_Attribut_Existant gives for the tag name balise; each entry inserts its name.
    ''' </summary>
    Public Shared Sub Creer_Intellisense_Attribut(ByVal CTRL As Object, ByVal balise As String)
        ' The attribute list depends only on balise. The loop adds whatever names
        ' Nom_Attribut_Existant returns, in that order, and adds nothing when the collection is
        ' empty.
        For Each Attribut As String In Nom_Attribut_Existant(balise)
            ' Unlike the tag entries, the label and the inserted text are the same string, so
            ' choosing an attribute inserts its name unchanged. The trailing " " and 2 match those
            ' used for tags.
            CTRL.AutoListAdd(Attribut, Attribut, " ", 2)
        Next
    End Sub

End Class
