''' <summary>
''' The custom pane that the main window embeds in Panel4 (frmMain.RibbonAndEmbedding.vb EmbedChildForms), with the row menu that the main window switches off there.
''' </summary>
Public Class Formzidingyi
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 插入一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除一行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Sub New()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.插入一行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除一行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.插入一行ToolStripMenuItem, Me.删除一行ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.插入一行ToolStripMenuItem.Name = "插入一行ToolStripMenuItem"
        Me.插入一行ToolStripMenuItem.Text = "插入一行"
        Me.删除一行ToolStripMenuItem.Name = "删除一行ToolStripMenuItem"
        Me.删除一行ToolStripMenuItem.Text = "删除一行"
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(640, 240)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Formzidingyi"
        Me.Text = "自定义"
        Me.ResumeLayout(False)
    End Sub

End Class
