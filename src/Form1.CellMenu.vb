' Deletes rows, pastes a stored block of values, or clears cells in whichever of seven
' DataGridViewX grids sits on the selected tab. Each handler first asks
' ProtectionHost.StringTable.IsBlocked with its own code and returns at once when that is true. It
' then compares TabControl1's selected tab caption with strings from
' ProtectionHost.StringTable.GetString to pick the one grid to edit. Paste only reads fzhang,
' SelectedColumnCount and fuzhi_shuzu_dangyuange, so they must already describe the copied block.
' A caption that matches none of the strings changes nothing.
Option Explicit On

Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "单元格上下文菜单"

    ''' <summary>
    ''' The menu item and ToolStripButton33 both route here, so the two controls share one deletion
    ''' path.
    ''' </summary>
    Private Sub OnDeleteClick(sender As Object, e As EventArgs) Handles 删除ToolStripMenuItem.Click, ToolStripButton33.Click
        DeleteSelectedRows()
    End Sub

    Private Sub DeleteSelectedRows()
        ' Returns before touching any grid when code 2048 is blocked.
        If (ProtectionHost.StringTable.IsBlocked(2048)) Then Return
        '删除选中行

        Dim th As Integer
        Dim tl As Integer

        ' One cell variable is reused by the For Each loop of every branch below.
        Dim xz As System.Windows.Forms.DataGridViewCell

        ' Each method looks up its own set of caption strings, so the branch comparisons are not
        ' shared between handlers.
        Dim tabName As String = TabControl1.SelectedTab.Text
        If (tabName = ProtectionHost.StringTable.GetString(462816)) Then

            ' Whole-row selection takes priority. Only when no full row is selected does the code
            ' fall back to removing the row under each selected cell.
            If (Me.DataGridViewX2.SelectedRows.Count > 0) Then


                ' The count is captured before deleting because SelectedRows shrinks with each
                ' removal. The loop therefore runs a fixed number of times, each time removing
                ' whichever row is now first in SelectedRows. Example: with rows 2, 5 and 7
                ' selected, th = 3 and three removals empty the selection.
                th = Me.DataGridViewX2.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX2.Rows.RemoveAt(Me.DataGridViewX2.SelectedRows(0).Index)
                Next
            Else

                For Each xz In Me.DataGridViewX2.SelectedCells

                    ' Cells whose RowIndex is below zero are skipped, so RemoveAt never receives a
                    ' negative index.
                    If (xz.RowIndex >= 0) Then Me.DataGridViewX2.Rows.RemoveAt(xz.RowIndex)

                Next
            End If

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462828)) Then

            If (Me.DataGridViewX1.SelectedRows.Count > 0) Then


                ' Same two-mode deletion for DataGridViewX1; tl holds the count that th holds in
                ' the other branches.
                tl = Me.DataGridViewX1.SelectedRows.Count

                For i As Integer = 0 To tl - 1 Step 1

                    Me.DataGridViewX1.Rows.RemoveAt(Me.DataGridViewX1.SelectedRows(0).Index)

                Next

            Else

                For Each xz In Me.DataGridViewX1.SelectedCells

                    If (xz.RowIndex >= 0) Then Me.DataGridViewX1.Rows.RemoveAt(xz.RowIndex)
                Next

            End If


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462840)) Then

            ' DataGridViewX3 is edited only by this method; neither paste nor clear writes to it.
            If (Me.DataGridViewX3.SelectedRows.Count > 0) Then


                th = Me.DataGridViewX3.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX3.Rows.RemoveAt(Me.DataGridViewX3.SelectedRows(0).Index)

                Next

            Else


                For Each xz In Me.DataGridViewX3.SelectedCells


                    If (xz.RowIndex >= 0) Then Me.DataGridViewX3.Rows.RemoveAt(xz.RowIndex)

                Next

            End If

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462852)) Then

            If (Me.DataGridViewX4.SelectedRows.Count > 0) Then


                th = Me.DataGridViewX4.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX4.Rows.RemoveAt(Me.DataGridViewX4.SelectedRows(0).Index)

                Next
            Else

                For Each xz In Me.DataGridViewX4.SelectedCells

                    If (xz.RowIndex >= 0) Then Me.DataGridViewX4.Rows.RemoveAt(xz.RowIndex)

                Next

            End If


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462862)) Then

            If (Me.DataGridViewX5.SelectedRows.Count > 0) Then


                th = Me.DataGridViewX5.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX5.Rows.RemoveAt(Me.DataGridViewX5.SelectedRows(0).Index)

                Next
            Else
                For Each xz In Me.DataGridViewX5.SelectedCells

                    If (xz.RowIndex >= 0) Then Me.DataGridViewX5.Rows.RemoveAt(xz.RowIndex)

                Next

            End If

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462872)) Then

            If (Me.DataGridViewX6.SelectedRows.Count > 0) Then


                th = Me.DataGridViewX6.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX6.Rows.RemoveAt(Me.DataGridViewX6.SelectedRows(0).Index)

                Next
            Else

                For Each xz In Me.DataGridViewX6.SelectedCells

                    If (xz.RowIndex >= 0) Then Me.DataGridViewX6.Rows.RemoveAt(xz.RowIndex)

                Next

            End If

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462882)) Then

            If (Me.DataGridViewX7.SelectedRows.Count > 0) Then


                th = Me.DataGridViewX7.SelectedRows.Count

                For i As Integer = 0 To th - 1 Step 1

                    Me.DataGridViewX7.Rows.RemoveAt(Me.DataGridViewX7.SelectedRows(0).Index)

                Next
            Else

                For Each xz In Me.DataGridViewX7.SelectedCells

                    If (xz.RowIndex >= 0) Then Me.DataGridViewX7.Rows.RemoveAt(xz.RowIndex)

                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Pastes the copied block with its top-left corner at the current cell. Columns past each
    ''' grid's limit and rows past its last row are dropped; with no current cell nothing is pasted.
    ''' </summary>
    Private Sub PasteArrayIntoGrid(sender As Object, e As EventArgs) Handles 粘贴ToolStripMenuItem.Click
        ' Code 2052 gates pasting the same way 2048 gates deletion.
        If (ProtectionHost.StringTable.IsBlocked(2052)) Then Return
        Dim tabName As String = TabControl1.SelectedTab.Text
        ' The branches differ only in the grid and the highest column index they accept. That
        ' index is 2 for DataGridViewX2 and DataGridViewX1, 7 for DataGridViewX4, 13 for
        ' DataGridViewX5 and DataGridViewX6, and 6 for DataGridViewX7.
        If (tabName = ProtectionHost.StringTable.GetString(462892)) Then



            Dim sx As Integer
            Dim sy As Integer
            ' X is the column and Y the row of the current cell. With no current cell, both are
            ' -1, and the loop below writes nothing.
            sx = Me.DataGridViewX2.CurrentCellAddress.X
            sy = Me.DataGridViewX2.CurrentCellAddress.Y


            ' Walks the block as fzhang rows by SelectedColumnCount columns.
            ' fuzhi_shuzu_dangyuange(i1, i2) supplies the value for block row i1, column i2. When
            ' either count is zero, nothing is written.
            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 2 Or sy < 0 Or sy + i1 >= Me.DataGridViewX2.RowCount) Then Continue For

                    Me.DataGridViewX2.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462904)) Then



            Dim sx As Integer
            Dim sy As Integer
            sx = Me.DataGridViewX1.CurrentCellAddress.X
            sy = Me.DataGridViewX1.CurrentCellAddress.Y

            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 2 Or sy < 0 Or sy + i1 >= Me.DataGridViewX1.RowCount) Then Continue For
                    ' Row and column offsets are added to the current cell, so block cell (0, 0)
                    ' lands exactly on the current cell.
                    Me.DataGridViewX1.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462916)) Then

            ' This caption match exits without pasting, so no grid is written for it.
            Return

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462928)) Then
            '直接生成列
            Dim sx As Integer
            Dim sy As Integer
            sx = Me.DataGridViewX4.CurrentCellAddress.X
            sy = Me.DataGridViewX4.CurrentCellAddress.Y


            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 7 Or sy < 0 Or sy + i1 >= Me.DataGridViewX4.RowCount) Then Continue For
                    Me.DataGridViewX4.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462938)) Then

            '直接生成列


            Dim sx As Integer
            Dim sy As Integer
            sx = Me.DataGridViewX5.CurrentCellAddress.X
            sy = Me.DataGridViewX5.CurrentCellAddress.Y

            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 13 Or sy < 0 Or sy + i1 >= Me.DataGridViewX5.RowCount) Then Continue For
                    Me.DataGridViewX5.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next

        ElseIf (tabName = ProtectionHost.StringTable.GetString(462948)) Then

            '直接生成列


            Dim sx As Integer
            Dim sy As Integer
            sx = Me.DataGridViewX6.CurrentCellAddress.X
            sy = Me.DataGridViewX6.CurrentCellAddress.Y

            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 13 Or sy < 0 Or sy + i1 >= Me.DataGridViewX6.RowCount) Then Continue For
                    Me.DataGridViewX6.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462958)) Then

            '直接生成列


            Dim sx As Integer
            Dim sy As Integer
            sx = Me.DataGridViewX7.CurrentCellAddress.X
            sy = Me.DataGridViewX7.CurrentCellAddress.Y

            For i1 As Integer = 0 To fzhang - 1 Step 1
                For i2 As Integer = 0 To SelectedColumnCount - 1 Step 1

                    '超出不添加
                    If (sx + i2 > 6 Or sy < 0 Or sy + i1 >= Me.DataGridViewX7.RowCount) Then Continue For
                    Me.DataGridViewX7.Rows(sy + i1).Cells(sx + i2).Value = fuzhi_shuzu_dangyuange(i1, i2)

                Next
            Next

        End If

    End Sub

    Private Sub ClearSelectedCellValues(sender As Object, e As EventArgs) Handles 清除ToolStripMenuItem.Click
        ' Code 2056 gates clearing; a blocked code returns before any cell changes.
        If (ProtectionHost.StringTable.IsBlocked(2056)) Then Return
        Dim tabName As String = TabControl1.SelectedTab.Text
        If (tabName = ProtectionHost.StringTable.GetString(462968)) Then

            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX2.SelectedCells

                ' Cells in column 0 are left untouched because the Then branch is empty. Every
                ' other selected cell is overwritten with an empty string, not Nothing.
                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462980)) Then

            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX1.SelectedCells

                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next


        ElseIf (tabName = ProtectionHost.StringTable.GetString(462992)) Then
            ' As in paste, this caption match returns without clearing anything.
            Return
        ElseIf (tabName = ProtectionHost.StringTable.GetString(463004)) Then


            ' Selection may span several rows and columns; each selected cell is handled on its
            ' own, with no row being removed.
            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX4.SelectedCells

                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next

        ElseIf (tabName = ProtectionHost.StringTable.GetString(463014)) Then

            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX5.SelectedCells

                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next
        ElseIf (tabName = ProtectionHost.StringTable.GetString(463024)) Then

            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX6.SelectedCells

                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next

        ElseIf (tabName = ProtectionHost.StringTable.GetString(463034)) Then

            ' Last branch. A caption that matches none of the looked-up strings falls through End
            ' If and clears nothing.
            For Each cel As System.Windows.Forms.DataGridViewCell In Me.DataGridViewX7.SelectedCells

                If (cel.ColumnIndex = 0) Then

                Else

                    cel.Value = ("")

                End If

            Next

        End If

    End Sub

#End Region
End Class
