Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Reflection
Imports Microsoft.Reporting.WinForms
Imports DevComponents.DotNetBar.Controls
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' The number of decimal places used when rounding column 7.
    ''' </summary>
    Public weishu As Integer
    Public biao As Object

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DataGridViewX4 As DevComponents.DotNetBar.Controls.DataGridViewX

    Private Sub RefreshGridFromDatabase()
        Dim Appleqizi1 As String
        Dim Appleqizi2 As String

        ' The check runs before anything is read. Once the grid holds more than 19 rows, nothing
        ' is added.
        If Me.DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("试用版最多只能添加15个配件", eTaskDialogIcon.Information, "可绿色版或正版授权", "获取绿色版:40元+邮费，如12345", eTaskDialogButton.Ok, eTaskDialogBackgroundColor.Gray)
            Return
        End If
        If Me.LabelItem6.Text = "" Then
            Dim x As New AlertPopup
            x.labelX2.Text = "没有同名配件号"
            x.BackColor2 = Color.PaleVioletRed
            Dim rect As Rectangle = Screen.GetWorkingArea(Me)
            ' The popup sits at the bottom-right corner of the working area of the screen that
            ' shows this form.
            x.Location = New Point(rect.Right - x.Width, rect.Bottom - x.Height)
            x.Show()
            Return

        End If

        Dim OleDbCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\FILES\MACH.mdb")
        Dim _strSql As String

        ' The table name comes from the selected tree node. Removing "]" stops the name from
        ' closing the bracketed identifier early.
        _strSql = "select * from [" & Replace(Me.TreeView1.SelectedNode.Text, "]", "") & "] order by table_tiem desc"
        Dim sqCmd As New OleDbCommand(_strSql, OleDbCon)
        OleDbCon.Open()
        Dim sqDr As OleDbDataReader = sqCmd.ExecuteReader()
        ' Every record becomes a grid row unless a pending row is filled first.
        While sqDr.Read

            ' Only the first LightCoral row in DataGridViewX4 is filled, and only from the current
            ' record. The method then returns early, so chexiao_baocun is not called on this path.
            For Each row As DataGridViewRow In Me.DataGridViewX4.Rows
                If row.Cells(3).Style.BackColor = Color.LightCoral Then
                    row.Cells(3).Value = sqDr("分件号")
                    row.Cells(4).Value = sqDr("总需量")
                    row.Cells(5).Value = sqDr("叠加数")
                    row.Cells(6).Value = sqDr("数控量")
                    row.Cells(3).Style.BackColor = Color.White
                    ' The reader is closed before the connection because of the early return;
                    ' nothing below runs.
                    sqDr.Close()
                    OleDbCon.Close()
                    Return
                End If

            Next
            Dim appleWG As String

            ' With no selected cell, the record is appended with row number count + 1 and a new
            ' GUID in column 12.
            If Me.DataGridViewX2.SelectedCells.Count = 0 Then

                appleWG = ""
                appleWG = Me.TreeView1.SelectedNode.Parent.Text

                Me.biao.Rows.Add(Me.DataGridViewX2.Rows.Count + 1, sqDr("配件号"), sqDr("名称"), sqDr("材料"), 0, "", "", 0, sqDr("封装"), sqDr("包号"), "", "", Guid.NewGuid.ToString, "", sqDr("单位"), "", Type.Missing, sqDr("数控量"), sqDr("规格"), sqDr("数量"), sqDr("备注"), sqDr("扩展1"), sqDr("扩展2"))

                If appleWG = "道库包夹具包" Then
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.SteelBlue
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value = -2954511
                End If
            Else

                Dim j As Integer = Me.DataGridViewX2.CurrentCell.RowIndex


                For i As Integer = 0 To j
                    If Me.DataGridViewX2.Rows(i).Cells(2).Value.ToString & "" <> "" OrElse Me.DataGridViewX2.Rows(i).Cells(11).Value.ToString & "" <> "标准件" Then


                    Else
                        Appleqizi2 = Appleqizi2 & "件号"
                        Appleqizi1 = Appleqizi2 & Me.DataGridViewX2.Rows(i).Cells(1).Value.ToString

                    End If


                Next


                If (Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value & "") <> "标准件" Then

                    Dim rowTemp1 As DataRow = biao.NewRow
                    rowTemp1(0) = Me.DataGridViewX2.CurrentCell.RowIndex + 1
                    rowTemp1(1) = sqDr("配件号")
                    rowTemp1(2) = sqDr("名称")
                    rowTemp1(3) = sqDr("材料")
                    rowTemp1(8) = sqDr("封装")
                    rowTemp1(7) = 0
                    rowTemp1(4) = 0
                    rowTemp1(14) = sqDr("单位")
                    rowTemp1(9) = sqDr("包号")
                    rowTemp1(17) = sqDr("数控量")
                    rowTemp1(18) = sqDr("规格")
                    rowTemp1(5) = Appleqizi1
                    rowTemp1(12) = Guid.NewGuid.ToString

                    Dim keyRow As DataRow = Nothing
                    For Each s As DataRow In biao.Rows
                        If s.Item(12).Equals(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(12).Value) Then
                            keyRow = s
                            Exit For
                        End If
                    Next
                    ' The anchor row is found by the GUID in column 12, not by grid index. If no
                    ' GUID matches, keyRow stays Nothing, IndexOf returns -1 and the new row goes
                    ' in at position 0.
                    biao.Rows.InsertAt(rowTemp1, biao.Rows.IndexOf(keyRow) + 1)
                    ' The current cell moves onto the inserted row, so the next record from the
                    ' reader is inserted after this one and the records keep their query order.
                    Me.DataGridViewX2.CurrentCell = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(Me.DataGridViewX2.CurrentCell.ColumnIndex)
                    Me.NumberGridRows()

                ElseIf Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value = "标准件" Then


                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value = sqDr("配件号")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(1).Value = sqDr("名称")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value = sqDr("材料")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(14).Value = sqDr("规格")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value = sqDr("数控量")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(8).Value = sqDr("封装")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(17).Value = sqDr("数量")
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(18).Value = sqDr("备注")
                    ' Val reads only a leading number, so blank or non-numeric text counts as 0. A
                    ' 0 skips the division and avoids dividing by zero.
                    If Val(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value & "") = 0 Then

                        Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = Math.Round(Jisuan(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value) * Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value, weishu, MidpointRounding.AwayFromZero)

                    Else
                        ' For example, Jisuan returns 12, cell 3 holds 4 and cell 5 holds 2: 12 /
                        ' 4 * 2 = 6. Math.Round rounds halves away from zero, so 2.5 rounded to 0
                        ' places gives 3.
                        Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value = Math.Round(Jisuan(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value) / Val(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value) * Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value, weishu, MidpointRounding.AwayFromZero)


                    End If
                End If

                Dim MM As String
                MM = ""
                MM = Me.TreeView1.SelectedNode.Parent.Text


                If MM = "道库包夹具包" Then
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Drawing.Color.FromArgb(-2954511)
                End If
            End If
        End While
        OleDbCon.Close()
        OleDbCon.Dispose()
        sqDr.Close()
        sqCmd.Dispose()
        Me.chexiao_baocun()
    End Sub
    Private Sub ShowSaveDialog()
        Me.SaveFileDialog1.Title = "选择要保\存的文件"
        ' This is the same FILES folder that holds MACH.mdb.
        Me.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\FILES"
        Me.SaveFileDialog1.DefaultExt = "alt"
        Me.SaveFileDialog1.Filter = "bmp文件(*.bmp)|*.bmp"
        Me.SaveFileDialog1.ShowDialog()
    End Sub


End Class
