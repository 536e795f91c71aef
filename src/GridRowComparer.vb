Public Class GridRowComparer
    Implements IComparer
    ' Specifies the order in which to sort (1 ascending, -1 descending).
    Private sortDirection As Integer = 1
    ' Specifies the column to be sorted
    Private columnIndex As Short

    ' Class constructor.  Initializes various elements
    Public Sub New(ByVal order As SortOrder, ByVal column As Int16)
        columnIndex = column
        ' SortOrder.None matches neither branch, so the comparer keeps its default and sorts
        ' ascending.
        If order = SortOrder.Descending Then
            sortDirection = -1
        ElseIf order = SortOrder.Ascending Then
            sortDirection = 1
        End If
    End Sub

    ' This method is inherited from the IComparer interface.  It compares the cell values of the two rows in the sort column.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim rowX As DataGridViewRow = x
        Dim rowY As DataGridViewRow = y
        Dim result As Integer
        ' Column 3 compares as integers, so 9 sorts before 12. String values in other columns
        ' compare character by character, where "12" sorts before "9".
        If columnIndex = 3 Then
            ' An empty cell (Nothing) converts to 0, while text that is not a whole number throws
            ' here and stops the sort.
            Dim valueX As Integer = rowX.Cells(columnIndex).Value
            Dim valueY As Integer = rowY.Cells(columnIndex).Value
            If valueX = valueY Then
                result = 0
            ElseIf valueX < valueY Then
                result = -1
            Else
                result = 1
            End If
        Else
            Dim valueX As Object = rowX.Cells(columnIndex).Value
            Dim valueY As Object = rowY.Cells(columnIndex).Value
            If valueX = valueY Then
                result = 0
            ElseIf valueX < valueY Then
                result = -1
            Else
                result = 1
            End If
        End If

        ' result is only -1, 0 or 1, so negating it for descending order cannot overflow.
        Return (result * sortDirection)
    End Function
End Class
