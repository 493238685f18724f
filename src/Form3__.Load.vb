' Fills two tree views from two OLE DB queries when the form loads, after first writing the
' embedded SysBytes resource to a file. The load work runs only when
' ProtectionHost.StringTable.Verify(2200) returns True, and every path, connection string and SQL
' text comes from that same string table by number. Each query's rows flow straight into nodes:
' column 0 becomes the key and column 1 the text, and both trees draw their icons from
' frmMain.ImageList2. After both trees are filled, the grids, buttons, context menus, labels, text
' boxes and editing menu items are put into a locked, read-only state, which nothing in this file
' undoes.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Text
Imports DevComponents.DotNetBar

Partial Public Class Form3构件
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on this partial class can attach to the menu
    ''' items, trees, grids and columns.
    ''' </summary>
    Friend WithEvents 图形编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参数编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 公式编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 展开目录ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 收缩目录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Leaves e.Cancel untouched, so this handler never stops the form from closing.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.FormClosing
    End Sub

    ''' <summary>
    ''' Runs once per Load event, and its steps run in a fixed order: grid setup, the resource file
    ''' write, TreeView1, TreeView2, then the locked state. An exception in any step leaves every
    ''' later step undone.
    ''' </summary>
    Private Sub LoadTreesFromDatabase(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When this returns False the whole body is skipped, so the form appears with its designer
        ' defaults and no tree nodes.
        If ProtectionHost.StringTable.Verify(2200) Then
            TabControl1.SelectedTab = TabPage1
            CheckBox1.Checked = False
            ' Cells holding DBNull or Nothing show as blank text rather than the grid's default
            ' null display.
            DataGridViewX1.DefaultCellStyle.NullValue = ""
            DataGridViewX3.DefaultCellStyle.NullValue = ""
            Dim data As Byte() = My.Resources.SysBytes
            ' FileMode.Create replaces any existing file at that path or creates a new one. This
            ' write sits outside any Try, so an I/O failure escapes Load before either tree is
            ' touched.
            Dim fileStream As New FileStream(ProtectionHost.StringTable.GetString(480556), FileMode.Create)
            fileStream.Write(data, 0, data.Length)
            fileStream.Close()
            ' Clearing first means a repeated Load rebuilds the tree instead of appending
            ' duplicate nodes.
            TreeView1.Nodes.Clear()
            TreeView1.ImageList = My.Forms.frmMain.ImageList2
            Dim count1, count2 As Integer
            Dim command1, command2 As OleDbCommand
            ' The connection string is assembled around Application.StartupPath, so this source is
            ' found relative to the executable's folder and not the current directory.
            Dim connection1 As New OleDbConnection(ProtectionHost.StringTable.GetString(480612) & Application.StartupPath & ProtectionHost.StringTable.GetString(480714))
            Dim connection2 As OleDbConnection
            Dim reader1, reader2 As OleDbDataReader
            Dim sql1 As String = ProtectionHost.StringTable.GetString(480816)
            command1 = New OleDbCommand(sql1, connection1)
            ' Try/Finally with no Catch lets a failed open or query propagate to the caller, while
            ' the Finally block still releases the reader, command and connection.
            Try
                connection1.Open()
                reader1 = command1.ExecuteReader()
                count1 = 0
                While reader1.Read()
                    ' Column 0 becomes the node key and column 1 its text; a DBNull in either
                    ' becomes an empty string. Image indexes 1 and 2 (normal and selected) require
                    ' ImageList2 to hold at least three images.
                    TreeView1.Nodes.Add(Convert.ToString(reader1(0)), Convert.ToString(reader1(1)), 1, 2)
                    ' Counts the rows added. For example, a query returning 5 rows leaves 5 root
                    ' nodes and count1 = 5.
                    count1 += 1
                End While
            Finally
                ' The reader is still Nothing if Open or ExecuteReader threw, and this check keeps
                ' the Finally block from raising a second exception.
                If reader1 IsNot Nothing Then reader1.Close()
                command1.Dispose()
                connection1.Close()
                connection1.Dispose()
            End Try
            ' Follows the same pattern as TreeView1, but this connection string comes entirely
            ' from the string table with no startup path mixed in.
            TreeView2.Nodes.Clear()
            TreeView2.ImageList = My.Forms.frmMain.ImageList2
            connection2 = New OleDbConnection(ProtectionHost.StringTable.GetString(480906))
            Dim sql2 As String = ProtectionHost.StringTable.GetString(481140)
            command2 = New OleDbCommand(sql2, connection2)
            Try
                connection2.Open()
                reader2 = command2.ExecuteReader()
                count2 = 0
                While reader2.Read()
                    ' Uses the same key/text columns and image indexes 1 and 2 as TreeView1, so
                    ' ImageList2 must hold at least three images here too.
                    TreeView2.Nodes.Add(Convert.ToString(reader2(0)), Convert.ToString(reader2(1)), 1, 2)
                    count2 += 1
                End While
            Finally
                If reader2 IsNot Nothing Then reader2.Close()
                command2.Dispose()
                connection2.Close()
                connection2.Dispose()
            End Try
            ' Starts the locked state: both grids become read-only and their buttons are disabled,
            ' so nothing is editable until other handlers change these properties.
            DataGridViewX1.ReadOnly = True
            DataGridViewX3.ReadOnly = True
            Button3.Enabled = False
            Button4.Enabled = False
            ' Stops in-place renaming of TreeView1 nodes. TreeView2 keeps whatever LabelEdit
            ' setting it already had.
            TreeView1.LabelEdit = False
            ContextMenuStrip2.Enabled = False
            ContextMenuStrip3.Enabled = False
            ContextMenuStrip4.Enabled = False
            ' The labels and text boxes are hidden rather than cleared, so any values they hold
            ' stay in place while hidden.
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
            ' This unlabeled menu item is disabled along with the named editing commands around
            ' it, so the whole editing menu starts unavailable.
            ToolStripMenuItem21.Enabled = False
            删除构件ToolStripMenuItem.Enabled = False
        End If
    End Sub
End Class
