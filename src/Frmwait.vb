''' <summary>
''' The wait form shown while the report data loads (frmMain.RibbonAndEmbedding.vb, frmMain.ReportData.vb): a picture and a
''' progress bar that jindu moves on.
''' </summary>
Public Class Frmwait
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Public Sub New()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Step = 10
        Me.ClientSize = New System.Drawing.Size(320, 120)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frmwait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "请稍候"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    '进度：进度条前进一步，满了从头再来
    Public Sub jindu()
        If ProgressBar1.Value >= ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.PerformStep()
        ProgressBar1.Refresh()
    End Sub

End Class
