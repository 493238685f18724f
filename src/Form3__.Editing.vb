Imports System.IO
Imports System.Data.OleDb
Partial Public Class Form3构件
    Inherits DevComponents.DotNetBar.Office2007Form

    Public tupian_lujing As String

    Private Sub SaveAllData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, 保存ToolStripMenuItem.Click
        If TextBox1.Text = "" Then
            Exit Sub
        End If
        Try
            ' Commits any label edit still in progress, so TextBox1 picks up the renamed text
            ' before anything is written. With no node selected this throws, the catch shows the
            ' dialog, and nothing is saved.
            TreeView1.SelectedNode.EndEdit(False)
            TextBox1.Text = TreeView1.SelectedNode.Text
        Catch ex As Exception
            DevComponents.DotNetBar.TaskDialog.Show("未选中任何节点", DevComponents.DotNetBar.eTaskDialogIcon.Stop, "提示", "提示内容", DevComponents.DotNetBar.eTaskDialogButton.Ok, DevComponents.DotNetBar.eTaskDialogBackgroundColor.Red)
            Exit Sub
        End Try
        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes. The database file must sit
        ' beside the executable.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")
        conn.Open()

        ' Only the edited node's rows take the new directory: its catalogue row (编号, the key
        ' that ReloadTree gives the root nodes) and its node row (ID).
        Dim sql10 As String = "update 构件目录信息表 set 目录=? where 编号=?"
        Dim cmd10 As New OleDbCommand(sql10, conn)
        cmd10.Parameters.AddWithValue("目录", TextBox2.Text)
        cmd10.Parameters.AddWithValue("编号", TextBox2.Text)
        cmd10.ExecuteNonQuery()
        cmd10.Dispose()


        Dim sql11 As String = "update 构件节点信息表 set 目录=? where ID=?"
        Dim cmd11 As New OleDbCommand(sql11, conn)
        cmd11.Parameters.AddWithValue("目录", TextBox2.Text)
        cmd11.Parameters.AddWithValue("ID", TextBox2.Text)
        cmd11.ExecuteNonQuery()
        cmd11.Dispose()

        ' The loop stops at Count-2 so the grid's trailing new row is skipped. Each node ID is the
        ' TextBox2 text followed by column 0. With "K" and 3, the ID is "K3".
        For counter01 = 0 To DataGridViewX1.Rows.Count - 2
            Dim sql000 As String = "update 构件回应时间表 set 节点ID=? where 节点名称=?"
            Dim cmd000 As New OleDbCommand(sql000, conn)
            cmd000.Parameters.AddWithValue("节点ID", TextBox2.Text & Convert.ToString(DataGridViewX1.Rows(counter01).Cells(0).Value))
            cmd000.Parameters.AddWithValue("节点名称", Convert.ToString(DataGridViewX1.Rows(counter01).Cells(1).Value))
            cmd000.ExecuteNonQuery()
            cmd000.Dispose()
        Next
        For counter02 = 0 To DataGridViewX3.Rows.Count - 2
            Dim sql000 As String = "update 构件出入次序表 set 节点ID=? where 端口=? and " & _
            "IP=?"
            Dim cmd000 As New OleDbCommand(sql000, conn)
            cmd000.Parameters.AddWithValue("节点ID", TextBox2.Text & Convert.ToString(DataGridViewX3.Rows(counter02).Cells(0).Value))
            cmd000.Parameters.AddWithValue("端口", Convert.ToString(DataGridViewX3.Rows(counter02).Cells(1).Value))
            cmd000.Parameters.AddWithValue("IP", Convert.ToString(DataGridViewX3.Rows(counter02).Cells(2).Value))
            cmd000.ExecuteNonQuery()
            cmd000.Dispose()
        Next


        Dim sq As String = "update 构件节点信息表 set ID=?,name=?,ID1=? where ID=?"
        Dim cmd As New OleDbCommand(sq, conn)
        cmd.Parameters.AddWithValue("ID", TextBox1.Text)
        cmd.Parameters.AddWithValue("name", TextBox3.Text)
        cmd.Parameters.AddWithValue("ID1", TextBox2.Text)
        cmd.Parameters.AddWithValue("原ID", TextBox2.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        ' Runs only when both keys have been captured. TextBox5 (filled by CaptureSecondKey) goes
        ' to 原目录ID and TextBox4 (filled by CaptureFirstKey) goes to 转换名称, both on the edited
        ' node's catalogue row.
        If TextBox4.Text <> "" And TextBox5.Text <> "" Then
            Dim sql As String = "update 构件目录信息表 set 原目录ID=?,转换名称=? where 编号=?"
            Dim cmd0 As New OleDbCommand(sql, conn)
            cmd0.Parameters.AddWithValue("原目录ID", TextBox5.Text.ToString)
            cmd0.Parameters.AddWithValue("转换名称", TextBox4.Text.ToString)
            cmd0.Parameters.AddWithValue("编号", TextBox2.Text)
            cmd0.ExecuteNonQuery()
            cmd0.Dispose()
        End If

        ' OLE DB binds ? markers by position, not by name, so the first value added (TextBox1, the
        ' new ID) fills the SET marker and TextBox2 (the old ID) fills the WHERE marker. Swapping
        ' these two lines swaps their meaning.
        Dim sql01 As String = "update 构件节点参变量表 set 节点ID=? where 节点ID=?"
        Dim cmd01 As New OleDbCommand(sql01, conn)
        cmd01.Parameters.AddWithValue("新节点ID", TextBox1.Text)
        cmd01.Parameters.AddWithValue("节点ID", TextBox2.Text)
        cmd01.ExecuteNonQuery()
        cmd01.Dispose()

        conn.Close()
        conn.Dispose()

        DevComponents.DotNetBar.TaskDialog.Show("保存成功", DevComponents.DotNetBar.eTaskDialogIcon.AccessoriesAddressBook, "提示", "提示内容", DevComponents.DotNetBar.eTaskDialogButton.Ok, DevComponents.DotNetBar.eTaskDialogBackgroundColor.Red)
    End Sub

    Private Sub BeginRenameNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles 编辑构件ToolStripMenuItem.Click, 编辑节点ToolStripMenuItem.Click
        If TreeView1.SelectedNode IsNot Nothing Then
            TreeView1.SelectedNode.BeginEdit()
        End If
    End Sub

    Private Sub ClearPicture(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除图片ToolStripMenuItem.Click, ToolStripMenuItem10.Click

        Dim conn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")
        conn0.Open()
        ' The row is matched on TextBox2, so the picture is cleared for the node whose ID is in
        ' that box, not necessarily the tree selection.
        Dim sql6 As String = "update 构件节点信息表 set 节点图片=Null where ID=?"
        Dim cmd6 As New OleDbCommand(sql6, conn0)
        cmd6.Parameters.AddWithValue("ID", TextBox2.Text)
        cmd6.ExecuteNonQuery()
        cmd6.Dispose()
        conn0.Close()
        conn0.Dispose()
        PictureBox2.Image = Nothing
    End Sub

    Private Sub BrowseImage(ByVal sender As Object, ByVal e As System.EventArgs) Handles 导入图形ToolStripMenuItem.Click, ToolStripMenuItem9.Click
        On Error Resume Next
        OpenFileDialog1.Title = "请选择图片"
        OpenFileDialog1.Filter = "文本文件(*.*)|*.*|所有文件(*.*)|*.*"
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\"
        OpenFileDialog1.FileName = ""
        ' The dialog result is not checked here; the actual write happens in the FileOk handler.
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only when the user confirms a file in the dialog. Cancelling never reaches this
    ''' handler.
    ''' </summary>
    Private Sub SaveImageToDatabase(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        tupian_lujing = OpenFileDialog1.FileName
        ' The file is opened read-only before the old picture is cleared, so a file that cannot
        ' be opened leaves the stored picture as it was.
        Dim myfs As FileStream = Nothing
        Try
            myfs = New FileStream(tupian_lujing, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch ex As Exception
            e.Cancel = True
            Exit Sub
        End Try
        Dim conn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")
        conn0.Open()

        Dim sql6 As String = "update 构件节点信息表 set 节点图片=null where ID=?"
        Dim cmd6 As New OleDbCommand(sql6, conn0)
        cmd6.Parameters.AddWithValue("ID", TextBox2.Text)
        cmd6.ExecuteNonQuery()
        cmd6.Dispose()

        Dim myconn As New OleDbConnection
        Dim mycmd As New OleDbCommand
        Dim mybt(myfs.Length - 1) As Byte
        myfs.Read(mybt, 0, myfs.Length)
        mycmd.Connection = conn0
        mycmd.CommandText = "update 构件节点信息表 set 节点图片=? where ID=?"
        ' The image is bound as LongVarBinary, so the bytes are sent as binary column data rather
        ' than text.
        mycmd.Parameters.Add("Picture", OleDbType.LongVarBinary).Value = mybt
        mycmd.Parameters.AddWithValue("ID", TextBox2.Text)
        mycmd.ExecuteNonQuery()
        mycmd = Nothing
        myconn.Close()
        myconn = Nothing
        myfs.Close()
        myfs = Nothing
        conn0.Close()
        conn0.Dispose()
        LoadTree1Picture()
    End Sub

    Private Sub DeleteSelectedNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除构件ToolStripMenuItem.Click, 删除节点ToolStripMenuItem.Click
        If TabControl1.SelectedTab IsNot TabPage1 OrElse TreeView1.SelectedNode Is Nothing Then Exit Sub
        Dim result As DevComponents.DotNetBar.eTaskDialogResult = DevComponents.DotNetBar.TaskDialog.Show("确认删除吗？", DevComponents.DotNetBar.eTaskDialogIcon.Stop, "提示", "提示内容", DevComponents.DotNetBar.eTaskDialogButton.YesNo, DevComponents.DotNetBar.eTaskDialogBackgroundColor.Red)
        ' Only an explicit Yes goes on to delete. Any other dialog result aborts.
        If result <> DevComponents.DotNetBar.eTaskDialogResult.Yes Then
            Exit Sub
        End If
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")
        conn.Open()

        ' Every table is keyed by the selected node's Name, not its displayed Text. The tree node
        ' is removed last, so Name can still be read by all four deletes.
        Dim sql As String = "delete * from 构件节点信息表 where ID1=?"
        Dim cmd As New OleDbCommand(sql, conn)
        cmd.Parameters.AddWithValue("ID1", TreeView1.SelectedNode.Name)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        Dim sql1 As String = "delete * from 构件回应时间表 where 节点ID=?"
        Dim cmd1 As New OleDbCommand(sql1, conn)
        cmd1.Parameters.AddWithValue("节点ID", TreeView1.SelectedNode.Name)
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()

        Dim sql0 As String = "delete * from 构件节点参变量表 where 节点ID=?"
        Dim cmd0 As New OleDbCommand(sql0, conn)
        cmd0.Parameters.AddWithValue("节点ID", TreeView1.SelectedNode.Name)
        cmd0.ExecuteNonQuery()
        cmd0.Dispose()

        Dim sql2 As String = "delete * from 构件出入次序表 where 节点ID=?"
        Dim cmd2 As New OleDbCommand(sql2, conn)
        cmd2.Parameters.AddWithValue("节点ID", TreeView1.SelectedNode.Name)
        cmd2.ExecuteNonQuery()
        cmd2.Dispose()
        conn.Close()
        conn.Dispose()

        TreeView1.SelectedNode.Remove()
    End Sub

    Private Sub ExpandTree(ByVal sender As Object, ByVal e As System.EventArgs) Handles 展开目录ToolStripMenuItem.Click, ToolStripMenuItem7.Click
        TreeView1.ExpandAll()
    End Sub

    Private Sub CollapseTree(ByVal sender As Object, ByVal e As System.EventArgs) Handles 折叠目录ToolStripMenuItem.Click, ToolStripMenuItem8.Click
        TreeView1.CollapseAll()
    End Sub

    Private Sub DeleteSelectedItemRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除选中行ToolStripMenuItem.Click, ToolStripMenuItem12.Click
        On Error Resume Next
        Dim cel As DataGridViewCell
        ' Removing the grid's uncommitted new row raises an error, and On Error Resume Next skips
        ' it and moves on to the remaining cells.
        For Each cel In DataGridViewX3.SelectedCells
            DataGridViewX3.Rows.RemoveAt(cel.RowIndex)
        Next
    End Sub

    Private Sub InsertItemRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles 插入一行ToolStripMenuItem.Click, ToolStripMenuItem13.Click
        ' The insert position is the current row index minus the number of fully selected rows.
        ' With the current cell in row 4 and one row selected, the row goes in at index 3. With no
        ' whole rows selected, it goes at the current row.
        DataGridViewX3.Rows.InsertCopies(0, Math.Max(0, DataGridViewX3.CurrentCell.RowIndex - DataGridViewX3.SelectedRows.Count), 1)
    End Sub

    Private Sub MoveItemUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上移一行ToolStripMenuItem.Click, ToolStripMenuItem14.Click
        If DataGridViewX3.CurrentRow.Index = 0 Then
            Exit Sub
        End If
        ' Moves the row above the current one to just below it. First a placeholder row is added
        ' below the current row, then the row above is copied into it, then the original above-row
        ' is removed. For rows A,B,C with C current: A,B,C,B becomes A,C,B.
        DataGridViewX3.Rows.InsertCopy(0, DataGridViewX3.CurrentRow.Index + 1)
        Dim t(2)
        For i = 0 To 2
            t(i) = DataGridViewX3.Rows(DataGridViewX3.CurrentRow.Index - 1).Cells(i).Value
        Next

        For i = 0 To 2
            DataGridViewX3.Rows(DataGridViewX3.CurrentRow.Index + 1).Cells(i).Value = t(i)
        Next
        DataGridViewX3.Rows.RemoveAt(DataGridViewX3.CurrentRow.Index - 1)
    End Sub

    Private Sub MoveItemDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles 下移一行ToolStripMenuItem.Click, ToolStripMenuItem15.Click
        ' Index Count-1 is the grid's uncommitted new row, so Count-2 is the last data row. That
        ' row cannot move down, because its placeholder would land past the new row.
        If DataGridViewX3.CurrentRow.Index >= (DataGridViewX3.Rows.Count - 2) Then
            Exit Sub
        End If
        ' Same swap, but downward. A placeholder goes two rows below the current row and receives
        ' a copy of it, then the original is removed. For rows A,B,C with A current: A,B,A,C
        ' becomes B,A,C.
        DataGridViewX3.Rows.InsertCopy(0, DataGridViewX3.CurrentRow.Index + 2)
        Dim t(2)
        For i = 0 To 2
            t(i) = DataGridViewX3.Rows(DataGridViewX3.CurrentRow.Index).Cells(i).Value
        Next

        For i = 0 To 2
            DataGridViewX3.Rows(DataGridViewX3.CurrentRow.Index + 2).Cells(i).Value = t(i)
        Next
        DataGridViewX3.Rows.RemoveAt(DataGridViewX3.CurrentRow.Index)
    End Sub

    Private Sub DeletePairRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem16.Click
        On Error Resume Next
        Dim cel As DataGridViewCell
        For Each cel In DataGridViewX1.SelectedCells
            DataGridViewX1.Rows.RemoveAt(cel.RowIndex)
        Next
    End Sub

    Private Sub InsertPairRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click, ToolStripMenuItem17.Click
        Try
            DataGridViewX1.Rows.InsertCopies(0, DataGridViewX1.CurrentCell.RowIndex - DataGridViewX1.SelectedRows.Count, 1)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MovePairUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click, ToolStripMenuItem18.Click
        If DataGridViewX1.CurrentRow.Index = 0 Then
            Exit Sub
        End If
        DataGridViewX1.Rows.InsertCopy(0, DataGridViewX1.CurrentRow.Index + 1)
        Dim t(2)
        ' This grid carries two columns, so only cells 0 and 1 are swapped, while the item grid
        ' swaps three.
        For i = 0 To 1
            t(i) = DataGridViewX1.Rows(DataGridViewX1.CurrentRow.Index - 1).Cells(i).Value
        Next

        For i = 0 To 1
            DataGridViewX1.Rows(DataGridViewX1.CurrentRow.Index + 1).Cells(i).Value = t(i)
        Next
        DataGridViewX1.Rows.RemoveAt(DataGridViewX1.CurrentRow.Index - 1)
    End Sub

    Private Sub MovePairDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click, ToolStripMenuItem19.Click
        If DataGridViewX1.CurrentRow.Index >= (DataGridViewX1.Rows.Count - 2) Then
            Exit Sub
        End If
        DataGridViewX1.Rows.InsertCopy(0, DataGridViewX1.CurrentRow.Index + 2)
        Dim t(2)
        For i = 0 To 1
            t(i) = DataGridViewX1.Rows(DataGridViewX1.CurrentRow.Index).Cells(i).Value
        Next

        For i = 0 To 1
            DataGridViewX1.Rows(DataGridViewX1.CurrentRow.Index + 2).Cells(i).Value = t(i)
        Next
        DataGridViewX1.Rows.RemoveAt(DataGridViewX1.CurrentRow.Index)
    End Sub

    Private Sub ReloadTree(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click, 刷新ToolStripMenuItem.Click
        ' Clears the key boxes, grids and picture along with the tree, so no stale values from the
        ' previous node get saved against the reloaded tree.
        TreeView1.Nodes.Clear()
        TextBox4.Text = ""
        TextBox5.Text = ""
        DataGridViewX3.Rows.Clear()
        DataGridViewX1.Rows.Clear()
        PictureBox2.Image = Nothing
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")
        Dim sql6 As String = "select * from 构件目录信息表"
        Dim cmd6 As New OleDbCommand(sql6, conn)

        Dim read As OleDbDataReader
        conn.Open()
        read = cmd6.ExecuteReader()
        Dim counter = 0
        While read.Read
            ' Column 0 becomes the node key, which later serves as the ID for deletes and key
            ' capture, and column 1 becomes the label. Image indexes 1 and 2 are the normal and
            ' selected icons.
            TreeView1.Nodes.Add(read.Item(0), read.Item(1), 1, 2)
            counter = counter + 1
        End While
        read.Close()
        cmd6.Dispose()
        conn.Close()
        conn.Dispose()
    End Sub

    Private Sub CaptureFirstKey(ByVal sender As Object, ByVal e As System.EventArgs) Handles 原目录ID导出ToolStripMenuItem.Click, ToolStripMenuItem5.Click
        ' Takes the node's key (Name), not its label.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        TextBox4.Text = TreeView1.SelectedNode.Name
    End Sub

    Private Sub CaptureSecondKey(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新目录ID导入ToolStripMenuItem.Click, ToolStripMenuItem6.Click
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        TextBox5.Text = TreeView1.SelectedNode.Name
    End Sub

    Private Sub ToggleEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles 切换编辑模式ToolStripMenuItem.Click
        ' Only flips CheckBox1. Whatever depends on edit mode reacts to that checkbox's state.
        If CheckBox1.Checked = True Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub CloseForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, 关闭ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AddRootNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click, ToolStripMenuItem21.Click
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ribbonaccess.mdb")

        conn.Open()
        Dim cmd As OleDbCommand
        Dim read As OleDbDataReader

        Dim sql6 As String = "update 构件节点信息表 set ID=''"
        Dim cmd6 As New OleDbCommand(sql6, conn)
        cmd6.ExecuteNonQuery()
        cmd6.Dispose()
        Dim com As String = ""
        Dim sql0 As String = "select ID from 构件节点信息表"
        cmd = New OleDbCommand(sql0, conn)
        read = cmd.ExecuteReader()
        ' Only the last row's ID survives the loop. With no rows, the key keeps its initial value.
        While read.Read
            com = read.Item(0)
        End While
        read.Close()
        cmd.Dispose()


        ' The new node uses image indexes 2 and 3, unlike the 1 and 2 used when the tree is loaded
        ' from the database.
        TreeView1.Nodes.Add(com, "修改中", 2, 3)
        conn.Close()
        conn.Dispose()
    End Sub

    Private Sub IgnoreTabMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseClick

    End Sub

    Private Sub ExpandSecondaryTree(ByVal sender As Object, ByVal e As System.EventArgs) Handles 展开目录ToolStripMenuItem1.Click
        TreeView2.ExpandAll()
    End Sub

    Private Sub CollapseSecondaryTree(ByVal sender As Object, ByVal e As System.EventArgs) Handles 收缩目录ToolStripMenuItem.Click
        TreeView2.CollapseAll()
    End Sub

    Private Sub IgnorePictureClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub IgnoreToolStripClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub IgnoreGridContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick

    End Sub

    Private Sub IgnoreMenuOpening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening

    End Sub
End Class
