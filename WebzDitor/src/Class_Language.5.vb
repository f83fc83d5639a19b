' Pushes translated text from the selected language XML file onto the controls of several windows
' and docked panels, and into a few shared LANGUAGEs fields. Every method follows the same path:
' check that the file exists in the startup folder's language directory, stream it with
' XmlTextReader, and for each "L" element match its "n" attribute against a fixed block of numeric
' IDs, assigning the element's text to one target. Each method reopens and scans the whole file on
' its own, so they can be called in any order, but the target objects and their child controls
' must already exist. If the file is missing, nothing is changed.
Partial Public Class Class_Language
    ''' <summary>
    ''' Handles IDs 477–486. Three of them go into LANGUAGEs.Val14–Val16 for use elsewhere. The rest
    ''' go into the labels, buttons, file dialog title and window caption of Nouveau_outil_externe.
    ''' The function is declared without a return type, so it returns Object, and the result is
    ''' always Nothing.
    ''' </summary>
    Public Shared Function Nouveau_outil_externe_Langue()
        ' The path is the startup folder plus "\language\" plus the configured file name. When
        ' that file is absent, the whole body is skipped and every control keeps the text it
        ' already had.
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            ' XmlTextReader reads the file forward-only, so the IDs may appear in any order within
            ' the file.
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' Read moves to the next node and returns False at the end of the document, which ends
            ' the loop. A malformed file throws partway through, and any strings assigned before
            ' the error stay applied.
            Do While (reader.Read())
                Select Case reader.NodeType
                    ' Only start tags are examined; text, comment and end-tag nodes fall through
                    ' both Select blocks untouched.
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            ' Element names are compared case-sensitively, so only elements named
                            ' exactly "L" supply strings.
                            Case "L"
                                ' GetAttribute gives Nothing when "n" is absent, which equals none
                                ' of the IDs, so such elements are ignored. If an ID occurs twice,
                                ' the later element wins because the scan always runs to the end
                                ' of the file.
                                If reader.GetAttribute("n") = "477" Then
                                    ' ReadString returns the element's text content and moves the
                                    ' reader past it. For example, <L n="477">Text</L> leaves
                                    ' Val14 holding "Text". Box_Explorateur_Fichier_Langue also
                                    ' writes Val14 (ID 518), so the stored value comes from
                                    ' whichever of the two methods ran last.
                                    LANGUAGEs.Val14 = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "478" Then
                                    LANGUAGEs.Val15 = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "479" Then
                                    LANGUAGEs.Val16 = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "480" Then
                                    Nouveau_outil_externe.Label2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "481" Then
                                    Nouveau_outil_externe.Label1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "482" Then
                                    Nouveau_outil_externe.Button1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "483" Then
                                    Nouveau_outil_externe.OK_Button.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "484" Then
                                    Nouveau_outil_externe.Cancel_Button.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "485" Then
                                    ' Sets the Title of the dialog box, not of the form.
                                    Nouveau_outil_externe.OpenFileDialog1.Title = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "486" Then
                                    ' ID 486 is the form's own caption.
                                    Nouveau_outil_externe.Text = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            ' The reader is closed whenever the Using block is left.
            End Using
        End If
        ' Nothing is returned whether or not the file was found, so callers get no sign that
        ' anything was applied.
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 487–491 for Recuperer_fichier_non_enregistrer, using the same scan as the method
    ''' above.
    ''' </summary>
    Public Shared Function Recuperer_fichier_non_enregistrer_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "487" Then
                                    Recuperer_fichier_non_enregistrer.Label2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "488" Then
                                    Recuperer_fichier_non_enregistrer.Label1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "489" Then
                                    ' Columns(0) requires the list view to already have at least
                                    ' one column when this runs; otherwise the indexer throws.
                                    Recuperer_fichier_non_enregistrer.ListView1.Columns(0).Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "490" Then
                                    Recuperer_fichier_non_enregistrer.Cancel_Button.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "491" Then
                                    ' ID 491 is the window caption.
                                    Recuperer_fichier_non_enregistrer.Text = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 492–503 for the CSSs panel reached through Form1. Every branch dereferences
    ''' Form1.CSSs, so it must be non-Nothing before this is called.
    ''' </summary>
    Public Shared Function Box_CSS_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "492" Then
									' IDs 492–495 label the four docking-mode menu entries. The
									' same four-entry pattern recurs for the file explorer,
									' insertion and inspector panels below.
									Form1.CSSs.FloatingToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "493" Then
									Form1.CSSs.DockableToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "494" Then
									Form1.CSSs.AutoHideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "495" Then
									Form1.CSSs.HideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "496" Then
									' Copying TabText into Text right after it is read keeps the
									' tab label and the window text identical from one string.
									Form1.CSSs.TabText = reader.ReadString
									Form1.CSSs.Text = Form1.CSSs.TabText
                                ElseIf reader.GetAttribute("n") = "497" Then
									' This is the panel's own tooltip, separate from the tab
									' caption set by ID 496.
									Form1.CSSs.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "498" Then
									' One string supplies both the caption and the tooltip of
									' ToolStripButton1. ToolStripButton2 instead takes separate
									' IDs, 499 and 500, for those two.
									Form1.CSSs.ToolStripButton1.Text = reader.ReadString
									Form1.CSSs.ToolStripButton1.ToolTipText = Form1.CSSs.ToolStripButton1.Text
                                ElseIf reader.GetAttribute("n") = "499" Then
									Form1.CSSs.ToolStripButton2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "500" Then
									Form1.CSSs.ToolStripButton2.ToolTipText = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "501" Then
									' The three tree nodes are addressed by position in the root
									' Nodes collection. The tree must therefore already hold at
									' least three root nodes, and reordering them would attach the
									' labels to the wrong nodes.
									Form1.CSSs.TreeView1.Nodes(0).Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "502" Then
									Form1.CSSs.TreeView1.Nodes(1).Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "503" Then
									Form1.CSSs.TreeView1.Nodes(2).Text = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 504–513 for box_CSS_Aouter_Classe: four labels, a group box, two radio buttons,
    ''' the OK and Cancel buttons and the window caption.
    ''' </summary>
    Public Shared Function Box_CSS_Ajouter_Classe_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "504" Then
                                    box_CSS_Aouter_Classe.Label1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "505" Then
                                    box_CSS_Aouter_Classe.Label2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "506" Then
                                    box_CSS_Aouter_Classe.Label3.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "507" Then
                                    box_CSS_Aouter_Classe.GroupBox1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "508" Then
                                    box_CSS_Aouter_Classe.RadioButton1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "509" Then
                                    box_CSS_Aouter_Classe.RadioButton2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "510" Then
                                    box_CSS_Aouter_Classe.Label4.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "511" Then
                                    box_CSS_Aouter_Classe.OK_Button.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "512" Then
                                    box_CSS_Aouter_Classe.Cancel_Button.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "513" Then
                                    box_CSS_Aouter_Classe.Text = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 514–533 for the file explorer panel, the largest block here. Several of its
    ''' strings are also copied to a second control.
    ''' </summary>
    Public Shared Function Box_Explorateur_Fichier_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "514" Then
									Form1.Explorateur_de_Fichiers.FloatingToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "515" Then
									Form1.Explorateur_de_Fichiers.DockableToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "516" Then
									Form1.Explorateur_de_Fichiers.AutoHideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "517" Then
									Form1.Explorateur_de_Fichiers.HideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "518" Then
                                    ' IDs 518 and 519 do not touch any control. They only store
                                    ' text in LANGUAGEs, and 518 overwrites the Val14 that ID 477
                                    ' may have set.
                                    LANGUAGEs.Val14 = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "519" Then
                                    LANGUAGEs.Val17 = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "520" Then
									Form1.Explorateur_de_Fichiers.TabPage1.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "521" Then
									Form1.Explorateur_de_Fichiers.TabPage2.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "522" Then
									' For each of IDs 522–525, the text is set on column N of lv1
									' and then copied to column N of lv2. Both lists therefore
									' need at least four columns before this runs.
									Form1.Explorateur_de_Fichiers.lv1.Columns(0).Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.lv2.Columns(0).Text = Form1.Explorateur_de_Fichiers.lv1.Columns(0).Text
                                ElseIf reader.GetAttribute("n") = "523" Then
									Form1.Explorateur_de_Fichiers.lv1.Columns(1).Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.lv2.Columns(1).Text = Form1.Explorateur_de_Fichiers.lv1.Columns(1).Text
                                ElseIf reader.GetAttribute("n") = "524" Then
									Form1.Explorateur_de_Fichiers.lv1.Columns(2).Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.lv2.Columns(2).Text = Form1.Explorateur_de_Fichiers.lv1.Columns(2).Text
                                ElseIf reader.GetAttribute("n") = "525" Then
									Form1.Explorateur_de_Fichiers.lv1.Columns(3).Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.lv2.Columns(3).Text = Form1.Explorateur_de_Fichiers.lv1.Columns(3).Text
                                ElseIf reader.GetAttribute("n") = "526" Then
									' For each of IDs 526–531, a named menu item is labelled and
									' the text is copied to a numbered ToolStripMenuItem, so two
									' menus read alike. For example, 526 sets
									' OuvrirToolStripMenuItem and then ToolStripMenuItem1.
									Form1.Explorateur_de_Fichiers.OuvrirToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem1.Text = Form1.Explorateur_de_Fichiers.OuvrirToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "527" Then
									Form1.Explorateur_de_Fichiers.NouveauToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem4.Text = Form1.Explorateur_de_Fichiers.NouveauToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "528" Then
									Form1.Explorateur_de_Fichiers.CopierToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem5.Text = Form1.Explorateur_de_Fichiers.CopierToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "529" Then
									Form1.Explorateur_de_Fichiers.CollerToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem6.Text = Form1.Explorateur_de_Fichiers.CollerToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "530" Then
									Form1.Explorateur_de_Fichiers.SupprimerToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem7.Text = Form1.Explorateur_de_Fichiers.SupprimerToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "531" Then
									Form1.Explorateur_de_Fichiers.RenommerToolStripMenuItem.Text = reader.ReadString
									Form1.Explorateur_de_Fichiers.ToolStripMenuItem8.Text = Form1.Explorateur_de_Fichiers.RenommerToolStripMenuItem.Text
                                ElseIf reader.GetAttribute("n") = "532" Then
									' As with the CSS panel, the tab caption is read once and
									' mirrored into Text.
									Form1.Explorateur_de_Fichiers.TabText = reader.ReadString
									Form1.Explorateur_de_Fichiers.Text = Form1.Explorateur_de_Fichiers.TabText
                                ElseIf reader.GetAttribute("n") = "533" Then
									Form1.Explorateur_de_Fichiers.ToolTipText = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 534–539 for the Insertions panel: only the docking menu entries, the tab caption
    ''' and the tooltip.
    ''' </summary>
    Public Shared Function Box_Insertion_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "534" Then
									Form1.Insertions.FloatingToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "535" Then
									Form1.Insertions.DockableToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "536" Then
									Form1.Insertions.AutoHideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "537" Then
									Form1.Insertions.HideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "538" Then
									Form1.Insertions.TabText = reader.ReadString
									Form1.Insertions.Text = Form1.Insertions.TabText
                                ElseIf reader.GetAttribute("n") = "539" Then
									Form1.Insertions.ToolTipText = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Handles IDs 540–546 for the Inspecteurs panel. It has the same layout as
    ''' Box_Insertion_Langue plus one toolbar button.
    ''' </summary>
    Public Shared Function Box_Inspecteur_Langue()
        If System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
            Using reader As New System.Xml.XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        Select Case reader.Name
                            Case "L"
                                If reader.GetAttribute("n") = "540" Then
									Form1.Inspecteurs.FloatingToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "541" Then
									Form1.Inspecteurs.DockableToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "542" Then
									Form1.Inspecteurs.AutoHideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "543" Then
									Form1.Inspecteurs.HideToolStripMenuItem.Text = reader.ReadString
                                ElseIf reader.GetAttribute("n") = "544" Then
									Form1.Inspecteurs.ToolStripButton1.Text = reader.ReadString
									' The tooltip repeats the button caption, as for the CSS
									' panel's first button, so ID 544 sets both.
									Form1.Inspecteurs.ToolStripButton1.ToolTipText = Form1.Inspecteurs.ToolStripButton1.Text
                                ElseIf reader.GetAttribute("n") = "545" Then
									Form1.Inspecteurs.TabText = reader.ReadString
									Form1.Inspecteurs.Text = Form1.Inspecteurs.TabText
                                ElseIf reader.GetAttribute("n") = "546" Then
									Form1.Inspecteurs.ToolTipText = reader.ReadString
                                End If
                        End Select
                End Select
            Loop
            End Using
        End If
        ' As in every method here, the result is Nothing regardless of whether the file was read.
        Return Nothing
    End Function
End Class
