' Keeps the formula sheets on the main form in step with an outline tree. Eight grids,
' DataGridViewX7 to DataGridViewX14, hold rows whose column 7 formula is built from columns 3 to 6
' and passed to EvaluateScript, with the result going into column 8. Each handler picks the grid
' to work on by matching the text of SuperTabControl11's selected tab. Clicking grid X8, X9 or X10
' opens the matching part of TreeView5. Picking a leaf in TreeView5 writes into the current row of
' one of grids X7 to X10 and rebuilds the formula. DataGridViewX6 acts as a collapsible hierarchy
' keyed by the ids in column 0.
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TreeView5 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Its selected tab's text is the only thing the handlers below use to choose one of the eight
    ''' grids.
    ''' </summary>
    Friend WithEvents SuperTabControl11 As DevComponents.DotNetBar.SuperTabControl

    Private Sub MainGridCellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX6.CellMouseDown

    End Sub

    ''' <summary>
    ''' Hides every row below the clicked one whose id extends the clicked id, or shows the hidden
    ''' ones one level down. It relies on descendants following their parent directly in row order.
    ''' Clicks in columns 1 and 2 are ignored.
    ''' </summary>
    Private Sub ToggleMainGridChildRows(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX6.MouseClick
        If DataGridViewX6.Rows.Count = 0 Then Exit Sub
        If DataGridViewX6.CurrentCell Is Nothing Then Exit Sub
        If DataGridViewX6.CurrentCell.ColumnIndex = 1 Or DataGridViewX6.CurrentCell.ColumnIndex = 2 Then Exit Sub
        ' Concatenating "" turns an empty cell into an empty string rather than Nothing.
        Dim xinid As String = DataGridViewX6.Rows(DataGridViewX6.CurrentRow.Index).Cells(0).Value & ""
        Dim dangqian As Integer = DataGridViewX6.CurrentRow.Index
        ' The loop stops one row short of the end because each pass reads row i + 1. For example,
        ' with 10 rows exitnum is 8, and the last pass reads row 9.
        Dim exitnum As Integer = DataGridViewX6.Rows.Count - 2
        For i As Integer = dangqian To exitnum
            ' A change in the first character of the id ends the scan, since the row is then
            ' outside the clicked row's group.
            If Mid(DataGridViewX6.Rows(i + 1).Cells(0).Value, 1, 1) <> Mid(DataGridViewX6.Rows(i).Cells(0).Value, 1, 1) Then
                Exit Sub
            ElseIf Split(DataGridViewX6.Rows(i + 1).Cells(0).Value, CFsE("ClliEl.JbeV")).Length > Split(xinid, CFsE("ClliEl.VviV")).Length Then
                ' The first deeper row that does not start with the clicked id ends the scan.
                If Mid(DataGridViewX6.Rows(i + 1).Cells(0).Value, 1, xinid.Length) = xinid Then
                    If DataGridViewX6.Rows(i + 1).Visible = True Then
                        DataGridViewX6.Rows(i + 1).Visible = False
                    Else
                        ' A row is shown again only when its segment count, minus one, equals the
                        ' clicked id's count. Deeper descendants stay hidden until their own
                        ' parent is clicked.
                        If Split(DataGridViewX6.Rows(i + 1).Cells(0).Value, CFsE("ClliEl.LLL")).Length - 1 = Split(xinid, CFsE("ClliEl.liI")).Length Then
                            DataGridViewX6.Rows(i + 1).Visible = True
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If
        Next
    End Sub

    Private Sub ClearChapterSelection(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView3.MouseDown
        TreeView3.SelectedNode = Nothing
    End Sub

    Private Sub OnTabGridCellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX7.CellEndEdit, DataGridViewX8.CellEndEdit, DataGridViewX9.CellEndEdit, DataGridViewX10.CellEndEdit, DataGridViewX11.CellEndEdit, DataGridViewX12.CellEndEdit, DataGridViewX13.CellEndEdit, DataGridViewX14.CellEndEdit
        LabelItem7.Text = CFsE("Ivvv.EVqeahG")
        ' These two steps run before the numeric check, so an edit still marks a pending change
        ' even when the handler exits early.
        ChangePending = True
        Dim datangge As DataGridView = Nothing
        ' If no case matches, datangge stays Nothing.
        Select Case SuperTabControl11.SelectedTab.Text
            Case CFsE("IClEv.vVeE")
                datangge = DataGridViewX7
            Case CFsE("IClEv.ElAN")
                datangge = DataGridViewX8
            Case CFsE("IClEv.eleW")
                datangge = DataGridViewX9
            Case CFsE("IClEv.GEml")
                datangge = DataGridViewX10
            Case CFsE("IClEv.VAqe")
                datangge = DataGridViewX11
            Case CFsE("IClEv.WEGl")
                datangge = DataGridViewX12
            Case CFsE("IClEv.LJOj")
                datangge = DataGridViewX13
            Case CFsE("IClEv.PnJe")
                datangge = DataGridViewX14
        End Select
        Dim fenshu As String = datangge.CurrentRow.Cells(6).Value & ""
        ' After the Replace, the text must convert to a number; otherwise the handler ends here. Example:
        ' with weishu = 2, "12.5" becomes 0.125, and Math.Round rounds half to even, giving 0.12.
        fenshu = Replace(fenshu, CFsE("IIlIiv.IiEE"), "")
        If Not IsNumeric(fenshu) Then Exit Sub
        fenshu = Math.Round(fenshu / 100, weishu)
        Dim zhanshi As Object = datangge.CurrentRow.Cells(3).Value & ""
        Dim tt As Object = datangge.CurrentRow.Cells(4).Value & ""
        Dim jjj As Object = datangge.CurrentRow.Cells(5).Value & ""
        ' The formula in cell 7 joins cell 3, then cell 5, then cell 4, then the scaled
        ' percentage, with CFsE fragments between them. Cell 5 comes before cell 4 in this order.
        If datangge.CurrentCell.ColumnIndex = 3 Or datangge.CurrentCell.ColumnIndex = 4 Or datangge.CurrentCell.ColumnIndex = 5 Or datangge.CurrentCell.ColumnIndex = 6 Then
            datangge.CurrentRow.Cells(7).Value = zhanshi & CFsE("oofseB.HHvb") & jjj & CFsE("oofseB.Nnkm") & tt & CFsE("oofseB.CqjD") & fenshu & CFsE("Ccm.CaBUIDJde")
            datangge.CurrentRow.Cells(8).Value = EvaluateScript(datangge.CurrentRow.Cells(7).Value)
        ElseIf datangge.CurrentCell.ColumnIndex = 7 Then
            datangge.CurrentRow.Cells(8).Value = EvaluateScript(datangge.CurrentRow.Cells(7).Value)
        End If
        ' Val gives 0 for text that does not start with a number, so an empty cell 5 compares as
        ' 0. When cell 4 equals it, cells 5, 7 and 8 are cleared.
        If datangge.CurrentRow.Cells(4).Value = Val(datangge.CurrentRow.Cells(5).Value) Then
            datangge.CurrentRow.Cells(5).Value = ""
            datangge.CurrentRow.Cells(8).Value = ""
            datangge.CurrentRow.Cells(7).Value = ""
        End If
        ' The status text is only reached when the percentage was numeric.
        ToolStripStatusLabel9.Text = CFsE("lECaEE.pjsDqgn")
    End Sub

    Private Sub ClearOutlineChildren(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem85.Click
        ' Only the first child under the root's first branch loses its children. The branch nodes
        ' themselves stay.
        TreeView5.Nodes(0).Nodes(0).Nodes.Clear()
    End Sub

    ''' <summary>
    ''' A node that has children only toggles between expanded and collapsed. A leaf has its text
    ''' split in two ways, and the parts are written into a grid chosen by the leaf's grandparent.
    ''' </summary>
    Private Sub OnOutlineNodeSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView5.AfterSelect
        Try
            ' Any exception in this handler is caught and ignored. That includes a leaf whose text
            ' has no separator, which leaves xian(1) out of range, and a node with no grandparent.
            If TreeView5.SelectedNode.Nodes.Count <> 0 Then
                If TreeView5.SelectedNode.IsExpanded = True Then
                    TreeView5.SelectedNode.Collapse()
                Else
                    TreeView5.SelectedNode.Expand()
                End If
                Exit Sub
            End If
            Dim quanzi As String = TreeView5.SelectedNode.Text
            Dim xian() As String = Split(quanzi, CFsE("IIlIiv.MmNAaD"))
            Dim zip() As String = Split(xian(1), CFsE("IC1e.csaxv"))
            Dim ds() As String = Nothing
            Select Case TreeView5.SelectedNode.Parent.Parent.Text
                Case CFsE("IIGlPl.Vvvu")
                    ' Cell 1 is first cut back to the text before the separator. The new suffix
                    ' then replaces any earlier one, so repeated picks do not stack up.
                    ds = Split(DataGridViewX7.CurrentRow.Cells(1).Value, CFsE("CIlie.DDo"))
                    If ds.Length > 1 Then DataGridViewX7.CurrentRow.Cells(1).Value = ds(0)
                    DataGridViewX7.CurrentRow.Cells(1).Value = DataGridViewX7.CurrentRow.Cells(1).Value & CFsE("co.lUNooCLRMFpg") & xian(0)
                    ' The second part of the leaf's second segment becomes cell 5 of the chosen
                    ' grid.
                    DataGridViewX7.CurrentRow.Cells(5).Value = zip(1)
                Case CFsE("IliCC.leel")
                    ds = Split(DataGridViewX8.CurrentRow.Cells(1).Value, CFsE("ClCeE.toe"))
                    If ds.Length > 1 Then DataGridViewX8.CurrentRow.Cells(1).Value = ds(0)
                    DataGridViewX8.CurrentRow.Cells(1).Value = DataGridViewX8.CurrentRow.Cells(1).Value & CFsE("ClCI.IaS") & xian(0)
                    DataGridViewX8.CurrentRow.Cells(5).Value = zip(1)
                Case CFsE("iIllLe.IliPqnSH")
                    ds = Split(DataGridViewX9.CurrentRow.Cells(1).Value, CFsE("CllliI.Llq"))
                    If ds.Length > 1 Then DataGridViewX9.CurrentRow.Cells(1).Value = ds(0)
                    DataGridViewX9.CurrentRow.Cells(1).Value = DataGridViewX9.CurrentRow.Cells(1).Value & CFsE("CCvi.peqnv") & xian(0)
                    DataGridViewX9.CurrentRow.Cells(5).Value = zip(1)
                Case CFsE("ieioi.IIeGaL")
                    ds = Split(DataGridViewX10.CurrentRow.Cells(1).Value, CFsE("ilvElI.Ulgf"))
                    If ds.Length > 1 Then DataGridViewX10.CurrentRow.Cells(1).Value = ds(0)
                    DataGridViewX10.CurrentRow.Cells(1).Value = DataGridViewX10.CurrentRow.Cells(1).Value & CFsE("l.ll") & xian(0)
                    DataGridViewX10.CurrentRow.Cells(5).Value = zip(1)
            End Select
            ' The grid written above comes from the tree, but the grid recomputed here comes from
            ' the selected tab. The two can differ.
            Dim datangge As DataGridView = Nothing
            Select Case SuperTabControl11.SelectedTab.Text
                Case CFsE("IIvci.luICkIb")
                    datangge = DataGridViewX7
                Case CFsE("ilGllv.IcLoCHbxz")
                    datangge = DataGridViewX8
                Case CFsE("ivljIv.iGLm")
                    datangge = DataGridViewX9
                Case CFsE("lIIlll.eEHoCw")
                    datangge = DataGridViewX10
                Case CFsE("llllv.ooaF")
                    datangge = DataGridViewX11
                Case CFsE("iIClII.LCjgPep")
                    datangge = DataGridViewX12
                Case CFsE("IllIvG.eop")
                    datangge = DataGridViewX13
                Case CFsE("lIllIl.lVv")
                    datangge = DataGridViewX14
            End Select
            Dim fenshu As String = datangge.CurrentRow.Cells(6).Value & ""
            ' Unlike the end-edit handler, there is no IsNumeric check here. Text that is not
            ' numeric fails the division, and the Catch ends the handler.
            fenshu = Replace(fenshu, CFsE("IIOVlb.OoVw"), "")
            fenshu = Math.Round(fenshu / 100, weishu)
            Dim zhanshi As Object = datangge.CurrentRow.Cells(3).Value & ""
            Dim tt As Object = datangge.CurrentRow.Cells(4).Value & ""
            Dim jjj As Object = datangge.CurrentRow.Cells(5).Value & ""
            datangge.CurrentRow.Cells(7).Value = zhanshi & CFsE("BCAli.ckhYNEUhy") & jjj & CFsE("BCAli.rORjgEQ") & tt & CFsE("BCAli.vpkQiX") & fenshu & CFsE("ipWOi.ZGrMy")
            datangge.CurrentRow.Cells(8).Value = EvaluateScript(datangge.CurrentRow.Cells(7).Value)
            ToolStripStatusLabel9.Text = CFsE("eGile.SnJOGKCiH")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing the selection on each press lets a click on the node that is already selected raise
    ''' AfterSelect again.
    ''' </summary>
    Private Sub ClearOutlineSelection(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView5.MouseDown
        TreeView5.SelectedNode = Nothing
    End Sub

    ''' <summary>
    ''' Collapses the whole tree and opens only the root and its fourth branch. Under that branch,
    ''' it expands the children whose text matches the start of cell 1 in the current row.
    ''' </summary>
    Private Sub ExpandMatchingFourthNodes(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX10.MouseClick
        If DataGridViewX10.Rows.Count = 0 Then Exit Sub
        TreeView5.CollapseAll()
        TreeView5.Nodes(0).Expand()
        TreeView5.Nodes(0).Nodes(3).Expand()
        Dim ddbt As String = DataGridViewX10.CurrentRow.Cells(1).Value
        ' Each split keeps the text before its own separator in element 0. A node matches if its
        ' text equals either one. When a separator is absent, element 0 is the whole cell.
        Dim bit() As String = Split(ddbt, CFsE("ciC.jhjpf"))
        Dim dt() As String = Split(ddbt, CFsE("CilC.RVeC"))
        For i As Integer = 0 To TreeView5.Nodes(0).Nodes(3).Nodes.Count - 1
            If TreeView5.Nodes(0).Nodes(3).Nodes(i).Text = bit(0) Or TreeView5.Nodes(0).Nodes(3).Nodes(i).Text = dt(0) Then
                TreeView5.Nodes(0).Nodes(3).Nodes(i).Expand()
            Else
                TreeView5.Nodes(0).Nodes(3).Nodes(i).Collapse()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as the handler for grid X10, but it works on the second branch, Nodes(1), for grid X8.
    ''' </summary>
    Private Sub ExpandMatchingSecondNodes(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX8.MouseClick
        If DataGridViewX8.Rows.Count = 0 Then Exit Sub
        TreeView5.CollapseAll()
        TreeView5.Nodes(0).Expand()
        TreeView5.Nodes(0).Nodes(1).Expand()
        Dim ddbt As String = DataGridViewX8.CurrentRow.Cells(1).Value
        Dim bit() As String = Split(ddbt, CFsE("KEIeHv.iTOD"))
        Dim dt() As String = Split(ddbt, CFsE("eeG.LCeW"))
        For i As Integer = 0 To TreeView5.Nodes(0).Nodes(1).Nodes.Count - 1
            If TreeView5.Nodes(0).Nodes(1).Nodes(i).Text = bit(0) Or TreeView5.Nodes(0).Nodes(1).Nodes(i).Text = dt(0) Then
                TreeView5.Nodes(0).Nodes(1).Nodes(i).Expand()
            Else
                TreeView5.Nodes(0).Nodes(1).Nodes(i).Collapse()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern again, on the third branch, Nodes(2), for grid X9.
    ''' </summary>
    Private Sub ExpandMatchingThirdNodes(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX9.MouseClick
        If DataGridViewX9.Rows.Count = 0 Then Exit Sub
        TreeView5.CollapseAll()
        TreeView5.Nodes(0).Expand()
        TreeView5.Nodes(0).Nodes(2).Expand()
        Dim ddbt As String = DataGridViewX9.CurrentRow.Cells(1).Value
        Dim bit() As String = Split(ddbt, CFsE("OeCd.ClGIe"))
        Dim dt() As String = Split(ddbt, CFsE("wLAE.lwItW"))
        For i As Integer = 0 To TreeView5.Nodes(0).Nodes(2).Nodes.Count - 1
            If TreeView5.Nodes(0).Nodes(2).Nodes(i).Text = bit(0) Or TreeView5.Nodes(0).Nodes(2).Nodes(i).Text = dt(0) Then
                TreeView5.Nodes(0).Nodes(2).Nodes(i).Expand()
            Else
                TreeView5.Nodes(0).Nodes(2).Nodes(i).Collapse()
            End If
        Next
    End Sub

End Class
