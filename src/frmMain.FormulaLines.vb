' Turns each ticked formula row in DataGridViewX4 into a new line of the bill in the biao table.
' The formula text in column 2 has its variables substituted from DataGridViewX5 and is evaluated
' through Jisuan. Each new row is inserted just below the current row of DataGridViewX2, and that
' grid's selection then moves onto it, so several ticked formulas stay in order. chexiao_baocun is
' called once after the loop.
Imports Autodesk.AutoCAD
Imports Microsoft
Imports System.Runtime.InteropServices
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common

Partial Public Class frmMain : Inherits DevComponents.DotNetBar.Office2007RibbonForm


    ''' <summary>
    ''' Three guards run first and each aborts the whole export. Two of them show a bottom-right
    ''' alert (no bill name, no selected cell). The third exits silently when Label7 shows a
    ''' particular title.
    ''' </summary>
    Private Sub ExportCheckedRows()
        Dim i As Integer
        Dim note As String
        Dim priceName, price, xyzzy As String

        If LabelItem6.Text = "" Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "没有选中要添加的单据名！"
            popup.BackColor2 = Color.PaleVioletRed
            ' The popup is placed flush with the bottom-right corner of the working area of the
            ' screen that holds this form.
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            popup.Location = New Point(rect.Right - popup.Width, rect.Bottom - popup.Height)
            popup.Show()
            Exit Sub
        End If

        If DataGridViewX2.SelectedCells.Count = 0 Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "没有选中要添加的空行！"
            popup.BackColor2 = Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            popup.Location = New Point(rect.Right - popup.Width, rect.Bottom - popup.Height)
            popup.Show()
            Exit Sub
        End If

        If Label7.Text = "单位工料分析" Then Exit Sub



        Dim ys0, ys, ys1, ys2 As String

        ys0 = ""
        ys = ""
        ys1 = ""
        ys2 = ""
        ' Only rows whose column 0 checkbox is True are exported. Each one produces one inserted
        ' row.
        For Each dgr As DataGridViewRow In DataGridViewX4.Rows
            If dgr.Cells(0).Value = True Then
                ys0 = dgr.Cells(2).Value
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ' ys1 starts as a copy of the cleaned formula so that two versions can diverge:
                ' ys0 for display and ys1 for calculation.
                ys1 = ys0
                '替换所选择要添加算式的表达式中的变量
                For Each dgr1 As DataGridViewRow In DataGridViewX5.Rows
                    ' Each variable name in column 1 becomes its label in parentheses followed by
                    ' its value in ys0, but only the value in ys1. For example, a row (Length, L,
                    ' 3) turns "L×2" into "(Length)3×2" and "3×2".
                    ys0 = Replace(ys0, dgr1.Cells(1).Value, "(" & dgr1.Cells(0).Value & ")" & dgr1.Cells(2).Value)
                    ys1 = Replace(ys1, dgr1.Cells(1).Value, dgr1.Cells(2).Value)
                Next
                '这时ys0为带字母变量的新算式,ys1为计算算式
                ys1 = Replace(ys1, "×", "*")
                ' The multiplication and division signs become * and / in the text that later
                ' reaches Jisuan.
                ys1 = Replace(ys1, "÷", "/")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys1 = Replace(ys1, "", "")
                ys0 = Replace(ys0, "×", "*")
                ys0 = Replace(ys0, "÷", "/")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ys0 = Replace(ys0, "", "")
                ' ys is the descriptive line: the Label7 text, the row name from column 1, then
                ' the NumericUpDown6 multiplier and the labelled formula.
                ys = "" & Label7.Text & "：" & dgr.Cells(1).Value & "=" & NumericUpDown6.Value & " " & ys0 & ""
                ys2 = NumericUpDown6.Value & " " & ys1 & "单位"
                ' When goujianshifou is True, the descriptive form replaces the plain
                ' multiplier-and-formula text as ys2, and that is what gets evaluated and stored.
                If goujianshifou = True Then ys2 = ys
                ' A price name in column 3 brings its price from column 6. Otherwise a fixed
                ' material label with a blank price is used.
                If dgr.Cells(3).Value <> "" Then
                    priceName = dgr.Cells(3).Value
                    price = dgr.Cells(6).Value
                Else
                    priceName = "材料"
                    price = ""
                End If
                ' A blank or zero column 5 leaves the evaluated result undivided. Otherwise it is
                ' the divisor, so a result of 12 with column 5 = 4 gives 3.
                If Val(dgr.Cells(5).Value & "") = 0 Then
                    xyzzy = Val(Jisuan(ys2))
                Else
                    xyzzy = Val(Jisuan(ys2) / Val(dgr.Cells(5).Value))
                End If
                Dim check As String
                ' check is the number of rows above the current one whose cells 2 and 11 are both
                ' empty, followed by Cells(1) of the last of them.
                i = 0
                ' Only rows above the current row are scanned.
                For m = 0 To DataGridViewX2.CurrentCell.RowIndex - 1
                    If DataGridViewX2.Rows(m).Cells(2).Value.ToString & "" = "" AndAlso DataGridViewX2.Rows(m).Cells(11).Value.ToString & "" = "" Then
                        i = i + 1
                        check = i & DataGridViewX2.Rows(m).Cells(1).Value.ToString
                    End If
                Next m
                If DataGridViewX2.SelectedCells.Count = 0 Then
                    biao.Rows.Add(DataGridViewX2.Rows.Count + 1, dgr.Cells(4).Value, priceName, "", "", check, ys2, xyzzy, dgr.Cells(5).Value, note, "", "", Guid.NewGuid.ToString, "", "", "", ys)
                Else
                    ' The new record copies the unit from column 4 and the divisor from column 5,
                    ' and gets a fresh GUID in column 12 as its key.
                    Dim nr3 As DataRow = biao.NewRow
                    nr3(0) = DataGridViewX2.CurrentCell.RowIndex + 1
                    nr3(1) = dgr.Cells(4).Value
                    nr3(2) = priceName
                    nr3(3) = price
                    nr3(4) = ""
                    nr3(5) = check
                    nr3(9) = note
                    nr3(8) = dgr.Cells(5).Value
                    nr3(7) = xyzzy
                    nr3(6) = ys2
                    nr3(16) = ys

                    nr3(12) = Guid.NewGuid.ToString
                    ' The current grid row's record is found through its column-12 key, and the
                    ' new record goes right after it in biao.
                    biao.Rows.InsertAt(nr3, CInt(biao.Rows.IndexOf(biao.FindRow(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(12).Value))) + 1)

                    NumberGridRows()
                    ' Moving the current cell onto the inserted row makes the next ticked formula
                    ' land beneath this one.
                    DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex + 1).Cells(DataGridViewX2.CurrentCell.ColumnIndex)
                    '更新金额
                    Try
                        Dim s1, s2, s3 As Double
                        ' The amount in column 7 is column 5 × column 6, divided by column 3 when
                        ' that is non-zero, then rounded to weishu places away from zero. With 2.5
                        ' and 3 this gives 7.5, or 3.75 when column 3 is 2.
                        s1 = Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value & "")
                        s2 = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & ""
                        s3 = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value & ""
                        If s1 = 0 Then
                            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = Math.Round(s2 * s3, weishu, MidpointRounding.AwayFromZero)
                        Else
                            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = Math.Round(s2 * s3 / s1, weishu, MidpointRounding.AwayFromZero)
                        End If
                    Catch
                        ' Text that cannot convert to Double lands here and leaves the amount
                        ' blank instead of aborting the export.
                        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = ""
                    End Try
                End If
            End If
        Next
        chexiao_baocun()

    End Sub

End Class
