Imports System.IO
Imports ribbonpad
Imports ribbonpad.aisbdDataSetTableAdapters

''' <summary>
''' The databases through the program's own code: the Jet forms of the OleDb replacement, each in a
''' job that uses it, and the generated TableAdapterManager writing a DataSet back.
''' </summary>
Public Class DatabaseTests

    ' frmMain.vb LoadGridFromDatabase: a category is the MODELS.MDB table of its name, which the job
    ' brackets with a "]" doubled ([型]]材]); the table is made here under a back-quoted name.
    <Fact>
    Public Sub CategoryWithBracketInItsNameLoadsItsTable()
        Dim main As frmMain = OpenMainWindow()
        Query("Project-Files/MODELS.MDB", "create table `型]材` (Buildings text)")
        Query("Project-Files/MODELS.MDB", "insert into `型]材` values ('H200')")
        main.ComboBox12.Items.Add("型]材")
        main.ComboBox12.SelectedItem = "型]材"
        Assert.Equal({"H200"}, Column(main.DataGridViewX15, 1))
        main.Close()
    End Sub

    ' frmMain.ParameterFiles.vb: 保存 writes the sheet over the parameter file's rows ("DELETE  * FROM", then
    ' an insert whose "?" take the values in the order added), and choosing the file reads them back.
    <Fact>
    Public Sub SavedSheetIsReadBackFromItsParameterFile()
        Dim main As frmMain = OpenMainWindow()
        main.ButtonItem86.PerformClick()
        Dim choose As Action =
            Sub()
                main.DataGridViewX18.CurrentCell = main.DataGridViewX18.Rows(0).Cells(1)
                Raise(main.DataGridViewX18, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
            End Sub
        choose()
        main.DataGridViewX16.Rows(1).Cells(2).Value = "0.5*0.5*3"
        main.DataGridViewX16.Rows(1).Cells(5).Value = "改"
        main.ButtonItem87.PerformClick()
        main.DataGridViewX16.Rows.Clear()
        choose()
        Dim saved As IEnumerable(Of DataGridViewRow) = main.DataGridViewX16.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells(2).Value & "" <> "")
        Assert.Equal({"1 2*3 m2 ", "2 0.5*0.5*3 m3 改", "3 0.3*0.6*6 m3 "}, saved.Select(Function(r) CStr(r.Cells(0).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value & " " & r.Cells(5).Value)).ToArray())
        main.Close()
    End Sub

    ' A database file that is not there fails to open, as with Jet, and is not made: a row's
    ' material list (STD.ACCDB) missing, the job shows its error and lists nothing.
    <Fact>
    Public Sub MissingDatabaseFileFailsToOpen()
        Dim main As frmMain = OpenMainWindow()
        Dim file As String = Path.Combine(Application.StartupPath, "STD.ACCDB")
        IO.File.Delete(file)
        OpenRows(main, Path.Combine(Application.StartupPath, "data.mdb"), New Object() {"1", "支架", "STD-001"})
        main.DataGridViewX2.CurrentCell = main.DataGridViewX2.Rows(0).Cells(1)
        Dim shown As List(Of String) = DialogsShownBy(Sub() Raise(main.DataGridViewX2, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))))
        Assert.NotEmpty(shown)
        Assert.Empty(Column(main.DataGridViewX3, 1))
        Assert.False(IO.File.Exists(file))
        main.Close()
    End Sub

    ' The manager as generated code is used: an adapter for each table that it is to write.
    Private Shared Function NewManager() As TableAdapterManager
        Return New TableAdapterManager With {.乙供木工TableAdapter = New 乙供木工TableAdapter(), .主材明细表TableAdapter = New 主材明细表TableAdapter(), .成本分析表TableAdapter = New 成本分析表TableAdapter()}
    End Function

    ' The three tables as the working database holds them.
    Private Shared Function Read(ByVal manager As TableAdapterManager) As aisbdDataSet
        Dim data As New aisbdDataSet()
        manager.乙供木工TableAdapter.Fill(data.乙供木工)
        manager.主材明细表TableAdapter.Fill(data.主材明细表)
        manager.成本分析表TableAdapter.Fill(data.成本分析表)
        Return data
    End Function

    ' UpdateAll writes the added, changed and deleted rows of several tables in one transaction: all
    ' of them, or, when one fails, none.
    <Fact>
    Public Sub UpdateAllWritesChangesOfSeveralTablesInOneTransaction()
        PrepareProgramFolder()
        Dim manager As TableAdapterManager = NewManager()
        Dim data As aisbdDataSet = Read(manager)
        data.乙供木工.Rows.Add(Nothing, "1", "木工", "二级", "工日", "10", "150", "1500")
        data.乙供木工.Rows.Add(Nothing, "2", "木工", "一级", "工日", "5", "180", "900")
        data.成本分析表.Rows.Add(Nothing, "1", "基础", "1000", "800", "200", "20%")
        Assert.Equal(3, manager.UpdateAll(data))

        data = Read(manager)
        data.乙供木工.Rows(0)("数量") = "12"
        data.乙供木工.Rows(1).Delete()
        data.主材明细表.Rows.Add(Nothing, "1", "基础", "钢材", "C-1", "钢筋", "HRB400", "t", "2", "4200", "8400", "")
        Assert.Equal(3, manager.UpdateAll(data))
        data = Read(manager)
        Assert.Equal({"二级 12"}, data.乙供木工.Rows.Cast(Of DataRow)().Select(Function(r) r("级别") & " " & r("数量")).ToArray())
        Assert.Equal({"钢筋"}, Values(data.主材明细表, "名称"))
        Assert.Equal({"基础"}, Values(data.成本分析表, "项目名称"))

        ' A row deleted here that is gone from the file already: the update fails, and the change and
        ' the added row before it are not kept either.
        data.成本分析表.Rows(0)("利润") = "300"
        data.主材明细表.Rows.Add(Nothing, "2", "基础", "钢材", "C-2", "型钢", "H200", "t", "1", "4500", "4500", "")
        data.乙供木工.Rows(0).Delete()
        Query("data.mdb", "delete from 乙供木工")
        Assert.ThrowsAny(Of Exception)(Function() manager.UpdateAll(data))
        data = Read(manager)
        Assert.Equal({"200"}, Values(data.成本分析表, "利润"))
        Assert.Equal({"钢筋"}, Values(data.主材明细表, "名称"))
    End Sub

End Class
