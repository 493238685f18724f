Imports System.IO
Imports ribbonpad

''' <summary>
''' The frmMain members that the main window's jobs rest on (saving and reading back the project,
''' the undo snapshot, the steps that the buttons take on particular tabs), through the window's own
''' buttons, tabs and trees.
''' </summary>
Public Class MembersTests

    ''' <summary>
    ''' The main window with a project open: two project files (copies of the working database, as a
    ''' project file is) in a folder of their own, the first one open. Every way to open or create a
    ''' project first resets the workspace (chushihua), and that reset starts by copying between two
    ''' hidden paths, so here the project is put in place by the lines that an open ends with
    ''' (frmMain.OpenProject.vb): the grid bound to a copy of gclys, the file named in LabelItem6.
    ''' </summary>
    Private Shared Function OpenProject() As frmMain
        Dim main As frmMain = OpenMainWindow()
        Dim folder As String = ProjectFolder("members-projects")
        Dim table As New aisbdDataSet.gclysDataTable
        main.GclysTableAdapter.Fill(table)
        BindProject(main, Path.Combine(folder, "工程A.mdb"), table.Copy())
        main.TabControl1.SelectedTab = main.TabItem7
        Return main
    End Function

    ''' <summary>The names (column 2) of the project table's rows.</summary>
    Private Shared Function Names(ByVal table As DataTable) As IEnumerable(Of Object)
        Return table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r(2))
    End Function

    Private Shared Function LastAlert() As AlertPopup
        Return Application.OpenForms.OfType(Of AlertPopup)().Last()
    End Function

    <Fact>
    Public Sub SavedProject_ComesBackFromItsFile_WhenItIsOpenedAgain()
        Dim main = OpenProject()
        main.DataGridViewX2.Rows(1).Cells(2).Value = "C35混凝土基础"
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        main.ButtonItem4.PerformClick()
        Assert.Equal(Color.Lime, LastAlert().BackColor2)

        ' The next files are the two projects of the folder: the one saved, then the other.
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem133").PerformClick()
        Assert.Equal("第1个", main.LabelItem7.Text)
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem133").PerformClick()
        Assert.Equal("工程B", main.TextBox20.Text)
        Assert.Equal({"基础土方开挖", "C30混凝土基础", "砖砌体"}, Names(main.biao))
        main.ButtonItem132.PerformClick()
        Assert.Equal("工程A", main.TextBox20.Text)
        Assert.Equal({"基础土方开挖", "C35混凝土基础", "砖砌体"}, Names(main.biao))
        Assert.Equal("砖砌体", main.biao.FindRow("8ca59966-66ce-4b36-8512-bd1311072231")(2))
        main.Close()
    End Sub

    <Fact>
    Public Sub RowMovedUp_LeavesTheUndoSnapshotOfTheTableAfterTheMove()
        Dim main = OpenProject()
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(2).Cells(1)
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem224").PerformClick()
        Dim snapshot As DataTable = main.chexiao_biao
        Assert.Equal({"基础土方开挖", "砖砌体", "C30混凝土基础"}, Names(snapshot))
        ' A copy: a later edit of the grid leaves it as it was.
        main.DataGridViewX2.Rows(0).Cells(2).Value = "改"
        Assert.Equal("基础土方开挖", snapshot.Rows(0)(2))
        main.Close()
    End Sub

    <Fact>
    Public Sub DeleteRows_WithNoProjectOpen_LeavesNoUndoSnapshot()
        Dim main = OpenMainWindow()
        main.ButtonItem25.PerformClick()
        Assert.Null(main.chexiao_biao)
        main.Close()
    End Sub

    <Fact>
    Public Sub FormulaLine_GoesInBelowTheCurrentRow()
        Dim main = OpenProject()
        main.DataGridViewX4.Rows.Add(True, "L", "2*3", "", "外墙抹灰", "", "")
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        main.ButtonItem37.PerformClick()
        Assert.Equal({"基础土方开挖", "材料", "C30混凝土基础", "砖砌体"}, Names(main.biao))
        Assert.Equal("外墙抹灰", CType(main.biao, DataTable).Rows(1)(1))
        Assert.Equal(1, main.DataGridViewX2.CurrentCell.RowIndex)
        main.Close()
    End Sub

    <Fact>
    Public Sub DeleteWithCellsSelected_RemovesTheRowsOfThoseCells()
        Dim main = OpenProject()
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(0).Cells(1).Selected = True
        main.DataGridViewX2.Rows(0).Cells(2).Selected = True
        main.DataGridViewX2.Rows(2).Cells(4).Selected = True
        main.ButtonItem26.PerformClick()
        Assert.Equal({"C30混凝土基础"}, Names(main.biao))
        Assert.Equal({"C30混凝土基础"}, Names(main.chexiao_biao))
        main.Close()
    End Sub

    <Fact>
    Public Sub RowButtons_OnTheInspectionTab_MarkTheRowsWithBlankCells()
        Dim main = OpenProject()
        main.DataGridViewX2.Rows(1).Cells(3).Value = "1"
        main.TabControl1.SelectedTab = main.TabItem18
        main.ButtonItem27.PerformClick()
        Assert.Equal("有空项的行：-第1行-第3行", LastAlert().labelX2.Text)
        Assert.Equal(Color.LightCoral, main.DataGridViewX2.Rows(0).Cells(3).Style.BackColor)
        Assert.NotEqual(Color.LightCoral, main.DataGridViewX2.Rows(1).Cells(3).Style.BackColor)
        main.Close()
    End Sub

    <Fact>
    Public Sub CopyOnTheCadTab_TakesTheWholeTable()
        Dim main = OpenProject()
        main.TabControl1.SelectedTab = main.TabItem9
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.ButtonItem20.PerformClick()
        Assert.Equal(main.DataGridViewX2.Rows.Count, main.fuzhi_shuzu_dangyuange.GetLength(0))
        Assert.Equal(main.DataGridViewX2.Columns.Count, main.fuzhi_shuzu_dangyuange.GetLength(1))
        Assert.Equal("砖砌体", main.fuzhi_shuzu_dangyuange(2, 2))
        main.Close()
    End Sub

    <Fact>
    Public Sub NextFile_OnABuildingTab_ShowsTheProjectRowsOnTheReportPage()
        Dim main = OpenProject()
        main.TabControl1.SelectedTab = main.TabItem23
        Member(Of DevComponents.DotNetBar.ButtonItem)(main, "ButtonItem133").PerformClick()
        Assert.Same(main.TabItem3, main.TabControl1.SelectedTab)
        Dim shown = CType(main.ReportViewer58.Controls.Find("dsGCLHZ", True).Single(), DataGridView)
        Assert.Equal({"基础土方开挖", "C30混凝土基础", "砖砌体"}, shown.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(2).Value))
        main.Close()
    End Sub

    <Fact>
    Public Sub PriceListLeaf_IsLoaded_WhileTheSettingIsOn()
        Dim main = OpenProject()
        main.ButtonItem96.Checked = True
        main.TreeView3.SelectedNode = main.TreeView3.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Progress Pencapaian Investasi")
        Assert.Equal({"L001", "L002"}, main.DataGridViewX17.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).Value & "").Where(Function(v) v <> "").OrderBy(Function(v) v))
        main.Close()
    End Sub

    <Fact>
    Public Sub RecentFiles_KeptInTheSettings_AreShownAgainAtStart()
        Dim kept As New Specialized.StringCollection
        kept.AddRange({"  /工程/甲.mdb", "  /工程/乙.mdb", "", "", "", "  /工程/己.mdb"})
        ribbonpad.My.MySettings.Default.mru = kept
        Dim main = OpenMainWindow()
        ribbonpad.My.MySettings.Default.mru = Nothing
        Assert.Equal("  /工程/甲.mdb", main.ButtonItem152.Text)
        Assert.Equal("  /工程/乙.mdb", main.ButtonItem153.Text)
        Assert.Equal("  /工程/己.mdb", main.ButtonItem50.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub ParameterFileList_IsReadAgain_OnRefresh()
        Dim main = OpenMainWindow()
        main.DataGridViewX18.Rows.Add(False, "旧的")
        main.ButtonItem86.PerformClick()
        Assert.Equal({"範例檔"}, ColumnValues(main.DataGridViewX18, 1))
        main.Close()
    End Sub

    <Fact>
    Public Sub ModelExport_WithNothingSelected_SaysSo()
        Dim main = OpenMainWindow()
        Dim shown = AnswerNextDialog(DialogResult.OK)
        main.ButtonItem72.PerformClick()
        Assert.Contains("Model selection failed.", shown)
        main.Close()
    End Sub

End Class
