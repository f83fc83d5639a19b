' Applies translated captions from the XML language file named in Option_WebzDitor.Language to the
' insertion dialogs, and stores toolbox labels in LANGUAGEs. Every method follows the same
' pattern. It checks that the file exists in the language folder beside the executable, streams it
' with an XmlTextReader, and uses the n attribute of each element named L as a key that picks
' which caption receives that element's text. The methods share no state, and each opens, scans
' and closes the file on its own. They can therefore be called in any order, and calling several
' means several full passes over the file.
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml

Partial Public Class Class_Language

    ''' <summary>
    ''' Sets the captions of the Insertion_Formulaire controls and its title from keys 734 to 741.
    ''' If the language file is missing, nothing changes and the controls keep their current text.
    ''' The function has no declared type, so it returns Object, and that value is always Nothing;
    ''' callers rely only on the side effects.
    ''' </summary>
    Public Shared Function Insertion_Formulaire_Langue()

        ' File.Exists returns false rather than throwing for a malformed or inaccessible path, so
        ' those cases skip straight to Return Nothing just like a missing file.
        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            ' Clearing the resolver stops the reader from fetching external DTDs or entities
            ' referenced by the file, so only the file's own content is parsed.
            XM.XmlResolver = Nothing

            Try
            ' Read visits every node in document order, and only element nodes named L are acted
            ' on. Other elements, text and comments are passed over, so the L entries may sit at
            ' any nesting depth.
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                ' The n attribute is compared as a string, so "0734" or " 734"
                                ' does not match "734", and an L element without n gives Nothing
                                ' and matches no case. ReadString returns the element's text and
                                ' moves the reader past it, so an empty element yields an empty
                                ' caption. If a key appears twice, the later element wins because
                                ' each match overwrites the earlier one.
                                Select Case XM.GetAttribute("n")
                                    Case "734" : Insertion_Formulaire.Label1.Text = XM.ReadString
                                    Case "735" : Insertion_Formulaire.Button1.Text = XM.ReadString
                                    Case "736" : Insertion_Formulaire.Label2.Text = XM.ReadString
                                    Case "737" : Insertion_Formulaire.Label3.Text = XM.ReadString
                                    Case "738" : Insertion_Formulaire.Label4.Text = XM.ReadString
                                    Case "739" : Insertion_Formulaire.OK_Button.Text = XM.ReadString
                                    Case "740" : Insertion_Formulaire.Cancel_Button.Text = XM.ReadString
                                    Case "741" : Insertion_Formulaire.Text = XM.ReadString

                                End Select

                        End Select

                End Select

            End While

            Finally
            ' The Finally block closes the file even when malformed XML makes Read throw. The
            ' XmlException still reaches the caller, and captions assigned before the bad node
            ' stay in place.
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Runs the same pass for the Insertion_Hyperlien dialog using keys 742 to 749, where key 749
    ''' sets the window title.
    ''' </summary>
    Public Shared Function Insertion_Hyperlien_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")
                                    ' Keys here do not follow control-name order: 742 fills Label2
                                    ' and 743 fills Label1. When editing an entry, go by the key
                                    ' rather than its position in the list.
                                    Case "742" : Insertion_Hyperlien.Label2.Text = XM.ReadString
                                    Case "743" : Insertion_Hyperlien.Label1.Text = XM.ReadString
                                    Case "744" : Insertion_Hyperlien.Button1.Text = XM.ReadString
                                    Case "745" : Insertion_Hyperlien.Label3.Text = XM.ReadString
                                    Case "746" : Insertion_Hyperlien.Label4.Text = XM.ReadString
                                    Case "747" : Insertion_Hyperlien.OK_Button.Text = XM.ReadString
                                    Case "748" : Insertion_Hyperlien.Cancel_Button.Text = XM.ReadString
                                    Case "749" : Insertion_Hyperlien.Text = XM.ReadString

                                End Select

                        End Select

                End Select

            End While

            Finally
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Translates the Insertion_Image dialog from keys 750 to 757 and, in the same pass, stores
    ''' keys 727 and 728 in LANGUAGEs.Val29 and Val30.
    ''' </summary>
    Public Shared Function Insertion_Image_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")
                                    ' These two strings go to shared fields rather than controls,
                                    ' so they only take effect where other code reads Val29 and
                                    ' Val30 after this method has run. A missing key leaves the
                                    ' field with whatever it held before.
                                    Case "727" : LANGUAGEs.Val29 = XM.ReadString
                                    Case "728" : LANGUAGEs.Val30 = XM.ReadString
                                    Case "750" : Insertion_Image.Label1.Text = XM.ReadString
                                    Case "751" : Insertion_Image.Button1.Text = XM.ReadString
                                    Case "752" : Insertion_Image.GroupBox1.Text = XM.ReadString
                                    Case "753" : Insertion_Image.Label2.Text = XM.ReadString
                                    Case "754" : Insertion_Image.Label3.Text = XM.ReadString
                                    Case "755" : Insertion_Image.OK_Button.Text = XM.ReadString
                                    Case "756" : Insertion_Image.Cancel_Button.Text = XM.ReadString
                                    Case "757" : Insertion_Image.Text = XM.ReadString
                                End Select

                        End Select

                End Select

            End While

            Finally
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Translates the Insertion_Messagerie dialog from keys 758 to 762, the smallest set in this
    ''' file: two labels, the two buttons and the title.
    ''' </summary>
    Public Shared Function Insertion_Messagerie_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")

                                    Case "758" : Insertion_Messagerie.Label1.Text = XM.ReadString
                                    Case "759" : Insertion_Messagerie.Label2.Text = XM.ReadString
                                    Case "760" : Insertion_Messagerie.OK_Button.Text = XM.ReadString
                                    Case "761" : Insertion_Messagerie.Cancel_Button.Text = XM.ReadString
                                    Case "762" : Insertion_Messagerie.Text = XM.ReadString

                                End Select

                        End Select

                End Select

            End While

            Finally
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Translates the Insertion_Tableau dialog from keys 763 to 772. Labels run in order at 763 to
    ''' 769, followed by OK, Cancel and the title.
    ''' </summary>
    Public Shared Function Insertion_Tableau_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")

                                    ' For 763 to 769 the label number is the key minus 762; for
                                    ' example, 766 minus 762 gives 4, so key 766 fills Label4.
                                    Case "763" : Insertion_Tableau.Label1.Text = XM.ReadString
                                    Case "764" : Insertion_Tableau.Label2.Text = XM.ReadString
                                    Case "765" : Insertion_Tableau.Label3.Text = XM.ReadString
                                    Case "766" : Insertion_Tableau.Label4.Text = XM.ReadString
                                    Case "767" : Insertion_Tableau.Label5.Text = XM.ReadString
                                    Case "768" : Insertion_Tableau.Label6.Text = XM.ReadString
                                    Case "769" : Insertion_Tableau.Label7.Text = XM.ReadString
                                    Case "770" : Insertion_Tableau.OK_Button.Text = XM.ReadString
                                    Case "771" : Insertion_Tableau.Cancel_Button.Text = XM.ReadString
                                    Case "772" : Insertion_Tableau.Text = XM.ReadString

                                End Select

                        End Select

                End Select

            End While

            Finally
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Translates Insertion_Zone_Texte from keys 773 to 782, including its two check box captions
    ''' at 777 and 778. Label5 comes after them at 779.
    ''' </summary>
    Public Shared Function Insertion_Zone_Texte_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")

                                    Case "773" : Insertion_Zone_Texte.Label1.Text = XM.ReadString
                                    Case "774" : Insertion_Zone_Texte.Label2.Text = XM.ReadString
                                    Case "775" : Insertion_Zone_Texte.Label3.Text = XM.ReadString
                                    Case "776" : Insertion_Zone_Texte.Label4.Text = XM.ReadString
                                    Case "777" : Insertion_Zone_Texte.CheckBox1.Text = XM.ReadString
                                    Case "778" : Insertion_Zone_Texte.CheckBox2.Text = XM.ReadString
                                    Case "779" : Insertion_Zone_Texte.Label5.Text = XM.ReadString
                                    Case "780" : Insertion_Zone_Texte.OK_Button.Text = XM.ReadString
                                    Case "781" : Insertion_Zone_Texte.Cancel_Button.Text = XM.ReadString
                                    ' Key 782 ends this dialog's range and ToolBox_Item_Langue
                                    ' starts at 783. Each dialog therefore owns one contiguous run
                                    ' of keys, and no key is used by two of these methods.
                                    Case "782" : Insertion_Zone_Texte.Text = XM.ReadString


                                End Select

                        End Select

                End Select

            End While

            Finally
            XM.Close()
            End Try

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Fills the LANGUAGEs.ToolBox fields with toolbox item names from keys 783 to 846. It writes
    ''' only to shared fields and touches no control, so the text reaches the toolbox only through
    ''' code that reads these fields afterwards.
    ''' </summary>
    Public Shared Function ToolBox_Item_Langue()

        If (System.IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language)) Then


            Dim XM As XmlTextReader

            XM = New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)
            XM.XmlResolver = Nothing

            Try
            While XM.Read

                Select Case XM.NodeType

                    Case XmlNodeType.Element

                        Select Case XM.Name


                            Case "L"

                                Select Case XM.GetAttribute("n")

                                    ' Keys 783 to 840 map to ToolBox1 through ToolBox58 by
                                    ' subtracting 782; for example, 800 minus 782 gives 18, so key
                                    ' 800 fills ToolBox18. Keys above 840 use an offset one
                                    ' smaller, so 841 gives ToolBox60 and 846 gives ToolBox65, and
                                    ' no key in this method writes ToolBox59.
                                    Case "783" : LANGUAGEs.ToolBox1 = XM.ReadString
                                    Case "784" : LANGUAGEs.ToolBox2 = XM.ReadString
                                    Case "785" : LANGUAGEs.ToolBox3 = XM.ReadString
                                    Case "786" : LANGUAGEs.ToolBox4 = XM.ReadString
                                    Case "787" : LANGUAGEs.ToolBox5 = XM.ReadString
                                    Case "788" : LANGUAGEs.ToolBox6 = XM.ReadString
                                    Case "789" : LANGUAGEs.ToolBox7 = XM.ReadString
                                    Case "790" : LANGUAGEs.ToolBox8 = XM.ReadString
                                    Case "791" : LANGUAGEs.ToolBox9 = XM.ReadString
                                    Case "792" : LANGUAGEs.ToolBox10 = XM.ReadString
                                    Case "793" : LANGUAGEs.ToolBox11 = XM.ReadString
                                    Case "794" : LANGUAGEs.ToolBox12 = XM.ReadString
                                    Case "795" : LANGUAGEs.ToolBox13 = XM.ReadString
                                    Case "796" : LANGUAGEs.ToolBox14 = XM.ReadString
                                    Case "797" : LANGUAGEs.ToolBox15 = XM.ReadString
                                    Case "798" : LANGUAGEs.ToolBox16 = XM.ReadString
                                    Case "799" : LANGUAGEs.ToolBox17 = XM.ReadString
                                    Case "800" : LANGUAGEs.ToolBox18 = XM.ReadString
                                    Case "801" : LANGUAGEs.ToolBox19 = XM.ReadString
                                    Case "802" : LANGUAGEs.ToolBox20 = XM.ReadString
                                    Case "803" : LANGUAGEs.ToolBox21 = XM.ReadString
                                    Case "804" : LANGUAGEs.ToolBox22 = XM.ReadString
                                    Case "805" : LANGUAGEs.ToolBox23 = XM.ReadString
                                    Case "806" : LANGUAGEs.ToolBox24 = XM.ReadString
                                    Case "807" : LANGUAGEs.ToolBox25 = XM.ReadString
                                    Case "808" : LANGUAGEs.ToolBox26 = XM.ReadString
                                    Case "809" : LANGUAGEs.ToolBox27 = XM.ReadString
                                    Case "810" : LANGUAGEs.ToolBox28 = XM.ReadString
                                    Case "811" : LANGUAGEs.ToolBox29 = XM.ReadString
                                    Case "812" : LANGUAGEs.ToolBox30 = XM.ReadString
                                    Case "813" : LANGUAGEs.ToolBox31 = XM.ReadString
                                    Case "814" : LANGUAGEs.ToolBox32 = XM.ReadString
                                    Case "815" : LANGUAGEs.ToolBox33 = XM.ReadString
                                    Case "816" : LANGUAGEs.ToolBox34 = XM.ReadString
                                    Case "817" : LANGUAGEs.ToolBox35 = XM.ReadString
                                    Case "818" : LANGUAGEs.ToolBox36 = XM.ReadString
                                    Case "819" : LANGUAGEs.ToolBox37 = XM.ReadString
                                    Case "820" : LANGUAGEs.ToolBox38 = XM.ReadString
                                    Case "821" : LANGUAGEs.ToolBox39 = XM.ReadString
                                    Case "822" : LANGUAGEs.ToolBox40 = XM.ReadString
                                    Case "823" : LANGUAGEs.ToolBox41 = XM.ReadString
                                    Case "824" : LANGUAGEs.ToolBox42 = XM.ReadString
                                    Case "825" : LANGUAGEs.ToolBox43 = XM.ReadString
                                    Case "826" : LANGUAGEs.ToolBoX44 = XM.ReadString
                                    Case "827" : LANGUAGEs.ToolBox45 = XM.ReadString
                                    Case "828" : LANGUAGEs.ToolBox46 = XM.ReadString
                                    Case "829" : LANGUAGEs.ToolBox47 = XM.ReadString
                                    Case "830" : LANGUAGEs.ToolBox48 = XM.ReadString
                                    Case "831" : LANGUAGEs.ToolBox49 = XM.ReadString
                                    Case "832" : LANGUAGEs.ToolBox50 = XM.ReadString
                                    Case "833" : LANGUAGEs.ToolBox51 = XM.ReadString
                                    Case "834" : LANGUAGEs.ToolBox52 = XM.ReadString
                                    Case "835" : LANGUAGEs.ToolBox53 = XM.ReadString
                                    Case "836" : LANGUAGEs.ToolBox54 = XM.ReadString
                                    Case "837" : LANGUAGEs.ToolBox55 = XM.ReadString
                                    Case "838" : LANGUAGEs.ToolBox56 = XM.ReadString
                                    Case "839" : LANGUAGEs.ToolBox57 = XM.ReadString
                                    Case "840" : LANGUAGEs.ToolBox58 = XM.ReadString
                                    ' From this key onward the offset is 781 instead of 782: 841
                                    ' minus 781 gives 60.
                                    Case "841" : LANGUAGEs.ToolBox60 = XM.ReadString
                                    Case "842" : LANGUAGEs.ToolBox61 = XM.ReadString
                                    Case "843" : LANGUAGEs.ToolBox62 = XM.ReadString
                                    Case "844" : LANGUAGEs.ToolBox63 = XM.ReadString
                                    Case "845" : LANGUAGEs.ToolBox64 = XM.ReadString
                                    Case "846" : LANGUAGEs.ToolBox65 = XM.ReadString

                                End Select

                        End Select

                End Select

            End While

            Finally
            ' As in the other methods, the reader is closed whether the loop ends normally or by
            ' exception. A failed pass therefore does not leave the language file open when the
            ' next method reads it.
            XM.Close()
            End Try

        End If

        ' Nothing is returned whether or not the file existed or held any matching key, so the
        ' result cannot tell the caller whether any text was translated.
        Return Nothing

    End Function


End Class
