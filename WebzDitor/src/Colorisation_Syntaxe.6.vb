Partial Public Class Colorisation_Syntaxe
    Inherits System.Windows.Forms.Form

    'Charger les polices : the grid shows the colours of the language's .syn file
    Private Sub Chargement_HTML()
        Chargement_Styles("html.syn")
    End Sub

    Private Sub Chargement_PHP()
        Chargement_Styles("php.syn")
    End Sub

    Private Sub Chargement_JSP()
        Chargement_Styles("jsp.syn")
    End Sub

    Private Sub Chargement_CSS()
        Chargement_Styles("css.syn")
    End Sub

    Private Sub Chargement_JavaScript()
        Chargement_Styles("javascript.syn")
    End Sub

    Private Sub Chargement_XML()
        Chargement_Styles("xml.syn")
    End Sub

    Private Sub Chargement_Texte()
        Chargement_Styles("texte.syn")
    End Sub

    Private Sub Enregistrer_JSP()
        Enregistrer_Styles("jsp.syn")
    End Sub

    Private Sub Enregistrer_CSS()
        Enregistrer_Styles("css.syn")
    End Sub

    Private Sub Enregistrer_JavaScript()
        Enregistrer_Styles("javascript.syn")
    End Sub

    Private Sub Enregistrer_Texte()
        Enregistrer_Styles("texte.syn")
    End Sub

    ''' <summary>
    ''' Reads back what Enregistrer_X writes: each Style element of syntaxes\Fichier gives its values
    ''' to the grid rows whose category is the style's name. A colour is a Color.Name, where "0" or ""
    ''' means no colour (Color.Empty), a known name such as "Blue", or ARGB in hex such as "ff123456";
    ''' Bold, Italic and Underline are "True" or "False". Without the file the rows keep their
    ''' starting values.
    ''' </summary>
    Private Sub Chargement_Styles(ByVal Fichier As String)
        Dim path As String = Application.StartupPath & "\syntaxes\" & Fichier
        If IO.File.Exists(path) = False Then Exit Sub
        For Each Style As XElement In XDocument.Load(path).Root.Elements("Style")
            For i As Integer = 0 To PropertyGrid1.Item.Count - 1
                If PropertyGrid1.Item(i).Category = Style.@Name Then
                    Dim Valeur As String = CStr(Style.Attribute(PropertyGrid1.Item(i).Name))
                    If TypeOf PropertyGrid1.Item(i).Value Is Color Then
                        If Valeur = "" OrElse Valeur = "0" Then
                            PropertyGrid1.Item(i).Value = New Color
                        ElseIf Color.FromName(Valeur).IsKnownColor Then
                            PropertyGrid1.Item(i).Value = Color.FromName(Valeur)
                        Else
                            PropertyGrid1.Item(i).Value = Color.FromArgb(Convert.ToInt32(Valeur, 16))
                        End If
                    Else
                        PropertyGrid1.Item(i).Value = (LCase(Valeur) = "true")
                    End If
                End If
            Next
        Next
        PropertyGrid1.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the grid into syntaxes\Fichier as Enregistrer_HTML writes html.syn: one Style element a
    ''' category, in the grid's order, with ForeColor and BackColor as Color.Name and Bold, Italic and
    ''' Underline as "True" or "False". The blocks, keywords and operators of the language are those
    ''' the file already holds; only its Style elements are replaced. A missing file throws, and the
    ''' dialog shows the error and stays open.
    ''' </summary>
    Private Sub Enregistrer_Styles(ByVal Fichier As String)
        Dim path As String = Application.StartupPath & "\syntaxes\" & Fichier
        Dim Document As XDocument = XDocument.Load(path)
        Document.Root.Elements("Style").Remove()
        Dim Style As XElement = Nothing
        For i As Integer = 0 To PropertyGrid1.Item.Count - 1
            ' The five rows of a category follow each other, so a new category starts a new Style.
            If Style Is Nothing OrElse Style.@Name <> PropertyGrid1.Item(i).Category Then
                Style = New XElement("Style", New XAttribute("Name", PropertyGrid1.Item(i).Category))
                Document.Root.Add(Style)
            End If
            Dim Valeur As Object = PropertyGrid1.Item(i).Value
            If TypeOf Valeur Is Color Then Valeur = CType(Valeur, Color).Name
            Style.SetAttributeValue(PropertyGrid1.Item(i).Name, CStr(Valeur))
        Next
        Document.Save(path)
    End Sub

End Class
