''' <summary>
''' The pane that the main window embeds in Panel1 (frmMain.RibbonAndEmbedding.vb EmbedChildForms).
''' </summary>
Public Class Form33
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(640, 240)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form33"
        Me.Text = "Form33"
        Me.ResumeLayout(False)
    End Sub

End Class
