' Fills two bill-of-material grids on the main form from the Material.mdb Jet database in the
' application folder, and writes one of them back. Each loader opens its own connection, reads
' parent codes, then runs nested parameterised queries on that same connection for child and lower
' rows, so rows arrive in tree order. Column 0 numbers mark depth with separators, which the
' loaders later use to hide rows. The export copies the summary grid into a table inside one
' transaction.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports DevComponents.DotNetBar


Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Rebuilds the detail grid from BOM with one shaded row per distinct parent numbered 1, 2, and
    ''' so on, an AliceBlue row per child numbered like 1.2, and rows like 1.2.1 below that. Every
    ''' row gets a fresh GUID on each load.
    ''' </summary>
    Private Sub LoadDetailRows()
        '清空Datagridvibeview单元中的所有数据行
        DataGridViewX17.Rows.Clear()
        Dim CN As OleDbConnection
        CN = New OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Material.mdb")
        CN.Open()
        ' The Finally closes the connection even if a query or cast throws partway, leaving any
        ' rows already added in the grid.
        Try
        Dim CM As OleDbCommand
        Dim strsql1, strsql2 As String
        Dim zdh1 As Integer = 1
        strsql1 = "select distinct 母件 from BOM"
        CM = New OleDbCommand(strsql1, CN)
        Dim rd1 As OleDbDataReader
        rd1 = CM.ExecuteReader
        While rd1.Read
            DataGridViewX17.Rows.Add(zdh1, False, False, "", "", "", "", "", "", "", "", "", "", rd1.Item(1), "", "", "", "", "", rd1.Item(0), "", Guid.NewGuid().ToString(), zdh1.ToString)
            DataGridViewX17.Rows(DataGridViewX17.Rows.Count() - 1).DefaultCellStyle.BackColor = Drawing.Color.FromArgb(210, 234, 241)
            strsql2 = "select * from BOM where 母件=?"
            Dim cm2 As OleDbCommand
            cm2 = New OleDbCommand(strsql2, CN)
            cm2.Parameters.AddWithValue("?", rd1.Item(0) & "")
            Dim rd2 As OleDbDataReader
            Dim zdh2 As Integer = 1
            rd2 = cm2.ExecuteReader
            ' NumOrZero turns null fields into 0 before fields 12 and 6 are multiplied and rounded
            ' to weishu decimals. For example, 3 and 1.25 give 3.75.
            While rd2.Read
                '给Datagrid赋值
                DataGridViewX17.Rows.Add(zdh1 & "." & zdh2, False, False, rd2.Item(0), rd2.Item(1), rd2.Item(2), rd2.Item(3), rd2.Item(4), rd2.Item(5), "", "", Math.Round(NumOrZero(rd2.Item(12)), weishu), rd2.Item(6), Math.Round(NumOrZero(rd2.Item(12)) * NumOrZero(rd2.Item(6)), weishu), rd2.Item(7), rd2.Item(8), rd2.Item(9), rd2.Item(10), "", "", rd2.Item(11), Guid.NewGuid().ToString(), zdh1 & rd2.Item(11) & zdh1 & "." & zdh2)
                DataGridViewX17.Rows(DataGridViewX17.Rows.Count() - 1).DefaultCellStyle.BackColor = Drawing.Color.AliceBlue
                '给子组立
                Dim strsql4 As String = "select distinct 子件 from BOM where 母件=? and 子件=?"
                Dim cm4 As OleDbCommand
                cm4 = New OleDbCommand(strsql4, CN)
                cm4.Parameters.AddWithValue("?", rd1.Item(0) & "")
                cm4.Parameters.AddWithValue("?", rd2.Item(0) & "")
                Dim rd4 As OleDbDataReader
                Dim zdh4 As Integer = 1
                rd4 = cm4.ExecuteReader
                ' These casts use CDbl directly, so an empty field here raises an error instead of
                ' becoming zero.
                While rd4.Read
                    '给Datagrid赋值
                    DataGridViewX17.Rows.Add(zdh1 & "." & zdh2 & "." & zdh4, False, False, "", "", "", "", "", "", rd4.Item(0), rd4.Item(1), rd4.Item(2), "", Math.Round(CDbl(rd4.Item(2) & "") * CDbl(rd4.Item(4) & ""), weishu), "", "", "", "", rd4.Item(3), "", "", Guid.NewGuid().ToString(), zdh1 & rd2.Item(11) & zdh1 & "." & zdh2 & "." & zdh4)
                    zdh4 = zdh4 + 1
                End While
                rd4.Close()
                cm4.Dispose()
                zdh2 = zdh2 + 1
            End While
            rd2.Close()
            cm2.Dispose()
            zdh1 = zdh1 + 1
        End While
        rd1.Close()
        CM.Dispose()
        Finally
        CN.Close()
        CN.Dispose()
        End Try

        Dim drs As DataGridViewRow
        ' Only undotted parent rows stay visible after loading.
        For Each drs In DataGridViewX17.Rows
            If Split((drs.Cells(0).Value & ""), ".").Length > 1 Then drs.Visible = False
        Next
        '重新排序，或者侦错序号
        DataGridViewX17.Sort(DataGridViewX17.Columns(22), System.ComponentModel.ListSortDirection.Ascending)
        ' The sort orders rows by the column 22 keys, so the loop renumbers children from the
        ' resulting order. xh3 holds the next child number under the current parent.
        Dim xh3 As Integer = 1
        Dim StrArray() As String
        For i As Integer = 0 To DataGridViewX17.Rows.Count() - 1
            StrArray = Split(DataGridViewX17.Rows(i).Cells(0).Value.ToString, ".", -1)
            If i <> 0 Then
                ' The child counter restarts whenever the parent part of the number changes
                ' from the previous row.
                If StrArray(0) <> Split(DataGridViewX17.Rows(i - 1).Cells(0).Value.ToString, ".", -1)(0) Then
                    xh3 = 1
                End If
            End If
            If StrArray.Length = 2 Then
                DataGridViewX17.Rows(i).Cells(0).Value = StrArray(0) & "." & xh3
                xh3 = xh3 + 1
            End If
            If StrArray.Length = 3 Then
                ' VB evaluates xh3 - 1 before concatenating, which gives the number just assigned
                ' to the preceding child. For example, the sorted numbers 1, 1.3, 1.3.1, 1.1
                ' become 1, 1.1, 1.1.1, 1.2.
                DataGridViewX17.Rows(i).Cells(0).Value = StrArray(0) & "." & xh3 - 1 & "." & StrArray(2)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds the summary grid from BOM_new_revise with the same parent and child shape. Under
    ''' each child it adds cutting rows numbered with a dash, such as 1.2-1.
    ''' </summary>
    Private Sub LoadSummaryRows()
        Dim drgv As DataGridViewRow
        DataGridViewX6.Rows.Clear()
        '生成材料数据库的连接
        Dim CN As OleDbConnection
        CN = New OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Material.mdb")
        CN.Open()
        Try
        Dim CM As OleDbCommand
        Dim strsql As String = "Select Distinct 母件,ID from BOM_new_revise"
        CM = New OleDbCommand(strsql, CN)
        Dim rd As OleDbDataReader
        rd = CM.ExecuteReader
        Dim parentNo As Integer = 1
        While rd.Read
            DataGridViewX6.Rows.Add(parentNo, False, False, rd.Item(0) & "", "", "", "", "", "", "", "", "", "", rd.Item(1), "", "", "", "", "", "", rd.Item(0), Guid.NewGuid().ToString())
            '改变母件行的背景颜色
            DataGridViewX6.Rows(DataGridViewX6.Rows.Count() - 1).DefaultCellStyle.BackColor = Drawing.Color.FromArgb(210, 234, 241)
            '找出子件
            Dim strsql2 As String = "select ID,名称,物料,用量,宽,长,面积,用量,焊接 from BOM_new_revise where 母件=?"
            Dim cm2 As OleDbCommand
            cm2 = New OleDbCommand(strsql2, CN)
            cm2.Parameters.AddWithValue("?", rd.Item(0) & "")
            Dim rd2 As OleDbDataReader
            Dim childNo As Integer = 1
            rd2 = cm2.ExecuteReader
            ' The computed column multiplies field 12 by field 6 and raises the result by the
            ' percentage in field 9. For example, 2 × 1.5 × (1 + 10/100) = 3.3 before rounding. An
            ' empty percentage becomes 0 through Val.
            While rd2.Read
                DataGridViewX6.Rows.Add(parentNo & "." & childNo, False, False, rd2.Item(0), rd2.Item(1), rd2.Item(2), rd2.Item(3), rd2.Item(4), rd2.Item(5), "", "", Math.Round(CDbl(rd2.Item(12) & ""), weishu), rd2.Item(6), Math.Round((CDbl(rd2.Item(12) & "") * CDbl(rd2.Item(6) & "")) * (1 + Val(rd2.Item(9) & "") / 100), weishu), rd2.Item(7), rd2.Item(8), rd2.Item(9), rd2.Item(10), "", "", rd.Item(0), Guid.NewGuid().ToString())
                ' Column 20 text gets the same color as the row background, so the value stays in
                ' the cell but does not show.
                DataGridViewX6.Rows(DataGridViewX6.Rows.Count() - 1).Cells(20).Style.ForeColor = Drawing.Color.AliceBlue
                DataGridViewX6.Rows(DataGridViewX6.Rows.Count() - 1).DefaultCellStyle.BackColor = Drawing.Color.AliceBlue
                '提取子项
                Dim strsql3 As String = "select 设备机种,Null,Null,料长和,Null,Null,Null,Null,下料数量 from 立材部材切割表 where 母件编码=?"
                Dim cm3 As OleDbCommand
                cm3 = New OleDbCommand(strsql3, CN)
                ' Cutting rows are matched on the parent code and child ID joined by a dash, for
                ' example A100-5.
                cm3.Parameters.AddWithValue("?", rd.Item(0) & "" & "-" & rd2.Item(0) & "")
                Dim rd3 As OleDbDataReader
                Dim kx3 As Integer = 1
                rd3 = cm3.ExecuteReader
                While rd3.Read
                    DataGridViewX6.Rows.Add(parentNo & "." & childNo & "-" & kx3, False, False, "", "", "", "", "", "", rd3.Item(0), rd3.Item(1), Math.Round(Val(rd3.Item(2)), weishu), "", rd3.Item(7), "", "", "", "", rd3.Item(3), rd3.Item(5), rd.Item(0), rd3.Item(6))
                    DataGridViewX6.Rows(DataGridViewX6.Rows.Count() - 1).Cells(20).Style.ForeColor = Drawing.Color.White
                    kx3 = kx3 + 1
                End While
                rd3.Close()
                cm3.Dispose()
                childNo = childNo + 1
            End While
            rd2.Close()
            cm2.Dispose()
            parentNo = parentNo + 1
        End While
        rd.Close()
        CM.Dispose()
        ' Only dashed rows are hidden; they remain in the grid, so the export below still writes
        ' them.
        For Each drgv In DataGridViewX6.Rows
            If Split((drgv.Cells(0).Value & ""), "-").Length > 1 Then drgv.Visible = False
        Next
        Finally
        CN.Close()
        CN.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces every row of BOM_new_M_C with the summary grid's cells 0 to 21, stored as text,
    ''' with Nothing becoming an empty string. The delete and all inserts share one transaction, so
    ''' any failure rolls the table back and rethrows.
    ''' </summary>
    Private Sub ExportSummaryRows()
        Dim CN As OleDbConnection
        Dim CM As OleDbCommand
        CN = New OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Material.mdb")
        CN.Open()
        Dim tx As OleDbTransaction = CN.BeginTransaction()
        Try
        Dim strSql As String = "delete * from BOM_new_M_C"
        CM = New OleDbCommand(strSql, CN, tx)
        CM.ExecuteNonQuery()
        CM.Dispose()
        Dim recCount As Integer = DataGridViewX6.RowCount
        ToolStripProgressBar1.Maximum = recCount
        Dim sqlFeild As String = ""
        ' The last grid row is not written. With zero or one row, the table is left empty after
        ' the commit.
        For i = 0 To recCount - 2
            ' This adds 21 "?," and then a final "?", giving 22 placeholders that match the 22
            ' parameters below in column order.
            For j = 0 To 20
                sqlFeild += "?,"
            Next j
            sqlFeild += "?"
            Dim sqlQuery As String = "insert into BOM_new_M_C values(" & sqlFeild & ")"
            CM = New OleDbCommand(sqlQuery, CN, tx)
            For j = 0 To 21
                CM.Parameters.AddWithValue("?", DataGridViewX6.Rows(i).Cells(j).Value & "")
            Next j
            CM.ExecuteNonQuery()
            CM.Dispose()
            sqlFeild = ""
        Next i
        tx.Commit()
        Catch
            tx.Rollback()
            Throw
        Finally
        CN.Close()
        CN.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 for a database null and otherwise converts through the value's string form, so an
    ''' empty string still raises a cast error.
    ''' </summary>
    Private Function NumOrZero(ByVal value As Object) As Double
        If IsDBNull(value) Then Return 0
        Return CDbl(value & "")
    End Function

End Class
