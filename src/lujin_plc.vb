''' <summary>
''' The path (PLC) window that the CAD tab opens (frmMain.RowCommands.vb ShowTabForm).
''' </summary>
Public Class lujin_plc
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        Me.Text = "路径 PLC"
    End Sub
End Class
