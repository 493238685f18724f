Imports DevComponents.DotNetBar
Imports ribbonpad

''' <summary>
''' Formulas typed into the project grid and the totals sheet, computed through Jisuan and
''' EvaluateScript (frmMain.ProjectGridEdit, FormulaEvaluation, ModulePictureAndBranches, Totals), and
''' the AutoCAD buttons (frmMain.RibbonAndEmbedding, ParameterFiles).
''' </summary>
Public Class FormulaAndCadTests

    ' The project grid bound to a copy of gclys holding one row, as after opening a project.
    Private Shared Function OpenRow(ByVal main As frmMain, ByVal quantity As String, ByVal price As String, ByVal total As String) As DataGridViewRow
        OpenRows(main, Application.StartupPath & "\test.mdb", New Object() {"1", "A-1", "基础土方开挖", "", "", quantity, price, total, "", "", "", ""})
        Return main.DataGridViewX2.Rows(0)
    End Function

    ' The 计算式 cell gives the quantity and the total; a name that the project defines stands for
    ' its value; √ takes the square root; a formula that cannot be read gives 0, as the code says.
    <Theory>
    <InlineData("长*8*1.8", "180", "4500")>
    <InlineData("-(长+2.5)/3", "-5", "-125")>
    <InlineData("2*-3^2", "-18", "-450")>
    <InlineData("长*(8", "0", "0")>
    <InlineData("长/5", "2.5", "63")>
    <InlineData("√16*2", "8", "200")>
    Public Sub ProjectGridFormulaGivesQuantity(ByVal formula As String, ByVal quantity As String, ByVal total As String)
        Dim main As frmMain = OpenMainWindow()
        Dim row As DataGridViewRow = OpenRow(main, "", "25", "")
        ' The names and values that opening a project reads (图表样式表).
        main.FindTexts = {"长"}
        main.ItemCodes = {"12.5"}
        EditCell(main.DataGridViewX2, 4, 0, formula)
        Assert.Equal(quantity, row.Cells(5).Value)
        Assert.Equal(total, row.Cells(7).Value)
        main.Close()
    End Sub

    ' On the 一般 tab, 复制行 recomputes every row; a total that ends on a half is rounded up (四舍五入).
    <Fact>
    Public Sub RecalculatingRoundsHalfTotalsUp()
        Dim main As frmMain = OpenMainWindow()
        Dim row As DataGridViewRow = OpenRow(main, "", "25", "")
        row.Cells(4).Value = "2.5"
        main.TabControl1.SelectedTab = main.TabItem8
        main.ButtonItem15.PerformClick()
        Assert.Equal("63", row.Cells(7).Value)
        CloseAlerts()
        main.Close()
    End Sub

    ' The totals sheet: 用户文件 after a change recomputes each row's formula from 总量, 长度, 项n;
    ' a 全 formula is taken as written; one that cannot be read gives 0.
    <Fact>
    Public Sub SheetFormulasGiveTotals()
        Dim main As frmMain = OpenMainWindow()
        OpenRow(main, "4", "25", "100")
        Dim sheet As DataGridView = main.DataGridViewX16
        For Each formula As String In {"", "", "", "总量/4", "长度*2+项3", "全2^3", "项4+", "", "", "", "", "", ""}
            sheet.Rows.Add(sheet.Rows.Count + 1, "", formula, If(formula.StartsWith("长度"), "6米", ""), "", "")
        Next
        main.ChangePending = True
        Member(Of ButtonItem)(main, "ButtonItem80").PerformClick()
        Assert.Equal({100.0, 25, 37, 8, 0}, Enumerable.Range(0, 7).Where(Function(i) i < 1 OrElse i > 2).Select(Function(i) CDbl(sheet.Rows(i).Cells(4).Value)).ToArray())
        CloseAlerts()
        main.Close()
    End Sub

    ' 嵌入AutoCAD, 嵌入AutoCAD (2) and 启动AutoCAD put the AutoCAD window into their panel.
    <Theory>
    <InlineData("ButtonItem68", "NavigationPanePanel11")>
    <InlineData("ButtonItem69", "NavigationPanePanel13")>
    <InlineData("ButtonItem70", "NavigationPanePanel11")>
    Public Sub AutoCadButtonEmbedsItsWindow(ByVal button As String, ByVal panel As String)
        Dim main As frmMain = OpenMainWindow()
        Member(Of ButtonItem)(main, button).PerformClick()
        Dim window As Form = Member(Of Control)(main, panel).Controls.OfType(Of Form)().Single()
        Assert.Equal("AutoCAD stand-in (ribbonpad)", window.Text)
        Assert.False(window.TopLevel)
        Assert.Equal(DockStyle.Fill, window.Dock)
        main.Close()
    End Sub

End Class
