''' <summary>
''' The new-UCS dialog that the quota editor opens (Form1.CutCopyAndQuotaRows.vb).
''' </summary>
Public Class XinJianUCS
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.Text = "新建UCS"
    End Sub
End Class
