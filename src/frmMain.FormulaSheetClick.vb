' Handles clicks on the two tick columns of DataGridViewX6. The rows of that grid form a tree
' coded in column 0 as dot-separated paths of up to three levels (for example 3, 3.1, 3.1.4), and
' the code expects each row's descendants to follow it directly. A click first runs a conflict
' check: ticking column 1 is refused when the row or a relative already has column 2 ticked, and
' column 2 is refused the same way on a column 1 tick. A refusal resets the clicked cell, shows a
' corner popup and ends the handler. Otherwise column 20 of the row picks one of four sheet grids,
' and the tick state either removes the row's sheet rows (tagged in sheet column 11 with the code)
' or appends a new one after unticking the row's relatives.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Works from CurrentCell and CurrentRow rather than from e, so the grid's current cell must
    ''' already be the clicked one. A click in any column other than 1 or 2 passes through both
    ''' stages with no effect beyond the two assignments at the top.
    ''' </summary>
    Private Sub HandleGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Set on every click, including clicks that are refused below and clicks outside the tick
        ' columns.
        ChangePending = True
        LabelItem7.Text = "费用报表："
        ' Stage one, column 1 clicked: a column 2 tick on this row or a related row blocks it.
        If DataGridViewX6.CurrentCell.ColumnIndex = 1 Then

            ' The depth is the number of dots in the code: "3" gives 0, "3.1" gives 1, "3.1.4"
            ' gives 2. A code with more dots matches no case and skips the check.
            Select Case Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".").Length - 1

                Case 0


                    ' The row's own column 2 tick blocks the click. Assigning False to the current
                    ' cell undoes the click before the popup appears.
                    If DataGridViewX6.CurrentRow.Cells(2).Value = True Then

                        DataGridViewX6.CurrentCell.Value = False
                        ' A non-modal popup placed flush with the bottom-right corner of the
                        ' working area of the screen that holds this form. Show does not wait, so
                        ' Exit Sub follows at once.
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = "计费单位：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成费用表，不能修改工程量。"

                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If
                    ' Depth 0 checks every later row down to the end of the grid, not only the
                    ' contiguous block. A row counts when the part of its code before the first
                    ' dot equals this code: for "3", rows "3.1" and "3.1.4" match but "31.2" does
                    ' not.
                    For wlef As Integer = DataGridViewX6.CurrentRow.Index + 1 To DataGridViewX6.Rows.Count - 1
                        If Split(DataGridViewX6.Rows(wlef).Cells(0).Value, ".")(0) = CStr(DataGridViewX6.CurrentRow.Cells(0).Value) Then
                            If DataGridViewX6.Rows(wlef).Cells(2).Value = True Then

                                DataGridViewX6.CurrentCell.Value = False
                                Dim sdf As String = "计费单位：" & DataGridViewX6.Rows(wlef).Cells(0).Value & "已生成费用表，不能修改工程量。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = sdf
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If
                        End If
                    Next


                ' Depth 1 checks its own tick, then its parent above, then its descendants below.
                Case 1
                    If DataGridViewX6.CurrentRow.Cells(2).Value = True Then

                        DataGridViewX6.CurrentCell.Value = False
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = "分户：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成费用表，不能修改工程量。"

                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If
                    ' abc(0) is the parent code, e.g. "3" for "3.1".
                    Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                    ' Walks upward to the nearest row whose whole code equals the parent. Exit For
                    ' ends the search at that row whether or not it is ticked.
                    For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                        If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Then
                            If DataGridViewX6.Rows(was).Cells(2).Value = True Then
                                DataGridViewX6.CurrentCell.Value = False
                                Dim b As String = "分户：" & DataGridViewX6.Rows(was).Cells(0).Value & "已生成费用表，不能修改工程量。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = b
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If
                            Exit For
                        End If
                    Next
                    ' Descendants are the contiguous run of following rows whose code begins with
                    ' this code, and the first row that does not ends the scan. For "3.1", rows
                    ' "3.1.1" and "3.1.2" are checked and the run stops at "3.2".
                    Dim m As Integer = DataGridViewX6.CurrentRow.Index
                    For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                        Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                        If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                        If DataGridViewX6.Rows(wlef).Cells(2).Value = True Then
                            DataGridViewX6.CurrentCell.Value = False
                            Dim b As String = "子项：" & DataGridViewX6.Rows(wlef).Cells(0).Value & "已生成费用表，不能修改工程量。"
                            Dim dddd As New AlertPopup
                            dddd.labelX2.Text = b
                            dddd.BackColor2 = Color.PaleVioletRed
                            Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                            dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                            dddd.Show()
                            Exit Sub
                        End If
                    Next

                ' Depth 2 has no descendants, so only the row itself and its two ancestors are
                ' checked.
                Case 2
                    If DataGridViewX6.CurrentRow.Cells(2).Value = True Then
                        DataGridViewX6.CurrentCell.Value = False
                        Dim b As String = "计费行：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成费用表，不能修改工程量。"
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = b
                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If
                    Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                    For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                        ' Matches both ancestors: for "3.1.4" that is rows "3" and "3.1". There is
                        ' no Exit For, so the walk goes up to row 0, and the first ticked ancestor
                        ' met from below stops the handler.
                        If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Or DataGridViewX6.Rows(was).Cells(0).Value = abc(0) + "." + abc(1) Then
                            If DataGridViewX6.Rows(was).Cells(2).Value = True Then
                                DataGridViewX6.CurrentCell.Value = False
                                Dim b As String = "分户：" & DataGridViewX6.Rows(was).Cells(0).Value & "已生成费用表，不能修改工程量。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = b
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If
                        End If
                    Next


            End Select
        ElseIf DataGridViewX6.CurrentCell.ColumnIndex = 2 Then
            ' The same three-level check, mirrored for a click in column 2 against ticks in column
            ' 1.
            Select Case Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".").Length - 1

                Case 0

                    ' Column 2 is refused when this row is already ticked in column 1.
                    If DataGridViewX6.CurrentRow.Cells(1).Value = True Then

                        DataGridViewX6.CurrentCell.Value = False
                        Dim b As String = "计费单位：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成属性表，不能修改工程属性。"
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = b
                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If

                    ' As in the column 1 check, every later row whose first code segment equals
                    ' this code is examined, to the end of the grid.
                    For wlef As Integer = DataGridViewX6.CurrentRow.Index + 1 To DataGridViewX6.Rows.Count - 1
                        If Split(DataGridViewX6.Rows(wlef).Cells(0).Value, ".")(0) = CStr(DataGridViewX6.CurrentRow.Cells(0).Value) Then
                            If DataGridViewX6.Rows(wlef).Cells(1).Value = True Then

                                DataGridViewX6.CurrentCell.Value = False

                                Dim b As String = "计费单位" & DataGridViewX6.Rows(wlef).Cells(0).Value & "已生成属性表，不能修改工程属性。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = b
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If
                        End If
                    Next

                ' Depth 1: own tick, then the nearest parent, then the contiguous descendant run,
                ' all tested against column 1.
                Case 1

                    If DataGridViewX6.CurrentRow.Cells(1).Value = True Then
                        DataGridViewX6.CurrentCell.Value = False
                        Dim a As String = "分户：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成属性表，不能修改工程属性。"
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = a
                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If

                    Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                    ' The upward walk stops at the first row equal to the parent code, ticked or
                    ' not.
                    For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1

                        If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Then

                            If DataGridViewX6.Rows(was).Cells(1).Value = True Then
                                DataGridViewX6.CurrentCell.Value = False
                                Dim a As String = "分户：" & DataGridViewX6.Rows(was).Cells(0).Value & "已生成属性表不能修改工程属性。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = a
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If
                            Exit For
                        End If

                    Next

                    Dim m As Integer = DataGridViewX6.CurrentRow.Index
                    ' The run ends at the first following row whose code does not start with this
                    ' code.
                    For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                        Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                        If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                        If DataGridViewX6.Rows(wlef).Cells(1).Value = True Then
                            DataGridViewX6.CurrentCell.Value = False
                            Dim b As String = "子项：" & DataGridViewX6.Rows(wlef).Cells(0).Value & "已生成属性表，不能修改工程属性。"
                            Dim dddd As New AlertPopup
                            dddd.labelX2.Text = b
                            dddd.BackColor2 = Color.PaleVioletRed
                            Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                            dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                            dddd.Show()
                            Exit Sub
                        End If
                    Next

                ' Depth 2: the own tick, then both ancestors, tested against column 1.
                Case 2

                    If DataGridViewX6.CurrentRow.Cells(1).Value = True Then

                        DataGridViewX6.CurrentCell.Value = False
                        Dim b As String = "计费行：" & DataGridViewX6.CurrentRow.Cells(0).Value & "已生成属性表，不能修改工程属性。"
                        Dim dddd As New AlertPopup
                        dddd.labelX2.Text = b
                        dddd.BackColor2 = Color.PaleVioletRed
                        Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                        dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                        dddd.Show()
                        Exit Sub
                    End If
                    Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                    For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                        ' Both ancestors are matched, and the scan continues to row 0 without
                        ' stopping early.
                        If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Or DataGridViewX6.Rows(was).Cells(0).Value = abc(0) + "." + abc(1) Then
                            If DataGridViewX6.Rows(was).Cells(1).Value = True Then
                                DataGridViewX6.CurrentCell.Value = False
                                Dim b As String = "分户：" & DataGridViewX6.Rows(was).Cells(0).Value & "已生成属性表不能修改工程属性。"
                                Dim dddd As New AlertPopup
                                dddd.labelX2.Text = b
                                dddd.BackColor2 = Color.PaleVioletRed
                                Dim desktopWorkingArea As Rectangle = Screen.GetWorkingArea(Me)
                                dddd.Location = New Point(desktopWorkingArea.Right - dddd.Width, desktopWorkingArea.Bottom - dddd.Height)
                                dddd.Show()
                                Exit Sub
                            End If

                        End If

                    Next

            End Select
        End If


        ' Stage two runs only when no conflict ended the handler. Sheet rows are linked back to
        ' DataGridViewX6 through the code stored in sheet column 11.
        If DataGridViewX6.CurrentCell.ColumnIndex = 2 Then
            Dim qufenfufu As String = DataGridViewX6.CurrentRow.Cells(0).Value
            ' Declared Object so the Rows calls below are late-bound and work on whichever grid is
            ' chosen.
            Dim grid As Object = Nothing

            ' Each of the four category strings in column 20 selects one sheet grid (X11 to X14)
            ' and brings its tab forward. Any other value leaves grid as Nothing.
            Select Case DataGridViewX6.CurrentRow.Cells(20).Value
                Case "管道"
                    grid = DataGridViewX11
                    SuperTabControl11.SelectedTab = SuperTabItem63

                Case "机械风管"
                    grid = DataGridViewX12
                    SuperTabControl11.SelectedTab = SuperTabItem64
                Case "钢结构和设备"
                    grid = DataGridViewX13
                    SuperTabControl11.SelectedTab = SuperTabItem65

                Case "铝箔阀门"
                    grid = DataGridViewX14
                    SuperTabControl11.SelectedTab = SuperTabItem66

            End Select

            ' A False in cell 2 takes the removal path and True takes the add path.
            If DataGridViewX6.CurrentRow.Cells(2).Value = False Then

                Select Case Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".").Length - 1

                    ' Depth 2 removes every sheet row tagged with this exact code, then renumbers
                    ' column 0 as 1, 2, 3 … in grid order.
                    Case 2

                        Dim ii As Integer = 0
                        ' Enumerating a copy held in a new ArrayList lets RemoveAt shrink the live
                        ' Rows collection without disturbing the loop.
                        For Each barm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                            If barm.Cells(11).Value = qufenfufu Then grid.Rows.RemoveAt(barm.Index)
                        Next
                        For Each barm As DataGridViewRow In grid.Rows
                            barm.Cells(0).Value = ii + 1
                            ii += 1
                        Next
                    ' Depth 1 matches sheet column 1 against this row's cell 3 rather than the
                    ' code in column 11. Any sheet row holding that value goes, whichever row
                    ' built it, and no renumbering follows.
                    Case 1
                        Dim i As Integer = 0
                        For Each barm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                            If barm.Cells(1).Value = DataGridViewX6.CurrentRow.Cells(3).Value Then grid.Rows.RemoveAt(barm.Index)
                        Next
                    Case 0
                        ' Unticking a top-level row removes its own sheet row; rows that came from
                        ' other top-level rows stay.
                        For Each barm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                            If barm.Cells(11).Value = qufenfufu Then grid.Rows.RemoveAt(barm.Index)
                        Next

                End Select
            Else
                ' Add path, chosen by depth; each branch unticks relatives in column 2 before
                ' appending.
                Select Case Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".").Length - 1

                    Case 2
                        Dim aa As String() = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                        ' dfg stays 0 when no parent row is found above, and the new sheet row
                        ' then reads its values from row 0.
                        Dim dfg As Integer
                        ' Walks upward from the current row. The parent (code aa(0).aa(1)) is met
                        ' first: its index goes to dfg, and if it is ticked in column 2 it is
                        ' unticked and its first tagged sheet row is removed. The walk ends at the
                        ' grandparent (code aa(0)), which gets the same treatment.
                        For wlef As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                            If DataGridViewX6.Rows(wlef).Cells(0).Value = aa(0) + "." + aa(1) Then
                                dfg = wlef
                                If DataGridViewX6.Rows(wlef).Cells(2).Value = True Then
                                    DataGridViewX6.Rows(wlef).Cells(2).Value = False
                                    ' Enumerates the live Rows. Exit For straight after RemoveAt
                                    ' stops the loop before it walks the changed collection, so
                                    ' only the first matching sheet row goes.
                                    For Each lxm As DataGridViewRow In grid.Rows
                                        ' Appending "" turns Nothing or DBNull into text, so the
                                        ' comparison also works on empty cells.
                                        If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(wlef).Cells(0).Value & "" Then
                                            grid.Rows.RemoveAt(lxm.Index)
                                            Exit For
                                        End If
                                    Next
                                End If
                            Else
                                If DataGridViewX6.Rows(wlef).Cells(0).Value = aa(0) Then
                                    If DataGridViewX6.Rows(wlef).Cells(2).Value = True Then
                                        DataGridViewX6.Rows(wlef).Cells(2).Value = False
                                        For Each lxm As DataGridViewRow In grid.Rows
                                            If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(wlef).Cells(0).Value & "" Then
                                                grid.Rows.RemoveAt(lxm.Index)
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    Exit For
                                End If
                            End If
                        Next

                        Dim a As Integer = DataGridViewX6.CurrentRow.Index
                        ' Values come from the parent row dfg (cells 3, 8, 12, 16) and from the
                        ' current row (cells 11, 18, 19, 21 and the code). Sheet column 5 starts
                        ' at 0, column 0 gets the row count plus one, and column 11 gets the code
                        ' that later removals match on.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(dfg).Cells(3).Value, DataGridViewX6.Rows(dfg).Cells(8).Value, DataGridViewX6.CurrentRow.Cells(11).Value, DataGridViewX6.Rows(dfg).Cells(12).Value, 0, DataGridViewX6.Rows(dfg).Cells(16).Value, "", "", DataGridViewX6.CurrentRow.Cells(18).Value, DataGridViewX6.CurrentRow.Cells(19).Value, DataGridViewX6.CurrentRow.Cells(0).Value, DataGridViewX6.CurrentRow.Cells(21).Value)

                        ' Sheet cell 6 holds the parent's cell 16 and is turned into a factor,
                        ' e.g. "(15" becomes 15, then 0.15 when weishu is 2 or more.
                        Dim khang As String = grid.Rows(grid.Rows.Count - 1).Cells(6).Value & ""
                        ' The 1 is Replace's start position, not a count, so every "(" is
                        ' stripped.
                        khang = Replace(khang, "(", "", 1)
                        ' The text must be numeric once "(" is gone, because the division converts
                        ' it. The quotient is rounded to weishu decimals and stored back as a
                        ' string.
                        khang = Math.Round(khang / 100, weishu)
                        Dim cell3Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(3).Value & ""
                        Dim cell4Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(4).Value & ""
                        Dim cell5Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(5).Value & ""
                        ' Cell 7 is the plain concatenation of sheet cells 3, 5 and 4, then the
                        ' factor, in that order and with no separators added. EvaluateScript then
                        ' turns that text into cell 8.
                        grid.Rows(grid.Rows.Count - 1).Cells(7).Value = cell3Text & "" & cell5Text & "" & cell4Text & "" & khang & ""
                        grid.Rows(grid.Rows.Count - 1).Cells(8).Value = EvaluateScript(grid.Rows(grid.Rows.Count - 1).Cells(7).Value)


                    ' Depth 1 add: clear the parent, clear the descendants, then append a row
                    ' built from this row.
                    Case 1
                        Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                        ' The parent (code abc(0)) is unticked in column 2 without checking its
                        ' state first. Its first tagged sheet row is removed, and the walk stops
                        ' there.
                        For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                            If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Then
                                DataGridViewX6.Rows(was).Cells(2).Value = False
                                For Each lxm As DataGridViewRow In grid.Rows
                                    If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(was).Cells(0).Value & "" Then
                                        grid.Rows.RemoveAt(lxm.Index)
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next

                        ' Each row in the contiguous descendant run is unticked, and every sheet
                        ' row whose tag starts with this code is removed. That removal repeats
                        ' once per descendant; with no descendants nothing is removed here, not
                        ' even this row's own earlier sheet rows.
                        Dim m As Integer = DataGridViewX6.CurrentRow.Index
                        For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                            Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                            If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                            DataGridViewX6.Rows(wlef).Cells(2).Value = False
                            Dim b As String = DataGridViewX6.CurrentRow.Cells(0).Value
                            For Each lxm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                                If Mid(lxm.Cells(11).Value & "", 1, b.Length) = b.ToString() Then grid.Rows.RemoveAt(lxm.Index)
                            Next
                        Next

                        ' Built entirely from the current row m, using cells 3, 8, 12 and 16 as in
                        ' the depth-2 case. Cell 5 is empty instead of 0, and no thirteenth value
                        ' is passed.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(m).Cells(3).Value, DataGridViewX6.Rows(m).Cells(8).Value, DataGridViewX6.CurrentRow.Cells(11).Value, DataGridViewX6.Rows(m).Cells(12).Value, "", DataGridViewX6.Rows(m).Cells(16).Value, "", "", DataGridViewX6.CurrentRow.Cells(18).Value, DataGridViewX6.CurrentRow.Cells(19).Value, DataGridViewX6.CurrentRow.Cells(0).Value)

                        ' Same factor and formula build as the depth-2 case. With cell 5 empty,
                        ' cell 7 reads as cell 3, then cell 4, then the factor.
                        Dim khang As String = grid.Rows(grid.Rows.Count - 1).Cells(6).Value & ""
                        khang = Replace(khang, "(", "", 1)
                        khang = Math.Round(khang / 100, weishu)
                        Dim cell3Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(3).Value & ""
                        Dim cell4Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(4).Value & ""
                        Dim cell5Text As Object = grid.Rows(grid.Rows.Count - 1).Cells(5).Value & ""
                        grid.Rows(grid.Rows.Count - 1).Cells(7).Value = cell3Text & "" & cell5Text & "" & cell4Text & "" & khang & ""
                        grid.Rows(grid.Rows.Count - 1).Cells(8).Value = EvaluateScript(grid.Rows(grid.Rows.Count - 1).Cells(7).Value)

                    ' Depth 0 add: clear all descendants in the run, then append a top-level sheet
                    ' row.
                    Case 0
                        Dim m As Integer = DataGridViewX6.CurrentRow.Index
                        ' Unticks each descendant in the contiguous run and drops every sheet row
                        ' whose tag begins with this code.
                        For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                            Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                            If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                            DataGridViewX6.Rows(wlef).Cells(2).Value = False
                            Dim b As String = DataGridViewX6.CurrentRow.Cells(0).Value
                            For Each lxm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                                If Mid(lxm.Cells(11).Value & "", 1, b.Length) = b.ToString() Then grid.Rows.RemoveAt(lxm.Index)
                            Next
                        Next

                        ' A top-level sheet row: column 1 holds the category name from cell 20,
                        ' column 2 holds "1", column 3 the number 1, column 4 this row's cell 13,
                        ' and column 11 the code.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(m).Cells(20).Value, "1", 1, DataGridViewX6.Rows(m).Cells(13).Value, "", "", "", "", "", "", DataGridViewX6.CurrentRow.Cells(0).Value)
                        ' No cell 7 formula is built. The unary minus converts column 4 to a
                        ' number first (250 becomes -250), and that value goes straight to
                        ' EvaluateScript.
                        grid.Rows(grid.Rows.Count - 1).Cells(8).Value = EvaluateScript(-grid.Rows(grid.Rows.Count - 1).Cells(4).Value)

                End Select
            End If

        ElseIf DataGridViewX6.CurrentCell.ColumnIndex = 1 Then

            ' Column 1 path. TreeView5's root is opened and, for each category, the matching one
            ' of its first four child nodes is expanded while the other three are collapsed, so
            ' the root needs at least four children.
            TreeView5.Nodes(0).Expand()

            Dim xx As String = DataGridViewX6.CurrentRow.Cells(0).Value

            Dim grid As Object = Nothing

            ' Categories map to grids X7 to X10 and to child nodes 0 to 3, in the same order as
            ' the column 2 path maps them to grids X11 to X14.
            Select Case DataGridViewX6.CurrentRow.Cells(20).Value
                Case "管道"
                    grid = DataGridViewX7
                    SuperTabControl11.SelectedTab = SuperTabItem59
                    TreeView5.Nodes(0).Nodes(1).Collapse()
                    TreeView5.Nodes(0).Nodes(2).Collapse()
                    TreeView5.Nodes(0).Nodes(3).Collapse()
                    TreeView5.Nodes(0).Nodes(0).Expand()
                Case "机械风管"
                    grid = DataGridViewX8
                    SuperTabControl11.SelectedTab = SuperTabItem60
                    TreeView5.Nodes(0).Nodes(0).Collapse()
                    TreeView5.Nodes(0).Nodes(2).Collapse()
                    TreeView5.Nodes(0).Nodes(3).Collapse()
                    TreeView5.Nodes(0).Nodes(1).Expand()
                Case "钢结构和设备"
                    grid = DataGridViewX9
                    SuperTabControl11.SelectedTab = SuperTabItem61
                    TreeView5.Nodes(0).Nodes(0).Collapse()
                    TreeView5.Nodes(0).Nodes(1).Collapse()
                    TreeView5.Nodes(0).Nodes(3).Collapse()
                    TreeView5.Nodes(0).Nodes(2).Expand()

                Case "铝箔阀门"
                    grid = DataGridViewX10
                    SuperTabControl11.SelectedTab = SuperTabItem62
                    TreeView5.Nodes(0).Nodes(0).Collapse()
                    TreeView5.Nodes(0).Nodes(1).Collapse()
                    TreeView5.Nodes(0).Nodes(2).Collapse()
                    TreeView5.Nodes(0).Nodes(3).Expand()
            End Select

            ' Removal: every sheet row tagged with this code goes, whatever the depth, and column
            ' 0 is renumbered from 1. The last line writes False to a cell 1 that already reads
            ' False here.
            If DataGridViewX6.CurrentRow.Cells(1).Value = False Then
                Dim ii As Integer = 0
                For Each barm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                    If barm.Cells(11).Value & "" = xx Then grid.Rows.RemoveAt(barm.Index)
                Next
                For Each barm As DataGridViewRow In grid.Rows
                    barm.Cells(0).Value = ii + 1
                    ii += 1
                Next
                DataGridViewX6.CurrentRow.Cells(1).Value = False
            Else
                ' Mirrors the column 2 add path using column 1 ticks and grids X7 to X10, but
                ' builds no cell 7 formula and calls no EvaluateScript.
                Select Case Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".").Length - 1

                    Case 2
                        Dim aa As String() = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                        Dim dfg As Integer
                        ' Same walk as in column 2: the parent sets dfg and is cleared if ticked
                        ' in column 1, and the walk ends at the grandparent.
                        For wlef As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                            If DataGridViewX6.Rows(wlef).Cells(0).Value = aa(0) + "." + aa(1) Then
                                dfg = wlef
                                If DataGridViewX6.Rows(wlef).Cells(1).Value = True Then
                                    DataGridViewX6.Rows(wlef).Cells(1).Value = False
                                    For Each lxm As DataGridViewRow In grid.Rows
                                        If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(wlef).Cells(0).Value & "" Then
                                            grid.Rows.RemoveAt(lxm.Index)
                                            Exit For
                                        End If
                                    Next
                                End If
                            Else
                                If DataGridViewX6.Rows(wlef).Cells(0).Value = aa(0) Then
                                    If DataGridViewX6.Rows(wlef).Cells(1).Value = True Then
                                        DataGridViewX6.Rows(wlef).Cells(1).Value = False
                                        For Each lxm As DataGridViewRow In grid.Rows
                                            If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(wlef).Cells(0).Value & "" Then
                                                grid.Rows.RemoveAt(lxm.Index)
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    Exit For
                                End If
                            End If
                        Next

                        Dim a As Integer = DataGridViewX6.CurrentRow.Index
                        ' Same layout as the column 2 depth-2 row, except sheet cell 5 is empty
                        ' and no thirteenth value is passed.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(dfg).Cells(3).Value, DataGridViewX6.Rows(dfg).Cells(8).Value, DataGridViewX6.CurrentRow.Cells(11).Value, DataGridViewX6.Rows(dfg).Cells(12).Value, "", DataGridViewX6.Rows(dfg).Cells(16).Value, "", "", DataGridViewX6.CurrentRow.Cells(18).Value, DataGridViewX6.CurrentRow.Cells(19).Value, DataGridViewX6.CurrentRow.Cells(0).Value)
                    Case 1
                        Dim abc() As String = Split(DataGridViewX6.CurrentRow.Cells(0).Value, ".")
                        ' The parent is unticked in column 1 without checking its state first, and
                        ' its first tagged sheet row is removed.
                        For was As Integer = DataGridViewX6.CurrentRow.Index - 1 To 0 Step -1
                            If DataGridViewX6.Rows(was).Cells(0).Value = abc(0) Then
                                DataGridViewX6.Rows(was).Cells(1).Value = False
                                For Each lxm As DataGridViewRow In grid.Rows
                                    If lxm.Cells(11).Value & "" = DataGridViewX6.Rows(was).Cells(0).Value & "" Then
                                        grid.Rows.RemoveAt(lxm.Index)
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next

                        Dim m As Integer = DataGridViewX6.CurrentRow.Index
                        ' Each descendant in the contiguous run is unticked in column 1, and sheet
                        ' rows whose tag starts with this code are dropped.
                        For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                            Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                            If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                            DataGridViewX6.Rows(wlef).Cells(1).Value = False
                            Dim b As String = DataGridViewX6.CurrentRow.Cells(0).Value
                            For Each lxm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                                If Mid(lxm.Cells(11).Value & "", 1, b.Length) = b.ToString() Then grid.Rows.RemoveAt(lxm.Index)
                            Next
                        Next

                        ' Same twelve values as the column 2 depth-1 row, all read from this row.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(m).Cells(3).Value, DataGridViewX6.Rows(m).Cells(8).Value, DataGridViewX6.CurrentRow.Cells(11).Value, DataGridViewX6.Rows(m).Cells(12).Value, "", DataGridViewX6.Rows(m).Cells(16).Value, "", "", DataGridViewX6.CurrentRow.Cells(18).Value, DataGridViewX6.CurrentRow.Cells(19).Value, DataGridViewX6.CurrentRow.Cells(0).Value)

                    Case 0
                        Dim m As Integer = DataGridViewX6.CurrentRow.Index
                        ' Clears the whole contiguous descendant run before the top-level row is
                        ' appended.
                        For wlef As Integer = m + 1 To DataGridViewX6.Rows.Count - 1
                            Dim a As String = Me.DataGridViewX6.CurrentRow.Cells(0).Value
                            If Mid(DataGridViewX6.Rows(wlef).Cells(0).Value, 1, a.Length) <> a.ToString() Then Exit For
                            DataGridViewX6.Rows(wlef).Cells(1).Value = False
                            Dim b As String = DataGridViewX6.CurrentRow.Cells(0).Value
                            For Each lxm As DataGridViewRow In New ArrayList(CType(grid.Rows, ICollection))
                                If Mid(lxm.Cells(11).Value & "", 1, b.Length) = b.ToString() Then grid.Rows.RemoveAt(lxm.Index)
                            Next
                        Next

                        ' Same as the column 2 top-level row, except column 2 holds "0" instead of
                        ' "1" and cell 8 stays empty.
                        grid.Rows.Add(grid.Rows.Count + 1, DataGridViewX6.Rows(m).Cells(20).Value, "0", 1, DataGridViewX6.Rows(m).Cells(13).Value, "", "", "", "", "", "", DataGridViewX6.CurrentRow.Cells(0).Value)

                End Select
            End If

        Else
        End If

    End Sub


End Class
