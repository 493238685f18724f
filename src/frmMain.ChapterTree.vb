' Handles selections in a category tree by toggling branches, filling one of two grids from an
' Access database, or adding distinct column values as child nodes under the selected node. The
' database path comes from LabelItem6's text, and an empty path makes the handler do nothing. A
' leaf under three named parents fills DataGridViewX17 with the Izin_Terbit rows whose boolean
' column, named by the leaf's text, is True. Three other nodes hand loading to separate loader
' methods. Double clicking a cell in DataGridViewX6 moves the current cell to column 0.
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.ComboItem

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub OnCategorySelected(sender As Object, e As TreeViewEventArgs) Handles TreeView3.AfterSelect

        ' An empty LabelItem6 means no database path is set, so nothing is queried.
        If LabelItem6.Text = "" Then
            Exit Sub
        ElseIf TreeView3.SelectedNode.Nodes.Count <> 0 Then
            ' A node that has children only toggles open or closed, so selecting a branch never
            ' runs a query.
            If TreeView3.SelectedNode.IsExpanded = True Then
                TreeView3.SelectedNode.Collapse()
            Else
                TreeView3.SelectedNode.Expand()
            End If
        Else

            ' Every leaf except "Fasilitas Teknologi" shows DataGridViewX17 and hides
            ' DataGridViewX6, so only one grid is visible at a time.
            If TreeView3.SelectedNode.Text <> "Fasilitas Teknologi" Then
                DataGridViewX17.Visible = True
                DataGridViewX6.Visible = False

            Else
                DataGridViewX6.Visible = True
                DataGridViewX17.Visible = False

            End If

            If TreeView3.SelectedNode.Text = "Harga Pasar" Or TreeView3.SelectedNode.Text = "Harga Satuan Terjadi" Or TreeView3.SelectedNode.Text = "Fasilitas Teknologi" Then
                If TreeView3.SelectedNode.Nodes.Count = 0 And LabelItem6.Text <> "" Then
                Else
                    Exit Sub
                End If
            End If

            Dim Conn As New OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0; Persist Security Info=False;data source= " & LabelItem6.Text & ";Jet OLEDB:Database Password=123")
            Conn.Open()


            Dim querycommand As String = ""
            Dim colInfo As String = ""
            Select Case TreeView3.SelectedNode.Text
                Case "Gabungan", "Grafik Investasi PMDN PMA"
                    If TreeView3.SelectedNode.Nodes.Count <> 0 Then
                        If TreeView3.SelectedNode.IsExpanded = True Then
                            TreeView3.SelectedNode.Collapse()
                        Else
                            TreeView3.SelectedNode.Expand()
                        End If
                        Exit Sub
                    End If

                Case "Progress Pencapaian Investasi"
                    ' LoadRowsFromDatabase fills the grid, and the connection opened above is
                    ' closed without being used.
                    LoadRowsFromDatabase()
                    Conn.Close()
                    Exit Sub

                Case "Realisasi Target Investasi"
                    LoadDetailRows()
                    Conn.Close()
                    Exit Sub

                Case "Realisasi Investasi"
                    ' LoadSummaryRows runs only when DataGridViewX6 is empty, so selecting this
                    ' node again keeps the existing rows instead of adding them a second time.
                    If DataGridViewX6.Rows.Count = 0 Then
                        LoadSummaryRows()
                    End If
                    Conn.Close()
                    Exit Sub

                Case "Target Capaian Investasi"
                    ' For these three nodes, the distinct values of one Izin_Terbit column become
                    ' child nodes, and colInfo names the field read from each row. For example,
                    ' three distinct JENIS_IZIN values add three children.
                    querycommand = "SELECT Distinct [JENIS_IZIN] from Izin_Terbit"
                    colInfo = "JENIS_IZIN"

                Case "Investasi per Jenis Usaha (Sektor)"
                    querycommand = "SELECT Distinct [Bagian_Usaha] from Izin_Terbit"
                    colInfo = "BAGIAN_USAHA"

                Case "Investasi per Wilayah"
                    querycommand = "SELECT Distinct [Kec_Proyek_Izin] from Izin_Terbit"
                    colInfo = "Kec_Proyek_Izin"

                Case Else
                    Conn.Close()
                    ' The "Izin Terbit" and "Izin Cadangan" leaves only switch the visible grid
                    ' and run no query.
                    If TreeView3.SelectedNode.Text = "Izin Terbit" Or TreeView3.SelectedNode.Text = "Izin Cadangan" Then
                        GoTo xxx
                    End If
                    Dim Conn2 As New OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0; Persist Security Info=False;data source= " & LabelItem6.Text & ";Jet OLEDB:Database Password=123")
                    Conn2.Open()
                    Dim querycommand2 As String = ""

                    ' The leaf's text is used as a boolean column name, and any "]" is removed so
                    ' the name stays inside its brackets. For example, a leaf "X" under "Jenis
                    ' Usaha" selects the rows where [X]=True. Under any other parent the query is
                    ' skipped.
                    If TreeView3.SelectedNode.Parent.Text = "Perizinan Terbit" Then
                        querycommand2 = "SELECT * FROM Izin_Terbit WHERE [Izin_Terbit].[" & TreeView3.SelectedNode.Text.Replace("]", "") & "]=True"
                    ElseIf TreeView3.SelectedNode.Parent.Text = "Penanaman Modal Daerah" Then
                        querycommand2 = "SELECT * FROM Izin_Terbit WHERE [Izin_Terbit].[" & TreeView3.SelectedNode.Text.Replace("]", "") & "]=True"
                    ElseIf TreeView3.SelectedNode.Parent.Text = "Jenis Usaha" Then
                        querycommand2 = "SELECT * FROM Izin_Terbit WHERE [Izin_Terbit].[" & TreeView3.SelectedNode.Text.Replace("]", "") & "]=True"
                    Else
                        Conn2.Close()
                        GoTo xxx
                    End If
                    Dim cmd2 As OleDb.OleDbCommand
                    cmd2 = New OleDb.OleDbCommand(querycommand2, Conn2)
                    Dim dtr2 As OleDb.OleDbDataReader
                    dtr2 = cmd2.ExecuteReader()
                    DataGridViewX17.Rows.Clear()
                    Do While dtr2.Read
                        ' Column 0 gets a running number, and reader columns 2 to 21 fill the
                        ' rest, so Izin_Terbit must have at least 22 columns.
                        DataGridViewX17.Rows.Add(DataGridViewX17.Rows.Count + 1, dtr2(2), dtr2(3), dtr2(4), dtr2(5), dtr2(6), dtr2(7), dtr2(8), dtr2(9), dtr2(10), dtr2(11), dtr2(12), dtr2(13), dtr2(14), dtr2(15), dtr2(16), dtr2(17), dtr2(18), dtr2(19), dtr2(20), dtr2(21))
                    Loop
                    Conn2.Close()
                    Conn2.Dispose()
                    dtr2.Close()
                    cmd2.Dispose()

                    If TreeView3.SelectedNode.Parent.Text <> "Peringkat Investasi" Then
                        ' Sorting by grid column 20 scrambles the numbers assigned during loading,
                        ' so the loop writes them again as 1 to n in the new order.
                        DataGridViewX17.Sort(DataGridViewX17.Columns(20), System.ComponentModel.ListSortDirection.Ascending)
                        For row As Integer = 0 To DataGridViewX17.Rows.Count - 1
                            DataGridViewX17.Rows(row).Cells(0).Value = row + 1
                        Next
                    End If
                    GoTo xxx
            End Select

            Dim cmd As OleDb.OleDbCommand
            cmd = New OleDb.OleDbCommand(querycommand, Conn)
            Dim dtr As OleDb.OleDbDataReader
            dtr = cmd.ExecuteReader()
            Dim x As String()
            x = New String() {}
            Dim i As Integer = 0
            Do While dtr.Read
                ' The array grows by one slot per row, and & "" turns a DBNull value into an empty
                ' string.
                ReDim Preserve x(i)
                x(i) = dtr(colInfo) & ""
                i += 1
            Loop
            dtr.Close()
            cmd.Dispose()
            Conn.Close()
            ' Children are added only after the reader and the connection are closed.
            For indx As Integer = 0 To i - 1
                TreeView3.SelectedNode.Nodes.Add(x(indx))
            Next
            TreeView3.SelectedNode.Expand()
        End If
' xxx is the shared exit for the grid-filling paths, which skip the child-node code.
xxx:
    End Sub

    Private Sub OnGridCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewX6.CellDoubleClick
        ' A double click on any cell moves the current cell to column 0 of the same row.
        DataGridViewX6.CurrentCell = DataGridViewX6.CurrentRow.Cells(0)
    End Sub

End Class
