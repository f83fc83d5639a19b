Imports CyvoLio.PropertyGrids.PropertyGrids
Imports CyvoLio.WebSystem

' WinForms controls and the library's shared state (Variable, CSS_Lecture.Nom_Class) want one test at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Namespace WebSystem

    ''' <summary>Fills the inspector as the CSS and HTML editors do.</summary>
    Friend Module Outils

        ''' <summary>The line break the library writes and reads.</summary>
        Friend ReadOnly NL As String = Environment.NewLine

        ''' <summary>The CSS rule's rows, then its values, as doc_Editeur_CSS.CSS_Item_Selectionne does.</summary>
        Function Grille_CSS(ByVal CSS As String, ByVal Selecteur As String) As PropertyGrids
            Dim Grille As New PropertyGrids With {.ShowCustomProperties = True}
            CSS_Inspecteur.Mise_A_Jour_PropertyGrid(Grille)
            For Each Propriete As String In CSS_Lecture.Récupérer_Propriete(CSS, Selecteur)
                Dim Morceaux() As String = Propriete.Split("|")
                For i = 0 To Grille.Item.Count - 1
                    If Grille.Item(i).Name = Morceaux(0).ToLower Then Grille.Item(i).Value = Morceaux(Morceaux.Length - 1)
                Next
            Next
            Return Grille
        End Function

        ''' <summary>The tag's attribute rows, then the values the tag holds, as 004's
        ''' Class_Balise.Inspecter_Balise does for the HTML, PHP and JSP editors.</summary>
        Function Grille_Balise(ByVal Balise As String) As PropertyGrids
            Dim Grille As New PropertyGrids With {.ShowCustomProperties = True}
            For Each Attribut As String In HTML_PHP_Intellisense.Nom_Attribut_Existant(HTML_PHP_Lecture.Identifier_Balise(Balise))
                For Each Fonction In GetType(HTML_PHP_Inspecteur).GetMethods()
                    If Fonction.IsStatic AndAlso Fonction.Name.Replace("_", "").ToLower = Attribut.Replace(":", "").Replace("-", "").ToLower Then Fonction.Invoke(Nothing, {Grille})
                Next
            Next
            For i = 0 To Grille.Item.Count - 1
                Dim Valeur As String = HTML_PHP_Lecture.Lire_Attribut(Balise, Grille.Item(i).Name)
                If Valeur IsNot Nothing Then Grille.Item(i).Value = Split(Valeur, "|||||")(1)
            Next
            Return Grille
        End Function

        Function Noms(ByVal Grille As PropertyGrids) As String()
            Return Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i).Name).ToArray
        End Function

        Function Valeur(ByVal Grille As PropertyGrids, ByVal Nom As String) As Object
            Return Enumerable.Range(0, Grille.Item.Count).Select(Function(i) Grille.Item(i)).First(Function(p) p.Name = Nom).Value
        End Function

    End Module

End Namespace
