Imports ribbonpad

''' <summary>
''' The quota library editor (Form1): its grids on djesk.mdb, its toolbar and its menus, used as the
''' program uses them.
''' </summary>
Public Class QuotaEditorTests

    ''' <summary>
    ''' The editor through its default instance, as the program and Form3 reach it; on the program's
    ''' fresh data files, or reopened on the files as they are.
    ''' </summary>
    Private Shared Function OpenQuotaEditor(Optional ByVal freshData As Boolean = True) As Form1
        If freshData Then PrepareProgramFolder()
        ribbonpad.My.MyProject.Forms.Form1 = Nothing
        Dim editor As Form1 = ribbonpad.My.MyProject.Forms.Form1
        editor.Show()
        Application.DoEvents()
        Return editor
    End Function

    Private Shared Sub ShowTab(ByVal editor As Form1, ByVal tab As DevComponents.DotNetBar.TabItem)
        editor.TabControl1.SelectedTab = tab
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub OpensWithTheSevenTablesInTheirGrids()
        Dim editor As Form1 = OpenQuotaEditor()
        Assert.Equal("定额前台显示顺序管理", editor.TabControl1.SelectedTab.Text)
        Assert.Equal({2, 4, 4, 3, 3, 3, 3}, {editor.DataGridViewX2, editor.DataGridViewX1, editor.DataGridViewX3, editor.DataGridViewX4, editor.DataGridViewX5, editor.DataGridViewX6, editor.DataGridViewX7}.Select(Function(grid) grid.Rows.Count).ToArray())
        Assert.Equal("建筑工程定额库", editor.DataGridViewX2.Rows(0).Cells(1).Value)
        Assert.Equal("人工挖土方 一二类土", editor.DataGridViewX3.Rows(0).Cells(3).Value)
        Assert.Equal("普工", editor.DataGridViewX4.Rows(0).Cells(1).Value)
        Assert.Equal("混凝土搅拌机", editor.DataGridViewX7.Rows(2).Cells(1).Value)
        editor.Close()
    End Sub

    <Fact>
    Public Sub MoveUpAndBackDownCarryTheWholeRowAndTheSelectionInEachGrid()
        Dim editor As Form1 = OpenQuotaEditor()
        For Each page In {editor.TabItem1, editor.TabItem2, editor.TabItem3, editor.TabItem4, editor.TabItem5, editor.TabItem6, editor.TabItem7}
            ShowTab(editor, page)
            Dim grid As DataGridView = page.AttachedControl.Controls.OfType(Of DataGridView)().Single()
            ' Each row's cells but its 序号 and its key, which stay with the position.
            Dim rows = Function() grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) String.Join("|", row.Cells.Cast(Of DataGridViewCell)().Where(Function(cell) cell.OwningColumn.DataPropertyName <> "序号" AndAlso cell.OwningColumn.DataPropertyName <> "Id2").Select(Function(cell) cell.Value & ""))).ToArray()
            Dim before As String() = rows()
            grid.CurrentCell = grid.Rows(1).Cells(1)
            editor.ToolStripButton40.PerformClick()
            Assert.Equal({before(1), before(0)}, rows().Take(2))
            Assert.Equal(0, grid.CurrentCell.RowIndex)
            editor.ToolStripButton41.PerformClick()
            Assert.Equal(before, rows())
            Assert.Equal(1, grid.CurrentCell.RowIndex)
        Next
        editor.Close()
    End Sub

    <Fact>
    Public Sub AddedQuotaRowComesRightAfterTheSelectionWithItsOwnKey()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem3)
        Dim grid = editor.DataGridViewX3
        grid.CurrentCell = grid.Rows(0).Cells(1)
        AnswerNextDialog(DialogResult.Cancel)
        editor.ButitemXjh.PerformClick()
        Assert.Equal(5, grid.Rows.Count)
        Assert.Equal("", grid.Rows(1).Cells(3).Value & "")
        Assert.True(Guid.TryParse(grid.Rows(1).Cells(23).Value & "", Nothing))
        Assert.Equal("挖掘机挖土 自卸汽车运土1km", grid.Rows(2).Cells(3).Value)
        Assert.Equal(1, grid.CurrentCell.RowIndex)
        editor.Close()
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedQuotaRowsAndSaveWritesItBack()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem3)
        Dim grid = editor.DataGridViewX3
        grid.ClearSelection()
        grid.Rows(1).Selected = True
        grid.Rows(2).Selected = True
        editor.删除定额子目ToolStripMenuItem.PerformClick()
        Assert.Equal({"人工挖土方 一二类土", "镀锌钢管安装 DN20"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) row.Cells(3).Value).ToArray())
        editor.ToolStripButton29.PerformClick()
        editor.Close()
        Assert.Equal(2, OpenQuotaEditor(False).DataGridViewX3.Rows.Count)
    End Sub

    <Fact>
    Public Sub CopyKeepsTheCellsAndCutEmptiesThem()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem5)
        Dim grid = editor.DataGridViewX5
        ' The block as dragged from its bottom-right corner, then from its top-left: the current
        ' cell stays where the drag began.
        For Each corner In {New Point(2, 1), New Point(1, 0)}
            grid.CurrentCell = grid.Rows(corner.Y).Cells(corner.X)
            grid.ClearSelection()
            For Each address In {New Point(1, 0), New Point(2, 0), New Point(1, 1), New Point(2, 1)}
                grid.Rows(address.Y).Cells(address.X).Selected = True
            Next
            editor.btncj.PerformClick()
            Assert.Equal({2, 2}, {editor.fzhang, editor.SelectedColumnCount})
            Assert.Equal({"水泥", "t", "中砂", "m3"}, {editor.fuzhi_shuzu_dangyuange(0, 0), editor.fuzhi_shuzu_dangyuange(0, 1), editor.fuzhi_shuzu_dangyuange(1, 0), editor.fuzhi_shuzu_dangyuange(1, 1)})
            Assert.Equal("中砂", grid.Rows(1).Cells(1).Value)
        Next
        ' With nothing selected, or the block without its corner (deselected by ctrl-click),
        ' nothing is copied or cut.
        grid.ClearSelection()
        editor.btncj.PerformClick()
        For Each address In {New Point(1, 0), New Point(2, 0), New Point(1, 1)}
            grid.Rows(address.Y).Cells(address.X).Selected = True
        Next
        editor.btcopy.PerformClick()
        Assert.Equal({"水泥", "中砂"}, {grid.Rows(0).Cells(1).Value, grid.Rows(1).Cells(1).Value})
        grid.Rows(1).Cells(2).Selected = True
        editor.btcopy.PerformClick()
        Assert.Equal("中砂", editor.fuzhi_shuzu_dangyuange(1, 0))
        Assert.Equal({"", "", "1"}, {grid.Rows(1).Cells(1).Value, grid.Rows(0).Cells(2).Value, grid.Rows(0).Cells(0).Value})
        editor.Close()
    End Sub

    <Fact>
    Public Sub RenumberWritesTheSerialNumbersAndLeavesTheUserNames()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem1)
        Dim grid = editor.DataGridViewX2
        grid.Rows(0).Cells(3).Value = "7"
        editor.ToolStripButton45.PerformClick()
        Assert.Equal({"1", "2"}, {grid.Rows(0).Cells(3).Value & "", grid.Rows(1).Cells(3).Value & ""})
        Assert.Equal("admin", grid.Rows(0).Cells(0).Value)
        editor.ToolStripButton44.PerformClick()
        Assert.Equal(1, grid.CurrentCell.RowIndex)
        editor.ToolStripButton43.PerformClick()
        Assert.Equal(0, grid.CurrentCell.RowIndex)
        editor.Close()
    End Sub

    <Fact>
    Public Sub EditingAPriceRecalculatesTheMargin()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem4)
        Dim grid = editor.DataGridViewX4
        EditCell(grid, 4, 0, "130")
        Assert.StartsWith("30", grid.Rows(0).Cells(7).Value & "")
        editor.Close()
    End Sub

    <Fact>
    Public Sub SaveKeepsAnEditAndQueryDropsAnUnsavedOne()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem6)
        editor.DataGridViewX6.Rows(0).Cells(1).Value = "钢钉"
        editor.ToolStripButton29.PerformClick()
        editor.DataGridViewX6.Rows(1).Cells(1).Value = "铁丝"
        editor.ToolStripButton7.PerformClick()
        Assert.Equal({"钢钉", "镀锌铁丝"}, {editor.DataGridViewX6.Rows(0).Cells(1).Value, editor.DataGridViewX6.Rows(1).Cells(1).Value})
        editor.Close()
        Assert.Equal("钢钉", OpenQuotaEditor(False).DataGridViewX6.Rows(0).Cells(1).Value)
    End Sub

    ' The catalogue pane, opened by a click on its title once the editor is shown, takes its
    ' designed width (the form's autoscale ran while it was folded).
    <Fact>
    Public Sub CataloguePaneOpensAtItsDesignedWidth()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem3)
        Raise(editor.NavigationPane2.TitlePanel, "OnClick", EventArgs.Empty)
        Assert.Equal(241, editor.NavigationPane2.Width)
        editor.Close()
    End Sub

    ' The 定额 tab with the catalogue pane open and the tree's top level chosen (its levels loaded).
    Private Shared Function OpenCatalogueRoot(ByVal editor As Form1) As TreeNode
        ShowTab(editor, editor.TabItem3)
        editor.NavigationPane2.Expanded = True
        Application.DoEvents()
        Dim root As TreeNode = editor.TreeView1.Nodes.Cast(Of TreeNode)().Single()
        editor.TreeView1.SelectedNode = root
        Return root
    End Function

    <Fact>
    Public Sub CategoryTreeLoadsLevelByLevelAndItsLeafFiltersTheQuotaGrid()
        Dim editor As Form1 = OpenQuotaEditor()
        Dim root As TreeNode = OpenCatalogueRoot(editor)
        Assert.Equal({"11", "12"}, root.Nodes.Cast(Of TreeNode)().Select(Function(node) node.Text).ToArray())
        editor.TreeView1.SelectedNode = root.Nodes(1)
        Dim leaf As TreeNode = root.Nodes(1).Nodes.Cast(Of TreeNode)().Single()
        editor.DataGridViewX3.CurrentCell = editor.DataGridViewX3.Rows(0).Cells(1)
        editor.TreeView1.SelectedNode = leaf
        Assert.Equal({3}, editor.DataGridViewX3.Rows.Cast(Of DataGridViewRow)().Where(Function(row) row.Visible).Select(Function(row) row.Index).ToArray())
        editor.增加定额子目ToolStripMenuItem1.PerformClick()
        Assert.True(editor.DataGridViewX3.Rows.Cast(Of DataGridViewRow)().All(Function(row) row.Visible))
        editor.Close()
    End Sub

    ' A level with no sublevels lists its product categories; choosing one of them comes back
    ' (their key is one the catalogue query can't read).
    <Fact>
    Public Sub ChoosingAProductCategoryComesBack()
        Dim editor As Form1 = OpenQuotaEditor()
        Dim root As TreeNode = OpenCatalogueRoot(editor)
        editor.TreeView1.SelectedNode = root.Nodes(0)
        Assert.Equal({"钢材", "水泥"}, root.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(node) node.Text).ToArray())
        MustReturn(Sub() editor.TreeView1.SelectedNode = root.Nodes(0).Nodes(0))
        Assert.Empty(root.Nodes(0).Nodes(0).Nodes)
        editor.Close()
    End Sub

    ' A level chosen while the catalogue can't be read gives the error and comes back.
    <Fact>
    Public Sub ChoosingALevelWithTheCatalogueMissingComesBackWithTheError()
        Dim editor As Form1 = OpenQuotaEditor()
        Dim root As TreeNode = OpenCatalogueRoot(editor)
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "ProductCatalog.mdb"))
        Try
            MustReturn(Sub() Assert.ThrowsAny(Of Exception)(Sub() editor.TreeView1.SelectedNode = root.Nodes(0)))
        Finally
            PrepareProgramFolder()
            editor.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOnAQuotaRowOpensForm3OnThatRowWithItsLabourAndMaterials()
        Dim editor As Form1 = OpenQuotaEditor()
        ShowTab(editor, editor.TabItem3)
        Dim grid = editor.DataGridViewX3
        grid.CurrentCell = grid.Rows(2).Cells(3)
        ribbonpad.My.MyProject.Forms.Form3 = Nothing
        Dim shown As List(Of String) = AnswerNextDialog(DialogResult.Cancel)
        Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(3, 2))
        Assert.Contains("3-1", shown)
        Assert.Contains("A3-1", shown)
        Dim lines As Form3 = ribbonpad.My.MyProject.Forms.Form3
        Assert.Equal({"普工", "10.15"}, {Column(lines.DataGridViewX1, 1).Single(), Column(lines.DataGridViewX1, 2).Single()})
        Assert.Equal({"标准砖", "5.236"}, {Column(lines.DataGridViewX7, 1).Single(), Column(lines.DataGridViewX7, 2).Single()})
        Assert.Equal({"圆钉", "2.36"}, {Column(lines.DataGridViewX8, 1).Single(), Column(lines.DataGridViewX8, 2).Single()})
        editor.Close()
    End Sub
End Class
