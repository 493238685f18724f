' Manages parameter files kept as Access .mdb databases in the 檔案儲存 folder under the startup path,
' and edits rows of the main grid DataGridViewX2. DataGridViewX18 lists the files, with a checkbox
' in column 0 and the name without extension in column 1. Clicking a file loads its 命令设置 table
' into DataGridViewX16, and saving writes that grid back. Load, save and delete all build the path
' from DataGridViewX18.CurrentRow, so a file row must be current first. Other handlers toggle row
' visibility and colors of DataGridViewX2, copy text boxes into the row at hang_chexiao, and embed
' an AutoCAD window in a panel.
#Region "Imports statements"
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

#End Region

Partial Public Class frmMain
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Read by hangyanse to choose between each row's stored color and white, and inverted at the
    ''' end of every hangyanse call, so repeated calls alternate between showing and clearing the
    ''' colors.
    ''' </summary>
    Public _alternateColoring As Boolean

    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NavigationPanePanel11 As NavigationPanePanel
    Friend WithEvents ColorPickerDropDown3 As ColorPickerDropDown
    Friend WithEvents CheckBoxItem4 As CheckBoxItem
    Friend WithEvents NavigationPane2 As NavigationPane

    ''' <summary>
    ''' Fills DataGridViewX16 from every record of 命令设置 in the clicked file, checks only that file's
    ''' row, then recalculates totals.
    ''' </summary>
    Private Sub LoadRecordsForFile(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX18.CellMouseClick

        Dim dataReader As OleDb.OleDbDataReader
        Dim selectString As String
        Dim DbCnn As OleDb.OleDbConnection
        Dim dataCmd As OleDb.OleDbCommand

        LabelItem7.Text = "選取儲存檔案"

        Me.DataGridViewX16.Rows.Clear()

        ' Column 1 holds the bare file name, so a row named A opens StartupPath\檔案儲存\A.mdb.
        DbCnn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & Application.StartupPath & "\檔案儲存\" & DataGridViewX18.CurrentRow.Cells(1).Value & ".mdb")
        DbCnn.Open()


        selectString = "SELECT  *  FROM   命令设置"
        dataCmd = New OleDbCommand(selectString, DbCnn)
        dataReader = dataCmd.ExecuteReader()
        While dataReader.Read
            ' Grid column 4 gets an empty string and database field 4 goes to grid column 5; the
            ' save handler writes back cells 0 to 3 and 5, so column 4 is never stored.
            Me.DataGridViewX16.Rows.Add(dataReader(0), dataReader(1), dataReader(2), dataReader(3), "", dataReader(4))

        End While
        dataReader.Close()
        DbCnn.Close()
        DbCnn.Dispose()

        '----------同时选择----------
        For Each row1 As DataGridViewRow In DataGridViewX18.Rows
            ' Clearing every checkbox before setting the current one keeps at most one file
            ' checked.
            row1.Cells(0).Value = False
        Next
        Me.DataGridViewX18.CurrentRow.Cells(0).Value = True
        ' Any exception from RecalculateTotals is discarded, so the grids stay loaded even if
        ' totals fail.
        Try
            RecalculateTotals()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnRefreshRequested(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem86.Click
        Call Buttonitem17click()
    End Sub


    Private Sub OnDeleteAndReloadClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem89.Click

        ' Deletes the current row's file without the recycle bin, then relists the folder;
        ' DataGridViewX16 is emptied because its records came from the deleted file.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\檔案儲存\" & DataGridViewX18.CurrentRow.Cells(1).Value & ".mdb", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        DataGridViewX18.Rows.Clear()
        DataGridViewX16.Rows.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\檔案儲存\", _
          FileIO.SearchOption.SearchAllSubDirectories, "*.mdb")
            foundFile = Path.GetFileNameWithoutExtension(foundFile)
            ' Names are stored without extension so the other handlers can append ".mdb" to
            ' rebuild the path.
            DataGridViewX18.Rows.Add(False, foundFile)

        Next
    End Sub

    ''' <summary>
    ''' Leaves only files named 範例檔 plus a fresh copy of 範例檔.mdb as 參數範例.mdb, then relists the
    ''' folder with every entry unchecked.
    ''' </summary>
    Private Sub OnReplaceFilesClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem90.Click
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\檔案儲存\", _
          FileIO.SearchOption.SearchAllSubDirectories, "*.mdb")

            ' The deletions run before the copy below, which reads 範例檔.mdb, so that file is kept.
            If Path.GetFileNameWithoutExtension(foundFile) <> "範例檔" Then My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)

        Next

        DataGridViewX16.Rows.Clear()
        DataGridViewX18.Rows.Clear()
        ' The overwrite flag lets the copy succeed even if a 參數範例.mdb is still present.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\檔案儲存\範例檔.mdb", Application.StartupPath & "\檔案儲存\參數範例.mdb", True)

        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\檔案儲存\", _
            FileIO.SearchOption.SearchAllSubDirectories, "*.mdb")

            foundFile = Path.GetFileNameWithoutExtension(foundFile)

            DataGridViewX18.Rows.Add(False, foundFile)

        Next
    End Sub

    Private Sub OnShowFormClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        Canshu.ShowDialog()
    End Sub

    Private Sub OnExportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem88.Click
        ' An empty record grid makes the export a no-op.
        If DataGridViewX16.Rows.Count = 0 Then

            Exit Sub

        End If

        ' Clearing the current cell ends any edit in progress, so the last typed value is
        ' committed to the grid.
        DataGridViewX16.CurrentCell = Nothing
        Me.SaveFileDialog5.Title = "請選擇儲存位置"
        Me.SaveFileDialog5.InitialDirectory = Application.StartupPath & "\檔案儲存\"
        Me.SaveFileDialog5.DefaultExt = "mdb"
        Me.SaveFileDialog5.Filter = "Access檔案|*.mdb"
        ' The dialog result is not read in this method.
        Me.SaveFileDialog5.ShowDialog()

    End Sub

    ''' <summary>
    ''' Replaces the whole 命令设置 table of the current file: all records are deleted, then one record
    ''' is inserted per grid row in grid order.
    ''' </summary>
    Private Sub OnSaveRecordsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem87.Click

        Dim DbCnn As OleDbConnection
        Dim dbCommand As OleDbCommand
        Dim SQL As String

        Me.DataGridViewX16.CurrentCell = Nothing
        DbCnn = New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;" & "Data Source=" & Application.StartupPath & "\檔案儲存\" & DataGridViewX18.CurrentRow.Cells(1).Value & ".mdb;Persist Security Info=False")
        DbCnn.Open()
        SQL = "DELETE  * FROM   命令设置"
        dbCommand = New OleDbCommand(SQL, DbCnn)

        dbCommand.ExecuteNonQuery()
        dbCommand.Dispose()

        ' The five values are sent through OleDb "?" placeholders, which bind by position, so the
        ' order of AddWithValue calls must match LAYER1 to LAYER5.
        For i As Integer = 0 To DataGridViewX16.Rows.Count - 1

            Dim shuju As String
            Dim dbCommand2 As OleDbCommand

            shuju = "INSERT INTO 命令设置(LAYER1,LAYER2,LAYER3,LAYER4,LAYER5)VALUES (?,?,?,?,?)"

            dbCommand2 = New OleDbCommand(shuju, DbCnn)
            ' Appending an empty string turns Nothing or DBNull cells into "" so every parameter
            ' is a String.
            dbCommand2.Parameters.AddWithValue("@p1", DataGridViewX16.Rows(i).Cells(0).Value & "")
            dbCommand2.Parameters.AddWithValue("@p2", DataGridViewX16.Rows(i).Cells(1).Value & "")
            dbCommand2.Parameters.AddWithValue("@p3", DataGridViewX16.Rows(i).Cells(2).Value & "")
            dbCommand2.Parameters.AddWithValue("@p4", DataGridViewX16.Rows(i).Cells(3).Value & "")
            ' Cell 5 maps to LAYER5, mirroring the load that skipped grid column 4.
            dbCommand2.Parameters.AddWithValue("@p5", DataGridViewX16.Rows(i).Cells(5).Value & "")

            dbCommand2.ExecuteNonQuery()

            dbCommand2.Dispose()
        Next
        DbCnn.Close()
        DbCnn.Dispose()
    End Sub

    ''' <summary>
    ''' Holds the running AutoCAD COM object; each launch click creates a new instance and
    ''' overwrites this reference.
    ''' </summary>
    Private _acadApplication As AcadApplication
    Private Sub OnLaunchAutoCadClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem70.Click


        ' Starts AutoCAD through late-bound COM, then reparents its main window into
        ' NavigationPanePanel11 via its window handle.
        _acadApplication = CreateObject("AutoCAD.Application")
        Dim xt As System.IntPtr
        xt = CType(_acadApplication.HWND, System.IntPtr)
        SetParent(xt, NavigationPanePanel11.Handle)
        _acadApplication.Visible = False
        _acadApplication.WindowState = AcWindowState.acMax

    End Sub

    Private Sub OnCollapsePanelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem60.Click
        ' Collapses the panel to a fixed 30-pixel height.
        PanelEx15.Height = 30

    End Sub

    Private Sub OnSuperTabSelectedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl11.SelectedTabChanged

    End Sub

    ''' <summary>
    ''' Copies RichTextBox5 into column 13 of the row indexed by hang_chexiao; if that index is not
    ''' a valid row, the exception is swallowed and only the status text changes.
    ''' </summary>
    Private Sub OnDescriptionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox5.TextChanged
        Try

            LabelItem7.Text = "所选择的行包含其他内容,注意保存"

            DataGridViewX2.Rows(hang_chexiao).Cells(13).Value = RichTextBox5.Text

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same as above for RichTextBox6 into column 14, reporting through ToolStripStatusLabel3.
    ''' </summary>
    Private Sub OnExtraTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox6.TextChanged

        Try


            ToolStripStatusLabel3.Text = "所选择的行包含其他内容,注意保存"
            DataGridViewX2.Rows(hang_chexiao).Cells(14).Value = RichTextBox6.Text
        Catch
        End Try
    End Sub

    Public mingxi2 As Boolean
    ''' <summary>
    ''' Acts on the tab whose caption matches; each press flips a flag, so presses alternate between
    ''' filtering and restoring. On Error Resume Next skips any failing statement and keeps going.
    ''' </summary>
    Private Sub OnTabFilterClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem34.Click
        On Error Resume Next
        ' DataGridView refuses to hide the row holding the current cell, so the current cell is
        ' cleared before rows are hidden.
        Me.DataGridViewX2.CurrentCell = Nothing
        Select Case TabControl1.SelectedTab.Text
            Case "模型选项卡"
                If mingxi2 = False Then
                    Dim row1 As DataGridViewRow

                    For Each row1 In DataGridViewX2.Rows

                        ' On the model tab, the first press hides rows whose column 11 is
                        ' non-empty, and the next press shows all rows.
                        If row1.Cells(11).Value & "" <> "" Then
                            row1.Visible = False
                        End If

                    Next
                    mingxi2 = True
                Else
                    mingxi2 = False
                    Dim row1 As DataGridViewRow

                    For Each row1 In DataGridViewX2.Rows

                        row1.Visible = True

                    Next
                End If

            Case "块,文字,多段线,标注选项卡"

                If mingxi = False Then
                    Dim row1 As DataGridViewRow

                    For Each row1 In DataGridViewX6.Rows

                        ' A "?" in column 0 splits into at least two parts, so "a?b" gives length
                        ' 2 and is affected, while "ab" gives 1 and is left alone.
                        If Split(row1.Cells(0).Value, "?").Length > 1 Then
                            row1.Visible = True
                        End If

                    Next
                    mingxi = True
                Else
                    mingxi = False
                    Dim row1 As DataGridViewRow

                    For Each row1 In DataGridViewX6.Rows

                        If Split(row1.Cells(0).Value, "?").Length > 1 Then
                            row1.Visible = False
                        End If

                    Next
                End If

        End Select
    End Sub

    Private Sub OnColorRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem61.Click
        Call hangyanse()
    End Sub

    ''' <summary>
    ''' Recolors every row of DataGridViewX2 from column 11 and column 1, then inverts
    ''' _alternateColoring for the next call.
    ''' </summary>
    Public Sub hangyanse()
        If DataGridViewX2.Rows.Count = 0 Then

            Exit Sub
        End If
        For Each row As DataGridViewRow In DataGridViewX2.Rows
            If row.Cells(11).Value & "" = "" Then

                row.DefaultCellStyle.BackColor = Color.FromArgb(Val(row.Cells(11).Value))
            Else
                ' Rows whose column 1 starts with the four characters 现有区域 get gray text, all
                ' others black.
                If Mid(row.Cells(1).Value & "", 1, 4) & "" = "现有区域" Then
                    row.DefaultCellStyle.ForeColor = Color.DarkGray
                Else

                    row.DefaultCellStyle.ForeColor = Color.Black
                End If
                If _alternateColoring = True Then

                    Try
                        Dim gzz As Color
                        gzz = New Color
                        If Not row.Cells(11).Value Is DBNull.Value Then
                            ' The cell value is converted to an Integer ARGB; a non-numeric value
                            ' throws, the Catch discards it, and that row's background is left as
                            ' it was.
                            gzz = System.Drawing.Color.FromArgb(row.Cells(11).Value)

                            row.DefaultCellStyle.BackColor = gzz
                        Else

                            ' ARGB -1 is 0xFFFFFFFF, opaque white.
                            row.DefaultCellStyle.BackColor = Color.FromArgb(-1)


                        End If

                    Catch ex As Exception

                    End Try

                Else

                    row.DefaultCellStyle.BackColor = Color.FromArgb(-1)

                End If

            End If

        Next
        If _alternateColoring = True Then
            _alternateColoring = False
        Else

            _alternateColoring = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the picked color's ARGB into column 11 of each row that has a selected cell and
    ''' paints that row; rows whose column 11 is "-1" are skipped. Several selected cells in one row
    ''' repeat the same write.
    ''' </summary>
    Private Sub OnApplyColorClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerDropDown3.Click
        If DataGridViewX2.Rows.Count = 0 OrElse DataGridViewX2.SelectedCells.Count = 0 Then

            Exit Sub
        End If

        For Each cell As DataGridViewCell In DataGridViewX2.SelectedCells
            If DataGridViewX2.Rows(cell.RowIndex).Cells(11).Value & "" <> "-1" Then
                DataGridViewX2.Rows(cell.RowIndex).Cells(11).Value = ColorPickerDropDown3.SelectedColor.ToArgb()
                ' An ARGB of 0 is stored as "-1", but the row is still painted with the picked
                ' color.
                If DataGridViewX2.Rows(cell.RowIndex).Cells(11).Value.ToString() = "0" Then
                    DataGridViewX2.Rows(cell.RowIndex).Cells(11).Value = "-1"
                End If
                DataGridViewX2.Rows(cell.RowIndex).DefaultCellStyle.BackColor = ColorPickerDropDown3.SelectedColor
            End If
        Next
        LabelItem7.Text = "颜色已修改,注意保存"
    End Sub

    ''' <summary>
    ''' Sets column 11 to -1 (white) on every row with text in column 2 that is not already "-1";
    ''' the status message appears only when LabelItem6 has text.
    ''' </summary>
    Private Sub ResetEmptyRowColors(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem62.Click
        For Each row As DataGridViewRow In DataGridViewX2.Rows
            If row.Cells(2).Value & "" <> "" AndAlso row.Cells(11).Value & "" <> "-1" Then
                row.Cells(11).Value = -1
                row.DefaultCellStyle.BackColor = Color.FromArgb(-1)
            End If
        Next
        If LabelItem6.Text & "" <> "" Then
            LabelItem7.Text = "颜色已重置,注意保存"
        End If
    End Sub

    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX16.CellClick

    End Sub

    Private Sub OnNavigationToggleChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles CheckBoxItem4.CheckedChanged
        If CheckBoxItem4.Checked Then
            NavigationPane2.Expanded = True
        Else
            NavigationPane2.Expanded = False
        End If


    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem63.Click

    End Sub

    ''' <summary>
    ''' Handles two events, so a color change in the picker also copies RichTextBox8 into column 8
    ''' of the hang_chexiao row; errors are swallowed.
    ''' </summary>
    Private Sub ColorPickerDropDown3_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerDropDown3.SelectedColorChanged, RichTextBox8.TextChanged
        Try
            ToolStripStatusLabel3.Text = "所选择的行包含其他内容,注意保存"

            DataGridViewX2.Rows(hang_chexiao).Cells(8).Value = RichTextBox8.Text

        Catch
        End Try
    End Sub
End Class
