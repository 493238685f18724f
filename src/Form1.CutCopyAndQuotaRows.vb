' Copies and cuts rectangular blocks of cells in six grids, chosen by the text of the selected
' tab, and adds or deletes rows of DataGridViewX3 through the table DataSource. Kuaijian copies
' the selected block into the buffer fuzhi_shuzu_dangyuange. It records the block's height in
' fzhang and its width in SelectedColumnCount. These three fields are shared state and hold the
' last copied block until a later run resets them. btncj runs Kuaijian alone. btcopy runs it first
' and then blanks the selected cells, so it acts as a cut. The row handlers match grid rows to
' table rows by the value in column 23.
Imports DevComponents.DotNetBar
Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Despite its name, this handler cuts. Kuaijian first copies the block, and then each selected
    ''' cell outside column 0 is blanked, so column 0 keeps its value even though it was copied. The
    ''' preference tab and any tab not listed here change nothing.
    ''' </summary>
    Private Sub btcopy_Click(sender As Object, e As EventArgs) Handles btcopy.Click

        ' The tab captions must match the ones Kuaijian switches on, or the copy and the clearing
        ' act on different grids.
        Dim xx As String = TabControl1.SelectedTab.Text
            Select Case xx
            Case "定额库前台显示排序"
                Call Kuaijian()
                ' fzhang is 0 when Kuaijian found no usable block, and then no cell is cleared.
                If fzhang = 0 Then Exit Sub
                ' Clearing follows SelectedCells, not the buffer's block, so every selected cell
                ' outside column 0 becomes an empty string.
                For Each xg As DataGridViewCell In DataGridViewX2.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next
            ' This is the same cut on DataGridViewX1. The cases below repeat it for DataGridViewX4
            ' through DataGridViewX7.
            Case "定额前台显示顺序管理"
                Call Kuaijian()
                If fzhang = 0 Then Exit Sub
                For Each xg As DataGridViewCell In DataGridViewX1.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next
            ' The preference tab leaves before Kuaijian runs, so the buffer keeps its earlier
            ' contents.
            Case "定额偏好设置"
                Exit Sub
            Case "人工目录管理"
                Call Kuaijian()
                If fzhang = 0 Then Exit Sub
                For Each xg As DataGridViewCell In DataGridViewX4.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next

            Case "主材目录管理"
                Call Kuaijian()
                If fzhang = 0 Then Exit Sub
                For Each xg As DataGridViewCell In DataGridViewX5.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next
            Case "辅材目录管理"
                Call Kuaijian()
                If fzhang = 0 Then Exit Sub
                For Each xg As DataGridViewCell In DataGridViewX6.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next
            Case "机械目录管理"
                Call Kuaijian()
                If fzhang = 0 Then Exit Sub
                For Each xg As DataGridViewCell In DataGridViewX7.SelectedCells
                    If xg.ColumnIndex = 0 Then

                    Else
                        xg.Value = ""
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Copy only: this fills the buffer from the current tab's grid without changing any cell.
    ''' </summary>
    Private Sub btncj_Click(sender As Object, e As EventArgs) Handles btncj.Click
        Call Kuaijian()
    End Sub
    ''' <summary>
    ''' Copies the selected block of the current tab's grid into fuzhi_shuzu_dangyuange as strings.
    ''' The width is counted leftward from the block's bottom-right corner along its bottom row. The
    ''' height is the selected-cell count divided by that width.
    ''' </summary>
    Private Sub Kuaijian()
        If 1 = 1 Then


            Dim jodf As String = TabControl1.SelectedTab.Text

            Select Case jodf
                Case "定额库前台显示排序"
                    Dim yh As Integer
                    Dim yl As Integer
                    ' yl and yh are the block's last selected column and row, its bottom-right
                    ' corner, whichever way the block was dragged.
                    Dim pcmz = DataGridViewX2.SelectedCells.Cast(Of DataGridViewCell)()
                    ' With an empty selection this exits before the reset below, so the buffer,
                    ' fzhang and SelectedColumnCount keep their previous values.
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    ' a is the offset leftward from column yl. The loop runs at most yl + 1 times,
                    ' so the scan stops at column 0 at the latest. Example: with the corner at
                    ' column 4 and columns 2 to 4 selected, columns 4, 3 and 2 match, column 1
                    ' fails, and the width is 3.
                    Dim a As Integer = 0
                    ' The reset comes before counting, so a later exit in this case leaves fzhang
                    ' at 0, which btcopy reads as nothing to cut.
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        ' Only the unbroken run of selected cells that ends at that corner
                        ' counts, and only in its row. The selection is assumed to be a
                        ' rectangle.
                        If DataGridViewX2.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    ' Assigning the Double quotient to an Integer rounds it. A rectangular block
                    ' divides exactly: 12 selected cells over 3 columns gives 4 rows. The corner
                    ' cell must itself be selected, or SelectedColumnCount stays 0 and nothing is
                    ' copied (a cut then blanks nothing).
                    If SelectedColumnCount = 0 Then Exit Sub
                    fzhang = DataGridViewX2.SelectedCells.Count / SelectedColumnCount
                    ' ReDim takes upper bounds, so the array has fzhang + 1 by SelectedColumnCount
                    ' + 1 slots. The loops fill only indices 0 to fzhang - 1 and 0 to
                    ' SelectedColumnCount - 1, so fzhang and SelectedColumnCount, not the array
                    ' bounds, give the block's size.
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            ' (yh, yl) is the bottom-right corner of the block.
                            ' With the corner at row 5, column 4, and 4 rows by 3 columns
                            ' selected, rows 2 to 5 and columns 2 to 4 land in buffer cells (0..3,
                            ' 0..2).
                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX2.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next
                ' These are the same steps as the first case, on DataGridViewX1. The cases for
                ' DataGridViewX4 to DataGridViewX7 differ only in the grid.
                Case "定额前台显示顺序管理"
                    Dim yh As Integer
                    Dim yl As Integer
                    Dim pcmz = DataGridViewX1.SelectedCells.Cast(Of DataGridViewCell)()
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    Dim a As Integer = 0
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        If DataGridViewX1.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    If SelectedColumnCount = 0 Then Exit Sub
                    ' If the selection is not a rectangle, the quotient need not be whole. For
                    ' example, 7 cells over a width of 2 gives 3.5, which Integer conversion
                    ' rounds to the even 4.
                    fzhang = DataGridViewX1.SelectedCells.Count / SelectedColumnCount
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            ' Concatenating with "" stores every slot as a String, so a cell
                            ' holding Nothing is kept as an empty string.
                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX1.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next

                ' The preference tab has no grid to copy from here.
                Case "定额偏好设置"
                    Exit Sub
                Case "人工目录管理"
                    Dim yh As Integer
                    Dim yl As Integer
                    Dim pcmz = DataGridViewX4.SelectedCells.Cast(Of DataGridViewCell)()
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    Dim a As Integer = 0
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        If DataGridViewX4.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    If SelectedColumnCount = 0 Then Exit Sub
                    fzhang = DataGridViewX4.SelectedCells.Count / SelectedColumnCount
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX4.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next
                Case "主材目录管理"
                    Dim yh As Integer
                    Dim yl As Integer
                    Dim pcmz = DataGridViewX5.SelectedCells.Cast(Of DataGridViewCell)()
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    Dim a As Integer = 0
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        If DataGridViewX5.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    If SelectedColumnCount = 0 Then Exit Sub
                    fzhang = DataGridViewX5.SelectedCells.Count / SelectedColumnCount
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX5.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next
                Case "辅材目录管理"
                    Dim yh As Integer
                    Dim yl As Integer
                    Dim pcmz = DataGridViewX6.SelectedCells.Cast(Of DataGridViewCell)()
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    Dim a As Integer = 0
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        If DataGridViewX6.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    If SelectedColumnCount = 0 Then Exit Sub
                    fzhang = DataGridViewX6.SelectedCells.Count / SelectedColumnCount
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX6.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next

                Case "机械目录管理"
                    Dim yh As Integer
                    Dim yl As Integer
                    Dim pcmz = DataGridViewX7.SelectedCells.Cast(Of DataGridViewCell)()
                    If Not pcmz.Any() Then Exit Sub
                    yl = pcmz.Max(Function(c) c.ColumnIndex)
                    yh = pcmz.Max(Function(c) c.RowIndex)
                    Dim a As Integer = 0
                    ReDim fuzhi_shuzu_dangyuange(0, 0)
                    fzhang = 0
                    SelectedColumnCount = 0
                    '设置剪要的数组大小
                    For c = 0 To yl
                        If DataGridViewX7.Rows(yh).Cells(yl - a).Selected = True Then
                            SelectedColumnCount = SelectedColumnCount + 1
                        Else
                            Exit For
                        End If
                        a = a + 1
                    Next
                    If SelectedColumnCount = 0 Then Exit Sub
                    fzhang = DataGridViewX7.SelectedCells.Count / SelectedColumnCount
                    ReDim fuzhi_shuzu_dangyuange(fzhang, SelectedColumnCount)
                    For huz = 0 To fzhang - 1
                        For liez = 0 To SelectedColumnCount - 1

                            fuzhi_shuzu_dangyuange(huz, liez) = DataGridViewX7.Rows(yh - fzhang + 1 + huz).Cells(yl - SelectedColumnCount + 1 + liez).Value & ""
                        Next
                    Next



            End Select
        End If
    End Sub


    ''' <summary>
    ''' Opens XinJianUCS modally. The handler returns only after the dialog closes.
    ''' </summary>
    Private Sub BtHelp_Click(sender As Object, e As EventArgs) Handles ToolStripButton42.Click
        XinJianUCS.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds a blank table row just after the row under the grid's current cell, moves the current
    ''' cell onto it, and then opens XinJianUCS.
    ''' </summary>
    Private Sub ButitemXjh_Click(sender As Object, e As EventArgs) Handles ButitemXjh.Click
        Dim row As DataRow = DataSource.NewRow
        ' Column 23 is the column the lookups read, so a fresh GUID string gives the new row its
        ' own value there.
        row(23) = Guid.NewGuid().ToString()
        ' Rows.Find looks up by the table's primary key, using the value in column 23 of the
        ' current grid row. The new row goes in at that row's table index plus one.
        DataSource.rows.InsertAt(row, CInt(DataSource.rows.IndexOf(DataSource.rows.Find(DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(23).Value)) + 1))
        ' Moves the current cell one row down in the same column, where the new row appears when
        ' the grid lists rows in table order.
        DataGridViewX3.CurrentCell = DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex + 1).Cells(DataGridViewX3.CurrentCell.ColumnIndex)
        XinJianUCS.ShowDialog()
    End Sub
    ''' <summary>
    ''' Deletes, through DataSource, the table row of each selected grid row, found by its column 23
    ''' value.
    ''' </summary>
    Private Sub DataGridViewX3_10_delete(sender As Object, e As EventArgs) Handles 删除定额子目ToolStripMenuItem.Click
        Try
            ' The count is read once, when the loop starts. Each pass reads SelectedRows(0), so
            ' the loop relies on each deletion taking that row out of the selection, which brings
            ' the next one to index 0.
            For huangcou = 0 To DataGridViewX3.SelectedRows.Count - 1
                DataSource.rows.Find(DataGridViewX3.SelectedRows(0).Cells(23).Value).delete
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
