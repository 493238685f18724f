''' <summary>
''' The formula pane that the main window embeds in Panel9 (frmMain.RibbonAndEmbedding.vb EmbedChildForms).
''' </summary>
Public Class Form4公式
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(640, 240)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form4公式"
        Me.Text = "公式"
        Me.ResumeLayout(False)
    End Sub

End Class
