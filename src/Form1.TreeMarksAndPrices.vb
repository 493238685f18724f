' Drives a catalog tree and the product grids beside it. Selecting a node either toggles its
' existing children, filters DataGridViewX3 down to the rows of that node, or loads the node's
' children once from the Access database. Those children are subcategories from
' CATALOG_HIER_DETAIL or, failing those, product categories from CATSUB_CATHIER. Menu handlers
' write or clear a marker in column 19 of the selected rows of DataGridViewX3 and show or hide
' rows by that column, with the grid's currency manager suspended around each visibility pass.
' Four CellEndEdit handlers recompute a percent change whenever either of two price columns of
' their grid is edited.
Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each node's Name holds the hierarchy code used by the queries and the grid filter, and its
    ''' Text is sent as the parent key of the child query.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView

    ''' <summary>
    ''' Children are loaded only into a node that has none, so selecting the node again just toggles
    ''' it and never queries a second time.
    ''' </summary>
    Private Sub OnTreeNodeSelected(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim MyNodesExpandVar As Integer

        If TreeView1.SelectedNode.Nodes.Count <> 0 Then
            If TreeView1.SelectedNode.IsExpanded Then
                TreeView1.SelectedNode.Collapse()
            Else
                TreeView1.SelectedNode.Expand()
            End If
            Exit Sub
        End If

        ' A Name with the fixed marker at characters 8 to 10, where characters 6 to 7 are not
        ' "60", is handled by filtering the grid instead of querying.
        If Mid(TreeView1.SelectedNode.Name, 8, 3) = "CÍJ" And Not Mid(TreeView1.SelectedNode.Name, 6, 2) = "60" Then
            Call FilterGridRows()
            Exit Sub
        End If

        ' Characters of the caption pick the image index for the children loaded below and this
        ' node's selected image; if no branch matches, the children get index 0, the variable's
        ' default.
        If Mid(TreeView1.SelectedNode.Text, 3, 1) = "ìJ" Or Mid(TreeView1.SelectedNode.Text, 4, 1) = "äî" Then
            MyNodesExpandVar = 3
            TreeView1.SelectedNode.SelectedImageIndex = 2
        ElseIf Mid(TreeView1.SelectedNode.Text, 3, 1) = "¼" Or Mid(TreeView1.SelectedNode.Text, 4, 1) = "øâ" Then
            MyNodesExpandVar = 5
            TreeView1.SelectedNode.SelectedImageIndex = 4
        ElseIf Mid(TreeView1.SelectedNode.Text, 2, 1) = "Å" Then
            MyNodesExpandVar = 7
            TreeView1.SelectedNode.SelectedImageIndex = 5
        ElseIf Mid(TreeView1.SelectedNode.Text, 2, 1) = "èî" Then
            MyNodesExpandVar = 9
            TreeView1.SelectedNode.SelectedImageIndex = 5
        End If

        Dim IDT_CATALOG_HIER_DETAIL As Integer = 0
        Dim NAME_CATALOG_HIER As String = TreeView1.SelectedNode.Text

        ' The first nine characters of the Name are converted to an integer; if that conversion
        ' fails, the assignment is skipped and the value stays 0, so the trimming loop does not
        ' run.
        On Error Resume Next
        IDT_CATALOG_HIER_DETAIL = Strings.Left(TreeView1.SelectedNode.Name, 9)
        On Error GoTo 0
        ' Trailing pairs of zeros are stripped: 120300000 becomes 1203000, then 12030, and stops
        ' there because 12030 / 100 is 120.3, not a whole number.
        While IDT_CATALOG_HIER_DETAIL <> 0 AndAlso IDT_CATALOG_HIER_DETAIL / 100 = Fix(IDT_CATALOG_HIER_DETAIL / 100)
            IDT_CATALOG_HIER_DETAIL = IDT_CATALOG_HIER_DETAIL / 100
        End While

        ' MYL is the digit count of the trimmed code and drives both the zero padding and the
        ' length filter in the query.
        Dim MYL As Integer = Len(IDT_CATALOG_HIER_DETAIL.ToString())
        Dim con As New OleDb.OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ProductCatalog.mdb")
        Dim php As String = ""
        Dim O As Integer
        ' For 12030, MYL is 5, so php is "000", Level must be "12030000" and child IDs must be 6
        ' characters long; a code of 8 or more digits gets no padding.
        For O = 1 To 8 - MYL
            php = "0" & php
        Next O
        Dim VALUEX As String = IDT_CATALOG_HIER_DETAIL
        ' OleDb binds "?" parameters by position, so the single parameter added below fills
        ' PARENT_CATALOG_HIER whatever its name.
        Dim Query As String = "select * from CATALOG_HIER_DETAIL where Level = " & "'" & VALUEX & "" & php & "' AND LENGTH(IDT_CATALOG_HIER_DETAIL)=" & MYL + 1 & " AND  PARENT_CATALOG_HIER = ?"
        Dim cmd As New OleDb.OleDbCommand(Query, con)
        cmd.Parameters.AddWithValue("@PARENT_CATALOG_HIER", NAME_CATALOG_HIER)

        con.Open()

        Dim dr As OleDb.OleDbDataReader
        dr = cmd.ExecuteReader()

        If TreeView1.SelectedNode.Nodes.Count = 0 Then
            While dr.Read()
                ' The child's Name (key) is set from CATALOG_HIER and its Text from
                ' IDT_CATALOG_HIER_DETAIL, using the image chosen above.
                TreeView1.SelectedNode.Nodes.Add(dr("CATALOG_HIER"), dr("IDT_CATALOG_HIER_DETAIL"), MyNodesExpandVar)
                TreeView1.SelectedNode.Expand()
            End While

            ' A node with no subcategories gets its product categories instead; the node name goes
            ' into the query unquoted, so it is compared as a number, and a product category (not a
            ' number) has none.
            If TreeView1.SelectedNode.Nodes.Count = 0 AndAlso IsNumeric(TreeView1.SelectedNode.Name) Then
                Dim conG As New OleDb.OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ProductCatalog.mdb")
                Dim QueryG As String = "select * from CATSUB_CATHIER WHERE IDT_CATALOG_HIER_DETAIL = " & TreeView1.SelectedNode.Name & ""

                Dim cmdG As New OleDb.OleDbCommand(QueryG, conG)

                conG.Open()

                Dim drG As OleDb.OleDbDataReader
                drG = cmdG.ExecuteReader()

                While drG.Read()
                    ' Every product category child shares the same fixed key and has no image
                    ' index, so it is told apart only by its description text.
                    TreeView1.SelectedNode.Nodes.Add("ΒΑΣΙΚΑΡΧ", drG("CATEGORY_DESCRIPTION"))
                    TreeView1.SelectedNode.Expand()
                End While
                conG.Close()
                conG.Dispose()
                drG.Close()
                cmdG.Dispose()
            End If
        End If

        con.Close()
        con.Dispose()
        dr.Close()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Shows only the rows whose column 1 equals the selected node's Name, then hides any of those
    ''' that carry the fixed marker in column 19.
    ''' </summary>
    Private Sub FilterGridRows()
        Dim cm As CurrencyManager = CType(Me.BindingContext(DataGridViewX3.DataSource), CurrencyManager)
        ' Binding is suspended because a row at the currency manager's position cannot be hidden
        ' while binding is active. Mono keeps that rule while suspended, so the leaf's first row is
        ' made current (the position) first.
        cm.SuspendBinding()
        ' First needs at least one matching row; with none it throws before any visibility
        ' changes. Appending "" turns a Nothing cell into an empty string so the comparison works.
        DataGridViewX3.CurrentCell = DataGridViewX3.Rows.Cast(Of DataGridViewRow)().First(Function(row) row.Cells(1).Value & "" = TreeView1.SelectedNode.Name).Cells(1)
        Dim kbRows2 As DataGridViewRow
        For Each kbRows2 In DataGridViewX3.Rows
            If kbRows2.Cells(1).Value & "" = TreeView1.SelectedNode.Name Then
                kbRows2.Visible = True
                If kbRows2.Cells(19).Value & "" = "¢å¼Üâî–¢¬¶¦Â¨´" Then kbRows2.Visible = False
            Else
                kbRows2.Visible = False
            End If
        Next
        cm.ResumeBinding()
    End Sub

    ''' <summary>
    ''' Clearing column 19 removes the mark from the selected rows only; their visibility is left as
    ''' it is.
    ''' </summary>
    Private Sub ClearSelectedRowMarks(ByVal sender As Object, ByVal e As EventArgs) Handles 前台显示ToolStripMenuItem1.Click
        Dim kbRows2 As DataGridViewRow
        For Each kbRows2 In DataGridViewX3.SelectedRows
            kbRows2.Cells(19).Value = ""
        Next
    End Sub

    ''' <summary>
    ''' This only writes the value into column 19 of the selected rows; no row's visibility changes
    ''' here.
    ''' </summary>
    Private Sub MarkSelectedRows(ByVal sender As Object, ByVal e As EventArgs) Handles 前台隐藏ToolStripMenuItem.Click
        Dim kbRows2 As DataGridViewRow
        For Each kbRows2 In DataGridViewX3.SelectedRows
            kbRows2.Cells(19).Value = "ÉÅÇù"
        Next
    End Sub

    ''' <summary>
    ''' Both menu items make every row visible again, undoing any earlier filter or hide pass.
    ''' </summary>
    Private Sub ShowAllRows(ByVal sender As Object, ByVal e As EventArgs) Handles 增加定额子目ToolStripMenuItem1.Click, 显示前台隐藏项目ToolStripMenuItem.Click
        'FILTERS - SHOW EVERYTHING
        Dim cm As CurrencyManager = CType(Me.BindingContext(DataGridViewX3.DataSource), CurrencyManager)
        cm.SuspendBinding()
        Dim kbRows2 As DataGridViewRow
        For Each kbRows2 In DataGridViewX3.Rows
            kbRows2.Visible = True
        Next
        cm.ResumeBinding()
    End Sub

    ''' <summary>
    ''' Hides rows whose column 19 equals this fixed string; rows hidden earlier stay hidden, since
    ''' nothing is made visible here.
    ''' </summary>
    Private Sub HideUnmarkedRows(ByVal sender As Object, ByVal e As EventArgs) Handles 不显示前台隐藏项目ToolStripMenuItem.Click
        Dim cm As CurrencyManager = CType(Me.BindingContext(DataGridViewX3.DataSource), CurrencyManager)
        cm.SuspendBinding()
        Dim kbRows2 As DataGridViewRow
        For Each kbRows2 In DataGridViewX3.Rows
            If kbRows2.Cells(19).Value & "" = "Ͷïâîïë" Then kbRows2.Visible = False
        Next
        cm.ResumeBinding()
    End Sub

    ''' <summary>
    ''' Column 7 becomes (column 4 − column 6) / column 6 × 100, rounded to 2 places, with a fixed
    ''' suffix. For example, 100 against 80 gives 25. Val turns text that is not a number into 0,
    ''' and any exception is swallowed, leaving column 7 as it was.
    ''' </summary>
    Private Sub RecalculatePercentChange4(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewX4.CellEndEdit
        Try
            If DataGridViewX4.CurrentCell.ColumnIndex <> 4 AndAlso DataGridViewX4.CurrentCell.ColumnIndex <> 6 Then Exit Try
            Dim MyNodesExpandVar As String = CStr(Val(DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(6).Value))
            Dim MyNodesExpandVar2 As String = CStr(Val(DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(4).Value))
            DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(7).Value = CStr(Math.Round(((MyNodesExpandVar2 - MyNodesExpandVar) / MyNodesExpandVar) * 100, 2)) & "ðí"
        Catch exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same calculation for DataGridViewX7: column 3 is the new value, column 5 the base and column
    ''' 6 the result, so 90 against 120 gives -25.
    ''' </summary>
    Private Sub RecalculatePercentChange7(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewX7.CellEndEdit
        Try
            If DataGridViewX7.CurrentCell.ColumnIndex <> 3 AndAlso DataGridViewX7.CurrentCell.ColumnIndex <> 5 Then Exit Try
            Dim MyNodesExpandVar As String = CStr(Val(DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(5).Value))
            Dim MyNodesExpandVar2 As String = CStr(Val(DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(3).Value))
            DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(6).Value = CStr(Math.Round(((MyNodesExpandVar2 - MyNodesExpandVar) / MyNodesExpandVar) * 100, 2)) & "ÜÙ"
        Catch exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same column layout as DataGridViewX7 (3 new, 5 base, 6 result), differing only in the suffix
    ''' appended to the percentage.
    ''' </summary>
    Private Sub RecalculatePercentChange6(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewX6.CellEndEdit
        Try
            If DataGridViewX6.CurrentCell.ColumnIndex <> 3 AndAlso DataGridViewX6.CurrentCell.ColumnIndex <> 5 Then Exit Try
            Dim MyNodesExpandVar As String = CStr(Val(DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(5).Value))
            Dim MyNodesExpandVar2 As String = CStr(Val(DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(3).Value))
            DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(6).Value = CStr(Math.Round(((MyNodesExpandVar2 - MyNodesExpandVar) / MyNodesExpandVar) * 100, 2)) & "½Å"
        Catch exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same column layout again for DataGridViewX5, and it is recomputed only when column 3 or
    ''' column 5 finishes editing.
    ''' </summary>
    Private Sub RecalculatePercentChange5(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewX5.CellEndEdit
        Try
            If DataGridViewX5.CurrentCell.ColumnIndex <> 3 AndAlso DataGridViewX5.CurrentCell.ColumnIndex <> 5 Then Exit Try
            Dim MyNodesExpandVar As String = CStr(Val(DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(5).Value))
            Dim MyNodesExpandVar2 As String = CStr(Val(DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(3).Value))
            DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(6).Value = CStr(Math.Round(((MyNodesExpandVar2 - MyNodesExpandVar) / MyNodesExpandVar) * 100, 2)) & "¶¸Ë"
        Catch exx As Exception
        End Try
    End Sub

End Class
