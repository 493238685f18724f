' Exchanges the values of the current row with the row above it, in the grid that belongs to the
' selected tab, when the toolbar button is clicked. Every branch follows the same three steps:
' save the current row's exchanged cells as strings, copy the upper row's cells down, then write
' the saved strings into the upper row. The current cell then moves up one row in the same column,
' so repeated clicks keep lifting the same data. Columns outside a branch's index set stay with
' the row position.
Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Moves the current row's data up one row in the grid on the active tab. Every column but the
    ''' 序号 (column 0, or 3 in DataGridViewX2) and the key Id2 is exchanged, so those two stay with
    ''' the row position.
    ''' </summary>
    Private Sub SwapRowWithPrevious(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton40.Click
        ' The branch is chosen by the selected tab's caption. A caption not matched here makes the
        ' click do nothing, and each matched caption maps to one grid and one fixed set of column
        ' indexes.
        Dim name As String = TabControl1.SelectedTab.Text
        If name = "定额库前台显示排序" Then
            Try

                ' The slots match the cell indexes; only those of the exchanged columns are used.
                Dim arr(2) As String
                Dim i As Integer
                Dim j As Integer

                ' Concatenating with "" turns a Nothing cell value into an empty string, so the
                ' saved copy always holds text.
                For i = 0 To 1
                    arr(i) = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                ' The saved copy is needed because this loop overwrites the current row. At row 0
                ' the index -1 makes Rows throw before any cell is written, so the empty Catch
                ' leaves both rows unchanged.
                For j = 0 To 1
                    DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                ' The upper row receives the saved text, not the original value objects, so a
                ' column holding numbers gets their string form.
                For j = 0 To 1
                    DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                ' Example: with the current cell at row 5, column 3, rows 5 and 4 are exchanged
                ' and the cursor moves to row 4, column 3, still on the moved data.
                DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(DataGridViewX2.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "定额前台显示顺序管理" Then
            Try

                ' Slot 0 is never filled, because column 0 is outside this grid's exchanged set
                ' and stays with the row position.
                Dim arr(5) As String
                Dim i As Integer
                Dim j As Integer

                For i = 1 To 5
                    arr(i) = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For j = 1 To 5
                    DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For j = 1 To 5
                    DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                DataGridViewX1.CurrentCell = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex - 1).Cells(DataGridViewX1.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "定额偏好设置" Then
            Try

                ' Columns 1 through 22 are exchanged, while column 0 keeps its place.
                Dim arr(22) As String
                Dim i As Integer
                Dim j As Integer

                For i = 1 To 22
                    arr(i) = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For j = 1 To 22
                    DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For j = 1 To 22
                    DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                DataGridViewX3.CurrentCell = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex - 1).Cells(DataGridViewX3.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "人工目录管理" Then
            Try

                Dim arr(7) As String
                Dim i As Integer
                Dim j As Integer

                ' The same three steps apply to columns 1 to 7 of this grid.
                For i = 1 To 7
                    arr(i) = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For j = 1 To 7
                    DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For j = 1 To 7
                    DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                DataGridViewX4.CurrentCell = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex - 1).Cells(DataGridViewX4.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "主材目录管理" Then
            Try

                Dim arr(13) As String
                Dim i As Integer
                Dim j As Integer

                ' Columns 1 to 13 are exchanged here, and the next branch uses the same set on its
                ' own grid.
                For i = 1 To 13
                    arr(i) = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For j = 1 To 13
                    DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For j = 1 To 13
                    DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                DataGridViewX5.CurrentCell = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex - 1).Cells(DataGridViewX5.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "辅材目录管理" Then
            Try

                Dim arr(13) As String
                Dim i As Integer
                Dim j As Integer

                For i = 1 To 13
                    arr(i) = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For j = 1 To 13
                    DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For j = 1 To 13
                    DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                DataGridViewX6.CurrentCell = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex - 1).Cells(DataGridViewX6.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        ElseIf name = "机械目录管理" Then
            Try

                Dim arr(8) As String
                Dim i As Integer
                Dim j As Integer

                ' Column 7 is skipped in all three loops, so it stays with the row position along
                ' with column 0, and slot 7 of arr stays unused.
                For Each i In {1, 2, 3, 4, 5, 6, 8}
                    arr(i) = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(i).Value & ""
                Next

                For Each j In {1, 2, 3, 4, 5, 6, 8}
                    DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(j).Value = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex - 1).Cells(j).Value
                Next j

                For Each j In {1, 2, 3, 4, 5, 6, 8}
                    DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex - 1).Cells(j).Value = arr(j)
                Next j
                ' The cursor moves the same way as in the other branches. Any exception thrown
                ' partway, such as an index beyond the grid's column count, ends in the empty
                ' Catch, and cells already written keep their new values.
                DataGridViewX7.CurrentCell = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex - 1).Cells(DataGridViewX7.CurrentCell.ColumnIndex)

            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
