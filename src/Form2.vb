''' <summary>
''' The modal dialog that frmMain.RibbonAndEmbedding.vb ShowModalForm opens.
''' </summary>
Public Class Form2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.Text = "Form2"
    End Sub
End Class
