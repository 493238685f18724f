Imports DevComponents.DotNetBar
Imports ribbonpad

''' <summary>
''' The reports (frmMain.RibbonAndEmbedding, ReportTree, ReportData): the report data loaded from the open project's database and
''' the report that a node of the report tree or a ribbon shortcut shows in the viewer.
''' </summary>
Public Class ReportTests

    ' Rows of a report table in the program folder's data.mdb, the open project's database, as a
    ' project holds them (opening one copies it there through a hidden path).
    Private Shared Sub PutRows(Of T As {TableAdapterBase, New})(ByVal table As DataTable, ByVal column As String, ParamArray ByVal values As String())
        For Each value As String In values
            Dim row As DataRow = table.NewRow()
            row(column) = value
            table.Rows.Add(row)
        Next
        Dim adapter As New T()
        adapter.Update(table.Rows.Cast(Of DataRow)().ToArray())
    End Sub

    ' One column of the rows that the viewer shows for a data source.
    Private Shared Function Shown(ByVal main As frmMain, ByVal source As String, ByVal column As String) As String()
        Dim grid As DataGridView = main.ReportViewer58.Controls.Find(source, True).OfType(Of DataGridView)().Single()
        Return Values(CType(grid.DataSource, DataTable), column)
    End Function

    ' 生成 量单: the wait form while the data loads, then the report tab with the bill of quantities.
    <Fact>
    Public Sub GeneratingBillShowsProjectRows()
        Dim main As frmMain = OpenMainWindow()
        PutRows(Of aisbdDataSetTableAdapters.qdbwmxTableAdapter)(New aisbdDataSet().qdbwmx, "项目名称", "基础土方开挖", "C30混凝土基础")
        main.ButtonItem41.PerformClick()
        Assert.Same(main.TabItem3, main.TabControl1.SelectedTab)
        Assert.Equal("ribbonpad.单体量单1.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        Assert.Contains("基础土方开挖", Shown(main, "dsdtlld", "项目名称"))
        Assert.Contains("C30混凝土基础", Shown(main, "dsdtlld", "项目名称"))
        Assert.Contains("示例工程", Shown(main, "DataSet8", "工程名称"))
        Assert.Empty(Application.OpenForms.OfType(Of Frmwait)())
        main.Close()
    End Sub

    ' Every label of the tree has its report: 55 layouts over 58 labels, the 机械 tables too.
    <Fact>
    Public Sub EachTreeLabelShowsItsReport()
        Dim main As frmMain = OpenMainWindow()
        PutRows(Of aisbdDataSetTableAdapters.机械明细表TableAdapter)(New aisbdDataSet().机械明细表, "名称", "挖掘机")
        main.ButtonItem41.PerformClick()
        Dim reports As New List(Of String)
        For Each group As TreeNode In main.TreeView4.Nodes
            For Each label As TreeNode In group.Nodes
                main.TreeView4.SelectedNode = Nothing
                main.ReportViewer58.Reset()
                main.TreeView4.SelectedNode = label
                reports.Add(main.ReportViewer58.LocalReport.ReportEmbeddedResource)
            Next
        Next
        Assert.Equal(58, reports.Count)
        Assert.DoesNotContain(Nothing, reports)
        Assert.Equal(55, reports.Distinct().Count())
        main.TreeView4.SelectedNode = main.TreeView4.Nodes(2).Nodes(6)
        Assert.Equal("ribbonpad.机械明细表.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        Assert.Contains("挖掘机", Shown(main, "DataSet14", "名称"))
        main.Close()
    End Sub

    ' A shortcut of each ribbon group selects its node on the report tab and shows that report.
    <Theory>
    <InlineData("ButtonItem123", 0, 2, "ribbonpad.单体预算2.rdlc")>
    <InlineData("ButtonItem150", 1, 7, "ribbonpad.乙供机械汇总表.rdlc")>
    <InlineData("ButtonItem52", 2, 7, "ribbonpad.机械汇总表.rdlc")>
    Public Sub ShortcutShowsItsReport(ByVal name As String, ByVal group As Integer, ByVal index As Integer, ByVal report As String)
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem41.PerformClick()
        main.TabControl1.SelectedTab = main.TabItem7
        Member(Of ButtonItem)(main, name).PerformClick()
        Assert.Same(main.TreeView4.Nodes(group).Nodes(index), main.TreeView4.SelectedNode)
        Assert.True(main.TreeView4.Nodes(group).IsExpanded)
        Assert.Same(main.TabItem3, main.TabControl1.SelectedTab)
        Assert.Equal(report, main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        Assert.Contains("示例工程", Shown(main, "DataSet8", "工程名称"))
        main.Close()
    End Sub

    ' 工程详情: after its question, answered Yes, the project's details report on the loaded data;
    ' answered No, nothing changes.
    <Fact>
    Public Sub ProjectDetailsShowCostRows()
        Dim main As frmMain = OpenMainWindow()
        Dim ribbon As RibbonControl = Member(Of RibbonControl)(main, "ribbonControl1")
        Dim tab As RibbonTabItem = ribbon.SelectedRibbonTabItem
        AnswerNextDialog(DialogResult.No)
        main.ButtonItem9.PerformClick()
        Assert.Same(tab, ribbon.SelectedRibbonTabItem)
        Assert.NotEqual("ribbonpad.surface_Report.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        AnswerNextDialog(DialogResult.Yes)
        main.ButtonItem9.PerformClick()
        Assert.Equal("ribbonpad.surface_Report.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        ' The project (gcxx) is DataSet1 and the costs (gsxx) DataSet2, as for a new project.
        Assert.Contains("示例工程", Shown(main, "DataSet1", "工程名称"))
        Assert.Equal({"直接费", "管理费", "合计"}, Shown(main, "DataSet2", "费用名称"))
        ' A new project whose data can't be prepared (the surface.rpt template is missing) shows the error.
        main.LabelItem7.Text = "新工程"
        main.LabelItem6.Text = IO.Path.Combine(IO.Path.GetTempPath(), "新工程.mdb")
        Dim messages As List(Of String) = DialogsShownBy(Sub() main.ButtonItem9.PerformClick())
        ' The question, then the error's message box.
        Assert.Equal({"Yes", "OK"}, messages.Where(Function(text) text = "Yes" OrElse text = "OK"))
        main.Close()
    End Sub

End Class
