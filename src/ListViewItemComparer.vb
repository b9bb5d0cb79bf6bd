' Sorts ListView items by the text of one subitem column. The column and the direction are fixed
' when the comparer is built, with column 0 and ascending as defaults.
Option Strict On
Option Explicit On

Imports System.Collections

' Implements the manual sorting of items by columns.
Class ListViewItemComparer
    Implements IComparer
    Private col As Integer
    Private sortDirection As SortOrder

    Public Sub New()
        col = 0
        sortDirection = SortOrder.Ascending
    End Sub

    Public Sub New(ByVal column As Integer)
        col = column
        sortDirection = SortOrder.Ascending
    End Sub

    Public Sub New(ByVal column As Integer, ByVal s As SortOrder)
        col = column
        sortDirection = s
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim returnVal As Integer

        ' When lstv_platform lacks focus, returnVal stays 0, so every pair counts as equal.
        If Interface_principale.lstv_platform.Focused Then
            If sortDirection = Windows.Forms.SortOrder.Ascending Then
                ' col must be a valid subitem index on both items, or SubItems throws.
                returnVal = String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
            Else
                ' Swapping the arguments reverses the order: "a" against "b" gives a negative
                ' result when ascending and a positive one when descending.
                returnVal = String.Compare(CType(y, ListViewItem).SubItems(col).Text, CType(x, ListViewItem).SubItems(col).Text)
            End If
        End If
        Return returnVal

    End Function
End Class
