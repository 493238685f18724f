' Expands each qualifying row of DataGridViewX2 into material lines read from item.mdb, collects
' them in DataGridViewX6, then writes them into the sxd table of add.lee and copies that file to
' the path held in LabelItem6.Text. For each row, a summary table lists four groups of
' "table#multiplier" entries. Each entry names a table whose rows are added to the grid with
' quantities and amounts. The read phase has to finish and close item.mdb before add.lee is
' emptied and refilled, and the grid is cleared again once the copy is made.
Option Explicit On
Imports System.Windows.Forms
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub ExportToDatabase()
        ' Clearing first makes the grid hold only the lines built by this run.
        DataGridViewX6.Rows.Clear()
        Dim cnstr3 As String = "provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\item.mdb"
        Dim cn3 As New System.Data.OleDb.OleDbConnection(cnstr3)
        Try
        cn3.Open()
        Dim dj3 As Integer = DataGridViewX2.Rows.Count
        Dim vRows As String()
        ReDim vRows(dj3)
        For i As Integer = 0 To dj3 - 1
            ' Only rows with a blank column 11 and a non-blank column 2 are expanded. All other
            ' rows add nothing.
            If DataGridViewX2.Rows(i).Cells(11).Value & "" = "" Then
                If DataGridViewX2.Rows(i).Cells(2).Value & "" = "" Then
                    Continue For
                End If
                Dim listname As String = ""
                ' Row i itself has a blank column 11, so this backward scan stops at y = i and
                ' listname is column 1 of the current row.
                For y As Integer = i To 0 Step -1
                    If DataGridViewX2.Rows(y).Cells(11).Value & "" = "" Then
                        listname = DataGridViewX2.Rows(y).Cells(1).Value
                        Exit For
                    End If
                Next
                Dim xh As String = ""
                Dim item As String = ""
                Dim Chucang As String = ""
                Dim Beizhu As String = ""
                ' The table name is the column 2 text plus a fixed suffix. If the table has
                ' several rows, the loop keeps only the last row's four fields.
                Dim strsql As String = "select xh,item,ChuCang,beizhu from [" & DataGridViewX2.Rows(i).Cells(2).Value & "" & "最外层]"
                Dim com As New System.Data.OleDb.OleDbCommand(strsql, cn3)
                Dim da As System.Data.OleDb.OleDbDataReader
                da = com.ExecuteReader

                While da.Read
                    xh = da(0) & ""
                    item = da(1) & ""
                    Chucang = da(2) & ""
                    Beizhu = da(3) & ""
                End While

                da.Close()
                com.Dispose()
                ' Each field loses its last character, so "A#2|B#3|" becomes "A#2|B#3". An empty
                ' field makes Mid get length -1, which throws, and the empty Catch leaves that
                ' field "".
                Try
                    xh = Mid(xh, 1, xh.Length - 1)
                Catch ex As Exception

                End Try
                Try
                    item = Mid(item, 1, item.Length - 1)
                Catch ex As Exception

                End Try
                Try
                    Chucang = Mid(Chucang, 1, Chucang.Length - 1)
                Catch ex As Exception

                End Try
                Try
                    Beizhu = Mid(Beizhu, 1, Beizhu.Length - 1)
                Catch ex As Exception

                End Try
                Dim vxh As String()
                vxh = Split(xh, "|")
                Dim vitem As String()
                vitem = Split(item, "|")
                Dim vChucang As String()
                vChucang = Split(Chucang, "|")
                Dim vbeizhu As String()
                vbeizhu = Split(Beizhu, "|")
                ' One Try covers the whole list. A piece without "#" (InStr returns 0, so Mid gets
                ' length -1), a missing table or an unconvertible value skips the rest of this
                ' list, while the other three lists still run. An empty list splits into one ""
                ' piece, which throws at once and adds nothing.
                Try
                    For y As Integer = 0 To vxh.Length - 1
                        ' The text before the first "#" names the table, and the text after it is
                        ' the multiplier, so "Steel#2.5" reads table Steel with multiplier 2.5.
                        Dim Fenlei As String = Mid(vxh(y), 1, InStr(vxh(y), "#") - 1) & ""
                        Dim youzhang As String = Mid(vxh(y), InStr(vxh(y), "#") + 1)
                        Dim renshu As String
                        renshu = "select * from [" & Fenlei & "]"

                        Dim comm As New System.Data.OleDb.OleDbCommand(renshu, cn3)
                        Dim dr As System.Data.OleDb.OleDbDataReader
                        dr = comm.ExecuteReader
                        ' The Finally closes each reader before the next command runs on the same
                        ' connection, even when a row fails.
                        Try
                        While dr.Read
                            ' Column 11 is the column 5 quantity times youzhang, and column 13 is
                            ' that product times dr(3), rounded to weishu decimals with the
                            ' default Math.Round, where midpoints go to the even digit. For
                            ' example, 1 × 1 × 2.25 at one decimal gives 2.2 here, while the item
                            ' and ChuCang lists with no markup give 2.3. Columns 4 to 7 and 16
                            ' stay blank. Columns 18 to 21 carry the source name, listname, the
                            ' bracketed table name plus "#", and a new GUID.
                            Me.DataGridViewX6.Rows.Add(Me.DataGridViewX6.Rows.Count + 1, False, False, dr(1), "", "", "", "", dr(2), DataGridViewX2.Rows(i).Cells(5).Value, youzhang, DataGridViewX2.Rows(i).Cells(5).Value * youzhang, dr(3), Math.Round(CDbl(DataGridViewX2.Rows(i).Cells(5).Value * youzhang) * CDbl(dr(3) & ""), weishu), dr(4), dr(5), "", dr(6), DataGridViewX2.Rows(i).Cells(2).Value, listname, "[" & Fenlei & "]#", Guid.NewGuid.ToString)
                        End While
                        Finally
                        dr.Close()
                        comm.Dispose()
                        End Try
                    Next
                Catch ex As Exception
                End Try

                Try
                    ' Entries in the item list read a wider row: the name comes from dr(13),
                    ' columns 4 to 7 from dr(9), dr(10), dr(8) and dr(11), and dr(7) is stored in
                    ' column 16 as well as applied as markup.
                    For y As Integer = 0 To vitem.Length - 1
                        Dim Fenlei As String = Mid(vitem(y), 1, InStr(vitem(y), "#") - 1) & ""
                        Dim youzhang As String = Mid(vitem(y), InStr(vitem(y), "#") + 1)
                        Dim renshu As String
                        renshu = "select * from [" & Fenlei & "]"

                        Dim comm As New System.Data.OleDb.OleDbCommand(renshu, cn3)
                        Dim dr As System.Data.OleDb.OleDbDataReader
                        dr = comm.ExecuteReader
                        Try
                        While dr.Read
                            ' The amount adds dr(7) as a percentage. For example, 2 × 3 × 10.5 ×
                            ' (1 + 20/100) = 75.6, rounded to weishu decimals with midpoints going
                            ' away from zero. A blank or non-numeric dr(7) gives Val 0, which means no
                            ' markup.
                            Me.DataGridViewX6.Rows.Add(Me.DataGridViewX6.Rows.Count + 1, False, False, dr(13), dr(9), dr(10), dr(8), dr(11), dr(2), DataGridViewX2.Rows(i).Cells(5).Value, youzhang, DataGridViewX2.Rows(i).Cells(5).Value * youzhang, dr(3), Math.Round(CDbl(DataGridViewX2.Rows(i).Cells(5).Value * youzhang) * CDbl(dr(3) & "") * (1 + Val(dr(7) & "") / 100), weishu, MidpointRounding.AwayFromZero), dr(4), dr(5), dr(7), dr(6), DataGridViewX2.Rows(i).Cells(2).Value, listname, "[" & Fenlei & "]#", Guid.NewGuid.ToString)
                        End While
                        Finally
                        dr.Close()
                        comm.Dispose()
                        End Try
                    Next
                Catch ex As Exception
                End Try

                Try
                    ' ChuCang entries use the same layout and markup formula as the item list.
                    For y As Integer = 0 To vChucang.Length - 1
                        Dim Fenlei As String = Mid(vChucang(y), 1, InStr(vChucang(y), "#") - 1) & ""
                        Dim youzhang As String = Mid(vChucang(y), InStr(vChucang(y), "#") + 1)
                        Dim renshu As String
                        renshu = "select * from [" & Fenlei & "]"

                        Dim comm As New System.Data.OleDb.OleDbCommand(renshu, cn3)
                        Dim dr As System.Data.OleDb.OleDbDataReader
                        dr = comm.ExecuteReader
                        Try
                        While dr.Read
                            Me.DataGridViewX6.Rows.Add(Me.DataGridViewX6.Rows.Count + 1, False, False, dr(13), dr(9), dr(10), dr(8), dr(11), dr(2), DataGridViewX2.Rows(i).Cells(5).Value, youzhang, DataGridViewX2.Rows(i).Cells(5).Value * youzhang, dr(3), Math.Round(CDbl(DataGridViewX2.Rows(i).Cells(5).Value * youzhang) * CDbl(dr(3) & "") * (1 + Val(dr(7) & "") / 100), weishu, MidpointRounding.AwayFromZero), dr(4), dr(5), dr(7), dr(6), DataGridViewX2.Rows(i).Cells(2).Value, listname, "[" & Fenlei & "]#", Guid.NewGuid.ToString)
                        End While
                        Finally
                        dr.Close()
                        comm.Dispose()
                        End Try
                    Next
                Catch ex As Exception
                End Try

                Try
                    ' beizhu entries use the same layout and default rounding as the xh list, with
                    ' no markup.
                    For y As Integer = 0 To vbeizhu.Length - 1
                        Dim Fenlei As String = Mid(vbeizhu(y), 1, InStr(vbeizhu(y), "#") - 1) & ""
                        Dim youzhang As String = Mid(vbeizhu(y), InStr(vbeizhu(y), "#") + 1)
                        Dim renshu As String
                        renshu = "select * from [" & Fenlei & "]"

                        Dim comm As New System.Data.OleDb.OleDbCommand(renshu, cn3)
                        Dim dr As System.Data.OleDb.OleDbDataReader
                        dr = comm.ExecuteReader
                        Try
                        While dr.Read
                            Me.DataGridViewX6.Rows.Add(Me.DataGridViewX6.Rows.Count + 1, False, False, dr(1), "", "", "", "", dr(2), DataGridViewX2.Rows(i).Cells(5).Value, youzhang, DataGridViewX2.Rows(i).Cells(5).Value * youzhang, dr(3), Math.Round(CDbl(DataGridViewX2.Rows(i).Cells(5).Value * youzhang) * CDbl(dr(3) & ""), weishu), dr(4), dr(5), "", dr(6), DataGridViewX2.Rows(i).Cells(2).Value, listname, "[" & Fenlei & "]#", Guid.NewGuid.ToString)
                        End While
                        Finally
                        dr.Close()
                        comm.Dispose()
                        End Try
                    Next
                Catch ex As Exception
                End Try
            End If

        Next
        Finally
        ' If an exception escapes the loop, this still releases item.mdb, but the exception then
        ' leaves the method before add.lee is touched.
        cn3.Close()
        cn3.Dispose()
        End Try

        ' add.lee is opened with the same Jet provider, so it is read as a Jet database whatever
        ' its extension.
        Dim cnstr As String = "provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\add.lee"
        Dim conn As New System.Data.OleDb.OleDbConnection(cnstr)
        conn.Open()
        ' Emptying sxd first means the table ends up holding only this run's lines.
        Dim delstr As String = "delete from [sxd]"
        Dim delcom As New System.Data.OleDb.OleDbCommand(delstr, conn)
        delcom.ExecuteNonQuery()
        delcom.Dispose()

        Dim djhj As Integer = Me.DataGridViewX6.RowCount
        ToolStripProgressBar1.Maximum = djhj
        Dim yy2 As String = ""
        For i As Integer = 0 To djhj - 1
            Dim com As New System.Data.OleDb.OleDbCommand()
            com.Connection = conn
            ' OLE DB binds "?" placeholders by position, so the names p1 to p21 are ignored and
            ' the order of adding is what counts. Cells 1 to 21 give 21 values, and column 0, the
            ' running number, is left out. Each value is sent as a string, with null becoming "".
            For jjj As Integer = 1 To 20
                yy2 += "?,"
                com.Parameters.AddWithValue("p" & jjj, "" & Me.DataGridViewX6.Rows(i).Cells(jjj).Value & "")
            Next
            yy2 += "?"
            com.Parameters.AddWithValue("p21", "" & Me.DataGridViewX6.Rows(i).Cells(21).Value & "")
            Dim strsql As String = "insert into [sxd] values(" & yy2 & ")"
            com.CommandText = strsql
            com.ExecuteNonQuery()
            com.Dispose()
            ' Resetting yy2 makes each row's statement have exactly 21 placeholders again.
            yy2 = ""
        Next
        ToolStripProgressBar1.Value = 0
        conn.Close()
        conn.Dispose()
        ' The copy happens after conn is closed, and True overwrites any file already at the
        ' LabelItem6.Text path.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\add.lee", LabelItem6.Text, True)
        ' The grid is cleared only after add.lee has been filled and copied, because the inserts
        ' read from it.
        Me.DataGridViewX6.Rows.Clear()
    End Sub
End Class
