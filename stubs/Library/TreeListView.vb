' Stand-in for the third-party TreeListView control library (types declared in System.Windows.Forms),
' which no registry serves. Only the members that the program uses.
Namespace System.Windows.Forms

    Public Class TreeListView
        Inherits ListView

        Private ReadOnly _items As New TreeListViewItemCollection()

        Public Shadows ReadOnly Property Items As TreeListViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Comparer As TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Public Property PlusMinusLineColor As Color

    End Class

    Public Class TreeListViewItem
        Inherits ListViewItem

        Private ReadOnly _items As New TreeListViewItemCollection()

        Public Sub New(ByVal text As String, ByVal imageIndex As Integer)
            MyBase.New(text, imageIndex)
        End Sub

        Public ReadOnly Property Items As TreeListViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Sub Expand()
        End Sub

    End Class

    Public Class TreeListViewItemCollection
        Inherits CollectionBase

        Public Class TreeListViewItemCollectionComparer
            Public Property Column As Integer
            Public Property SortOrder As SortOrder
        End Class

        Public Function Add(ByVal item As TreeListViewItem) As Integer
            Return List.Add(item)
        End Function

        Public Function Contains(ByVal item As TreeListViewItem) As Boolean
            Return List.Contains(item)
        End Function

        Public Function GetIndexOf(ByVal item As TreeListViewItem) As Integer
            Return List.IndexOf(item)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeListViewItem
            Get
                Return CType(List(index), TreeListViewItem)
            End Get
        End Property

    End Class

End Namespace
