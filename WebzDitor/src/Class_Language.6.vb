' Copies translated strings from the current language XML file onto the Presse_Papier,
' Rechercher_Remplacer and Liste_Erreurs panels of Form1, the preview box inside Liste_Erreurs,
' and a given CSS, HTML or JavaScript editor window. Each method works on its own: it opens the
' file, reads every node in order, and for each L element whose n attribute matches one of its
' keys it writes that element's text into a control property or a shared LANGUAGEs field. Calls do
' not depend on each other and can run in any order. Each call rescans the whole file, so every
' method costs one full pass over it.
Imports WebzDitor.Variables
Imports System.Xml
Imports System.IO

Partial Public Class Class_Language

    ''' <summary>
    ''' Returns Nothing in every case (the Function has no declared type, so it returns Object);
    ''' callers get their result only as changed control text on Form1.Presse_Papier.
    ''' </summary>
    Public Shared Function Box_PressePapier_Langue()
        ' The file path is the startup folder, then "\language\", then the file name held in
        ' Option_WebzDitor.Language, e.g. "<startup>\language\x.xml". If no such file exists, the
        ' method skips the block and leaves every label as it was.
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            ' The reader is created before the Try, so if opening fails the exception goes
            ' straight to the caller and there is nothing to close.
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' Setting the resolver to Nothing stops the reader from fetching external DTDs or
            ' entities that the language file might reference, so only the file's own content is
            ' read.
            LG.XmlResolver = Nothing
            ' Try/Finally without Catch: malformed XML, or a missing column in a Columns(n)
            ' lookup, still throws to the caller, but the file handle is released first.
            Try
            ' Read walks the file node by node in document order. If two L elements share the same
            ' n, the later one is applied last and wins.
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                ' Keys are compared as exact strings, so "0556" or " 556" would
                                ' not match. An L element without an n attribute, and any key not
                                ' listed here, is skipped. Element and attribute names are
                                ' case-sensitive.
                                Select Case LG.GetAttribute("n")

                                    Case "547"
                                        ' ReadString returns the element's text content and moves
                                        ' the reader past it. An empty <L n="547"/> gives "",
                                        ' which clears the menu text.
                                        Form1.Presse_Papier.FloatingToolStripMenuItem.Text = LG.ReadString

                                    Case "548"
                                        Form1.Presse_Papier.DockableToolStripMenuItem.Text = LG.ReadString

                                    Case "549"
                                        Form1.Presse_Papier.AutoHideToolStripMenuItem.Text = LG.ReadString

                                    Case "550"
                                        Form1.Presse_Papier.HideToolStripMenuItem.Text = LG.ReadString

                                    Case "551"
                                        ' ReadString consumes the text, so a second call would not
                                        ' return it again. The value is read once and then copied
                                        ' from the button to the matching menu item, e.g. <L
                                        ' n="551">Abc</L> sets both to "Abc".
                                        Form1.Presse_Papier.ToolStripButton2.Text = LG.ReadString
                                        Form1.Presse_Papier.InsérerToolStripMenuItem.Text = Form1.Presse_Papier.ToolStripButton2.Text

                                    Case "552"
                                        Form1.Presse_Papier.ToolStripButton2.ToolTipText = LG.ReadString
                                        Form1.Presse_Papier.InsérerToolStripMenuItem.ToolTipText = Form1.Presse_Papier.ToolStripButton2.ToolTipText

                                    Case "553"
                                        Form1.Presse_Papier.ToolStripButton1.Text = LG.ReadString
                                        Form1.Presse_Papier.SupprimerToolStripMenuItem.Text = Form1.Presse_Papier.ToolStripButton1.Text

                                    Case "554"
                                        Form1.Presse_Papier.ToolStripButton1.ToolTipText = LG.ReadString
                                        Form1.Presse_Papier.SupprimerToolStripMenuItem.ToolTipText = Form1.Presse_Papier.ToolStripButton1.ToolTipText

                                    Case "555"
                                        ' This needs ListView1 to already have a column at index
                                        ' 0; otherwise the indexer throws and the scan stops,
                                        ' leaving later keys unapplied.
                                        Form1.Presse_Papier.ListView1.Columns(0).Text = LG.ReadString

                                    Case "556"
                                        ' TabText is set first and then mirrored into Text, so one
                                        ' key drives both the tab caption and the window title.
                                        Form1.Presse_Papier.TabText = LG.ReadString()
                                        Form1.Presse_Papier.Text = Form1.Presse_Papier.TabText

                                    Case "557"
                                        Form1.Presse_Papier.ToolTipText = LG.ReadString()

                                End Select
                        End Select
                End Select
            End While
            Finally
            ' This runs on normal end of file and on any exception, so the language file is never
            ' left open by this method.
            LG.Close()
            End Try
        End If
        ' Nothing is returned whether or not the file existed, so the return value can't tell
        ' callers whether any text was applied.
        Return Nothing
    End Function

    ''' <summary>
    ''' Works the same way as the Presse_Papier version but writes into Form1.Rechercher_Remplacer
    ''' and uses keys 558 to 571. Returns Nothing.
    ''' </summary>
    Public Shared Function Box_Rechercher_Remplacer_Langue()
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    Case "558"
                                        Form1.Rechercher_Remplacer.FloatingToolStripMenuItem.Text = LG.ReadString

                                    Case "559"
                                        Form1.Rechercher_Remplacer.DockableToolStripMenuItem.Text = LG.ReadString

                                    Case "560"
                                        Form1.Rechercher_Remplacer.AutoHideToolStripMenuItem.Text = LG.ReadString

                                    Case "561"
                                        Form1.Rechercher_Remplacer.HideToolStripMenuItem.Text = LG.ReadString

                                    Case "562"
                                        ' Unlike the Presse_Papier panel, each toolbar button here
                                        ' has no paired menu item, so each key sets exactly one
                                        ' property.
                                        Form1.Rechercher_Remplacer.ToolStripButton1.Text = LG.ReadString

                                    Case "563"
                                        Form1.Rechercher_Remplacer.ToolStripButton1.ToolTipText = LG.ReadString

                                    Case "564"
                                        Form1.Rechercher_Remplacer.ToolStripButton2.Text = LG.ReadString

                                    Case "565"
                                        Form1.Rechercher_Remplacer.ToolStripButton2.ToolTipText = LG.ReadString

                                    Case "566"
                                        Form1.Rechercher_Remplacer.ToolStripButton3.Text = LG.ReadString

                                    Case "567"
                                        Form1.Rechercher_Remplacer.ToolStripButton3.ToolTipText = LG.ReadString

                                    Case "568"
                                        Form1.Rechercher_Remplacer.Label1.Text = LG.ReadString()

                                    Case "569"
                                        Form1.Rechercher_Remplacer.Label2.Text = LG.ReadString()

                                    Case "570"
                                        ' Same pairing as the other panels: the tab caption is
                                        ' read once and copied into Text, because a second
                                        ' ReadString would not return the same content.
                                        Form1.Rechercher_Remplacer.TabText = LG.ReadString()
                                        Form1.Rechercher_Remplacer.Text = Form1.Rechercher_Remplacer.TabText

                                    Case "571"
                                        Form1.Rechercher_Remplacer.ToolTipText = LG.ReadString()

                                End Select
                        End Select
                End Select
            End While
            Finally
            ' This releases the file even if a label assignment above throws, so the next language
            ' method can reopen it.
            LG.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Only two keys are handled, both on Box_Validation_Apercu_Fichier1 nested inside
    ''' Liste_Erreurs. That control must already exist when this runs, or the member access fails
    ''' inside the Try and the exception reaches the caller.
    ''' </summary>
    Public Shared Function Box_Validation_Apercu_Fichier_Langue()
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    Case "572"
                                        Form1.Liste_Erreurs.Box_Validation_Apercu_Fichier1.Label1.Text = LG.ReadString

                                    Case "573"
                                        Form1.Liste_Erreurs.Box_Validation_Apercu_Fichier1.Label2.Text = LG.ReadString

                                End Select
                        End Select
                End Select
            End While
            Finally
            LG.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Covers Liste_Erreurs with keys 574 to 605. Most keys set control text, but 578 to 584 only
    ''' store strings in shared LANGUAGEs fields.
    ''' </summary>
    Public Shared Function Box_Validateur_Langue()
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    Case "574"
                                        Form1.Liste_Erreurs.FloatingToolStripMenuItem.Text = LG.ReadString

                                    Case "575"
                                        Form1.Liste_Erreurs.DockableToolStripMenuItem.Text = LG.ReadString

                                    Case "576"
                                        Form1.Liste_Erreurs.AutoHideToolStripMenuItem.Text = LG.ReadString

                                    Case "577"
                                        Form1.Liste_Erreurs.HideToolStripMenuItem.Text = LG.ReadString

                                    Case "578"
                                        ' These seven keys go into LANGUAGEs.Val18 to Val24
                                        ' instead of a control, so nothing on screen changes here.
                                        ' The stored strings stay until another load overwrites
                                        ' them, and if a key is absent from the file the field
                                        ' keeps its previous value.
                                        LANGUAGEs.Val18 = LG.ReadString

                                    Case "579"
                                        LANGUAGEs.Val19 = LG.ReadString

                                    Case "580"
                                        LANGUAGEs.Val20 = LG.ReadString

                                    Case "581"
                                        LANGUAGEs.Val21 = LG.ReadString

                                    Case "582"
                                        LANGUAGEs.Val22 = LG.ReadString

                                    Case "583"
                                        LANGUAGEs.Val23 = LG.ReadString

                                    Case "584"
                                        LANGUAGEs.Val24 = LG.ReadString

                                    Case "585"
                                        Form1.Liste_Erreurs.ToolStripButton1.Text = LG.ReadString()

                                    Case "586"
                                        Form1.Liste_Erreurs.ToolStripButton1.ToolTipText = LG.ReadString()

                                    Case "587"
                                        Form1.Liste_Erreurs.ToolStripButton2.Text = LG.ReadString()

                                    Case "588"
                                        Form1.Liste_Erreurs.ToolStripButton2.ToolTipText = LG.ReadString()

                                    Case "589"
                                        ' Column indexes 1 to 3 are fixed here, so ListView1 needs
                                        ' at least four columns. Column 0 is not relabelled by
                                        ' this method.
                                        Form1.Liste_Erreurs.ListView1.Columns(1).Text = LG.ReadString()

                                    Case "590"
                                        Form1.Liste_Erreurs.ListView1.Columns(2).Text = LG.ReadString()

                                    Case "591"
                                        Form1.Liste_Erreurs.ListView1.Columns(3).Text = LG.ReadString()

                                    Case "592"
                                        Form1.Liste_Erreurs.tabPage1.Text = LG.ReadString()

                                    Case "593"
                                        Form1.Liste_Erreurs.ToolStripButton3.Text = LG.ReadString()

                                    Case "594"
                                        Form1.Liste_Erreurs.ToolStripButton3.ToolTipText = LG.ReadString()

                                    Case "595"
                                        ' ListView2 and ListView3 each have only column 0
                                        ' relabelled (keys 595 and 602). Each list needs at least
                                        ' one column before this runs.
                                        Form1.Liste_Erreurs.ListView2.Columns(0).Text = LG.ReadString()

                                    Case "596"
                                        Form1.Liste_Erreurs.tabPage2.Text = LG.ReadString()

                                    Case "597"
                                        Form1.Liste_Erreurs.ToolStripButton5.Text = LG.ReadString()

                                    Case "598"
                                        Form1.Liste_Erreurs.ToolStripButton5.ToolTipText = LG.ReadString()

                                    Case "599"
                                        Form1.Liste_Erreurs.tabPage3.Text = LG.ReadString()

                                    Case "600"
                                        Form1.Liste_Erreurs.ToolStripSplitButton4.Text = LG.ReadString()

                                    Case "601"
                                        Form1.Liste_Erreurs.ToolStripSplitButton4.ToolTipText = LG.ReadString()

                                    Case "602"
                                        Form1.Liste_Erreurs.ListView3.Columns(0).Text = LG.ReadString()

                                    Case "603"
                                        Form1.Liste_Erreurs.tabPage4.Text = LG.ReadString()

                                    Case "604"
                                        ' As on the other panels, the tab caption is read once and
                                        ' reused for Text, e.g. <L n="604">Abc</L> gives TabText
                                        ' "Abc" and Text "Abc".
                                        Form1.Liste_Erreurs.TabText = LG.ReadString()
                                        Form1.Liste_Erreurs.Text = Form1.Liste_Erreurs.TabText

                                    Case "605"
                                        Form1.Liste_Erreurs.ToolTipText = LG.ReadString()

                                End Select
                        End Select
                End Select
            End While
            Finally
            ' Closing in Finally covers the longest key list in this file, where an index error in
            ' any Columns lookup would otherwise leave the reader open.
            LG.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Labels only the editor window passed in, so each open document calls this with its own
    ''' window. Keys 27 to 51 are read from the same L entries as the HTML and JavaScript editor
    ''' versions, so all three show identical menu text.
    ''' </summary>
    Public Shared Function Doc_Editeur_CSS_Langue(ByVal Fenetre As doc_Editeur_CSS)
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    ' Keys 606 and 607 refill the shared LANGUAGEs.Val25 and Val26
                                    ' on every call. Labelling several windows rewrites the same
                                    ' values from the same file, which changes nothing.
                                    Case "606"
                                        LANGUAGEs.Val25 = LG.ReadString

                                    Case "607"
                                        LANGUAGEs.Val26 = LG.ReadString

                                    ' Only odd keys from 27 to 51 are handled here. Even keys in
                                    ' that range are not handled and are skipped.
                                    Case "27"
                                        Fenetre.FermerToolStripMenuItem2.Text = LG.ReadString

                                    Case "29"
                                        Fenetre.FermerToutToolStripMenuItem2.Text = LG.ReadString

                                    Case "31"
                                        Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = LG.ReadString

                                    Case "39"
                                        Fenetre.AnnulerToolStripMenuItem.Text = LG.ReadString

                                    Case "41"
                                        Fenetre.RétablirToolStripMenuItem.Text = LG.ReadString

                                    Case "43"
                                        Fenetre.CouperToolStripMenuItem.Text = LG.ReadString

                                    Case "45"
                                        Fenetre.CopierToolStripMenuItem.Text = LG.ReadString

                                    Case "47"
                                        Fenetre.CollerToolStripMenuItem.Text = LG.ReadString

                                    Case "49"
                                        Fenetre.SupprimerToolStripMenuItem.Text = LG.ReadString

                                    Case "51"
                                        Fenetre.SélectionnerToutToolStripMenuItem.Text = LG.ReadString

                                    Case "608"
                                        ' Key 608 goes to tabPage2 and key 609 to tabPage1, in
                                        ' that order. Swapping the keys in the file would swap the
                                        ' two tab captions.
                                        Fenetre.tabPage2.Text = LG.ReadString

                                    Case "609"
                                        Fenetre.tabPage1.Text = LG.ReadString

                                End Select
                        End Select
                End Select
            End While
            Finally
            ' The reader is closed before returning, even when Fenetre is Nothing and the first
            ' matching key throws.
            LG.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Its body matches the CSS version key for key; only the parameter type differs. A text change
    ''' meant for one editor type's menus must be made here and in the other two methods.
    ''' </summary>
    Public Shared Function Doc_Editeur_HTML_Langue(ByVal Fenetre As doc_Editeur_HTML)
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    ' Because these shared fields are also written by the CSS and
                                    ' JavaScript versions, the value left in Val25 and Val26 is
                                    ' whatever the most recent editor call read from the file.
                                    Case "606"
                                        LANGUAGEs.Val25 = LG.ReadString

                                    Case "607"
                                        LANGUAGEs.Val26 = LG.ReadString

                                    Case "27"
                                        Fenetre.FermerToolStripMenuItem2.Text = LG.ReadString

                                    Case "29"
                                        Fenetre.FermerToutToolStripMenuItem2.Text = LG.ReadString

                                    Case "31"
                                        Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = LG.ReadString

                                    Case "39"
                                        Fenetre.AnnulerToolStripMenuItem.Text = LG.ReadString

                                    Case "41"
                                        Fenetre.RétablirToolStripMenuItem.Text = LG.ReadString

                                    Case "43"
                                        Fenetre.CouperToolStripMenuItem.Text = LG.ReadString

                                    Case "45"
                                        Fenetre.CopierToolStripMenuItem.Text = LG.ReadString

                                    Case "47"
                                        Fenetre.CollerToolStripMenuItem.Text = LG.ReadString

                                    Case "49"
                                        Fenetre.SupprimerToolStripMenuItem.Text = LG.ReadString

                                    Case "51"
                                        Fenetre.SélectionnerToutToolStripMenuItem.Text = LG.ReadString

                                    Case "608"
                                        ' Both tab pages are relabelled here, just as in the CSS
                                        ' version.
                                        Fenetre.tabPage2.Text = LG.ReadString

                                    Case "609"
                                        Fenetre.tabPage1.Text = LG.ReadString

                                End Select
                        End Select
                End Select
            End While
            Finally
            LG.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Same scan and key handling as the other editor methods. It handles the shared keys 606, 607
    ''' and 27 to 51, but only one of the two tab keys.
    ''' </summary>
    Public Shared Function Doc_Editeur_JavaScript_Langue(ByVal Fenetre As doc_Editeur_JavaScript)
        If File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Dim LG As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            LG.XmlResolver = Nothing
            Try
            While LG.Read
                Select Case LG.NodeType
                    Case XmlNodeType.Element
                        Select Case LG.Name
                            Case "L"
                                Select Case LG.GetAttribute("n")

                                    Case "606"
                                        LANGUAGEs.Val25 = LG.ReadString

                                    Case "607"
                                        LANGUAGEs.Val26 = LG.ReadString

                                    Case "27"
                                        Fenetre.FermerToolStripMenuItem2.Text = LG.ReadString

                                    Case "29"
                                        Fenetre.FermerToutToolStripMenuItem2.Text = LG.ReadString

                                    Case "31"
                                        Fenetre.FermerToutSaufCeDocumentToolStripMenuItem2.Text = LG.ReadString

                                    Case "39"
                                        Fenetre.AnnulerToolStripMenuItem.Text = LG.ReadString

                                    Case "41"
                                        Fenetre.RétablirToolStripMenuItem.Text = LG.ReadString

                                    Case "43"
                                        Fenetre.CouperToolStripMenuItem.Text = LG.ReadString

                                    Case "45"
                                        Fenetre.CopierToolStripMenuItem.Text = LG.ReadString

                                    Case "47"
                                        Fenetre.CollerToolStripMenuItem.Text = LG.ReadString

                                    Case "49"
                                        Fenetre.SupprimerToolStripMenuItem.Text = LG.ReadString

                                    Case "51"
                                        Fenetre.SélectionnerToutToolStripMenuItem.Text = LG.ReadString

                                    ' Key 608 is not listed in this method, so tabPage2 of a
                                    ' JavaScript editor window keeps whatever text it had; only
                                    ' tabPage1 gets key 609.
                                    Case "609"
                                        Fenetre.tabPage1.Text = LG.ReadString

                                End Select
                        End Select
                End Select
            End While
            Finally
            ' This closes the file as in the other methods, so calling several editor methods back
            ' to back never has two readers open on it from this class.
            LG.Close()
            End Try
        End If
        ' Returns Nothing like every method here; the relabelled window is the only visible
        ' effect.
        Return Nothing
    End Function

End Class
