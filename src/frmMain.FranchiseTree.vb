' Runs a form's franchise grids and category tree. Double-clicking a header row in DataGridViewX2
' folds or unfolds the rows beneath it. The refresh button calls shanchu, ApplySelectionAction,
' pidi and chexiao_baocun depending on the selected tab and on whether rows are selected.
' Selecting a TreeView2 node either reloads DataGridViewX20 through the loader methods or lists
' months for a person from db2.mdb in the startup folder. LoadSummaryGrid fills DataGridViewX20
' with group rows and then item rows, sorts them and numbers them in column 10.
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Set to False by the 基本信息 and 奖惩 branches of OnCategoryNodeSelected and by its person-month
    ''' load; the 资产处置 and 人员调动 branches leave it unchanged.
    ''' </summary>
    Public IsListMode As Boolean

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Treats a row with a blank column 2 and "+" in column 11 as a group header. Whether the row
    ''' just after the header is visible decides between collapsing and expanding.
    ''' </summary>
    Private Sub ToggleFollowingRows(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX2.MouseDoubleClick
        Dim i As Integer
        If Me.DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Appending "" turns a Nothing cell value into an empty string, so empty cells can be
        ' compared without failing.
        If Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value & "" <> "" OrElse Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value & "" <> "+" Then
            Exit Sub
        End If

        ' A header on the last row has no following rows to toggle.
        If Me.DataGridViewX2.CurrentCell.RowIndex + 1 >= Me.DataGridViewX2.Rows.Count Then
            Exit Sub
        End If
        ' Collapse hides rows up to, but not including, the first row marked "-". For example,
        ' header, "", "", "-" hides the two blank rows and leaves the "-" row shown. Expand shows
        ' rows until the next "+" header.
        If Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Visible = True Then
            For i = Me.DataGridViewX2.CurrentCell.RowIndex + 1 To Me.DataGridViewX2.Rows.Count - 1
                If Me.DataGridViewX2.Rows(i).Cells(11).Value & "" = "-" Then
                    Exit For
                Else
                    Me.DataGridViewX2.Rows(i).Visible = False
                End If
            Next
        Else
            For i = Me.DataGridViewX2.CurrentCell.RowIndex + 1 To Me.DataGridViewX2.Rows.Count - 1
                If Me.DataGridViewX2.Rows(i).Cells(11).Value & "" = "+" Then
                    Exit For
                Else
                    Me.DataGridViewX2.Rows(i).Visible = True
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Does nothing until LabelItem6 holds franchise text. Without it, a non-modal AlertPopup is
    ''' shown instead.
    ''' </summary>
    Private Sub RefreshCurrentTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.Click

        If Me.LabelItem6.Text = "" Then
            Dim jojo As New ribbonpad.AlertPopup
            jojo.labelX2.Text = "无加盟商的信息，不允许录入！"
            jojo.BackColor2 = Color.PaleVioletRed
            ' Puts the popup in the bottom-right of the working area. For example, a working area
            ' with Right 1920 and Bottom 1040 and a 300×100 popup gives the location (1620, 940).
            Dim rec As Rectangle = Screen.GetWorkingArea(Me)
            jojo.Location = New Point(rec.Right - jojo.Width, rec.Bottom - jojo.Height)
            jojo.Show()
            Exit Sub
        End If
        If Me.DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If


        ' The 工资发放, 人员调动 and 人员请假 tabs only call shanchu. 资产处置 and every other tab continue to the
        ' selection check below.
        Select Case Me.TabControl1.SelectedTab.Text
            Case "工资发放"
                shanchu()
                Exit Sub
            Case "资产处置"
            Case "人员调动"
                shanchu()
                Exit Sub
            Case "人员请假"
                shanchu()
                Exit Sub
            Case Else
        End Select

        ' ApplySelectionAction runs when rows are selected and pidi runs otherwise. chexiao_baocun
        ' follows in both cases.
        If Me.DataGridViewX2.SelectedRows.Count > 0 Then
            ApplySelectionAction()
            chexiao_baocun()
        Else
            pidi()
            chexiao_baocun()
        End If

    End Sub

    Private Sub OnCategoryNodeSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect

        ' Leaves without work for nodes named "aaa", for blank node text, for the two totals
        ' nodes, and whenever TextBox1 is empty.
        If Me.TreeView2.SelectedNode.Name = "aaa" OrElse Me.TextBox1.Text = "" OrElse Me.TreeView2.SelectedNode.Text = "应收总金额本月" OrElse Me.TreeView2.SelectedNode.Text = "实收总金额" OrElse Me.TreeView2.SelectedNode.Text = "" Then
            Exit Sub
        End If
        ' The connection is opened before the Select. The loader branches close it before calling
        ' a loader.
        Dim connection As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + System.Windows.Forms.Application.StartupPath + "\db2.mdb")
        connection.Open()
        Dim SQL As String = ""
        Dim tmps As String = ""

        Select Case Me.TreeView2.SelectedNode.Text

            Case "基本信息"

                connection.Close()
                LoadSummaryGrid()
                HideMatchingFilterRows()
                Me.mingxi = True
                Me.IsListMode = False
                Exit Sub

            Case "奖惩"

                connection.Close()
                LoadPrimaryRows()
                HideMatchingFilterRows()
                Me.mingxi = True
                Me.IsListMode = False
                Exit Sub
            Case "资产处置"

                connection.Close()
                LoadReportRows()
                mingxi = False
                Exit Sub
            Case "人员调动"

                connection.Close()
                LoadSecondaryRows()
                mingxi = False
                Exit Sub
            Case "应收总金额本月"
                SQL = "select 总金额" + "," + "结算月" + ",top 1 " + "月份" + " from 总结算表 where 加盟商='" + "'   order  by 月份 desc"
                tmps = "总金额"
                GoTo topp
            Case "实收总金额"
                SQL = "select 总实收" + "," + "结算月份" + ",top 1 " + "月份" + " from 实收总计表 where 加盟商='" + "'   order by 月份 desc"
                tmps = "总实收"
                GoTo topp
            Case Else
        End Select
        Dim tmp As String = ""
        ' Any other node is taken as a person's name. Its parent's text chooses the table to read
        ' distinct months from.
        Dim vv As String = Me.TreeView2.SelectedNode.Parent.Text
        Select Case vv
            Case "基本信息"
                tmp = "select distinct 月份 from 基本信息 where 加盟商=''  and 当前姓名=?"
            Case "资产处置"
                tmp = "select distinct 月份 from 资产处置 where  加盟商=''and  当前姓名=?"
            Case Else
        End Select


        Me.DataGridViewX20.Rows.Clear()
        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(tmp, connection)
        ' OleDb binds parameters by position, so the single ? gets the node text and the name
        ' "@name" is not matched against the query.
        command.Parameters.AddWithValue("@name", Me.TreeView2.SelectedNode.Text)
        Dim rrr As OleDb.OleDbDataReader = command.ExecuteReader()
        Dim rw As Integer = -1




        Dim mmm As Integer = 1
        While rrr.Read
            ' Adds one grid row per record. rw starts at -1 so the first record lands on row 0,
            ' which relies on the Clear above.
            Me.DataGridViewX20.RowCount = Me.DataGridViewX20.RowCount + 1
            rw += 1
            Dim ii As Integer = 0
            For ii = 0 To rrr.FieldCount - 1
                Me.DataGridViewX20.Rows(rw).Cells(ii).Value = rrr(ii)
            Next
            ' Column 10 ends with the running count mmm (1, 2, 3…) and column 0 with "time". Both
            ' overwrite what the copy loop just placed there.
            Me.DataGridViewX20.Rows(rw).Cells(10).Value = rrr(0)
            Me.DataGridViewX20.Rows(rw).Cells(10).Value = mmm
            Me.DataGridViewX20.Rows(rw).Cells(0).Value = "time"


            mmm += 1
        End While

        rrr.Close()
        command.Dispose()
        connection.Close()
        ' Runs only after the reader and connection are closed, on the fully loaded grid.
        HideMatchingItemRows()



        Me.mingxi = True
        Me.IsListMode = False
        Exit Sub
