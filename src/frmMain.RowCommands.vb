' Row-level commands for the form's grid DataGridViewX2: pasting copied rows into the table biao,
' swapping a row with the one below it, copying a rectangular block of selected cells, and a few
' ribbon button handlers. Pasting reads CopyArray, which an earlier row copy fills and which sets
' ntyesorno to allow the paste. Cell-range copies fill fuzhi_shuzu_dangyuange and record its size
' in fzhang and _rangeColumnCount. Most commands first check LabelItem6 and the current cell, and
' report refusals through an AlertPopup placed at the bottom-right corner of the working area of
' the screen that holds the form.
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Gate for AddNewRow: True allows a paste, and a successful paste leaves it True so the same
    ''' rows can be pasted again.
    ''' </summary>
    Public ntyesorno As Boolean
    ''' <summary>
    ''' Row count of the last block copied by CopySelectedCells, which is the first dimension of
    ''' fuzhi_shuzu_dangyuange.
    ''' </summary>
    Public fzhang As Integer
    ''' <summary>
    ''' Column count of that same block, which is the second dimension of fuzhi_shuzu_dangyuange.
    ''' </summary>
    Public _rangeColumnCount As Integer

    ''' <summary>
    ''' Pasting needs ntyesorno to be True, which copying rows sets. It is False after a failed
    ''' paste, so a failed paste blocks further pastes until the next copy.
    ''' </summary>
    Private Sub AddNewRow()
        If ntyesorno = False Then
            Dim jj As New AlertPopup
            jj.labelX2.Text = "未检测到可粘贴内容"
            jj.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
            jj.Show()
            Exit Sub
        End If

        Try
            If Me.DataGridViewX2.CurrentCell Is Nothing Then
                Exit Sub
            End If

            ' A current cell in the first row is refused, so nothing can be pasted under row 0.
            If Me.DataGridViewX2.CurrentCell.RowIndex = 0 Then
                Dim jj As New AlertPopup
                jj.labelX2.Text = "已经是最上层"
                jj.BackColor2 = Color.PaleVioletRed
                Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
                jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
                jj.Show()
                Exit Sub
            End If

            ' The insert index is just below the current row, so the pasted rows go in under it.
            Dim p_he = Me.DataGridViewX2.CurrentCell.RowIndex + 1

            ' CopyArray is indexed (field, row), so its second dimension gives the number of rows
            ' to paste.
            Dim zhangshi As Integer
            zhangshi = CopyArray.GetLength(1)

            Dim i As Integer
            Dim newRow5 As DataRow
            ' Every row goes in at the same index, so each new row pushes the earlier ones down
            ' and they end up in the reverse of CopyArray's order; the copy fills CopyArray from
            ' SelectedRows, last selected first, so rows selected top-down keep their grid order.
            For i = 0 To zhangshi - 1
                newRow5 = biao.NewRow
                ' Each pasted row gets a new GUID in column 12 instead of the copied one, so it
                ' never shares an id with its source row.
                newRow5(12) = Guid.NewGuid.ToString
                newRow5(1) = CopyArray(1, i)
                newRow5(2) = CopyArray(2, i)
                ' Fields are not copied index for index: target columns 3, 4, 6, 7, 8 and 9 take
                ' source fields 6, 7, 4, 5, 3 and 8, and columns 5, 10 and 15 stay empty.
                newRow5(3) = CopyArray(6, i)
                newRow5(4) = CopyArray(7, i)
                newRow5(6) = CopyArray(4, i)
                newRow5(7) = CopyArray(5, i)
                newRow5(8) = CopyArray(3, i)
                newRow5(9) = CopyArray(8, i)
                newRow5(11) = CopyArray(11, i)
                newRow5(13) = CopyArray(13, i)
                newRow5(14) = CopyArray(14, i)
                newRow5(16) = CopyArray(16, i)
                newRow5(17) = CopyArray(17, i)
                newRow5(18) = CopyArray(18, i)
                biao.Rows.InsertAt(newRow5, p_he)
            Next

            ' Renumbers column 0 with one-based positions from the current row to the end. For
            ' example, with the current row at index 4 and two copied rows, both go in at index 5,
            ' and rows 4 onward are numbered 5, 6, 7 and so on. The loop walks grid rows, so it
            ' numbers the new rows only if they appear in the grid at those indexes.
            For i = p_he - 1 To Me.DataGridViewX2.Rows.Count - 1
                DataGridViewX2.Rows(i).Cells(0).Value = i + 1
            Next
            LabelItem7.Text = "粘贴中。。。"
            ApplyRowStyles()
            ntyesorno = True

        Catch ex As Exception
            ntyesorno = False
        End Try

    End Sub

    Private Sub MoveRowDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem225.Click

        If LabelItem6.Text = "" Then
            Dim jj As New AlertPopup
            jj.labelX2.Text = "请选择文件"
            jj.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
            jj.Show()
            Exit Sub
        End If

        If (Me.DataGridViewX2.CurrentCell Is Nothing) Then
            Exit Sub
        ElseIf (Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value & "" = "") Then
            Dim jj As New AlertPopup
            jj.labelX2.Text = "已经是最下层"
            jj.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
            jj.Show()
            Exit Sub
        ElseIf (Me.DataGridViewX2.Rows.Count = 0) Then
            Exit Sub
        End If

        ' The current row's colours are saved first because the swap below overwrites them.
        Dim cellBackColor As Color = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor

        Dim cellForeColor As Color = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.ForeColor


        Dim y As Integer
        Try
            ' The current row's values are buffered as text, then columns 1–11 and 13–18 are
            ' exchanged with the next row. Column 0 (sequence number) and column 12 (GUID) stay
            ' with their grid positions. For example, if row 3 holds A and row 4 holds B, row 3
            ' ends with B, row 4 ends with A, and both keep their own numbers and ids.
            Dim a(18) As String
            For y = 0 To 18
                a(y) = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(y).Value & ""
            Next

            For y = 1 To 11
                Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(y).Value = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(y).Value
            Next
            For y = 1 To 11
                Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(y).Value = a(y)
            Next

            For y = 13 To 18
                Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(y).Value = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(y).Value
            Next
            For y = 13 To 18
                Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(y).Value = a(y)
            Next


            ' Every line re-reads CurrentCell.RowIndex, so the current cell must not move until
            ' the whole swap is done.
            Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).DefaultCellStyle.BackColor

            Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.ForeColor = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).DefaultCellStyle.ForeColor

            Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).DefaultCellStyle.BackColor = cellBackColor
            Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).DefaultCellStyle.ForeColor = cellForeColor

            ' Moving the current cell down one row lets repeated clicks keep pushing the same
            ' content downward. Any exception, such as having no next row, is swallowed.
            Me.DataGridViewX2.CurrentCell = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(Me.DataGridViewX2.CurrentCell.ColumnIndex)

            LabelItem7.Text = "已下移"

            ' chexiao_baocun runs only after a swap has completed.
            chexiao_baocun()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ShowTabForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem71.Click
        If LabelItem6.Text = "" Then
            Dim jj As New AlertPopup
            jj.labelX2.Text = "请选择文件"
            jj.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
            jj.Show()
            Exit Sub
        ElseIf (Me.DataGridViewX2.Rows.Count = 0) Then
            Exit Sub
        End If

        Dim tabname As String
        tabname = TabControl1.SelectedTab.Text
        ' The form opens only when the selected tab's caption is exactly "CAD"; on other tabs this
        ' command does nothing.
        If tabname = "CAD" Then
            lujin_plc.Show()

        End If

    End Sub

    Private Sub HandleRowCountCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem67.Click
        If Me.DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If
    End Sub

    Private Sub OpenHelpLink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem93.Click

        Try
            ' Failure to start the browser process is ignored without any message.
            System.Diagnostics.Process.Start("http://www.labelhelp.example")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CopySelectedCells()
        If LabelItem6.Text = "" Then
            Dim jj As New AlertPopup
            jj.labelX2.Text = "请选择文件"
            jj.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            jj.Location = New Point(workingArea.Right - jj.Width, workingArea.Bottom - jj.Height)
            jj.Show()
            Exit Sub
        End If

        Try
            Dim tabname As String
            tabname = TabControl1.SelectedTab.Text
            ' The CAD, LXCAT and 照明 tabs hand the copy to quanxuanfuzhi_biao and return. The EPLAN
            ' tab and any other tab fall through to the cell-range copy below.
            If tabname = "CAD" Then
                quanxuanfuzhi_biao()
                Exit Sub

            ElseIf tabname = "EPLAN" Then

            ElseIf tabname = "LXCAT" Then
                quanxuanfuzhi_biao()
                Exit Sub

            ElseIf tabname = "照明" Then
                quanxuanfuzhi_biao()
                Exit Sub

            End If

            ' The loop finds the bounding rectangle of the selected cells. For example, selected
            ' cells at (row 2, col 1) and (row 4, col 3) give fzhang = 3 and _rangeColumnCount =
            ' 3. Unselected cells inside that rectangle are copied too.
            Dim minRow As Integer = 9999
            Dim minCol As Integer = 9999
            Dim maxRow As Integer = 0
            Dim maxCol As Integer = 0
            Dim i As Integer
            Dim j As Integer

            For i = 0 To Me.DataGridViewX2.SelectedCells.Count - 1
                minRow = Math.Min(Me.DataGridViewX2.SelectedCells(i).RowIndex, minRow)
                minCol = Math.Min(Me.DataGridViewX2.SelectedCells(i).ColumnIndex, minCol)
                maxRow = Math.Max(Me.DataGridViewX2.SelectedCells(i).RowIndex, maxRow)
                maxCol = Math.Max(Me.DataGridViewX2.SelectedCells(i).ColumnIndex, maxCol)
            Next

            ' With no cells selected, the starting values make both counts negative. The ReDim
            ' then throws, and the catch leaves fuzhi_shuzu_dangyuange as it was.
            fzhang = maxRow - minRow + 1
            _rangeColumnCount = maxCol - minCol + 1

            ReDim fuzhi_shuzu_dangyuange(0 To fzhang - 1, 0 To _rangeColumnCount - 1)

            For i = 0 To fzhang - 1
                For j = 0 To _rangeColumnCount - 1
                    ' The block is indexed (row, column), the reverse of CopyArray's (field, row)
                    ' layout.
                    fuzhi_shuzu_dangyuange(i, j) = Me.DataGridViewX2.Rows(minRow + i).Cells(minCol + j).Value.ToString()
                Next
            Next

        Catch ex As Exception
        End Try

    End Sub

End Class
