' Manages the rows of one grid that is bound to the table biao. Each row is keyed by a GUID in
' column 12. The save button inserts rows held in CopyArray below the current row, then renumbers,
' restyles and calls chexiao_baocun. The refresh routine deletes rows that have no name, assigns
' missing keys and renumbers column 0. It then fills the group prefixes and colors rows from
' column 11 and the flags in columns 15 and 10. The delete button removes the selected rows from
' biao and renumbers. An empty LabelItem6 text marks the file read-only, and in that state insert
' and refresh stop with a popup.
Imports System.IO.Ports
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Selects the coloring branch in RefreshRowStyles. True reads column 11 as an ARGB color, and
    ''' False treats "1" in column 11 as a group header.
    ''' </summary>
    Public shuaxinshifou As Boolean      '显示时发生 也可设置为 发生时是否刷新表

    Private Sub SubmitRecords(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        ' Twenty or more grid rows only shows the segmenting dialog and inserts nothing. For
        ' example, 19 rows proceed and 20 rows stop.
        If Me.DataGridViewX2.Rows.Count > 19 Then
            DevComponents.DotNetBar.TaskDialog.Show("保存行数分段", CType(7, eTaskDialogIcon), "保存时以每20行为单位进行分段保存，保存页面到达20行时提醒！", _
            "、、、、", CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
        Else
            '///////////判断是否可以打开/////////////////////////////////
            If Me.LabelItem6.Text = "" Then    ''判断文件是否可修改

                Dim fm As AlertPopup = New AlertPopup
                fm.labelX2.Text = "文件只读,禁止操作！"
                fm.BackColor2 = Color.PaleVioletRed
                Dim r As Rectangle = Screen.GetWorkingArea(Me) ''工作区域大小
                ' Right minus width and bottom minus height places the popup flush in the
                ' bottom-right corner of the working area.
                fm.Location = New Point(r.Right - fm.Width, r.Bottom - fm.Height)
                fm.Show()
                Exit Sub
            End If
            If Me.DataGridViewX2.Rows.Count = 0 Then
                Return
            End If
            If Me.DataGridViewX2.SelectedCells.Count = 0 Then
                Dim frm As AlertPopup = New AlertPopup
                frm.labelX2.Text = "请选择要保存的内容！"
                frm.BackColor2 = Color.PaleVioletRed
                Dim r As Rectangle = Screen.GetWorkingArea(Me) ''工作区域大小
                frm.Location = New Point(r.Right - frm.Width, r.Bottom - frm.Height)

                frm.Show()
                Exit Sub
            End If
            ' The three matching tabs go to tsbReport and skip the insert. Any other tab falls
            ' through, including "NC程式表 ", whose case text has a trailing space and must match
            ' exactly.
            Select Case TabControl1.SelectedTab.Text
                Case "CNC 刀程表"
                    Call tsbReport()
                    Exit Sub
                Case "NC程式表 "
                Case "刀具管理订购表"
                    Call tsbReport()
                    Exit Sub
                Case "刀具组合表"
                    Call tsbReport()
                    Exit Sub
                Case Else
            End Select
            ' Any exception in the insert is swallowed. Rows already inserted stay, and numbering,
            ' styling and chexiao_baocun are skipped.
            Try
                If Me.DataGridViewX2.CurrentCell Is Nothing Then '排除点击右键快速访问工具栏时
                    Return
                End If
                Dim dd As DataGridViewCell
                ' Column 12 holds the key that biao.FindRow looks up. h is that row's position in
                ' biao.Rows, which is where the inserted rows are placed below.
                dd = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells.Item(12)
                Dim h As Integer = biao.Rows.IndexOf(biao.FindRow(dd.Value))
                Dim newrow As DataRow
                ' CopyArray is indexed as (field, row), so GetLength(1) counts copied rows. Each
                ' copy gets a new GUID, so its key differs from the source row's key that FindRow
                ' looks up.
                Dim lh As Integer = CopyArray.GetLength(1)
                For i = 0 To lh - 1
                    newrow = (biao.GetNewRow)
                    newrow.Item(12) = System.Guid.NewGuid.ToString
                    newrow.Item(1) = CopyArray(1, i)
                    newrow.Item(2) = CopyArray(2, i)
                    ' Fields do not map one-to-one onto columns: slot 6 goes to column 3, 7 to 4,
                    ' 4 to 6, 5 to 7 and 3 to 8. Columns 5, 10 and 15 are not set.
                    newrow.Item(3) = CopyArray(6, i)
                    newrow.Item(4) = CopyArray(7, i)

                    newrow.Item(6) = CopyArray(4, i)
                    newrow.Item(7) = CopyArray(5, i)

                    newrow.Item(8) = CopyArray(3, i)

                    newrow.Item(9) = CopyArray(8, i)

                    newrow.Item(11) = CopyArray(11, i)

                    newrow.Item(13) = CopyArray(13, i)
                    newrow.Item(14) = CopyArray(14, i)


                    newrow.Item(16) = CopyArray(16, i)
                    newrow.Item(17) = CopyArray(17, i)
                    newrow.Item(18) = CopyArray(18, i)

                    ' Each copied row is inserted at h + 1, directly below the current row, so
                    ' later rows push earlier ones down and they end up in the reverse of
                    ' CopyArray's order; the copy fills CopyArray from SelectedRows, last selected
                    ' first, so rows selected top-down keep their grid order.
                    biao.Rows.InsertAt(newrow, h + 1)
                Next
                ' Numbering and styling run before chexiao_baocun, so that call sees the finished
                ' table.
                NumberGridRows()
                LabelItem7.Text = "表格内容已添加！"
                Call ApplyRowStyles()
                Call chexiao_baocun()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Column 11 equal to "1" marks a header row. Each header adds one "+" to a prefix that never
    ''' resets and blanks columns 2–9. Every other row gets the latest prefix plus header name in
    ''' column 9. For example, after headers A then B, rows read "+A" and then "++B". Rows before
    ''' any header get "序号".
    ''' </summary>
    Private Sub FillRowPlaceholders()              '合并序号行

        Dim tm As String = ""
        Dim strn As String = "序号"     '''序号初值
        For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1


            If Me.DataGridViewX2.Rows(i).Cells(11).Value & "" = "1" Then


                tm = tm & "+"              '组件名加+
                strn = tm & Me.DataGridViewX2.Rows(i).Cells(1).Value & ""
                Me.DataGridViewX2.Rows(i).Cells(2).Value = ""      '数量设为空
                Me.DataGridViewX2.Rows(i).Cells(3).Value = ""    '部件图号设为空
                Me.DataGridViewX2.Rows(i).Cells(4).Value = ""    '部件组合图号设为空
                Me.DataGridViewX2.Rows(i).Cells(5).Value = Nothing          '编号
                Me.DataGridViewX2.Rows(i).Cells(6).Value = ""                '第二工序

                Me.DataGridViewX2.Rows(i).Cells(7).Value = Nothing  'CAD
                Me.DataGridViewX2.Rows(i).Cells(8).Value = ""                 '唯一
                Me.DataGridViewX2.Rows(i).Cells(9).Value = ""                 '唯一

            Else
                Me.DataGridViewX2.Rows(i).Cells(9).Value = strn
            End If

        Next

    End Sub

    Private Sub RefreshRowStyles()  ''刷新表格
        If Me.LabelItem6.Text = "" Then    ''判断文件是否可修改
            Dim frm As AlertPopup = New AlertPopup
            frm.labelX2.Text = "文件只读,禁止操作！"
            frm.BackColor2 = Color.PaleVioletRed
            Dim r As Rectangle = Screen.GetWorkingArea(Me) ''工作区域大小
            frm.Location = New Point(r.Right - frm.Width, r.Bottom - frm.Height)
            frm.Show()
            Exit Sub
        End If
        ' Column 6 is made unsortable and the current cell is cleared before the rows are
        ' rewritten.
        Me.DataGridViewX2.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewX2.CurrentCell = Nothing

        Dim kch As Single = 0


        Dim crowindex As Integer = Me.DataGridViewX2.Rows.Count - 1
        Dim blnIsExchangeRate As Boolean = False    '判断是否填写各类序号
        ' Walking from the last row up means deleting a row from biao cannot shift the rows still
        ' to be visited.
        For j As Integer = crowindex To 0 Step -1

            ' Val returns 0 for empty or non-numeric text, so such values in columns 5 and 7
            ' become 0.
            If Val(Me.DataGridViewX2.Rows(j).Cells(5).Value.ToString) = 0 Then
                Me.DataGridViewX2.Rows(j).Cells(5).Value = 0
            End If
            If Val(Me.DataGridViewX2.Rows(j).Cells(7).Value.ToString) = 0 Then
                Me.DataGridViewX2.Rows(j).Cells(7).Value = 0
            End If
            ' A row whose column 1 is empty is deleted through its key and skipped, so it gets no
            ' new GUID.
            If Me.DataGridViewX2.Rows(j).Cells(1).Value & "" = "" Then
                biao.FindRow(Me.DataGridViewX2.Rows(j).Cells(12).Value).Delete()
                blnIsExchangeRate = True
                Continue For
            End If
            If Me.DataGridViewX2.Rows(j).Cells(12).Value & "" = "" Then
                Me.DataGridViewX2.Rows(j).Cells(12).Value = System.Guid.NewGuid.ToString
            End If

        Next

        ' The count is read again after deletions, and column 0 is renumbered from 1.
        Dim nn = Me.DataGridViewX2.Rows.Count
        For l As Integer = 0 To nn - 1
            Me.DataGridViewX2.Rows(l).Cells(0).Value = l + 1
        Next

        Call FillRowPlaceholders()

        If shuaxinshifou = True Then  '显示时发生
            For Each row As DataGridViewRow In Me.DataGridViewX2.Rows
                Try

                    Dim itemColor As Color = New Color

                    ' DBNull in column 11 gives white. A value that FromArgb cannot convert is
                    ' swallowed, leaving that row's back color unchanged.
                    If row.Cells(11).Value IsNot System.DBNull.Value Then
                        itemColor = Color.FromArgb(row.Cells(11).Value)
                        row.DefaultCellStyle.BackColor = itemColor
                    Else
                        row.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                    End If

                Catch ex As Exception
                End Try
                ' Rows whose name starts with "部件名称" are drawn in dark gray, and all others in
                ' black.
                If (Mid(row.Cells(1).Value & "", 1, 4) & "") <> "部件名称" Then
                    row.DefaultCellStyle.ForeColor = Color.Black
                Else
                    row.DefaultCellStyle.ForeColor = Color.DarkGray
                End If

                ' A "部件" flag tints cells 0–7 with the column 11 color, or white if it cannot be
                ' converted. The flag is cleared afterwards, so the next refresh does not tint the
                ' row again.
                If row.Cells(15).Value & "" = "部件" Then

                    For j = 0 To 7
                        Try
                            row.Cells(j).Style.BackColor = Color.FromArgb(row.Cells(11).Value)
                        Catch ex As Exception
                            row.Cells(j).Style.BackColor = Color.White
                        End Try
                    Next
                End If
                row.Cells(15).Value = ""
                ' A "被包含" flag tints only cell 4 and is then cleared.
                If row.Cells(10).Value & "" = "被包含" Then
                    row.Cells(10).Value = ""
                    Try
                        row.Cells(4).Style.BackColor = Color.FromArgb(row.Cells(11).Value)
                    Catch ex As Exception
                        row.Cells(4).Style.BackColor = Color.White
                    End Try
                End If
            Next

        Else

            ''////////////////优化更改颜色代码///////////////////////////////
            For Each row As DataGridViewRow In Me.DataGridViewX2.Rows
                If row.Cells(15).Value & "" = "部件" Then
                    For j = 0 To 7
                        Try
                            row.Cells(j).Style.BackColor = Color.FromArgb(row.Cells(11).Value)
                        Catch ex As Exception
                            row.Cells(j).Style.BackColor = Color.White
                        End Try
                    Next
                End If
                row.Cells(15).Value = ""
                ' Header rows get a fixed back color and lose the values in columns 2–7. All other
                ' rows are white.
                If row.Cells(11).Value & "" = "1" Then
                    row.DefaultCellStyle.BackColor = Color.FromArgb(-2954511)
                    For j = 2 To 7
                        row.Cells(j).Value = Nothing
                    Next

                Else
                    row.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                End If
                If (Mid(row.Cells(1).Value, 1, 4) & "") <> "部件名称" Then
                    row.DefaultCellStyle.ForeColor = Color.Black
                Else
                    row.DefaultCellStyle.ForeColor = Color.DarkGray
                End If

                ' Same one-shot handling of "被包含" as in the other branch.
                If row.Cells(10).Value & "" = "被包含" Then
                    row.Cells(10).Value = ""
                    Try
                        row.Cells(4).Style.BackColor = Color.FromArgb(row.Cells(11).Value)
                    Catch ex As Exception
                        row.Cells(4).Style.BackColor = Color.White
                    End Try
                End If
            Next
        End If
        ' Status is set to ready before chexiao_baocun runs.
        LabelItem7.Text = "就绪"

        Call chexiao_baocun()

    End Sub

    ''处理进度条
    Private Sub ApplySelectionAction()
        Try
            ' The count is read once, and SelectedRows(0) is deleted that many times. This relies
            ' on each delete dropping that row from the selection, so index 0 reaches the next
            ' selected row.
            Dim mu As Integer = Me.DataGridViewX2.SelectedRows.Count()
            For i = 0 To mu - 1
                biao.FindRow(Me.DataGridViewX2.SelectedRows(0).Cells(12).Value).Delete()
            Next
        Catch ex As Exception
            ' An error stops further deletions and shows a dialog. Renumbering and the progress
            ' reset still run afterwards.
            TaskDialog.Show("处理选中行标记出错！", CType(18, eTaskDialogIcon), "出错提示：", "错误信息：" & ex.ToString(), CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
        End Try
        NumberGridRows()
        ' The progress bar is reset to 0 with a maximum of 100.
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 100

        chexiao_baocun()
    End Sub
    ''' <summary>
    ''' ButtonItem25 deletes the selected rows.
    ''' </summary>
    Private Sub OnApplyClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem25.Click
        ApplySelectionAction()

    End Sub
    ''' <summary>
    ''' ButtonItem24 runs the copy step that fills CopyArray, which SubmitRecords later inserts.
    ''' </summary>
    Private Sub OnReloadClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem24.Click
        CopySelectedRows()
    End Sub

End Class
