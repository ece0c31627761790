' Implements IComparer for ListViewItem objects. A negative Column compares the items' own Tags;
' otherwise Compare uses the chosen subitem's text or Tag. ColumnClick turns header clicks into
' the column and direction that Compare uses.
Imports System.Collections
Imports System.Windows.Forms
Public Class cLviSorter
    Implements IComparer
    Public Column As Integer
    Public IsText As Boolean = True
    Public Sorting As SortOrder = SortOrder.Ascending

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Lvi1 As ListViewItem = CType(x, ListViewItem)
        Dim Lvi2 As ListViewItem = CType(y, ListViewItem)
        Dim Result As Integer

        If Column < 0 Then '// ListView
            If IsText Then
                Result = String.Compare(Lvi1.Tag, Lvi2.Tag)
            Else
                ' Non-text mode subtracts the Tags with late binding, so the Tags must hold
                ' numbers, and the sign of the difference gives the order.
                Result = CInt(Lvi1.Tag - Lvi2.Tag)
            End If
        Else '// ListView.Items.SubItems
            If IsText Then
                Result = String.Compare(Lvi1.SubItems(Column).Text, Lvi2.SubItems(Column).Text)
            Else
                Result = CInt(Lvi1.SubItems(Column).Tag - Lvi2.SubItems(Column).Tag)
            End If
            ' Descending order applies only to subitem columns, so the Tag branch above always
            ' sorts ascending.
            If Sorting = SortOrder.Descending Then Result = -Result
        End If
        Return Result
    End Function
    Public Sub ColumnClick(ByVal e As ColumnClickEventArgs)

        ' Clicking the current column flips the direction, while clicking another column switches
        ' to it and keeps the present direction.
        If Column = e.Column Then
            If Sorting = SortOrder.Ascending Then
                Sorting = SortOrder.Descending
            Else
                Sorting = SortOrder.Ascending
            End If
        Else
            Column = e.Column
        End If
    End Sub
End Class
