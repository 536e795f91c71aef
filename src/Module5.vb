''' <summary>
''' Adds one row of strings to a DataGridView at index Rows.Count - 1, just above the grid's last
''' row, so the grid must already have at least one row.
''' </summary>
Module Module5
    Public Sub AddGridRow(ByVal grid As DataGridView, ByVal values() As String, Optional ByVal startColumn As Short = 0)
        Dim rowIndex As Integer = grid.Rows.Count - 1
        grid.Rows.Insert(rowIndex, 1)
        ' values(0) lands in column startColumn; for example, startColumn 2 with three values
        ' fills columns 2 to 4.
        For column As Integer = startColumn To values.Length - 1 + startColumn
            grid.Rows(rowIndex).Cells(column).Value = values(column - startColumn)
        Next
    End Sub
    Public Sub AddGridRowFromList(ByVal grid As DataGridView, ByVal values As List(Of String))
        Dim rowIndex As Integer = grid.Rows.Count - 1
        grid.Rows.Insert(rowIndex, 1)
        For column As Integer = 0 To values.Count - 1
            grid.Rows(rowIndex).Cells(column).Value = values(column)
        Next
    End Sub
End Module
