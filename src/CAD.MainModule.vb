' Imports CAD.MainModule (frmMain.PriceLists.vb) names it from the global namespace, outside the root namespace ribbonpad.
Namespace Global.CAD

    ''' <summary>What the program's files take from the CAD module: the drawing unit.</summary>
    Public Module MainModule

        ''' <summary>The unit that the pipe-bend list (frmMain.PriceLists.vb) puts on each element's row.</summary>
        Public StrUnit As String = "mm"

    End Module

End Namespace
