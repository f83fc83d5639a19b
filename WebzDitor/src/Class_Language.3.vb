' Loads translated interface text from an XML language file into the captions of several dialogs
' and their embedded panels, and into a few shared LANGUAGEs string fields. Every method follows
' the same pattern. It builds the path from the application folder, the "language" subfolder and
' Option_WebzDitor.Language, and opens the file with an XmlTextReader if it exists. It then
' streams through every node, and for each L element whose n attribute matches one of that
' method's keys, it reads the element's text into the matching target. The methods share no state
' with each other and each one reopens and rescans the whole file, so they can be called in any
' order, and again after Option_WebzDitor.Language changes. A target whose key is absent from the
' file keeps whatever text it already had.
Partial Public Class Class_Language

    ''' <summary>
    ''' Sets the captions of five buttons and the window title of Gestionnaire_des_sites from keys
    ''' 303 to 308. Because no return type is declared the function returns Object, and it returns
    ''' Nothing on every path, so callers cannot tell whether the file was found or whether any key
    ''' matched.
    ''' </summary>
    Public Shared Function Gestionnaire_des_sites_Langue()

        ' When the selected language file does not exist, no control is touched, so the designer
        ' texts or the texts from an earlier call stay in place.
        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            ' The Try begins only after the reader is constructed, so if construction fails there
            ' is no reader to close.
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            ' With no resolver, DTDs or external entities referenced by the language file are not
            ' fetched from disk or network while parsing.
            Language.XmlResolver = Nothing
            Try

            ' Read visits each node in document order until it returns False at the end of the
            ' file. The scan does not stop once every key has been seen, so if the same key
            ' appears twice the later entry overwrites the earlier one.
            While Language.Read()
                Select Case Language.NodeType
                    ' Only start tags named L are handled. The root element, other elements, text,
                    ' comments and end tags all fall through without effect.
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' GetAttribute returns Nothing when n is missing, and VB string
                            ' equality treats Nothing like an empty string, so such an element
                            ' simply matches no key. ReadString takes the element's text and moves
                            ' the reader past it. For example, <L n="305">Delete</L> sets
                            ' Button3.Text to "Delete", while an empty <L n="305"/> sets it to an
                            ' empty string.
                            Case "L" : If Language.GetAttribute("n") = "303" Then : Gestionnaire_des_sites.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "304" Then : Gestionnaire_des_sites.Button2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "305" Then : Gestionnaire_des_sites.Button3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "306" Then : Gestionnaire_des_sites.Button4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "307" Then : Gestionnaire_des_sites.Button5.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "308" Then : Gestionnaire_des_sites.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            ' Reached when the loop ends normally and also when Read or ReadString throws.
            Language.Close()
            End Try
        End If
        ' The value is always Nothing, so it carries no result.
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the labels, buttons, title and folder-dialog description of Modifier_Site. Keys 866,
    ''' 867 and 868 are also read by Nouveau_Site_2_Langue, so a single file entry labels both
    ''' dialogs: 866 goes to Label7 here and to Label3 there, 867 to Label1 in both, and 868 to
    ''' Label2 here and to Label6 there.
    ''' </summary>
    Public Shared Function Modifier_Site_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            ' Each ElseIf below calls GetAttribute again on the current element. An L element
            ' whose key is not in this chain therefore costs thirteen attribute lookups before it
            ' is skipped. The order of the tests never changes the outcome, because every key in
            ' the chain is distinct.
            While Language.Read()
                Select Case Language.NodeType
                    ' End tags arrive as EndElement nodes, so each L element is handled once, on
                    ' its start tag.
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' Key 315 sets the Description of FolderBrowserDialog1, which is the
                            ' prompt text shown inside that dialog rather than a caption on the
                            ' form.
                            Case "L" : If Language.GetAttribute("n") = "309" Then : Modifier_Site.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "310" Then : Modifier_Site.Label4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "311" Then : Modifier_Site.Label8.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "312" Then : Modifier_Site.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "313" Then : Modifier_Site.Label6.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "314" Then : Modifier_Site.Label5.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "315" Then : Modifier_Site.FolderBrowserDialog1.Description = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "866" Then : Modifier_Site.Label7.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "867" Then : Modifier_Site.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "868" Then : Modifier_Site.Label2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "316" Then : Modifier_Site.OK_Button.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "317" Then : Modifier_Site.Cancel_Button.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "318" Then : Modifier_Site.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            ' Close releases the file even if Read or ReadString threw on malformed XML. The
            ' exception still reaches the caller, and any controls updated before the failing node
            ' keep their new text.
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function

