' Lets the user browse a component catalog in two tree views and hand the chosen component's data
' to frmMain. TreeView1 reads db.mdb in the application folder, and TreeView2 reads a database at
' a fixed absolute path. Each tree has its own copy of every loader, differing only in connection
' and tree. Selecting a node fills the text boxes from it, then either toggles a node whose
' children are already loaded or queries its children. A node with none is treated as a component,
' and its picture and two grids are loaded. CopyGridsAndClose passes the grids and picture to
' frmMain, CheckBox1 switches the edit controls, and 新建节点 adds a catalog row and tree node.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class Form3构件
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Loads the children of TreeView1's selected node from jjcategory in Order_by order, using the
    ''' node's Name as an integer parent ID. Each row becomes a child keyed by column 0, with column
    ''' 2 as its text and image indexes 5 and 6. Only when the query returns no rows is the node
    ''' taken as a leaf and its picture and grids loaded, so a branch node never shows them.
    ''' </summary>
    Private Sub LoadTree1Children()
        Dim x As Integer '循环用的
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db.mdb")
        Dim myOleDbDataReader As OleDbDataReader
        '构件编辑
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory where parentid = ? order by Order_by"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        ' CInt throws on a Name that is not an integer. The only caller runs under On Error Resume
        ' Next, so such an error just ends this call with nothing loaded.
        myOleDbCommand.Parameters.Add("?", OleDbType.Integer).Value = CInt(TreeView1.SelectedNode.Name)
        myOleDbConnection.Open()
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        Try
            ' x counts the rows read and is the only test of whether the node is a leaf.
            x = 0
            While myOleDbDataReader.Read
                TreeView1.SelectedNode.Nodes.Add(myOleDbDataReader(0), myOleDbDataReader(2), 5, 6)
                x += 1
            End While
            If x = 0 Then
                ' LoadTree1Picture looks up the ID in TextBox2, which OnTree1AfterSelect set to
                ' this node's Name before calling here; the grid loaders read the node directly.
                LoadTree1Picture()
                LoadGrid1FromTree1()
                LoadGrid3FromTree1()
            Else
            End If
        Finally
            ' Cleanup runs even if adding a node fails. The reader is closed before the
            ' connection, and the node is expanded so any new children show.
            myOleDbDataReader.Close()

            myOleDbCommand.Dispose()
            TreeView1.SelectedNode.Expand()
            myOleDbConnection.Close()
            myOleDbConnection.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Twin of LoadTree1Children for TreeView2 and the fixed-path database; it calls the Tree2
    ''' loaders for a leaf.
    ''' </summary>
    Private Sub LoadTree2Children()
        '结构构件
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & "d:/银狮文件/db.mdb")
        Dim myOleDbDataReader As OleDbDataReader
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory where parentid = ? order by Order_by"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        myOleDbCommand.Parameters.Add("?", OleDbType.Integer).Value = CInt(TreeView2.SelectedNode.Name)
        myOleDbConnection.Open()
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        Dim x As Integer '循环用的
        Try
            x = 0
            While myOleDbDataReader.Read
                TreeView2.SelectedNode.Nodes.Add(myOleDbDataReader(0), myOleDbDataReader(2), 5, 6)
                x += 1
            End While
            If x = 0 Then
                LoadTree2Picture()
                LoadGrid1FromTree2()
                LoadGrid3FromTree2()
            Else
            End If
        Finally
            myOleDbDataReader.Close()
            myOleDbCommand.Dispose()
            TreeView2.SelectedNode.Expand()
            myOleDbConnection.Close()
            myOleDbConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected component's picture in PictureBox2, looked up by the ID in TextBox2
    ''' rather than by the tree node. The box is cleared first, so a missing row or Null image
    ''' leaves it empty. If several rows matched, the last non-Null one would remain shown.
    ''' </summary>
    Private Sub LoadTree1Picture()
        PictureBox2.Image = Nothing
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db.mdb")
        Dim myOleDbDataReader As OleDbDataReader
        Dim myOleDbCommand_data As String = "select imagedata from jjcategory where ID=?"
        Dim myOleDbCommand_jjcategory As New OleDbCommand(myOleDbCommand_data, myOleDbConnection)
        myOleDbCommand_jjcategory.Parameters.AddWithValue("?", TextBox2.Text)
        '从数据库中读出数据并把他显示到PictureBox2
        myOleDbConnection.Open()
        myOleDbDataReader = myOleDbCommand_jjcategory.ExecuteReader()
        Try
            While myOleDbDataReader.Read()
                ' A component without a picture (a Null imagedata, as a new node has) leaves the
                ' box empty, and the grids are still loaded after this.
                If IsDBNull(myOleDbDataReader(0)) Then Continue While
                Dim bytes As Byte() = myOleDbDataReader(0)
                ' The stream is not disposed, because an Image made by Image.FromStream needs its
                ' stream open for as long as the image is used.
                Dim ms As New MemoryStream(bytes)
                PictureBox2.Image = Image.FromStream(ms)
            End While
        Finally
            myOleDbDataReader.Close()
            myOleDbCommand_jjcategory.Dispose()
            ' This expands TreeView1's node even though the method only shows a picture; for a
            ' leaf it has no visible effect.
            TreeView1.SelectedNode.Expand()
            myOleDbConnection.Close()
            myOleDbConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Twin of LoadTree1Picture for the fixed-path database, still reading the ID from TextBox2.
    ''' </summary>
    Private Sub LoadTree2Picture()
        PictureBox2.Image = Nothing

        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & "d:/银狮文件/db.mdb")
        Dim myOleDbDataReader As OleDbDataReader
        Dim myOleDbCommand_data As String = "select imagedata from jjcategory where ID=?"
        Dim myOleDbCommand_jjcategory As New OleDbCommand(myOleDbCommand_data, myOleDbConnection)
        myOleDbCommand_jjcategory.Parameters.AddWithValue("?", TextBox2.Text)
        '从数据库中读出数据并把他显示到PictureBox2
        myOleDbConnection.Open()
        myOleDbDataReader = myOleDbCommand_jjcategory.ExecuteReader()
        Try
            While myOleDbDataReader.Read()
                If IsDBNull(myOleDbDataReader(0)) Then Continue While
                Dim bytes As Byte() = myOleDbDataReader(0)
                Dim ms As New MemoryStream(bytes)
                PictureBox2.Image = Image.FromStream(ms)
            End While
        Finally
            myOleDbDataReader.Close()
            myOleDbCommand_jjcategory.Dispose()
            ' Expands TreeView2's node, matching the tree this twin serves.
            TreeView2.SelectedNode.Expand()
            myOleDbConnection.Close()
            myOleDbConnection.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Fills DataGridViewX1 with the first two columns of each jjcategory_zdysx row whose JJID
    ''' matches the selected TreeView1 node's Name, passed as text. The grid is cleared first, so an
    ''' ID with no rows leaves it empty.
    ''' </summary>
    Private Sub LoadGrid1FromTree1()

        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db.mdb")
        myOleDbConnection.Open()
        '构件编辑
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory_zdysx where JJID = ?"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        myOleDbCommand.Parameters.AddWithValue("?", TreeView1.SelectedNode.Name)
        Dim myOleDbDataReader As OleDbDataReader
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        DataGridViewX1.Rows.Clear()
        While myOleDbDataReader.Read
            ' Dim aryValues(1) gives two elements, indexes 0 and 1, one per grid cell; Rows.Add
            ' with an array fills cells in that order.
            Dim aryValues(1) '预先定一个数组用来装datareader对象中的所有值
            Dim newRow As DataGridViewRowCollection = Me.DataGridViewX1.Rows
            aryValues(0) = myOleDbDataReader(0)
            aryValues(1) = myOleDbDataReader(1)
            newRow.Add(aryValues)
        End While
        myOleDbConnection.Close()
        myOleDbDataReader.Close()
        myOleDbCommand.Dispose()
        myOleDbConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Twin for TreeView2. Both trees fill the same DataGridViewX1, so the tree selected last
    ''' decides its contents.
    ''' </summary>
    Private Sub LoadGrid1FromTree2()
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & "d:/银狮文件/db.mdb")
        myOleDbConnection.Open()
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory_zdysx where JJID = ?"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        myOleDbCommand.Parameters.AddWithValue("?", TreeView2.SelectedNode.Name)
        Dim myOleDbDataReader As OleDbDataReader
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        DataGridViewX1.Rows.Clear()
        While myOleDbDataReader.Read
            Dim aryValues(1) '预先定一个数组用来装datareader对象中的所有值
            Dim newRow As DataGridViewRowCollection = Me.DataGridViewX1.Rows
            aryValues(0) = myOleDbDataReader(0)       'pass an array to the DataGridView.Rows.Add method
            aryValues(1) = myOleDbDataReader(1)
            newRow.Add(aryValues)
        End While
        myOleDbConnection.Close()
        myOleDbDataReader.Close()
        myOleDbCommand.Dispose()
        myOleDbConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Fills DataGridViewX3 with the first three columns of the selected TreeView1 node's
    ''' jjcategory_canshu rows, in Order_by order. As with grid 1, the grid is cleared first.
    ''' </summary>
    Private Sub LoadGrid3FromTree1()
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db.mdb")
        '构件编辑
        myOleDbConnection.Open()
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory_canshu where JJID = ? order by Order_by"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        myOleDbCommand.Parameters.AddWithValue("?", TreeView1.SelectedNode.Name)
        Dim myOleDbDataReader As OleDbDataReader
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        DataGridViewX3.Rows.Clear()
        While myOleDbDataReader.Read
            ' aryValues(2) has three elements, indexes 0 to 2, matching the three cells filled
            ' below.
            Dim aryValues(2) '预先定一个数组用来装datareader对象中的所有值
            Dim newRow As DataGridViewRowCollection = Me.DataGridViewX3.Rows
            aryValues(0) = myOleDbDataReader(0)      'pass an array to the DataGridView.Rows.Add method
            aryValues(1) = myOleDbDataReader(1)
            aryValues(2) = myOleDbDataReader(2)
            newRow.Add(aryValues)
        End While
        myOleDbConnection.Close()
        myOleDbDataReader.Close()
        myOleDbCommand.Dispose()
        myOleDbConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Twin for TreeView2, filling the same DataGridViewX3.
    ''' </summary>
    Private Sub LoadGrid3FromTree2()
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & "d:/银狮文件/db.mdb")
        myOleDbConnection.Open()
        Dim myOleDbCommand_jjcategory As String = "select * from jjcategory_canshu where JJID = ? order by Order_by"
        Dim myOleDbCommand As New OleDbCommand(myOleDbCommand_jjcategory, myOleDbConnection)
        myOleDbCommand.Parameters.AddWithValue("?", TreeView2.SelectedNode.Name)
        Dim myOleDbDataReader As OleDbDataReader
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        DataGridViewX3.Rows.Clear()
        While myOleDbDataReader.Read
            Dim aryValues(2) '预先定一个数组用来装datareader对象中的所有值
            Dim newRow As DataGridViewRowCollection = Me.DataGridViewX3.Rows
            aryValues(0) = myOleDbDataReader(0)
            aryValues(1) = myOleDbDataReader(1)
            aryValues(2) = myOleDbDataReader(2)
            newRow.Add(aryValues)
        End While
        myOleDbConnection.Close()
        myOleDbDataReader.Close()
        myOleDbCommand.Dispose()
        myOleDbConnection.Dispose()

    End Sub


    ''' <summary>
    ''' Shows the selected TreeView1 node in the text boxes and loads its children, or its component
    ''' data when it has none. Everything is cleared first, so nothing from the previous node
    ''' survives an early exit or a skipped error.
    ''' </summary>
    Private Sub OnTree1AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        On Error Resume Next

        TextBox2.Text = ""
        TextBox1.Text = ""
        TextBox3.Text = ""
        PictureBox2.Image = Nothing
        TextBox4.Text = ""
        TextBox5.Text = ""
        DataGridViewX1.Rows.Clear()
        DataGridViewX3.Rows.Clear()


        TextBox2.Text = TreeView1.SelectedNode.Name
        TextBox1.Text = TreeView1.SelectedNode.Text
        ' For a root node Parent is Nothing, so reading its Name fails and Resume Next skips the
        ' assignment. TextBox3 stays empty and is then set to "0".
        TextBox3.Text = TreeView1.SelectedNode.Parent.Name

        If TextBox3.Text = "" Then
            TextBox3.Text = "0"
        End If
        ' A node with child nodes was loaded before or received one from 新建节点, so selecting it
        ' only toggles it. A leaf still has no nodes and is queried again on each selection, which
        ' reloads its picture and grids.
        If TreeView1.SelectedNode.Nodes.Count <> 0 Then
            If TreeView1.SelectedNode.IsExpanded = True Then
                TreeView1.SelectedNode.Collapse()
            Else
                TreeView1.SelectedNode.Expand()
            End If
            Exit Sub '如果已经是某父节点,不要重复了
        End If
        LoadTree1Children()
    End Sub


    ''' <summary>
    ''' Mirror of OnTree1AfterSelect for TreeView2; both write to the same text boxes, picture and
    ''' grids.
    ''' </summary>
    Private Sub OnTree2AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        On Error Resume Next
        TextBox2.Text = ""
        TextBox1.Text = ""
        TextBox3.Text = ""
        PictureBox2.Image = Nothing
        TextBox4.Text = ""
        TextBox5.Text = ""
        DataGridViewX1.Rows.Clear()
        DataGridViewX3.Rows.Clear()


        TextBox2.Text = TreeView2.SelectedNode.Name

        TextBox1.Text = TreeView2.SelectedNode.Text

        TextBox3.Text = TreeView2.SelectedNode.Parent.Name

        If TextBox3.Text = "" Then
            TextBox3.Text = "0"
        End If
        If TreeView2.SelectedNode.Nodes.Count <> 0 Then
            If TreeView2.SelectedNode.IsExpanded = True Then
                TreeView2.SelectedNode.Collapse()
            Else
                TreeView2.SelectedNode.Expand()
            End If
            Exit Sub '如果已经是某父节点,不要重复了
        End If
        LoadTree2Children()
    End Sub

    ''' <summary>
    ''' Copies the shown component to frmMain and closes this form, on a picture double-click,
    ''' Button2 or the 选择 menu item. An empty TextBox1 means no node was selected, so nothing
    ''' happens. Both frmMain grids are cleared first, so their rows come only from this component.
    ''' </summary>
    Private Sub CopyGridsAndClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseDoubleClick, Button2.Click, 选择ToolStripMenuItem.Click
        If TextBox1.Text = "" Then
            Exit Sub
        Else
        End If

        Dim iMaxRows As Integer, iSelectRows As Integer
        My.Forms.frmMain.DataGridViewX4.Rows.Clear()
        My.Forms.frmMain.DataGridViewX5.Rows.Clear()

        Dim iMaxShow As Integer, iCount As Integer

        Dim Max As Integer
        iMaxRows = DataGridViewX1.Rows.Count
        Max = DataGridViewX3.Rows.Count
        '显示表格1的值
        iMaxShow = iMaxRows - 2
        ' The loop stops at Rows.Count - 2, leaving out the grid's last row: with 4 rows iMaxShow
        ' is 2, and rows 0 to 2 are copied. With 0 or 1 rows the bound is below 0, and nothing is
        ' copied.
        For iCount = 0 To iMaxShow
            With My.Forms.frmMain.DataGridViewX4.Rows
                ' Each DataGridViewX4 row starts with False, followed by the two values from grid
                ' 1.
                .Add(False, DataGridViewX1.Rows(iCount).Cells(0).Value, DataGridViewX1.Rows(iCount).Cells(1).Value)
            End With
        Next

        '显示表格2的值
        iMaxShow = Max - 2
        ' Same bound as above, applied to grid 3; its three values go to DataGridViewX5 unchanged.
        For iCount = 0 To iMaxShow
            With My.Forms.frmMain.DataGridViewX5.Rows
                .Add(DataGridViewX3.Rows(iCount).Cells(0).Value, DataGridViewX3.Rows(iCount).Cells(1).Value, DataGridViewX3.Rows(iCount).Cells(2).Value)
            End With
        Next

        Dim requireStr As String
        requireStr = TabControl1.SelectedTab.Text
        ' Both listed tab captions set the same label text; any other caption leaves Label7 as it
        ' was.
        Select Case requireStr
            Case "Excel目录树"
                My.Forms.frmMain.Label7.Text = "选中的是： " + TextBox1.Text
            Case "导入数据库目录树"
                My.Forms.frmMain.Label7.Text = "选中的是： " + TextBox1.Text
        End Select

        ' The same Image object is handed to frmMain, so both picture boxes show one image.
        My.Forms.frmMain.PictureBox2.Image = PictureBox2.Image

        'DataGridViewX3只显示关键字，隐藏其他

        iMaxRows = My.Forms.frmMain.DataGridViewX5.Rows.Count - 1

        ' Every row of DataGridViewX5 is hidden, including all rows just copied, so the grid holds
        ' the values without showing them.
        For iSelectRows = 0 To iMaxRows
            My.Forms.frmMain.DataGridViewX5.Rows(iSelectRows).Visible = False
        Next iSelectRows


        Me.Close()
    End Sub

    ''' <summary>
    ''' Any change to CheckBox1 reapplies the whole edit state.
    ''' </summary>
    Private Sub OnEditModeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ApplyEditMode()
    End Sub

    ''' <summary>
    ''' Sets edit mode from CheckBox1: grid ReadOnly, Button3 and Button4, TreeView1 label editing,
    ''' three context menus and the editing menu items all follow the box. Only TreeView1 gets label
    ''' editing; TreeView2 is not touched.
    ''' </summary>
    Private Sub ApplyEditMode()
        If CheckBox1.Checked = True Then
            DataGridViewX1.ReadOnly = False
            DataGridViewX3.ReadOnly = False
            Button3.Enabled = True
            Button4.Enabled = True
            TreeView1.LabelEdit = True
            ContextMenuStrip2.Enabled = True
            ContextMenuStrip3.Enabled = True
            ContextMenuStrip4.Enabled = True
            构件编辑ToolStripMenuItem.Enabled = True
            图形编辑ToolStripMenuItem.Enabled = True
            参数编辑ToolStripMenuItem.Enabled = True
            公式编辑ToolStripMenuItem.Enabled = True
            刷新ToolStripMenuItem.Enabled = True
            保存ToolStripMenuItem.Enabled = True
            新建构件ToolStripMenuItem.Enabled = True
            新建节点ToolStripMenuItem.Enabled = True
            删除节点ToolStripMenuItem.Enabled = True
            编辑构件ToolStripMenuItem.Enabled = True
            原目录ID导出ToolStripMenuItem.Enabled = True
            新目录ID导入ToolStripMenuItem.Enabled = True
            ToolStripMenuItem21.Enabled = True
            删除构件ToolStripMenuItem.Enabled = True
        Else
            DataGridViewX1.ReadOnly = True
            DataGridViewX3.ReadOnly = True
            Button3.Enabled = False
            Button4.Enabled = False
            TreeView1.LabelEdit = False
            ContextMenuStrip2.Enabled = False
            ContextMenuStrip3.Enabled = False
            ContextMenuStrip4.Enabled = False
            ' Only this branch changes the labels and text boxes. The checked branch leaves their
            ' Visible setting as it is.
            Label1.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            Label2.Visible = False
            Label5.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox3.Visible = False
            TextBox4.Visible = False
            TextBox5.Visible = False


            构件编辑ToolStripMenuItem.Enabled = False
            图形编辑ToolStripMenuItem.Enabled = False
            参数编辑ToolStripMenuItem.Enabled = False
            公式编辑ToolStripMenuItem.Enabled = False
            刷新ToolStripMenuItem.Enabled = False
            保存ToolStripMenuItem.Enabled = False
            新建构件ToolStripMenuItem.Enabled = False
            新建节点ToolStripMenuItem.Enabled = False
            删除节点ToolStripMenuItem.Enabled = False
            编辑构件ToolStripMenuItem.Enabled = False
            原目录ID导出ToolStripMenuItem.Enabled = False
            新目录ID导入ToolStripMenuItem.Enabled = False
            ToolStripMenuItem21.Enabled = False
            删除构件ToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Inserts a child named 新节点 under the selected TreeView1 node, in the application-folder
    ''' database; with TreeView1's tab not showing or no node selected, it does nothing. It then
    ''' reads the new ID back to key the tree node.
    ''' </summary>
    Private Sub 新建节点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新建构件ToolStripMenuItem.Click, 新建节点ToolStripMenuItem.Click
        If TabControl1.SelectedTab IsNot TabPage1 OrElse TreeView1.SelectedNode Is Nothing Then Exit Sub
        Dim myOleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db.mdb")
        Dim strNode As String '要增加的节点名称
        Dim strDatabase As String
        Dim myOleDbDataReader As OleDbDataReader

        Dim str As String = "insert into jjcategory  (Name,parentid) VALUES('新节点',?)"

        Dim oCmd As OleDbCommand
        myOleDbConnection.Open()
        oCmd = New OleDbCommand(str, myOleDbConnection)
        ' The parent ID is the selected node's Name as an integer. CInt throws if it is not
        ' numeric, and this handler has no error trapping.
        oCmd.Parameters.Add("?", OleDbType.Integer).Value = CInt(TreeView1.SelectedNode.Name)
        oCmd.ExecuteNonQuery()
        oCmd.Dispose()
        Dim myOleDbCommand As OleDbCommand
        strNode = ""
        ' The ID is found by name and parent. With several unrenamed 新节点 siblings, rows come in ID
        ' order and the loop keeps the last, newest one.
        strDatabase = "select ID from jjcategory WHERE Name='新节点' and parentid = ? order by ID"
        myOleDbCommand = New OleDbCommand(strDatabase, myOleDbConnection)
        myOleDbCommand.Parameters.Add("?", OleDbType.Integer).Value = CInt(TreeView1.SelectedNode.Name)
        myOleDbDataReader = myOleDbCommand.ExecuteReader()
        While myOleDbDataReader.Read
            strNode = myOleDbDataReader(0)

        End While
        '增加节点

        myOleDbDataReader.Close()
        myOleDbCommand.Dispose()
        ' The tree node is keyed by the read-back ID, or by an empty string if no row was found.
        ' Adding it makes the parent's Nodes.Count nonzero, so later selections of the parent only
        ' toggle it and no longer call LoadTree1Children.
        TreeView1.SelectedNode.Nodes.Add(strNode, "新节点", 2, 3)
        myOleDbConnection.Close()
        myOleDbConnection.Dispose()
    End Sub

End Class
