''' <summary>
''' The parameters dialog that the parameter-file page opens (frmMain.ParameterFiles.vb OnShowFormClick).
''' </summary>
Public Class Canshu
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.Text = "参数"
    End Sub
End Class