#Region "Nouveau Site"
    ''' <summary>
    ''' Keys 319 to 321 and 328 set captions on Nouveau_Site. Keys 322 to 327 fill LANGUAGEs.Val6
    ''' through Val11, which this method does not apply to any control.
    ''' </summary>
    Public Shared Function Nouveau_Site_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            ' Each *_Langue method makes its own full pass over the file. Localising Nouveau_Site
            ' together with its three panels through the four methods here therefore reads the
            ' file four times.
            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' Unlike control captions, the LANGUAGEs fields are shared and outlive
                            ' the form. If a key between 322 and 327 is missing from the current
                            ' file, its field keeps the value from whichever language file last
                            ' supplied it.
                            Case "L" : If Language.GetAttribute("n") = "319" Then : Nouveau_Site.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "320" Then : Nouveau_Site.Label2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "321" Then : Nouveau_Site.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "322" Then : LANGUAGEs.Val6 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "323" Then : LANGUAGEs.Val7 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "324" Then : LANGUAGEs.Val8 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "325" Then : LANGUAGEs.Val9 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "326" Then : LANGUAGEs.Val10 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "327" Then : LANGUAGEs.Val11 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "328" Then : Nouveau_Site.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Sets texts on Nouveau_Site.Nouveau_Site_11 from keys 329 to 335. If Nouveau_Site_11 is
    ''' Nothing when one of these keys matches, the property access throws a NullReferenceException.
    ''' The Finally block still closes the reader, and the exception propagates to the caller.
    ''' </summary>
    Public Shared Function Nouveau_Site_1_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' Key 335 again sets a folder-dialog prompt, this time on the panel's
                            ' own FolderBrowserDialog1.
                            Case "L" : If Language.GetAttribute("n") = "329" Then : Nouveau_Site.Nouveau_Site_11.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "330" Then : Nouveau_Site.Nouveau_Site_11.Label4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "331" Then : Nouveau_Site.Nouveau_Site_11.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "332" Then : Nouveau_Site.Nouveau_Site_11.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "333" Then : Nouveau_Site.Nouveau_Site_11.Label6.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "334" Then : Nouveau_Site.Nouveau_Site_11.Label5.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "335" Then : Nouveau_Site.Nouveau_Site_11.FolderBrowserDialog1.Description = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Sets three labels on Nouveau_Site.Nouveau_Site_21 using only keys that Modifier_Site_Langue
    ''' also reads, so the two dialogs cannot be given different wording for these entries.
    ''' </summary>
    Public Shared Function Nouveau_Site_2_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' As an example of the shared keys, one entry <L n="866">…</L> becomes
                            ' Label3.Text here and Modifier_Site.Label7.Text in the other method.
                            Case "L" : If Language.GetAttribute("n") = "866" Then : Nouveau_Site.Nouveau_Site_21.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "867" Then : Nouveau_Site.Nouveau_Site_21.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "868" Then : Nouveau_Site.Nouveau_Site_21.Label6.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Sets five labels on Nouveau_Site.Nouveau_Site_31 from keys 336 to 340. Key 340 goes to
    ''' Label10, so the key numbers do not follow the label numbers.
    ''' </summary>
    Public Shared Function Nouveau_Site_3_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' Matching depends only on the key text, so an entry placed anywhere
                            ' in the file, even nested inside another element, is applied.
                            Case "L" : If Language.GetAttribute("n") = "336" Then : Nouveau_Site.Nouveau_Site_31.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "337" Then : Nouveau_Site.Nouveau_Site_31.Label2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "338" Then : Nouveau_Site.Nouveau_Site_31.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "339" Then : Nouveau_Site.Nouveau_Site_31.Label4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "340" Then : Nouveau_Site.Nouveau_Site_31.Label10.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
#End Region

#Region "A propos"
    ''' <summary>
    ''' Of the three keys handled here, only 343 reaches a control, the OK button of AboutBox1. Keys
    ''' 341 and 342 are stored in LANGUAGEs.Val12 and Val13.
    ''' </summary>
    Public Shared Function AboutBox1_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' As with the other shared fields, Val12 and Val13 keep their previous
                            ' values if the current file lacks keys 341 or 342.
                            Case "L" : If Language.GetAttribute("n") = "341" Then : LANGUAGEs.Val12 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "342" Then : LANGUAGEs.Val13 = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "343" Then : AboutBox1.OKButton.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
#End Region

#Region "Configuration Environement"
    ''' <summary>
    ''' Sets the window title and Label1 of Configuration_Environement from keys 344 and 345. Even
    ''' for two entries, the whole file is still read to its end.
    ''' </summary>
    Public Shared Function Configuration_Environement_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            Case "L" : If Language.GetAttribute("n") = "344" Then : Configuration_Environement.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "345" Then : Configuration_Environement.Label1.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
#End Region

#Region "Colorisation Syntaxe"
    ''' <summary>
    ''' Sets the OK and Cancel captions and the window title of Colorisation_Syntaxe from keys 346
    ''' to 348.
    ''' </summary>
    Public Shared Function Colorisation_Syntaxe_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            Case "L" : If Language.GetAttribute("n") = "346" Then : Colorisation_Syntaxe.OK_Button.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "347" Then : Colorisation_Syntaxe.Cancel_Button.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "348" Then : Colorisation_Syntaxe.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
#End Region

#Region "Option WebzDitor"
    ''' <summary>
    ''' Sets eight labels, three buttons and the title of Options from keys 349 to 360. The labels
    ''' get three spaces prepended in code, while the buttons and title use the file text unchanged.
    ''' </summary>
    Public Shared Function Options_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' The padding is added here, not taken from the file. For example, an
                            ' entry "General" becomes "   General", and a translation that already
                            ' begins with spaces ends up with more. ReadString returns an empty
                            ' string rather than Nothing for an empty element, so a label is never
                            ' left shorter than the three spaces.
                            Case "L" : If Language.GetAttribute("n") = "349" Then : Options.Label1.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "350" Then : Options.Label2.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "351" Then : Options.Label3.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "352" Then : Options.Label4.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "353" Then : Options.Label5.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "354" Then : Options.Label6.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "355" Then : Options.Label7.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "356" Then : Options.Label8.Text = "   " + Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "357" Then : Options.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "358" Then : Options.Button2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "359" Then : Options.Button3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "360" Then : Options.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Sets group boxes, labels, a button and six check boxes on Options.Options_CSS1 from keys 361
    ''' to 374. The panel is reached through the Options name and must not be Nothing when a key
    ''' matches.
    ''' </summary>
    Public Shared Function Options_CSS_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' Group boxes are not matched in numeric order: key 364 goes to
                            ' GroupBox4 and key 367 to GroupBox3.
                            Case "L" : If Language.GetAttribute("n") = "361" Then : Options.Options_CSS1.GroupBox1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "362" Then : Options.Options_CSS1.GroupBox2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "363" Then : Options.Options_CSS1.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "364" Then : Options.Options_CSS1.GroupBox4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "365" Then : Options.Options_CSS1.Label2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "366" Then : Options.Options_CSS1.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "367" Then : Options.Options_CSS1.GroupBox3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "368" Then : Options.Options_CSS1.Label1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "369" Then : Options.Options_CSS1.CheckBox1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "370" Then : Options.Options_CSS1.CheckBox2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "371" Then : Options.Options_CSS1.CheckBox3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "372" Then : Options.Options_CSS1.CheckBox4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "373" Then : Options.Options_CSS1.CheckBox5.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "374" Then : Options.Options_CSS1.CheckBox6.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Follows the layout of Options_CSS_Langue but uses its own keys 375 to 385. Unlike that
    ''' method it sets no GroupBox3 or Label1 and stops at CheckBox5, so changing one panel's texts
    ''' does not affect the other's.
    ''' </summary>
    Public Shared Function Options_XML_Langue()

        If IO.File.Exists(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language) Then
            Dim Language As New Xml.XmlTextReader(Application.StartupPath & "\" & "language" & "\" & Option_WebzDitor.Language)
            Language.XmlResolver = Nothing
            Try

            While Language.Read()
                Select Case Language.NodeType
                    Case Xml.XmlNodeType.Element : Select Case Language.Name
                            ' The key order in this chain matches the CSS chain with those two
                            ' entries left out, so key 381 lands on CheckBox1 where the CSS
                            ' equivalent is 369.
                            Case "L" : If Language.GetAttribute("n") = "375" Then : Options.Options_XML1.GroupBox1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "376" Then : Options.Options_XML1.GroupBox2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "377" Then : Options.Options_XML1.Button1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "378" Then : Options.Options_XML1.GroupBox4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "379" Then : Options.Options_XML1.Label2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "380" Then : Options.Options_XML1.Label3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "381" Then : Options.Options_XML1.CheckBox1.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "382" Then : Options.Options_XML1.CheckBox2.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "383" Then : Options.Options_XML1.CheckBox3.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "384" Then : Options.Options_XML1.CheckBox4.Text = Language.ReadString()
                                ElseIf Language.GetAttribute("n") = "385" Then : Options.Options_XML1.CheckBox5.Text = Language.ReadString()
                                End If
                        End Select
                End Select
            End While
            Finally
            ' Closing here also applies when a missing Options_XML1 panel causes an exception
            ' partway through the scan.
            Language.Close()
            End Try
        End If
        Return Nothing
    End Function
#End Region

End Class
