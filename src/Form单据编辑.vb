''' <summary>
''' The document-line editor (单据编辑): the grid of document lines that the main window fills from
''' oa.mdb (frmMain.TextMenuAndRefresh.vb RefreshAllData), with a row menu to insert a blank line above the current
''' one or delete the current line.
''' </summary>
Public Class Form单据编辑
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 插入一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Sub New()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.插入一行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除一行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.插入一行ToolStripMenuItem, Me.删除一行ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.插入一行ToolStripMenuItem.Name = "插入一行ToolStripMenuItem"
        Me.插入一行ToolStripMenuItem.Text = "插入一行"
        Me.删除一行ToolStripMenuItem.Name = "删除一行ToolStripMenuItem"
        Me.删除一行ToolStripMenuItem.Text = "删除一行"
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        For Each header As String In New String() {"序号", "编号", "名称", "规格", "单位", "数量", "单价", "金额", "仓库", "领用人", "部门", "日期", "审核", "状态", "备注"}
            Me.DataGridView1.Columns.Add(header, header)
        Next
        Me.ClientSize = New System.Drawing.Size(900, 400)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Form单据编辑"
        Me.Text = "单据编辑"
        Me.ResumeLayout(False)
    End Sub

    Private Sub 插入一行ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 插入一行ToolStripMenuItem.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)
    End Sub

    Private Sub 删除一行ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除一行ToolStripMenuItem.Click
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

End Class
