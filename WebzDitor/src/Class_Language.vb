' Loads menu strings from the XML file named by Option_WebzDitor.Language in the application's
' language folder into LANGUAGEs fields, matching each "L" element by its "n" attribute.
Imports System.Xml

Partial Public Class Class_Language

    '############################################################   Langue

    Shared Function AUTRE_Langue()
        Try
            ' A missing file reads nothing, so the LANGUAGEs values stay as they were.
            If IO.File.Exists(Application.StartupPath & "\language\" & Option_WebzDitor.Language) Then
                Using reader As New XmlTextReader(Application.StartupPath & "\language\" & Option_WebzDitor.Language)

                While reader.Read()
                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            Select Case reader.Name
                                Case "L"
                                    '############################################################  MENU  
                                    Select Case reader.GetAttribute("n")
                                        ' Field numbers are n minus 821, so n="854" fills Val33;
                                        ' other n values are ignored.
                                        Case "852"
                                            ' ReadString returns the element's text content.
                                            LANGUAGEs.Val31 = reader.ReadString
                                        Case "853"
                                            LANGUAGEs.Val32 = reader.ReadString
                                        Case "854"
                                            LANGUAGEs.Val33 = reader.ReadString
                                        Case "855"
                                            LANGUAGEs.Val34 = reader.ReadString
                                        Case "856"
                                            LANGUAGEs.Val35 = reader.ReadString
                                        Case "857"
                                            LANGUAGEs.Val36 = reader.ReadString
                                    End Select
                            End Select
                    End Select
                End While
                End Using
            End If
        Catch ex As Exception
            ' Any read or parse failure stops the loop; fields already assigned keep their new
            ' values.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
        ' This always returns Nothing, because the results live only in LANGUAGEs.
        Return Nothing
    End Function

End Class
