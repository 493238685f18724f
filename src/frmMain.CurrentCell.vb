' Tracks the cell the user enters in DataGridViewX2. It records that cell's column in lie_chexiao
' and its row in hang_chexiao, keeps its value in danyuangezhi, and sets the grid's input method
' by column. When the "[任务列表]" tab is selected, it also enables or disables two pairs of buttons
' depending on whether the row is first, last or in between.
Imports DevComponents.DotNetBar
Imports Microsoft.Reporting.WinForms
Imports DevComponents.DotNetBar.Controls
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Private WithEvents ButtonItem222 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem223 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem224 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem225 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Column index of the last entered cell, set on each CellEnter together with the row index in
    ''' hang_chexiao.
    ''' </summary>
    Public lie_chexiao As Integer
#Region "数据表格事件"
    Private Sub HandleCurrentCellChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellEnter

        ' A failing statement, such as one reached when CurrentCell is Nothing, is skipped and the
        ' rest of the handler still runs.
        On Error Resume Next
        hang_chexiao = DataGridViewX2.CurrentCellAddress.Y
        lie_chexiao = DataGridViewX2.CurrentCellAddress.X
        '数据格输入法处理
        danyuangezhi = DataGridViewX2.CurrentCell.Value
        ' Columns 0, 1, 4, 5, 6 and 7 get Alpha input, and every other column turns the IME off.
        If DataGridViewX2.CurrentCell.ColumnIndex = 0 OrElse DataGridViewX2.CurrentCell.ColumnIndex = 1 OrElse DataGridViewX2.CurrentCell.ColumnIndex = 4 OrElse DataGridViewX2.CurrentCell.ColumnIndex = 5 OrElse DataGridViewX2.CurrentCell.ColumnIndex = 6 OrElse DataGridViewX2.CurrentCell.ColumnIndex = 7 Then
            DataGridViewX2.ImeMode = Windows.Forms.ImeMode.Alpha
        Else
            DataGridViewX2.ImeMode = Windows.Forms.ImeMode.Off
        End If
        If TabControl1.SelectedTab.Text = "[任务列表]" Then
            ' Count minus index is below 2 only on the last row: with 5 rows, index 4 gives 1 and
            ' index 3 gives 2.
            If DataGridViewX2.Rows.Count - DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Index < 2 Then
                ButtonItem225.Enabled = False
                ButtonItem224.Enabled = True

            Else
                ' A single-row grid never reaches this test, because its only row already counts
                ' as last.
                If DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Index = 0 Then
                    ButtonItem224.Enabled = False
                    ButtonItem225.Enabled = True
                Else
                    ButtonItem224.Enabled = True
                    ButtonItem225.Enabled = True
                End If
            End If

            ' The second pair uses the same position tests with roles swapped: the last row leaves
            ' ButtonItem222 on, and the first row leaves ButtonItem223 on.
            If DataGridViewX2.Rows.Count - DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Index < 2 Then
                ButtonItem222.Enabled = True
                ButtonItem223.Enabled = False
            Else
                If DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Index = 0 Then
                    ButtonItem222.Enabled = False
                    ButtonItem223.Enabled = True
                Else
                    ButtonItem222.Enabled = True
                    ButtonItem223.Enabled = True
                End If
            End If
        End If
    End Sub
#End Region

End Class
