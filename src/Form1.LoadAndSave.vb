Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills the seven tables, points the table objects that the row jobs use at the tables their
    ''' grids show, and loads the top level of the category tree; TreeView1.AfterSelect loads the
    ''' levels below it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call ToolStripButton7_Click(sender, e)
        SourceX2 = Me.DjeskDataSet.dedl
        SourceX1 = Me.DjeskDataSet.detree
        DataSource = Me.DjeskDataSet.dingeku
        biaorg = Me.DjeskDataSet.rengong
        SourceX5 = Me.DjeskDataSet.zhucai
        SourceX6 = Me.DjeskDataSet.fucai
        SourceX7 = Me.DjeskDataSet.jixie

        ' The top level is the entries whose parent id (Level) is 0.
        Dim con As New OleDb.OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ProductCatalog.mdb")
        Dim cmd As New OleDb.OleDbCommand("select * from CATALOG_HIER_DETAIL where Level = ?", con)
        cmd.Parameters.AddWithValue("@Level", "00000000")
        con.Open()
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
        While dr.Read()
            TreeView1.Nodes.Add(dr("CATALOG_HIER"), dr("IDT_CATALOG_HIER_DETAIL"))
        End While
        dr.Close()
        cmd.Dispose()
        con.Close()
        con.Dispose()
    End Sub

    ''' <summary>查 询: loads the seven tables again from the database; unsaved changes are dropped.</summary>
    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton7.Click
        Me.DedlTableAdapter.Fill(Me.DjeskDataSet.dedl)
        Me.DetreeTableAdapter.Fill(Me.DjeskDataSet.detree)
        Me.DingekuTableAdapter.Fill(Me.DjeskDataSet.dingeku)
        Me.RengongTableAdapter.Fill(Me.DjeskDataSet.rengong)
        Me.ZhucaiTableAdapter.Fill(Me.DjeskDataSet.zhucai)
        Me.FucaiTableAdapter.Fill(Me.DjeskDataSet.fucai)
        Me.JixieTableAdapter.Fill(Me.DjeskDataSet.jixie)
    End Sub

    ''' <summary>保    存: writes the changes of the seven tables back to the database.</summary>
    Private Sub ToolStripButton29_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton29.Click
        Me.Validate()
        Me.DedlBindingSource.EndEdit()
        Me.DetreeBindingSource.EndEdit()
        Me.DingekuBindingSource.EndEdit()
        Me.RengongBindingSource.EndEdit()
        Me.ZhucaiBindingSource.EndEdit()
        Me.FucaiBindingSource.EndEdit()
        Me.JixieBindingSource.EndEdit()
        Me.DedlTableAdapter.Update(Me.DjeskDataSet.dedl)
        Me.DetreeTableAdapter.Update(Me.DjeskDataSet.detree)
        Me.DingekuTableAdapter.Update(Me.DjeskDataSet.dingeku)
        Me.RengongTableAdapter.Update(Me.DjeskDataSet.rengong)
        Me.ZhucaiTableAdapter.Update(Me.DjeskDataSet.zhucai)
        Me.FucaiTableAdapter.Update(Me.DjeskDataSet.fucai)
        Me.JixieTableAdapter.Update(Me.DjeskDataSet.jixie)
    End Sub

    ''' <summary>
    ''' A double-click on a 定额 row opens Form3 on it; Form3 reads the current row of this grid and
    ''' writes it back when it is published.
    ''' </summary>
    Private Sub DataGridViewX3_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewX3.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Form3.ShowDialog()
    End Sub
End Class
