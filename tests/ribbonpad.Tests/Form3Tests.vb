Imports System.IO
Imports ribbonpad

''' <summary>
''' Form3 (the composition of one quota row, opened from the quota editor Form1) and Form3构件 (the
''' component catalogue, opened from the main window), through their own controls.
''' </summary>
Public Class Form3Tests

    ''' <summary>
    ''' Form3 (its default instance, which the quota editor's double-click opens) on the editor's first
    ''' 定额 row; shown modeless, so that the test can use it.
    ''' </summary>
    Private Function OpenOnQuotaRow(Optional ByVal prepare As Boolean = True) As Form3
        If prepare Then PrepareProgramFolder()
        ribbonpad.My.MyProject.Forms.Form1 = Nothing
        Dim editor As Form1 = ribbonpad.My.MyProject.Forms.Form1
        editor.Show()
        editor.TabControl1.SelectedTab = editor.TabItem3
        editor.DataGridViewX3.CurrentCell = editor.DataGridViewX3.Rows(0).Cells(3)
        ribbonpad.My.MyProject.Forms.Form3 = Nothing
        Dim f As Form3 = ribbonpad.My.MyProject.Forms.Form3
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Picks an entry in a side tree, on its tab.</summary>
    Private Shared Sub SelectChild(ByVal tab As DevComponents.DotNetBar.TabItem, ByVal tree As TreeView, ByVal text As String)
        CType(tab.AttachedControl.Parent, DevComponents.DotNetBar.TabControl).SelectedTab = tab
        tree.SelectedNode = tree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = text)
    End Sub

    <Fact>
    Public Sub Form3_FillsFromTheRow_RecalculatesAndPublishesBack_InTheFormItReadsAgain()
        Dim f = OpenOnQuotaRow()
        Assert.Equal("1-1", f.TextBox2.Text)
        Assert.Equal("人工挖土方 一二类土", f.DataGridViewX2.Rows(0).Cells(1).Value)
        Assert.Equal("建筑工程", f.ComboBox1.Text)
        Assert.Equal({"普工", "技工"}, f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal("水泥/P.O42.5/袋装/50kg/t", f.TreeView2.Nodes(0).Nodes(0).Text)

        ' The row's 普工 line with a new quantity, and one entry on each list from its tree.
        f.DataGridViewX1.Rows(0).Cells(2).Value = "2"
        SelectChild(f.TabItem2, f.TreeView1, "技工") : f.DataGridViewX1.Rows(1).Cells(2).Value = "1"
        SelectChild(f.TabItem3, f.TreeView2, "水泥/P.O42.5/袋装/50kg/t") : f.DataGridViewX7.Rows(0).Cells(2).Value = "10"
        SelectChild(f.TabItem4, f.TreeView3, "圆钉/50mm/铁钉/1kg/kg") : f.DataGridViewX8.Rows(0).Cells(2).Value = "4"
        SelectChild(f.TabItem5, f.TreeView4, "履带式推土机") : f.DataGridViewX6.Rows(0).Cells(2).Value = "0.5"
        f.buttonX3.PerformClick()
        ' 人工 2×85 + 1×110; 材料 10×360×1.02 + 4×5.5; 机械 0.5×735; 定额基价, 市场价 and 成本价 their sums.
        Dim totals = f.DataGridViewX2.Rows(0)
        Assert.Equal(280, CDbl(totals.Cells(7).Value), 2)
        Assert.Equal(3694, CDbl(totals.Cells(8).Value), 1)
        Assert.Equal(367.5, CDbl(totals.Cells(9).Value), 2)
        Assert.Equal(4341.5, CDbl(totals.Cells(3).Value), 1)
        Assert.Equal(5122, CDbl(totals.Cells(4).Value), 1)
        Assert.Equal(4836, CDbl(totals.Cells(5).Value), 1)
        Assert.Equal("-11%", totals.Cells(6).Value)

        f.buttonX4.PerformClick()
        Assert.True(f.IsDisposed)
        Dim row = ribbonpad.My.MyProject.Forms.Form1.DataGridViewX3.Rows(0)
        Assert.Equal(4341.5, CDbl(row.Cells(5).Value), 1)
        Assert.Equal(280, CDbl(row.Cells(9).Value), 2)
        Assert.Equal("普工=2；技工=1；", row.Cells(12).Value)
        Assert.Equal("水泥/P.O42.5/袋装/50kg/t=10；", row.Cells(13).Value)
        Assert.Equal("履带式推土机=0.5；", row.Cells(15).Value)

        ' Opened again on the row, the lists come back as they were published.
        Dim again As Form3 = ribbonpad.My.MyProject.Forms.Form3
        again.Show()
        Assert.Equal("普工", again.DataGridViewX1.Rows(0).Cells(1).Value)
        Assert.Equal("1", again.DataGridViewX1.Rows(1).Cells(2).Value)
        Assert.Equal("水泥", again.DataGridViewX7.Rows(0).Cells(1).Value)
        Assert.Equal("袋装", again.DataGridViewX7.Rows(0).Cells(5).Value)
        Assert.Equal("4", again.DataGridViewX8.Rows(0).Cells(2).Value)
        Assert.Equal("0.5", again.DataGridViewX6.Rows(0).Cells(2).Value)
        again.Close()
    End Sub

    ' A 定额 whose 专业范围 is empty (NULL) leaves the box empty and still loads the trees.
    <Fact>
    Public Sub Form3_QuotaWithoutRange_StillLoadsItsTrees()
        PrepareProgramFolder()
        Query(Path.Combine(Application.StartupPath, "image", "主题库", "专业数据.accdb"), "update Detree set 专业范围=NULL")
        Dim f = OpenOnQuotaRow(False)
        Assert.Equal("", f.ComboBox1.Text)
        Assert.Equal({"普工", "技工"}, f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub Form3_RowMenu_EditsTheGridOfTheSelectedTab()
        Dim f = OpenOnQuotaRow()
        SelectChild(f.TabItem5, f.TreeView4, "履带式推土机")
        SelectChild(f.TabItem2, f.TreeView1, "普工")
        SelectChild(f.TabItem2, f.TreeView1, "技工")
        Dim labour = f.DataGridViewX1.Rows.Count, machines = f.DataGridViewX6.Rows.Count
        f.DataGridViewX1.ClearSelection()
        f.DataGridViewX1.Rows(labour - 1).Selected = True
        f.删除选中行ToolStripMenuItem.PerformClick()
        Assert.Equal(labour - 1, f.DataGridViewX1.Rows.Count)
        Assert.Equal("普工", f.DataGridViewX1.Rows(labour - 2).Cells(1).Value)
        f.TabControl1.SelectedTab = f.TabItem5
        f.删除所有行ToolStripMenuItem.PerformClick()
        Assert.Equal(0, f.DataGridViewX6.Rows.Count)
        Assert.Equal(labour - 1, f.DataGridViewX1.Rows.Count)
        Assert.NotEqual(0, machines)
        f.Close()
    End Sub

    ''' <summary>
    ''' Form3构件 opened by the main window's 构件库 button, as the program opens it. Its own load
    ''' stays behind the hidden check, so the catalogue is loaded with 文件 → 刷新 and a component
    ''' browsed to its leaf.
    ''' </summary>
    Private Function OpenCatalogueOnBeam() As Form3构件
        ribbonpad.My.MyProject.Forms.Form3构件 = Nothing
        OpenMainWindow().ButtonItem36.PerformClick()
        Dim f As Form3构件 = ribbonpad.My.MyProject.Forms.Form3构件
        Application.DoEvents()
        Assert.Equal(0, f.TreeView1.Nodes.Count)
        f.TabControl1.SelectedTab = f.TabPage1
        f.刷新ToolStripMenuItem.PerformClick()
        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1")
        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1").Nodes("2")
        Return f
    End Function

    ''' <summary>A value from one of the program's database files, read through the program's OleDb.</summary>
    Private Shared Function Scalar(ByVal database As String, ByVal sql As String, ByVal key As String) As Object
        Using connection As Common.DbConnection = ProgramDatabase(database)
            connection.Open()
            Dim command = connection.CreateCommand()
            command.CommandText = sql
            Dim parameter = command.CreateParameter()
            parameter.Value = key
            command.Parameters.Add(parameter)
            Return command.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub Catalogue_BrowsedLeaf_IsCopiedIntoTheMainWindowsGrids()
        Dim f = OpenCatalogueOnBeam()
        Assert.Equal({"混凝土构件", "砌体构件"}, f.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal(2, f.TreeView1.Nodes("1").Nodes.Count)
        Assert.NotNull(f.PictureBox2.Image)
        Assert.Equal("b×h×L", f.DataGridViewX1.Rows(0).Cells(1).Value)
        Assert.Equal("0.6", f.DataGridViewX3.Rows(1).Cells(2).Value)

        Dim picture = f.PictureBox2.Image
        f.Button2.PerformClick()
        Dim main = ribbonpad.My.MyProject.Forms.frmMain
        Assert.True(f.IsDisposed OrElse Not f.Visible)
        Assert.Equal({"混凝土体积", "模板面积"}, ColumnValues(main.DataGridViewX4, 1))
        Assert.Equal({"b", "h", "L"}, ColumnValues(main.DataGridViewX5, 1))
        Assert.Equal("选中的是： 矩形梁", main.Label7.Text)
        Assert.Same(picture, main.PictureBox2.Image)
    End Sub

    <Fact>
    Public Sub Catalogue_TreeEdits_AddSaveAndDeleteNodes()
        Dim f = OpenCatalogueOnBeam()
        Dim column = f.TreeView1.Nodes("4")
        f.TreeView1.SelectedNode = column
        f.新建构件ToolStripMenuItem.PerformClick()
        Dim added = column.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "新节点")
        Assert.Equal(4L, Scalar("db.mdb", "select parentid from jjcategory where ID=?", added.Name))

        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1").Nodes("3")
        Dim shown = AnswerNextDialog(DialogResult.OK)
        f.保存ToolStripMenuItem.PerformClick()
        Assert.Contains("保存成功", shown)

        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1").Nodes("2")
        AnswerNextDialog(DialogResult.Yes)
        f.删除构件ToolStripMenuItem.PerformClick()
        Assert.False(f.TreeView1.Nodes("1").Nodes.ContainsKey("2"))
        Assert.Null(Scalar("ribbonaccess.mdb", "select 节点ID from 构件出入次序表 where 节点ID=?", "2"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_ItemMenus_AddMoveAndDeleteRows()
        Dim f = OpenCatalogueOnBeam()
        ' 参数: the current row moves above the one before it.
        f.DataGridViewX3.CurrentCell = f.DataGridViewX3.Rows(2).Cells(1)
        f.上移一行ToolStripMenuItem.PerformClick()
        Assert.Equal({"b", "L", "h"}, ColumnValues(f.DataGridViewX3, 1))
        ' 公式: 新增项目 adds a row and 删除项目 deletes the selected one.
        Dim formulas = f.DataGridViewX1.Rows.Count
        f.DataGridViewX1.CurrentCell = f.DataGridViewX1.Rows(0).Cells(0)
        Dim items = f.ContextMenuStrip4.Items.Cast(Of ToolStripItem)()
        items.First(Function(item) item.Text = "新增项目").PerformClick()
        Assert.Equal(formulas + 1, f.DataGridViewX1.Rows.Count)
        f.DataGridViewX1.ClearSelection()
        f.DataGridViewX1.Rows(0).Cells(0).Selected = True
        items.First(Function(item) item.Text = "删除项目").PerformClick()
        Assert.Equal(formulas, f.DataGridViewX1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_Save_WritesOnlyTheSelectedNodesRow()
        Dim f = OpenCatalogueOnBeam()
        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1").Nodes("3")
        AnswerNextDialog(DialogResult.OK)
        f.保存ToolStripMenuItem.PerformClick()
        Assert.Equal("3", Scalar("ribbonaccess.mdb", "select ID1 from 构件节点信息表 where ID=?", "矩形柱"))
        Assert.Equal("2", Scalar("ribbonaccess.mdb", "select ID from 构件节点信息表 where ID1=?", "2"))
        Assert.Equal("4", Scalar("ribbonaccess.mdb", "select name from 构件节点信息表 where ID1=?", "5"))
        ' The other catalogue's and the other nodes' directories stay as they were.
        Assert.Equal("4", Scalar("ribbonaccess.mdb", "select 目录 from 构件目录信息表 where 编号=?", "4"))
        Assert.Equal("4", Scalar("ribbonaccess.mdb", "select 目录 from 构件节点信息表 where ID=?", "5"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_LeafWithoutPicture_StillShowsItsFormulasAndParameters()
        Dim f = OpenCatalogueOnBeam()
        Query("db.mdb", "update jjcategory set imagedata=NULL where ID=3")
        f.TreeView1.SelectedNode = f.TreeView1.Nodes("1").Nodes("3")
        Assert.Null(f.PictureBox2.Image)
        Assert.Equal("b×h×H", f.DataGridViewX1.Rows(0).Cells(1).Value)
        Assert.Equal("0.5", f.DataGridViewX3.Rows(0).Cells(2).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_InsertRow_AboveTheSelectedFirstRow()
        Dim f = OpenCatalogueOnBeam()
        Dim rows = f.DataGridViewX3.Rows.Count
        f.DataGridViewX3.CurrentCell = f.DataGridViewX3.Rows(0).Cells(1)
        f.DataGridViewX3.ClearSelection()
        f.DataGridViewX3.Rows(0).Selected = True
        f.插入一行ToolStripMenuItem.PerformClick()
        Assert.Equal(rows + 1, f.DataGridViewX3.Rows.Count)
        Assert.Equal("b", f.DataGridViewX3.Rows(1).Cells(1).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_ImportedPicture_IsStored_ThenDeleted()
        Dim f = OpenCatalogueOnBeam()
        Dim leaf As Image = f.PictureBox2.Image
        Dim picture As String = Path.Combine(Path.GetTempPath(), "form3-picture.png")
        Using art As New Bitmap(32, 24)
            art.Save(picture, Imaging.ImageFormat.Png)
        End Using
        ' The file dialog is answered with the picture's path; a message that Mono's dialog shows
        ' about a folder it cannot find is dismissed, and a dialog that does not take the answer is
        ' closed after two seconds.
        Dim ticks As Integer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(d) d.Modal)
                If dialog Is Nothing Then Return
                Dim name As ComboBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown)
                ticks += 1
                If name Is Nothing OrElse ticks > 20 Then
                    dialog.Close()
                ElseIf ticks Mod 5 = 1 Then
                    name.Text = picture
                    dialog.BeginInvoke(New Action(AddressOf CType(dialog.AcceptButton, Button).PerformClick))
                End If
            End Sub
        timer.Start()
        f.导入图形ToolStripMenuItem.PerformClick()
        timer.Stop()
        ' The import is stored in ribbonaccess.mdb; the box shows the leaf's picture again, read
        ' anew from db.mdb jjcategory.
        Assert.NotSame(leaf, f.PictureBox2.Image)
        Assert.Equal(leaf.Size, f.PictureBox2.Image.Size)
        Assert.NotNull(Scalar("ribbonaccess.mdb", "select 节点图片 from 构件节点信息表 where ID=?", "2"))

        f.删除图片ToolStripMenuItem.PerformClick()
        Assert.Null(f.PictureBox2.Image)
        Assert.IsType(Of DBNull)(Scalar("ribbonaccess.mdb", "select 节点图片 from 构件节点信息表 where ID=?", "2"))
        f.Close()
    End Sub
End Class
