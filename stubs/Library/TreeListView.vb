' Stand-in for the third-party TreeListView control library (types declared in System.Windows.Forms),
' which no registry serves. Only the members that the program uses: a ListView in Details view whose
' items hold child items, shown indented under their parent, with a plus/minus box that expands or
' collapses them.
Namespace System.Windows.Forms

    Public Class TreeListView
        Inherits ListView

        ' Width of one indent level, which also holds the plus/minus box.
        Private Const IndentWidth As Integer = 16
        Private ReadOnly _items As TreeListViewItemCollection

        Public Sub New()
            _items = New TreeListViewItemCollection(Me)
            View = View.Details
            FullRowSelect = True
            OwnerDraw = True
        End Sub

        ''' <summary>The top-level items; their children are in each item's Items.</summary>
        Public Shadows ReadOnly Property Items As TreeListViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Comparer As TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Public Property PlusMinusLineColor As Color = Color.Black

        ''' <summary>Lays the tree out as the ListView's rows: each item, then its children one level
        ''' further in while it is expanded.</summary>
        Friend Sub ShowRows()
            BeginUpdate()
            MyBase.Items.Clear()
            AddRows(_items, 0, New HashSet(Of TreeListViewItem))
            EndUpdate()
        End Sub

        Private Sub AddRows(ByVal list As TreeListViewItemCollection, ByVal level As Integer, ByVal shown As HashSet(Of TreeListViewItem))
            Dim sorted As New List(Of TreeListViewItem)(list.Cast(Of TreeListViewItem)())
            If Comparer IsNot Nothing AndAlso Comparer.SortOrder <> SortOrder.None Then sorted.Sort(Comparer)
            For Each item As TreeListViewItem In sorted
                ' An item placed twice in the tree is shown once, where it is met first.
                If shown.Add(item) Then
                    item.IndentCount = level
                    MyBase.Items.Add(item)
                    If item.IsExpanded Then AddRows(item.Items, level + 1, shown)
                End If
            Next
        End Sub

        Protected Overrides Sub OnDrawColumnHeader(ByVal e As DrawListViewColumnHeaderEventArgs)
            e.DrawDefault = True
        End Sub

        ''' <summary>Draws the first column as the tree: indent, plus/minus box, icon and text. The other
        ''' columns draw as in any ListView.</summary>
        Protected Overrides Sub OnDrawSubItem(ByVal e As DrawListViewSubItemEventArgs)
            If e.ColumnIndex > 0 Then
                e.DrawDefault = True
                Return
            End If
            Dim item As TreeListViewItem = CType(e.Item, TreeListViewItem)
            Dim bounds As Rectangle = e.Bounds
            Dim selected As Boolean = item.Selected
            Using back As New SolidBrush(If(selected, SystemColors.Highlight, item.BackColor))
                e.Graphics.FillRectangle(back, bounds)
            End Using
            Dim x As Integer = bounds.Left + item.IndentCount * IndentWidth
            If item.Items.Count > 0 Then
                Dim box As Rectangle = PlusMinusBox(x, bounds)
                Using pen As New Pen(PlusMinusLineColor)
                    e.Graphics.DrawRectangle(pen, box)
                    e.Graphics.DrawLine(pen, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4)
                    If Not item.IsExpanded Then e.Graphics.DrawLine(pen, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2)
                End Using
            End If
            x += IndentWidth
            If SmallImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < SmallImageList.Images.Count Then
                SmallImageList.Draw(e.Graphics, x, bounds.Top + (bounds.Height - SmallImageList.ImageSize.Height) \ 2, item.ImageIndex)
                x += SmallImageList.ImageSize.Width + 2
            End If
            TextRenderer.DrawText(e.Graphics, item.Text, item.Font, New Rectangle(x, bounds.Top, Math.Max(0, bounds.Right - x), bounds.Height),
                                  If(selected, SystemColors.HighlightText, item.ForeColor),
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        End Sub

        Private Shared Function PlusMinusBox(ByVal x As Integer, ByVal row As Rectangle) As Rectangle
            Return New Rectangle(x + 4, row.Top + (row.Height - 8) \ 2, 8, 8)
        End Function

        ''' <summary>A click on an item's plus/minus box expands or collapses it.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim item As TreeListViewItem = TryCast(GetItemAt(e.X, e.Y), TreeListViewItem)
            If item IsNot Nothing AndAlso item.Items.Count > 0 Then
                Dim x As Integer = item.Bounds.Left + item.IndentCount * IndentWidth
                If e.X >= x AndAlso e.X < x + IndentWidth Then
                    item.IsExpanded = Not item.IsExpanded
                    ShowRows()
                    Return
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

    End Class

    Public Class TreeListViewItem
        Inherits ListViewItem

        Private ReadOnly _items As TreeListViewItemCollection

        Public Sub New(ByVal text As String, ByVal imageIndex As Integer)
            MyBase.New(text, imageIndex)
            _items = New TreeListViewItemCollection(Me)
        End Sub

        ''' <summary>The child items, shown under this one while it is expanded.</summary>
        Public ReadOnly Property Items As TreeListViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Friend Property IsExpanded As Boolean

        ''' <summary>The collection this item was first added to.</summary>
        Friend Property Container As TreeListViewItemCollection

        Public Sub Expand()
            IsExpanded = True
            Dim view As TreeListView = Container?.View
            If view IsNot Nothing Then view.ShowRows()
        End Sub

    End Class

    Public Class TreeListViewItemCollection
        Inherits CollectionBase

        ' The TreeListView whose top-level items these are, or the TreeListViewItem whose children.
        Private ReadOnly _owner As Object

        Friend Sub New(ByVal owner As Object)
            _owner = owner
        End Sub

        ''' <summary>The TreeListView that shows this collection, if it is in one.</summary>
        Friend ReadOnly Property View As TreeListView
            Get
                If TypeOf _owner Is TreeListView Then Return CType(_owner, TreeListView)
                Dim parent As TreeListViewItemCollection = CType(_owner, TreeListViewItem).Container
                Return If(parent Is Nothing, Nothing, parent.View)
            End Get
        End Property

        ''' <summary>Orders items by the text in Column, in SortOrder.</summary>
        Public Class TreeListViewItemCollectionComparer
            Implements IComparer(Of TreeListViewItem)

            Public Property Column As Integer
            Public Property SortOrder As SortOrder

            Public Function Compare(ByVal x As TreeListViewItem, ByVal y As TreeListViewItem) As Integer Implements IComparer(Of TreeListViewItem).Compare
                Dim result As Integer = String.Compare(CellText(x), CellText(y), StringComparison.CurrentCulture)
                Return If(SortOrder = SortOrder.Descending, -result, result)
            End Function

            Private Function CellText(ByVal item As TreeListViewItem) As String
                Return If(Column < item.SubItems.Count, item.SubItems(Column).Text, "")
            End Function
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

        Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
            Dim item As TreeListViewItem = CType(value, TreeListViewItem)
            If item.Container Is Nothing Then item.Container = Me
            ShowRows()
        End Sub

        Protected Overrides Sub OnClear()
            For Each item As TreeListViewItem In List
                If item.Container Is Me Then item.Container = Nothing
            Next
        End Sub

        Protected Overrides Sub OnClearComplete()
            ShowRows()
        End Sub

        Private Sub ShowRows()
            Dim view As TreeListView = Me.View
            If view IsNot Nothing Then view.ShowRows()
        End Sub

    End Class

End Namespace
