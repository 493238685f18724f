Imports System.IO
Imports DevComponents.DotNetBar
Imports ribbonpad

''' <summary>
''' Steps of frmMain's jobs that once went wrong: each test runs the job from the main window as the
''' program does (a button, a node, a cell) and fails where that step goes wrong.
''' </summary>
Public Class FrmMainSlipTests

    ' The working database, named as the open project when these tests open rows (OpenRows).
    Private Shared ReadOnly WorkingDatabase As String = Path.Combine(Application.StartupPath, "data.mdb")

    ' frmMain.vb:137-142: 保存 writes the grid's models over the category's list (delete, then
    ' insert), where a bare "insert into" failed with "Update Failed".
    <Fact>
    Public Sub SavingModelsReplacesTheCategorysList()
        Dim main As frmMain = OpenMainWindow()
        main.ComboBox12.SelectedIndex = 0
        main.DataGridViewX15.Rows(1).Cells(1).Value = "M005"
        Dim shown As List(Of String) = DialogsShownBy(Sub() main.ButtonItem73.PerformClick())
        Assert.Empty(shown)
        Assert.Equal({"M001", "M005", "M003"}, Query("Project-Files/MODELS.MDB", "select Buildings from modelsdb"))
        CloseAlerts()
        main.Close()
    End Sub

    ' frmMain.CategoryTree.vb:51/54: a code whose 2nd and 3rd characters are "/J" or "/R" gets its own image;
    ' :92: with the code list (password.MDB) unreadable, the leaf still lists its items from DATA.MDB
    ' instead of looping without end.
    <Fact>
    Public Sub CodeTreeLeafShowsItsKindAndItems()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem94.Checked = True
        Dim j As TreeNode = main.TreeView1.Nodes.Add("120000000", "A/J1")
        Dim r As TreeNode = main.TreeView1.Nodes.Add("130000000", "A/R1")
        main.TreeView1.SelectedNode = j
        main.TreeView1.SelectedNode = r
        Assert.Equal({6, 8}, {j.SelectedImageIndex, r.SelectedImageIndex})
        File.Delete(Path.Combine(Application.StartupPath, "password.MDB"))
        Dim leaf As TreeNode = main.TreeView1.Nodes.Add("[M001]", "底座")
        MustReturn(Sub() main.TreeView1.SelectedNode = leaf)
        Assert.Equal({"底板"}, leaf.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        main.Close()
    End Sub

    ' frmMain.TextMenuAndRefresh.vb: 载入数据 at the start selects the first 单据 kind, whose items (DATA.MDB t_item)
    ' must be there for its first child to be selected next, and fills the order list and the document lines.
    <Fact>
    Public Sub LoadingDataShowsTheDocumentTreeAndLists()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem8.PerformClick()
        Assert.Equal({"钢构件出库", "螺栓出库"}, main.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        Assert.Equal({"一号楼钢构件", "二号楼钢构件"}, Column(main.DataGridViewX1, 1))
        Dim document As Form单据编辑 = ribbonpad.My.MyProject.Forms.Form单据编辑
        Assert.Equal({"螺栓"}, Column(document.DataGridView1, 2))
        document.Dispose()
        main.Close()
    End Sub

    ' frmMain.RecordDetails.vb:23: clicking a row reads its material from STD.ACCDB in the program folder
    ' (the path lacked its "\"); :36: a material with no substitutes (替代品 NULL) goes on to its
    ' formulas instead of failing.
    <Fact>
    Public Sub ClickingRowShowsItsMaterialBreakdown()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase, New Object() {"1", "支架", "STD-001", "", "", "2", "10", "20"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Dim shown As List(Of String) = DialogsShownBy(Sub() Raise(main.DataGridViewX2, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))))
        Assert.Empty(shown)
        Assert.Equal({"需求量", "數量", "原數量", "損耗量", "單位轉換", "替代品", "構成公式", "工時公式", "物料控制"}, Column(main.DataGridViewX3, 1))
        Assert.Equal("7.54", Column(main.DataGridViewX3, 6)(1))
        main.Close()
    End Sub

    ' frmMain.RecordDetails.vb:237: a row stored at a B location (column 16 "[B01-[備註/…") reads its
    ' remark from PictureBase.accdb in the program's MMS folder (the path lacked both "\"); 删除 on it.
    <Fact>
    Public Sub ClickingLocationOfBStoreShowsItsRemark()
        Dim main As frmMain = OpenMainWindow()
        Dim store As String = Path.Combine(Application.StartupPath, "MMS", "PictureBase.accdb")
        Directory.CreateDirectory(Path.GetDirectoryName(store))
        File.WriteAllBytes(store, New Byte() {})
        Query(store, "create table [Table] (名稱 text, 編號 text, 備註 text)")
        Query(store, "insert into [Table] values ('01', '01', '防潮'), ('02', '02', NULL)")
        Query(store, "create table Img (圖 blob, 編號 text)")
        Query(store, "create table FileObject (位置 text, 狀態 text, 格位 text)")
        Dim rows As New List(Of Object())
        For Each location As String In {"[B01-[備註/xxxxx3", "[B02-[備註/xxxxx3", "[B01-[備註"}
            Dim cells(16) As Object
            cells(0) = rows.Count + 1 : cells(1) = "支架" : cells(2) = "STD-001" : cells(4) = "件" : cells(16) = location
            rows.Add(cells)
        Next
        OpenRows(main, WorkingDatabase, rows.ToArray())
        Dim click = Sub(row As Integer)
                        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(row).Cells(2)
                        DialogsShownBy(Sub() Raise(main.DataGridViewX2, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(2, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))))
                    End Sub
        ' A remark left empty (NULL) shows as empty; a location without its "/" shows only the store.
        click(1)
        Assert.Equal({"備註", ""}, {main.DataGridViewX4.Rows(0).Cells(1).Value, main.DataGridViewX4.Rows(0).Cells(2).Value})
        click(2)
        Assert.Equal("B01", main.Label7.Text)
        Assert.True(main.DataGridViewX4.Rows(0).IsNewRow)
        click(0)
        Assert.Equal("B01", main.Label7.Text)
        Assert.Equal({"備註", "防潮"}, {main.DataGridViewX4.Rows(0).Cells(1).Value, main.DataGridViewX4.Rows(0).Cells(2).Value})
        Assert.Equal(3D, main.NumericUpDown6.Value)
        ' 删除 (frmMain.RibbonAndEmbedding.vb RemoveCurrentRow) on the first row goes on to add the
        ' ticked remark's line.
        main.ButtonItem38.PerformClick()
        Assert.Contains("B01：備註=3 防潮", Column(main.DataGridViewX2, 16))
        main.Close()
    End Sub

    ' frmMain.RecalculateCheckCopy.vb/RowCommands.vb: rows copied (复制) are pasted by 粘贴 (ntyesorno was never set, so every
    ' paste said "未检测到可粘贴内容").
    <Fact>
    Public Sub CopiedRowIsPasted()
        Dim main As frmMain = OpenMainWindow()
        Dim table As DataTable = OpenRows(main, WorkingDatabase, New Object() {"1", "a"}, New Object() {"2", "b"}, New Object() {"3", "c"})
        CloseAlerts()
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(0).Selected = True
        main.ButtonItem15.PerformClick()
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.ButtonItem18.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of AlertPopup)())
        Assert.Equal({"a", "b", "a", "c"}, table.Rows.Cast(Of DataRow)().Select(Function(row) row(1).ToString()).ToArray())
        main.Close()
    End Sub

    ' frmMain.RowCommands.vb:42-75: rows copied together are pasted just below the current row, in the order
    ' they stand (they went in before the last row, wherever the current row was).
    <Fact>
    Public Sub CopiedRowsArePastedInOrderBelowTheCurrentRow()
        Dim main As frmMain = OpenMainWindow()
        Dim table As DataTable = OpenRows(main, WorkingDatabase, New Object() {"1", "a"}, New Object() {"2", "b"}, New Object() {"3", "c"}, New Object() {"4", "d"})
        CloseAlerts()
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(0).Selected = True
        main.DataGridViewX2.Rows(1).Selected = True
        main.ButtonItem15.PerformClick()
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.ButtonItem18.PerformClick()
        Assert.Equal({"a", "b", "a", "b", "c", "d"}, table.Rows.Cast(Of DataRow)().Select(Function(row) row(1).ToString()).ToArray())
        main.Close()
    End Sub

    ' frmMain.SubmitAndRowStyles.vb:179-183: 刷新 drops the rows without a name, the last one too (the key check then
    ' read the row after the deleted one, past the end).
    <Fact>
    Public Sub RefreshDropsUnnamedLastRow()
        Dim main As frmMain = OpenMainWindow()
        Dim table As DataTable = OpenRows(main, WorkingDatabase, New Object() {"1", "a"}, New Object() {"2", ""}, New Object() {"3", "b"}, New Object() {"4", ""})
        main.ButtonItem32.PerformClick()
        Assert.Equal({"a", "b"}, Column(main.DataGridViewX2, 1))
        Assert.Equal({"1", "2"}, Column(main.DataGridViewX2, 0))
        Assert.Equal("就绪", main.LabelItem7.Text)
        CloseAlerts()
        main.Close()
    End Sub

    ' frmMain.FormulaLines.vb:130: each ticked formula line counts the group rows above anew (the count ran on
    ' from one ticked line to the next).
    <Fact>
    Public Sub FormulaLinesEachTakeTheirGroup()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase, New Object() {"1", "基础", ""}, New Object() {"2", "垫层", "C15"})
        main.DataGridViewX4.Rows.Add(True, "L", "2*3", "", "外墙", "", "")
        main.DataGridViewX4.Rows.Add(True, "H", "4", "", "内墙", "", "")
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        main.ButtonItem37.PerformClick()
        Assert.Equal({"", "", "1基础", "1基础"}, Column(main.DataGridViewX2, 5))
        main.Close()
    End Sub

    ' frmMain.PriceLimitRows.vb:120: the price list numbers its parts from 1 (the renumbering ran four times on).
    <Fact>
    Public Sub PriceListNumbersPartsFromOne()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase)
        main.ButtonItem96.Checked = True
        main.TreeView3.SelectedNode = main.TreeView3.Nodes(0).Nodes(0)
        Dim shown As IEnumerable(Of DataGridViewRow) = main.DataGridViewX17.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible AndAlso Not r.IsNewRow)
        Assert.Equal({"1 L001", "2 L002"}, shown.Select(Function(r) r.Cells(0).Value & " " & r.Cells(3).Value).ToArray())
        main.Close()
    End Sub

    ' frmMain.FormulaSheetClick.vb: a tick of either box takes every sheet line that it replaces off the sheet
    ' (removing while walking the rows stopped the walk under Mono, and skipped the next line on
    ' Windows).
    <Fact>
    Public Sub TicksReplaceTheirSheetLines()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem2
        For Each box As Integer In {2, 1}
            Dim sheet As DataGridView = If(box = 2, main.DataGridViewX11, main.DataGridViewX7)
            main.DataGridViewX6.Rows.Clear()
            For Each code As String In {"1", "1.1", "1.1.1", "1.1.2"}
                Dim cells(25) As Object
                cells(0) = code : cells(1) = False : cells(2) = False : cells(3) = "管" & code : cells(13) = "100" : cells(16) = "150" : cells(20) = "管道"
                main.DataGridViewX6.Rows.Add(cells)
            Next
            Application.DoEvents()
            ' Each step: the rows clicked, then the codes of the sheet's lines.
            For Each [step] As String() In {({"2 3 2", "1.1.2"}), ({"2", "1.1.2 1.1.1"}), ({"1", "1.1"}), ({"1", ""}), ({"2 3", "1.1.1 1.1.2"}), ({"0", "1"})}
                For Each row As String In [step](0).Split(" "c)
                    ClickCell(main.DataGridViewX6, box, CInt(row))
                Next
                Assert.Equal([step](1), String.Join(" ", Column(sheet, 11)))
            Next
        Next
        ' Unticking one unit's property box takes only that unit's line off the sheet.
        main.DataGridViewX6.Rows.Clear()
        For Each code As String In {"1", "2"}
            Dim cells(25) As Object
            cells(0) = code : cells(1) = False : cells(2) = False : cells(3) = "管" & code : cells(13) = "100" : cells(20) = "管道"
            main.DataGridViewX6.Rows.Add(cells)
        Next
        For Each row As Integer In {0, 1, 0}
            ClickCell(main.DataGridViewX6, 2, row)
        Next
        Assert.Equal("2", String.Join(" ", Column(main.DataGridViewX11, 11)))
        main.Close()
    End Sub

    ' frmMain.FormulaSheetClick.vb:437-447: a ticked property's sheet line, numbered 1, gets its formula and
    ' result (the sheets kept a blank entry line, which took the number and the two cells).
    <Fact>
    Public Sub TickedPropertyLineGetsItsFormulaAndResult()
        Dim main As frmMain = OpenMainWindow()
        main.TabControl1.SelectedTab = main.TabItem2
        Dim cells(25) As Object
        cells(0) = "1.1" : cells(1) = False : cells(2) = False : cells(3) = "管" : cells(16) = "300" : cells(20) = "管道"
        main.DataGridViewX6.Rows.Add(cells)
        ClickCell(main.DataGridViewX6, 2, 0)
        Assert.Equal({"1", "管", "3", "3"}, {0, 1, 7, 8}.Select(Function(i) Column(main.DataGridViewX11, i).Single()).ToArray())
        main.Close()
    End Sub

    ' frmMain.MarksAndPages.vb: rows marked 失效 (DY失效) lose the mark by 全部恢复 and by 恢复 on selected cells,
    ' and the pages (上一个, 下一个) show them grey (those four tested the prefix DY有效, never written).
    <Fact>
    Public Sub MarkedRowsAreUnmarkedAndShownGrey()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase, New Object() {"1", "a"}, New Object() {"2", "b"}, New Object() {"3", "c"})
        main.TabControl1.SelectedTab = main.TabItem7
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(0).Selected = True
        main.ButtonItem29.PerformClick()
        Assert.Equal({"a", "DY失效b", "DY失效c"}, Column(main.DataGridViewX2, 1))
        main.DataGridViewX2.ClearSelection()
        main.DataGridViewX2.Rows(1).Cells(3).Selected = True
        main.ButtonItem28.PerformClick()
        Assert.Equal({"a", "b", "DY失效c"}, Column(main.DataGridViewX2, 1))
        main.ButtonItem30.PerformClick()
        Assert.Equal({"a", "b", "c"}, Column(main.DataGridViewX2, 1))
        ' Two project files in a folder, the first holding a marked row; pages turn through them.
        Dim folder As String = ProjectFolder("slip-pages")
        Query(Path.Combine(folder, "工程A.mdb"), "update gclys set 编号='DY失效A-2' where 编号='A-2'")
        main.LabelItem6.Text = Path.Combine(folder, "工程A.mdb")
        Dim grey As Func(Of Color()) = Function() main.DataGridViewX2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.DefaultCellStyle.ForeColor).ToArray()
        Member(Of ButtonItem)(main, "ButtonItem133").PerformClick()
        Assert.Equal({Color.Black, Color.DarkGray, Color.Black}, grey())
        Member(Of ButtonItem)(main, "ButtonItem133").PerformClick()
        main.ButtonItem132.PerformClick()
        Assert.Equal({Color.Black, Color.DarkGray, Color.Black}, grey())
        main.Close()
    End Sub

    ' frmMain.TextMenuAndRefresh.vb:52: 上移 on 材料出库单明细 moves the line of the document, not the project's row as well.
    <Fact>
    Public Sub MoveUpOnDocumentTabMovesOnlyTheDocumentLine()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase, New Object() {"1", "a"}, New Object() {"2", "b"})
        Dim document As Form单据编辑 = ribbonpad.My.MyProject.Forms.Form单据编辑
        document.Show()
        document.DataGridView1.Rows.Add("1", "X")
        document.DataGridView1.Rows.Add("2", "Y")
        document.DataGridView1.CurrentCell = document.DataGridView1.Rows(1).Cells(1)
        main.TabControl1.SelectedTab = main.TabItem29
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(1).Cells(1)
        Member(Of ButtonItem)(main, "ButtonItem224").PerformClick()
        Assert.Equal({"Y", "X"}, Column(document.DataGridView1, 1).Take(2).ToArray())
        Assert.Equal({"a", "b"}, Column(main.DataGridViewX2, 1))
        document.Close()
        main.Close()
    End Sub

    ' frmMain.RibbonAndEmbedding.vb:169 and Totals.vb:147: the sheet's last line spells row 10's amount in capital
    ' numerals, after 全 when row 8's formula has it (digits came out, and 全 was looked for in the
    ' result).
    <Fact>
    Public Sub SheetSpellsTheAmountInCapitals()
        Dim main As frmMain = OpenMainWindow()
        OpenRows(main, WorkingDatabase, New Object() {"1", "a", "", "", "", "4", "25", "100"})
        Dim sheet As DataGridView = main.DataGridViewX16
        For Each formula As String In {"", "", "", "", "", "", "", "", "全2^3", "", "123", "", ""}
            sheet.Rows.Add(sheet.Rows.Count + 1, "", formula, "", "", "")
        Next
        main.ChangePending = True
        main.ButtonItem80.PerformClick()
        Assert.Equal("全壹佰贰拾叁元整", sheet.Rows(11).Cells(4).Value)
        CloseAlerts()
        main.Close()
    End Sub

    ' frmMain.ParameterFiles.vb: 删除参数文件 deletes the chosen parameter file (My.Computer's DeleteFile threw
    ' on a file under Mono); 恢复示例参数 makes the sample 參數範例 again from 範例檔 (it deleted 範例檔 first).
    <Fact>
    Public Sub ParameterFileIsDeletedAndTheSampleRestored()
        Dim main As frmMain = OpenMainWindow()
        Dim folder As String = Path.Combine(Application.StartupPath, "檔案儲存")
        File.Copy(Path.Combine(folder, "範例檔.mdb"), Path.Combine(folder, "旧参数.mdb"), True)
        main.ButtonItem86.PerformClick()
        Dim row As Integer = Array.IndexOf(Column(main.DataGridViewX18, 1), "旧参数")
        main.DataGridViewX18.CurrentCell = main.DataGridViewX18.Rows(row).Cells(1)
        Raise(main.DataGridViewX18, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        main.ButtonItem89.PerformClick()
        Assert.Equal({"範例檔"}, Column(main.DataGridViewX18, 1))
        main.ButtonItem90.PerformClick()
        Assert.Equal({"參數範例", "範例檔"}, Column(main.DataGridViewX18, 1).OrderBy(Function(n) n, StringComparer.Ordinal))
        File.Delete(Path.Combine(folder, "參數範例.mdb"))
        main.Close()
    End Sub

    ' frmMain.TextFilesAndPictures.vb:94-108: 打开文本 and 保存文本 act on the editor that had the focus (the codes
    ' set and the codes tested differed, so both did nothing).
    <Fact>
    Public Sub TextMenuOpensAndSavesTheFocusedEditor()
        Dim main As frmMain = OpenMainWindow()
        Dim file As String = Path.Combine(Path.GetTempPath(), "slip-text.txt")
        IO.File.WriteAllText(file, "说明文字")
        main.TabControl1.SelectedTab = main.TabItem8
        main.Activate()
        main.RichTextBox7.Focus()
        Application.DoEvents()
        Assert.True(main.RichTextBox7.Focused)
        DialogsShownBy(Sub() main.打开文本ToolStripMenuItem.PerformClick())
        main.OpenFileDialog3.FileName = file
        Raise(main.OpenFileDialog3, "OnFileOk", New System.ComponentModel.CancelEventArgs())
        Assert.Equal("说明文字", main.RichTextBox7.Text)
        main.RichTextBox7.Text = "改过"
        main.RichTextBox7.Focus()
        Application.DoEvents()
        DialogsShownBy(Sub() main.保存文本ToolStripMenuItem.PerformClick())
        main.SaveFileDialog3.FileName = file
        Raise(main.SaveFileDialog3, "OnFileOk", New System.ComponentModel.CancelEventArgs())
        Assert.Equal("改过", IO.File.ReadAllText(file))
        main.Close()
    End Sub

End Class
