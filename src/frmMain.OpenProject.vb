' Handles confirmation of the open-file dialog. It updates a six-slot recent-files list on the
' ribbon, then reloads the form's text boxes, grids, lookup arrays and tree from the local
' data.mdb over one OLE DB connection. Each table is read with its own command and reader, and
' each reader is closed before the next query runs. The connection is released in a Finally block.
' DataGridViewX2 is coloured after the connection is closed, and IsReady is set last, so it stays
' unset if any query throws.
Imports DevComponents.DotNetBar
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


    ''' <summary>
    ''' Runs when the user confirms a file, before the dialog closes. e.Cancel is never set, so the
    ''' dialog always accepts the choice.
    ''' </summary>
    Private Sub LoadDatabaseIntoGrids(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        ' Called before any control is filled, so whatever chushihua sets is overwritten by the
        ' loads below.
        chushihua()

        LabelItem6.Text = OpenFileDialog1.FileName
        TextBox20.Text = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
        ' Each slot's text is compared from its third character on. The list changes only when the
        ' chosen path is in none of the six slots. Example: if the slots hold A to F and G is
        ' opened, each entry moves one slot toward ButtonItem50, A drops out, and G lands in
        ' ButtonItem152.
        If OpenFileDialog1.FileName <> Mid(ButtonItem19.Text, 3) And OpenFileDialog1.FileName <> Mid(ButtonItem155.Text, 3) And OpenFileDialog1.FileName <> Mid(ButtonItem154.Text, 3) And OpenFileDialog1.FileName <> Mid(ButtonItem153.Text, 3) And OpenFileDialog1.FileName <> Mid(ButtonItem152.Text, 3) And OpenFileDialog1.FileName <> Mid(ButtonItem50.Text, 3) Then
            ButtonItem50.Text = "" & Mid(ButtonItem19.Text, 3)
            ButtonItem19.Text = "" & Mid(ButtonItem155.Text, 3)
            ButtonItem155.Text = "" & Mid(ButtonItem154.Text, 3)
            ButtonItem154.Text = "" & Mid(ButtonItem153.Text, 3)
            ButtonItem153.Text = "" & Mid(ButtonItem152.Text, 3)
            ButtonItem152.Text = "" & OpenFileDialog1.FileName
            mru_xieru()
        End If
        tingbosuoyouzhinengchuang()
        My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, Application.StartupPath & "", True)

        Dim con As OleDbConnection
        ' The JET 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' fails under a 64-bit process.
        con = New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & Application.StartupPath & "\data.mdb")
        ' There is no Catch, so a failing query skips the rest of the loading and goes to the
        ' caller. The Finally block still closes the connection.
        Try
        con.Open()


        Dim sql As String


        sql = "select * from 系统设置表"
        Dim com As OleDbCommand = New OleDbCommand(sql, con)
        Dim dr As OleDbDataReader


        dr = com.ExecuteReader
        ' Columns 2 to 11 go to the text boxes and column 1 holds the picture bytes. With several
        ' rows the last row wins, and with no rows the boxes keep their earlier text.
        Do While dr.Read()
            TextBox2.Text = dr(2) & ""
            TextBox3.Text = dr(3) & ""
            TextBox13.Text = dr(4) & ""
            TextBox14.Text = dr(5) & ""
            TextBox4.Text = dr(6) & ""
            TextBox5.Text = dr(7) & ""
            TextBox6.Text = dr(8) & ""
            TextBox7.Text = dr(9) & ""
            TextBox12.Text = dr(10) & ""
            TextBox15.Text = dr(11) & ""

            ' A null or undecodable picture column throws here. That shows a dialog with the
            ' exception text for that row and lets the loop continue, so the text boxes are still
            ' filled.
            Try
                Dim arrMyByte As Byte()
                arrMyByte = dr(1)
                Dim objMemoryStream As New IO.MemoryStream(arrMyByte)
                PictureBox3.Image = Image.FromStream(objMemoryStream)


            Catch ex As Exception

                TaskDialog.Show("图片库文件错误", eTaskDialogIcon.Error, "郑重说明", "1：图片库文件中是图片数据库,可以插入损坏的图片解决这个提示;" & ex.ToString(), eTaskDialogButton.OK, eTaskDialogBackgroundColor.Green)
            End Try
        Loop
        dr.Close()
        com.Dispose()
        Dim sqls1 As String
        sqls1 = "select * from 字体样式表"
        Dim com1 As OleDbCommand = New OleDbCommand(sqls1, con)
        Dim dr1 As OleDbDataReader


        dr1 = com1.ExecuteReader
        ' As with the settings read, only the last row's values remain in these controls.
        Do While dr1.Read()

            TextBox38.Text = dr1(0) & "" '编号
            TextBox39.Text = dr1(2) & "" '名称
            TextBox40.Text = dr1(3) & "" '描述

            ComboBox14.Text = dr1(4) & "" '字体
            ComboBox13.Text = dr1(5) & "" '尺寸


            ComboBox4.Text = dr1(6) & "" '粗体
            ComboBox3.Text = dr1(7) & "" '斜体

            ComboBox15.Text = dr1(8) & "" '透明度
            DateTimePicker1.Text = dr1(9) & ""
            RichTextBox7.Text = dr1(10) & ""

        Loop

        dr1.Close()
        com1.Dispose()


        Dim sql09 As String
        sql09 = "select * from 图表样式表"
        Dim com09 As OleDbCommand = New OleDbCommand(sql09, con)
        Dim dr09 As OleDbDataReader


        dr09 = com09.ExecuteReader
        ' i12 starts at -1 so the first row lands at index 0. The four parallel arrays each grow
        ' by one slot per row, so three rows leave indexes 0 to 2. With no rows the arrays are not
        ' touched.
        Dim i12 As Integer
        i12 = -1
        Do While dr09.Read()
            i12 = i12 + 1
            ReDim Preserve FindTexts(i12)
            ReDim Preserve ItemCodes(i12)
            ReDim Preserve ItemFormulas(i12)
            ReDim Preserve ItemDescriptions(i12)
            FindTexts(i12) = dr09(0)
            ItemCodes(i12) = dr09(1)
            ItemFormulas(i12) = dr09(2)
            ItemDescriptions(i12) = dr09(3)
        Loop
        dr09.Close()
        com09.Dispose()

        '本地读取DATA.MDB
        Dim dc As DataTable = AisbdDataSet.gclys
        ' This table is filled through its own table adapter, not through con. The grid is bound
        ' to a copy, so edits in DataGridViewX2 do not reach AisbdDataSet.gclys.
        Me.GclysTableAdapter.Fill(dc)
        AisbdDataSet.Dispose()
        biao = dc.Copy()
        DataGridViewX2.DataSource = biao


        '本地读取DATA.MDB：收藏图层设置
        DataGridViewX16.Rows.Clear()
        Dim sql02 As String


        sql02 = "select * from 收藏图层设置表"
        Dim com02 As OleDbCommand = New OleDbCommand(sql02, con)
        Dim dr02 As OleDbDataReader


        dr02 = com02.ExecuteReader
        Do While dr02.Read()
            DataGridViewX16.Rows.Add(dr02(0), dr02(1), dr02(2), dr02(3), dr02(4), dr02(5))
        Loop
        dr02.Close()
        com02.Dispose()
        DataGridViewX6.Rows.Clear()
        ' This assumes TreeView3 has at least three root nodes and that the third has at least
        ' three children. Otherwise an index exception ends the load.
        TreeView3.Nodes(2).Nodes(0).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(1).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(2).Nodes.Clear()
        chexiao_baocun()
        LabelItem7.Text = "请点击读取本地数据"
        ButtonItem132.Enabled = False

        Dim sqls2 As String

        ' The same table is queried eight times, once per value A to H of the filter column, into
        ' DataGridViewX7 to DataGridViewX14 in that order. Reader column 0 is skipped and columns
        ' 1 to 12 fill the row. These grids are not cleared in this method.
        sqls2 = "select * from 插入图框顺序表 WHERE 顺序选择='A';"
        Dim com2 As OleDbCommand = New OleDbCommand(sqls2, con)
        Dim dr2 As OleDbDataReader


        dr2 = com2.ExecuteReader
        Do While dr2.Read()
            DataGridViewX7.Rows.Add(dr2(1), dr2(2), dr2(3), dr2(4), dr2(5), dr2(6), dr2(7), dr2(8), dr2(9), dr2(10), dr2(11), dr2(12))
        Loop
        dr2.Close()
        com2.Dispose()

        Dim sqls4 As String

        sqls4 = "select * from 插入图框顺序表 WHERE 顺序选择='B';"
        Dim com4 As OleDbCommand = New OleDbCommand(sqls4, con)
        Dim dr4 As OleDbDataReader


        dr4 = com4.ExecuteReader
        Do While dr4.Read()
            DataGridViewX8.Rows.Add(dr4(1), dr4(2), dr4(3), dr4(4), dr4(5), dr4(6), dr4(7), dr4(8), dr4(9), dr4(10), dr4(11), dr4(12))
        Loop
        dr4.Close()
        com4.Dispose()
        Dim sqls5 As String

        sqls5 = "select * from 插入图框顺序表 WHERE 顺序选择='C';"
        Dim com5 As OleDbCommand = New OleDbCommand(sqls5, con)
        Dim dr5 As OleDbDataReader


        dr5 = com5.ExecuteReader
        Do While dr5.Read()
            DataGridViewX9.Rows.Add(dr5(1), dr5(2), dr5(3), dr5(4), dr5(5), dr5(6), dr5(7), dr5(8), dr5(9), dr5(10), dr5(11), dr5(12))
        Loop
        dr5.Close()
        com5.Dispose()


        '桩号信息
        Dim sqls06 As String
        sqls06 = "select * from 插入图框顺序表 WHERE 顺序选择='D';"
        Dim com06 As OleDbCommand = New OleDbCommand(sqls06, con)
        Dim dr06 As OleDbDataReader


        dr06 = com06.ExecuteReader
        Do While dr06.Read()
            DataGridViewX10.Rows.Add(dr06(1), dr06(2), dr06(3), dr06(4), dr06(5), dr06(6), dr06(7), dr06(8), dr06(9), dr06(10), dr06(11), dr06(12))
        Loop
        dr06.Close()
        com06.Dispose()
        Dim sqls07 As String
        sqls07 = "select * from 插入图框顺序表 WHERE 顺序选择='E';"
        Dim com07 As OleDbCommand = New OleDbCommand(sqls07, con)
        Dim dr07 As OleDbDataReader


        dr07 = com07.ExecuteReader
        Do While dr07.Read()
            DataGridViewX11.Rows.Add(dr07(1), dr07(2), dr07(3), dr07(4), dr07(5), dr07(6), dr07(7), dr07(8), dr07(9), dr07(10), dr07(11), dr07(12))
        Loop
        dr07.Close()
        com07.Dispose()
        Dim sqls08 As String
        sqls08 = "select * from 插入图框顺序表 WHERE 顺序选择='F';"
        Dim com08 As OleDbCommand = New OleDbCommand(sqls08, con)
        Dim dr08 As OleDbDataReader


        dr08 = com08.ExecuteReader
        Do While dr08.Read()
            DataGridViewX12.Rows.Add(dr08(1), dr08(2), dr08(3), dr08(4), dr08(5), dr08(6), dr08(7), dr08(8), dr08(9), dr08(10), dr08(11), dr08(12))
        Loop
        dr08.Close()
        com08.Dispose()

        Dim sqls09 As String
        sqls09 = "select * from 插入图框顺序表 WHERE 顺序选择='G';"
        Dim com09cs As OleDbCommand = New OleDbCommand(sqls09, con)
        Dim dr09cs As OleDbDataReader

        dr09cs = com09cs.ExecuteReader
        Do While dr09cs.Read()
            DataGridViewX13.Rows.Add(dr09cs(1), dr09cs(2), dr09cs(3), dr09cs(4), dr09cs(5), dr09cs(6), dr09cs(7), dr09cs(8), dr09cs(9), dr09cs(10), dr09cs(11), dr09cs(12))
        Loop
        dr09cs.Close()
        com09cs.Dispose()

        Dim sqls06cs As String
        sqls06cs = "select * from 插入图框顺序表 WHERE 顺序选择='H';"
        Dim com06cs As OleDbCommand = New OleDbCommand(sqls06cs, con)
        Dim dr06cs As OleDbDataReader

        dr06cs = com06cs.ExecuteReader
        Do While dr06cs.Read()
            DataGridViewX14.Rows.Add(dr06cs(1), dr06cs(2), dr06cs(3), dr06cs(4), dr06cs(5), dr06cs(6), dr06cs(7), dr06cs(8), dr06cs(9), dr06cs(10), dr06cs(11), dr06cs(12))
        Loop
        dr06cs.Close()
        com06cs.Dispose()

        Dim sqls03 As String
        sqls03 = "select * from 公路系统图框设置;"
        Dim com03 As OleDbCommand = New OleDbCommand(sqls03, con)
        Dim dr03 As OleDbDataReader


        dr03 = com03.ExecuteReader
        Do While dr03.Read()
            Dim biax, biacx As Boolean

            ' Only the exact text "FALSE" gives False. Null, empty, "False" or any other text
            ' gives True, because a null column concatenated with "" compares as "".
            If dr03(3) & "" = "FALSE" Then
                biax = False
            Else
                biax = True
            End If
            If dr03(2) & "" = "FALSE" Then
                biacx = False
            Else
                biacx = True
            End If


            '列表显示
            DataGridViewX6.Rows.Add(dr03(1), biacx, biax, dr03(4), dr03(5), dr03(6), dr03(7), dr03(8), dr03(9), dr03(10), dr03(11), dr03(12), dr03(13), dr03(14), dr03(15), dr03(16), dr03(17), dr03(18), dr03(19), dr03(20), dr03(21), dr03(22))

        Loop
        dr03.Close()

        com03.Dispose()

        Dim row5 As DataGridViewRow
        ' The number of "&" characters in the first cell sets the row's level. With none the row
        ' is visible with a custom colour, with one it is tinted and hidden, and with two it is
        ' hidden. Three or more leave the row unchanged and visible.
        For Each row5 In DataGridViewX6.Rows

            Dim arr() As String '判断字符串是否含有字符&的个数，看看是第几层属性。
            arr = Split(row5.Cells(0).Value, "&")
            Select Case arr.Length - 1
                Case 0
                    row5.DefaultCellStyle.BackColor = Color.FromArgb(-2954511)
                Case 1
                    row5.DefaultCellStyle.BackColor = Color.AliceBlue
                    row5.Visible = False

                Case 2
                    row5.Visible = False
            End Select

        Next

        Finally
        con.Close()
        con.Dispose()
        End Try

        ' When shuaxinshifou is True, each row's background is taken from cell 11 read as an ARGB
        ' integer, and a null cell uses Color.FromArgb(-1). A value that cannot be converted
        ' throws and is swallowed, leaving that row's colour as it was.
        If shuaxinshifou = True Then
            Dim rgg As DataGridViewRow
            For Each rgg In DataGridViewX2.Rows
                Try
                    Dim aaa As Color
                    If Not rgg.Cells(11).Value Is DBNull.Value Then
                        aaa = Color.FromArgb(rgg.Cells(11).Value)
                        rgg.DefaultCellStyle.BackColor = aaa
                    Else
                        rgg.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
        Dim rg As DataGridViewRow
        For Each rg In DataGridViewX2.Rows
            ' This loop runs whatever the value of shuaxinshifou, so rows whose cell 11 holds
            ' exactly that text are coloured from it even when the loop above was skipped.
            If rg.Cells(11).Value & "" = "16777215" Then
                rg.DefaultCellStyle.BackColor = Color.FromArgb(Val(rg.Cells(11).Value))
            End If
            ' The first two characters of cell 1 decide the text colour. A null or shorter value
            ' compares unequal, so the row gets black text.
            If Mid(rg.Cells(1).Value, 1, 2) & "" <> "公路" Then
                rg.DefaultCellStyle.ForeColor = Color.Black
            Else
                rg.DefaultCellStyle.ForeColor = Color.DarkGray
            End If

        Next

        Me.TabControl1.SelectedTab = Me.TabItem7
        ' This is reached only when the Try block finished without an exception, so IsReady stays
        ' as it was after a failed load.
        IsReady = True

    End Sub

End Class
