Imports CyvoLio.OtherC.ToolBox
''' <summary>
''' Each shared method replaces the whole content of Form1.Insertions.ToolBox1 with one vocabulary:
''' HTML elements, a CSS rule, or JavaScript references. Calling one discards whatever another put
''' there, and the class keeps no state of its own.
''' </summary>
Public Class Class_ToolBox_Item

    ''' <summary>
    ''' Builds four groups keyed "Général", "Navigation", "Texte" and "Formulaire", each expanded
    ''' once its items are in. Labels and tooltips are read from Variables.LANGUAGEs, and Names are
    ''' fixed keys. Any exception is shown through Deboguer and not passed on.
    ''' </summary>
    Public Shared Function HTML()
        ' Everything from BeginUpdate to the last Expand runs inside this Try. An exception thrown
        ' by any step, from the Clear to the final Expand, skips the remaining adds and goes to
        ' the Catch. Groups and items added before the failure stay in the tree, because the Catch
        ' removes nothing.
        Try
            ' The bracket opened here covers the Clear and all 32 adds that follow: 4 groups and
            ' 28 items. The EndUpdate near the end of the Try closes it.
            Form1.Insertions.ToolBox1.BeginUpdate()
            ' Clear runs before any group is added so each key looked up below names only one
            ' group. CSS reuses the key "Général" and the JavaScript list reuses "Texte", so
            ' refilling without clearing would leave two groups under one key.
            Form1.Insertions.ToolBox1.Nodes.Clear()

            ' NodeGeneral holds each group node in turn: Général here, then Navigation, Texte and
            ' Formulaire. Groups get only Text and Name. Unlike the items under them, they get no
            ' ImageIndex, tooltip caption or tooltip text.
            Dim NodeGeneral As New ToolBox.VSTreeNode()
            ' Each group label takes one LANGUAGEs number, and each item takes two: a label and a
            ' tooltip. Traced through the method, ToolBox1 is this group, ToolBox2 and 3 the div
            ' item, 4 and 5 the image, and 6 and 7 the table. That is why the next group label is
            ' ToolBox8.
            NodeGeneral.Text = Variables.LANGUAGEs.ToolBox1
            ' Name is a fixed key that does not depend on the language, while Text comes from
            ' Variables.LANGUAGEs and changes with it. Every Nodes("Général") lookup below goes by
            ' this key, so it must be spelled the same way, accents included.
            NodeGeneral.Name = "Général"
            ' Adding to ToolBox1.Nodes makes this a top-level node. Items are never added to
            ' ToolBox1.Nodes directly, only to a group's own Nodes. So the tree this method builds
            ' is exactly two levels deep: groups, then items.
            Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

            ' NodeDiv is the variable for every item in the method, not only the div entry. Its
            ' first node is the div item. Later assignments replace it with the image, table,
            ' link, text and form items, one at a time.
            Dim NodeDiv As New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox2
            ' Item Names are fixed French strings. Unlike Text and ToolTipText, they do not change
            ' with the language, and ImageIndex is the only other item value set here that is the
            ' same in every language. Name is a plain string, so it can hold spaces and angle
            ' brackets, as this one does.
            NodeDiv.Name = "Balise <div>"
            ' Every HTML item uses a different ImageIndex, all between 1 and 29. The CSS rule uses
            ' 30 and the JavaScript entries 31 to 33, so a new HTML item that needs its own
            ' picture should not take a value from those ranges.
            NodeDiv.ImageIndex = 11
            ' The tooltip title repeats the localized label, so caption and entry text always
            ' match in the current language.
            NodeDiv.ToolTipCaption = NodeDiv.Text
            ' The tooltip reads the LANGUAGEs member numbered one above the label's, here ToolBox3
            ' after ToolBox2. Every HTML item keeps this order, label first and tooltip second, up
            ' to the last pair at the end of Formulaire.
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox3
            ' The group is found by the key set on it, not by its displayed text. It must already
            ' be in the tree, so the group's Nodes.Add has to come before this line.
            Form1.Insertions.ToolBox1.Nodes("Général").Nodes.Add(NodeDiv)

            ' Each item gets a new node. Only the variable is reused; the node itself must not be
            ' added twice.
            NodeDiv = New ToolBox.VSTreeNode()
            ' Second item of Général. Its label and tooltip are ToolBox4 and ToolBox5, continuing
            ' the numbering from the div item's ToolBox2 and ToolBox3.
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox4
            NodeDiv.Name = "Image"
            ' Général's three items use 11, 21 and 27, so indices inside a group are not
            ' consecutive. Each item's picture comes from its own ImageIndex, not from its
            ' position in the group, so reordering items does not change their pictures.
            NodeDiv.ImageIndex = 21
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox5
            Form1.Insertions.ToolBox1.Nodes("Général").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox6
            ' "Tableau" is this item's Name. The JavaScript method uses the same string as a
            ' top-level group key. Each method clears the tree first, so this item and that group
            ' are never in the tree together.
            NodeDiv.Name = "Tableau"
            NodeDiv.ImageIndex = 27
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox7
            ' This third Add completes Général. The group key is looked up again for each of the
            ' three items instead of using NodeGeneral, which at this point still refers to the
            ' same group because it is not reassigned until Navigation is built.
            Form1.Insertions.ToolBox1.Nodes("Général").Nodes.Add(NodeDiv)
            ' Expand comes after the group's last item and before EndUpdate, so the group opens
            ' with its full contents.
            Form1.Insertions.ToolBox1.Nodes("Général").Expand()

            ' Reassigning NodeGeneral does not affect Général, which is already in ToolBox1.Nodes.
            ' From here the variable refers only to the new Navigation group.
            NodeGeneral = New ToolBox.VSTreeNode()
            ' ToolBox8 follows the table item's ToolBox6 and ToolBox7, so the numbering runs
            ' unbroken from group to group. Navigation's three items then use ToolBox9 through
            ' ToolBox14.
            NodeGeneral.Text = Variables.LANGUAGEs.ToolBox8
            NodeGeneral.Name = "Navigation"
            Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox9
            NodeDiv.Name = "Hyperlien"
            ' Hyperlien takes 1, the lowest index any HTML item uses. The 28 HTML items share the
            ' values 1 through 29, and 18 is the only value in that range that no item takes.
            NodeDiv.ImageIndex = 1
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox10
            Form1.Insertions.ToolBox1.Nodes("Navigation").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox11
            NodeDiv.Name = "Ancre"
            ' Navigation's pictures are set per item, as in Général: Hyperlien 1, Ancre 14, and 28
            ' for the mail link below.
            NodeDiv.ImageIndex = 14
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox12
            Form1.Insertions.ToolBox1.Nodes("Navigation").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox13
            NodeDiv.Name = "Lien de messagerie"
            NodeDiv.ImageIndex = 28
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox14
            ' Third and last Navigation item. Its label ToolBox13 and tooltip ToolBox14 close the
            ' run that Hyperlien began at ToolBox9 and ToolBox10.
            Form1.Insertions.ToolBox1.Nodes("Navigation").Nodes.Add(NodeDiv)

            ' Navigation is expanded as soon as its third item is in, before the Texte group
            ' exists. Each group is expanded right after its own last Add, not all together at the
            ' end.
            Form1.Insertions.ToolBox1.Nodes("Navigation").Expand()

            ' The Texte group's label is ToolBox15, the number after the mail link's tooltip
            ' ToolBox14. Its twelve items then use ToolBox16 through ToolBox39.
            NodeGeneral = New ToolBox.VSTreeNode()
            NodeGeneral.Text = Variables.LANGUAGEs.ToolBox15
            NodeGeneral.Name = "Texte"
            Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox16
            NodeDiv.Name = "Gras"
            ' Gras, Italique and Souligné take 8, 9 and 10, in the same order they are added.
            ' Gras's 8 comes right after the headings' 2 to 7.
            NodeDiv.ImageIndex = 8
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox17
            ' Every Texte item is attached through its own Nodes("Texte") lookup, so this key
            ' string is written once per item, twelve times in all. Each copy has to match the
            ' Name given to the group.
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox18
            NodeDiv.Name = "Italique"
            NodeDiv.ImageIndex = 9
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox19
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox20
            NodeDiv.Name = "Souligné"
            NodeDiv.ImageIndex = 10
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox21
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox22
            NodeDiv.Name = "H1"
            ' The six heading items map level to picture as level plus one. H1 takes 2 and H6
            ' takes 7, so the headings fill 2 through 7, between Hyperlien's 1 and Gras's 8.
            NodeDiv.ImageIndex = 2
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox23
            ' Heading labels follow label = 20 + 2 × level, with the tooltip one above. For H1
            ' that gives ToolBox22 and ToolBox23, and for H4 it gives ToolBox28 and ToolBox29.
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox24
            NodeDiv.Name = "H2"
            NodeDiv.ImageIndex = 3
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox25
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox26
            NodeDiv.Name = "H3"
            ' H3 traced through the two heading rules: the label is 20 + 2 × 3 = ToolBox26, the
            ' tooltip ToolBox27, and the picture 3 + 1 = 4.
            NodeDiv.ImageIndex = 4
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox27
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox28
            NodeDiv.Name = "H4"
            NodeDiv.ImageIndex = 5
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox29
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox30
            NodeDiv.Name = "H5"
            NodeDiv.ImageIndex = 6
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox31
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox32
            NodeDiv.Name = "H6"
            ' H6 is the last heading. Its tooltip ToolBox33 ends the heading run, and Paragraphe
            ' continues at ToolBox34.
            NodeDiv.ImageIndex = 7
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox33
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox34
            NodeDiv.Name = "Paragraphe"
            ' Paragraphe takes 24 and Texte pré-formaté takes 25, adjacent values. Citation de
            ' paragraphe, added between them, takes 17.
            NodeDiv.ImageIndex = 24
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox35
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox36
            NodeDiv.Name = "Citation de paragraphe"
            NodeDiv.ImageIndex = 17
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox37
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox38
            NodeDiv.Name = "Texte pré-formaté"
            NodeDiv.ImageIndex = 25
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox39
            Form1.Insertions.ToolBox1.Nodes("Texte").Nodes.Add(NodeDiv)
            ' Texte is expanded after its twelfth item, the preformatted text entry. As with the
            ' other groups, Expand is called on a fresh key lookup rather than on NodeGeneral.
            Form1.Insertions.ToolBox1.Nodes("Texte").Expand()

            ' Formulaire takes ToolBox40, right after the preformatted text item's tooltip
            ' ToolBox39. Its items start at ToolBox41.
            NodeGeneral = New ToolBox.VSTreeNode()
            NodeGeneral.Text = Variables.LANGUAGEs.ToolBox40
            NodeGeneral.Name = "Formulaire"
            Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox41
            ' This item has the Name "Formulaire", the same key as its group. Code that tells
            ' nodes apart by Name alone must also check the level, because the group and this
            ' child answer to the same key.
            NodeDiv.Name = "Formulaire"
            ' The form item takes 19. Formulaire's ten items use values from 12, for Zone de
            ' texte, up to 29, for Champ de fichier.
            NodeDiv.ImageIndex = 19
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox42
            ' This Add puts the child into the group's own Nodes collection, not into
            ' ToolBox1.Nodes. The top-level collection still holds only one node named
            ' "Formulaire", the group, and the lookups below read that collection.
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox43
            NodeDiv.Name = "Champ de texte"
            ' Champ de texte takes 13 and Zone de texte, added two items later, takes 12. Champ de
            ' texte masqué, between them, takes 23.
            NodeDiv.ImageIndex = 13
            NodeDiv.ToolTipCaption = NodeDiv.Text
            ' Visual Basic names are case-insensitive, so ToolBoX44 reads the same LANGUAGEs
            ' member as ToolBox44.
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBoX44
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox45
            NodeDiv.Name = "Champ de texte masqué"
            NodeDiv.ImageIndex = 23
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox46
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox47
            NodeDiv.Name = "Zone de texte"
            NodeDiv.ImageIndex = 12
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox48
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox49
            NodeDiv.Name = "Case à cocher"
            ' Case à cocher takes 16, one above Bouton's 15, even though Bouton is added after it.
            NodeDiv.ImageIndex = 16
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox50
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox51
            NodeDiv.Name = "Bouton"
            ' Bouton radio below takes 26, so the two button items are not neighbours in index.
            NodeDiv.ImageIndex = 15
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox52
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox53
            NodeDiv.Name = "Bouton radio"
            NodeDiv.ImageIndex = 26
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox54
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox55
            NodeDiv.Name = "Champ d'image"
            NodeDiv.ImageIndex = 20
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox56
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox57
            NodeDiv.Name = "Champ de fichier"
            ' Champ de fichier takes 29, the top of the HTML range. The CSS rule's 30 follows
            ' directly above it.
            NodeDiv.ImageIndex = 29
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox58
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            NodeDiv = New ToolBox.VSTreeNode()
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox60
            NodeDiv.Name = "Etiquette"
            NodeDiv.ImageIndex = 22
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox61
            ' Tenth and last Formulaire item, and the last item the method adds. After it, only
            ' Expand and EndUpdate remain.
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Nodes.Add(NodeDiv)

            ' With this call, each of the four HTML groups has had Expand called once, right after
            ' its last item.
            Form1.Insertions.ToolBox1.Nodes("Formulaire").Expand()
            ' This closes the BeginUpdate at the top of the method. It has to stay after the last
            ' Add and Expand.
            Form1.Insertions.ToolBox1.EndUpdate()

        Catch ex As Exception
            ' Err is set before ShowDialog so the dialog has the exception when it opens.
            ' Execution then falls through to Return Nothing, so the caller gets the same result
            ' whether or not filling succeeded.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try


        ' With no As clause the return type is Object. The value is always Nothing; the method is
        ' called only for its effect on the toolbox.
        Return Nothing
    End Function

    ''' <summary>
    ''' Replaces the toolbox with one expanded group keyed "Général" that holds a single rule entry.
    ''' This key is the same as the HTML general group's, which is why the Clear below is needed.
    ''' </summary>
    Public Shared Function CSS()
        ' The Try covers the same span as in HTML, from BeginUpdate to EndUpdate. A failure while
        ' building the single rule entry therefore also ends in the Deboguer dialog and does not
        ' reach the caller.
        Try

            ' BeginUpdate comes before Clear here too, so removing the previous vocabulary's
            ' groups and adding the rule fall in one update bracket.
            Form1.Insertions.ToolBox1.BeginUpdate()
            ' Whatever was shown before, after this Clear the method ends with exactly two nodes
            ' in the tree: one group and its one child.
            Form1.Insertions.ToolBox1.Nodes.Clear()

            Dim NodeGeneral As New ToolBox.VSTreeNode()
            ' This group uses the same key as HTML's general group but a different label:
            ' ToolBox62 here, ToolBox1 there. The two "Général" groups can therefore read
            ' differently on screen while answering to the same key.
            NodeGeneral.Text = Variables.LANGUAGEs.ToolBox62
            NodeGeneral.Name = "Général"
            Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

            ' Without As, NodeDiv is typed VSTreeNode only when Option Infer is on. Otherwise it
            ' is Object and the member assignments below are late-bound.
            Dim NodeDiv = New ToolBox.VSTreeNode()
            ' The rule's label is ToolBox63 and its tooltip ToolBox64, the same label-then-tooltip
            ' pairing the HTML items use.
            NodeDiv.Text = Variables.LANGUAGEs.ToolBox63
            ' "Règle" is the only item Name this method sets. The JavaScript entries set no Name
            ' at all.
            NodeDiv.Name = "Règle"
            NodeDiv.ImageIndex = 30
            NodeDiv.ToolTipCaption = NodeDiv.Text
            NodeDiv.ToolTipText = Variables.LANGUAGEs.ToolBox64
            ' The key lookup finds the group added just above, because the Clear left it as the
            ' only top-level node.
            Form1.Insertions.ToolBox1.Nodes("Général").Nodes.Add(NodeDiv)
            ' Expand runs right after the only Add, so the group opens showing its single rule.
            Form1.Insertions.ToolBox1.Nodes("Général").Expand()
            ' Pairs with the BeginUpdate on the first line of the Try. Nothing is added after it.
            Form1.Insertions.ToolBox1.EndUpdate()
        Catch ex As Exception
            ' As in HTML, the exception is handed to Deboguer before the dialog opens and is not
            ' rethrown.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try

        ' Always Nothing, as in HTML.
        Return Nothing
    End Function

    ''' <summary>
    ''' Unlike HTML and CSS, this method has no Try/Catch, so any exception goes up to the caller
    ''' instead of to Deboguer. The group labels are fixed French text, not LANGUAGEs entries, and
    ''' no group is expanded, so the list opens collapsed.
    ''' </summary>
    Public Shared Function JavaScript()
        ' BeginUpdate comes before Clear so that emptying and refilling the tree form one update.
        Form1.Insertions.ToolBox1.BeginUpdate()
        ' Clear leaves ToolBox1.Nodes empty. Every group added below is therefore new, and each
        ' Nodes(...) lookup can match only a group created in this method, never one left from
        ' HTML or CSS.
        Form1.Insertions.ToolBox1.Nodes.Clear()

        ' NodeGeneral is reused for all eleven groups this method creates: Tableau, Date,
        ' Evénement and Maths with their entries, then seven more added at the end.
        Dim NodeGeneral As New ToolBox.VSTreeNode()
        NodeGeneral.Text = "Tableau"
        ' The key is copied from the label, so Name and Text are always equal here. Changing a
        ' group's label also changes the key that the Nodes(...) lookups for that group must use.
        NodeGeneral.Name = NodeGeneral.Text
        ' The entries for each group are added before the next group is created. That is why every
        ' Nodes("Tableau") lookup below runs after this Add.
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        ' The entries below set only Text and ImageIndex. They get no Name and no tooltip, so only
        ' their Text tells them apart.
        Dim Noeud As ToolBox.VSTreeNode

        ' Entries written as calls mostly use ImageIndex 33, properties mostly use 31, and the
        ' upper-case Event constants use 32. Follow the neighbouring entries when adding one.
        Noeud = New ToolBox.VSTreeNode()
        ' Array entries are in alphabetical order of member name, concat through valueOf. A new
        ' Array entry goes where its name sorts; for example, "Array.filter()" would fall between
        ' "Array.constructor" and "Array.index".
        Noeud.Text = "Array.concat()"
        Noeud.ImageIndex = 33
        ' Each entry is attached through a fresh Nodes("Tableau") lookup on the top-level
        ' collection, the same pattern HTML uses with its group keys.
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.constructor"
        ' constructor takes 31, while concat just above took 33. The picture follows each entry's
        ' ImageIndex, not its position in the list.
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.index"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.input"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.join()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.lastIndex"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.length"
        ' Array.length is the last of the five Array entries set to 31: constructor, index, input,
        ' lastIndex and length.
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.pop()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.prototype"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.push()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.reverse()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.shift()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.slice()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.sort()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.splice()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.toLocaleString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.toSource()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.toString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Array.unshift()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' Array.valueOf is the twentieth and last entry of Tableau, ending the alphabetical run
        ' that began with concat. The Date group is created right after it.
        Noeud.Text = "Array.valueOf"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Tableau").Nodes.Add(Noeud)

        NodeGeneral = New ToolBox.VSTreeNode()
        ' The Date group's key is "Date", taken from its Text. Its entries begin with the four
        ' prefixed "Date.", then list unprefixed members alphabetically from getDate() to
        ' toUTCString().
        NodeGeneral.Text = "Date"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        Noeud = New ToolBox.VSTreeNode()
        ' Doubled quotes inside a VB string literal stand for one quote character, so the entry
        ' reads Date.parse("").
        Noeud.Text = "Date.parse("""")"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Date.prototype"
        ' Date.prototype is the only Date entry given 31. Every other entry in the Date group
        ' takes 33.
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Date.UTC()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Date.valueOf()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' From here on, Text has no "Date." prefix. Only the group these entries sit in ties them
        ' to Date.
        Noeud.Text = "getDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getDay()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getFullYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getHours()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getMilliseconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getMinutes()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getMonth()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getSeconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getTime()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getTimezoneOffset()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' The UTC getters follow the local ones in the same order of names, Date through Seconds.
        ' They come after getTimezoneOffset() because "getTi" sorts before "getUT".
        Noeud.Text = "getUTCDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCDay()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCFullYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCHours()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCMilliseconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCMinutes()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCMonth()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getUTCSeconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getVarDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "getYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' The unprefixed parse("") sorts under p, between getYear() and setDate(). The prefixed
        ' "Date.parse("")" stays with the other "Date." entries at the top of the group.
        Noeud.Text = "parse("""")"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' The setters mirror the getters name for name: setDate() to setTimezoneOffset(), then the
        ' setUTC entries, then setVarDate() and setYear(). A getter added above usually has a
        ' matching setter to add here.
        Noeud.Text = "setDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setDay()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setFullYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setHours()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setMilliseconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setMinutes()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setMonth()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setSeconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setTime()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setTimezoneOffset()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCDay()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCFullYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCHours()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCMilliseconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCMinutes()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCMonth()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setUTCSeconds()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setVarDate()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "setYear()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' The conversion entries close the group, also in alphabetical order, from toDateString()
        ' to toUTCString().
        Noeud.Text = "toDateString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toGMTString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toLocaleDateString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toLocaleString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toLocaleTimeString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toSource()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toTimeString()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "toUTCString()"
        Noeud.ImageIndex = 33
        ' toUTCString() is the last Date entry. The Evénement group node is created only after it.
        Form1.Insertions.ToolBox1.Nodes("Date").Nodes.Add(Noeud)


        NodeGeneral = New ToolBox.VSTreeNode()
        ' The accented "Evénement" is both Text and key. Every Nodes("Evénement") lookup below has
        ' to carry the same accented é, since a plain "Evenement" is a different string.
        NodeGeneral.Text = "Evénement"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        Noeud = New ToolBox.VSTreeNode()
        ' Event entries run in alphabetical order of member name, ignoring case, so upper-case
        ' constants and lower-case properties interleave: Event.ABORT, Event.ALT_MASK, then
        ' event.altKey.
        Noeud.Text = "Event.ABORT"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.ALT_MASK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.altKey"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.altLeft"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.attrChange"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.attrName"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.BACK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.behaviorCookie"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.behaviorPart"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.BLUR"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.bookmarks"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.boundElements"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.bubbles"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.button"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.cancelable"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.cancelBubble"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.CHANGE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.charCode"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.CLICK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.clientX"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.clientY"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.contentOverflow"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.CONTROL_MASK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.ctrlKey"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.ctrlLeft"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.currentTarget"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.data"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.dataFld"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.dataTransfer"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.DBLCLICK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.detail"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.DRAGDROP"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.ERROR"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.eventPhase"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.FOCUS"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.FORWARD"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.fromElement"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.height"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' Under the case-insensitive ordering, Event.HELP falls between event.height and
        ' Event.KEYDOWN, because "height" sorts before "help" at the fourth letter, i before l.
        Noeud.Text = "Event.HELP"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.KEYDOWN"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.KEYPRESS"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.KEYUP"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.layerX"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.layerY"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.LOAD"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.LOCATE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.META_MASK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.metaKey"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.modifiers"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEDOWN"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEDRAG"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEMOVE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEOUT"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEOVER"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.MOUSEUP"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' Event.MOVE comes after all the MOUSE entries: comparing "mouseup" with "move", the third
        ' letters u and v decide.
        Noeud.Text = "Event.MOVE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.newValue"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.nextPage"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.offsetX"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.offsetY"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.originalTarget"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.pageX"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.pageY"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.prevValue"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.propertyName"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.qualifier"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.rangeOffset"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.rangeParent"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.reason"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.recordset"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.relatedNode"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.relatedTarget"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.repeat"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.RESET"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.RESIZE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.returnValue"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.saveType"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.screenX"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.screenY"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.SCROLL"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.SELECT"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.SHIFT_MASK"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.shiftKey"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.shiftLeft"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.srcElement"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.srcFilter"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.srcUrn"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.SUBMIT"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.target"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.timeStamp"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.toElement"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.type"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Event.UNLOAD"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.view"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.wheelDelta"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.which"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.x"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' Event.XFER_DONE sits between event.x and event.y. "x" is a prefix of "xfer_done", so the
        ' shorter name sorts first.
        Noeud.Text = "Event.XFER_DONE"
        Noeud.ImageIndex = 32
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "event.y"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' After event.y the list switches to method entries without a prefix. They are
        ' alphabetical among themselves, from getPreventDefault() to stopPropagation(), and each
        ' takes 33.
        Noeud.Text = "getPreventDefault()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "initEvent()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "initKeyEvent()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "initMouseEvent()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "initMutationEvent()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "initUIEvent()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "preventBubble()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "preventDefault()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "stopPropagation()"
        Noeud.ImageIndex = 33
        ' stopPropagation() is the last Evénement entry. The Maths group is created next.
        Form1.Insertions.ToolBox1.Nodes("Evénement").Nodes.Add(Noeud)

        NodeGeneral = New ToolBox.VSTreeNode()
        ' The group key is "Maths", with an s that the entries' "Math." prefix lacks. The lookups
        ' below must use "Maths", because "Math" would be a different key.
        NodeGeneral.Text = "Maths"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        Noeud = New ToolBox.VSTreeNode()
        ' Math entries are alphabetical ignoring case, so upper-case constants sit among the
        ' functions by spelling. For example, Math.E falls between Math.cos() and Math.exp().
        Noeud.Text = "Math.abs()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.acos()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.asin()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.atan()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.atan2()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.ceil()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.cos()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.E"
        ' Math.E takes 31, as do LN10, LN2, LOG10E, LOG2E, PI, SQRT1_2 and SQRT2. Every Math entry
        ' written as a call takes 33.
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.exp()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.floor()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.LN10"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' LN10 comes before LN2 because ordering goes character by character, and "1" sorts before
        ' "2".
        Noeud.Text = "Math.LN2"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.log()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.LOG10E"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.LOG2E"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.max()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.min()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.PI"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.pow()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.random()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.round()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.sin()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.sqrt()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.SQRT1_2"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        ' Math.SQRT2 follows Math.SQRT1_2 for the same character-by-character reason: after
        ' "sqrt", "1" comes before "2".
        Noeud.Text = "Math.SQRT2"
        Noeud.ImageIndex = 31
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.tan()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.toSource()"
        Noeud.ImageIndex = 33
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        Noeud = New ToolBox.VSTreeNode()
        Noeud.Text = "Math.toString()"
        Noeud.ImageIndex = 33
        ' Math.toString() is the last Maths entry. From here to the end of the method only groups
        ' are created.
        Form1.Insertions.ToolBox1.Nodes("Maths").Nodes.Add(Noeud)

        NodeGeneral = New ToolBox.VSTreeNode()
        ' Each group from here on gets its key from its Text, as the groups above do, and is added
        ' to the top-level collection after Maths.
        NodeGeneral.Text = "Navigateur"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        NodeGeneral = New ToolBox.VSTreeNode()
        NodeGeneral.Text = "RegExp"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        NodeGeneral = New ToolBox.VSTreeNode()
        ' The key "Opérations" keeps its accent, as do "Déclarations" and "Fenêtre" below, because
        ' Name is copied from Text character for character.
        NodeGeneral.Text = "Opérations"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        NodeGeneral = New ToolBox.VSTreeNode()
        NodeGeneral.Text = "Déclarations"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        ' "Texte" is also a group key in the HTML list. The Clear at the top keeps the two from
        ' being in the tree at the same time.
        NodeGeneral = New ToolBox.VSTreeNode()
        NodeGeneral.Text = "Texte"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        NodeGeneral = New ToolBox.VSTreeNode()
        ' "Fenêtre" keeps its circumflex in the key. Any lookup for this group has to spell it the
        ' same way.
        NodeGeneral.Text = "Fenêtre"
        NodeGeneral.Name = NodeGeneral.Text
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        ' "Evénement JavaScript" is a different key from "Evénement", so the Nodes("Evénement")
        ' lookups above still reach the events group.
        NodeGeneral = New ToolBox.VSTreeNode()
        NodeGeneral.Text = "Evénement JavaScript"
        NodeGeneral.Name = NodeGeneral.Text
        ' This is the eleventh and last group. After this Add, ToolBox1.Nodes holds eleven
        ' top-level groups.
        Form1.Insertions.ToolBox1.Nodes.Add(NodeGeneral)

        ' Closes the BeginUpdate at the top; it follows the last group added.
        Form1.Insertions.ToolBox1.EndUpdate()
        ' Always Nothing, as in the other two methods.
        Return Nothing
    End Function
End Class
