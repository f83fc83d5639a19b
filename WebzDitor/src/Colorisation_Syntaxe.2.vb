Imports System.Xml.Serialization
Imports System.Xml
Imports CyvoLio.CodeEditor

Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the property grid for the language named by TYPE, then calls the matching Chargement_
    ''' routine. Each branch adds five rows per code element, in the same order every time. When
    ''' TYPE matches none of the six tested values ("HTML", "PHP", "JSP", "CSS", "JAVASCRIPT",
    ''' "TEXTE"), the grid is left empty and no Chargement_ routine is called. A TYPE of Nothing
    ''' compares as an empty string in Visual Basic, so it falls through every test the same way and
    ''' raises no exception.
    ''' </summary>
    Private Sub Colorisation_Syntaxe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The menu language call is inside the Try and runs before the grid is cleared. If that
        ' call throws, the grid is never cleared or rebuilt, and the catch block opens the debug
        ' window.
        Try
            '-------------------------------------------------
            'Definir langue aux menus
            '-------------------------------------------------
            Class_Language.Colorisation_Syntaxe_Langue()
            '-------------------------------------------------
            '-------------------------------------------------


            '----------------------------------------------------------
            'Charger la liste des propriétés de la grille
            '----------------------------------------------------------

            '-------------------------------------------------
            'vider la grille
            '-------------------------------------------------
            PropertyGrid1.Item.Clear()
            '-------------------------------------------------
            '-------------------------------------------------

            '-------------------------------------------------
            'html
            '-------------------------------------------------
            If TYPE = "HTML" Then
                ' Every element gets five rows in a fixed order: ForeColor, BackColor, Bold,
                ' Italic and Underline. All five rows share the element's category text. The two
                ' colour rows start as New Color, which equals Color.Empty (alpha, red, green and
                ' blue all zero, IsEmpty True). The three style rows start as False. A row that
                ' nothing sets afterwards keeps these starting values. The same five property
                ' names repeat in every category, so the category text is needed to tell rows
                ' apart. This branch adds 25 categories, which gives 125 rows.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Text", "", True)
                ' BackColor is the second row of every category, so in this branch the rows added
                ' for "Text" are rows 1 to 5 of 125: the two colours first, then the three style
                ' flags.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Text", "", True)
                ' Bold, Italic and Underline get the Boolean literal False as their value, while
                ' the two rows above get a Color. The value argument therefore changes type within
                ' each category, and code that reads these rows back gets a Color for the first
                ' two names and a Boolean for the last three.
                PropertyGrid1.Item.Add("Bold", False, False, "Text", "", True)
                ' Italic is the fourth row of a category in every branch. Because that position
                ' never moves, the rows for one element are always added as one run of five, in
                ' the same order.
                PropertyGrid1.Item.Add("Italic", False, False, "Text", "", True)
                ' Underline closes "Text" as row 5. In the HTML, PHP, XML and TEXTE branches
                ' "Text" is always the first category, so in those branches these are the first
                ' five rows added after the grid is cleared.
                PropertyGrid1.Item.Add("Underline", False, False, "Text", "", True)

                ' "HTML Tag" and "HTML Tag Pattern" are separate categories, each with its own
                ' five rows. The same applies to each "... Pattern" category and its plain partner
                ' further down.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag", "", True)
                ' "HTML Tag" is category 2 in this branch, rows 6 to 10 of the 125. Every Add call
                ' in this method passes the same literals in third and sixth position, False and
                ' True. Only the name, the starting value and the category text change from row to
                ' row.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag", "", True)

                ' "HTML Tag Pattern" comes after its plain partner, as category 3 with rows 11 to
                ' 15. Pairs are not all ordered this way: in the string pair just below, the
                ' pattern category is added first.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag Pattern", "", True)

                ' "HTML String Pattern" is category 4, rows 16 to 20, and comes before "HTML
                ' String", the reverse of the tag pair. The PHP and XML branches use the same
                ' order, so reordering it here alone would make the three lists differ.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String Pattern", "", True)

                ' "HTML String" is category 5, rows 21 to 25. Its text differs from "ASP String",
                ' "PHP String", "Script String", "CS String" and the bare "String" used in other
                ' branches. Each of these is a separate category, even though the five property
                ' names inside them are the same.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String", "", True)

                ' "HTML Attrib" is category 6, rows 26 to 30. It is a separate category from "HTML
                ' Style Attrib" further down. The two texts differ only by the word "Style", and
                ' each one has its own five rows.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Attrib", "", True)

                ' "HTML Comment" is category 7, rows 31 to 35. This list also holds "ASP Comment"
                ' and "Script Comment", so three comment categories share the grid in this branch,
                ' each with its own colours and style flags.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Comment", "", True)


                ' "HTML gnu" is used exactly as written. It sits between "HTML Comment" and "HTML
                ' Style" in the HTML, PHP and XML branches.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML gnu", "", True)
                ' "HTML gnu" is category 8, rows 36 to 40. With this block, the branch has added
                ' 40 rows, all in the same text and order as the opening rows of the PHP and XML
                ' branches.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML gnu", "", True)

                ' "HTML Style" opens the four style categories, numbers 9 to 12, which take rows
                ' 41 to 60. The CSS branch uses the same four texts, but puts Class, Layer and
                ' Defaults between "HTML Style" and "HTML Style Pattern".
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style", "", True)

                ' "HTML Style Pattern" is category 10, rows 46 to 50. Like the tag pair, and
                ' unlike the string pair, the pattern category here comes after its plain partner.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Pattern", "", True)

                ' "HTML Style Attrib" is category 11, rows 51 to 55. The CSS branch adds the same
                ' category text as its category 8.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Attrib", "", True)

                ' "HTML Style Value" is category 12 and ends at row 60. Up to this point the HTML,
                ' PHP and XML lists are the same row for row. They first differ at row 61, where
                ' HTML and XML add "ASP" and PHP adds "PHP".
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Value", "", True)

                ' The seven ASP categories appear here and in the XML branch. The PHP branch has
                ' PHP categories in their place instead.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP", "", True)
                ' With the unnumbered ForeColor row above as row 61, "ASP" fills rows 61 to 65. It
                ' is category 13, the first of the seven ASP categories, which together take rows
                ' 61 to 95.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP", "", True)

                ' "ASP Pattern" is category 14, rows 66 to 70. As with the tag and style pairs,
                ' the plain name comes first and the pattern second.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Pattern", "", True)

                ' "ASP Operators" is category 15, rows 71 to 75. The PHP branch puts "PHP
                ' Operators" in the same slot, so in both lists the operators element is third in
                ' its language group.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Operators", "", True)

                ' "ASP Keywords", category 16, rows 76 to 80, uses the plural. The JSP and
                ' JAVASCRIPT lists use the singular "Keyword", and TEXTE uses "CS Keyword". These
                ' are different category texts.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Keywords", "", True)

                ' "ASP Functions" is category 17, rows 81 to 85. In the PHP branch "PHP Variables"
                ' comes before the keywords and functions, so "PHP Functions" is category 18
                ' there.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Functions", "", True)

                ' "ASP Comment" is category 18, rows 86 to 90, the second of the three comment
                ' categories in this list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Comment", "", True)

                ' "ASP String" is category 19, rows 91 to 95, and closes the ASP group. Removing
                ' the seven ASP categories would move every later row of this branch back by 35,
                ' so "HTML Chars" would start at row 61 instead of 96.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP String", "", True)

                ' The last six categories, from "HTML Chars" to "Script String", appear in the
                ' same order and with the same text in the HTML, PHP and XML branches.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Chars", "", True)
                ' "HTML Chars" is category 20. Together with the ForeColor row above, it fills
                ' rows 96 to 100. In the PHP branch the same category fills rows 101 to 105, five
                ' rows later, because of the extra PHP category.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Chars", "", True)

                ' "HTML JavaScript Pattern" is category 21, rows 101 to 105. Like the string pair,
                ' and unlike the tag, style and ASP pairs, the pattern category comes before the
                ' plain one.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript Pattern", "", True)

                ' "HTML JavaScript" is category 22, rows 106 to 110. It is a different text from
                ' the JSP and JAVASCRIPT lists, which use names with no prefix, such as "Code".
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript", "", True)

                ' The "Script" categories have no "HTML" prefix. Only one branch runs per load,
                ' because the grid is cleared first, so these rows never share the grid with the
                ' JSP or JAVASCRIPT rows.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Operators", "", True)
                ' With the ForeColor row above, "Script Operators" fills rows 111 to 115 as
                ' category 23. It is the third operators category in this list, after "ASP
                ' Operators".
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Operators", "", True)

                ' "Script Comment" is category 24, rows 116 to 120, the third comment category in
                ' this branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Comment", "", True)

                ' "Script String" is category 25, the last one in the branch. Refresh runs only
                ' after this block, once for the whole list, and Chargement_HTML is called after
                ' that, so it runs with all 125 rows in the grid.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script String", "", True)
                ' This Underline row is row 125, that is 25 categories times 5 rows. A category
                ' added to this branch needs the same five names in the same order to keep that
                ' count and layout.
                PropertyGrid1.Item.Add("Underline", False, False, "Script String", "", True)
                '----------------------------------

                'Actualiser
                PropertyGrid1.Refresh()


                'Charger les polices
                Chargement_HTML()



                '-------------------------------------------------
                'php
                '-------------------------------------------------
            ElseIf TYPE = "PHP" Then
                ' The PHP list repeats the first twelve HTML categories ("Text" to "HTML Style
                ' Value") with identical text. After those come eight PHP categories, then the
                ' same six trailing categories as HTML. That gives 26 categories and 130 rows,
                ' five more than the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Text", "", True)
                ' The PHP branch adds the same "Text" rows, rows 1 to 5, with the same arguments
                ' as the HTML branch. Which list ends up in the grid depends only on the branch
                ' taken.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Text", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Text", "", True)

                ' "HTML Tag" is category 2, rows 6 to 10, unchanged from the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag", "", True)

                ' "HTML Tag Pattern" is category 3, rows 11 to 15, again after its plain partner.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag Pattern", "", True)

                ' "HTML String Pattern" is category 4, rows 16 to 20. It keeps the same
                ' pattern-first order as in the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String Pattern", "", True)

                ' "HTML String" is category 5, rows 21 to 25.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String", "", True)

                ' "HTML Attrib" is category 6, rows 26 to 30.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Attrib", "", True)

                ' "HTML Comment" is category 7, rows 31 to 35, alongside "PHP Comment" and "Script
                ' Comment" later in this list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Comment", "", True)

                ' "HTML gnu" is also part of the PHP list, as category 8 with rows 36 to 40, and
                ' its text is the same as in the HTML and XML branches.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML gnu", "", True)

                ' The four style categories take rows 41 to 60 here too, starting with "HTML
                ' Style" as category 9.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style", "", True)

                ' "HTML Style Pattern" is category 10, rows 46 to 50.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Pattern", "", True)

                ' "HTML Style Attrib" is category 11, rows 51 to 55.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Attrib", "", True)

                ' "HTML Style Value" is category 12 and ends the shared opening at row 60. The
                ' next block is where this list stops matching the HTML and XML lists.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Value", "", True)


                ' The PHP categories take the place of the ASP ones at this point in the list.
                ' There are eight of them against seven for ASP.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP", "", True)
                ' "PHP" is category 13 and, counting the ForeColor row above, fills rows 61 to 65.
                ' "ASP" takes this same slot in the HTML and XML lists.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP", "", True)

                ' "PHP Pattern" is category 14, rows 66 to 70, the same slot "ASP Pattern" takes
                ' in the HTML list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Pattern", "", True)

                ' "PHP Operators" is category 15, rows 71 to 75, the last PHP category that lines
                ' up row for row with its ASP counterpart.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Operators", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Operators", "", True)

                ' "PHP Variables" has no counterpart in any other branch. It is the reason PHP has
                ' one more category than the HTML and XML lists.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Variables", "", True)
                ' "PHP Variables" is category 16 and fills rows 76 to 80. Every PHP category after
                ' it sits five rows later than its ASP counterpart in the HTML list.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Variables", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Variables", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Variables", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Variables", "", True)

                ' "PHP Keywords" is category 17, rows 81 to 85, while "ASP Keywords" fills rows 76
                ' to 80 in the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Keywords", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Keywords", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Keywords", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Keywords", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Keywords", "", True)

                ' "PHP Functions" is category 18, rows 86 to 90.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Functions", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Functions", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Functions", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Functions", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Functions", "", True)

                ' "PHP Comment" is category 19, rows 91 to 95.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP Comment", "", True)

                ' "PHP String" is category 20, rows 96 to 100, and closes the PHP group. The group
                ' takes 40 rows, where the ASP group takes 35.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "PHP String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "PHP String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "PHP String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "PHP String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "PHP String", "", True)

                ' From here on the list matches the tail of the HTML and XML branches, category
                ' for category.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Chars", "", True)
                ' "HTML Chars" is category 21 here. With the ForeColor row above, it fills rows
                ' 101 to 105.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Chars", "", True)

                ' "HTML JavaScript Pattern" is category 22, rows 106 to 110, again before its
                ' plain partner.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript Pattern", "", True)

                ' "HTML JavaScript" is category 23, rows 111 to 115.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript", "", True)

                ' "Script Operators" is category 24, rows 116 to 120.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Operators", "", True)

                ' "Script Comment" is category 25, rows 121 to 125.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Comment", "", True)

                ' "Script String" is category 26, and its Underline row is row 130. Refresh and
                ' then Chargement_PHP come after this block, so Chargement_PHP runs with all 130
                ' rows in the grid.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script String", "", True)

                'Actualiser
                PropertyGrid1.Refresh()

                'Charger les polices
                Chargement_PHP()


                '-------------------------------------------------
                'jsp
                '-------------------------------------------------
            ElseIf TYPE = "JSP" Then
                ' The JSP list has 15 categories and 75 rows. Its names carry no language prefix
                ' ("Code", "Scope", "Comment" and so on). The list is identical, in text and
                ' order, to the JAVASCRIPT branch. The two are written out separately, so changing
                ' one leaves the other as it is.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Code", "", True)
                ' "Code" is the first category, rows 1 to 5. None of the 15 category texts in this
                ' list appears in the HTML, PHP, XML, CSS or TEXTE lists.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Code", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Code", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Code", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Code", "", True)

                ' "Scope" is category 2, rows 6 to 10.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Scope", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Scope", "", True)

                ' "Comment" here is the bare word, category 3, rows 11 to 15. Because each row
                ' gets the whole string, it is a different category from "HTML Comment", "Script
                ' Comment" and the other prefixed names.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Comment", "", True)

                ' "String" is category 4, rows 16 to 20, also a bare word with no language prefix.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "String", "", True)

                ' "Number" is category 5, rows 21 to 25. No branch outside JSP and JAVASCRIPT has
                ' a category with this text.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Number", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Number", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Number", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Number", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Number", "", True)

                ' "Keyword" is category 6, rows 26 to 30, in the singular, unlike "ASP Keywords"
                ' and "PHP Keywords".
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Keyword", "", True)

                ' "Operator" is category 7, rows 31 to 35. It is the last of the seven named
                ' categories, and the eight numbered ones follow.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Operator", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Operator", "", True)

                ' C1 to C8 are eight separate categories, used as named. Each one gets the same
                ' five rows as every other element.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C1", "", True)
                ' With the ForeColor row above, "C1" fills rows 36 to 40 as category 8.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C1", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C1", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C1", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C1", "", True)

                ' "C2" is category 9, rows 41 to 45. For any Cn, the category number is n + 7 and
                ' its rows run from 5n + 31 to 5n + 35; for n = 2 that gives 41 to 45.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C2", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C2", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C2", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C2", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C2", "", True)

                ' "C3" is category 10, rows 46 to 50, by the same rule: 5 × 3 + 31 = 46.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C3", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C3", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C3", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C3", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C3", "", True)

                ' "C4" is category 11, rows 51 to 55.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C4", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C4", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C4", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C4", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C4", "", True)

                ' "C5" is category 12, rows 56 to 60.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C5", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C5", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C5", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C5", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C5", "", True)

                ' "C6" is category 13, rows 61 to 65.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C6", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C6", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C6", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C6", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C6", "", True)

                ' "C7" is category 14, rows 66 to 70.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C7", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C7", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C7", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C7", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C7", "", True)

                ' "C8" is category 15, the last in the list, rows 71 to 75. Refresh and then
                ' Chargement_JSP come only after this block, so the routine runs with all 75 rows
                ' present.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C8", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C8", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C8", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C8", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C8", "", True)

                'Actualiser
                PropertyGrid1.Refresh()

                'Charger les polices
                Chargement_JSP()


                '-------------------------------------------------
                'css
                '-------------------------------------------------
            ElseIf TYPE = "CSS" Then
                ' The CSS list has 10 categories and 50 rows, all named with the "HTML Style"
                ' prefix. "HTML Style", "HTML Style Pattern", "HTML Style Attrib" and "HTML Style
                ' Value" also appear in the HTML, PHP and XML branches. "Crochet", "Plain",
                ' "Class", "Layer", "Defaults" and "Comment" appear only here.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Crochet", "", True)
                ' The CSS list starts with "HTML Style Crochet" and has no "Text" category, unlike
                ' the HTML, PHP, XML and TEXTE lists. With the ForeColor row above, this category
                ' fills rows 1 to 5.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Crochet", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Crochet", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Crochet", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Crochet", "", True)

                ' "HTML Style Plain" is category 2, rows 6 to 10.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Plain", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Plain", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Plain", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Plain", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Plain", "", True)

                ' Within this branch, "HTML Style" comes after "HTML Style Crochet" and "HTML
                ' Style Plain". The other branches that have it place it after "HTML gnu".
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style", "", True)
                ' Counting the ForeColor row above, "HTML Style" fills rows 11 to 15 as category
                ' 3. In the HTML, PHP and XML lists it is category 9.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style", "", True)

                ' "HTML Style Class" is category 4, rows 16 to 20.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Class", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Class", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Class", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Class", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Class", "", True)

                ' "HTML Style Layer" is category 5, rows 21 to 25.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Layer", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Layer", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Layer", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Layer", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Layer", "", True)

                ' "HTML Style Defaults" is category 6, rows 26 to 30, the last of the CSS-only
                ' categories before the shared pattern, attribute and value categories.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Defaults", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Defaults", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Defaults", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Defaults", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Defaults", "", True)

                ' "HTML Style Pattern" is category 7, rows 31 to 35. It has the same text as in
                ' the HTML list, so both branches build a category of that name, but at different
                ' positions in the list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Pattern", "", True)

                ' "HTML Style Attrib" is category 8, rows 36 to 40.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Attrib", "", True)


                ' "HTML Style Value" is category 9, rows 41 to 45, and keeps its place right after
                ' "HTML Style Attrib", as in the HTML list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Value", "", True)

                ' "HTML Style Comment" is category 10, rows 46 to 50, the last in the list.
                ' Refresh and then Chargement_CSS follow, with all 50 rows present.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Comment", "", True)

                'Actualiser
                PropertyGrid1.Refresh()

                'Charger les polices
                Chargement_CSS()

                '-------------------------------------------------
                'JavaScript
                '-------------------------------------------------
            ElseIf TYPE = "JAVASCRIPT" Then
                ' The JAVASCRIPT list is the same 15 categories, 75 rows, as the JSP branch. The
                ' rows are the same, but this branch calls Chargement_JavaScript rather than
                ' Chargement_JSP.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Code", "", True)
                ' "Code" is category 1, rows 1 to 5, as in the JSP list. A category renamed here
                ' does not change the JSP list, which spells out its own copy of each text.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Code", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Code", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Code", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Code", "", True)


                ' "Scope" is category 2, rows 6 to 10.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Scope", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Scope", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Scope", "", True)

                ' "Comment" is category 3, rows 11 to 15, as a bare word with no prefix.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Comment", "", True)

                ' "String" is category 4, rows 16 to 20.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "String", "", True)

                ' "Number" is category 5, rows 21 to 25.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Number", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Number", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Number", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Number", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Number", "", True)

                ' "Keyword" is category 6, rows 26 to 30.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Keyword", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Keyword", "", True)

                ' "Operator" is category 7, rows 31 to 35, the last named category before C1 to
                ' C8.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Operator", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Operator", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Operator", "", True)

                ' "C1" is category 8, rows 36 to 40, the same position it has in the JSP list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C1", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C1", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C1", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C1", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C1", "", True)

                ' "C2" is category 9, rows 41 to 45.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C2", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C2", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C2", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C2", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C2", "", True)

                ' "C3" is category 10, rows 46 to 50.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C3", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C3", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C3", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C3", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C3", "", True)

                ' "C4" is category 11, rows 51 to 55.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C4", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C4", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C4", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C4", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C4", "", True)

                ' "C5" is category 12, rows 56 to 60.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C5", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C5", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C5", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C5", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C5", "", True)

                ' "C6" is category 13, rows 61 to 65.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C6", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C6", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C6", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C6", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C6", "", True)

                ' "C7" is category 14, rows 66 to 70.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C7", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C7", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C7", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C7", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C7", "", True)

                ' "C8" is category 15, rows 71 to 75. Refresh and then Chargement_JavaScript come
                ' after this block, with all 75 rows in place.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "C8", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "C8", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "C8", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "C8", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "C8", "", True)

                'Actualiser
                PropertyGrid1.Refresh()

                'Charger les polices
                Chargement_JavaScript()

                '-------------------------------------------------
                'XML
                '-------------------------------------------------
            ElseIf TYPE = "XML" Then
                ' The XML list matches the HTML list exactly, 25 categories and 125 rows, ASP
                ' categories included. Only the Chargement_ routine called at the end differs.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Text", "", True)
                ' The XML branch adds the same "Text" rows, rows 1 to 5, with the same arguments
                ' as the HTML branch.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Text", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Text", "", True)

                ' "HTML Tag" is category 2, rows 6 to 10.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag", "", True)

                ' "HTML Tag Pattern" is category 3, rows 11 to 15, after its plain partner as in
                ' the HTML list.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Tag Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Tag Pattern", "", True)

                ' "HTML String Pattern" is category 4, rows 16 to 20, before its plain partner as
                ' in the HTML and PHP lists.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String Pattern", "", True)

                ' "HTML String" is category 5, rows 21 to 25.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML String", "", True)

                ' "HTML Attrib" is category 6, rows 26 to 30.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Attrib", "", True)

                ' "HTML Comment" is category 7, rows 31 to 35.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Comment", "", True)

                ' "HTML gnu" is category 8, rows 36 to 40, with the same text as in the HTML and
                ' PHP lists.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML gnu", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML gnu", "", True)

                ' "HTML Style" is category 9 and opens the four style categories, rows 41 to 60.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style", "", True)

                ' "HTML Style Pattern" is category 10, rows 46 to 50.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Pattern", "", True)

                ' "HTML Style Attrib" is category 11, rows 51 to 55.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Attrib", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Attrib", "", True)


                ' "HTML Style Value" is category 12 and ends at row 60. Up to here the XML, HTML
                ' and PHP lists match row for row.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Style Value", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Style Value", "", True)

                ' The ASP categories are included for XML too, in the same position as in the HTML
                ' branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP", "", True)
                ' With the ForeColor row above, "ASP" fills rows 61 to 65 as category 13. This is
                ' where the XML list goes the same way as HTML and apart from PHP.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP", "", True)

                ' "ASP Pattern" is category 14, rows 66 to 70.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Pattern", "", True)

                ' "ASP Operators" is category 15, rows 71 to 75.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Operators", "", True)

                ' "ASP Keywords" is category 16, rows 76 to 80.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Keywords", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Keywords", "", True)

                ' "ASP Functions" is category 17, rows 81 to 85.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Functions", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Functions", "", True)

                ' "ASP Comment" is category 18, rows 86 to 90.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP Comment", "", True)

                ' "ASP String" is category 19, rows 91 to 95, and closes the seven ASP categories,
                ' 35 rows as in the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "ASP String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "ASP String", "", True)

                ' "HTML Chars" is category 20, rows 96 to 100, the same slot it has in the HTML
                ' list, not the rows 101 to 105 it has in PHP.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML Chars", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML Chars", "", True)

                ' "HTML JavaScript Pattern" is category 21, rows 101 to 105.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript Pattern", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript Pattern", "", True)

                ' "HTML JavaScript" is category 22, rows 106 to 110.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "HTML JavaScript", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "HTML JavaScript", "", True)

                ' "Script Operators" is category 23, rows 111 to 115.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Operators", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Operators", "", True)

                ' "Script Comment" is category 24, rows 116 to 120.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script Comment", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script Comment", "", True)

                ' "Script String" is category 25, rows 121 to 125. Refresh and then Chargement_XML
                ' follow, with all 125 rows present, the same count as the HTML branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Script String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Script String", "", True)

                'Actualiser
                PropertyGrid1.Refresh()

                'Charger les polices
                Chargement_XML()

                '-------------------------------------------------
                'config
                '-------------------------------------------------
            ElseIf TYPE = "TEXTE" Then
                ' The header above says "config", but this branch is taken when TYPE is "TEXTE".
                ' It adds five categories and 25 rows, the shortest list of any branch.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "Text", "", True)
                ' "Text" has the same five rows here as category 1 of the HTML, PHP and XML lists,
                ' rows 1 to 5.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "Text", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "Text", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "Text", "", True)

                ' The four "CS" categories are used as named and appear in no other branch. "Text"
                ' is the only category this branch shares with the HTML, PHP and XML lists.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "CS String", "", True)
                ' With the ForeColor row above, "CS String" fills rows 6 to 10 as category 2.
                PropertyGrid1.Item.Add("BackColor", New Color, False, "CS String", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "CS String", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "CS String", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "CS String", "", True)

                ' "CS Operator" is category 3, rows 11 to 15, in the singular, like "Operator" in
                ' the JSP list but with its own prefix.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "CS Operator", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "CS Operator", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "CS Operator", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "CS Operator", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "CS Operator", "", True)

                ' "CS Keyword" is category 4, rows 16 to 20.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "CS Keyword", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "CS Keyword", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "CS Keyword", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "CS Keyword", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "CS Keyword", "", True)

                ' "CS URL" is category 5, the last one, rows 21 to 25. Refresh and then
                ' Chargement_Texte follow, with all 25 rows present.
                PropertyGrid1.Item.Add("ForeColor", New Color, False, "CS URL", "", True)
                PropertyGrid1.Item.Add("BackColor", New Color, False, "CS URL", "", True)
                PropertyGrid1.Item.Add("Bold", False, False, "CS URL", "", True)
                PropertyGrid1.Item.Add("Italic", False, False, "CS URL", "", True)
                PropertyGrid1.Item.Add("Underline", False, False, "CS URL", "", True)
                '------------------

                'Actualiser
                PropertyGrid1.Refresh()


                'Charger les polices
                Chargement_Texte()


            End If
            '-------------------------------------------------
            '-------------------------------------------------

        Catch ex As Exception
            ' Any exception raised anywhere in the load ends up here and is not rethrown, so the
            ' form still opens. Rows added before the failure stay in the grid, and the rest of
            ' the list is missing. The Chargement_ routine for the language may also not have run,
            ' so some rows can still hold their starting values. Err is set before ShowDialog so
            ' the debug window already has the exception when it opens.
            Deboguer.Err = ex
            ' ShowDialog is modal, so the Load handler waits here until the debug window is
            ' closed, and only then does the form finish opening.
            Deboguer.ShowDialog()
        End Try

    End Sub

End Class
