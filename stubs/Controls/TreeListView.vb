' Stand-in for the TreeListView control, which can't be had: a list view whose items hold one
' level of child items, shown indented under their parent while it is expanded. Only the members
' the program calls.
Imports System.Collections.Generic
Imports System.Drawing

Namespace Global.System.Windows.Forms

    Public Class TreeListViewItemCollection
        Public Class TreeListViewItemCollectionComparer
            Public Property Column As Integer
            Public Property SortOrder As SortOrder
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
        Private IsExpanded As Boolean

        Public Sub New(text As String, imageIndex As Integer)
            MyBase.New(text, imageIndex)
        End Sub

        ''' <summary>Shows the children under this item.</summary>
        Public Sub Expand()
            IsExpanded = True
            ShowChildren()
        End Sub

        Private Sub ShowChildren()
            If Not IsExpanded OrElse ListView Is Nothing Then Return
            Dim at As Integer = Index
            For Each c In Items
                at += 1
                If c.ListView Is Nothing Then
                    c.IndentCount = 1
                    ListView.Items.Insert(at, c)
                End If
            Next
        End Sub

        Public Class ChildItems
            Inherits List(Of TreeListViewItem)
            Private ReadOnly _owner As TreeListViewItem

            Friend Sub New(owner As TreeListViewItem)
                _owner = owner
            End Sub

            Public Overloads Sub Add(item As TreeListViewItem)
                MyBase.Add(item)
                _owner.ShowChildren()
            End Sub
        End Class
    End Class
End Namespace