topp:


        Dim command2 As OleDb.OleDbCommand


        command2 = New OleDb.OleDbCommand(SQL, connection)
        Dim r As OleDb.OleDbDataReader = command2.ExecuteReader()

        Dim hh(-1) As String
        Dim mm As Integer = 0

        While r.Read
            ReDim Preserve hh(mm)
            hh(mm) = r(tmps) & ""
            mm += 1
        End While

        r.Close()
        command2.Dispose()
        connection.Close()
        connection.Dispose()
        Dim jj As Integer
        For jj = 0 To mm - 1
            If hh(jj) & "" <> "" Then
                Me.TreeView2.SelectedNode.Nodes.Add(hh(jj))
            End If
        Next

        Me.TreeView2.SelectedNode.Expand()
        Me.TreeView2.SelectedNode.Name = "aaa"
        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills DataGridViewX20 in two passes over one open connection. The first query gives one
    ''' shaded group row per record. Then one further query runs per group, adding that group's item
    ''' rows.
    ''' </summary>
    Private Sub LoadSummaryGrid()
        Dim groupNo, groupCount, itemNo As Integer
        Me.DataGridViewX20.Rows.Clear()
        Dim command As OleDb.OleDbCommand
        Dim connection As OleDb.OleDbConnection = New OleDb.OleDbConnection("" + System.Windows.Forms.Application.StartupPath + "")
        connection.Open()
        Dim reader As OleDb.OleDbDataReader
        Dim SQL As String = ""
        command = New OleDb.OleDbCommand(SQL, connection)
        reader = command.ExecuteReader()
        Dim summary(1, 1) As String
        Dim col As Integer

        While reader.Read
            ' ReDim Preserve can only grow the last dimension, so the array is indexed (field,
            ' group) and grown one slot ahead of each record.
            ReDim Preserve summary(1, groupCount + 1)
            For col = 0 To 1
                summary(col, groupCount) = reader(col) & ""
            Next
            Me.DataGridViewX20.Rows.Add("", "" & (groupCount + 1), "", summary(0, groupCount), "", "", "", "")
            ' groupCount equals the index of the row just added, because the grid was cleared and
            ' this pass adds only group rows.
            Me.DataGridViewX20.Rows(groupCount).DefaultCellStyle.BackColor = Color.LightSteelBlue
            groupCount += 1
        End While

        reader.Close()
        command.Dispose()

        Dim g As Integer
        For g = 0 To groupCount - 1
            ' Each group's first field is built into the text of its item query. With three
            ' groups, three item queries run in turn.
            Dim itemSql As String = "" + summary(0, g) + ""
            Dim itemCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(itemSql, connection)
            Dim itemReader As OleDb.OleDbDataReader = itemCommand.ExecuteReader()
            While itemReader.Read
                ' Each item row takes 11 values. Reader fields 4–9 go to columns 4–9 and field 0
                ' goes to column 10. UpdateProgress is called once per item.
                Me.DataGridViewX20.Rows.Add("", "" & (g + 1) & "" & itemReader(1), itemReader(2), "", itemReader(4), itemReader(5), itemReader(6), itemReader(7), itemReader(8), itemReader(9), itemReader(0))
                UpdateProgress()
            End While
            itemReader.Close()
            itemCommand.Dispose()
        Next

        connection.Close()
        connection.Dispose()
        ' Column 1 holds strings built by concatenation, so the sort compares text. For example, a
        ' group numbered "10" sorts before "2".
        Me.DataGridViewX20.Sort(Me.DataGridViewX20.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Me.DataGridViewX20.CurrentCell = Me.DataGridViewX20.Rows(Me.DataGridViewX20.Rows.Count - 1).Cells(0)
        Me.ToolStripProgressBar1.Value = 0

        Dim rowIndex As Integer
        ' Stops one row short of the end. With 5 rows, indices 0–3 are visited. Matching rows get
        ' the running group count in column 10, item numbering restarts, and column 1 is cleared.
        For rowIndex = 0 To Me.DataGridViewX20.Rows.Count - 2
            If Me.DataGridViewX20.Rows(rowIndex).Cells(0).Value = "" Then
                groupNo += 1
                Me.DataGridViewX20.Rows(rowIndex).Cells(10).Value = groupNo
                itemNo = 0
                Me.DataGridViewX20.Rows(rowIndex).Cells(1).Value = ""
            ElseIf Me.DataGridViewX20.Rows(rowIndex).Cells(0).Value = "" Then
                Me.DataGridViewX20.Rows(rowIndex).Cells(10).Value = CStr(groupNo) + "" + (itemNo + 1).ToString()
                itemNo += 1
                Me.DataGridViewX20.Rows(rowIndex).Cells(1).Value = Mid(CStr(Me.DataGridViewX20.Rows(rowIndex).Cells(1).Value), 6)
            End If
        Next
    End Sub
End Class
