' Moves the selected row of whichever grid belongs to the active tab one place down, and forwards
' a second toolbar button to RenumberGridRows. The swap handler first calls checkSButtun2(2036)
' and stops when it returns True, then uses the selected tab's caption to pick the grid and the
' columns to exchange. Rows are not reordered: cell values are swapped with the row below, so row
' objects and any columns left out of the swap stay where they are. Afterwards the current cell
' follows the moved data, so repeated clicks keep pushing the same record down.
Imports System.Data.OleDb
Imports System.IO.StringReader
Imports System.Math
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports System.Security.Permissions
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Any exception inside a case is caught and discarded, so a failed swap gives the user no
    ''' message.
    ''' </summary>
    Private Sub SwapCurrentRowWithNext(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton41.Click

        ' The gate runs before the tab is inspected, so a True result blocks the swap for every
        ' grid.
        If checkSButtun2(2036) = True Then Exit Sub


        ' A tab whose caption matches none of the cases falls through, and the click does nothing.
        Select Case TabControl1.SelectedTab.Text
            Case "定额库前台显示排序"
                Try
                    Dim tmp(2) As String
                    Dim ii As Integer
                    ' This grid's 序号 is column 3 and its key column 2, so columns 0 and 1 swap.
                    For ii = 0 To 1
                        ' Appending "" stores each value as a String, so the row moved down gets
                        ' string copies while the row moved up receives the lower row's original
                        ' value objects.
                        tmp(ii) = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 0 To 1
                        ' On the last row, Rows(RowIndex + 1) throws on this first read, before
                        ' any cell is written, and the catch leaves the grid unchanged.
                        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 0 To 1
                        ' After the previous loop both rows hold the lower row's values; this loop
                        ' puts the saved upper values into the lower row to complete the exchange.
                        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp(ii)
                    Next
                    ' The index is read before the assignment, so it is the old row plus one.
                    ' Example: from row 4, column 2, rows 4 and 5 swap and the current cell
                    ' becomes row 5, column 2, so a second click swaps rows 5 and 6.
                    DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex + 1).Cells(DataGridViewX2.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try

            ' DataGridViewX1 exchanges columns 1 to 5 between the two rows.
            Case "定额前台显示顺序管理"
                Try
                    Dim tmp(5) As String
                    Dim ii As Integer
                    ' Column 0 is read but not written back and the key Id2 (column 6) not touched,
                    ' so both stay with their position while columns 1 to 5 swap, as in every grid below.
                    For ii = 0 To 5
                        tmp(ii) = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 1 To 5
                        DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 1 To 5
                        DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp(ii)
                    Next
                    DataGridViewX1.CurrentCell = DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex + 1).Cells(DataGridViewX1.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try

            ' DataGridViewX3 exchanges columns 1 to 22. Column 0 is buffered like the others but
            ' stays with its row position.
            Case "定额偏好设置"
                Try
                    ' The 23 slots cover columns 0 to 22. A grid with fewer columns throws on the
                    ' first missing column, before any write, so nothing is swapped.
                    Dim tmp2(22) As String
                    Dim ii As Integer
                    For ii = 0 To 22
                        tmp2(ii) = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 1 To 22
                        DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 1 To 22
                        DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp2(ii)
                    Next
                    DataGridViewX3.CurrentCell = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex + 1).Cells(DataGridViewX3.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try
            ' DataGridViewX4 follows the same pattern over columns 1 to 7, leaving column 0 in
            ' place.
            Case "人工目录管理"
                Try
                    Dim tmp4(7) As String
                    Dim ii As Integer
                    For ii = 0 To 7
                        tmp4(ii) = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 1 To 7
                        DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 1 To 7
                        DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp4(ii)
                    Next
                    DataGridViewX4.CurrentCell = DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex + 1).Cells(DataGridViewX4.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try

            ' DataGridViewX5 exchanges columns 1 to 13. The 14 buffer slots match columns 0 to 13.
            Case "主材目录管理"
                Try
                    Dim tmp5(13) As String
                    Dim ii As Integer
                    For ii = 0 To 13
                        tmp5(ii) = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 1 To 13
                        DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 1 To 13
                        DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp5(ii)
                    Next
                    DataGridViewX5.CurrentCell = DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex + 1).Cells(DataGridViewX5.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try
            ' DataGridViewX6 has the same 14-column shape as DataGridViewX5 and is swapped the
            ' same way.
            Case "辅材目录管理"
                Try
                    Dim tmp6(13) As String
                    Dim ii As Integer
                    For ii = 0 To 13
                        tmp6(ii) = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For ii = 1 To 13
                        DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For ii = 1 To 13
                        DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp6(ii)
                    Next
                    DataGridViewX6.CurrentCell = DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex + 1).Cells(DataGridViewX6.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try
            Case "机械目录管理"
                Try
                    ' The buffer is sized to index 8, so it can hold the highest listed column.
                    ' Slots 0 and 7 stay unused.
                    Dim tmp7(8) As String
                    Dim ii As Integer
                    ' The list skips columns 0 and 7, so their values stay with the row position
                    ' while the listed columns move. For example, row r keeps its own column 7
                    ' value after the swap.
                    For Each ii In {1, 2, 3, 4, 5, 6, 8}
                        tmp7(ii) = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(ii).Value & ""

                    Next
                    For Each ii In {1, 2, 3, 4, 5, 6, 8}
                        DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(ii).Value = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex + 1).Cells(ii).Value
                    Next
                    For Each ii In {1, 2, 3, 4, 5, 6, 8}
                        DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex + 1).Cells(ii).Value = tmp7(ii)
                    Next
                    DataGridViewX7.CurrentCell = DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex + 1).Cells(DataGridViewX7.CurrentCell.ColumnIndex)
                Catch ex As Exception

                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Unlike the swap handler, this click runs no checkSButtun2 gate and no tab test before
    ''' calling RenumberGridRows.
    ''' </summary>
    Private Sub ForwardToReload(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton32.Click
        RenumberGridRows()
    End Sub


End Class
