Partial Public Class HTML_PHP_Intellisense

    ''' <summary>
    ''' Looks up the attribute names the code-completion list offers for one HTML tag name. The
    ''' function is Shared and keeps no state, so each call depends only on its argument. Names come
    ''' back in the order they are assigned in the matching branch. Nothing here sorts the list or
    ''' removes duplicates. A tag that matches no branch gets a zero-length array, never Nothing.
    ''' </summary>
    Shared Function Nom_Attribut_Existant(ByVal balise As String) As String()
        ' An upper bound of -1 makes a zero-length array. Callers can read Length or loop over the
        ' result of an unknown tag without a null check. This array is used only by the final
        ' Return.
        Dim tbl_string_vide(-1) As String
        ' Also starts with zero length. Every matching branch replaces it through ReDim before
        ' writing to it, and nothing reads it before then.
        Dim tbl_string_return(-1) As String


        ' String "=" is case-sensitive under the default Option Compare Binary, so "A" or "IMG"
        ' match nothing and get the empty list. The argument is not trimmed or stripped, so " a",
        ' "a " or "<a" also miss. In Visual Basic, Nothing compares equal to an empty string, so a
        ' Nothing argument matches no tag and reaches the empty result instead of throwing.
        ' Branches are tested top to bottom and the first match returns, so a tag listed twice
        ' would only ever reach its first branch. A lookup can cost one comparison per listed tag,
        ' about seventy in all.
        If balise = "a" Then
            ' ReDim takes the upper bound, not the count: 26 gives 27 slots, indexes 0 to 26. For
            ' "a" that is 11 tag-specific names plus the 16 shared ones. The bound has to equal
            ' the last index assigned below it. If it is larger, the extra slots stay Nothing and
            ' go out to the caller. If it is smaller, the first assignment past it throws
            ' IndexOutOfRangeException, and only when that tag is looked up. Adding a name in the
            ' middle means renumbering every later index and raising the bound by one. A skipped
            ' index leaves a Nothing hole. Without Preserve, ReDim allocates a new array on every
            ' call, so a caller that edits the result does not change what later calls return.
            ReDim tbl_string_return(26)
            ' Creer_Intellisense_Attribut walks this array with For Each, which reads a String
            ' array from index 0 up to its upper bound. Index 0 therefore becomes the first
            ' AutoListAdd call, and each later index follows in turn. For "a" the loop makes 27
            ' calls, starting with accesskey and ending with onmouseup, so the order of these
            ' assignments is the order the entries are added.
            tbl_string_return(0) = "accesskey"
            tbl_string_return(1) = "charset"
            tbl_string_return(2) = "href"
            tbl_string_return(3) = "hreflang"
            ' rel and rev sit side by side at indexes 4 and 5. charset, href, hreflang, rel and
            ' rev appear again as separate literals in the link branch. Changing a name here does
            ' not change link, and the reverse also holds.
            tbl_string_return(4) = "rel"
            tbl_string_return(5) = "rev"
            tbl_string_return(6) = "tabindex"
            tbl_string_return(7) = "target"
            tbl_string_return(8) = "type"
            ' onblur and onfocus come after the tag-specific names and before the shared block, as
            ' they do in area, link and textarea. button puts them at indexes 1 and 2, and select
            ' mixes them in among its own names. A given event name therefore has no fixed index
            ' across tags.
            tbl_string_return(9) = "onblur"
            tbl_string_return(10) = "onfocus"
            ' From here to index 26 is the 16-name block most branches end with: six core
            ' attributes (class, dir, id, title, xml:lang, xmlns), then ten mouse and keyboard
            ' events. Each branch carries its own copy, so editing the block in one branch leaves
            ' all the others unchanged.
            tbl_string_return(11) = "class"
            ' dir is at index 12 here but at index 1 in the branches that hold only the shared
            ' block. The 11 names ahead of it shift the whole block up by 11, so code that picked
            ' an attribute by position would get a different name for each tag.
            tbl_string_return(12) = "dir"
            tbl_string_return(13) = "id"
            tbl_string_return(14) = "title"
            tbl_string_return(15) = "xml:lang"
            tbl_string_return(16) = "xmlns"
            ' Under ordinal comparison, the six core names are in alphabetical order, with
            ' xml:lang before xmlns because ":" sorts before "n". The ten event names are also
            ' alphabetical, with onmouseout before onmouseover before onmouseup. The list as a
            ' whole is not ordered, though: onclick follows xmlns, and the tag-specific names
            ' ahead of the block are in no fixed order.
            tbl_string_return(17) = "onclick"
            tbl_string_return(18) = "ondblclick"
            tbl_string_return(19) = "onkeydown"
            tbl_string_return(20) = "onkeypress"
            tbl_string_return(21) = "onkeyup"
            tbl_string_return(22) = "onmousedown"
            tbl_string_return(23) = "onmousemove"
            tbl_string_return(24) = "onmouseout"
            tbl_string_return(25) = "onmouseover"
            ' The last assignment uses index 26, which equals the ReDim bound. All 27 slots hold a
            ' name, so no Nothing slot goes out to the caller.
            tbl_string_return(26) = "onmouseup"

            ' Every matching branch ends in Return. No branch falls through into the next ElseIf
            ' or into the empty result.
            Return tbl_string_return

        ElseIf balise = "abbr" Then
            ' Only the shared block: 16 names, upper bound 15. Many branches below (acronym,
            ' address, b, big, body, caption, cite, code, dd, del, dfn, div, dl, dt, em, fieldset,
            ' h1 to h6, hr, i, kbd, li, map, noscript, ol, p, pre, q, samp, small, span, strong,
            ' sub, sup, tt, ul, var) hold this same list as separate copies.
            ReDim tbl_string_return(15)
            ' For abbr the shared block starts at index 0, so class is the first name offered.
            ' Length is 16, and Creer_Intellisense_Attribut makes exactly 16 AutoListAdd calls for
            ' this tag.
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            ' In each branch that ends with the full shared block, onmouseup is the last
            ' assignment, and its index equals the ReDim bound: 15 here, 26 for a, 30 for input.
            ' Checking that the last index matches the bound is a quick way to confirm a branch's
            ' count after an edit.
            tbl_string_return(15) = "onmouseup"

            ' The array returned is the one this call's ReDim just created. Two calls with "abbr"
            ' give two separate arrays with equal contents, not the same array twice.
            Return tbl_string_return

        ElseIf balise = "acronym" Then
            ' "acronym" is tested only after "a" and "abbr" have failed. "=" compares whole
            ' strings, so "a" being a prefix of "acronym" does not make the first branch match,
            ' and "acronym" reaches this branch.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return
        ElseIf balise = "address" Then

            ' The blank line under this ElseIf has no effect on the result. Indexes 0 to 15 are
            ' written with no gap, so an "address" lookup returns 16 names and never a Nothing
            ' slot.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "area" Then

            ' 9 tag-specific names, the last two being onblur and onfocus, plus the 16 shared ones
            ' gives 25 entries, upper bound 24.
            ReDim tbl_string_return(24)
            ' area begins with accesskey, like a, but coords comes before alt, so the tag-specific
            ' part is not alphabetical and the caller gets the names in this written order.
            ' Compared with a, area drops charset, hreflang's neighbours rel and rev, tabindex,
            ' target and type, and adds coords, alt, nohref and shape.
            tbl_string_return(0) = "accesskey"
            tbl_string_return(1) = "coords"
            tbl_string_return(2) = "alt"
            tbl_string_return(3) = "href"
            tbl_string_return(4) = "hreflang"
            tbl_string_return(5) = "nohref"
            tbl_string_return(6) = "shape"
            tbl_string_return(7) = "onblur"
            tbl_string_return(8) = "onfocus"
            ' The shared block starts at index 9 here, two positions earlier than in a. area has 9
            ' names ahead of the block against 11 in a, which is why the bound is 24 rather than
            ' 26.
            tbl_string_return(9) = "class"
            tbl_string_return(10) = "dir"
            tbl_string_return(11) = "id"
            tbl_string_return(12) = "title"
            tbl_string_return(13) = "xml:lang"
            tbl_string_return(14) = "xmlns"
            tbl_string_return(15) = "onclick"
            tbl_string_return(16) = "ondblclick"
            tbl_string_return(17) = "onkeydown"
            tbl_string_return(18) = "onkeypress"
            tbl_string_return(19) = "onkeyup"
            tbl_string_return(20) = "onmousedown"
            tbl_string_return(21) = "onmousemove"
            tbl_string_return(22) = "onmouseout"
            tbl_string_return(23) = "onmouseover"
            tbl_string_return(24) = "onmouseup"

            Return tbl_string_return


        ElseIf balise = "b" Then

            ' "b" is a one-letter tag like "a", "i", "p" and "q", and each is matched by exact
            ' equality. "b" does not match "base", "bdo", "big", "blockquote", "body", "br" or
            ' "button", and none of those longer names reaches this branch.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "base" Then

            ' Two names only. This tag gets none of the core attributes except xmlns and none of
            ' the events.
            ReDim tbl_string_return(1)
            ' With two entries, Creer_Intellisense_Attribut makes two AutoListAdd calls for base:
            ' href first, then xmlns.
            tbl_string_return(0) = "href"
            tbl_string_return(1) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "bdo" Then

            ' The six core attributes without the ten events: 6 entries, upper bound 5.
            ReDim tbl_string_return(5)
            ' bdo keeps the first six names of the shared block in the same order, so its indexes
            ' 0 to 5 hold the same names as indexes 0 to 5 of abbr. It stops before onclick, which
            ' is why the bound is 5.
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "bgsound" Then
            ' Six names, with id the only one that also appears in the shared block. None of the
            ' events are offered.
            ReDim tbl_string_return(5)
            ' id is at index 0 here, not at index 2 as in the core set, so this list does not
            ' follow the core ordering. loop also appears in the marquee branch and src in several
            ' others, each as its own literal at its own index.
            tbl_string_return(0) = "id"
            tbl_string_return(1) = "loop"
            tbl_string_return(2) = "volume"
            tbl_string_return(3) = "src"
            tbl_string_return(4) = "balance"
            tbl_string_return(5) = "disabled"
            Return tbl_string_return

        ElseIf balise = "big" Then

            ' big and small, tested far apart in the chain, return identical 16-name lists from
            ' separate arrays. Neither branch refers to the other, so they stay equal only if both
            ' are edited the same way.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "blockquote" Then

            ' cite plus the six core attributes, with no events: 7 entries, upper bound 6.
            ReDim tbl_string_return(6)
            ' cite at index 0 is the first entry offered for this tag and pushes class to index 1.
            ' The separate cite branch further down is matched when "cite" is passed as balise and
            ' returns the 16 shared names. The same string is a returned attribute here and a tag
            ' name there, and the function never links the two.
            tbl_string_return(0) = "cite"
            tbl_string_return(1) = "class"
            tbl_string_return(2) = "dir"
            tbl_string_return(3) = "id"
            tbl_string_return(4) = "title"
            tbl_string_return(5) = "xml:lang"
            tbl_string_return(6) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "body" Then

            ' body receives all 16 shared names, while head and html, tested later, get four and
            ' three. Lists for structural tags follow no common pattern, so each branch has to be
            ' read on its own when it is edited.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "br" Then

            ' Five entries. dir is not among them, unlike the six-name core set.
            ReDim tbl_string_return(4)
            ' Because dir is absent, every later name moves up one place compared with the core
            ' set. title is at index 2 here against 3 there, xml:lang at 3 against 4, and xmlns at
            ' 4 against 5.
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "id"
            tbl_string_return(2) = "title"
            tbl_string_return(3) = "xml:lang"
            tbl_string_return(4) = "xmlns"
            Return tbl_string_return

        ElseIf balise = "button" Then

            ' 6 tag-specific names plus the 16 shared ones gives 22 entries, upper bound 21.
            ReDim tbl_string_return(21)
            ' value comes first and the two focus events follow at indexes 1 and 2, so here they
            ' precede accesskey, disabled and type. This differs from a, area, link and textarea,
            ' where the focus events close the tag-specific part.
            tbl_string_return(0) = "value"
            tbl_string_return(1) = "onblur"
            tbl_string_return(2) = "onfocus"
            tbl_string_return(3) = "accesskey"
            tbl_string_return(4) = "disabled"
            tbl_string_return(5) = "type"
            ' The shared block begins at index 6, after six button-specific names, and its 16
            ' names take every index from 6 through 21. That is why the ReDim bound is 21.
            tbl_string_return(6) = "class"
            tbl_string_return(7) = "dir"
            tbl_string_return(8) = "id"
            tbl_string_return(9) = "title"
            tbl_string_return(10) = "xml:lang"
            tbl_string_return(11) = "xmlns"
            tbl_string_return(12) = "onclick"
            tbl_string_return(13) = "ondblclick"
            tbl_string_return(14) = "onkeydown"
            tbl_string_return(15) = "onkeypress"
            tbl_string_return(16) = "onkeyup"
            tbl_string_return(17) = "onmousedown"
            tbl_string_return(18) = "onmousemove"
            tbl_string_return(19) = "onmouseout"
            tbl_string_return(20) = "onmouseover"
            tbl_string_return(21) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "caption" Then

            ' caption sits between button and cite in the chain. Each ElseIf compares against its
            ' own literal, so moving this branch elsewhere would not change any result as long as
            ' no other branch also tests "caption".
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "cite" Then

            ' This branch matches only when balise itself is "cite". The "cite" entries written
            ' inside the blockquote and ins branches are returned values and play no part in
            ' choosing a branch.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "code" Then

            ' code returns the same 16 names as the other shared-only branches. Its Return sits
            ' directly after the last assignment with no blank line, which has no effect on the
            ' result.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "col" Then

            ' 6 tag-specific names plus the 16 shared ones gives 22 entries, upper bound 21. The
            ' colgroup branch holds an identical copy.
            ReDim tbl_string_return(21)
            ' span at index 0 is the first name offered for col, and valign and width follow.
            ' align, char and charoff come after width, so align is not next to valign as it is in
            ' tbody. span is also a tag name with its own branch, but as a returned value it is
            ' just a string and is not looked up again.
            tbl_string_return(0) = "span"
            tbl_string_return(1) = "valign"
            tbl_string_return(2) = "width"
            tbl_string_return(3) = "align"
            tbl_string_return(4) = "char"
            tbl_string_return(5) = "charoff"
            ' In col the shared block runs from index 6 to 21, exactly as in colgroup, so the two
            ' arrays compare equal element by element. A caller cannot tell from the result which
            ' of the two tags was asked for.
            tbl_string_return(6) = "class"
            tbl_string_return(7) = "dir"
            tbl_string_return(8) = "id"
            tbl_string_return(9) = "title"
            tbl_string_return(10) = "xml:lang"
            tbl_string_return(11) = "xmlns"
            tbl_string_return(12) = "onclick"
            tbl_string_return(13) = "ondblclick"
            tbl_string_return(14) = "onkeydown"
            tbl_string_return(15) = "onkeypress"
            tbl_string_return(16) = "onkeyup"
            tbl_string_return(17) = "onmousedown"
            tbl_string_return(18) = "onmousemove"
            tbl_string_return(19) = "onmouseout"
            tbl_string_return(20) = "onmouseover"
            tbl_string_return(21) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "colgroup" Then

            ' Same 22 names as col in its own array, so a change to one list does not reach the
            ' other.
            ReDim tbl_string_return(21)
            ' "colgroup" is tested only after "col" has failed. With whole-string "=", "col" does
            ' not match "colgroup", so both branches can be reached and neither hides the other.
            tbl_string_return(0) = "span"
            tbl_string_return(1) = "valign"
            tbl_string_return(2) = "width"
            tbl_string_return(3) = "align"
            tbl_string_return(4) = "char"
            tbl_string_return(5) = "charoff"
            tbl_string_return(6) = "class"
            tbl_string_return(7) = "dir"
            tbl_string_return(8) = "id"
            tbl_string_return(9) = "title"
            tbl_string_return(10) = "xml:lang"
            tbl_string_return(11) = "xmlns"
            tbl_string_return(12) = "onclick"
            tbl_string_return(13) = "ondblclick"
            tbl_string_return(14) = "onkeydown"
            tbl_string_return(15) = "onkeypress"
            tbl_string_return(16) = "onkeyup"
            tbl_string_return(17) = "onmousedown"
            tbl_string_return(18) = "onmousemove"
            tbl_string_return(19) = "onmouseout"
            tbl_string_return(20) = "onmouseover"
            tbl_string_return(21) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "dd" Then

            ' dd, dl and dt each return the shared 16 names from their own branch. Any argument
            ' can match at most one of the three, since each is compared as a whole two-letter
            ' string.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "del" Then
            ' del returns only the 16 shared names, while ins, tested later, puts datetime and
            ' cite ahead of them. A del lookup gives 16 entries and an ins lookup gives 18, with
            ' class at index 0 for del and index 2 for ins.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "dfn" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "div" Then

            ' div returns the same 16 names as span, from an unrelated branch further down. The
            ' two stay equal only if both copies are edited the same way.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "dl" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "dt" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "em" Then

            ' em is one of the two-letter tag names matched exactly, along with dd, dl, dt, h1 to
            ' h6, hr, li, ol, td, th, tr, tt and ul. A one-letter or three-letter argument never
            ' matches any of them.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "fieldset" Then

            ' fieldset returns only the shared block, while legend, tested later, adds accesskey
            ' at index 0 and so returns 17 entries against 16 here.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "form" Then

            ' 5 tag-specific names plus the 16 shared ones gives 21 entries, upper bound 20.
            ReDim tbl_string_return(20)
            ' onsubmit at index 1 splits form's own names, with accept-charset before it and
            ' action, enctype and method after. accept-charset holds a hyphen and xml:lang a
            ' colon, and this function returns both strings unchanged.
            tbl_string_return(0) = "accept-charset"
            tbl_string_return(1) = "onsubmit"
            tbl_string_return(2) = "action"
            tbl_string_return(3) = "enctype"
            tbl_string_return(4) = "method"
            ' In form the shared block starts at index 5, after five form-specific names, and ends
            ' at 20, matching the bound given to ReDim.
            tbl_string_return(5) = "class"
            tbl_string_return(6) = "dir"
            tbl_string_return(7) = "id"
            tbl_string_return(8) = "title"
            tbl_string_return(9) = "xml:lang"
            tbl_string_return(10) = "xmlns"
            tbl_string_return(11) = "onclick"
            tbl_string_return(12) = "ondblclick"
            tbl_string_return(13) = "onkeydown"
            tbl_string_return(14) = "onkeypress"
            tbl_string_return(15) = "onkeyup"
            tbl_string_return(16) = "onmousedown"
            tbl_string_return(17) = "onmousemove"
            tbl_string_return(18) = "onmouseout"
            tbl_string_return(19) = "onmouseover"
            tbl_string_return(20) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "h1" Then

            ' h1 through h6 each hold their own copy of the 16 shared names, upper bound 15.
            ReDim tbl_string_return(15)
            ' h1 to h6 are six separate exact strings tested one after another. "h", "h7" or "h01"
            ' match none of them and get the empty array.
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "h2" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "h3" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "h4" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "h5" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "h6" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "head" Then

            ' Four names: dir, xml:lang and xmlns from the core set, plus profile. class, id,
            ' title and the events are not offered.
            ReDim tbl_string_return(3)
            ' profile sits at index 1, between dir and xml:lang, so the core names in this list
            ' are not contiguous. The four entries give four AutoListAdd calls, in the order dir,
            ' profile, xml:lang, xmlns.
            tbl_string_return(0) = "dir"
            tbl_string_return(1) = "profile"
            tbl_string_return(2) = "xml:lang"
            tbl_string_return(3) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "hr" Then

            ' hr returns the full 16-name list, while br returns only five names. In
            ' Creer_Intellisense_Balise both tags insert a self-closing form ("hr/>" and "br/>"),
            ' but here they are handled by unrelated branches with different lists.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "html" Then
            ' Three names, all from the core set. No class, id, title or events.
            ReDim tbl_string_return(2)
            ' The three names are the ones at indexes 1, 4 and 5 of the core set, closed up with
            ' no gaps. dir moves from 1 to 0, xml:lang from 4 to 1 and xmlns from 5 to 2.
            tbl_string_return(0) = "dir"
            tbl_string_return(1) = "xml:lang"
            tbl_string_return(2) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "i" Then

            ' "i" is tested before "iframe", "img", "input" and "ins". Because the comparison
            ' covers the whole string, this one-letter branch never catches any of those longer
            ' names.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "iframe" Then

            ' Nine tag-specific names and none of the shared block. Typing inside this tag offers
            ' neither class nor id.
            ReDim tbl_string_return(8)
            ' name is at index 0, and height and width sit together at 3 and 4, much as they do in
            ' img at 2 and 3. With 9 entries and bound 8, Creer_Intellisense_Attribut makes 9
            ' AutoListAdd calls for iframe.
            tbl_string_return(0) = "name"
            tbl_string_return(1) = "align"
            tbl_string_return(2) = "scrolling"
            tbl_string_return(3) = "height"
            tbl_string_return(4) = "width"
            tbl_string_return(5) = "src"
            tbl_string_return(6) = "frameborder"
            tbl_string_return(7) = "marginheight"
            tbl_string_return(8) = "marginwidth"

            Return tbl_string_return

        ElseIf balise = "img" Then

            ' 8 tag-specific names plus the 16 shared ones gives 24 entries, upper bound 23.
            ReDim tbl_string_return(23)
            ' src is at index 5 here. It also appears in bgsound, iframe, input and script, at
            ' indexes 3, 5, 9 and 3. Each copy is its own literal, so there is no shared table to
            ' change.
            tbl_string_return(0) = "align"
            tbl_string_return(1) = "alt"
            tbl_string_return(2) = "height"
            tbl_string_return(3) = "width"
            tbl_string_return(4) = "ismap"
            tbl_string_return(5) = "src"
            tbl_string_return(6) = "longdesc"
            tbl_string_return(7) = "usemap"
            ' class starts at index 8, after the eight img-specific names, and onmouseup ends the
            ' list at 23. That is why the bound is 23 and Length is 24.
            tbl_string_return(8) = "class"
            tbl_string_return(9) = "dir"
            tbl_string_return(10) = "id"
            tbl_string_return(11) = "title"
            tbl_string_return(12) = "xml:lang"
            tbl_string_return(13) = "xmlns"
            tbl_string_return(14) = "onclick"
            tbl_string_return(15) = "ondblclick"
            tbl_string_return(16) = "onkeydown"
            tbl_string_return(17) = "onkeypress"
            tbl_string_return(18) = "onkeyup"
            tbl_string_return(19) = "onmousedown"
            tbl_string_return(20) = "onmousemove"
            tbl_string_return(21) = "onmouseout"
            tbl_string_return(22) = "onmouseover"
            tbl_string_return(23) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "input" Then

            ' 12 tag-specific names, then onblur, onchange and onfocus, then the 16 shared ones:
            ' 31 entries, upper bound 30. This is the longest list in the function. The blank
            ' lines inside the block do not break the numbering, and indexes run on without a gap.
            ReDim tbl_string_return(30)
            ' The twelve input-specific names run in alphabetical order from accept at index 0 to
            ' value at index 11. This differs from area, col or table, whose own names are in no
            ' fixed order.
            tbl_string_return(0) = "accept"
            tbl_string_return(1) = "accesskey"
            tbl_string_return(2) = "alt"
            tbl_string_return(3) = "checked"
            tbl_string_return(4) = "disabled"
            tbl_string_return(5) = "maxlength"
            tbl_string_return(6) = "name"
            tbl_string_return(7) = "readonly"
            tbl_string_return(8) = "size"
            tbl_string_return(9) = "src"
            tbl_string_return(10) = "usemap"
            tbl_string_return(11) = "value"

            ' onchange sits between onblur and onfocus, and select keeps the same three in the
            ' same order. In both branches these event names are alphabetical among themselves.
            tbl_string_return(12) = "onblur"
            tbl_string_return(13) = "onchange"
            tbl_string_return(14) = "onfocus"
            ' With 15 names ahead of it, the shared block in input starts at index 15. That is the
            ' latest start of any branch here; a and object start at 11, and link, marquee and td
            ' at 10.
            tbl_string_return(15) = "class"
            tbl_string_return(16) = "dir"
            tbl_string_return(17) = "id"
            tbl_string_return(18) = "title"
            tbl_string_return(19) = "xml:lang"


            tbl_string_return(20) = "xmlns"
            tbl_string_return(21) = "onclick"
            tbl_string_return(22) = "ondblclick"
            tbl_string_return(23) = "onkeydown"
            tbl_string_return(24) = "onkeypress"
            tbl_string_return(25) = "onkeyup"
            tbl_string_return(26) = "onmousedown"
            tbl_string_return(27) = "onmousemove"
            tbl_string_return(28) = "onmouseout"
            tbl_string_return(29) = "onmouseover"
            tbl_string_return(30) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "ins" Then

            ' datetime and cite plus the 16 shared names gives 18 entries, upper bound 17.
            ReDim tbl_string_return(17)
            ' datetime comes before cite, so this pair is not alphabetical. class follows at index
            ' 2, and the shared block then fills indexes 2 to 17.
            tbl_string_return(0) = "datetime"
            tbl_string_return(1) = "cite"
            tbl_string_return(2) = "class"
            tbl_string_return(3) = "dir"
            tbl_string_return(4) = "id"
            tbl_string_return(5) = "title"
            tbl_string_return(6) = "xml:lang"
            tbl_string_return(7) = "xmlns"
            tbl_string_return(8) = "onclick"
            tbl_string_return(9) = "ondblclick"
            tbl_string_return(10) = "onkeydown"
            tbl_string_return(11) = "onkeypress"
            tbl_string_return(12) = "onkeyup"
            tbl_string_return(13) = "onmousedown"
            tbl_string_return(14) = "onmousemove"
            tbl_string_return(15) = "onmouseout"
            tbl_string_return(16) = "onmouseover"
            tbl_string_return(17) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "kbd" Then

            ' kbd returns the 16 shared names. Adding one name to this branch means raising its
            ' bound from 15 to 16; the other 15-bound branches are unaffected because each has its
            ' own ReDim.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "label" Then

            ' accesskey and for plus the 16 shared names gives 18 entries, upper bound 17.
            ReDim tbl_string_return(17)
            tbl_string_return(0) = "accesskey"
            ' "for" is a Visual Basic keyword, but inside quotes it is only string data and needs
            ' no escaping. It is returned as the entry at index 1.
            tbl_string_return(1) = "for"
            tbl_string_return(2) = "class"
            tbl_string_return(3) = "dir"
            tbl_string_return(4) = "id"
            tbl_string_return(5) = "title"
            tbl_string_return(6) = "xml:lang"
            tbl_string_return(7) = "xmlns"
            tbl_string_return(8) = "onclick"
            tbl_string_return(9) = "ondblclick"
            tbl_string_return(10) = "onkeydown"
            tbl_string_return(11) = "onkeypress"
            tbl_string_return(12) = "onkeyup"
            tbl_string_return(13) = "onmousedown"
            tbl_string_return(14) = "onmousemove"
            tbl_string_return(15) = "onmouseout"
            tbl_string_return(16) = "onmouseover"
            tbl_string_return(17) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "legend" Then

            ' accesskey plus the 16 shared names gives 17 entries, upper bound 16.
            ReDim tbl_string_return(16)
            ' accesskey alone ahead of the shared block shifts every shared name up by one. class
            ' lands at 1 and onmouseup at 16, which equals the bound.
            tbl_string_return(0) = "accesskey"
            tbl_string_return(1) = "class"
            tbl_string_return(2) = "dir"
            tbl_string_return(3) = "id"
            tbl_string_return(4) = "title"
            tbl_string_return(5) = "xml:lang"
            tbl_string_return(6) = "xmlns"
            tbl_string_return(7) = "onclick"
            tbl_string_return(8) = "ondblclick"
            tbl_string_return(9) = "onkeydown"
            tbl_string_return(10) = "onkeypress"
            tbl_string_return(11) = "onkeyup"
            tbl_string_return(12) = "onmousedown"
            tbl_string_return(13) = "onmousemove"
            tbl_string_return(14) = "onmouseout"
            tbl_string_return(15) = "onmouseover"
            tbl_string_return(16) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "li" Then

            ' "li" is tested before "link", and whole-string comparison keeps them apart in both
            ' directions. "li" never matches the link branch, and "link" never stops here.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "link" Then

            ' 8 tag-specific names, onblur and onfocus, then the 16 shared ones: 26 entries, upper
            ' bound 25.
            ReDim tbl_string_return(25)
            ' link's ten names at indexes 0 to 9 are the names at indexes 1 to 10 of the a branch,
            ' in the same order and one index lower because accesskey is absent. From index 10
            ' onward, both lists hold the same shared block, so link has 26 entries against 27 for
            ' a.
            tbl_string_return(0) = "charset"
            tbl_string_return(1) = "href"
            tbl_string_return(2) = "hreflang"
            tbl_string_return(3) = "rel"
            tbl_string_return(4) = "rev"
            tbl_string_return(5) = "tabindex"
            tbl_string_return(6) = "target"
            tbl_string_return(7) = "type"

            tbl_string_return(8) = "onblur"
            tbl_string_return(9) = "onfocus"

            tbl_string_return(10) = "class"
            tbl_string_return(11) = "dir"
            tbl_string_return(12) = "id"
            tbl_string_return(13) = "title"
            tbl_string_return(14) = "xml:lang"
            tbl_string_return(15) = "xmlns"

            tbl_string_return(16) = "onclick"
            tbl_string_return(17) = "ondblclick"
            tbl_string_return(18) = "onkeydown"
            tbl_string_return(19) = "onkeypress"
            tbl_string_return(20) = "onkeyup"
            tbl_string_return(21) = "onmousedown"
            tbl_string_return(22) = "onmousemove"
            tbl_string_return(23) = "onmouseout"
            tbl_string_return(24) = "onmouseover"
            tbl_string_return(25) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "map" Then

            ' map returns the 16 shared names, while area, tested earlier, returns 25. The two
            ' tags get lists of different length from branches that do not refer to each other.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "marquee" Then

            ' 10 tag-specific names plus the 16 shared ones gives 26 entries, upper bound 25.
            ReDim tbl_string_return(25)
            ' Blank lines split marquee's ten names into groups of four, four and two. They do not
            ' affect the indexes, which run 0 to 9 before class at index 10.
            tbl_string_return(0) = "scrolldelay"
            tbl_string_return(1) = "scrollamount"
            tbl_string_return(2) = "vspace"
            tbl_string_return(3) = "behavior"

            tbl_string_return(4) = "align"
            tbl_string_return(5) = "bgcolor"
            tbl_string_return(6) = "direction"
            tbl_string_return(7) = "height"

            tbl_string_return(8) = "width"
            tbl_string_return(9) = "loop"
            tbl_string_return(10) = "class"
            tbl_string_return(11) = "dir"
            tbl_string_return(12) = "id"
            tbl_string_return(13) = "title"
            tbl_string_return(14) = "xml:lang"
            tbl_string_return(15) = "xmlns"
            tbl_string_return(16) = "onclick"
            tbl_string_return(17) = "ondblclick"
            tbl_string_return(18) = "onkeydown"
            tbl_string_return(19) = "onkeypress"
            tbl_string_return(20) = "onkeyup"
            tbl_string_return(21) = "onmousedown"
            tbl_string_return(22) = "onmousemove"
            tbl_string_return(23) = "onmouseout"
            tbl_string_return(24) = "onmouseover"
            tbl_string_return(25) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "meta" Then

            ' Seven names. Three come from the core set (dir, xml:lang, xmlns). No class, id,
            ' title or events.
            ReDim tbl_string_return(6)
            ' http-equiv, content and name come first, then dir, xml:lang and xmlns. scheme comes
            ' last at index 6, after the core names rather than beside the other tag-specific
            ' ones, so it is the final AutoListAdd call for meta.
            tbl_string_return(0) = "http-equiv"
            tbl_string_return(1) = "content"
            tbl_string_return(2) = "name"
            tbl_string_return(3) = "dir"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "scheme"

            Return tbl_string_return

        ElseIf balise = "noscript" Then

            ' "noscript" is tested long before "script". Whole-string comparison keeps "script"
            ' from matching here, and a noscript argument returns before the script branch is ever
            ' tested.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "object" Then

            ' 11 tag-specific names plus the 16 shared ones gives 27 entries, upper bound 26.
            ReDim tbl_string_return(26)
            ' object's eleven names start with archive and end with width at index 10. width and
            ' height appear here as well as in iframe, img, marquee and table, each as a separate
            ' literal.
            tbl_string_return(0) = "archive"
            ' classid at index 1 and class at index 11 are separate entries that both begin with
            ' "class". The array keeps both, and this function treats them as unrelated strings.
            tbl_string_return(1) = "classid"
            tbl_string_return(2) = "codebase"
            tbl_string_return(3) = "codetype"
            tbl_string_return(4) = "data"
            tbl_string_return(5) = "declare"
            tbl_string_return(6) = "height"
            tbl_string_return(7) = "standby"
            tbl_string_return(8) = "tabindex"
            tbl_string_return(9) = "usemap"
            tbl_string_return(10) = "width"

            tbl_string_return(11) = "class"
            tbl_string_return(12) = "dir"
            tbl_string_return(13) = "id"
            tbl_string_return(14) = "title"
            tbl_string_return(15) = "xml:lang"
            tbl_string_return(16) = "xmlns"

            tbl_string_return(17) = "onclick"
            tbl_string_return(18) = "ondblclick"
            tbl_string_return(19) = "onkeydown"
            tbl_string_return(20) = "onkeypress"
            tbl_string_return(21) = "onkeyup"
            tbl_string_return(22) = "onmousedown"
            tbl_string_return(23) = "onmousemove"
            tbl_string_return(24) = "onmouseout"
            tbl_string_return(25) = "onmouseover"
            tbl_string_return(26) = "onmouseup"


            Return tbl_string_return

        ElseIf balise = "ol" Then

            ' ol and ul return identical 16-name lists from branches that sit far apart in the
            ' chain. Neither refers to the other.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "optgroup" Then

            ' disabled and label plus the 16 shared names gives 18 entries, upper bound 17.
            ReDim tbl_string_return(17)
            ' disabled and label at indexes 0 and 1 are also the first two entries of option.
            ' option then adds value and selected, giving it 20 entries against 18 here.
            tbl_string_return(0) = "disabled"
            tbl_string_return(1) = "label"
            tbl_string_return(2) = "class"
            tbl_string_return(3) = "dir"
            tbl_string_return(4) = "id"
            tbl_string_return(5) = "title"
            tbl_string_return(6) = "xml:lang"
            tbl_string_return(7) = "xmlns"

            tbl_string_return(8) = "onclick"
            tbl_string_return(9) = "ondblclick"
            tbl_string_return(10) = "onkeydown"
            tbl_string_return(11) = "onkeypress"
            tbl_string_return(12) = "onkeyup"
            tbl_string_return(13) = "onmousedown"
            tbl_string_return(14) = "onmousemove"
            tbl_string_return(15) = "onmouseout"
            tbl_string_return(16) = "onmouseover"
            tbl_string_return(17) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "option" Then

            ' 4 tag-specific names plus the 16 shared ones gives 20 entries, upper bound 19.
            ReDim tbl_string_return(19)
            ' "option" is tested after "optgroup". Neither string equals the other under "=", so
            ' the order of these two branches does not affect any result.
            tbl_string_return(0) = "disabled"
            tbl_string_return(1) = "label"
            tbl_string_return(2) = "value"
            tbl_string_return(3) = "selected"
            tbl_string_return(4) = "class"
            tbl_string_return(5) = "dir"
            tbl_string_return(6) = "id"
            tbl_string_return(7) = "title"
            tbl_string_return(8) = "xml:lang"
            tbl_string_return(9) = "xmlns"

            tbl_string_return(10) = "onclick"
            tbl_string_return(11) = "ondblclick"
            tbl_string_return(12) = "onkeydown"
            tbl_string_return(13) = "onkeypress"
            tbl_string_return(14) = "onkeyup"
            tbl_string_return(15) = "onmousedown"
            tbl_string_return(16) = "onmousemove"
            tbl_string_return(17) = "onmouseout"
            tbl_string_return(18) = "onmouseover"
            tbl_string_return(19) = "onmouseup"
            Return tbl_string_return

        ElseIf balise = "p" Then

            ' "p" is tested before "pre" and "param". Like the other one-letter tags, it matches
            ' only the exact string "p".
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "pre" Then

            ' pre is tested before param, although Creer_Intellisense_Balise lists param before
            ' pre. Each tag name matches at most one branch, so this order has no effect on what
            ' either lookup returns.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "param" Then

            ' Eight names, mixing id, title, xml:lang and xmlns with this tag's own. class, dir
            ' and the events are not included.
            ReDim tbl_string_return(7)
            ' id is at index 2, and title comes at index 6, after xml:lang and xmlns. The core
            ' names keep neither their core order nor contiguous positions here, and valuetype is
            ' last at index 7.
            tbl_string_return(0) = "name"
            tbl_string_return(1) = "type"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "value"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "title"
            tbl_string_return(7) = "valuetype"
            Return tbl_string_return
        ElseIf balise = "q" Then

            ' q returns the 16 shared names. Like every one-letter tag, it is reached only when
            ' balise is exactly "q".
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "samp" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "script" Then

            ' Six names, with xmlns the only one shared with other tags.
            ReDim tbl_string_return(5)
            ' language comes first, and xmlns closes the list at index 5. With six entries this
            ' tag offers no event names, so onclick and the other shared events never appear for
            ' script.
            tbl_string_return(0) = "language"
            tbl_string_return(1) = "charset"
            tbl_string_return(2) = "defer"
            tbl_string_return(3) = "src"
            tbl_string_return(4) = "type"
            tbl_string_return(5) = "xmlns"

            Return tbl_string_return

        ElseIf balise = "select" Then

            ' 9 tag-specific names plus the 16 shared ones gives 25 entries, upper bound 24.
            ReDim tbl_string_return(24)
            ' multiple and tabindex come first, then four event names at indexes 2 to 5, then
            ' disabled, name and size. The shared block therefore begins at index 9.
            tbl_string_return(0) = "multiple"
            tbl_string_return(1) = "tabindex"
            tbl_string_return(2) = "onblur"
            tbl_string_return(3) = "onchange"
            tbl_string_return(4) = "onfocus"
            ' onselect is written only in this branch, so it is offered for select and for no
            ' other tag.
            tbl_string_return(5) = "onselect"
            tbl_string_return(6) = "disabled"
            tbl_string_return(7) = "name"
            tbl_string_return(8) = "size"

            tbl_string_return(9) = "class"
            tbl_string_return(10) = "dir"
            tbl_string_return(11) = "id"
            tbl_string_return(12) = "title"
            tbl_string_return(13) = "xml:lang"
            tbl_string_return(14) = "xmlns"
            tbl_string_return(15) = "onclick"
            tbl_string_return(16) = "ondblclick"
            tbl_string_return(17) = "onkeydown"
            tbl_string_return(18) = "onkeypress"
            tbl_string_return(19) = "onkeyup"
            tbl_string_return(20) = "onmousedown"
            tbl_string_return(21) = "onmousemove"
            tbl_string_return(22) = "onmouseout"
            tbl_string_return(23) = "onmouseover"
            tbl_string_return(24) = "onmouseup"
            Return tbl_string_return
        ElseIf balise = "small" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "span" Then

            ' This branch matches when "span" is passed as balise. The "span" returned by col and
            ' colgroup is an attribute name and is never fed back into this function by the code
            ' here.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "strong" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"
            Return tbl_string_return
        ElseIf balise = "sub" Then

            ' "sub" and "sup" differ by one letter, and exact comparison keeps them apart. Each
            ' returns its own 16-name array.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return

        ElseIf balise = "sup" Then

            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "table" Then

            ' 7 tag-specific names plus the 16 shared ones gives 23 entries, upper bound 22.
            ReDim tbl_string_return(22)
            ' table's seven names run frame, width, rules, summary, border, cellpadding and
            ' cellspacing, in no alphabetical order. frame is also a tag offered by
            ' Creer_Intellisense_Balise, but "frame" as balise matches no branch in this function
            ' and gets the empty array.
            tbl_string_return(0) = "frame"
            tbl_string_return(1) = "width"
            tbl_string_return(2) = "rules"
            tbl_string_return(3) = "summary"
            tbl_string_return(4) = "border"
            tbl_string_return(5) = "cellpadding"
            tbl_string_return(6) = "cellspacing"

            tbl_string_return(7) = "class"
            tbl_string_return(8) = "dir"
            tbl_string_return(9) = "id"
            tbl_string_return(10) = "title"
            tbl_string_return(11) = "xml:lang"
            tbl_string_return(12) = "xmlns"
            tbl_string_return(13) = "onclick"
            tbl_string_return(14) = "ondblclick"
            tbl_string_return(15) = "onkeydown"
            tbl_string_return(16) = "onkeypress"
            tbl_string_return(17) = "onkeyup"
            tbl_string_return(18) = "onmousedown"
            tbl_string_return(19) = "onmousemove"
            tbl_string_return(20) = "onmouseout"
            tbl_string_return(21) = "onmouseover"
            tbl_string_return(22) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "tbody" Then

            ' 4 tag-specific names plus the 16 shared ones gives 20 entries, upper bound 19.
            ' tfoot, thead and tr hold the same list in separate copies.
            ReDim tbl_string_return(19)
            ' valign is at index 0 and align at index 3, with char and charoff between them. col
            ' and colgroup hold these four too, but in the order valign, width, align, char,
            ' charoff, with span first. The same names therefore sit at different indexes in those
            ' lists.
            tbl_string_return(0) = "valign"
            tbl_string_return(1) = "char"
            tbl_string_return(2) = "charoff"
            tbl_string_return(3) = "align"

            tbl_string_return(4) = "class"
            tbl_string_return(5) = "dir"
            tbl_string_return(6) = "id"
            tbl_string_return(7) = "title"
            tbl_string_return(8) = "xml:lang"
            tbl_string_return(9) = "xmlns"
            tbl_string_return(10) = "onclick"
            tbl_string_return(11) = "ondblclick"
            tbl_string_return(12) = "onkeydown"
            tbl_string_return(13) = "onkeypress"
            tbl_string_return(14) = "onkeyup"
            tbl_string_return(15) = "onmousedown"
            tbl_string_return(16) = "onmousemove"
            tbl_string_return(17) = "onmouseout"
            tbl_string_return(18) = "onmouseover"
            tbl_string_return(19) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "td" Then

            ' 10 tag-specific names plus the 16 shared ones gives 26 entries, upper bound 25. The
            ' th branch holds an identical copy.
            ReDim tbl_string_return(25)
            ' scope comes first, then valign, colspan, headers and rowspan, then abbr and axis,
            ' then align, char and charoff. The shared block starts at 10 because of these ten
            ' names.
            tbl_string_return(0) = "scope"
            tbl_string_return(1) = "valign"
            tbl_string_return(2) = "colspan"
            tbl_string_return(3) = "headers"
            tbl_string_return(4) = "rowspan"
            ' abbr at index 5 is an attribute name here and also a tag name with its own branch
            ' near the top. The function only returns strings and does not link the two meanings.
            tbl_string_return(5) = "abbr"
            tbl_string_return(6) = "axis"
            tbl_string_return(7) = "align"
            tbl_string_return(8) = "char"
            tbl_string_return(9) = "charoff"

            tbl_string_return(10) = "class"
            tbl_string_return(11) = "dir"
            tbl_string_return(12) = "id"
            tbl_string_return(13) = "title"
            tbl_string_return(14) = "xml:lang"
            tbl_string_return(15) = "xmlns"

            tbl_string_return(16) = "onclick"
            tbl_string_return(17) = "ondblclick"
            tbl_string_return(18) = "onkeydown"
            tbl_string_return(19) = "onkeypress"
            tbl_string_return(20) = "onkeyup"
            tbl_string_return(21) = "onmousedown"
            tbl_string_return(22) = "onmousemove"
            tbl_string_return(23) = "onmouseout"
            tbl_string_return(24) = "onmouseover"
            tbl_string_return(25) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "textarea" Then

            ' 7 tag-specific names, onblur and onfocus, then the 16 shared ones: 25 entries, upper
            ' bound 24.
            ReDim tbl_string_return(24)
            ' textarea's seven names run in alphabetical order from accesskey to tabindex. cols at
            ' index 1 and rows at index 5 are split by disabled, name and readonly.
            tbl_string_return(0) = "accesskey"
            tbl_string_return(1) = "cols"
            tbl_string_return(2) = "disabled"
            tbl_string_return(3) = "name"
            tbl_string_return(4) = "readonly"
            tbl_string_return(5) = "rows"
            tbl_string_return(6) = "tabindex"

            tbl_string_return(7) = "onblur"
            tbl_string_return(8) = "onfocus"

            tbl_string_return(9) = "class"
            tbl_string_return(10) = "dir"
            tbl_string_return(11) = "id"
            tbl_string_return(12) = "title"
            tbl_string_return(13) = "xml:lang"
            tbl_string_return(14) = "xmlns"

            tbl_string_return(15) = "onclick"
            tbl_string_return(16) = "ondblclick"
            tbl_string_return(17) = "onkeydown"
            tbl_string_return(18) = "onkeypress"
            tbl_string_return(19) = "onkeyup"
            tbl_string_return(20) = "onmousedown"
            tbl_string_return(21) = "onmousemove"
            tbl_string_return(22) = "onmouseout"
            tbl_string_return(23) = "onmouseover"
            tbl_string_return(24) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "tfoot" Then

            ' Same 20 names as tbody, upper bound 19.
            ReDim tbl_string_return(19)
            ' tfoot is tested before thead and th. "th" is compared only after "thead" has failed,
            ' and since the comparison covers the whole string, "th" never matches the thead
            ' branch.
            tbl_string_return(0) = "valign"
            tbl_string_return(1) = "char"
            tbl_string_return(2) = "charoff"
            tbl_string_return(3) = "align"

            tbl_string_return(4) = "class"
            tbl_string_return(5) = "dir"
            tbl_string_return(6) = "id"
            tbl_string_return(7) = "title"
            tbl_string_return(8) = "xml:lang"
            tbl_string_return(9) = "xmlns"

            tbl_string_return(10) = "onclick"
            tbl_string_return(11) = "ondblclick"
            tbl_string_return(12) = "onkeydown"
            tbl_string_return(13) = "onkeypress"
            tbl_string_return(14) = "onkeyup"
            tbl_string_return(15) = "onmousedown"
            tbl_string_return(16) = "onmousemove"
            tbl_string_return(17) = "onmouseout"
            tbl_string_return(18) = "onmouseover"
            tbl_string_return(19) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "thead" Then

            ' Same 20 names as tbody, upper bound 19.
            ReDim tbl_string_return(19)
            tbl_string_return(0) = "valign"
            tbl_string_return(1) = "char"
            tbl_string_return(2) = "charoff"
            tbl_string_return(3) = "align"

            tbl_string_return(4) = "class"
            tbl_string_return(5) = "dir"
            tbl_string_return(6) = "id"
            tbl_string_return(7) = "title"
            tbl_string_return(8) = "xml:lang"
            tbl_string_return(9) = "xmlns"

            tbl_string_return(10) = "onclick"
            tbl_string_return(11) = "ondblclick"
            tbl_string_return(12) = "onkeydown"
            tbl_string_return(13) = "onkeypress"
            tbl_string_return(14) = "onkeyup"
            tbl_string_return(15) = "onmousedown"
            tbl_string_return(16) = "onmousemove"
            tbl_string_return(17) = "onmouseout"
            tbl_string_return(18) = "onmouseover"
            tbl_string_return(19) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "th" Then

            ' Same 26 names as td, upper bound 25.
            ReDim tbl_string_return(25)
            ' th is reached only after every earlier test has failed, including thead. Its 26
            ' names sit at the same indexes as td's, so the two arrays compare equal element by
            ' element.
            tbl_string_return(0) = "scope"
            tbl_string_return(1) = "valign"
            tbl_string_return(2) = "colspan"
            tbl_string_return(3) = "headers"
            tbl_string_return(4) = "rowspan"
            tbl_string_return(5) = "abbr"
            tbl_string_return(6) = "axis"
            tbl_string_return(7) = "align"
            tbl_string_return(8) = "char"
            tbl_string_return(9) = "charoff"

            tbl_string_return(10) = "class"
            tbl_string_return(11) = "dir"
            tbl_string_return(12) = "id"
            tbl_string_return(13) = "title"
            tbl_string_return(14) = "xml:lang"
            tbl_string_return(15) = "xmlns"

            tbl_string_return(16) = "onclick"
            tbl_string_return(17) = "ondblclick"
            tbl_string_return(18) = "onkeydown"
            tbl_string_return(19) = "onkeypress"
            tbl_string_return(20) = "onkeyup"
            tbl_string_return(21) = "onmousedown"
            tbl_string_return(22) = "onmousemove"
            tbl_string_return(23) = "onmouseout"
            tbl_string_return(24) = "onmouseover"
            tbl_string_return(25) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "title" Then

            ' Same three names as html.
            ReDim tbl_string_return(2)
            ' This branch handles title as a tag name. "title" is offered as an attribute in most
            ' other lists, but the title tag's own list does not include it.
            tbl_string_return(0) = "dir"
            tbl_string_return(1) = "xml:lang"
            tbl_string_return(2) = "xmlns"

            Return tbl_string_return
        ElseIf balise = "tr" Then

            ' Same 20 names as tbody, upper bound 19.
            ReDim tbl_string_return(19)
            ' tr is tested after title and before tt. tt returns only the 16 shared names, four
            ' fewer than the 20 here.
            tbl_string_return(0) = "valign"
            tbl_string_return(1) = "char"
            tbl_string_return(2) = "charoff"
            tbl_string_return(3) = "align"

            tbl_string_return(4) = "class"
            tbl_string_return(5) = "dir"
            tbl_string_return(6) = "id"
            tbl_string_return(7) = "title"
            tbl_string_return(8) = "xml:lang"
            tbl_string_return(9) = "xmlns"

            tbl_string_return(10) = "onclick"
            tbl_string_return(11) = "ondblclick"
            tbl_string_return(12) = "onkeydown"
            tbl_string_return(13) = "onkeypress"
            tbl_string_return(14) = "onkeyup"
            tbl_string_return(15) = "onmousedown"
            tbl_string_return(16) = "onmousemove"
            tbl_string_return(17) = "onmouseout"
            tbl_string_return(18) = "onmouseover"
            tbl_string_return(19) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "tt" Then

            ' tt returns the 16 shared names. An argument such as "t" or "tta" matches neither
            ' this branch nor tr nor th.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "ul" Then

            ' ul returns the same 16 names as ol, from its own branch. A change to one copy leaves
            ' the other unchanged.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            Return tbl_string_return
        ElseIf balise = "var" Then

            ' var is the last branch. An argument that fails here falls through End If and gets
            ' the empty array. Several tags offered by Creer_Intellisense_Balise, among them
            ' applet, basefont, center, embed, font, frame, frameset, noframes and style, match no
            ' branch and reach that empty array. For those tags Creer_Intellisense_Attribut adds
            ' nothing.
            ReDim tbl_string_return(15)
            tbl_string_return(0) = "class"
            tbl_string_return(1) = "dir"
            tbl_string_return(2) = "id"
            tbl_string_return(3) = "title"
            tbl_string_return(4) = "xml:lang"
            tbl_string_return(5) = "xmlns"
            tbl_string_return(6) = "onclick"
            tbl_string_return(7) = "ondblclick"
            tbl_string_return(8) = "onkeydown"
            tbl_string_return(9) = "onkeypress"
            tbl_string_return(10) = "onkeyup"
            tbl_string_return(11) = "onmousedown"
            tbl_string_return(12) = "onmousemove"
            tbl_string_return(13) = "onmouseout"
            tbl_string_return(14) = "onmouseover"
            tbl_string_return(15) = "onmouseup"

            ' var returns its 16-entry array here. This is the last point where a non-empty list
            ' can leave the function.
            Return tbl_string_return
        End If

        ' Reached only when no branch matched: an unlisted tag, different letter case, surrounding
        ' spaces or brackets, an empty string, or Nothing. Returns the zero-length array made at
        ' the top of this call.
        Return tbl_string_vide
    End Function


End Class
