' Stand-in for CyvoLio.OtherC.ListViewStored.ListViewSorter of the outside library CyvoLio.OtherC,
' which no registry serves: sorts its ListView when a column header is clicked, with the comparer
' registered under that column's header text (see ColumnComparers.vb).
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace CyvoLio.OtherC.ListViewStored

    Public Class ListViewSorter

        Private WithEvents _ListView As ListView
        Private ReadOnly _ColumnComparerCollection As New Dictionary(Of String, Collections.ListViewItemComparer)
        Private Derniere_Colonne As Integer = -1

        Public Property ListView() As ListView
            Get
                Return _ListView
            End Get
            Set(ByVal value As ListView)
                _ListView = value
                Derniere_Colonne = -1
            End Set
        End Property

        ''' <summary>
        ''' The comparers, keyed by the text of the column header they sort.
        ''' </summary>
        Public ReadOnly Property ColumnComparerCollection() As Dictionary(Of String, Collections.ListViewItemComparer)
            Get
                Return _ColumnComparerCollection
            End Get
        End Property

        ''' <summary>
        ''' Sorts by the clicked column in rising order, in falling order on a second click of the
        ''' same column. A column with no comparer leaves the list as it is.
        ''' </summary>
        Private Sub ListView_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles _ListView.ColumnClick
            Dim Comparateur As Collections.ListViewItemComparer = Nothing
            If Not _ColumnComparerCollection.TryGetValue(_ListView.Columns(e.Column).Text, Comparateur) Then Exit Sub
            Comparateur.Descendant = (e.Column = Derniere_Colonne AndAlso Not Comparateur.Descendant)
            Comparateur.Colonne = e.Column
            Derniere_Colonne = e.Column
            _ListView.ListViewItemSorter = Comparateur
            _ListView.Sort()
        End Sub
    End Class

End Namespace
