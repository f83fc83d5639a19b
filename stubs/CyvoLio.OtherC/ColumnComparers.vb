' Stand-in for the comparers of CyvoLio.OtherC.ListViewStored.Collections of the outside library
' CyvoLio.OtherC, which no registry serves: each compares two ListViewItems by the text of one
' column, as a name, a size ("2 KB", "512 Bytes") or a date.
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace CyvoLio.OtherC.ListViewStored.Collections

    Public MustInherit Class ListViewItemComparer
        Implements IComparer

        ''' <summary>
        ''' The column compared, and whether the order is reversed; set by ListViewSorter.
        ''' </summary>
        Public Colonne As Integer
        Public Descendant As Boolean

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim Resultat As Integer = Comparer_Textes(Texte(x), Texte(y))
            Return If(Descendant, -Resultat, Resultat)
        End Function

        Protected MustOverride Function Comparer_Textes(ByVal Texte1 As String, ByVal Texte2 As String) As Integer

        Private Function Texte(ByVal Element As ListViewItem) As String
            If Colonne < Element.SubItems.Count Then Return Element.SubItems(Colonne).Text
            Return ""
        End Function
    End Class

    ''' <summary>
    ''' Alphabetical order, case ignored.
    ''' </summary>
    Public Class NameComparer
        Inherits ListViewItemComparer

        Protected Overrides Function Comparer_Textes(ByVal Texte1 As String, ByVal Texte2 As String) As Integer
            Return String.Compare(Texte1, Texte2, True)
        End Function
    End Class

    ''' <summary>
    ''' By size in bytes: "1,234 KB" is 1234 x 1024, "512 Bytes" is 512; an empty cell (a folder)
    ''' comes before every file.
    ''' </summary>
    Public Class SizeComparer
        Inherits ListViewItemComparer

        Protected Overrides Function Comparer_Textes(ByVal Texte1 As String, ByVal Texte2 As String) As Integer
            Return Octets(Texte1).CompareTo(Octets(Texte2))
        End Function

        Private Shared Function Octets(ByVal Texte As String) As Double
            Dim Chiffres As String = Regex.Replace(Texte, "[^0-9]", "")
            If Chiffres = "" Then Return -1
            If Texte.ToUpper().Contains("KB") Then Return Double.Parse(Chiffres) * 1024
            Return Double.Parse(Chiffres)
        End Function
    End Class

    ''' <summary>
    ''' By date, read in the current culture; an empty cell comes first.
    ''' </summary>
    Public Class DateComparer
        Inherits ListViewItemComparer

        Protected Overrides Function Comparer_Textes(ByVal Texte1 As String, ByVal Texte2 As String) As Integer
            Return Valeur(Texte1).CompareTo(Valeur(Texte2))
        End Function

        Private Shared Function Valeur(ByVal Texte As String) As Date
            Dim Resultat As Date
            If Date.TryParse(Texte, Resultat) Then Return Resultat
            Return Date.MinValue
        End Function
    End Class

End Namespace
