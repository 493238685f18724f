' Keeps the sequence-entry grid DataGridViewX2 consistent while it is edited, and saves its rows
' to an Access table. When a cell's text changes, danyangejieshubianji recomputes that row's
' derived columns and the nine DataGridViewX6 to DataGridViewX14 grids are cleared. ChangePending
' is then set so the sequence has to be generated again. ExportGridToAccess replaces the table's
' whole contents with the grid's first eight columns inside one transaction.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.DateTime
Imports System.Drawing.Imaging

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents DataGridViewX6 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX7 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX14 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX13 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX12 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX11 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX10 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX9 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX8 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem

    Public zhuanhuanshifou As Boolean '用生成序列转换
    ''' <summary>
    ''' Set to True whenever an edited cell ends with a different value; nothing in this class
    ''' resets it.
    ''' </summary>
    Public ChangePending As Boolean
    ''' <summary>
    ''' Holds the text a cell is compared with when editing ends; only a difference triggers
    ''' recalculation and clearing.
    ''' </summary>
    Public danyuangezhi As String
    ''' <summary>
    ''' Writes DataGridViewX2 into the 序列录入 table by deleting every row and reinserting the grid.
    ''' Nothing else is written.
    ''' </summary>
    Private Sub ExportGridToAccess()
        Dim fileName As String = ""
        If LabelItem6.Text = "" Then


            SaveFileDialog2.Title = "序列录入方案保存"
            SaveFileDialog2.InitialDirectory = Application.StartupPath & "\样式\序列录入"
            SaveFileDialog2.DefaultExt = "catx"
            SaveFileDialog2.Filter = "序列录入方案(*.catx)|*.catx|所有文件(*.*)|*.*"
            ' Cancelling the dialog aborts the export before any connection is opened.
            If SaveFileDialog2.ShowDialog() <> DialogResult.OK Then Exit Sub
        End If
        ' The data source path is fileName followed directly by "db.accdb".
        Dim myconnect As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & fileName & "db.accdb")
        myconnect.Open()
        ' The delete and all inserts share this transaction, so the old table contents are kept
        ' unless every insert succeeds.
        Dim tran As OleDbTransaction = myconnect.BeginTransaction()

        Dim str6 As String = "delete * from 序列录入"
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand(str6, myconnect, tran)
        Try
        OleDbCommand1.ExecuteNonQuery()
        '循环插入数据
        Dim ii As Integer
        ii = DataGridViewX2.RowCount

        Dim strCmd As String '定义数据插入命令
        Dim a As Integer, i As Integer
        strCmd = "insert into 序列录入 values(?,?,?,?,?,?,?,?)"
        ' Runs to RowCount - 2, so the grid's last row is never written; an empty grid inserts
        ' nothing.
        For i = 0 To ii - 2
            Dim OleDbCommand2 As New System.Data.OleDb.OleDbCommand(strCmd, myconnect, tran)
            Try
            For a = 0 To 7 '列计数
                ' Binds cells 0 to 7 as the eight positional parameters; appending "" turns
                ' Nothing into an empty string.
                OleDbCommand2.Parameters.AddWithValue("?", DataGridViewX2.Rows(i).Cells(a).Value & "")
            Next

            OleDbCommand2.ExecuteNonQuery()
            Finally
            OleDbCommand2.Dispose()
            End Try
        Next
        ' Reached only if every insert succeeded. An exception skips the commit, and the Finally
        ' block closes the connection with the transaction uncommitted.
        tran.Commit()
        Finally
        myconnect.Close()
        myconnect.Dispose()
        OleDbCommand1.Dispose()
        End Try
        ' Not reached when an exception escapes the Try, so the status label is left unchanged on
        ' failure.
        LabelItem7.Text = "序列录入方案保存完毕！"
    End Sub

    Public Sub DataGridViewX2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellEndEdit
        ' Appending "" makes an empty cell compare as an empty string, so leaving an empty cell
        ' empty does nothing.
        If DataGridViewX2.CurrentCell.Value & "" <> danyuangezhi Then

            ' Recalculates the row before the downstream grids are cleared, so the grid holds the
            ' new values.
            danyangejieshubianji()
            chexiao_baocun()
            DataGridViewX6.Rows.Clear()
            DataGridViewX9.Rows.Clear()
            DataGridViewX12.Rows.Clear()
            DataGridViewX13.Rows.Clear()
            DataGridViewX8.Rows.Clear()
            DataGridViewX7.Rows.Clear()
            DataGridViewX10.Rows.Clear()
            DataGridViewX11.Rows.Clear()
            DataGridViewX14.Rows.Clear()
            LabelItem7.Text = "请重新生成序列！"
            ChangePending = True
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the current row of DataGridViewX2 after an edit. Any exception is swallowed by
    ''' the outer Catch and leaves the row partly updated.
    ''' </summary>
    Public Sub danyangejieshubianji()
        Try
            Dim n As Integer
            ' A row with empty column 2 and "格数" in column 11 has columns 2 through 7 cleared
            ' instead of recalculated.
            If DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value & "" = "" AndAlso DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value & "" = "格数" Then
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value = Nothing
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value = Nothing
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(4).Value = Nothing
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value = Nothing
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value = Nothing
                DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = Nothing
            Else
                If DataGridViewX2.CurrentCell.ColumnIndex = 4 Then
                    n = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Index
                    Dim str As String = DataGridViewX2.CurrentCell.Value
                    Try

                        ' Val returns 0 for empty or non-numeric text, so column 3 acts as a
                        ' divisor only when it parses to a nonzero number.
                        If Val(DataGridViewX2.Rows(n).Cells(3).Value & "") = 0 Then
                            DataGridViewX2.Rows(n).Cells(5).Value = Jisuan(str)
                        Else
                            ' For example, with Jisuan returning 12, column 3 set to 4 and weishu
                            ' 2, column 5 becomes 3.
                            DataGridViewX2.Rows(n).Cells(5).Value = Math.Round(Jisuan(str) / Val(DataGridViewX2.Rows(n).Cells(3).Value), weishu)
                        End If

                        ' Continuing the example, column 6 set to 2.5 makes column 7 equal to 3 ×
                        ' 2.5 = 7.5, with midpoints rounded away from zero.
                        DataGridViewX2.Rows(n).Cells(7).Value = Math.Round(DataGridViewX2.Rows(n).Cells(5).Value * DataGridViewX2.Rows(n).Cells(6).Value, weishu, MidpointRounding.AwayFromZero)

                    Catch ex As Exception
                        ' Failed evaluation or conversion writes "0" to both derived columns.
                        DataGridViewX2.Rows(n).Cells(5).Value = "0"
                        DataGridViewX2.Rows(n).Cells(7).Value = "0"
                    End Try
                    ' Replaces the unit symbols in column 4 with "1" only after column 5 has been
                    ' computed from the original text.
                    If zhuanhuanshifou = "True" Then
                        DataGridViewX2.Rows(n).Cells(4).Value = Replace(DataGridViewX2.Rows(n).Cells(4).Value, "㎜", "1")
                        DataGridViewX2.Rows(n).Cells(4).Value = Replace(DataGridViewX2.Rows(n).Cells(4).Value, "㎡", "1")
                    End If
                End If


                ' A column 4 that evaluates to a number, or is empty, restores column 5's
                ' background to column 1's color.
                If IsNumeric(Jisuan(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(4).Value)) OrElse
               DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(4).Value = "" Then
                    DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Style.BackColor = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(1).Style.BackColor
                Else
                End If

                ' After a direct edit of column 5, a non-negative value restores its background
                ' color when column 75 holds a number.
                If DataGridViewX2.CurrentCell.ColumnIndex = 5 Then
                    If IsNumeric(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(75).Value) AndAlso CSng(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value) >= 0 Then
                        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Style.BackColor = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(1).Style.BackColor
                    Else
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
