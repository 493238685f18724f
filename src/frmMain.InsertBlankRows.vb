' Adds a batch of new rows to the table behind DataGridViewX2, next to the user's selection, then
' rewrites the 1-based sequence numbers in column 0. Each method runs only when its
' ProtectionHost.StringTable gate is enabled. The batch size comes from the whole selected rows or
' from a rectangular block of selected cells. Each row is obtained from biao through late-bound
' CallByName, stamped with a fresh GUID in column 12 and 0 in column 7, and passed with a computed
' integer index to a member of biao found by name. Any exception is reported in a TaskDialog.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports System.Text
Imports DevComponents.DotNetBar.Layout
Imports System.Data.SqlClient
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "数据表格"

    ''' <summary>
    ''' Places the batch before the selected row's position, then renumbers from an earlier row so
    ''' that rows shifted by the batch also get new numbers.
    ''' </summary>
    Private Sub CopySelectedRows()
        ' When the gate is off the method returns without doing anything or showing any message.
        If ProtectionHost.StringTable.IsEnabled(3012) Then
            ' With nothing selected there is no anchor row to look up, so a popup is shown instead
            ' and nothing is added.
            If DataGridViewX2.SelectedCells.Count = 0 Then
                Dim popup As New AlertPopup()
                popup.labelX2.Text = ProtectionHost.StringTable.GetString(614974)
                popup.BackColor2 = Color.PaleVioletRed
                Dim wa As Rectangle = Screen.GetWorkingArea(Me)
                ' Puts the popup in the bottom-right corner of the working area of the screen that
                ' holds this form.
                popup.Location = New System.Drawing.Point(wa.Right - popup.Width, wa.Bottom - popup.Height)
                popup.Show()
                Return
            End If
            Try
                Dim rowCount As Integer
                ' Whole-row selection: the batch has one new row per selected row.
                If DataGridViewX2.SelectedRows.Count > 0 Then
                    rowCount = DataGridViewX2.SelectedRows.Count
                    For n As Integer = 1 To DataGridViewX2.SelectedRows.Count
                        Dim rd As DataRow = CallByName(biao, ProtectionHost.StringTable.GetString(615018), CallType.Get)
                        ' The new GUID in column 12 is the key. The index lookup below finds a row
                        ' by the column 12 value read from the grid.
                        rd(12) = Guid.NewGuid.ToString()
                        ' Column 0 is seeded with the current row number, but the renumber loop
                        ' later overwrites grid column 0 for every row in its range.
                        rd(0) = DataGridViewX2.CurrentCell.RowIndex + 1
                        rd(7) = 0
                        ' The index is the selected row's looked-up position minus the batch size
                        ' plus one. For example, position 8 with 3 selected rows gives 8 - 3 + 1 =
                        ' 6. Every pass keys off SelectedRows(0), so every pass computes the index
                        ' from the same anchor row.
                        CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615034), CallType.Get), ProtectionHost.StringTable.GetString(615046), CallType.Method, rd, _
                            CInt(CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615066), CallType.Get), ProtectionHost.StringTable.GetString(615078), CallType.Get, _
                                CallByName(biao, ProtectionHost.StringTable.GetString(615096), CallType.Get, DataGridViewX2.SelectedRows(0).Cells(12).Value)) - DataGridViewX2.SelectedRows.Count + 1))
                    Next

                Else
                    ' Cell selection: the batch size is the number of grid rows the selected block
                    ' spans.
                    Dim yu As Integer = 0
                    Dim i As Integer = 0
                    Dim wi As Integer = DataGridViewX2.CurrentCellAddress.X
                    Dim j As Integer = DataGridViewX2.CurrentCellAddress.Y
                    ' Counts how many cells to the left of the current cell, the current cell
                    ' included, are selected in the current row, stopping at the first unselected
                    ' one. This gives the width of the block.
                    For k As Integer = 0 To wi
                        If DataGridViewX2.Rows(j).Cells(wi - k).Selected Then
                            i += 1
                        Else
                            Exit For
                        End If
                    Next
                    ' The total selected cells divided by the block width gives the row count. For
                    ' example, 12 cells in a block 4 wide gives 3 rows.
                    yu = DataGridViewX2.SelectedCells.Count / i
                    rowCount = yu

                    Dim rsbi As Integer = yu
                    For n As Integer = 1 To rsbi
                        Dim rs As DataRow = CallByName(biao, ProtectionHost.StringTable.GetString(615116), CallType.Get)
                        rs(7) = 0
                        rs(12) = Guid.NewGuid.ToString()
                        ' Same index rule as the whole-row branch, but keyed from the current
                        ' row's column 12 and using the cell-derived count yu.
                        CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615132), CallType.Get), ProtectionHost.StringTable.GetString(615144), CallType.Method, rs, _
                            CInt(CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615164), CallType.Get), ProtectionHost.StringTable.GetString(615176), CallType.Get, _
                                CallByName(biao, ProtectionHost.StringTable.GetString(615194), CallType.Get, DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(12).Value)) - yu + 1))
                    Next
                End If

                ' The first row renumbered is back from the current row by twice the inserted
                ' count, but never before the first row. For example, current row 10 with 3 entries added starts renumbering at
                ' row 5. Column 0 gets the 1-based row position.
                For ro As Integer = Math.Max(0, (DataGridViewX2.CurrentCell.RowIndex) - rowCount * 2 + 1) To DataGridViewX2.Rows.Count - 1
                    DataGridViewX2.Rows(ro).Cells(0).Value = ro + 1
                Next
                ' Updates the status label only after the rows have been added and renumbered
                ' without error.
                LabelItem7.Text = ProtectionHost.StringTable.GetString(615214)

            Catch ex As Exception
                ' Shows the full exception text after a fixed prefix, so a failed late-bound call
                ' can be traced.
                TaskDialog.Show(ProtectionHost.StringTable.GetString(615224), CType(18, eTaskDialogIcon), ProtectionHost.StringTable.GetString(615240), ProtectionHost.StringTable.GetString(615250) & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Places each new row directly after the selected row's position, then renumbers from the
    ''' current row down.
    ''' </summary>
    Private Sub CopySelectedRowsAndRenumber()
        If ProtectionHost.StringTable.IsEnabled(3016) Then
            Try
                If DataGridViewX2.SelectedRows.Count > 0 Then
                    For n As Integer = 1 To DataGridViewX2.SelectedRows.Count
                        Dim rd As DataRow = CallByName(biao, ProtectionHost.StringTable.GetString(615256), CallType.Get)
                        rd(12) = Guid.NewGuid.ToString()
                        rd(7) = 0
                        ' Index is the looked-up position plus one. For example, position 8 gives
                        ' 9, so the batch lands after the anchor row whatever the batch size.
                        CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615272), CallType.Get), ProtectionHost.StringTable.GetString(615284), CallType.Method, rd, _
                            CInt(CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615304), CallType.Get), ProtectionHost.StringTable.GetString(615316), CallType.Get, _
                                CallByName(biao, ProtectionHost.StringTable.GetString(615334), CallType.Get, DataGridViewX2.SelectedRows(0).Cells(12).Value)) + 1))
                    Next
                Else
                    Dim yu As Integer = 0
                    Dim i As Integer = 0
                    Dim wi As Integer = DataGridViewX2.CurrentCellAddress.X
                    Dim j As Integer = DataGridViewX2.CurrentCellAddress.Y
                    ' Same leftward scan as in CopySelectedRows to measure the width of the
                    ' selected block in the current row.
                    For k As Integer = 0 To wi
                        If DataGridViewX2.Rows(j).Cells(wi - k).Selected Then
                            i += 1
                        Else
                            Exit For
                        End If
                    Next
                    yu = DataGridViewX2.SelectedCells.Count / i

                    Dim rsbi As Integer = yu
                    For n As Integer = 1 To rsbi
                        Dim rs As DataRow = CallByName(biao, ProtectionHost.StringTable.GetString(615354), CallType.Get)
                        rs(7) = 0
                        rs(12) = Guid.NewGuid.ToString()
                        CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615370), CallType.Get), ProtectionHost.StringTable.GetString(615382), CallType.Method, rs, _
                            CInt(CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(615402), CallType.Get), ProtectionHost.StringTable.GetString(615414), CallType.Get, _
                                CallByName(biao, ProtectionHost.StringTable.GetString(615432), CallType.Get, DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(12).Value)) + 1))
                    Next
                End If

                ' Starts at the current row, because the new rows follow it and only rows from
                ' there on shift.
                For ro As Integer = DataGridViewX2.CurrentCell.RowIndex To DataGridViewX2.Rows.Count - 1
                    DataGridViewX2.Rows(ro).Cells(0).Value = ro + 1
                Next

                LabelItem7.Text = ProtectionHost.StringTable.GetString(615452)
                ' ButtonItem225 is enabled only on this success path. A failure leaves its state
                ' unchanged.
                ButtonItem225.Enabled = True
            Catch ex As Exception
                TaskDialog.Show(ProtectionHost.StringTable.GetString(615462), CType(18, eTaskDialogIcon), ProtectionHost.StringTable.GetString(615478), ProtectionHost.StringTable.GetString(615488) & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            End Try
        End If
    End Sub

#End Region

End Class
