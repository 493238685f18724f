' Fills Form3 when it loads from the row currently selected in Form1.DataGridViewX3. Plain cells
' go straight into text boxes and DataGridViewX2. Four packed cells are split and each entry is
' looked up in the Access database under the startup folder. The results fill DataGridViewX1, X7,
' X8 and X6. A second connection then sets ComboBox1 and builds four trees from whole lookup
' tables, each in its own Try block.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb

Partial Public Class Form3
    Inherits Office2007Form

    ''' <summary>
    ''' Reloads every list and tree on this form from the row selected in Form1.DataGridViewX3,
    ''' looking up each entry in the local theme database.
    ''' </summary>
    Private Sub LoadFromSelectedQuotaRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing comes before the selection check, so with no current row the form opens blank
        ' rather than showing the previous row's data.
        TabControl1.SelectedTab = TabItem1
        '清空所有列表
        DataGridViewX1.Rows.Clear()
        DataGridViewX8.Rows.Clear()
        DataGridViewX6.Rows.Clear()
        DataGridViewX2.Rows.Clear()
        DataGridViewX7.Rows.Clear()
        ' Each tree must already have a root node from the designer; only that root's children are
        ' replaced, here and when the trees are rebuilt.
        TreeView1.Nodes(0).Nodes.Clear()
        TreeView2.Nodes(0).Nodes.Clear()
        TreeView3.Nodes(0).Nodes.Clear()
        TreeView4.Nodes(0).Nodes.Clear()
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
        If Form1.DataGridViewX3.CurrentCell Is Nothing Then Exit Sub
        TextBox1.Text = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(2).Value & ""
        TextBox2.Text = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(1).Value & ""
        RichTextBox1.Text = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(16).Value & ""
        RichTextBox2.Text = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(17).Value & ""

        DataGridViewX2.Rows.Add("主题参数", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(3).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(4).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(5).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(6).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(7).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(8).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(9).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(10).Value & "", Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(11).Value & "")
        ' Cell 12 holds entries separated by the full-width semicolon, each written as key=value.
        Dim sd As String = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(12).Value & ""
        'sd参数拆分
        Dim p1, p2 As Integer
        p1 = Len(sd)
        ' For "A=5；B=7；" the trailing separator yields {"A=5","B=7",""}, so the loop stops at the
        ' empty third element.
        Dim a1() As String = sd.Split("；")
        Dim con1 As New OleDbConnection("provider=microsoft.ace.oledb.12.0;data source=" & Application.StartupPath & "\image\主题库\专业数据.accdb")
        con1.Open()
        '加入参数列表
        For p2 = 0 To a1.Length - 1
            ' Exit For ends the loop at the first empty entry, so anything after a doubled
            ' separator is never read.
            If a1(p2) = "" Then Exit For
            Dim t1() As String = {}
            t1 = a1(p2).Split("=")
            ' Padding to two elements keeps t1(1) addressable when an entry has no "="; the value
            ' is then Nothing and shows as an empty cell.
            ReDim Preserve t1(1)
            Dim savetext As String = "select 标题,简称,地形分类,序号 From travenodetype where 序号=?"
            Dim myCmd4 As New OleDbCommand(savetext, con1)
            myCmd4.Parameters.AddWithValue("?", t1(0))
            Dim myReader4 As OleDbDataReader = myCmd4.ExecuteReader()
            '参数拆分为名称标准代号
            Do While myReader4.Read()
                DataGridViewX1.Rows.Add(DataGridViewX1.Rows.Count + 1, t1(0), t1(1), "标准号", myReader4("标题"), myReader4("简称"), myReader4("地形分类"), myReader4("序号"))
            Loop
            myReader4.Close()
            myCmd4.Dispose()
        Next

        '附着节点
        Dim zl As String = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(13).Value & ""
        'zl参数拆分
        Dim p3, p4 As Integer
        p3 = Len(zl)
        Dim a4() As String = zl.Split("；")
        For p4 = 0 To a4.Length - 1
            If a4(p4) & "" = "" Then Exit For
            Dim t2() As String = {}
            t2 = a4(p4).Split("=")
            ReDim Preserve t2(1)
            ' The key part may hold up to five slash-separated fields; padding to five lets t3(1)
            ' to t3(4) be read even when fewer are given.
            Dim t3() As String = t2(0).Split("/")
            If t3.Length < 5 Then ReDim Preserve t3(4)
            Dim savetext4 As String = "SELECT 标题,地形分类,子类,简称,数字化格式,序号 From traveltype where 子类=?"
            Dim myCmd2 As New OleDbCommand(savetext4, con1)
            ' The whole key, slashes included, is compared with 子类, not just its first field.
            myCmd2.Parameters.AddWithValue("?", t2(0))
            Dim myReader2 As OleDbDataReader = myCmd2.ExecuteReader()
            ' The row is added before the query, so entries without a database match still appear
            ' with blank lookup columns.
            DataGridViewX7.Rows.Add(DataGridViewX7.Rows.Count + 1, t3(0), t2(1), "", t3(1), t3(2), t3(3), t3(4), "", "", "", "", "")
            Do While myReader2.Read()
                ' Rows(p4) is the row added just above only because the grid was cleared and each
                ' earlier entry added exactly one row; if several records match, the last one read
                ' wins.
                DataGridViewX7.Rows(p4).Cells(3).Value = myReader2("标题")
                DataGridViewX7.Rows(p4).Cells(8).Value = myReader2("地形分类")
                DataGridViewX7.Rows(p4).Cells(9).Value = myReader2("子类")
                DataGridViewX7.Rows(p4).Cells(10).Value = myReader2("简称")
                DataGridViewX7.Rows(p4).Cells(11).Value = myReader2("数字化格式")
                DataGridViewX7.Rows(p4).Cells(12).Value = myReader2("序号")
            Loop
            myReader2.Close()
            myCmd2.Dispose()
        Next

        '附属设施
        Dim fs As String = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(14).Value & ""
        'fs参数拆分
        Dim p7, p8 As Integer
        p7 = Len(fs)
        Dim a8() As String = fs.Split("；")
        For p8 = 0 To a8.Length - 1
            If a8(p8) & "" = "" Then Exit For
            Dim t4() As String = {}
            t4 = a8(p8).Split("=")
            ReDim Preserve t4(1)
            Dim t5() As String = t4(0).Split("/")
            If t5.Length < 5 Then ReDim Preserve t5(4)
            Dim savetext5 As String = "SELECT 标题,地形分类,子类,简称,数字化格式,序号 From traveltype where 子类=?"
            Dim myCmd3 As New OleDbCommand(savetext5, con1)
            myCmd3.Parameters.AddWithValue("?", t4(0))
            Dim myReader3 As OleDbDataReader = myCmd3.ExecuteReader()
            ' Same layout as the node list above, but from cell 14 into DataGridViewX8, with
            ' Rows(p8) relying on the same one-row-per-entry count.
            DataGridViewX8.Rows.Add(DataGridViewX8.Rows.Count + 1, t5(0), t4(1), "", t5(1), t5(2), t5(3), t5(4), "", "", "", "", "")
            Do While myReader3.Read()
                DataGridViewX8.Rows(p8).Cells(3).Value = myReader3("标题")
                DataGridViewX8.Rows(p8).Cells(8).Value = myReader3("地形分类")
                DataGridViewX8.Rows(p8).Cells(9).Value = myReader3("子类")
                DataGridViewX8.Rows(p8).Cells(10).Value = myReader3("简称")
                DataGridViewX8.Rows(p8).Cells(11).Value = myReader3("数字化格式")
                DataGridViewX8.Rows(p8).Cells(12).Value = myReader3("序号")
            Loop
            myReader3.Close()
            myCmd3.Dispose()
        Next

        '关联主题
        Dim gl As String = Form1.DataGridViewX3.Rows(Form1.DataGridViewX3.CurrentCell.RowIndex).Cells(15).Value & ""
        'gl参数拆分
        Dim p5, p6 As Integer
        p5 = Len(gl)
        ' Cell 15 keys are matched against 序号 rather than 子类, and, as in the first list, unmatched
        ' keys add no row.
        Dim a6() As String = gl.Split("；")
        For p6 = 0 To a6.Length - 1
            If a6(p6) & "" = "" Then Exit For
            Dim t6() As String = {}
            t6 = a6(p6).Split("=")
            ReDim Preserve t6(1)
            Dim savetext6 As String = "SELECT 标题,序号,地形分类,子类,简称 From traveltype where 序号=?"
            Dim myCmd5 As New OleDbCommand(savetext6, con1)
            myCmd5.Parameters.AddWithValue("?", t6(0))
            Dim myReader5 As OleDbDataReader = myCmd5.ExecuteReader()
            Do While myReader5.Read()
                DataGridViewX6.Rows.Add(DataGridViewX6.Rows.Count + 1, t6(0), t6(1), myReader5("标题"), myReader5("序号"), myReader5("地形分类"), myReader5("子类"), myReader5("简称"))
            Loop
            myReader5.Close()
            myCmd5.Dispose()
        Next
        con1.Close()
        con1.Dispose()
        ' The typed dataset is filled only after the first connection is closed; the lookups below
        ' use a separate connection.
        Me.DetreeTableAdapter.Fill(Me.DjeskDataSet.detree)
        Dim con2 As New OleDbConnection("provider=microsoft.ace.oledb.12.0;data source=" & Application.StartupPath & "\image\主题库\专业数据.accdb")
        con2.Open()
        Dim sd1 As String = "SELECT [专业范围]  From Detree Where 标题=? "
        Dim myCmd As New OleDbCommand(sd1, con2)
        ' TextBox2 holds cell 1 of the selected row, so the range comes from the Detree record
        ' with that title.
        myCmd.Parameters.AddWithValue("?", TextBox2.Text)
        Dim myReader As OleDbDataReader = myCmd.ExecuteReader()
        Do While myReader.Read()
            ' When several records match, the last one read sets the text; when none match,
            ' ComboBox1 keeps whatever it showed before.
            ComboBox1.Text = myReader("专业范围") & ""
        Loop
        myReader.Close()
        myCmd.Dispose()
        ' Each tree load has its own empty Catch, so a failing table leaves only that tree partial
        ' and unexpanded while the later trees still load.
        Try
            Dim ly As String = "select * from seraeerly order by id Asc "
            Dim dc As New OleDbCommand(ly, con2)
            Dim dm As OleDbDataReader = dc.ExecuteReader()
            Do While dm.Read()
                ' Column 0 becomes the node key and column 1 the text; rows with an empty column 1
                ' are skipped, and 5 and 6 are the normal and selected image indexes.
                If dm(1) & "" <> "" Then TreeView1.Nodes(0).Nodes.Add(dm(0) & "", dm(1) & "", 5, 6)
            Loop
            TreeView1.ExpandAll()
            dm.Close()
            dc.Dispose()
        Catch ex As Exception
        End Try

        Try
            Dim ly2 As String = "select * from detailer order by id asc "
            Dim dc2 As New OleDbCommand(ly2, con2)
            Dim dm2 As OleDbDataReader = dc2.ExecuteReader()
            Do While dm2.Read()
                ' The node text joins column 1 with columns 8 to 11 without separators, and
                ' appending "" after each value turns a null field into an empty string.
                If dm2(1) & "" <> "" Then TreeView2.Nodes(0).Nodes.Add(dm2(0) & "", dm2(1) & "" & dm2(8) & "" & dm2(9) & "" & dm2(10) & "" & dm2(11) & "", 5, 6)
            Loop
            TreeView2.ExpandAll()
            dm2.Close()
            dc2.Dispose()
        Catch ex As Exception
        End Try

        Try
            Dim ly2 As String = "select * from travelynode order by id Asc "
            Dim dc2 As New OleDbCommand(ly2, con2)
            Dim dm2 As OleDbDataReader = dc2.ExecuteReader()
            Do While dm2.Read()
                ' Same layout as TreeView2, but read from travelynode.
                If dm2(1) & "" <> "" Then TreeView3.Nodes(0).Nodes.Add(dm2(0) & "", dm2(1) & dm2(8) & dm2(9) & dm2(10) & dm2(11) & "", 5, 6)
            Loop
            TreeView3.ExpandAll()
            dm2.Close()
            dc2.Dispose()
        Catch ex As Exception
        End Try

        Try
            Dim ly2 As String = "select * from relatedtraver order by id Asc "
            Dim dc2 As New OleDbCommand(ly2, con2)
            Dim dm2 As OleDbDataReader = dc2.ExecuteReader()
            Do While dm2.Read()
                If dm2(1) & "" <> "" Then TreeView4.Nodes(0).Nodes.Add(dm2(0) & "", dm2(1) & "", 5, 6)
            Loop
            TreeView4.ExpandAll()
            dm2.Close()
            dc2.Dispose()
        Catch ex As Exception
        End Try
        ' Both connections are opened in this method and closed here, so no connection stays open
        ' after the form has loaded.
        con2.Close()
        con2.Dispose()
    End Sub
End Class
