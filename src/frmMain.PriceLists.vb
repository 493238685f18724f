' Fills the grid on the form with a two-level list read from an Access database: one header row
' per parent record, followed by the child rows found for that record in a second query. Both
' loaders clear the grid, add the headers and keep their keys in a string array, then query the
' children of each header in turn. They then sort the grid by its label column and walk the sorted
' rows to number them, so a header gets n and its children get n.1, n.2 and so on. The two methods
' share the grid, the progress bar and the per-child UpdateProgress call.
Option Strict Off
Option Explicit On
Imports System.Data.OleDB
Imports System.math
Imports MainModule
Imports CAD.MainModule
Imports CommonFunction.xFunction
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CommonFunction.modFunction
Imports CommonFunction
Imports System.ComponentModel
Imports System.EventArgs
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub LoadPrimaryRows() ''只會在文本的粗算頁顯示作用
        Dim cn As OleDbConnection
        Dim rs As OleDbDataReader, cmd As OleDbCommand
        Dim strSQL As String
        Dim arr(,) As String, k As Integer
        Dim arrXh As Integer, arrXk As Integer
        Dim iH As Integer
        Dim iSameCount As Integer 'name of the polyline 相同
        Dim iSameCount2 As Integer 'name of the polyline 相同
        ' Header k lands at row index k, which the colouring at the end of the read loop relies
        ' on.
        DataGridViewX20.Rows.Clear()
        cn = New OleDbConnection(strC & Application.StartupPath & "\database\BlockParam.mdb")
        cn.Open()

        strSQL = "SELECT ELEMENT, TYPE, NO, NAME, [FOR/TYPE], INNERDIAMETER, PIPEANGLE, BENDANGLE, MATERIAL, DdlUnit,[EnglishBendAngle] FROM Billparam ORDER BY BillParam.LyOrder"
        cmd = New OleDbCommand(strSQL, cn)
        rs = cmd.ExecuteReader 'had big 3 hrs stuck here due to rs is very big.
        ' Records are kept in the second dimension because ReDim Preserve can only grow the last
        ' one. This leaves one spare slot past the last record.
        ReDim arr(2, 1)
        Do While rs.Read 'loop for getting combine name in grid
            ReDim Preserve arr(2, arrXk + 1)
            For arrXh = 0 To 2
                ' Appending "" turns a database null into an empty string. Only ELEMENT, TYPE and
                ' NO are kept, even though eleven columns are selected.
                arr(arrXh, arrXk) = rs.Item(arrXh) & ""
            Next

            With DataGridViewX20
                ' The header shows ELEMENT in column 2, NO in column 3 and the current unit in
                ' column 6, with an empty first cell.
                .Rows.Add("", "NO.:" & arrXk + 1, arr(0, arrXk), arr(2, arrXk), "", "", StrUnit, "") ''27/08/2011 add unit
            End With
            DataGridViewX20.Rows(arrXk).DefaultCellStyle.BackColor = Color.LightSteelBlue '9/11/2012
            arrXk = arrXk + 1
        Loop

        rs.Close()
        cmd.Dispose()

        For k = 0 To arrXk - 1
            strSQL = "SELECT BLOCK, MODEL, PIPENAME, ABBR, DIM, ANGLE, BENDR, SPACE, GAP, AMOUNT FROM BendParam WHERE BendParam.BLOCK=? ORDER BY BendParam.BlockOrder" '9/06/2014 update to add GAP.
            cmd = New OleDbCommand(strSQL, cn)
            ' ELEMENT is bound to the positional ? placeholder, so each header fetches only its
            ' own BendParam rows, in BlockOrder.
            cmd.Parameters.AddWithValue("@BLOCK", arr(0, k))
            rs = cmd.ExecuteReader
            Do While rs.Read
                With DataGridViewX20
                    ' Child columns 3 to 9 take ABBR through AMOUNT, and column 10 takes BLOCK
                    ' until the numbering pass overwrites it.
                    .Rows.Add("", ProtectionHost.StringTable.VcgeGGTmI(676270) & k + 1 & ProtectionHost.StringTable.VcgeGGTmI(676280) & rs.Item(1), "", rs.Item(3), rs.Item(4), rs.Item(5), rs.Item(6), rs.Item(7), rs.Item(8), rs.Item(9), rs.Item(0))
                End With
                UpdateProgress() 'after input data then the new comboBox cell will added as auto. 1/08/2014 #12
            Loop
            rs.Close()
            cmd.Dispose()
        Next
        cn.Close()
        cn.Dispose()

        ' Sorting by the label column moves rows away from their insertion order, so the later
        ' pass reads the sorted order.
        DataGridViewX20.Sort(DataGridViewX20.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        DataGridViewX20.CurrentCell = DataGridViewX20.Rows(DataGridViewX20.Rows.Count - 1).Cells(0)
        ToolStripProgressBar1.Value = 0

        ' The loop stops one short, so the last grid row is never numbered. Only rows whose first
        ' cell holds "-1" or "1" are touched; rows added above start with an empty first cell.
        For iH = 0 To DataGridViewX20.Rows.Count - 2
            ' For example, a header followed by two children gives 1, 1.1 and 1.2, and the next
            ' header gets 2 and resets the child counter.
            If DataGridViewX20.Rows(iH).Cells(0).Value = "-1" Then
                iSameCount = iSameCount + 1 'counting name
                DataGridViewX20.Rows(iH).Cells(10).Value = iSameCount 'showing name into the grid
                iSameCount2 = 0 'reset back to 0 after add 1 means is new item polyline.
                ' The header label is replaced by the NO value, and column 3 is cleared so the
                ' value appears only once.
                DataGridViewX20.Rows(iH).Cells(1).Value = DataGridViewX20.Rows(iH).Cells(3).Value
                DataGridViewX20.Rows(iH).Cells(3).Value = "" 'empty the value, only take the name.
            ElseIf DataGridViewX20.Rows(iH).Cells(0).Value = "1" Then
                DataGridViewX20.Rows(iH).Cells(10).Value = iSameCount & "." & (iSameCount2 + 1).ToString '9/16/2014 combile name together
                iSameCount2 = iSameCount2 + 1
                DataGridViewX20.Rows(iH).Cells(1).Value = ""
            End If
        Next
    End Sub

    Private Sub LoadSecondaryRows()
        Dim cn As OleDbConnection
        Dim rs As OleDbDataReader, cmd As OleDbCommand
        Dim strSQL As String
        Dim arr(,) As String, k As Integer
        Dim arrXh As Integer, arrXk As Integer
        Dim iH As Integer
        Dim iSameCount As Integer 'name of the polyline 相同
        Dim iSameCount2 As Integer 'name of the polyline 相同
        cn = New OleDbConnection(ProtectionHost.StringTable.VcgeGGTmI(676308) & Application.StartupPath & ProtectionHost.StringTable.VcgeGGTmI(676410))
        cn.Open()

        strSQL = ProtectionHost.StringTable.VcgeGGTmI(676514)
        cmd = New OleDbCommand(strSQL, cn)
        rs = cmd.ExecuteReader
        ' Five values are kept per record here, in the same last-dimension layout as the primary
        ' loader.
        ReDim arr(4, 1)
        DataGridViewX20.Rows.Clear()
        Do While rs.Read
            ReDim Preserve arr(4, arrXk + 1)
            For arrXh = 0 To 4
                arr(arrXh, arrXk) = rs.Item(arrXh) & ""
            Next
            ' Val reads the leading number, or 0 if there is none, and the result is rounded to
            ' weishu decimals. With weishu 2, "12.3456" becomes "12.35".
            arr(1, arrXk) = CStr(Math.Round(Val(arr(1, arrXk)), weishu))

            With DataGridViewX20
                ' The header label joins a looked-up prefix, the running number and the fifth
                ' field, and columns 7 and 8 take the rounded value and the fourth field.
                .Rows.Add(ProtectionHost.StringTable.VcgeGGTmI(676704), ProtectionHost.StringTable.VcgeGGTmI(676712) & arrXk + 1 & arr(4, arrXk), arr(0, arrXk), "", "", "", ProtectionHost.StringTable.VcgeGGTmI(676722), arr(1, arrXk), arr(3, arrXk))
            End With
            DataGridViewX20.Rows(arrXk).DefaultCellStyle.BackColor = Color.LightSteelBlue
            arrXk = arrXk + 1
        Loop

        rs.Close()
        cmd.Dispose()

        For k = 0 To arrXk - 1
            ' The child query is built by joining the header key between two looked-up fragments
            ' rather than binding it as a parameter.
            strSQL = ProtectionHost.StringTable.VcgeGGTmI(676740) & arr(0, k) & ProtectionHost.StringTable.VcgeGGTmI(676816)
            cmd = New OleDbCommand(strSQL, cn)
            rs = cmd.ExecuteReader
            Do While rs.Read
                With DataGridViewX20
                    ' Unlike the primary loader, column 8 is left empty here.
                    .Rows.Add(ProtectionHost.StringTable.VcgeGGTmI(676822), ProtectionHost.StringTable.VcgeGGTmI(676830) & k + 1 & ProtectionHost.StringTable.VcgeGGTmI(676840) & rs.Item(1), "", rs.Item(3), rs.Item(4), rs.Item(5), rs.Item(6), rs.Item(7), "", rs.Item(9), rs.Item(0))
                End With
                UpdateProgress()
            Loop
            rs.Close()
            cmd.Dispose()
        Next

        DataGridViewX20.Sort(DataGridViewX20.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        For Each row As DataGridViewRow In DataGridViewX20.Rows
            ' Rows whose first cell equals the looked-up marker are hidden, not removed, so the
            ' numbering pass still visits them.
            If row.Cells(0).Value = ProtectionHost.StringTable.VcgeGGTmI(676846) Then row.Visible = False
        Next
        cn.Close()
        cn.Dispose()
        ToolStripProgressBar1.Value = 0

        For iH = 0 To DataGridViewX20.Rows.Count - 2
            If DataGridViewX20.Rows(iH).Cells(0).Value = ProtectionHost.StringTable.VcgeGGTmI(676854) Then
                iSameCount = iSameCount + 1 'counting name
                DataGridViewX20.Rows(iH).Cells(10).Value = iSameCount 'showing name into the grid
                iSameCount2 = 0
                ' Mid from position 5 drops the first four characters of a header's label.
                DataGridViewX20.Rows(iH).Cells(1).Value = Mid(DataGridViewX20.Rows(iH).Cells(1).Value, 5)
            ElseIf DataGridViewX20.Rows(iH).Cells(0).Value = ProtectionHost.StringTable.VcgeGGTmI(676862) Then
                DataGridViewX20.Rows(iH).Cells(1).Value = ""
            ElseIf DataGridViewX20.Rows(iH).Cells(0).Value = ProtectionHost.StringTable.VcgeGGTmI(676870) Then
                ' Children are numbered as the current header count, a looked-up separator, then a
                ' running child index that restarts at each header.
                DataGridViewX20.Rows(iH).Cells(10).Value = iSameCount & ProtectionHost.StringTable.VcgeGGTmI(676878) & (iSameCount2 + 1).ToString
                iSameCount2 = iSameCount2 + 1
                DataGridViewX20.Rows(iH).Cells(1).Value = ""
            End If
        Next
    End Sub
End Class
