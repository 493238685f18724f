' Handles the toolbar buttons of frmMain that add, copy, paste, edit, delete, jump between and
' mark rows of the DataGridViewX2 grid. Most handlers apply the same guards before acting: a
' 20-row page limit, a non-empty LabelItem6 meaning a record is located, and a tab check that
' sends three tabs to kd_kong_jc instead. Copy fills the shared CopyArray, which paste later
' requires to be non-empty. After changing the grid, most handlers call chexiao_baocun; save and
' paste act on the shared ntyesorno flag after AddNewRow and then reset it to False.
Imports System.Windows
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.Tree
Imports Microsoft.ReportingServices
Imports Microsoft.Reporting.WinForms

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Checks run in a fixed order: row limit, located record, empty grid, then tab; only if all
    ''' pass does it call AddNewRow.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click

        ' A page holds at most 20 rows; with 20 rows already present (Count 20 > 19) the dialog
        ' warns and nothing is added.
        If DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("已超过单页最大行数限制！", eTaskDialogIcon.Exclamation, "提示", "如需再添加，请先点击保存。", eTaskDialogButton.Yes, eTaskDialogBackgroundColor.Blue)
            Exit Sub
        Else
            ' An empty LabelItem6 means no record is located, so an alert replaces the action.
            If LabelItem6.Text = "" Then
                Dim tishi As New AlertPopup
                tishi.labelX2.Text = "请先定位一条记录！"
                tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
                ' The popup is placed flush with the bottom-right of the working area of the
                ' screen showing this form; a 1920x1040 area and a 300x100 popup give location
                ' (1620, 940).
                Dim rect As Rectangle = Screen.GetWorkingArea(Me)
                tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
                tishi.Show()
                Exit Sub
            End If
            If DataGridViewX2.Rows.Count = 0 Then
                Exit Sub
            End If
            ' The three named tabs are handed to kd_kong_jc and the handler stops; any other tab
            ' continues below.
            Select Case TabControl1.SelectedTab.Text
                Case "检验结果"
                    kd_kong_jc()
                    Exit Sub
                ' This case has no body, so this tab behaves like an unlisted tab and falls
                ' through to the code after End Select.
                Case "蓝图·结果"

                Case "高压电动机检测"
                    kd_kong_jc()
                    Exit Sub
                Case "高压电动机试验"
                    kd_kong_jc()
                    Exit Sub
            End Select
            AddNewRow()
            ' ntyesorno is read right after AddNewRow, and chexiao_baocun runs only when it is
            ' True; clearing it stops a later click from acting on a stale True.
            If ntyesorno = True Then
                chexiao_baocun()
                ntyesorno = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other editing handlers, copy has no row-limit check.
    ''' </summary>
    Private Sub OnCopyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        If LabelItem6.Text = "" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "请先定位一条记录！"
            tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        End If
        If DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If
        Select Case TabControl1.SelectedTab.Text
            Case "检验结果"
                kd_kong_jc()
                Exit Sub
            Case "蓝图·结果"

            Case "高压电动机检测"
                kd_kong_jc()
                Exit Sub
            Case "高压电动机试验"
                kd_kong_jc()
                Exit Sub
        End Select
        ' The If branch is empty: with whole rows selected the code goes on to fill CopyArray,
        ' otherwise cells are copied and the handler returns.
        If DataGridViewX2.SelectedRows.Count > 0 Then
        Else
            CopySelectedCells()
            chexiao_baocun()
            Exit Sub
        End If
        ' CopyArray holds 19 columns (0 to 18) per copied row, with the row index as the second
        ' dimension.
        ReDim CopyArray(18, 0)
        Dim n As Integer = -1
        Dim i As Integer
        For Each row As DataGridViewRow In DataGridViewX2.SelectedRows
            n += 1
            ' ReDim Preserve can only grow the last dimension, which is why rows go in the second
            ' index; three selected rows end as CopyArray(18, 2).
            ReDim Preserve CopyArray(18, n)
            For i = 0 To 18
                ' Appending "" turns a Nothing cell value into an empty string, so every slot
                ' holds a string.
                CopyArray(i, n) = row.Cells(i).Value & ""
            Next
        Next
        Dim count As Integer = DataGridViewX2.SelectedRows.Count
        For i = 0 To count - 1
            ' Repeats once per selected row, each time reading column 12 of SelectedRows(0)
            ' afresh, passing it to a property of biao and calling a method on the result; the
            ' member names come from ProtectionHost.StringTable.
            CallByName(CallByName(biao, ProtectionHost.StringTable.VcgeGGTmI(657602), CallType.Get, DataGridViewX2.SelectedRows(0).Cells(12).Value), ProtectionHost.StringTable.VcgeGGTmI(657622), CallType.Method)
        Next
        ' NumberGridRows runs once the loop has finished, after all the calls on biao.
        NumberGridRows()
        chexiao_baocun()
    End Sub

    ''' <summary>
    ''' Paste checks neither LabelItem6 nor the tab, only the row limit, a row selection and copied
    ''' data.
    ''' </summary>
    Private Sub OnPasteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem21.Click
        If DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("已超过单页最大行数限制！", eTaskDialogIcon.Exclamation, "提示", "如需再添加，请先点击保存。", eTaskDialogButton.Yes, eTaskDialogBackgroundColor.Blue)
            Exit Sub
        Else
            If DataGridViewX2.SelectedRows.Count > 0 Then
            Else
                PromptSelectRows()
                Exit Sub
            End If
            ' In Visual Basic a string compared with Nothing using = matches an empty string too,
            ' so an empty first copied cell also stops the paste.
            If CopyArray(0, 0) = Nothing Then
                Exit Sub
            End If
            AddNewRow()
            If ntyesorno = True Then
                ' As in save, ApplySelectionAction depends on ntyesorno being True after
                ' AddNewRow, and the flag is cleared afterwards.
                ApplySelectionAction()
                ntyesorno = False
            End If
        End If
    End Sub

    Private Sub OnEditClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem22.Click
        If DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("已超过单页最大行数限制！", eTaskDialogIcon.Exclamation, "提示", "如需再添加，请先点击保存。", eTaskDialogButton.Yes, eTaskDialogBackgroundColor.Blue)
            Exit Sub
        Else
            If LabelItem6.Text = "" Then
                Dim tishi As New AlertPopup
                tishi.labelX2.Text = "请先定位一条记录！"
                tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
                Dim rect As Rectangle = Screen.GetWorkingArea(Me)
                tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
                tishi.Show()
                Exit Sub
            End If
            If DataGridViewX2.Rows.Count = 0 Then
                Exit Sub
            End If

            Select Case TabControl1.SelectedTab.Text
                Case "检验结果"
                    kd_kong_jc()
                    Exit Sub
                Case "蓝图·结果"

                Case "高压电动机检测"
                    kd_kong_jc()
                    Exit Sub
                Case "高压电动机试验"
                    kd_kong_jc()
                    Exit Sub
            End Select
            ' Runs only after all the row-limit, record, empty-grid and tab guards used by save
            ' have passed.
            CopySelectedRows()
            chexiao_baocun()

        End If
    End Sub

    Private Sub OnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem23.Click
        If DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("已超过单页最大行数限制！", eTaskDialogIcon.Exclamation, "提示", "如需再添加，请先点击保存。", eTaskDialogButton.Yes, eTaskDialogBackgroundColor.Blue)
            Exit Sub
        Else
            If LabelItem6.Text = "" Then
                Dim tishi As New AlertPopup
                tishi.labelX2.Text = "请先定位一条记录！"
                tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
                Dim rect As Rectangle = Screen.GetWorkingArea(Me)
                tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
                tishi.Show()
                Exit Sub
            End If
            If DataGridViewX2.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Delete also needs at least one selected cell, with its own alert text; this check
            ' comes before the tab dispatch.
            If DataGridViewX2.SelectedCells.Count() = 0 Then

                Dim tishi As New AlertPopup
                tishi.labelX2.Text = "请选择单元格！"
                tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
                Dim rect As Rectangle = Screen.GetWorkingArea(Me)
                tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
                tishi.Show()
                Exit Sub
            End If

            Select Case TabControl1.SelectedTab.Text
                Case "检验结果"
                    kd_kong_jc()
                    Exit Sub
                Case "蓝图·结果"

                Case "高压电动机检测"
                    kd_kong_jc()
                    Exit Sub
                Case "高压电动机试验"
                    kd_kong_jc()
                    Exit Sub
            End Select
            ' chexiao_baocun follows CopySelectedRowsAndRenumber, matching the order used by the
            ' other editing handlers.
            CopySelectedRowsAndRenumber()
            chexiao_baocun()

        End If
    End Sub

    Private Sub OnFirstRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem222.Click

        If LabelItem6.Text = "" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "请先定位一条记录！"
            tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        Else
            ' Only two tab texts move the current cell; on any other tab the click does nothing.
            Try
                Select Case TabControl1.SelectedTab.Text
                    Case "检验结果"
                        ' An empty grid makes Rows(0) throw, and the empty Catch absorbs it, so
                        ' the click is silently ignored.
                        DataGridViewX2.CurrentCell = DataGridViewX2.Rows(0).Cells(0)
                    Case "王工条款"
                        DataGridViewX6.CurrentCell = DataGridViewX6.Rows(0).Cells(0)
                End Select
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub OnLastRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem223.Click

        If LabelItem6.Text = "" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "请先定位一条记录！"
            tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        Else
            Try
                Select Case TabControl1.SelectedTab.Text
                    Case "检验结果"
                        ' With zero rows the index is -1, which throws and is absorbed by the
                        ' Catch in the same way.
                        DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.Rows.Count - 1).Cells(0)
                    Case "王工条款"
                        DataGridViewX6.CurrentCell = DataGridViewX6.Rows(DataGridViewX6.Rows.Count - 1).Cells(0)
                End Select
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Marking has neither the row-limit nor the empty-grid check.
    ''' </summary>
    Private Sub OnMarkClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.Click
        If LabelItem6.Text = "" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "请先定位一条记录！"
            tishi.BackColor2 = System.Drawing.Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            tishi.Location = New System.Drawing.Point(rect.Right - tishi.Width, rect.Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        End If
        Select Case TabControl1.SelectedTab.Text
            Case "检验结果"
                kd_kong_jc()
                Exit Sub
            Case "蓝图·结果"

            Case "高压电动机检测"
                kd_kong_jc()
                Exit Sub
            Case "高压电动机试验"
                kd_kong_jc()
                Exit Sub
        End Select
        If DataGridViewX2.SelectedRows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridViewX2.SelectedRows
                ' Only the first four characters of column 1 are compared with a table string; Mid
                ' returns fewer when the text is shorter, and appending "" first treats Nothing as
                ' empty.
                If Mid(row.Cells(1).Value & "", 1, 4) & "" <> ProtectionHost.StringTable.VcgeGGTmI(658298) Then
                    ' Rows failing the test get a table string put in front of column 1 and their
                    ' text turned dark gray.
                    row.Cells(1).Value = ProtectionHost.StringTable.VcgeGGTmI(658310) & row.Cells(1).Value
                    row.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGray
                End If
            Next
        Else
            ' Without whole-row selection each selected cell maps to its row, so a row with
            ' several selected cells is checked once for each cell, and every check reads column 1
            ' again after any earlier prefix.
            For Each cell As DataGridViewCell In DataGridViewX2.SelectedCells
                If Mid(DataGridViewX2.Rows(cell.RowIndex).Cells(1).Value & "", 1, 4) & "" <> ProtectionHost.StringTable.VcgeGGTmI(658322) Then
                    DataGridViewX2.Rows(cell.RowIndex).Cells(1).Value = ProtectionHost.StringTable.VcgeGGTmI(658334) & DataGridViewX2.Rows(cell.RowIndex).Cells(1).Value
                    DataGridViewX2.Rows(cell.RowIndex).DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGray
                End If
            Next
        End If
        chexiao_baocun()
    End Sub
End Class
