' Handles the ribbon buttons of the main form. They clear and rebuild the project report, switch
' ribbon tabs, and host AutoCAD windows and child forms inside panels. Other buttons edit grid
' rows, list the project databases under the user folder, open generated documents, and write an
' amount in Chinese uppercase currency. LabelItem6.Text holds the path of the current project
' file, which is used both as a copy target and as an OLE DB data source. The DataSourceReady and
' ChangePending flags make sure that loading and recalculating run once and are not repeated.
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports System.Collections.ObjectModel
Imports DevComponents.DotNetBar
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports DevComponents.AdvTree
Imports System.Runtime.InteropServices
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common

Partial Public Class frmMain
    Inherits Office2007RibbonForm

#Region "压密隔离墙面板详情"
    Private Sub CheckAndLoadReports(sender As System.Object, e As System.EventArgs) Handles ButtonItem9.Click
        ' Any answer other than Yes leaves before anything changes. The numeric casts pick the
        ' dialog's icon, buttons and colour.
        If TaskDialog.Show("清空后将不可恢复，是否确定要清空工程详情信息？", CType(7, eTaskDialogIcon), "提示", "", CType(6, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor)) <> eTaskDialogResult.Yes Then Exit Sub
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem4
        DataGridViewX2.CurrentCell = Nothing
        ' Appending "" turns a Nothing label text into an empty string, so a missing path fails
        ' this test. A new project that has a path gets the template copied over its file.
        ' Otherwise the data is only reloaded, and only if it has not been loaded yet. If neither
        ' case applies, the click does nothing after confirmation.
        If LabelItem7.Text = "新工程" And LabelItem6.Text & "" <> "" Then
            Frmwait.Show()
            Frmwait.Refresh()
            Frmwait.PictureBox1.Refresh()
            Try
                ExtractReportRows()
                ' The True argument lets the template overwrite the existing project file at that
                ' path.
                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\应用软件\surface.rpt", LabelItem6.Text, True)
                ' The flag is set only after the copy succeeds, so a failed copy skips the reload
                ' and jumps straight to the Catch.
                DataSourceReady = True

                ReloadReportData()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Frmwait.Close()
            End Try
            ' This runs even when the Try block failed, and it needs the tree to have a first node
            ' with at least one child.
            TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(0)
            ' Reset drops the previous data sources, so the two Adds below do not pile up on
            ' repeated clicks. The names DataSet1 and DataSet2 must match the datasets declared in
            ' the embedded report.
            Me.ReportViewer58.Reset()
            Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", AisbdDataSet.gcxx))
            Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.surface_Report.rdlc"
            Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet2", AisbdDataSet.gsxx))
            Me.ReportViewer58.ZoomPercent = 100
            Me.ReportViewer58.ZoomMode = ZoomMode.Percent
            Me.ReportViewer58.RefreshReport()
            Me.TreeView4.Nodes(0).ExpandAll()
        ElseIf DataSourceReady = False Then
            Frmwait.Show()
            Frmwait.Refresh()
            Frmwait.PictureBox1.Refresh()
            DataSourceReady = True

            ReloadReportData()
            Frmwait.Close()
            Me.ReportViewer58.Reset()
            Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", AisbdDataSet.gcxx))
            Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.surface_Report.rdlc"
            Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet2", AisbdDataSet.gsxx))
            Me.ReportViewer58.ZoomPercent = 100
            Me.ReportViewer58.ZoomMode = ZoomMode.Percent
            Me.ReportViewer58.RefreshReport()
            TreeView4.Nodes(0).ExpandAll()
        End If

    End Sub

    Private Sub OnPlaceholderClick1(sender As System.Object, e As System.EventArgs) Handles ButtonItem64.Click

    End Sub
    Private Sub SelectRibbonTab9(sender As System.Object, e As System.EventArgs) Handles ButtonItem14.Click
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem9
    End Sub

    Private Sub OnPlaceholderClick2(sender As System.Object, e As System.EventArgs) Handles ButtonItem65.Click

    End Sub

    Private Sub SelectRibbonTab6(sender As System.Object, e As System.EventArgs) Handles ButtonItem13.Click
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem6
    End Sub

    Private Sub EmbedAutoCadPanel13(sender As System.Object, e As System.EventArgs) Handles ButtonItem69.Click

        ' An empty server name creates the AutoCAD object on the local machine. SetParent then
        ' moves AutoCAD's main window inside the panel. Both embedding handlers store into the
        ' same _acadApplication field, so it refers to whichever instance was created last.
        _acadApplication = CreateObject("AutoCAD.Application", "")
        SetParent(New IntPtr(_acadApplication.HWND), NavigationPanePanel13.Handle)
        _acadApplication.Visible = False
        _acadApplication.WindowState = AcWindowState.acMax

    End Sub

    Private Sub EmbedAutoCadPanel11(sender As System.Object, e As System.EventArgs) Handles ButtonItem68.Click

        ' Same steps as the Panel13 handler, but the AutoCAD window is hosted in
        ' NavigationPanePanel11.
        _acadApplication = CreateObject("AutoCAD.Application", "")
        SetParent(New IntPtr(_acadApplication.HWND), NavigationPanePanel11.Handle)
        _acadApplication.Visible = False
        _acadApplication.WindowState = AcWindowState.acMax

    End Sub
    Private Sub ShowModalForm(sender As System.Object, e As System.EventArgs) Handles ButtonItem12.Click

        Form2.ShowDialog()

    End Sub

    Private Sub FillColumnTwoValues(sender As System.Object, e As System.EventArgs) Handles ButtonItem39.Click
        ' An error on any row is skipped and the loop moves on, so the fill never stops part way
        ' with an exception.
        On Error Resume Next

        ' Every row counted here, including any blank row at the end, gets the fixed text in
        ' column index 2.
        Dim i As Integer = Me.DataGridViewX5.Rows.Count
        Dim j As Integer = 0
        Do While j <= i - 1
            Me.DataGridViewX5.Rows(j).Cells(2).Value = "示例单位"
            j += 1
        Loop

    End Sub


    Private Sub ResetInputPanel(sender As System.Object, e As System.EventArgs) Handles ButtonItem40.Click
        Me.DataGridViewX5.Rows.Clear()
        Me.DataGridViewX4.Rows.Clear()

        Me.PictureBox2.Image = Nothing
        ' "图号" is the label's empty state; RemoveCurrentRow does nothing while the label shows it.
        Me.Label7.Text = "图号"
        Me.NumericUpDown6.Value = 1
    End Sub

    Private Sub ReloadEntries(sender As System.Object, e As System.EventArgs) Handles ButtonItem37.Click
        ExportCheckedRows()
    End Sub
    Private Sub RemoveCurrentRow(sender As System.Object, e As System.EventArgs) Handles ButtonItem38.Click
        If Me.Label7.Text = "图号" Then

        Else
            Try
                ' If no cell is current, this throws, and the empty Catch turns the click into a
                ' no-op.
                Me.DataGridViewX2.Rows.RemoveAt(Me.DataGridViewX2.CurrentCell.RowIndex)
                ' The current cell moves to the row above the removed one, or stays on the new
                ' first row when the removed row was first.
                Me.DataGridViewX2.CurrentCell = Me.DataGridViewX2.Rows(Math.Max(Me.DataGridViewX2.CurrentCell.RowIndex - 1, 0)).Cells(Me.DataGridViewX2.CurrentCell.ColumnIndex)
                ' The row list is re-exported after each removal so it follows the new contents of
                ' the grid.
                ExportCheckedRows()
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub OnPlaceholderClick3(sender As System.Object, e As System.EventArgs) Handles ButtonItem66.Click

    End Sub
    ''' <summary>
    ''' Writes the amount as Chinese uppercase currency. Example: 12 becomes "1200" and then
    ''' 壹拾贰元零角零分. The zero replacements and trimming reduce that to 壹拾贰元, and because no 零 is left,
    ''' 元 becomes 元整.
    ''' </summary>
    Public Function daxie(ByVal strPrice As Double) As String
        Dim iDie As String, RestVal As String

        Dim strDigit As String = "零壹贰叁肆伍陆柒捌玖", M As String = "分角元拾佰仟万拾佰仟亿拾佰仟"

        Dim i As Integer
        iDie = String.Empty
        RestVal = String.Empty
        Dim LongPrice As String = String.Empty
        ' The sign is dropped, so a negative amount gives the same text as its absolute value.
        strPrice = Math.Abs(strPrice)
        '作四舍五入

        '将strPrice小写金额数值的小数与整数分开

        LongPrice = strPrice.ToString("f2").Replace(".", "")

        '转换大写金额

        If LongPrice.Length <= M.Length Then

            For i = 0 To LongPrice.Length - 1

                ' Convert.ToInt32 on a Char gives its code point, and subtracting Asc("0") turns
                ' that into the digit used to index strDigit. Units are taken from the end of M,
                ' so the last digit always gets 分 and the third from last gets 元. M has 14 units,
                ' so at most 12 integer digits fit.
                RestVal = RestVal & strDigit(Convert.ToInt32(LongPrice(i)) - Asc("0")) & M(LongPrice.Length - i - 1).ToString

            Next

        Else

            ' This text still goes through the replacements below, and none of them change it.
            RestVal = "数量过大"

        End If

        RestVal = RestVal.Replace("零拾", "零") '将零拾变成零

        RestVal = RestVal.Replace("零佰", "零") '将零佰变成零

        RestVal = RestVal.Replace("零仟", "零") '将零仟变成零

        RestVal = RestVal.Replace("零角", "零") '将零角变成零

        RestVal = RestVal.Replace("零分", "零") '将零分变成零

        RestVal = RestVal.TrimEnd("零".ToCharArray()) '去掉 "零"

        ' Copies every character except the last, skipping any 零 that is followed by another 零.
        ' This collapses runs of zeros into a single 零.
        For i = 0 To RestVal.Length - 2

            If RestVal.Substring(i, 1).Trim() = "零" And RestVal.Substring(i + 1, 1).Trim() = "零" Then

            Else

                iDie = iDie & RestVal.Substring(i, 1).Trim()

            End If

        Next

        iDie = iDie.Trim().TrimEnd("零".ToCharArray()) '去掉 "零"

        ' The last character is added back here because the loop above stops one character short
        ' of the end.
        iDie = iDie & RestVal.Substring(RestVal.Length - 1, 1)

        RestVal = iDie.Trim()

        If RestVal.Contains("零") Then

            RestVal = RestVal.Replace("零", "")

            RestVal = RestVal.Replace("元", "元零")

        Else

            RestVal = RestVal.Replace("元", "元整")

        End If

        ' 亿万 means the whole 万 group was zero, so it becomes 亿零. Otherwise a 零 is inserted between
        ' 亿 and a following 仟.
        If RestVal.Contains("亿万") Then

            RestVal = RestVal.Replace("亿万", "亿零")

        Else

            RestVal = RestVal.Replace("亿仟", "亿零仟")

        End If

        If RestVal.EndsWith("元") Then RestVal = RestVal & "整"

        Return RestVal

    End Function

    Private Sub LoadFilesIntoGrid(sender As System.Object, e As System.EventArgs) Handles ButtonItem80.Click
        DataGridViewX2.CurrentCell = Nothing
        ' Pending edits are recalculated once before the list is shown, and the flag is cleared so
        ' later clicks skip this.
        If ChangePending = True Then
            ChangePending = False
            RecalculateTotals()
        End If
        ' The file list is filled only once; while the grid has rows, the click does nothing more.
        If Me.DataGridViewX18.Rows.Count <> 0 Then Exit Sub
        Dim flag As Boolean = My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\用户文件")
        If Not flag Then
            Dim sl1 As New AlertPopup
            sl1.labelX2.Text = "用户文件夹不存在"
            sl1.BackColor2 = Color.PaleVioletRed
            Dim desk As Rectangle = Screen.GetWorkingArea(Me)
            ' The popup is placed in the bottom-right corner of the working area of the screen
            ' that shows this form.
            sl1.Location = New Point(desk.Right - sl1.Width, desk.Bottom - sl1.Height)
            sl1.Show()

        Else

            ' The search covers every subfolder. Names are shown without path or extension, so
            ' files with the same name in different folders appear as separate rows that look
            ' identical.
            Dim fileBig As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Application.StartupPath + "\用户文件", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.mdb")

            For Each file As String In fileBig
                file = Path.GetFileNameWithoutExtension(file)
                DataGridViewX18.Rows.Add(New Object() {False, file})
            Next
        End If


    End Sub
    ''' <summary>
    ''' Each panel gets its form only while it is empty, so repeated calls never stack a second
    ''' copy. TopLevel must be False before a Form can be added as a child control.
    ''' </summary>
    Private Sub EmbedChildForms()

        If Panel1.Controls.Count = 0 Then
            Dim fm1 As New Form33
            fm1.TopLevel = False
            Me.Panel1.Controls.Add(fm1)
            fm1.Show()
            fm1.BringToFront()
        End If
        If Panel2.Controls.Count = 0 Then
            Dim fm2 As New Form轴线注释
            fm2.TopLevel = False
            Me.Panel2.Controls.Add(fm2)
            fm2.Show()
            fm2.BringToFront()
        End If
        If Panel4.Controls.Count = 0 Then
            Dim fm4 As New Formzidingyi
            ' Panel4 hosts the form's default instance rather than fm4, so other code that refers
            ' to Formzidingyi sees the embedded form with row insert and delete disabled.
            Formzidingyi.TopLevel = False
            Formzidingyi.插入一行ToolStripMenuItem.Enabled = False
            Formzidingyi.删除一行ToolStripMenuItem.Enabled = False
            Me.Panel4.Controls.Add(Formzidingyi)
            Formzidingyi.Show()
            Formzidingyi.BringToFront()
        End If

        If Panel8.Controls.Count = 0 Then
            Dim fm8 As New Form变量2
            fm8.TopLevel = False
            Me.Panel8.Controls.Add(fm8)
            fm8.Show()
            fm8.BringToFront()
        End If
        If Panel9.Controls.Count = 0 Then
            Dim fm9 As New Form4公式
            fm9.TopLevel = False
            Me.Panel9.Controls.Add(fm9)
            fm9.Show()
            fm9.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Same panel hosting as EmbedChildForms, except that Panel8's form gets a fixed size and its
    ''' grid is filled from the project database.
    ''' </summary>
    Private Sub EmbedFormsAndLoadRows()
        If Panel9.Controls.Count = 0 Then
            Dim fm9 As New Form4公式
            fm9.TopLevel = False
            Me.Panel9.Controls.Add(fm9)
            fm9.Show()
            fm9.BringToFront()
        End If
        If Panel1.Controls.Count = 0 Then
            Dim fm1 As New Form33
            fm1.TopLevel = False
            Me.Panel1.Controls.Add(fm1)
            fm1.Show()
            fm1.BringToFront()
        End If
        If Panel2.Controls.Count = 0 Then
            Dim fm2 As New Form轴线注释
            fm2.TopLevel = False
            Me.Panel2.Controls.Add(fm2)
            fm2.Show()
            fm2.BringToFront()
        End If
        If Panel4.Controls.Count = 0 Then
            Dim fm4 As New Formzidingyi
            Formzidingyi.TopLevel = False
            Formzidingyi.插入一行ToolStripMenuItem.Enabled = False
            Formzidingyi.删除一行ToolStripMenuItem.Enabled = False
            Me.Panel4.Controls.Add(Formzidingyi)
            Formzidingyi.Show()
            Formzidingyi.BringToFront()
        End If

        If Panel8.Controls.Count = 0 Then
            Dim fm8 As New Form变量2
            fm8.TopLevel = False
            fm8.Size = New Size(800, 165)
            Me.Panel8.Controls.Add(fm8)
            fm8.Show()
            fm8.BringToFront()

            Dim conn As OleDbConnection
            ' The database is the project file named in LabelItem6.Text, opened through the ACE
            ' OLE DB provider.
            conn = New OleDbConnection("Provider=Microsoft.Ace.OLEDB.12.0;Persist Security Info=False;Data Source=" & Me.LabelItem6.Text & ";Jet OLEDB:Database Password=<database-password>;")
            conn.Open()
            Dim SqlTBCManage As String
            SqlTBCManage = "select * from 变量2"
            Dim TBCmd As OleDbCommand
            TBCmd = New OleDbCommand(SqlTBCManage, conn)
            Dim TBCDa As OleDbDataReader
            TBCDa = TBCmd.ExecuteReader()
            Dim aa As Integer = 0
            Do While TBCDa.Read()
                ' Only the first five columns of each 变量2 row are copied. This happens only when
                ' Panel8 was empty, so the rows are never loaded twice.
                fm8.DataGridViewX1.Rows.Add(TBCDa(0), TBCDa(1), TBCDa(2), TBCDa(3), TBCDa(4))
                aa += 1
            Loop
            TBCDa.Close()
            TBCmd.Dispose()
            conn.Close()
            conn.Dispose()

        End If
    End Sub


    ''' <summary>
    ''' The splitter simply follows the check box: checked expands it and unchecked collapses it.
    ''' </summary>
    Private Sub SyncSplitter2WithCheckBox(sender As System.Object, e As CheckBoxChangeEventArgs) Handles CheckBoxItem1.CheckedChanged
        If CheckBoxItem1.Checked = True Then
            Me.ExpandableSplitter2.Expanded = True
        Else
            Me.ExpandableSplitter2.Expanded = False
        End If

    End Sub

    Private Sub SyncSplitter1WithCheckBox(sender As System.Object, e As CheckBoxChangeEventArgs) Handles CheckBoxItem3.CheckedChanged
        If CheckBoxItem3.Checked = True Then
            Me.ExpandableSplitter1.Expanded = True
        Else
            Me.ExpandableSplitter1.Expanded = False
        End If
    End Sub

    Private Sub SyncSplitter6WithCheckBox(sender As System.Object, e As CheckBoxChangeEventArgs) Handles CheckBoxItem2.CheckedChanged
        If CheckBoxItem2.Checked = True Then
            Me.ExpandableSplitter6.Expanded = True
        Else
            Me.ExpandableSplitter6.Expanded = False
        End If
    End Sub

    Private Sub ConfigureFileDialog(sender As System.Object, e As System.EventArgs) Handles ButtonItem81.Click
        OpenFileDialog8.Title = "用户选择文档"
        OpenFileDialog8.InitialDirectory = Application.StartupPath & "\生成文档"
        ' Clearing FileName stops the previous choice from being preselected.
        OpenFileDialog8.FileName = ""
        OpenFileDialog8.ShowDialog()
    End Sub

    Private Sub OpenSelectedFile(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog8.FileOk
        Try
            ' The chosen file opens in the application associated with its type. Any failure to
            ' start it shows the bottom-right popup instead.
            System.Diagnostics.Process.Start(OpenFileDialog8.FileName)
        Catch ex As Exception
            Dim sl1 As New AlertPopup
            sl1.labelX2.Text = "打开文档: 此文档不存在，请检查路径，或重新执行转换操作。"
            sl1.BackColor2 = Color.PaleVioletRed
            Dim desk As Rectangle = Screen.GetWorkingArea(Me)
            sl1.Location = New Point(desk.Right - sl1.Width, desk.Bottom - sl1.Height)
            sl1.Show()
        End Try

    End Sub
#End Region
End Class
