''' <summary>
''' The variables pane that the main window embeds in Panel8 (frmMain.RibbonAndEmbedding.vb): a grid of five columns that the rows of the project's table 变量2 fill.
''' </summary>
Public Class Form变量2
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX

    Public Sub New()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX1.Name = "DataGridViewX1"
        For Each header As String In New String() {"序号", "名称", "公式", "单位", "备注"}
            Me.DataGridViewX1.Columns.Add(header, header)
        Next
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(640, 240)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form变量2"
        Me.Text = "变量"
        Me.ResumeLayout(False)
    End Sub

End Class
