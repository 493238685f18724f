' Handles a detail-row move on the main form, the cut/copy/paste/undo/redo commands for two rich
' text boxes, and a refresh that fills a tree, two grids and row colors from local Access files.
' The row move either hands off to MoveDetailRowUp or swaps the current row of DataGridViewX2 with
' the one above and then calls chexiao_baocun. The refresh fills each target only while it is
' still nearly empty, then recolors rows. DataLoaded is the state shared across refresh clicks: it
' starts False and the refresh sets it True.
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Set True at the end of each RefreshAllData run, so only a run that starts with it False can
    ''' take the hangyanse branch.
    ''' </summary>
    Public DataLoaded As Boolean
    Private WithEvents ribbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents 插入一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RibbonTabItem8 As DevComponents.DotNetBar.RibbonTabItem

    '当前行上移
    Private Sub MoveRowUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem224.Click
        ' An empty LabelItem6 means no detail table is chosen, so nothing moves.
        If LabelItem6.Text = "" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "请先选择要撤销操作的明细表，选定后需要显示出当前要撤销操作的明细表名称"
            tishi.BackColor2 = Color.PaleVioletRed
            ' Puts the popup's bottom-right corner at the bottom-right of the working area of the
            ' screen that holds this form.
            tishi.Location = New Point(Screen.GetWorkingArea(Me).Right - tishi.Width, Screen.GetWorkingArea(Me).Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        End If
        If DataGridViewX2.CurrentCell Is Nothing Then
            Exit Sub
        End If
        If DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value & "" = "非生产出库单" Then
            Dim tishi As New AlertPopup
            tishi.labelX2.Text = "非生产出库单明细共用产品明细数据，不可以删除行"
            tishi.BackColor2 = Color.PaleVioletRed
            tishi.Location = New Point(Screen.GetWorkingArea(Me).Right - tishi.Width, Screen.GetWorkingArea(Me).Bottom - tishi.Height)
            tishi.Show()
            Exit Sub
        End If
        If DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        End If
        Try
            ' Row 0 has no row above it to swap with.
            If DataGridViewX2.CurrentCell.RowIndex = 0 Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' The three detail tabs return after MoveDetailRowUp; every other tab, 非生产出库单明细 included,
        ' goes on to the in-place swap below.
        Select Case TabControl1.SelectedTab.Text
            Case "材料出库单明细"
                MoveDetailRowUp()
                Exit Sub
            Case "非生产出库单明细"

            Case "成品出库单明细"
                MoveDetailRowUp()
                Exit Sub
            Case "成品入库单明细"
                MoveDetailRowUp()
                Exit Sub
        End Select
        '保存当前行的底色和前景色
        Dim bc As Color = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor
        Dim qj As Color = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.ForeColor
        '保存对象数组
        Dim dx(18) As String
        For i = 1 To 18
            dx(i) = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(i).Value & ""
        Next
        '上下行对换
        For i = 1 To 11
            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(i).Value = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(i).Value
        Next
        For i = 1 To 11
            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(i).Value = dx(i)
        Next
        For i = 13 To 18
            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(i).Value = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(i).Value
        Next
        For i = 13 To 18
            DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(i).Value = dx(i)
        Next
        ' The colors are swapped as well, so each row's styling stays with its data.
        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).DefaultCellStyle.BackColor
        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.ForeColor = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).DefaultCellStyle.ForeColor
        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).DefaultCellStyle.BackColor = bc
        DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).DefaultCellStyle.ForeColor = qj
        ' RowIndex is read before the assignment, so the focus moves to the row above in the same
        ' column, and the next click keeps moving the same data upward.
        DataGridViewX2.CurrentCell = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex - 1).Cells(DataGridViewX2.CurrentCell.ColumnIndex)
        LabelItem7.Text = "当前的行已经向上移动，尽快保存，以免被其他人覆盖"
        chexiao_baocun()
    End Sub
    '文本编辑菜单-剪贴
    Private Sub CutText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 剪切ToolStripMenuItem.Click
        ' Each text command acts on whichever of RichTextBox5 or RichTextBox7 has focus, and does
        ' nothing if neither does.
        If RichTextBox5.Focused = True Then
            RichTextBox5.Cut()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Cut()
        End If
    End Sub
    '复制
    Private Sub CopyText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        If RichTextBox5.Focused = True Then
            RichTextBox5.Copy()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Copy()
        End If
    End Sub
    '粘贴
    Private Sub PasteText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        If RichTextBox5.Focused = True Then
            RichTextBox5.Paste()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Paste()
        End If
    End Sub
    '剪贴
    Private Sub CutAction(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem35.Click
        If RichTextBox5.Focused = True Then
            RichTextBox5.Cut()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Cut()
        End If
    End Sub
    '撤销
    Private Sub UndoText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 撤销ToolStripMenuItem.Click
        If RichTextBox5.Focused = True Then
            RichTextBox5.Undo()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Undo()
        End If
    End Sub
    '重做
    Private Sub RedoText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重做ToolStripMenuItem.Click
        If RichTextBox5.Focused = True Then
            RichTextBox5.Redo()
        ElseIf RichTextBox7.Focused = True Then
            RichTextBox7.Redo()
        End If
    End Sub
    ''' <summary>
    ''' Every click switches to RibbonTabItem8; each data source is loaded only while its target
    ''' looks empty, so repeated clicks do not add duplicates.
    ''' </summary>
    Private Sub RefreshAllData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem8
        If TreeView1.Nodes.Count = 0 Then
            TreeView1.Nodes.Clear()
            TreeView1.ImageList = ImageList2
            Dim myconnection As OleDb.OleDbConnection
            myconnection = New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source =" & Application.StartupPath & "\我的ော.mdb")
            Dim sql As String
            sql = "select * from pzjbsz"
            Dim mycommand As New OleDb.OleDbCommand(sql, myconnection)
            myconnection.Open()
            Dim mydatareader As OleDb.OleDbDataReader
            mydatareader = mycommand.ExecuteReader
            While mydatareader.Read
                ' Each node's key is "key", then field 0, then "P-0"; its text is field 1, its
                ' image is 1 and its selected image is 2.
                TreeView1.Nodes.Add("key" & mydatareader.Item(0).ToString & "P-0", mydatareader.Item(1), 1, 2)
            End While
            myconnection.Close()
            myconnection.Dispose()
            mydatareader.Close()
            mycommand.Dispose()
            ' Needs at least one record in pzjbsz, or indexing node 0 fails.
            TreeView1.SelectedNode = TreeView1.Nodes.Item(0)
            SendKeys.Send("{ENTER}")
            ' Indexes a child of the first node, so that node must have at least one child by this
            ' point; the nodes added above are all top-level.
            TreeView1.SelectedNode = TreeView1.Nodes.Item(0).Nodes.Item(0)
            SendKeys.Send("{ENTER}")
            TreeView1.ExpandAll()
        End If
        Form单据编辑.插入一行ToolStripMenuItem.Enabled = False
        Form单据编辑.删除一行ToolStripMenuItem.Enabled = False
        ' Fewer than two rows is taken as not yet loaded, so a grid holding only one row is filled
        ' again.
        If Form单据编辑.DataGridView1.Rows.Count < 2 Then
            Dim xyconn As OleDb.OleDbConnection
            xyconn = New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source =" & Application.StartupPath & "\oa.mdb")
            Dim xysql As String
            xysql = "select * from flxs"
            Dim xymycommand As New OleDb.OleDbCommand(xysql, xyconn)
            xyconn.Open()
            Dim xymydatareader As OleDb.OleDbDataReader
            xymydatareader = xymycommand.ExecuteReader
            While xymydatareader.Read
                ' Copies fields 0–14 of each flxs record in order, so the grid needs at least
                ' fifteen columns in that order.
                Form单据编辑.DataGridView1.Rows.Add(xymydatareader.Item(0), xymydatareader.Item(1), xymydatareader.Item(2), xymydatareader.Item(3), xymydatareader.Item(4), xymydatareader.Item(5), xymydatareader.Item(6), xymydatareader.Item(7), xymydatareader.Item(8), xymydatareader.Item(9), xymydatareader.Item(10), xymydatareader.Item(11), xymydatareader.Item(12), xymydatareader.Item(13), xymydatareader.Item(14))
            End While
            xymydatareader.Close()
            xymycommand.Dispose()
            xyconn.Close()
            xyconn.Dispose()
        End If
        If DataGridViewX1.Rows.Count < 2 Then
            Dim conn As OleDb.OleDbConnection
            conn = New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source =" & Application.StartupPath & "\生产订单.mdb")
            conn.Open()
            Dim str As String
            str = "select * from 生产订单"
            Dim dc As New OleDb.OleDbCommand(str, conn)
            Dim dr As OleDb.OleDbDataReader
            dr = dc.ExecuteReader
            Dim i As Integer
            ' i numbers the rows from 1 and field 1 of each record goes in the second column;
            ' field 0 is not used.
            While dr.Read
                i = i + 1
                DataGridViewX1.Rows.Add(i, dr.Item(1))
            End While
            dr.Close()
            dc.Dispose()
            conn.Close()
            conn.Dispose()
        End If
        ' hangyanse runs only when DataLoaded is still False and shuaxinshifou is True; every
        ' other run recolors DataGridViewX2 in place.
        If DataLoaded = False And shuaxinshifou = True Then
            '修改表格行颜色
            hangyanse()
        Else
            For Each dgvr1 As DataGridViewRow In DataGridViewX2.Rows
                If dgvr1.Cells(11).Value & "" = "非生产出库单" Then
                    dgvr1.DefaultCellStyle.BackColor = Color.FromArgb(Val(dgvr1.Cells(11).Value))
                End If
                ' Compares the first four characters of column 1 with the current year. For
                ' example, "2023-05-01" in 2024 gives "2023" ≠ "2024", so the row turns black, and
                ' rows from the current year turn dark gray.
                If (Mid(dgvr1.Cells(1).Value & "", 1, 4) & "") <> Date.Now.ToString("yyyy") Then
                    dgvr1.DefaultCellStyle.ForeColor = Color.Black
                Else
                    dgvr1.DefaultCellStyle.ForeColor = Color.DarkGray
                End If
            Next
        End If
        ' Set after all loading and coloring, so later clicks take the recolor branch.
        DataLoaded = True
    End Sub
End Class
