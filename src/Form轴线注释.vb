''' <summary>
''' The axis-annotation pane that the main window embeds in Panel2 (frmMain.RibbonAndEmbedding.vb EmbedChildForms).
''' </summary>
Public Class Form轴线注释
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(640, 240)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form轴线注释"
        Me.Text = "轴线注释"
        Me.ResumeLayout(False)
    End Sub

End Class
