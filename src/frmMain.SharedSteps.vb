Imports System.IO
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports Microsoft.Reporting.WinForms

''' <summary>
''' The frmMain members that the other pieces call: the undo snapshot, saving the project and the
''' report data, the recent-files list, and the steps that the tab-specific buttons run.
''' </summary>
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>When True, a formula line added from the component sheet keeps its labelled formula (frmMain.FormulaLines.vb).</summary>
    Public goujianshifou As Boolean
    ''' <summary>The undo snapshot: a copy of the project table as it stood after the last edit.</summary>
    Public chexiao_biao As DataTable

    '撤销保存：每次编辑后留下项目表的副本
    Public Sub chexiao_baocun()
        chexiao_biao = If(biao Is Nothing, Nothing, biao.Copy())
    End Sub

    '保存工程：项目表写入工程文件（LabelItem6）的 gclys 表
    Public Sub SaveRecords()
        DataGridViewX2.EndEdit()
        Dim cn As New OleDbConnection(ProjectConnectionString(LabelItem6.Text))
        cn.Open()
        Try
            WriteProjectRows(cn)
        Finally
            cn.Close()
        End Try
    End Sub

    '提取报表数据：项目表写入报表数据源，即 gclys 表适配器的数据库
    Private Sub ExtractReportRows()
        Dim cn As OleDbConnection = GclysTableAdapter.Connection
        cn.Open()
        Try
            WriteProjectRows(cn)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>The connection string of a project file: ACE for .accdb, Jet otherwise.</summary>
    Private Function ProjectConnectionString(ByVal file As String) As String
        If LCase(Path.GetExtension(file)) = ".accdb" Then Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & file
        Return strC & file
    End Function

    ''' <summary>Replaces the gclys rows of the database on cn by the rows of the project table, in grid order.</summary>
    Private Sub WriteProjectRows(ByVal cn As OleDbConnection)
        Dim names As New List(Of String)
        Dim marks As New List(Of String)
        For Each c As DataColumn In biao.Columns
            names.Add("[" & c.ColumnName & "]")
            marks.Add("?")
        Next
        Dim cmd As New OleDbCommand("DELETE FROM gclys", cn)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "INSERT INTO gclys (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", marks) & ")"
        For Each r As DataRow In biao.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            cmd.Parameters.Clear()
            For Each v As Object In r.ItemArray
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
        Next
        cmd.Dispose()
    End Sub

    '上一个/下一个文件：工程文件所在文件夹里同类文件中的第 wenjianming 个，读入项目表
    Private Sub dataGridFill()
        Dim files() As String = Directory.GetFiles(Path.GetDirectoryName(LabelItem6.Text), "*" & Path.GetExtension(LabelItem6.Text))
        Array.Sort(files)
        wenjianshu = files.Length
        LabelItem6.Text = files(wenjianming - 1)
        TextBox20.Text = Path.GetFileNameWithoutExtension(LabelItem6.Text)
        Dim t As New aisbdDataSet.gclysDataTable
        Dim da As New OleDbDataAdapter("select * from gclys", ProjectConnectionString(LabelItem6.Text))
        da.Fill(t)
        da.Dispose()
        biao = t
        DataGridViewX2.DataSource = biao
    End Sub

    '写入最近文件列表
    Private Sub mru_xieru()
        Dim mru As New System.Collections.Specialized.StringCollection
        mru.AddRange(New String() {ButtonItem152.Text, ButtonItem153.Text, ButtonItem154.Text, ButtonItem155.Text, ButtonItem19.Text, ButtonItem50.Text})
        My.Settings.mru = mru
        My.Settings.Save()
    End Sub

    '读出最近文件列表
    Private Sub mru_duqu(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If My.Settings.mru Is Nothing Then Exit Sub
        Dim slots() As ButtonItem = {ButtonItem152, ButtonItem153, ButtonItem154, ButtonItem155, ButtonItem19, ButtonItem50}
        For i = 0 To Math.Min(slots.Length, My.Settings.mru.Count) - 1
            slots(i).Text = My.Settings.mru(i)
        Next
    End Sub

    '停泊所有智能窗：三个侧窗展开，对应的复选框勾上
    Private Sub tingbosuoyouzhinengchuang()
        ExpandableSplitter1.Expanded = True
        ExpandableSplitter2.Expanded = True
        ExpandableSplitter6.Expanded = True
        CheckBoxItem1.Checked = True
        CheckBoxItem2.Checked = True
        CheckBoxItem3.Checked = True
    End Sub

    '报表：生成报表数据，转到报表页
    Private Sub tsbReport()
        GenerateReport()
        TabControl1.SelectedTab = TabItem3
    End Sub

    '填报表：转到报表页，项目表的行交给报表（工程料汇总）
    Private Sub filerptQ1()
        TabControl1.SelectedTab = TabItem3
        ReportViewer58.Reset()
        ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.工程料汇总.rdlc"
        ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsGCLHZ", biao))
        ReportViewer58.RefreshReport()
    End Sub

    '全选复制表：整张项目表放进单元格复制缓冲
    Private Sub quanxuanfuzhi_biao()
        DataGridViewX2.SelectAll()
        fzhang = DataGridViewX2.Rows.Count
        _rangeColumnCount = DataGridViewX2.Columns.Count
        ReDim fuzhi_shuzu_dangyuange(fzhang - 1, _rangeColumnCount - 1)
        For i = 0 To fzhang - 1
            For j = 0 To _rangeColumnCount - 1
                fuzhi_shuzu_dangyuange(i, j) = DataGridViewX2.Rows(i).Cells(j).Value & ""
            Next
        Next
    End Sub

    '空项检查：第 0 至 7 列有空单元格的行标红，并列出行号
    Private Sub kd_kong_jc()
        Dim kong As String = ""
        For Each row As DataGridViewRow In DataGridViewX2.Rows
            For j = 0 To 7
                If row.Cells(j).Value & "" = "" Then
                    row.Cells(j).Style.BackColor = Color.LightCoral
                    kong &= "-第" & (row.Index + 1) & "行"
                    Exit For
                End If
            Next
        Next
        If kong = "" Then
            ShowAlert("检查完毕，没有空项", Color.Lime)
        Else
            ShowAlert("有空项的行：" & kong, Color.PaleVioletRed)
        End If
    End Sub

    '编辑计量：在当前行的计算式单元格开始编辑
    Private Sub bianjijiliang()
        If DataGridViewX2.CurrentCell Is Nothing Then Exit Sub
        DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(4)
        DataGridViewX2.BeginEdit(True)
    End Sub

    '未选择整行时的提示
    Private Sub PromptSelectRows()
        ShowAlert("请先选择整行！", Color.PaleVioletRed)
    End Sub

    '明细行上移：单据编辑表的当前行与上一行对换
    Private Sub MoveDetailRowUp()
        Dim grid As DataGridView = Form单据编辑.DataGridView1
        If grid.CurrentCell Is Nothing OrElse grid.CurrentCell.RowIndex = 0 Then Exit Sub
        Dim r As Integer = grid.CurrentCell.RowIndex
        For i = 0 To grid.Columns.Count - 1
            Dim v As Object = grid.Rows(r).Cells(i).Value
            grid.Rows(r).Cells(i).Value = grid.Rows(r - 1).Cells(i).Value
            grid.Rows(r - 1).Cells(i).Value = v
        Next
        grid.CurrentCell = grid.Rows(r - 1).Cells(grid.CurrentCell.ColumnIndex)
    End Sub

    '刷新参数文件列表（檔案儲存）
    Private Sub Buttonitem17click()
        DataGridViewX18.Rows.Clear()
        DataGridViewX16.Rows.Clear()
        For Each foundFile As String In Directory.GetFiles(Path.Combine(Application.StartupPath, "檔案儲存"), "*.mdb", SearchOption.AllDirectories)
            DataGridViewX18.Rows.Add(False, Path.GetFileNameWithoutExtension(foundFile))
        Next
    End Sub

    '删除：人事表（DataGridViewX20）删去选中的行
    Private Sub shanchu()
        For Each row As DataGridViewRow In DataGridViewX20.SelectedRows
            If Not row.IsNewRow Then DataGridViewX20.Rows.Remove(row)
        Next
    End Sub

    '删除选中单元格所在的行
    Private Sub pidi()
        Dim keys As New List(Of Object)
        For Each cell As DataGridViewCell In DataGridViewX2.SelectedCells
            Dim key As Object = DataGridViewX2.Rows(cell.RowIndex).Cells(12).Value
            If Not keys.Contains(key) Then keys.Add(key)
        Next
        For Each key As Object In keys
            biao.FindRow(key).Delete()
        Next
        NumberGridRows()
    End Sub

    '资产处置：db2.mdb 的资产处置记录列入 DataGridViewX20
    Private Sub LoadReportRows()
        DataGridViewX20.Rows.Clear()
        Dim cn As New OleDbConnection(strC & Application.StartupPath & "\db2.mdb")
        cn.Open()
        Dim cmd As New OleDbCommand("select 月份, 加盟商, 当前姓名 from 资产处置 order by 月份", cn)
        Dim rd As OleDbDataReader = cmd.ExecuteReader()
        Dim n As Integer = 0
        While rd.Read()
            n += 1
            DataGridViewX20.Rows.Add("", n, rd(0), rd(1), rd(2))
        End While
        rd.Close()
        cmd.Dispose()
        cn.Close()
    End Sub

    '模型列表里没有选中项时的提示
    Private Sub Folderselection()
        TaskDialog.Show("Model selection failed.", eTaskDialogIcon.Warning, "Model not selected", "Choose a model in the list first.", eTaskDialogButton.Ok, eTaskDialogBackgroundColor.Blue)
    End Sub

    ''' <summary>An alert with the given text and colour in the bottom-right corner of the working area.</summary>
    Private Sub ShowAlert(ByVal text As String, ByVal color As Color)
        Dim popup As New AlertPopup
        popup.labelX2.Text = text
        popup.BackColor2 = color
        Dim rect As Rectangle = Screen.GetWorkingArea(Me)
        popup.Location = New Point(rect.Right - popup.Width, rect.Bottom - popup.Height)
        popup.Show()
    End Sub

End Class
