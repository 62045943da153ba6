Imports System
Imports System.Collections
Imports System.Windows.Forms
''' <summary>
''' Sorts ListView rows by one column, for use as a ListView's ListViewItemSorter or in another
''' IComparer-based sort. Column 0 compares as unsigned numbers read after the text's first two
''' characters. Other columns compare as text. The sort order chosen at construction decides whether
''' each result keeps or flips its sign.
''' </summary>
Public Class clsListViewComparerChRefresh
    Implements IComparer
    ''' <summary>
    ''' Index into SubItems, where 0 is the item's own text.
    ''' </summary>
    Private m_ColumnNumber As Integer
    Private m_SortOrder As SortOrder
    Public Sub New(ByVal column_number As Integer, _
        ByVal sort_order As SortOrder)
        ' Initialize the column number and sort order.
        m_ColumnNumber = column_number
        m_SortOrder = sort_order
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare
        ' Get the objects as ListViewItems.
        Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
        Dim item_y As ListViewItem = DirectCast(y, ListViewItem)
        ' Get the corresponding sub-item values.
        Dim string_x As String
        ' A missing sub-item compares as "".
        If item_x.SubItems.Count <= m_ColumnNumber Then
            string_x = ""
        Else
            string_x = item_x.SubItems(m_ColumnNumber).Text
        End If
        Dim string_y As String
        If item_y.SubItems.Count <= m_ColumnNumber Then
            string_y = ""
        Else
            string_y = item_y.SubItems(m_ColumnNumber).Text
        End If
        ' Compare them.
        If m_ColumnNumber = 0 Then
            ' Both texts must be two characters followed by digits. For example, "ab9" gives 9 and
            ' "ab12" gives 12, so 9 sorts before 12 even though "ab12" comes first as text.
            Dim num_x As UInt32 = UInt32.Parse(string_x.Remove(0, 2))
            Dim num_y As UInt32 = UInt32.Parse(string_y.Remove(0, 2))
            If m_SortOrder = SortOrder.Ascending Then
                If num_x < num_y Then
                    Return -1
                ElseIf num_x > num_y Then
                    Return 1
                Else
                    Return 0
                End If
            Else
                ' Descending flips the signs, so larger numbers come first.
                If num_x < num_y Then
                    Return 1
                ElseIf num_x > num_y Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        Else
            ' String.Compare is culture-sensitive. Any order other than Ascending, None included,
            ' sorts descending.
            If m_SortOrder = SortOrder.Ascending Then
                Return String.Compare(string_x, string_y)
            Else
                Return String.Compare(string_y, string_x)
            End If
        End If
    End Function
End Class
