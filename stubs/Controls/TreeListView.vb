' Stand-in for the TreeListView control, which can't be had: a list view whose items hold child
' items, shown indented under their parent while it is expanded. Only the members the program
' calls.
Imports System.Collections.Generic
Imports System.Drawing

Namespace Global.System.Windows.Forms

    Public Class TreeListViewItemCollection
        Public Class TreeListViewItemCollectionComparer
            Implements System.Collections.IComparer
            Public Property Column As Integer
            Public Property SortOrder As SortOrder = SortOrder.None

            Public Function Compare(x As Object, y As Object) As Integer Implements System.Collections.IComparer.Compare
                If SortOrder = SortOrder.None Then Return 0
                Dim a = CType(x, ListViewItem), b = CType(y, ListViewItem)
                Dim r = String.Compare(a.SubItems(Column).Text, b.SubItems(Column).Text, StringComparison.CurrentCulture)
                Return If(SortOrder = SortOrder.Descending, -r, r)
            End Function
        End Class
    End Class

    Public Class TreeListView
        Inherits ListView

        Public Property Comparer As TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Public Property PlusMinusLineColor As Color

        Public Sub New()
            View = View.Details
            FullRowSelect = True
        End Sub
    End Class

    Public Class TreeListViewItem
        Inherits ListViewItem

        Public ReadOnly Property Items As New ChildItems(Me)
        Public Property IsExpanded As Boolean
        Friend ParentItem As TreeListViewItem

        Public Sub New(text As String, imageIndex As Integer)
            MyBase.New(text, imageIndex)
        End Sub

        ''' <summary>Shows the children under this item.</summary>
        Public Sub Expand()
            IsExpanded = True
            ShowChildren()
        End Sub

        Private ReadOnly Property Depth As Integer
            Get
                Return If(ParentItem Is Nothing, 0, ParentItem.Depth + 1)
            End Get
        End Property

        Friend Sub ShowChildren()
            If Not IsExpanded OrElse ListView Is Nothing Then Return
            Dim at As Integer = Index
            For Each c In Items
                If c.ListView Is Nothing Then
                    c.IndentCount = c.Depth
                    ListView.Items.Insert(at + 1, c)
                End If
                c.ShowChildren()
                at = LastShownIndex(c)
            Next
        End Sub

        Private Shared Function LastShownIndex(item As TreeListViewItem) As Integer
            Dim last = item.Index
            For Each c In item.Items
                If c.ListView IsNot Nothing Then last = Math.Max(last, LastShownIndex(c))
            Next
            Return last
        End Function

        Public Class ChildItems
            Inherits List(Of TreeListViewItem)
            Private ReadOnly _owner As TreeListViewItem

            Friend Sub New(owner As TreeListViewItem)
                _owner = owner
            End Sub

            Public Overloads Sub Add(item As TreeListViewItem)
                item.ParentItem = _owner
                MyBase.Add(item)
                _owner.ShowChildren()
            End Sub
        End Class
    End Class
End Namespace
