' Gives ListView columns click-to-sort behaviour. sort_listview picks a direction, marks the
' clicked header with a "> " or "< " prefix and installs a clsListviewSorter, whose Compare orders
' rows by that column's text. The last marked header is held in one module-level field shared by
' every ListView passed in, and its prefix is stripped before the next header is marked.
Imports DevComponents.DotNetBar

Module routines_interface
    Public Sub sort_listview(ByVal ctrl As ListView, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Dim clickedCol As ColumnHeader = ctrl.Columns(e.Column)
        Dim sortOrd As SortOrder
        ' On the first click no header carries a marker, so nothing is stripped and the sort
        ' starts ascending.
        If (m_SortingColumn Is Nothing) Then
            sortOrd = SortOrder.Ascending
        Else
            If (clickedCol.Equals(m_SortingColumn)) Then
                ' Reverse the current sort direction for this column.
                If (m_SortingColumn.Text.StartsWith("> ")) Then
                    sortOrd = SortOrder.Descending
                Else
                    sortOrd = SortOrder.Ascending
                End If
            Else
                '	Sort a new column and remove any old sort indicators.
                sortOrd = SortOrder.Ascending
            End If
            ' Removes the two-character marker from the previously sorted header, which works only
            ' because every marked header got exactly such a prefix.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = clickedCol
        If (sortOrd = SortOrder.Ascending) Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' A new comparer captures this click's column index and direction, and Sort then reorders
        ' the items with it.
        ctrl.ListViewItemSorter = New clsListviewSorter(e.Column, sortOrd)
        ctrl.Sort()
    End Sub
    Private m_SortingColumn As ColumnHeader

    Public Class clsListviewSorter : Implements System.Collections.IComparer
        Private m_ColumnNumber As Integer
        Private m_SortOrder As SortOrder
        Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
            m_ColumnNumber = column_number
            m_SortOrder = sort_order
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
         Implements System.Collections.IComparer.Compare

            Dim item_x As ListViewItem = CType(x, ListViewItem)
            Dim item_y As ListViewItem = CType(y, ListViewItem)

            Dim string_x As String
            ' Rows with fewer subitems than the column index compare as empty text.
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

            If m_SortOrder = SortOrder.Ascending Then
                ' Numbers win over dates, and dates over text. For example, "10" and "9" are both
                ' numeric, so 10 sorts after 9, where a plain string compare would put "10" first.
                ' If either side fails a test, the next one is tried, ending in a culture-aware
                ' string compare.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_x).CompareTo(CDbl(string_y))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Return DateTime.Parse(string_x).CompareTo(DateTime.Parse(string_y))
                Else
                    Return String.Compare(string_x, string_y)
                End If
            Else
                ' Descending runs the same three tests with the operands swapped, so each result's
                ' sign is reversed.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_y).CompareTo(CDbl(string_x))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Return DateTime.Parse(string_y).CompareTo(DateTime.Parse(string_x))
                Else
                    Return String.Compare(string_y, string_x)
                End If
            End If
        End Function
    End Class 
End Module
