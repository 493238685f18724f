' Handles ribbon buttons on the main form that toggle a "DY失效" text prefix on column 1 of
' DataGridViewX2, step through numbered pages of grid data, and close the form. Every handler
' except CloseWindow first shows a red AlertPopup and stops when LabelItem6 is empty. It then
' sends the 标准厂房, 雅苑 and 仓库 tabs to filerptQ1 instead of touching the grid. The marking handlers
' change cell text and row fore colour, then call chexiao_baocun. The paging handlers share
' wenjianming as the current page number, bounded by 1 and wenjianshu, reload through dataGridFill
' and repaint rows from column 11 and the prefix.
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub UnmarkSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        If LabelItem6.Text = "" Then '如未选择任何项
            Dim as1 As New AlertPopup
            as1.labelX2.Text = "未选中任何对象"
            as1.BackColor2 = Color.PaleVioletRed
            ' Placing the popup at Right minus Width and Bottom minus Height of the working area
            ' of the screen holding this form puts it flush in that screen's bottom-right corner,
            ' above the taskbar.
            Dim workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            as1.Location = New Point(workingArea.Right - as1.Width, workingArea.Bottom - as1.Height)
            as1.Show()
            Exit Sub
        End If
        ' Only the three tabs that call filerptQ1 return here; 安郡 has an empty case and, like any
        ' other tab, goes on to edit DataGridViewX2.
        Select Case TabControl1.SelectedTab.Text
            Case "标准厂房"
                filerptQ1()
                Exit Sub
            Case "安郡"
            Case "雅苑"
                filerptQ1()
                Exit Sub
            Case "仓库"
                filerptQ1()
                Exit Sub
            Case Else
        End Select
        ' With whole rows selected the loop walks SelectedRows; otherwise it walks SelectedCells
        ' and acts on each cell's row.
        If DataGridViewX2.SelectedRows.Count > 0 Then
            Dim drv As DataGridViewRow
            For Each drv In DataGridViewX2.SelectedRows
                ' Mid(…,1,4) takes the first four characters, exactly the length of "DY失效", and
                ' Mid(…,5) keeps the rest, so "DY失效101" becomes "101" and the row turns black
                ' again.
                If Mid(drv.Cells(1).Value.ToString & "", 1, 4) & "" = "DY失效" Then
                    drv.Cells(1).Value = Mid(drv.Cells(1).Value, 5)
                    drv.DefaultCellStyle.ForeColor = Color.Black
                End If
            Next
        Else
            Dim drv As DataGridViewCell
            ' Several selected cells can share a row; after the first one strips the prefix the
            ' test fails, so a row is never stripped twice.
            For Each drv In DataGridViewX2.SelectedCells
                If Mid((DataGridViewX2.Rows(drv.RowIndex).Cells(1).Value.ToString & ""), 1, 4) & "" = "DY失效" Then
                    DataGridViewX2.Rows(drv.RowIndex).Cells(1).Value = Mid(DataGridViewX2.Rows(drv.RowIndex).Cells(1).Value, 5)
                    DataGridViewX2.Rows(drv.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                End If
            Next
        End If
        ' chexiao_baocun is reached only after the grid edits, never on the early exits above.
        chexiao_baocun()
    End Sub
    Private Sub MarkSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        If LabelItem6.Text = "" Then '如未选择任何项
            Dim as1 As New AlertPopup
            as1.labelX2.Text = "未选中任何对象"
            as1.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            as1.Location = New Point(workingArea.Right - as1.Width, workingArea.Bottom - as1.Height)
            as1.Show()
            Exit Sub
        End If
        Select Case TabControl1.SelectedTab.Text
            Case "标准厂房"
                filerptQ1()
                Exit Sub
            Case "安郡"
            Case "雅苑"
                filerptQ1()
                Exit Sub
            Case "仓库"
                filerptQ1()
                Exit Sub
            Case Else
        End Select
        ' Despite the name, this handler first prefixes and greys every row in the grid that lacks
        ' the mark, then removes the mark from the selection. Example: rows A, B, C with B
        ' selected end as "DY失效A", "B", "DY失效C".
        If DataGridViewX2.SelectedRows.Count > 0 Then
            Dim drv As DataGridViewRow
            For Each drv In DataGridViewX2.Rows
                ' The <> test keeps rows already marked from getting a second prefix.
                If Mid(drv.Cells(1).Value.ToString, 1, 4) & "" <> "DY失效" Then
                    drv.Cells(1).Value = "DY失效" & drv.Cells(1).Value
                    drv.DefaultCellStyle.ForeColor = Color.DarkGray
                End If
            Next
            For Each drv In DataGridViewX2.SelectedRows
                If Mid(drv.Cells(1).Value.ToString & "", 1, 4) & "" = "DY失效" Then
                    drv.Cells(1).Value = Mid(drv.Cells(1).Value, 5)
                    drv.DefaultCellStyle.ForeColor = Color.Black
                End If
            Next
        Else
            Dim drv As DataGridViewRow
            For Each drv In DataGridViewX2.Rows
                If Mid(drv.Cells(1).Value.ToString, 1, 4) & "" <> "DY失效" Then
                    drv.Cells(1).Value = "DY失效" & drv.Cells(1).Value
                    drv.DefaultCellStyle.ForeColor = Color.DarkGray
                End If
            Next
            ' Cell selection gives the same result as row selection: every row holding a selected
            ' cell ends unmarked and black, all others marked and grey.
            Dim drv1 As DataGridViewCell
            For Each drv1 In DataGridViewX2.SelectedCells
                If Mid((DataGridViewX2.Rows(drv1.RowIndex).Cells(1).Value.ToString & ""), 1, 4) & "" = "DY失效" Then
                    DataGridViewX2.Rows(drv1.RowIndex).Cells(1).Value = Mid(DataGridViewX2.Rows(drv1.RowIndex).Cells(1).Value, 5)
                    DataGridViewX2.Rows(drv1.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                End If
            Next
        End If
        chexiao_baocun()
    End Sub
    Private Sub UnmarkAll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem30.Click
        If LabelItem6.Text = "" Then '如未选择任何项
            Dim as1 As New AlertPopup
            as1.labelX2.Text = "未选中任何对象"
            as1.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            as1.Location = New Point(workingArea.Right - as1.Width, workingArea.Bottom - as1.Height)
            as1.Show()
            Exit Sub
        End If
        Select Case TabControl1.SelectedTab.Text
            Case "标准厂房"
                filerptQ1()
                Exit Sub
            Case "安郡"
            Case "雅苑"
                filerptQ1()
                Exit Sub
            Case "仓库"
                filerptQ1()
                Exit Sub
            Case Else
        End Select
        ' Unlike the two handlers above, this ignores the selection and strips the prefix from
        ' every row.
        For Each drv As DataGridViewRow In DataGridViewX2.Rows
            If Mid(drv.Cells(1).Value.ToString & "", 1, 4) & "" = "DY失效" Then
                drv.Cells(1).Value = Mid(drv.Cells(1).Value, 5)
                drv.DefaultCellStyle.ForeColor = Color.Black
            End If
        Next
        chexiao_baocun()
    End Sub
    Private Sub GoToPreviousPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem132.Click
        If LabelItem6.Text = "" Then '如未选择任何项
            Dim as1 As New AlertPopup
            as1.labelX2.Text = "未选中任何对象"
            as1.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            as1.Location = New Point(workingArea.Right - as1.Width, workingArea.Bottom - as1.Height)
            as1.Show()
            Exit Sub
        End If
        ' This check sits before the tab dispatch, so with an empty grid no tab does anything.
        If DataGridViewX2.Rows.Count = 0 Then Exit Sub
        Select Case TabControl1.SelectedTab.Text
            Case "标准厂房"
                filerptQ1()
                Exit Sub
            Case "安郡"
            Case "雅苑"
                filerptQ1()
                Exit Sub
            Case "仓库"
                filerptQ1()
                Exit Sub
            Case Else
        End Select
        ' dataGridFill runs after the page number changes. Example: from page 2 the number becomes
        ' 1, ButtonItem132 is disabled and the label reads 第1个; ButtonItem133 is re-enabled
        ' because the user has just moved back from a later page.
        wenjianming = wenjianming - 1
        dataGridFill()
        If wenjianming <= 1 Then
            ButtonItem132.Enabled = False
        End If
        ButtonItem133.Enabled = True
        LabelItem7.Text = "第" & wenjianming & "个"

        If shuaxinshifou Then '刷新底色

            Dim drv1 As DataGridViewRow
            For Each drv1 In DataGridViewX2.Rows
                ' The Try swallows a failed conversion, leaving that row's background unchanged
                ' and letting the loop go on to the next row.
                Try
                    Dim fxx111 As Color
                    ' Column 11 holds a colour as an ARGB integer; DBNull becomes FromArgb(-1),
                    ' which is opaque white.
                    If drv1.Cells(11).Value IsNot DBNull.Value Then
                        fxx111 = Color.FromArgb(CInt(drv1.Cells(11).Value))
                        drv1.DefaultCellStyle.BackColor = fxx111
                    Else
                        drv1.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Dim drv As DataGridViewRow
        ' This pass runs whether or not shuaxinshifou is set, so after a page change the fore
        ' colour always matches the prefix.
        For Each drv In DataGridViewX2.Rows
            If drv.Cells(11).Value & "" = "" Then
                drv.DefaultCellStyle.BackColor = Color.FromArgb(Val(drv.Cells(11).Value))
            End If
            ' Foreground here follows the "DY失效" prefix: rows with it turn grey and all others
            ' black.
            If Mid(drv.Cells(1).Value.ToString, 1, 4) & "" <> "DY失效" Then
                drv.DefaultCellStyle.ForeColor = Color.Black
            Else
                drv.DefaultCellStyle.ForeColor = Color.DarkGray
            End If
        Next
    End Sub
    '下一个文件
    Private Sub GoToNextPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem133.Click
        If LabelItem6.Text = "" Then '如未选择任何项
            Dim as1 As New AlertPopup
            as1.labelX2.Text = "未选中任何对象"
            as1.BackColor2 = Color.PaleVioletRed
            Dim workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            as1.Location = New Point(workingArea.Right - as1.Width, workingArea.Bottom - as1.Height)
            as1.Show()
            Exit Sub
        End If
        If DataGridViewX2.Rows.Count = 0 Then Exit Sub
        Select Case TabControl1.SelectedTab.Text
            Case "标准厂房"
                filerptQ1()
                Exit Sub
            Case "安郡"
            Case "雅苑"
                filerptQ1()
                Exit Sub
            Case "仓库"
                filerptQ1()
                Exit Sub
            Case Else
        End Select
        wenjianming = wenjianming + 1
        dataGridFill()
        ' Next disables at exactly wenjianshu, where Previous uses <= 1. Example: with wenjianshu
        ' 5, moving from 4 to 5 disables ButtonItem133 and re-enables ButtonItem132.
        If wenjianming = wenjianshu Then
            ButtonItem133.Enabled = False
        End If
        ButtonItem132.Enabled = True
        LabelItem7.Text = "第" & wenjianming & "个"

        ' Same repaint as in GoToPreviousPage: column 11 read as ARGB, DBNull shown as white,
        ' failed conversions skipped.
        If shuaxinshifou Then '刷新底色

            Dim drv1 As DataGridViewRow
            For Each drv1 In DataGridViewX2.Rows
                Try
                    Dim fxx111 As Color
                    If drv1.Cells(11).Value IsNot DBNull.Value Then
                        fxx111 = Color.FromArgb(CInt(drv1.Cells(11).Value))
                        drv1.DefaultCellStyle.BackColor = fxx111
                    Else
                        drv1.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Dim drv As DataGridViewRow
        ' As on the previous page, every row's fore colour is reset from the prefix whatever
        ' shuaxinshifou says.
        For Each drv In DataGridViewX2.Rows
            If drv.Cells(11).Value & "" = "" Then
                drv.DefaultCellStyle.BackColor = Color.FromArgb(Val(drv.Cells(11).Value))
            End If
            If Mid(drv.Cells(1).Value.ToString, 1, 4) & "" <> "DY失效" Then
                drv.DefaultCellStyle.ForeColor = Color.Black
            Else
                drv.DefaultCellStyle.ForeColor = Color.DarkGray
            End If
        Next
    End Sub
    Private Sub CloseWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        ' Close goes through the normal Form closing sequence, so the form's closing events are
        ' raised before it goes away.
        Me.Close()
    End Sub

End Class
