Imports System.IO
Imports System.Xml

Partial Public Class Class_Language
    ''' <summary>
    ''' Reads the language file named by Option_WebzDitor.Language and writes its texts straight
    ''' onto the controls of Form1's default instance. It must therefore run on the thread that
    ''' shows the main window. It is declared without a return type, so it returns an Object that is
    ''' always Nothing, and a caller cannot tell whether a file was found. A malformed file makes
    ''' Read throw XmlException to the caller, and entries read before that point stay applied.
    ''' </summary>
    Public Shared Function Form1_Langue()
        ' When the file is absent, every caption, tooltip, dialog text and LANGUAGEs value keeps
        ' what it held before the call, and nothing is reset. File.Exists also returns False for
        ' an invalid path or a file the process may not read, and those cases are handled like a
        ' missing file.
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) = True Then
            ' The path is built again here and must stay identical to the one tested above.
            ' Language is appended unchanged as the file name, so it has to include the extension.
            ' For example, a StartupPath of C:\App and a Language of "English.xml" give
            ' C:\App\language\English.xml. The encoding comes from the file's byte order mark or
            ' XML declaration, so accented captions only come out right when the declared encoding
            ' matches the bytes.
            Dim reader As XmlTextReader = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' Set before the first Read so that a DOCTYPE or external entity reference in the
            ' language file is not resolved, and the reader does not open other files or URLs
            ' while it parses.
            reader.XmlResolver = Nothing
            ' No Catch is attached, so an XmlException from bad markup, an ArgumentException from
            ' a filter entry or a read error still leaves this function. The Try only makes the
            ' Finally below run on those paths, and texts assigned before the failing entry stay
            ' on the controls.
            Try

            ' Walks the file once in document order, acting only on start tags. End tags,
            ' comments, the XML declaration and text between elements pass through without effect.
            ' A late number such as 289 goes through every earlier test in the chain before it
            ' matches.
            Do While (reader.Read())
                ' Read never stops on attributes as nodes of their own. An empty element such as
                ' <L n="5"/> still arrives here as Element, so it reaches the number tests like
                ' any entry with content.
                Select Case reader.NodeType
                    ' While the reader sits on the start tag, every GetAttribute test in the chain
                    ' below can see the attribute. Only the branch that matches calls ReadString,
                    ' which moves the reader on, so a test must not come after a ReadString.
                    Case XmlNodeType.Element
                        ' Only elements named exactly L count, including any prefix. The root and
                        ' any other elements are read past, so the L entries can be wrapped in any
                        ' containing elements.
                        Select Case reader.Name
                            ' Each L should contain only text. ReadString stops at the first child
                            ' element, so markup inside an entry cuts the caption short.
                            Case "L"
                                ' The attribute is compared as exact text, so "01" or "1 " matches
                                ' nothing. If an L element has no n attribute, GetAttribute
                                ' returns Nothing, which Visual Basic compares as an empty string,
                                ' so no branch matches and the element is ignored. Entries may
                                ' appear in any order in the file. When a number appears twice,
                                ' the later element overwrites the earlier text.
                                If reader.GetAttribute("n") = "1" Then
                                    ' ReadString returns the element's text with entities decoded
                                    ' and surrounding whitespace kept, so <L n="1"> X </L> yields
                                    ' " X " with both spaces. An empty element such as <L n="1"/>
                                    ' yields an empty string and blanks the caption instead of
                                    ' leaving the designer text. Writing &amp; in the file
                                    ' produces a single &, which the menu shows as an underline
                                    ' under the next letter.
                                    Form1.FichierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "2" Then
                                    ' Numbers 1 to 11 set captions only, so those items keep their
                                    ' designer tooltips.
                                    Form1.EditionToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "3" Then
                                    ' An entry reaches its line only after failing every earlier
                                    ' literal, so n="3" is tested against "1" and "2" first. A
                                    ' value that matches no literal anywhere, such as n="03", runs
                                    ' through the whole chain and the inner Select Case and
                                    ' changes nothing.
                                    Form1.AffichageToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "4" Then
                                    ' ToolStripItem.AutoSize is True unless the designer turned it
                                    ' off. In that case the item takes the width of its new Text,
                                    ' so a translated caption longer than the designer text widens
                                    ' this menu bar entry instead of being clipped.
                                    Form1.TexteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "5" Then
                                    ' ToolStripMenuItem1 is set only by 5, as a caption. The
                                    ' numbered items set elsewhere start at ToolStripMenuItem2 in
                                    ' the run 162 to 189, and 16 to 19 are placed later in the
                                    ' chain.
                                    Form1.ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "6" Then
                                    Form1.PageToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "7" Then
                                    ' SiteToolStripMenuItem here (7) and SiteToolStripMenuItem1
                                    ' (14 and 15) are two different controls. Only the trailing 1
                                    ' keeps their entries apart, so renaming either control means
                                    ' checking both lines.
                                    Form1.SiteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "8" Then
                                    Form1.OutilsToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "9" Then
                                    Form1.FenêtreToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "10" Then
                                    ' AideToolStripMenuItem takes only 10, while
                                    ' AideToolStripMenuItem1 is a separate control set by 282 and
                                    ' 283 much further down. A caption meant for one of them but
                                    ' placed under the other's number lands on the wrong item.
                                    Form1.AideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "11" Then
                                    Form1.NouveauToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "12" Then
                                    ' 12 and 13 are the caption and tooltip of the same item. From
                                    ' here on, most items take two consecutive numbers, caption
                                    ' first and tooltip second.
                                    Form1.DocumentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "13" Then
                                    ' ToolTipText is shown only when the strip that holds the item
                                    ' has ShowItemToolTips set to True. The text is stored either
                                    ' way, so a tooltip that never appears on screen does not mean
                                    ' 13 failed to load.
                                    Form1.DocumentToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "14" Then
                                    ' From 12 to 17, captions fall on even numbers (12, 14, 16)
                                    ' and each tooltip on the odd number after its caption. The
                                    ' caption-only 18 then shifts captions to odd numbers from 19
                                    ' on.
                                    Form1.SiteToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "15" Then
                                    Form1.SiteToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "16" Then
                                    ' 16 and 17 are tested independently. A file that gives 16 but
                                    ' omits 17 shows a translated caption beside whatever tooltip
                                    ' the item already had, and the reverse holds too.
                                    Form1.OuvrirToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "17" Then
                                    Form1.OuvrirToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "18" Then
                                    ' 18 is a caption only, and 19 and 20 belong to the next item.
                                    Form1.RécentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "19" Then
                                    ' Each item from here to BarreDétatToolStripMenuItem has an
                                    ' odd caption number and the even number after it as its
                                    ' tooltip: 19 and 20, 21 and 22, and so on up to 63 and 64.
                                    Form1.ViderLaListeDesFichierRécentsToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "20" Then
                                    Form1.ViderLaListeDesFichierRécentsToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "21" Then
                                    Form1.EnregistrerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "22" Then
                                    Form1.EnregistrerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "23" Then
                                    Form1.EnregistrerSousToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "24" Then
                                    Form1.EnregistrerSousToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "25" Then
                                    Form1.EnregistrerToutToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "26" Then
                                    Form1.EnregistrerToutToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "27" Then
                                    ' Numbers 27 to 32 go to three items in turn, with captions on
                                    ' 27, 29 and 31 and tooltips on 28, 30 and 32. If the file
                                    ' moves one of these texts to another number and this literal
                                    ' does not change with it, the element is read and its text
                                    ' dropped.
                                    Form1.FermerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "28" Then
                                    Form1.FermerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "29" Then
                                    Form1.FermerToutToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "30" Then
                                    Form1.FermerToutToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "31" Then
                                    Form1.FermerToutSaufCeDocumentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "32" Then
                                    Form1.FermerToutSaufCeDocumentToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "33" Then
                                    ' Setting Text leaves the item's ShortcutKeys, if any, and its
                                    ' Click handler untouched. A translation therefore renames a
                                    ' command without changing what it runs or the key combination
                                    ' that reaches it.
                                    Form1.ImprimerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "34" Then
                                    Form1.ImprimerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "35" Then
                                    Form1.AperçuAvantImpressionToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "36" Then
                                    Form1.AperçuAvantImpressionToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "37" Then
                                    Form1.QuitterToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "38" Then
                                    Form1.QuitterToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "39" Then
                                    ' To show a literal ampersand in a caption, the file needs the
                                    ' && form the menu expects, written &amp;&amp; in XML. For
                                    ' example, "Save &amp;&amp; close" is read as "Save && close"
                                    ' and shown as "Save & close".
                                    Form1.AnnulerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "40" Then
                                    Form1.AnnulerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "41" Then
                                    Form1.RétablirToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "42" Then
                                    Form1.RétablirToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "43" Then
                                    ' ReadString joins a CDATA section with the text around it, so
                                    ' <L n="43"><![CDATA[a<b]]></L> gives a<b without any
                                    ' escaping.
                                    Form1.CouperToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "44" Then
                                    Form1.CouperToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "45" Then
                                    Form1.CopierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "46" Then
                                    Form1.CopierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "47" Then
                                    ' Numeric character references such as &#233; are decoded too.
                                    ' An accented letter can be written that way when the file's
                                    ' declared encoding cannot hold it.
                                    Form1.CollerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "48" Then
                                    Form1.CollerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "49" Then
                                    Form1.SupprimerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "50" Then
                                    Form1.SupprimerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "51" Then
                                    ' ReadString stops at any markup, including an XML comment. A
                                    ' comment placed inside an entry cuts the text at that point,
                                    ' just as a child element does.
                                    Form1.SéléctionnerToutToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "52" Then
                                    Form1.SéléctionnerToutToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "53" Then
                                    Form1.DéséléctionnerToutToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "54" Then
                                    Form1.DéséléctionnerToutToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "55" Then
                                    ' GetAttribute matches the attribute name case-sensitively. An
                                    ' entry written with N="55" instead of n="55" is not found,
                                    ' and the element is skipped.
                                    Form1.AllerÀLaLigneToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "56" Then
                                    Form1.AllerÀLaLigneToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "57" Then
                                    Form1.RechercherEtRemplacerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "58" Then
                                    Form1.RechercherEtRemplacerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "59" Then
                                    Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "60" Then
                                    Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "61" Then
                                    Form1.BarreDoutilToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "62" Then
                                    Form1.BarreDoutilToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "63" Then
                                    Form1.BarreDétatToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "64" Then
                                    Form1.BarreDétatToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "65" Then
                                    ' 65 is a caption only, and the next item's caption and
                                    ' tooltip start at 66.
                                    Form1.PaneauxToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "66" Then
                                    ' After the caption-only 65, captions sit on even numbers
                                    ' again, 66, 68 and so on up to 80, with each tooltip on the
                                    ' odd number after it, ending at 81.
                                    Form1.CSSToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "67" Then
                                    Form1.CSSToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "68" Then
                                    ' CSSToolStripMenuItem (66 and 67) and CSSToolStripMenuItem1
                                    ' (192) are separate controls. The first gets both texts, and
                                    ' the second gets only a caption.
                                    Form1.ExplorateurDeFichierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "69" Then
                                    Form1.ExplorateurDeFichierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "70" Then
                                    Form1.InsertionToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "71" Then
                                    Form1.InsertionToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "72" Then
                                    Form1.PressepapierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "73" Then
                                    Form1.PressepapierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "74" Then
                                    Form1.ValidationToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "75" Then
                                    Form1.ValidationToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "76" Then
                                    ' Form1 here is the Visual Basic default instance. If this
                                    ' function runs before that instance exists, the first Form1
                                    ' reference creates it, so the texts land on the form that
                                    ' later Form1 references return.
                                    Form1.InspecteurToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "77" Then
                                    Form1.InspecteurToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "78" Then
                                    Form1.RechercherRemplacerToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "79" Then
                                    Form1.RechercherRemplacerToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "80" Then
                                    Form1.PleinÉcranToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "81" Then
                                    Form1.PleinÉcranToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "82" Then
                                    ' 82 is a caption only, followed by caption and tooltip pairs
                                    ' from 83.
                                    Form1.FormatDeParagrapheToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "83" Then
                                    ' After the caption-only 82, captions move to odd numbers, 83
                                    ' to 99, each with its tooltip one higher.
                                    ' H6ToolStripMenuItem1 ends the run with 99 and 100.
                                    Form1.ParagrapheToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "84" Then
                                    Form1.ParagrapheToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "85" Then
                                    Form1.CitationDeParagrapheToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "86" Then
                                    Form1.CitationDeParagrapheToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "87" Then
                                    Form1.TextePréformatéToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "88" Then
                                    Form1.TextePréformatéToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "89" Then
                                    ' H1ToolStripMenuItem1 to H6ToolStripMenuItem1 take 89 to 100
                                    ' in order, so heading level h has caption 2h+87 and tooltip
                                    ' 2h+88. For example, level 3 takes 93 and 94.
                                    Form1.H1ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "90" Then
                                    Form1.H1ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "91" Then
                                    Form1.H2ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "92" Then
                                    Form1.H2ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "93" Then
                                    Form1.H3ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "94" Then
                                    Form1.H3ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "95" Then
                                    Form1.H4ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "96" Then
                                    Form1.H4ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "97" Then
                                    Form1.H5ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "98" Then
                                    Form1.H5ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "99" Then
                                    Form1.H6ToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "100" Then
                                    Form1.H6ToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "101" Then
                                    ' 101 is a caption only, and 102 to 109 are four caption and
                                    ' tooltip pairs.
                                    Form1.AlignementToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "102" Then
                                    ' The four items after 101 take the even captions 102, 104,
                                    ' 106 and 108, each followed by its odd tooltip.
                                    Form1.GaucheToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "103" Then
                                    Form1.GaucheToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "104" Then
                                    Form1.CentréToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "105" Then
                                    Form1.CentréToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "106" Then
                                    Form1.DroiteToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "107" Then
                                    Form1.DroiteToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "108" Then
                                    Form1.JustifiéToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "109" Then
                                    Form1.JustifiéToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "110" Then
                                    ' 110 is a caption only, and 111 to 116 are three caption and
                                    ' tooltip pairs.
                                    Form1.ListeToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "111" Then
                                    ' The three items after 110 take the odd captions 111, 113 and
                                    ' 115 and the even tooltips 112, 114 and 116.
                                    Form1.ListeNumérotéToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "112" Then
                                    Form1.ListeNumérotéToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "113" Then
                                    Form1.ListeDeDéfinitionToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "114" Then
                                    Form1.ListeDeDéfinitionToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "115" Then
                                    Form1.ListeSimpleToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "116" Then
                                    Form1.ListeSimpleToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "117" Then
                                    ' 117 is a caption only, and 118 to 131 are seven caption and
                                    ' tooltip pairs.
                                    Form1.PoliceToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "118" Then
                                    ' The seven items after 117 take even captions from 118 to 130
                                    ' and odd tooltips from 119 to 131. For example, the sixth
                                    ' item, VerdanaArialHelveticaSansserifToolStripMenuItem, takes
                                    ' 128 and 129.
                                    Form1.ParDéfautToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "119" Then
                                    Form1.ParDéfautToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "120" Then
                                    Form1.ArialHelveticaSansserifToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "121" Then
                                    Form1.ArialHelveticaSansserifToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "122" Then
                                    Form1.TimesNewRomanToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "123" Then
                                    Form1.TimesNewRomanToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "124" Then
                                    Form1.CourierNewCourierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "125" Then
                                    Form1.CourierNewCourierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "126" Then
                                    Form1.GeoriaTimesNewRomanSerifToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "127" Then
                                    Form1.GeoriaTimesNewRomanSerifToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "128" Then
                                    Form1.VerdanaArialHelveticaSansserifToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "129" Then
                                    Form1.VerdanaArialHelveticaSansserifToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "130" Then
                                    Form1.GenevaArialHelveticaSansserifToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "131" Then
                                    Form1.GenevaArialHelveticaSansserifToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "132" Then
                                    ' 132 is a caption only, and 133 to 160 are fourteen caption
                                    ' and tooltip pairs.
                                    Form1.StyleToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "133" Then
                                    ' In the run after 132, item i takes caption 2i+131 and
                                    ' tooltip 2i+132. The ninth, EchantillonToolStripMenuItem,
                                    ' therefore takes 149 and 150, and the fourteenth ends at 159
                                    ' and 160.
                                    Form1.GrasToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "134" Then
                                    Form1.GrasToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "135" Then
                                    Form1.ItaliqueToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "136" Then
                                    Form1.ItaliqueToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "137" Then
                                    Form1.SoulignéToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "138" Then
                                    Form1.SoulignéToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "139" Then
                                    Form1.BarréToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "140" Then
                                    Form1.BarréToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "141" Then
                                    Form1.AccentuéToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "142" Then
                                    Form1.AccentuéToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "143" Then
                                    Form1.FotreAccentuationToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "144" Then
                                    Form1.FotreAccentuationToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "145" Then
                                    Form1.CodeToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "146" Then
                                    Form1.CodeToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "147" Then
                                    Form1.VariableToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "148" Then
                                    Form1.VariableToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "149" Then
                                    Form1.EchantillonToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "150" Then
                                    Form1.EchantillonToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "151" Then
                                    Form1.ClavierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "152" Then
                                    Form1.ClavierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "153" Then
                                    Form1.CitationToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "154" Then
                                    Form1.CitationToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "155" Then
                                    Form1.DéfinitionToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "156" Then
                                    Form1.DéfinitionToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "157" Then
                                    Form1.EffacéeToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "158" Then
                                    Form1.EffacéeToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "159" Then
                                    Form1.InséréeToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "160" Then
                                    Form1.InséréeToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "161" Then
                                    ' 161 is a caption only, and the numbered items follow from
                                    ' 162.
                                    Form1.TailleToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "162" Then
                                    ' Numbers 162 to 189 give the numbered items
                                    ' ToolStripMenuItem2 to ToolStripMenuItem15 a caption and then
                                    ' a tooltip. Item k takes 2k+158 and 2k+159, for example item
                                    ' 2 takes 162 and 163 and item 15 takes 188 and 189.
                                    Form1.ToolStripMenuItem2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "163" Then
                                    Form1.ToolStripMenuItem2.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "164" Then
                                    Form1.ToolStripMenuItem3.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "165" Then
                                    Form1.ToolStripMenuItem3.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "166" Then
                                    Form1.ToolStripMenuItem4.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "167" Then
                                    Form1.ToolStripMenuItem4.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "168" Then
                                    Form1.ToolStripMenuItem5.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "169" Then
                                    Form1.ToolStripMenuItem5.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "170" Then
                                    Form1.ToolStripMenuItem6.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "171" Then
                                    Form1.ToolStripMenuItem6.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "172" Then
                                    Form1.ToolStripMenuItem7.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "173" Then
                                    ' A number in this run that the file leaves out keeps that
                                    ' item's previous text. Without 172, for example,
                                    ' ToolStripMenuItem7 keeps its earlier caption while its
                                    ' neighbours change.
                                    Form1.ToolStripMenuItem7.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "174" Then
                                    Form1.ToolStripMenuItem8.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "175" Then
                                    Form1.ToolStripMenuItem8.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "176" Then
                                    Form1.ToolStripMenuItem9.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "177" Then
                                    Form1.ToolStripMenuItem9.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "178" Then
                                    Form1.ToolStripMenuItem10.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "179" Then
                                    Form1.ToolStripMenuItem10.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "180" Then
                                    Form1.ToolStripMenuItem11.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "181" Then
                                    Form1.ToolStripMenuItem11.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "182" Then
                                    Form1.ToolStripMenuItem12.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "183" Then
                                    Form1.ToolStripMenuItem12.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "184" Then
                                    Form1.ToolStripMenuItem13.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "185" Then
                                    Form1.ToolStripMenuItem13.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "186" Then
                                    Form1.ToolStripMenuItem14.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "187" Then
                                    Form1.ToolStripMenuItem14.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "188" Then
                                    Form1.ToolStripMenuItem15.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "189" Then
                                    Form1.ToolStripMenuItem15.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "190" Then
                                    ' CouleurToolStripMenuItem1 takes both 190 and 191 straight
                                    ' after the numbered run, so captions stay even through 190
                                    ' before the caption-only 192 shifts them to odd.
                                    Form1.CouleurToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "191" Then
                                    Form1.CouleurToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "192" Then
                                    ' 192 is a caption only, and 193 and 194 belong to the next
                                    ' item.
                                    Form1.CSSToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "193" Then
                                    ' The four items after 192 take the odd captions 193, 195, 197
                                    ' and 199, with tooltips one higher, up to 200 for
                                    ' ImageToolStripMenuItem.
                                    Form1.AttacherUneFeuilleDeStyleToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "194" Then
                                    Form1.AttacherUneFeuilleDeStyleToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "195" Then
                                    Form1.CaractèreSpéciauxToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "196" Then
                                    Form1.CaractèreSpéciauxToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "197" Then
                                    ' ToolStripMenuItem17 takes 197 and 198 and is not part of the
                                    ' 162 to 189 run. ToolStripMenuItem16 is set much later, by
                                    ' 276 and 277.
                                    Form1.ToolStripMenuItem17.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "198" Then
                                    Form1.ToolStripMenuItem17.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "199" Then
                                    Form1.ImageToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "200" Then
                                    Form1.ImageToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "201" Then
                                    ' 201 is a caption only, and 202 and 203 belong to the next
                                    ' item.
                                    Form1.MediaToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "202" Then
                                    ' The six items after 201 take even captions from 202 to 212
                                    ' and the odd tooltips 203 to 213, ending with
                                    ' TableauToolStripMenuItem.
                                    Form1.FlashToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "203" Then
                                    Form1.FlashToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "204" Then
                                    Form1.HyperlienToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "205" Then
                                    Form1.HyperlienToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "206" Then
                                    Form1.AncreToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "207" Then
                                    Form1.AncreToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "208" Then
                                    Form1.LienDeMessagerieToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "209" Then
                                    Form1.LienDeMessagerieToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "210" Then
                                    Form1.CommentaireToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "211" Then
                                    Form1.CommentaireToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "212" Then
                                    Form1.TableauToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "213" Then
                                    Form1.TableauToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "214" Then
                                    ' 214 goes to FormulaireToolStripMenuItem, while 215 and 216
                                    ' go to FormulaireToolStripMenuItem1, a separate item.
                                    ' Swapping the two names would put the texts on the wrong
                                    ' entries.
                                    Form1.FormulaireToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "215" Then
                                    ' The ten items after 214 take odd captions from 215 to 233
                                    ' and even tooltips from 216 to 234.
                                    ' CaseÀCocherToolStripMenuItem, for example, takes 223 and
                                    ' 224.
                                    Form1.FormulaireToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "216" Then
                                    Form1.FormulaireToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "217" Then
                                    Form1.ChampDeTexeToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "218" Then
                                    Form1.ChampDeTexeToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "219" Then
                                    Form1.ChampDeTexteMasquéToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "220" Then
                                    Form1.ChampDeTexteMasquéToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "221" Then
                                    Form1.ZoneDeTexteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "222" Then
                                    Form1.ZoneDeTexteToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "223" Then
                                    Form1.CaseÀCocherToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "224" Then
                                    Form1.CaseÀCocherToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "225" Then
                                    Form1.BoutonToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "226" Then
                                    Form1.BoutonToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "227" Then
                                    Form1.BoutonRadioToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "228" Then
                                    Form1.BoutonRadioToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "229" Then
                                    Form1.ChampDimageToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "230" Then
                                    Form1.ChampDimageToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "231" Then
                                    Form1.ChampDeFichierToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "232" Then
                                    Form1.ChampDeFichierToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "233" Then
                                    ' EtiquetteToolStripMenuItem ends the run at 233 and 234. Then
                                    ' 235 and 236 are two caption-only numbers in a row, so the
                                    ' next caption, 237, is odd as before.
                                    Form1.EtiquetteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "234" Then
                                    Form1.EtiquetteToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "235" Then
                                    ' 235 is a caption only.
                                    Form1.AutreToolStripMenuItem.Text = reader.ReadString
                                    'bannières
                                ElseIf reader.GetAttribute("n") = "236" Then
                                    ' 236 is a caption only, and 237 to 254 set the caption and
                                    ' tooltip of nine items, two numbers per item.
                                    Form1.BannièresToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "237" Then
                                    ' No caption-only number falls between 237 and 270, so
                                    ' captions stay odd without a break from 237 up to 269. That
                                    ' covers the nine items of 237 to 254 and the eight after
                                    ' them.
                                    Form1.HTML32x32ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "238" Then
                                    Form1.HTML32x32ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "239" Then
                                    Form1.HTML39x16ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "240" Then
                                    Form1.HTML39x16ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "241" Then
                                    Form1.HTML78x32ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "242" Then
                                    Form1.HTML78x32ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "243" Then
                                    Form1.W3CHTML40188x31ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "244" Then
                                    Form1.W3CHTML40188x31ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "245" Then
                                    Form1.W3CXHTML1188x31ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "246" Then
                                    Form1.W3CXHTML1188x31ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "247" Then
                                    Form1.WebzDitor1088x31ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "248" Then
                                    Form1.WebzDitor1088x31ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "249" Then
                                    Form1.WebzDitor32x32ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "250" Then
                                    Form1.WebzDitor32x32ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "251" Then
                                    Form1.WebzDitor39x16ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "252" Then
                                    Form1.WebzDitor39x16ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "253" Then
                                    Form1.WebzDitor78x32ToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "254" Then
                                    Form1.WebzDitor78x32ToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "255" Then
                                    Form1.RègleToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "256" Then
                                    Form1.RègleToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "257" Then
                                    Form1.ValiderLeDocumentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "258" Then
                                    Form1.ValiderLeDocumentToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "259" Then
                                    Form1.NettoyerLeDocumentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "260" Then
                                    Form1.NettoyerLeDocumentToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "261" Then
                                    Form1.ListerLesFichiersToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "262" Then
                                    Form1.ListerLesFichiersToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "263" Then
                                    Form1.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "264" Then
                                    Form1.DéterminerLeTempsDeChargementDuDocumentToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "265" Then
                                    Form1.VérifierLesLiensToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "266" Then
                                    Form1.VérifierLesLiensToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "267" Then
                                    Form1.GestionnaireDeSiteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "268" Then
                                    Form1.GestionnaireDeSiteToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "269" Then
                                    ' NouveauSiteToolStripMenuItem, with 269 and 270, is the last
                                    ' pair before 869 and 870 in the chain, and the numbers resume
                                    ' at 271 afterwards.
                                    Form1.NouveauSiteToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "270" Then
                                    Form1.NouveauSiteToolStripMenuItem.ToolTipText = reader.ReadString
                                    'langue fichier de document (ajout tardy)
                                ElseIf reader.GetAttribute("n") = "869" Then
                                    ' 869 and 870 sit between 270 and 271 in the chain, but their
                                    ' position has no effect. Each test compares one exact value,
                                    ' so the file may list them anywhere.
                                    Form1.WebzFileToolStripMenuItem.Text = reader.ReadString
                                    ' ReadString has already consumed this element's text and left
                                    ' the reader on the end tag, so a second ReadString here would
                                    ' return an empty string. The second menu item therefore
                                    ' copies the caption from the first, and that assignment has
                                    ' to stay on the line above.
                                    Form1.WebzFileToolStripMenuItem1.Text = Form1.WebzFileToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "870" Then
                                    ' 870 fills the tooltip of WebzFileToolStripMenuItem before it
                                    ' is copied. A file that holds 869 without 870 gives both
                                    ' items the new caption, while each keeps its own earlier
                                    ' tooltip.
                                    Form1.WebzFileToolStripMenuItem.ToolTipText = reader.ReadString
                                    ' As with 869, the tooltip is read once into the first item
                                    ' and copied to the second, so both items always show the same
                                    ' text from a single entry.
                                    Form1.WebzFileToolStripMenuItem1.ToolTipText = Form1.WebzFileToolStripMenuItem.ToolTipText
                                ElseIf reader.GetAttribute("n") = "271" Then
                                    ' 271 is a caption only, and 272 and 273 belong to the next
                                    ' item.
                                    Form1.OutilsExternesToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "272" Then
                                    ' After the caption-only 271, captions go back to even
                                    ' numbers, 272 to 288, each with its tooltip one higher,
                                    ' ending with SiteDeCyvoLioToolStripMenuItem on 288 and 289.
                                    Form1.ModifierLesOutilsExternesToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "273" Then
                                    Form1.ModifierLesOutilsExternesToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "274" Then
                                    Form1.PageDeDémarrageToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "275" Then
                                    Form1.PageDeDémarrageToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "276" Then
                                    ' 276 to 281 go to ToolStripMenuItem16, 18 and 19 in that
                                    ' order, with two numbers for each item.
                                    Form1.ToolStripMenuItem16.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "277" Then
                                    Form1.ToolStripMenuItem16.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "278" Then
                                    Form1.ToolStripMenuItem18.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "279" Then
                                    Form1.ToolStripMenuItem18.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "280" Then
                                    Form1.ToolStripMenuItem19.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "281" Then
                                    Form1.ToolStripMenuItem19.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "282" Then
                                    Form1.AideToolStripMenuItem1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "283" Then
                                    Form1.AideToolStripMenuItem1.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "284" Then
                                    Form1.RechercherDesMisesÀJoursToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "285" Then
                                    Form1.RechercherDesMisesÀJoursToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "286" Then
                                    Form1.SiteDeWebzDitorToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "287" Then
                                    Form1.SiteDeWebzDitorToolStripMenuItem.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "288" Then
                                    Form1.SiteDeCyvoLioToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "289" Then
                                    ' 289 is the last number the chain handles. A value that
                                    ' reaches the Else below has already been compared with every
                                    ' literal above, so 290 costs one GetAttribute call per ElseIf
                                    ' before its own Case is tried.
                                    Form1.SiteDeCyvoLioToolStripMenuItem.ToolTipText = reader.ReadString
                                Else
                                    ' Numbers that none of the ElseIf tests above match arrive
                                    ' here. This block has no Case Else, so a number listed in
                                    ' neither place, such as 303, is skipped without error.
                                    ' Whether an entry sits in the chain or in this Select Case
                                    ' makes no difference, because each test checks one exact
                                    ' value.
                                    Select Case reader.GetAttribute("n")
                                        ' This block reads the attribute once more. A value equal
                                        ' to none of its Case literals does nothing, and the loop
                                        ' moves on to the next node.
                                        Case "863"
                                            ' 863 is only stored in LANGUAGEs and nothing on
                                            ' screen changes here. Code that reads Val37 sees the
                                            ' new text only if it runs after this function.
                                            LANGUAGEs.Val37 = reader.ReadString
                                        Case "864"
                                            ' 864 and 865 are the caption and tooltip of one item,
                                            ' handled in this block instead of the chain. The
                                            ' order of the Case entries does not matter.
                                            Form1.WebzStoreToolStripMenuItem.Text = reader.ReadString
                                        Case "865"
                                            Form1.WebzStoreToolStripMenuItem.ToolTipText = reader.ReadString
                                        Case "290"
                                            Form1.AProposDeWebzDitorToolStripMenuItem.Text = reader.ReadString
                                        Case "291"
                                            Form1.AProposDeWebzDitorToolStripMenuItem.ToolTipText = reader.ReadString
                                        Case "292"
                                            ' Dialog titles are plain text with no format rules,
                                            ' unlike the filters set by 293, 295 and 297.
                                            Form1.Ouvrir_Document_OpenFileDialog.Title = reader.ReadString
                                        Case "293"
                                            ' FileDialog.Filter only accepts description and
                                            ' pattern pairs separated by vertical bars, for
                                            ' example "HTML (*.html)|*.html|All (*.*)|*.*", which
                                            ' is four parts making two pairs. A translation with
                                            ' an odd number of parts makes the setter throw
                                            ' ArgumentException. That exception leaves this
                                            ' function, and every entry after it in the file is
                                            ' skipped.
                                            Form1.Ouvrir_Document_OpenFileDialog.Filter = reader.ReadString
                                        Case "294"
                                            ' 294 is the save dialog's title, and an empty entry
                                            ' falls back to the system caption in the same way as
                                            ' 292.
                                            Form1.Enregistrer_Document_SaveFileDialog.Title = reader.ReadString
                                        Case "295"
                                            ' The same rule as for 293 applies here. A translation
                                            ' must keep the bar-separated pairs and should change
                                            ' only the descriptions, because the patterns decide
                                            ' which files the save dialog lists.
                                            Form1.Enregistrer_Document_SaveFileDialog.Filter = reader.ReadString
                                        Case "296"
                                            ' 296 and 297 are the only entries for
                                            ' Attacher_CSS_OpenFileDialog. Its title and filter
                                            ' are set nowhere else in this function.
                                            Form1.Attacher_CSS_OpenFileDialog.Title = reader.ReadString
                                        Case "297"
                                            ' The bar-separated pair rule of 293 and 295 also
                                            ' applies to the style sheet dialog's filter.
                                            Form1.Attacher_CSS_OpenFileDialog.Filter = reader.ReadString
                                        Case "298"
                                            ' 298 to 302 fill LANGUAGEs.Val1 to Val5 in order.
                                            ' Like Val37 they are only stored, and they keep their
                                            ' previous values when the file lacks these numbers.
                                            LANGUAGEs.Val1 = reader.ReadString
                                        Case "299"
                                            LANGUAGEs.Val2 = reader.ReadString
                                        Case "300"
                                            LANGUAGEs.Val3 = reader.ReadString
                                        Case "301"
                                            LANGUAGEs.Val4 = reader.ReadString
                                        Case "302"
                                            ' 302 ends the handled numbers. Together with 863 to
                                            ' 865 and 869 and 870, this means no number from 303
                                            ' to 862, from 866 to 868 or above 870 has any effect
                                            ' here.
                                            LANGUAGEs.Val5 = reader.ReadString
                                    End Select
                                End If
                        End Select
                End Select
            Loop
            Finally
            ' Releases the file, whether the loop finishes normally or leaves with an exception.
            reader.Close()
            End Try
        End If
        ' Always Nothing, whether or not a file was applied.
        Return Nothing
    End Function
End Class
