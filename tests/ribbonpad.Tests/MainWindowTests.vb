Imports ribbonpad

''' <summary>
''' The main window as the program opens it: what it shows, and for the pieces of frmMain, that
''' using a control (a ribbon button, a menu item, a cell, a tree node) runs the job it is wired to.
''' </summary>
Public Class MainWindowTests

    ' The file named as the open project when these tests open rows (OpenRows).
    Private Shared ReadOnly Project As String = Application.StartupPath & "\test.mdb"

    Private Shared Function Alerts() As List(Of String)
        Return Application.OpenForms.OfType(Of AlertPopup)().Select(Function(popup) popup.labelX2.Text).ToList()
    End Function

    <Fact>
    Public Sub WindowShowsRibbonGridAndTrees()
        Dim main As frmMain = OpenMainWindow()
        Dim ribbon As DevComponents.DotNetBar.RibbonControl = Member(Of DevComponents.DotNetBar.RibbonControl)(main, "ribbonControl1")
        Assert.Equal({"文件", "编辑", "报表", "人材机报表", "视图", "工具"}, ribbon.Items.Cast(Of DevComponents.DotNetBar.BaseItem)().Select(Function(tab) tab.Text).ToArray())
        Dim captions As List(Of String) = main.TabControl1.Tabs.Cast(Of DevComponents.DotNetBar.BaseItem)().Select(Function(tab) tab.Text).ToList()
        Assert.Equal("[任务列表]", main.TabControl1.SelectedTab.Text)
        Assert.Contains("NC程式表 ", captions)
        Assert.Contains("块,文字,多段线,标注选项卡", captions)
        Assert.True(main.DataGridViewX2.Visible)
        Assert.True(main.DataGridViewX2.Columns.Count >= 19)
        Assert.Equal("规格", main.DataGridViewX2.Columns(18).HeaderText)
        Assert.Equal({"应收总金额本月", "实收总金额"}, {main.TreeView2.Nodes(2).Text, main.TreeView2.Nodes(3).Text})
        Assert.Equal(3, main.TreeView3.Nodes(2).Nodes.Count)
        ' The report tree holds what the shortcuts select: 24, 8 and 14 reports at least.
        Assert.True(main.TreeView4.Nodes(0).Nodes.Count >= 24 AndAlso main.TreeView4.Nodes(1).Nodes.Count >= 8 AndAlso main.TreeView4.Nodes(2).Nodes.Count >= 14)
        Assert.Equal(main.TreeView4.Nodes(0).Nodes(23).Text, main.ButtonItem189.Text)
        main.Close()
    End Sub

    ' frmMain.vb: choosing a category loads its model list.
    <Fact>
    Public Sub ChoosingModelCategoryLoadsItsList()
        Dim main As frmMain = OpenMainWindow()
        main.ComboBox12.SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal("M001", main.DataGridViewX15.Rows(0).Cells(1).Value)
        Assert.Equal("M003", main.DataGridViewX15.Rows(2).Cells(1).Value)
        main.Close()
    End Sub

    ' frmMain.vb: activating a model of the list (none selected: the prompt) copies its file to the
    ' autosave folder, moves it to the first group and lists the library's models in the tree.
    <Fact>
    Public Sub ActivatingModelMakesItCurrent()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem5
        Dim shown As List(Of String) = AnswerNextDialog(DialogResult.OK)
        Raise(main.ListViewEx2, "OnItemActivate", EventArgs.Empty)
        Assert.Contains("Model selection failed.", shown)
        Dim autosave As String = IO.Path.Combine(Application.StartupPath, "Project-Files", "autosave")
        If IO.Directory.Exists(autosave) Then IO.Directory.Delete(autosave, True)
        main.ListViewEx2.Items(1).Selected = True
        Raise(main.ListViewEx2, "OnItemActivate", EventArgs.Empty)
        Assert.True(IO.File.Exists(IO.Path.Combine(autosave, "DWG.mox")))
        Assert.Same(main.ListViewEx2.Groups(0), main.ListViewEx2.Items(1).Group)
        Assert.Equal({"[M001]", "[M002]", "[M003]"}, main.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Name).ToArray())
        Assert.Contains("Done", Alerts())
        CloseAlerts()
        main.Close()
    End Sub

    ' frmMain.CategoryTree.vb: selecting a branch of the code tree opens it.
    <Fact>
    Public Sub SelectingCodeBranchExpandsIt()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem94.Checked = True
        Dim branch As TreeNode = main.TreeView1.Nodes.Add("110000000", "土建工程")
        branch.Nodes.Add("110100000", "土方")
        main.TreeView1.SelectedNode = branch
        Assert.True(branch.IsExpanded)
        main.Close()
    End Sub

    ' frmMain.ProjectGridEdit.vb: editing a cell of the project grid marks the sequences for regeneration.
    <Fact>
    Public Sub EditingGridCellAsksToRegenerateSequences()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "基础"})
        main.DataGridViewX7.Rows.Add("1", "管道")
        EditCell(main.DataGridViewX2, 1, 0, "垫层")
        Assert.Equal("请重新生成序列！", main.LabelItem7.Text)
        Assert.Equal(0, main.DataGridViewX7.Rows.Count)
        Assert.True(main.ChangePending)
        main.Close()
    End Sub

    ' frmMain.CurrentCell.vb: entering the first row leaves only moving down.
    <Fact>
    Public Sub EnteringFirstRowDisablesMoveUp()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a"}, New Object() {"2", "b"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Assert.False(Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem224").Enabled)
        Assert.True(Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem225").Enabled)
        Assert.Equal(0, main.hang_chexiao)
        main.Close()
    End Sub

    ' frmMain.RecordDetails.vb: clicking a row shows its texts in the detail tabs.
    <Fact>
    Public Sub ClickingRowShowsItsTexts()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a", "P-1", "", "", "", "", "", "附注甲", "", "", "", "", "说明乙", "附加丙"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Raise(main.DataGridViewX2, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        Assert.Equal("附注甲", main.RichTextBox8.Text)
        Assert.Equal("说明乙", main.RichTextBox5.Text)
        Assert.Equal("附加丙", main.RichTextBox6.Text)
        Assert.Equal(6, main.SuperTabItem56.ImageIndex)
        main.Close()
    End Sub

    ' frmMain.RecalculateCheckCopy.vb: copying rows needs an open project.
    <Fact>
    Public Sub CopyingRowsWithoutProjectAlerts()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem15.PerformClick()
        Application.DoEvents()
        Assert.Contains("还未打开文件", Alerts())
        main.Close()
    End Sub

    ' frmMain.SubmitAndRowStyles.vb: deleting the selected row removes it from the project table.
    <Fact>
    Public Sub DeletingSelectedRowRemovesIt()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a"}, New Object() {"2", "b"}, New Object() {"3", "c"})
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(1).Selected = True
        main.ButtonItem25.PerformClick()
        Application.DoEvents()
        Dim table As DataTable = CType(main.biao, DataTable)
        Assert.Equal({"a", "c"}, table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) CStr(r(1))).ToArray())
        main.Close()
    End Sub

    ' frmMain.RowCommands.vb: moving a row down swaps it with the next one.
    <Fact>
    Public Sub MovingRowDownSwapsItWithNext()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a", "", "", "", "", "", "", "", "", "", "1"}, New Object() {"2", "b", "", "", "", "", "", "", "", "", "", "1"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem225").PerformClick()
        Application.DoEvents()
        Assert.Equal("b", main.DataGridViewX2.Rows(0).Cells(1).Value)
        Assert.Equal("a", main.DataGridViewX2.Rows(1).Cells(1).Value)
        Assert.Equal("已下移", main.LabelItem7.Text)
        main.Close()
    End Sub

    ' frmMain.TextFilesAndPictures.vb: editing the formula sheet clears its results and explains the sheet.
    <Fact>
    Public Sub EditingFormulaSheetClearsResults()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem4
        main.DataGridViewX16.Rows.Add("1", "长度", "3", "米", "3", "")
        EditCell(main.DataGridViewX16, 2, 0, "4")
        Assert.Equal("", main.DataGridViewX16.Rows(0).Cells(4).Value)
        Assert.StartsWith("过程状态表", main.ToolStripStatusLabel6.Text)
        main.Close()
    End Sub

    ' frmMain.ChapterTree.vb: with a project open, selecting a chapter group opens it.
    <Fact>
    Public Sub SelectingChapterGroupExpandsIt()
        Dim main As frmMain = OpenMainWindow()
        main.LabelItem6.Text = "x.accdb"
        main.ButtonItem96.Checked = True
        main.TreeView3.SelectedNode = main.TreeView3.Nodes(0)
        Assert.True(main.TreeView3.Nodes(0).IsExpanded)
        main.Close()
    End Sub

    ' frmMain.ChapterTree.vb: the 'Target Capaian Investasi' leaf lists the project's permit types under it
    ' (it read a column that its query lacks), and a permit type, whose parent has no query, loads
    ' nothing (it ran an empty query).
    <Fact>
    Public Sub TargetLeafListsPermitTypes()
        Dim main As frmMain = OpenMainWindow()
        Dim project As String = IO.Path.Combine(ProjectFolder("target-projects"), "工程A.mdb")
        Query(project, "create table Izin_Terbit (JENIS_IZIN TEXT)")
        Query(project, "insert into Izin_Terbit values ('IMB')")
        main.LabelItem6.Text = project
        main.ButtonItem96.Checked = True
        Dim target As TreeNode = main.TreeView3.Nodes(2).Nodes(0)
        main.TreeView3.SelectedNode = target
        Assert.Equal({"IMB"}, target.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        main.TreeView3.SelectedNode = target.Nodes(0)
        main.Close()
    End Sub

    ' frmMain.FranchiseTree.vb: with 加盟商 filled, every node of the 人员 tree but the three hidden or
    ' project-bound ones is taken by its handler; 资产处置 lists its records by month from 1, and
    ' the totals leave the list as it is.
    <Fact>
    Public Sub FranchiseTreeTakesEachNode()
        Dim main As frmMain = OpenMainWindow()
        Query("db2.mdb", "insert into 资产处置 values ('2026-02', 'ABC', '乙')")
        Query("db2.mdb", "insert into 资产处置 values ('2026-01', 'ABC', '甲')")
        main.ButtonItem95.Checked = True
        main.TextBox1.Text = "ABC"
        Dim nodes As New List(Of TreeNode)(main.TreeView2.Nodes.Cast(Of TreeNode)())
        nodes.AddRange(nodes.SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).ToList())
        For Each node As TreeNode In nodes.Where(Function(n) Not {"基本信息", "奖惩", "人员调动"}.Contains(n.Text))
            main.TreeView2.SelectedNode = node
        Next
        Assert.Equal({"1 2026-01 甲", "2 2026-02 乙"}, main.DataGridViewX20.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(2).Value & " " & r.Cells(4).Value).ToArray())
        main.Close()
    End Sub

    ' frmMain.FormulaSheetClick.vb: ticking a category's quantity box puts its line on that category's sheet.
    <Fact>
    Public Sub TickingQuantityBoxAddsSheetLine()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem2
        Dim cells(23) As Object
        cells(0) = "1" : cells(1) = False : cells(2) = False : cells(13) = "100" : cells(20) = "管道"
        main.DataGridViewX6.Rows.Add(cells)
        Application.DoEvents()
        ClickCell(main.DataGridViewX6, 1, 0)
        Assert.Equal(True, main.DataGridViewX6.Rows(0).Cells(1).Value)
        Assert.Same(main.SuperTabItem59, main.SuperTabControl11.SelectedTab)
        Assert.Equal("管道", main.DataGridViewX7.Rows(0).Cells(1).Value)
        Assert.Equal("1", main.DataGridViewX7.Rows(0).Cells(11).Value)
        main.Close()
    End Sub

    ' frmMain.FormulaSheets.vb: selecting the outline's root opens it.
    <Fact>
    Public Sub SelectingOutlineRootExpandsIt()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem2
        main.TreeView5.SelectedNode = main.TreeView5.Nodes(0)
        Assert.True(main.TreeView5.Nodes(0).IsExpanded)
        main.Close()
    End Sub

    ' frmMain.ModulePictureAndBranches.vb: the picture's menu clears the template picture.
    <Fact>
    Public Sub ClearingTemplatePictureEmptiesIt()
        Dim main As frmMain = OpenMainWindow()
        main.PictureBox3.Image = New Bitmap(4, 4)
        main.清除模板图片ToolStripMenuItem.PerformClick()
        Assert.Null(main.PictureBox3.Image)
        main.Close()
    End Sub

    ' frmMain.ReportFiles.vb: the detail button shows the hidden detail rows of the category grid.
    <Fact>
    Public Sub DetailButtonShowsDetailRows()
        Dim main As frmMain = OpenMainWindow()
        main.DataGridViewX6.Rows.Add("1")
        main.DataGridViewX6.Rows.Add("1,1")
        main.DataGridViewX6.Rows(1).Visible = False
        main.ButtonItem33.PerformClick()
        Assert.True(main.DataGridViewX6.Rows(1).Visible)
        main.Close()
    End Sub

    ' frmMain.ReportFiles.vb: a second click of the detail button hides the detail rows again.
    <Fact>
    Public Sub DetailButtonHidesDetailRowsAgain()
        Dim main As frmMain = OpenMainWindow()
        main.DataGridViewX6.Rows.Add("1")
        main.DataGridViewX6.Rows.Add("1,1")
        main.DataGridViewX6.Rows(1).Visible = False
        main.ButtonItem33.PerformClick()
        main.ButtonItem33.PerformClick()
        Assert.False(main.DataGridViewX6.Rows(1).Visible)
        main.Close()
    End Sub

    ' frmMain.RowToolbar.vb: on the 检验结果 page the first-row button goes to the first row.
    <Fact>
    Public Sub FirstRowButtonGoesToFirstRow()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a"}, New Object() {"2", "b"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.TabControl1.SelectedTab = main.TabControl1.Tabs.Cast(Of DevComponents.DotNetBar.TabItem)().Single(Function(tab) tab.Text = "检验结果")
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem222").PerformClick()
        Assert.Equal(0, main.DataGridViewX2.CurrentCell.RowIndex)
        main.Close()
    End Sub

    ' frmMain.MarksAndPages.vb: 退出 closes the window.
    <Fact>
    Public Sub ExitClosesWindow()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem7.PerformClick()
        Application.DoEvents()
        Assert.True(main.IsDisposed OrElse Not main.Visible)
    End Sub

    ' frmMain.TextMenuAndRefresh.vb: moving a row up swaps it with the one above.
    <Fact>
    Public Sub MovingRowUpSwapsItWithPrevious()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a"}, New Object() {"2", "b"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem224").PerformClick()
        Application.DoEvents()
        Assert.Equal("b", main.DataGridViewX2.Rows(0).Cells(1).Value)
        Assert.Equal(0, main.DataGridViewX2.CurrentCell.RowIndex)
        main.Close()
    End Sub

    ' frmMain.RibbonAndEmbedding.vb: unticking 明细栏 folds the row details away.
    <Fact>
    Public Sub UntickingDetailsHidesThem()
        Dim main As frmMain = OpenMainWindow()
        main.CheckBoxItem1.Checked = False
        Assert.False(main.ExpandableSplitter2.Expanded)
        Assert.False(main.SuperTabControl1.Visible)
        main.Close()
    End Sub

    ' frmMain.ReportTree.vb: choosing a report in the tree shows it in the viewer.
    <Fact>
    Public Sub ChoosingReportShowsIt()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem3
        main.TreeView4.SelectedNode = main.TreeView4.Nodes(0).Nodes(1)
        Application.DoEvents()
        Assert.Equal("ribbonpad.单体预算.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        Assert.Equal({"DataSet8", "dsgsxx"}, main.ReportViewer58.LocalReport.DataSources.Select(Function(source) source.Name).ToArray())
        main.Close()
    End Sub

    ' frmMain.ReportData.vb: a 乙供 shortcut, first after the start, selects its report and shows the report
    ' page, and the program goes on.
    <Fact>
    Public Sub SupplyShortcutShowsItsReport()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem46.PerformClick()
        Application.DoEvents()
        Assert.True(main.Visible)
        Assert.Same(main.TabItem3, main.TabControl1.SelectedTab)
        Assert.Equal("表1-5 乙供人工工资价格表", main.TreeView4.SelectedNode.Text)
        Assert.Equal("ribbonpad.乙供人工明细表.rdlc", main.ReportViewer58.LocalReport.ReportEmbeddedResource)
        main.Close()
    End Sub

    ' frmMain.TextMenuAndRefresh.vb: the ribbon's 剪切, clicked after its 编辑 tab, cuts the selection of the focused
    ' 备注 box (neither tab nor button takes the focus); the box's menu 粘贴 puts it back (Mono's
    ' paste adds a line end).
    <Fact>
    Public Sub RibbonCutActsOnTheFocusedBox()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem8
        main.RichTextBox7.Focus()
        main.RichTextBox7.Text = "M7.5 mortar"
        main.RichTextBox7.Select(4, 7)
        Dim ribbon As DevComponents.DotNetBar.RibbonControl = Member(Of DevComponents.DotNetBar.RibbonControl)(main, "ribbonControl1")
        Dim x As Integer = 5
        Do Until ribbon.SelectedRibbonTabItem Is main.RibbonTabItem8
            MouseClick(ribbon.GetChildAtPoint(New Point(5, 5)), New Point(x, 10))
            x += 10
        Loop
        Dim cut As Control = main.RibbonBar10.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.Cast(Of Control)().Single(Function(c) c.Text = "剪切")
        MouseClick(cut, New Point(5, 5))
        Assert.Equal("M7.5", main.RichTextBox7.Text)
        main.粘贴ToolStripMenuItem.PerformClick()
        Assert.StartsWith("M7.5 mortar", main.RichTextBox7.Text)
        main.Close()
    End Sub

    ' TabControl1's 33 captions all lie in the window: the last one, the first met from the strip's
    ' bottom right corner leftwards, is selected by a click on it.
    <Fact>
    Public Sub LastTabIsSelectedByAClickOnItsCaption()
        Dim main As frmMain = OpenMainWindow()
        Dim strip As Control = main.TabControl1.GetChildAtPoint(New Point(5, 5), GetChildAtPointSkip.Invisible)
        Dim x As Integer = strip.Width
        Do While main.TabControl1.SelectedTab Is main.TabItem7 AndAlso x > 0
            x -= 10
            MouseClick(strip, New Point(x, strip.Height - 8))
        Loop
        Assert.Same(main.TabItem33, main.TabControl1.SelectedTab)
        main.Close()
    End Sub

    ' frmMain.Totals.vb: 保存为模板 asks where to save the formula sheet.
    <Fact>
    Public Sub SavingTemplateAsksForFile()
        Dim main As frmMain = OpenMainWindow()
        main.DataGridViewX16.Rows.Add("1", "长度", "3", "米", "3", "")
        Dim shown As List(Of String) = AnswerNextDialog(DialogResult.Cancel)
        main.ButtonItem91.PerformClick()
        Assert.Contains("保存为模板", shown)
        main.Close()
    End Sub

    ' frmMain.ParameterFiles.vb: 收起表头 folds the project header to its first line.
    <Fact>
    Public Sub CollapsingHeaderFoldsIt()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem60.PerformClick()
        Assert.Equal(30, main.PanelEx15.Height)
        main.Close()
    End Sub

    ' frmMain.FranchiseTree.vb: double-clicking a group header hides its rows.
    <Fact>
    Public Sub DoubleClickingGroupHeaderHidesItsRows()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "组", "", "", "", "", "", "", "", "", "", "+"}, New Object() {"2", "a", "P-1"}, New Object() {"3", "b", "P-2", "", "", "", "", "", "", "", "", "-"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Raise(main.DataGridViewX2, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Assert.False(main.DataGridViewX2.Rows(1).Visible)
        Assert.True(main.DataGridViewX2.Rows(2).Visible)
        main.Close()
    End Sub

    ' frmMain.FranchiseTree.vb: double-clicking a group header that is the grid's last row leaves the rows as they are.
    <Fact>
    Public Sub DoubleClickingLastRowHeaderChangesNothing()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, Project, New Object() {"1", "a", "P-1"}, New Object() {"2", "组", "", "", "", "", "", "", "", "", "", "+"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        Raise(main.DataGridViewX2, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Assert.True(main.DataGridViewX2.Rows(0).Visible AndAlso main.DataGridViewX2.Rows(1).Visible)
        main.Close()
    End Sub

    ' frmMain.OpenCommands.vb: 构件库 opens the component catalogue.
    <Fact>
    Public Sub ComponentButtonOpensCatalogue()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem36.PerformClick()
        Application.DoEvents()
        Dim catalogue As Form = Application.OpenForms.OfType(Of Form3构件)().Single()
        Assert.True(catalogue.Visible)
        catalogue.Close()
        main.Close()
    End Sub

End Class
