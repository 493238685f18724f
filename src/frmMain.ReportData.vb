' Partial frmMain code that loads the report data set and moves the report navigation tree to a
' chosen report node. GenerateReport prepares the data before a report is shown. When LabelItem7
' reports a missing data source file, it runs ExtractReportRows, copies a template database to the
' path in LabelItem6 and calls ReloadReportData; otherwise it reloads only while DataSourceReady
' is False. ReloadReportData fills the tables of AisbdDataSet through four loader methods on
' separate threads, and each loader retries its whole batch up to three times. The many ribbon
' handlers select one child of a top-level TreeView4 node and switch TabControl1 to TabItem3, and
' a few of them run GenerateReport first; dgv6tiqu separately fills derived columns of
' DataGridViewX6.
Imports DevComponents.DotNetBar
Imports System.Threading
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Puts the navigation panes back to a default layout: it collapses the three tree views and
    ''' NavigationPane2, sets PanelEx15 to 30 pixels high, expands three splitters and checks three
    ''' check box items.
    ''' </summary>
    Private Sub ResetNavigationPanes(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem59.Click
        ' With Resume Next, a step that fails is skipped and the remaining steps still run, so a
        ' reset can be partial but never raises an exception to the caller.
        On Error Resume Next
        TreeView1.CollapseAll()
        TreeView4.CollapseAll()
        TreeView3.CollapseAll()
        NavigationPane2.Expanded = False
        PanelEx15.Height = 30
        ExpandableSplitter2.Expanded = True
        ExpandableSplitter1.Expanded = True
        ExpandableSplitter6.Expanded = True
        CheckBoxItem1.Checked = True
        CheckBoxItem2.Checked = True
        CheckBoxItem3.Checked = True
    End Sub

    ''' <summary>
    ''' Opens OpenFileDialog6 in the sephnte_Data folder under the program's start-up folder;
    ''' OpenSelectedFile2 handles the chosen file once the user confirms it.
    ''' </summary>
    Private Sub BrowseForFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem82.Click
        OpenFileDialog6.Title = "请选择 qdxmhz 文件"
        OpenFileDialog6.InitialDirectory = Application.StartupPath & "\sephnte_Data"
        ' Clearing FileName stops the previous selection from being offered again.
        OpenFileDialog6.FileName = ""
        ' The dialog result is ignored here because a cancelled dialog does not raise FileOk, so
        ' nothing is opened in that case.
        OpenFileDialog6.ShowDialog()
    End Sub

    Private Sub OpenSelectedFile2(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog6.FileOk
        Try
            '这里一般就是双击那个文件,让它自己运行它，通过你文件的后缀名自己去找到相关的程序来运行
            System.Diagnostics.Process.Start(OpenFileDialog6.FileName)
        Catch ex As Exception
            ' When Process.Start throws, for example because no program is associated with the
            ' file's extension, an AlertPopup with an error caption and a pale violet-red
            ' background is shown and the exception goes no further.
            Dim fff As New AlertPopup()
            fff.labelX2.Text = "错误！"
            fff.BackColor2 = System.Drawing.Color.PaleVioletRed
            ' This is the working area of the screen that holds this form, without the taskbar.
            ' Subtracting the popup's size puts it flush with the bottom-right corner: a 1920x1040
            ' area at the origin and a 300x100 popup give Location (1620, 940).
            Dim AppBounds As Rectangle = Screen.GetWorkingArea(Me)
            fff.Location = New Point(AppBounds.Right - fff.Width, AppBounds.Bottom - fff.Height)
            fff.Show()
        End Try
    End Sub
    ''' <summary>
    ''' Walks DataGridViewX6 from top to bottom and uses the number of dots in cell 0 as the row's
    ''' level: '3' has 0 dots, '3.1' has 1 and '3.1.2' has 2. Level-0 and level-1 rows only record
    ''' values, and each level-2 row receives values from the nearest level-1 row above it. Rows
    ''' with three or more dots match no Case and are left unchanged.
    ''' </summary>
    Public Sub dgv6tiqu()
        Dim s As DataGridViewRow
        ' Declared outside the loop so that a parent's values carry to every following child until
        ' the next parent overwrites them; before any parent row is seen they are Nothing.
        Dim dm1, mc1, dm2, mc2, dm3, mc3, jld, gcdl1, gcdl2 As String
        For Each s In DataGridViewX6.Rows
            ' Cell 0 must hold a value on every row, because ToString is called on it directly.
            Select Case s.Cells(0).Value.ToString.Split(".").Length - 1
                Case 0
                    ' From a level-0 row only the code in cell 2 is kept, and it is used only in
                    ' the classification test below.
                    dm1 = s.Cells(2).Value.ToString
                Case 1
                    ' A level-1 row supplies its name from cell 3, its code from cell 2, and cells
                    ' 8, 12, 14, 15, 16 and 17; these are copied into each of its children.
                    mc1 = s.Cells(3).Value
                    dm2 = s.Cells(2).Value.ToString
                    jld = s.Cells(8).Value
                    mc2 = s.Cells(12).Value
                    dm3 = s.Cells(14).Value
                    mc3 = s.Cells(15).Value
                    gcdl1 = s.Cells(16).Value
                    gcdl2 = s.Cells(17).Value
                Case 2
                    ' Child cells 22 and 24 to 29 take the parent's cells 3, 8, 12, 14, 15, 16 and
                    ' 17 in that order, and cell 23 is set by the test below.
                    s.Cells(22).Value = mc1
                    s.Cells(24).Value = jld
                    s.Cells(25).Value = mc2
                    s.Cells(26).Value = dm3
                    s.Cells(27).Value = mc3
                    s.Cells(28).Value = gcdl1
                    s.Cells(29).Value = gcdl2

                    ' A child is classed as 建筑工程 when its own code is 'A', its level-0 ancestor's
                    ' code is 'A1' or its level-1 parent's code is 'B1'; every other child gets
                    ' 市政工程. For example, under a level-0 code 'A1' every child is 建筑工程, whatever
                    ' its own code. A Nothing dm1 or dm2 compares as an empty string, so it never
                    ' matches.
                    If s.Cells(2).Value.ToString = "A" OrElse dm1 = "A1" OrElse dm2 = "B1" Then
                        s.Cells(23).Value = "建筑工程"
                    Else
                        s.Cells(23).Value = "市政工程"
                    End If


            End Select
        Next
    End Sub

    ''' <summary>
    ''' Passes every Timer1 tick on to Frmwait.jindu.
    ''' </summary>
    Private Sub ShowProgress(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Frmwait.jindu()
    End Sub


    ''' <summary>
    ''' Fills the first batch of AisbdDataSet tables from their table adapters; ReloadReportData
    ''' runs it on its own thread.
    ''' </summary>
    Private Sub LoadBaseTables()

        ' All four loaders share this retry scheme. Any error jumps to lb1, where On Error GoTo -1
        ' clears the pending error so the handler can catch the next one, and a counts the
        ' entries. The first entry sets a to 1 and the fills run, and failures raise it to 2, 3
        ' and then 4. The batch is therefore tried at most three times, and each retry starts
        ' again at the first Fill, refilling tables that had already loaded.
        On Error GoTo lb1
        Dim a As Integer
lb1:
        On Error GoTo -1
        a = a + 1
        If a > 3 Then
            ' After the third failed attempt the user sees a task dialog and the method returns
            ' without rethrowing, so ReloadReportData's Join still completes, and this batch's
            ' tables may stay partly filled.
            TaskDialog.Show("开发原型：资料导入失败！" & vbCrLf & "程序重启后尝试重新操作！", CType(18, eTaskDialogIcon), "详情", "软件将要关闭！", CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            Exit Sub
        End If
        Me.gsxxTableAdapter.Fill(Me.AisbdDataSet.gsxx)
        Me.gclysbjTableAdapter.Fill(Me.AisbdDataSet.gclysbj)
        Me.qdxmhzTableAdapter.Fill(Me.AisbdDataSet.qdxmhz)
        Me.qdxmmxTableAdapter.Fill(Me.AisbdDataSet.qdxmmx)
        Me.qdbwmxTableAdapter.Fill(Me.AisbdDataSet.qdbwmx)
        Me.qdbwhzTableAdapter.Fill(Me.AisbdDataSet.qdbwhz)
        Me.jgzcTableAdapter.Fill(Me.AisbdDataSet.jgzc)
        Me.jgrgTableAdapter.Fill(Me.AisbdDataSet.jgrg)
        Me.qfbTableAdapter.Fill(Me.AisbdDataSet.qfb)
        Me.blTableAdapter.Fill(Me.AisbdDataSet.bl)
        Me.主材明细表TableAdapter.Fill(Me.AisbdDataSet.主材明细表)
    End Sub
    ''' <summary>
    ''' Second loader batch, with the same retry rules as LoadBaseTables; no table filled here is
    ''' filled by any other batch.
    ''' </summary>
    Private Sub LoadLaborTables()
        On Error GoTo lb1
        Dim a As Integer
lb1:
        On Error GoTo -1
        a = a + 1
        ' Same three-attempt limit; the message tells the user that the data import failed and
        ' that they should try again after restarting the program.
        If a > 3 Then
            TaskDialog.Show("开发原型：资料导入失败！" & vbCrLf & "程序重启后尝试重新操作！", CType(18, eTaskDialogIcon), "详情", "软件将要关闭！", CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            Exit Sub
        End If
        Me.gcxxTableAdapter.Fill(Me.AisbdDataSet.gcxx)
        Me.jgjxTableAdapter.Fill(Me.AisbdDataSet.jgjx)
        Me.jgfcTableAdapter.Fill(Me.AisbdDataSet.jgfc)
        Me.jgzcgsbTableAdapter.Fill(Me.AisbdDataSet.jgzcgsb)
        Me.ygzcgsbTableAdapter.Fill(Me.AisbdDataSet.ygzcgsb)
        Me.jgfcgsbTableAdapter.Fill(Me.AisbdDataSet.jgfcgsb)
        Me.ygfcgsbTableAdapter.Fill(Me.AisbdDataSet.ygfcgsb)
        Me.fcjcTableAdapter.Fill(Me.AisbdDataSet.fcjc)
        Me.jxjcTableAdapter.Fill(Me.AisbdDataSet.jxjc)
        Me.zcjcTableAdapter.Fill(Me.AisbdDataSet.zcjc)
        Me.rgjcTableAdapter.Fill(Me.AisbdDataSet.rgjc)
        Me.乙供油漆工TableAdapter.Fill(Me.AisbdDataSet.乙供油漆工)
    End Sub

    ''' <summary>
    ''' Third batch: most of the 乙供 summary and detail tables, plus gclys and 人工汇总表.
    ''' </summary>
    Private Sub LoadSupplyTables()
        On Error GoTo lb1
        Dim a As Integer
lb1:
        On Error GoTo -1
        a = a + 1
        If a > 3 Then
            TaskDialog.Show("开发原型：资料导入失败！" & vbCrLf & "程序重启后尝试重新操作！", CType(18, eTaskDialogIcon), "详情", "软件将要关闭！", CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            Exit Sub
        End If

        Me.乙供机械明细表TableAdapter.Fill(Me.AisbdDataSet.乙供机械明细表)
        Me.乙供机械汇总表TableAdapter.Fill(Me.AisbdDataSet.乙供机械汇总表)
        Me.乙供人工明细表TableAdapter.Fill(Me.AisbdDataSet.乙供人工明细表)
        Me.乙供辅材汇总表TableAdapter.Fill(Me.AisbdDataSet.乙供辅材汇总表)
        Me.乙供辅材明细表TableAdapter.Fill(Me.AisbdDataSet.乙供辅材明细表)
        Me.乙供主材汇总表TableAdapter.Fill(Me.AisbdDataSet.乙供主材汇总表)
        Me.乙供主材明细表TableAdapter.Fill(Me.AisbdDataSet.乙供主材明细表)
        Me.乙供人工汇总表TableAdapter.Fill(Me.AisbdDataSet.乙供人工汇总表)
        Me.乙供人工明细表TableAdapter.Fill(Me.AisbdDataSet.乙供人工明细表)
        Me.GclysTableAdapter.Fill(Me.AisbdDataSet.gclys)
        Me.人工汇总表TableAdapter.Fill(Me.AisbdDataSet.人工汇总表)

    End Sub
    ''' <summary>
    ''' Fourth batch: the remaining 乙供 worker tables and the machine, auxiliary material, main
    ''' material, labour detail and cost analysis tables, with the same retry rules as the other
    ''' loaders.
    ''' </summary>
    Private Sub LoadWorkerTables()
        On Error GoTo lb1
        Dim a As Integer
lb1:
        On Error GoTo -1
        a = a + 1
        If a > 3 Then
            TaskDialog.Show("开发原型：资料导入失败！" & vbCrLf & "程序重启后尝试重新操作！", CType(18, eTaskDialogIcon), "详情", "软件将要关闭！", CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            Exit Sub
        End If
        Me.乙供普工TableAdapter.Fill(Me.AisbdDataSet.乙供普工)
        Me.乙供瓦工TableAdapter.Fill(Me.AisbdDataSet.乙供瓦工)
        Me.乙供其他工TableAdapter.Fill(Me.AisbdDataSet.乙供其他工)
        Me.乙供木工TableAdapter.Fill(Me.AisbdDataSet.乙供木工)
        Me.乙供电工TableAdapter.Fill(Me.AisbdDataSet.乙供电工)
        Me.机械汇总表TableAdapter.Fill(Me.AisbdDataSet.机械汇总表)
        Me.机械明细表TableAdapter.Fill(Me.AisbdDataSet.机械明细表)
        Me.辅材汇总表TableAdapter.Fill(Me.AisbdDataSet.辅材汇总表)
        Me.辅材明细表TableAdapter.Fill(Me.AisbdDataSet.辅材明细表)
        Me.主材汇总表TableAdapter.Fill(Me.AisbdDataSet.主材汇总表)
        Me.成本分析表TableAdapter.Fill(Me.AisbdDataSet.成本分析表)
        Me.人工明细表TableAdapter.Fill(Me.AisbdDataSet.人工明细表)

    End Sub
    ''' <summary>
    ''' Starts the four loaders at once on new threads and blocks the calling thread until each one
    ''' has finished or given up.
    ''' </summary>
    Public Sub ReloadReportData()
        Dim tgcx As New Thread(AddressOf LoadBaseTables)
        tgcx.Start()
        Dim bgdm As New Thread(AddressOf LoadLaborTables)
        bgdm.Start()
        Dim celv As New Thread(AddressOf LoadSupplyTables)
        celv.Start()
        Dim wpqxrd As New Thread(AddressOf LoadWorkerTables)
        wpqxrd.Start()
        ' The Join order does not matter because the method waits for all four either way, so the
        ' total time is that of the slowest batch. The data set is disposed only after every
        ' loader has ended.
        tgcx.Join()
        bgdm.Join()
        celv.Join()
        wpqxrd.Join()
        AisbdDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Prepares the report data. The first branch rebuilds the data source file and then loads it;
    ''' the second branch only loads, and only while DataSourceReady is False.
    ''' </summary>
    Private Sub GenerateReport()
        Me.ribbonControl1.SelectedRibbonTabItem = Me.RibbonTabItem4
        DataGridViewX2.CurrentCell = Nothing
        ' Taken only when LabelItem7 shows the exact message saying that the data source file for
        ' the opened number does not exist, and LabelItem6 holds a path. Appending an empty string
        ' turns a Nothing text into an empty one, so that case tests False instead of failing.
        If LabelItem7.Text = "目前打开的报名工号所对应的数据源文件不存在,请检查！" And LabelItem6.Text & "" <> "" Then
            ' The wait form is repainted by hand because the work that follows runs on this thread
            ' and holds up normal painting until it ends.
            Frmwait.Show()
            Frmwait.Refresh()
            Frmwait.PictureBox1.Refresh()
            Try
                ' ExtractReportRows runs before the copy. If it throws, the template is not
                ' copied, DataSourceReady keeps its old value and the error text is shown.
                ExtractReportRows()
                ' Copies the template database 报表数据源.accdb from the sephnte_Data folder to the
                ' path in LabelItem6, overwriting any file already there.
                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\sephnte_Data\报表数据源\报表数据源.accdb", LabelItem6.Text, True)
                ' Setting the flag here means a later call takes the second branch and does not
                ' load again.
                DataSourceReady = True
                ReloadReportData()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Errors from the block above are shown in a message; the wait form is closed
                ' either way.
                Frmwait.Close()
            End Try
            ' The viewer is refreshed after the wait form closes, whether or not the rebuild
            ' succeeded.
            ReportViewer58.RefreshReport()
        Else
            ' When the source file is present, data is loaded only on a call made while the flag
            ' is False; after that, calls leave the loaded data alone until DataSourceReady is set
            ' back to False.
            If DataSourceReady = False Then
                Frmwait.Show()
                Frmwait.Refresh()
                Frmwait.PictureBox1.Refresh()
                DataSourceReady = True
                ReloadReportData()
                Frmwait.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the report data, then opens the report tab and selects the first child of the first
    ''' tree group. That node must exist, or the indexing throws.
    ''' </summary>
    Private Sub GenerateAndShowFirstItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click
        GenerateReport()
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(0)
        ' The viewer is refreshed again after the selection changes, on top of the refresh inside
        ' GenerateReport's rebuild branch.
        ReportViewer58.RefreshReport()
    End Sub

    ''' <summary>
    ''' Unlike the Generate handlers, the Show handlers only move the selection and switch tabs;
    ''' they never call GenerateReport, so they load and rebuild no data.
    ''' </summary>
    Private Sub ShowFirstGroupItem2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem45.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(1)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Works like GenerateAndShowFirstItem but targets the third child, index 2, of the first
    ''' group.
    ''' </summary>
    Private Sub GenerateAndShowItem3(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem42.Click
        GenerateReport()
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(2)
        ReportViewer58.RefreshReport()
    End Sub

    ''' <summary>
    ''' Index 8 is the ninth child of the first group.
    ''' </summary>
    Private Sub GenerateAndShowItem9(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem43.Click
        GenerateReport()
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(8)
        ReportViewer58.RefreshReport()
    End Sub

    ''' <summary>
    ''' Index 23 is the 24th child, so the first group needs at least 24 children for this click to
    ''' succeed.
    ''' </summary>
    Private Sub GenerateAndShowItem24(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem44.Click
        GenerateReport()
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(23)
        ReportViewer58.RefreshReport()
    End Sub

    ''' <summary>
    ''' The second-group handlers select a child of node 1, collapse the first group and expand the
    ''' second, and leave the third group's expansion as it is.
    ''' </summary>
    Private Sub ShowSecondGroupItem1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem46.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(0)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub

    Private Sub ShowSecondGroupItem2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem47.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(1)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub

    Private Sub ShowSecondGroupItem3(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem48.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(2)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub

    Private Sub ShowSecondGroupItem4(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem49.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(3)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub
    Private Sub ShowSecondGroupItem5(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem83.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(4)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub
    Private Sub ShowSecondGroupItem6(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem92.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(5)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub

    Private Sub ShowSecondGroupItem7(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem119.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(6)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub
    Private Sub ShowSecondGroupItem8(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem150.Click
        TreeView4.SelectedNode = TreeView4.Nodes(1).Nodes(7)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Expand()
    End Sub
    ''' <summary>
    ''' Selects the same node as GenerateAndShowFirstItem but does not rebuild or load the data.
    ''' </summary>
    Private Sub ShowFirstGroupItem1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem122.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(0)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Index 2 is the node that GenerateAndShowItem3 opens after loading data; this handler only
    ''' selects it.
    ''' </summary>
    Private Sub ShowFirstGroupItem3(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem123.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(2)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem4(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem124.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(3)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem5(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem125.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(4)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem6(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem151.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(5)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub
    Private Sub ShowFirstGroupItem7(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem172.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(6)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem8(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem173.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(7)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub


    ''' <summary>
    ''' Shares its target node, first group index 8, with GenerateAndShowItem9, without loading
    ''' data.
    ''' </summary>
    Private Sub ShowFirstGroupItem9(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem174.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(8)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub


    Private Sub ShowFirstGroupItem10(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem175.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(9)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem11(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem176.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(10)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem12(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem177.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(11)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem13(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem178.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(12)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem14(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem179.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(13)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem15(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem180.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(14)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub
    Private Sub ShowFirstGroupItem16(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem181.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(15)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub
    Private Sub ShowFirstGroupItem17(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem182.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(16)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem18(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem183.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(17)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub
    Private Sub ShowFirstGroupItem19(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem184.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(18)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem20(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem185.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(19)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem21(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem186.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(20)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    Private Sub ShowFirstGroupItem22(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem187.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(21)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub


    Private Sub ShowFirstGroupItem23(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem188.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(22)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Same node as GenerateAndShowItem24, index 23, reached here without calling GenerateReport.
    ''' </summary>
    Private Sub ShowFirstGroupItem24(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem189.Click
        TreeView4.SelectedNode = TreeView4.Nodes(0).Nodes(23)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' The third-group handlers expand node 2 and collapse nodes 0 and 1, so only the third group
    ''' stays open; TreeView4 needs at least three top-level nodes.
    ''' </summary>
    Private Sub ShowThirdGroupItem1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem190.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(0)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem191.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(1)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem3(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem192.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(2)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem4(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem193.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(3)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem5(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem194.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(4)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem6(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem195.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(5)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem7(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem51.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(6)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem8(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem52.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(7)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem9(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem53.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(8)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem10(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem54.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(9)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem11(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem55.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(10)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub
    Private Sub ShowThirdGroupItem12(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem56.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(11)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    Private Sub ShowThirdGroupItem13(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem57.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(12)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub

    ''' <summary>
    ''' This handler uses index 13, so the third group must have at least 14 children.
    ''' </summary>
    Private Sub ShowThirdGroupItem14(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem58.Click
        TreeView4.SelectedNode = TreeView4.Nodes(2).Nodes(13)
        TabControl1.SelectedTab = TabItem3
        TreeView4.Nodes(2).Expand()
        TreeView4.Nodes(0).Collapse()
        TreeView4.Nodes(1).Collapse()
    End Sub
End Class
