' Totals panel for the main form. RecalculateTotals sums column values from several grids into the
' first three rows of DataGridViewX16. It then evaluates each later row's formula text as a
' script, with references to earlier rows' results substituted in. The save button opens
' SaveFileDialog5, and confirming that dialog raises FileOk. ExportGridToDatabase then copies a
' template Access file to the chosen path, inserts the grid rows into it, and refreshes the
' template list in DataGridViewX18.
Imports DevComponents.DotNetBar
Imports AcadApplication = Autodesk.AutoCAD.Interop.AcadApplication
Imports DotNetBarPanel = DevComponents.DotNetBar.PanelEx
Imports System.IO

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Its FileOk event drives ExportGridToDatabase, so the export runs only after the user
    ''' confirms a path.
    ''' </summary>
    Friend WithEvents SaveFileDialog5 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DataGridViewX18 As DevComponents.DotNetBar.Controls.DataGridViewX

#Region "总量"
    ''' <summary>
    ''' 显示总量
    ''' </summary>
    Private Sub RecalculateTotals()
        ' s, w and a accumulate the sums written to rows 2, 1 and 0 of DataGridViewX16. Val turns
        ' blank or non-numeric cells into 0, so those cells add nothing.
        Dim s As Double
        Dim w As Double
        Dim a As Double
        Try
            ' Rows 0 to 11 are addressed by fixed index below. A grid with fewer than 12 rows
            ' throws, and the Catch shows the formula-error popup.
            If LabelItem6.Text = "" Then Exit Sub
            If DataGridViewX16.Rows.Count = 0 Then Exit Sub
            LabelItem7.Text = "王总  柔性钢"
            For k As Integer = 0 To DataGridViewX2.Rows.Count - 1
                a += Val(DataGridViewX2.Rows(k).Cells(7).Value & "")
            Next
            DataGridViewX16.Rows(0).Cells(4).Value = a


            If DataGridViewX7.Rows.Count() <> 0 Then
                For k As Integer = 0 To DataGridViewX7.Rows.Count() - 1
                    w += Val(DataGridViewX7.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX8.Rows.Count() <> 0 Then
                For k As Integer = 0 To DataGridViewX8.Rows.Count() - 1
                    w += Val(DataGridViewX8.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX9.Rows.Count() <> 0 Then
                For k As Integer = 0 To DataGridViewX9.Rows.Count() - 1
                    w += Val(DataGridViewX9.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX10.Rows.Count() <> 0 Then
                For k As Integer = 0 To DataGridViewX10.Rows.Count() - 1
                    w += Val(DataGridViewX10.Rows(k).Cells(8).Value)
                Next

            End If

            If DataGridViewX11.Rows.Count <> 0 Then
                For k = 0 To DataGridViewX11.Rows.Count - 1
                    s += Val(DataGridViewX11.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX12.Rows.Count <> 0 Then
                For k = 0 To DataGridViewX12.Rows.Count - 1
                    s += Val(DataGridViewX12.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX13.Rows.Count <> 0 Then
                For k = 0 To DataGridViewX13.Rows.Count - 1
                    s += Val(DataGridViewX13.Rows(k).Cells(8).Value)
                Next
            End If

            If DataGridViewX14.Rows.Count <> 0 Then
                For k = 0 To DataGridViewX14.Rows.Count - 1
                    s += Val(DataGridViewX14.Rows(k).Cells(8).Value)
                Next
            End If

            DataGridViewX16.Rows(1).Cells(4).Value = Math.Round(w, 2)
            DataGridViewX16.Rows(2).Cells(4).Value = Math.Round(s, 2)

            Dim g As Integer
            g = DataGridViewX16.Rows.Count
            ' Rows 0 to 2 were filled above, and the last row is not evaluated. With 12 rows, i
            ' runs from 3 to 10, and row 11 is set after the loop.
            For i As Integer = 3 To g - 2

                Dim u As String = DataGridViewX16.Rows(i).Cells(2).Value & ""
                Dim f As String = DataGridViewX16.Rows(i).Cells(3).Value & ""
                f = f.Replace("米", "")
                ' With the 全 prefix, the rest of the text is evaluated as written, with no bracket
                ' wrapping and no 项 or 长度 substitution.
                If Mid(u, 1, 1) = "全" Then
                    DataGridViewX16.Rows(i).Cells(4).Value = Math.Round(EvaluateScript(Mid(u, 2)), 0)
                ElseIf IsNumeric(u) And Val(u) > 12 Then
                    DataGridViewX16.Rows(i).Cells(4).Value = Math.Round(Val(u), 0)
                Else
                    If u & "" = "" Then
                        DataGridViewX16.Rows(i).Cells(4).Value = 0
                    Else
                        u = "(" & u & ")"
                        If f & "" = "" Then
                            f = "0"
                        Else
                            f = "(" & f & ")"
                        End If
                        ' Later rows may still hold blank or text results. Zeroing them first
                        ' makes every 项 reference substitute a number the script can evaluate.
                        For m = i To g - 1
                            If IsNumeric(DataGridViewX16.Rows(m).Cells(4).Value) = False Then
                                DataGridViewX16.Rows(m).Cells(4).Value = 0
                            End If
                        Next

                        ' 项11, 项10 and 项9 are replaced before 项1. Otherwise 项1 would match inside
                        ' 项10. For example, with row 1 equal to 5, "项10" would become "(5)0".
                        u = u.Replace("项11", "(" & DataGridViewX16.Rows(11).Cells(4).Value & ")")
                        u = u.Replace("项10", "(" & DataGridViewX16.Rows(10).Cells(4).Value & ")")
                        u = u.Replace("项9", "(" & DataGridViewX16.Rows(9).Cells(4).Value & ")")
                        ' Row 0 goes through Val, so an empty total substitutes "(0)". The other
                        ' rows substitute their cell text directly.
                        u = u.Replace("总量", "(" & Val(DataGridViewX16.Rows(0).Cells(4).Value) & ")")
                        u = u.Replace("项1", "(" & DataGridViewX16.Rows(1).Cells(4).Value & ")")
                        u = u.Replace("项2", "(" & DataGridViewX16.Rows(2).Cells(4).Value & ")")
                        u = u.Replace("项3", "(" & DataGridViewX16.Rows(3).Cells(4).Value & ")")
                        u = u.Replace("项4", "(" & DataGridViewX16.Rows(4).Cells(4).Value & ")")
                        u = u.Replace("项5", "(" & DataGridViewX16.Rows(5).Cells(4).Value & ")")
                        u = u.Replace("项6", "(" & DataGridViewX16.Rows(6).Cells(4).Value & ")")
                        u = u.Replace("项7", "(" & DataGridViewX16.Rows(7).Cells(4).Value & ")")
                        u = u.Replace("项8", "(" & DataGridViewX16.Rows(8).Cells(4).Value & ")")
                        ' f is already wrapped, so "6米" reaches the script as "((6))". An
                        ' empty length becomes "(0)".
                        u = Replace(u, "长度", "(" & f & ")")
                        DataGridViewX16.Rows(i).Cells(4).Value = Math.Round(EvaluateScript(u), 0)
                    End If
                End If

            Next
            ' Row 11 always ends up holding the daxie text of row 10's value, whatever its own
            ' formula produced. It gets a 全 prefix when row 8's formula starts with 全. A Nothing
            ' value in row 8's formula cell throws here and reaches the popup.
            If Mid(DataGridViewX16.Rows(8).Cells(2).Value.ToString, 1, 1) = "全" Then
                DataGridViewX16.Rows(11).Cells(4).Value = "全" & daxie(Val(DataGridViewX16.Rows(10).Cells(4).Value))
            Else
                DataGridViewX16.Rows(11).Cells(4).Value = daxie(Val(DataGridViewX16.Rows(10).Cells(4).Value))
            End If
        Catch ex As Exception
            Dim tip As New AlertPopup
            tip.labelX2.Text = "公式有问题，请查看"
            tip.BackColor2 = Color.PaleVioletRed
            ' The popup is placed at the bottom-right corner of the working area of the screen
            ' that holds this form.
            Dim area As Rectangle = Screen.GetWorkingArea(Me)
            tip.Location = New Point(area.Right - tip.Width, area.Bottom - tip.Height)
            tip.Show()
        End Try
    End Sub


    Private Sub ShowSaveDialog(sender As System.Object, e As System.EventArgs) Handles ButtonItem91.Click
        ' With an empty grid there is nothing to export, so no dialog is shown.
        If DataGridViewX16.Rows.Count = 0 Then
        Else
            SaveFileDialog5.Title = "保存为模板"
            SaveFileDialog5.InitialDirectory = Application.StartupPath & "\用户模板"
            SaveFileDialog5.DefaultExt = "accdb"
            SaveFileDialog5.Filter = "Access 数据库(*.accdb)|*.accdb"
            SaveFileDialog5.ShowDialog()
        End If
    End Sub


    Private Sub ExportGridToDatabase(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog5.FileOk
        ' Clearing the current cell ends any edit in progress, so the typed value is in the cell
        ' before the rows are read.
        Me.DataGridViewX16.CurrentCell = Nothing
        ' Each save starts from a fresh copy of 模板.accdb. Overwrite is true, so an existing file
        ' at the chosen path is replaced rather than appended to.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\用户模板\模板.accdb", SaveFileDialog5.FileName, True)
        Dim con4 As New System.Data.OleDb.OleDbConnection("Provider = Microsoft.ACE.OLEDB.12.0; Data Source =" + SaveFileDialog5.FileName + ";")
        Try
            con4.Open()
            For i As Integer = 0 To DataGridViewX16.Rows.Count - 1
                ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls must
                ' stay in the same order as the column list.
                Dim sql As String = "insert into DuanZhuAll (序号,名称,公式,单位,备注) values(?,?,?,?,?)"
                Using cmd4 As New System.Data.OleDb.OleDbCommand(sql, con4)
                    cmd4.Parameters.AddWithValue("@序号", DataGridViewX16.Rows(i).Cells(0).Value & "")
                    cmd4.Parameters.AddWithValue("@名称", DataGridViewX16.Rows(i).Cells(1).Value & "")
                    cmd4.Parameters.AddWithValue("@公式", DataGridViewX16.Rows(i).Cells(2).Value & "")
                    cmd4.Parameters.AddWithValue("@单位", DataGridViewX16.Rows(i).Cells(3).Value & "")
                    ' Column 4, the computed result, is not stored. Only the number, name,
                    ' formula, unit and remark columns are saved, and the results are recomputed
                    ' from the formulas.
                    cmd4.Parameters.AddWithValue("@备注", DataGridViewX16.Rows(i).Cells(5).Value & "")
                    cmd4.ExecuteNonQuery()
                End Using
            Next
        Finally
            ' Finally closes the connection even when an insert throws. The exception then
            ' propagates out of the FileOk handler, and the template list is not refreshed.
            con4.Close()
            con4.Dispose()
        End Try
        DataGridViewX18.Rows.Clear()
        ' The search is recursive and includes 模板.accdb itself, so the list shows every template
        ' file under the folder and its subfolders.
        Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Application.StartupPath & "\用户模板\", FileIO.SearchOption.SearchAllSubDirectories, "*.accdb")
        For Each file As String In files
            Dim file1 As String = Path.GetFileNameWithoutExtension(file)
            Me.DataGridViewX18.Rows.Add(False, file1)
        Next

        For Each dw As DataGridViewRow In DataGridViewX18.Rows
            ' Only file names without extension are compared. A file saved outside 用户模板 matches
            ' nothing, and same-named files in different subfolders are all checked.
            If dw.Cells(1).Value = Path.GetFileNameWithoutExtension(SaveFileDialog5.FileName) Then dw.Cells(0).Value = True
        Next
    End Sub
#End Region

End Class
