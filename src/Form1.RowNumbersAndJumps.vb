' Three button handlers act on one of seven grids, chosen by matching the caption of the tab
' selected in TabControl1 against fixed strings. One handler writes a sequential row number into
' each row. The other two move the current cell to the first or last row. The handlers share no
' state beyond the grids and the tab control. A caption that matches none of the cases leaves
' every grid untouched.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports DevComponents.Editors

Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Its SelectedTab.Text is the only input that decides which grid each handler below touches,
    ''' so renaming a tab caption quietly stops these buttons from reaching that tab's grid.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    ''' <summary>
    ''' Each of the seven grids is paired with one tab caption in the Select Case blocks, and the
    ''' pairing does not follow the number order. For example, DataGridViewX2 goes with the first
    ''' case and DataGridViewX1 with the second.
    ''' </summary>
    Friend WithEvents DataGridViewX6 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX5 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX4 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX2 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX7 As DevComponents.DotNetBar.Controls.DataGridViewX

    ''' <summary>
    ''' Writes 1-based numbers into the 序号 column of the active grid (column 0, or 3 in
    ''' DataGridViewX2). Rerun after adding or deleting rows to keep the numbering contiguous: 4 rows
    ''' get 1, 2, 3, 4.
    ''' </summary>
    Private Sub FillRowNumbers(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton45.Click
        'rn id untuk data grid mengikuti form yang aktif
        Dim xRowcount, xRowcount1, xRowcount2, xRowcount3, xRowcount4, xRowcount5, xRowcount6, iii, jjj, kkk, lll, mmm, nnn, ooo As Integer
        ' Each case reads Rows.Count once before its loop, so the loop covers exactly the rows
        ' present at that moment. A grid with zero rows runs 0 To -1, which does no iterations.
        Select Case TabControl1.SelectedTab.Text
            Case "定额库前台显示排序"
                xRowcount = DataGridViewX2.Rows.Count
                For iii = 0 To xRowcount - 1
                    ' Only this grid takes the number in column index 3; the other grids write it
                    ' to column 0.
                    DataGridViewX2.Rows.Item(iii).Cells(3).Value = iii + 1
                Next
            Case "定额前台显示顺序管理"
                xRowcount1 = DataGridViewX1.Rows.Count
                For jjj = 0 To xRowcount1 - 1
                    DataGridViewX1.Rows.Item(jjj).Cells(0).Value = jjj + 1
                Next
            Case "定额偏好设置"
                xRowcount2 = DataGridViewX3.Rows.Count
                For kkk = 0 To xRowcount2 - 1
                    DataGridViewX3.Rows.Item(kkk).Cells(0).Value = kkk + 1
                Next
            Case "人工目录管理"
                xRowcount3 = DataGridViewX4.Rows.Count
                For lll = 0 To xRowcount3 - 1
                    DataGridViewX4.Rows.Item(lll).Cells(0).Value = lll + 1
                Next
            Case "主材目录管理"
                xRowcount4 = DataGridViewX5.Rows.Count
                For mmm = 0 To xRowcount4 - 1
                    DataGridViewX5.Rows.Item(mmm).Cells(0).Value = mmm + 1
                Next
            Case "辅材目录管理"
                xRowcount5 = DataGridViewX6.Rows.Count
                For nnn = 0 To xRowcount5 - 1
                    DataGridViewX6.Rows.Item(nnn).Cells(0).Value = nnn + 1
                Next
            Case "机械目录管理"
                xRowcount6 = DataGridViewX7.Rows.Count
                For ooo = 0 To xRowcount6 - 1
                    DataGridViewX7.Rows.Item(ooo).Cells(0).Value = ooo + 1
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Setting CurrentCell makes row 0, column 0 the current cell and scrolls it into view. Rows(0)
    ''' is indexed directly, so the grid needs at least one row.
    ''' </summary>
    Private Sub SelectFirstRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton43.Click
        Select Case TabControl1.SelectedTab.Text
            Case "定额库前台显示排序"
                DataGridViewX2.CurrentCell = DataGridViewX2.Rows(0).Cells(0)
            Case "定额前台显示顺序管理"
                DataGridViewX1.CurrentCell = DataGridViewX1.Rows(0).Cells(0)
            Case "定额偏好设置"
                DataGridViewX3.CurrentCell = DataGridViewX3.Rows(0).Cells(0)
            Case "人工目录管理"
                DataGridViewX4.CurrentCell = DataGridViewX4.Rows(0).Cells(0)
            Case "主材目录管理"
                DataGridViewX5.CurrentCell = DataGridViewX5.Rows(0).Cells(0)
            Case "辅材目录管理"
                DataGridViewX6.CurrentCell = DataGridViewX6.Rows(0).Cells(0)
            Case "机械目录管理"
                DataGridViewX7.CurrentCell = DataGridViewX7.Rows(0).Cells(0)
        End Select
    End Sub

    ''' <summary>
    ''' The same caption dispatch targets index Rows.Count - 1. For a grid of 4 rows that is row 3,
    ''' column 0. As above, the grid needs at least one row.
    ''' </summary>
    Private Sub SelectLastRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton44.Click
        Select Case TabControl1.SelectedTab.Text
            Case "定额库前台显示排序"
                DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.Rows.Count - 1).Cells(0)
            Case "定额前台显示顺序管理"
                DataGridViewX1.CurrentCell = DataGridViewX1.Rows(DataGridViewX1.Rows.Count - 1).Cells(0)
            Case "定额偏好设置"
                DataGridViewX3.CurrentCell = DataGridViewX3.Rows(DataGridViewX3.Rows.Count - 1).Cells(0)
            Case "人工目录管理"
                DataGridViewX4.CurrentCell = DataGridViewX4.Rows(DataGridViewX4.Rows.Count - 1).Cells(0)
            Case "主材目录管理"
                DataGridViewX5.CurrentCell = DataGridViewX5.Rows(DataGridViewX5.Rows.Count - 1).Cells(0)
            Case "辅材目录管理"
                DataGridViewX6.CurrentCell = DataGridViewX6.Rows(DataGridViewX6.Rows.Count - 1).Cells(0)
            Case "机械目录管理"
                DataGridViewX7.CurrentCell = DataGridViewX7.Rows(DataGridViewX7.Rows.Count - 1).Cells(0)
        End Select
    End Sub
End Class
