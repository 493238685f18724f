' Recalculates, checks and copies rows of the grid DataGridViewX2, where a "D" in column 11 marks
' rows that follow different rules from the rest. RecalculateAllRows fills columns 5 and 7 of
' non-"D" rows from column 4's expression, column 3's divisor and column 6's factor. ValidateRows
' colors rows that break layout rules and writes a message into column 15. It reads the "NA" that
' recalculation leaves in column 7 as zero. HandleRibbonAction runs only once LabelItem6 has text;
' then it either recalculates or copies the selected rows into the shared CopyArray and sets
' ntyesorno.
Imports Autodesk.AutoCAD.Interop.Common
Imports Autodesk.AutoCAD.Interop
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' "D" rows are skipped, so their columns 5 and 7 keep old values. Example: an expression
    ''' result of 12 with column 3 = 4 and column 6 = 2.5 gives column 5 = 3 and column 7 = 7.5,
    ''' rounded to weishu places.
    ''' </summary>
    Private Sub RecalculateAllRows()

        If DataGridViewX2.Rows.Count = 0 Then

        Else

            ' Clearing the current cell takes the grid out of edit mode before the loop rewrites
            ' cells.
            Me.DataGridViewX2.CurrentCell = Nothing
            Try

                For Each row As DataGridViewRow In DataGridViewX2.Rows '循环遍历所有行

                    If row.Cells(11).Value & "" = "D" Then

                    Else

                        If row.Cells(4).Value & "" <> "" Then


                            ' A failure inside Jisuan, or a column 6 value that cannot be
                            ' multiplied, marks only this row and lets the loop go on to the next
                            ' one.
                            Try

                                ' Val reads leading digits only, so "" or "abc" give 0 and take
                                ' the undivided branch, while "2m" divides by 2.
                                If Val(row.Cells(3).Value & "") = 0 Then


                                    ' Math.Round is told to round halves away from zero, so 0.125 kept
                                    ' to 2 places becomes 0.13, not 0.12.
                                    row.Cells(5).Value = Jisuan(row.Cells(4).Value)


                                    '四舍五入函数，第一参数，四舍五入后结果，第二参数，保留小数位数
                                    row.Cells(7).Value = Math.Round(row.Cells(5).Value * row.Cells(6).Value, weishu, MidpointRounding.AwayFromZero)

                                Else

                                    '将长度转化为数字型，并计算 


                                    row.Cells(5).Value = Jisuan(row.Cells(4).Value) / Val(row.Cells(3).Value)

                                    '四舍五入函数，第一参数，四舍五入后结果，第二参数，保留小数位数
                                    row.Cells(7).Value = Math.Round(row.Cells(5).Value * row.Cells(6).Value, weishu, MidpointRounding.AwayFromZero)


                                End If


                            Catch
                                row.Cells(5).Value = "表达式错误"
                                row.Cells(7).Value = "NA"
                            End Try


                        Else

                            ' An empty expression gives "NA" in both result columns rather than
                            ' zero.
                            row.Cells(5).Value = "NA"
                            row.Cells(7).Value = "NA"
                        End If

                    End If



                Next

                ' Per-row failures were already caught inside the loop, so reaching here still
                ' shows the success popup at the bottom-right of the form's screen working area.
                Me.ToolStripProgressBar1.Value = 0
                Me.LabelItem7.Text = "表达式处理完毕"

                Dim p1 As New AlertPopup

                p1.labelX2.Text = "表达式计算完毕"
                p1.BackColor2 = Color.Lime

                Dim rc1 As Rectangle = Screen.GetWorkingArea(Me)
                p1.Location = New System.Drawing.Point(rc1.Right - p1.Width,
                                      rc1.Bottom - p1.Height)

                p1.Show()

            Catch ex As Exception

                ' Handles only exceptions that escape the per-row Try.
                Dim p2 As New AlertPopup

                p2.labelX2.Text = "表达式计算出错,请检查,出现不能识别的字符或者未知的函数等"
                p2.BackColor2 = Color.PaleVioletRed


                Dim rc2 As Rectangle = Screen.GetWorkingArea(Me)
                p2.Location = New System.Drawing.Point(rc2.Right - p2.Width,
                                      rc2.Bottom - p2.Height)

                p2.Show()


            End Try

        End If

    End Sub


    ''' <summary>
    ''' Rows(0) is read with no count check, so at least one row is required. When a row fails
    ''' several checks, column 15 keeps the message of the last one. Cells that pass get column 18's
    ''' back color as the normal color.
    ''' </summary>
    Private Sub ValidateRows()

        Dim strText1 As String = ""  '合计单价为零或者小于零的行
        Dim strText2 As String = ""  '第一行
        Dim strText3 As String = ""  '有未赋值单元格的可计算行
        Dim strText4 As String = ""  '第一列有重复项目的行
        Dim strText5 As String = ""  '明细行后接合计行的行
        Dim strText6 As String = ""  '有未赋值单元格的合计行


        ' The first row passes only when it is a "D" row.
        If Me.DataGridViewX2.Rows(0).Cells(11).Value & "" <> "D" Then

            strText2 &= ("第一行")
            DataGridViewX2.Rows(0).DefaultCellStyle.BackColor = Color.LightCoral
            DataGridViewX2.Rows(0).Cells(15).Value = "第一行有未赋值单元格"
        End If

        Dim i As Integer

        Dim a1 As Integer

        a1 = DataGridViewX2.Rows.Count

        ' Arr_1 gathers column 1 of earlier "D" rows at indexes 1 to Arr_i, which is why the
        ' duplicate loop starts at 1.
        Dim Arr_1(1) As String
        Dim Arr_i As Integer

        For i = 0 To a1 - 1
            If Me.DataGridViewX2.Rows(i).Cells(11).Value & "" = "D" Then

                ' Checking stops at the first filled cell among columns 2 to 7, so cells after it
                ' keep their previous color.
                For j = 2 To 7

                    If DataGridViewX2.Rows(i).Cells(j).Value & "" <> "" Then
                        strText3 &= "-" & "第" & (i + 1) & "行"
                        DataGridViewX2.Rows(i).Cells(j).Style.BackColor = Color.LightCoral
                        DataGridViewX2.Rows(i).Cells(15).Value = "可计算行有未赋值单元格"
                        Exit For

                    Else

                        DataGridViewX2.Rows(i).Cells(j).Style.BackColor = DataGridViewX2.Rows(i).Cells(18).Style.BackColor

                    End If


                Next

                ' Only earlier "D" rows are compared. Example: if rows 3 and 7 are both "D" with
                ' column 1 = "A", row 7 is reported.
                For arr_k = 1 To Arr_1.Length - 1
                    If Arr_1(arr_k) & "" = DataGridViewX2.Rows(i).Cells(1).Value & "" Then
                        strText4 &= "-" & "第" & (i + 1) & "行"
                        DataGridViewX2.Rows(i).Cells(15).Value = "第一列有重复项目"
                        DataGridViewX2.Rows(i).DefaultCellStyle.BackColor = Color.LightCoral
                        Exit For
                    End If
                Next


                Arr_i += 1
                ReDim Preserve Arr_1(Arr_i)
                Arr_1(Arr_i) = DataGridViewX2.Rows(i).Cells(1).Value

                ' Two consecutive "D" rows flag the first one. On the last row Rows(i + 1) throws,
                ' and the empty Catch skips the check.
                Try
                    If Me.DataGridViewX2.Rows(i + 1).Cells(11).Value & "" = "D" Then
                        strText5 &= "-" & "第" & (i + 1) & "行"
                        DataGridViewX2.Rows(i).Cells(15).Value = "明细行后接合计行"
                        DataGridViewX2.Rows(i).DefaultCellStyle.BackColor = Color.LightCoral
                    End If
                Catch ex As Exception

                End Try


            Else

                ' A non-"D" row needs all of columns 0 to 7 filled, and only its first empty cell
                ' is colored.
                For j = 0 To 7

                    If DataGridViewX2.Rows(i).Cells(j).Value & "" = "" Then
                        strText6 &= "-" & "第" & (i + 1) & "行"
                        DataGridViewX2.Rows(i).Cells(15).Value = "合计行有未赋值单元格"
                        DataGridViewX2.Rows(i).Cells(j).Style.BackColor = Color.LightCoral
                        Exit For

                    Else

                        DataGridViewX2.Rows(i).Cells(j).Style.BackColor = DataGridViewX2.Rows(i).Cells(18).Style.BackColor


                    End If

                Next

                ' Val("NA") is 0, so rows whose expression was empty or failed in
                ' RecalculateAllRows are flagged here as well.
                If Val(Me.DataGridViewX2.Rows(i).Cells(7).Value & "") <= 0 Then
                    strText1 &= "-" & "第" & (i + 1) & "行"
                    DataGridViewX2.Rows(i).Cells(15).Value = "合计单价为零或者小于零"
                    DataGridViewX2.Rows(i).Cells(7).Style.BackColor = Color.LightCoral
                End If

            End If

        Next

        ' Each list holds "-第n行" entries with 1-based row numbers. The success dialog appears only
        ' when all six lists are empty.
        If strText1 & strText2 & strText3 & strText4 & strText5 & strText6 = "" Then
            DevComponents.DotNetBar.TaskDialog.Show("通过行检查，全部可计算行可计算，无重复项目", CType(11, DevComponents.DotNetBar.eTaskDialogIcon), "按行检查完毕", "全部行检查无误", CType(2, DevComponents.DotNetBar.eTaskDialogButton), CType(4, DevComponents.DotNetBar.eTaskDialogBackgroundColor))

        Else
            DevComponents.DotNetBar.TaskDialog.Show("按行检查完毕", CType(7, DevComponents.DotNetBar.eTaskDialogIcon), "未通过检查的行有：", "首行：" & strText2 & "；合计行未赋值：" & strText6 & "；合计单价：" & strText1 & "；可计算行未赋值：" & strText3 & "；明细行后接合计行：" & strText5 & "；重复项目：" & strText4 & "。", CType(2, DevComponents.DotNetBar.eTaskDialogButton), CType(4, DevComponents.DotNetBar.eTaskDialogBackgroundColor))

        End If

    End Sub

    Private Sub HandleRibbonAction(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click


        ' An empty LabelItem6 is treated as no file being open, so only a red popup is shown.
        If LabelItem6.Text = "" Then

            Dim p1 As New AlertPopup
            p1.labelX2.Text = "还未打开文件"
            p1.BackColor2 = Color.PaleVioletRed


            Dim rc2 As Rectangle = Screen.GetWorkingArea(Me)
            p1.Location = New System.Drawing.Point(rc2.Right - p1.Width,
                                  rc2.Bottom - p1.Height)

            p1.Show()


            Exit Sub
        End If

        If DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If


        ' The three named tabs all recalculate. Any other tab copies the selection instead.
        Select Case TabControl1.SelectedTab.Text


            Case "一般"

                RecalculateAllRows()


            Case "基本工程量"

                RecalculateAllRows()

            Case "选择套索"

                RecalculateAllRows()

            Case Else

                If DataGridViewX2.SelectedRows.Count > 0 Then

                Else
                    PromptSelectRows()
                    Exit Sub

                End If


                ' ReDim Preserve can only resize the last dimension, so the array is indexed
                ' (column, row). Example: three selected rows end as CopyArray(18, 2), with 19
                ' strings per row.
                ReDim CopyArray(18, 0)

                Dim i As Integer = -1 '记录复制数组的行



                For Each row2 As DataGridViewRow In DataGridViewX2.SelectedRows()
                    i += 1
                    ReDim Preserve CopyArray(18, i)
                    For j = 0 To 18
                        ' Appending "" turns Nothing cell values into empty strings.
                        CopyArray(j, i) = row2.Cells(j).Value & ""
                    Next

                Next
                ' The flag is set only after a copy, never when the selection was empty.
                ntyesorno = True

        End Select

    End Sub


End Class
