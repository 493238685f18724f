' Manages the rows of four grids on Form3 and fills three of them, plus a text box, from the
' Access database at db\db.mdb under the application's startup folder. The two menu handlers read
' the selected tab's caption to choose a grid, then delete either the selected rows or every row
' in it. Selecting a node in TreeView2, TreeView3 or TreeView4 runs a query keyed on the node's
' text against its own table and appends each matching record as a numbered row to its grid.
' Committing a ComboBox1 choice looks up a value in another table and puts it in TextBox2. Each
' query opens its own connection and closes it before returning, so the handlers share no state
' beyond the controls themselves.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class Form3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' These are declared WithEvents so that the Handles clauses below can bind to their events.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TreeView4 As System.Windows.Forms.TreeView
    Friend WithEvents TreeView3 As System.Windows.Forms.TreeView
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView

    ''' <summary>
    ''' On Error Resume Next makes any failure skip to the next statement, so a bad removal never
    ''' reaches the user.
    ''' </summary>
    Private Sub RemoveSelectedRows(ByVal e As Object, ByVal u As System.EventArgs) Handles 删除选中行ToolStripMenuItem.Click
        On Error Resume Next
        ' The tab's caption is the only link between a tab and its grid. A caption that matches no
        ' case does nothing, and renaming a tab breaks the mapping without any error.
        Select Case Me.TabControl1.SelectedTab.Text
            Case "导线"
                Dim RowsCount As Integer
                Dim i As Integer
                Dim rws As DataGridViewCell
                If DataGridViewX1.SelectedRows.Count > 0 Then
                    RowsCount = DataGridViewX1.SelectedRows.Count
                    For i = 0 To RowsCount - 1
                        ' Each removal shrinks SelectedRows, so the code always takes item 0
                        ' rather than item i. For example, with 3 rows selected, it removes the
                        ' current first selected row three times.
                        DataGridViewX1.Rows.RemoveAt(DataGridViewX1.SelectedRows(0).Index)
                    Next i
                Else
                    ' When no whole row is selected, it removes the row that owns each selected
                    ' cell instead.
                    For Each rws In DataGridViewX1.SelectedCells
                        DataGridViewX1.Rows.RemoveAt(rws.RowIndex)
                    Next rws
                End If
            Case "小室地线"
                Dim RowsCount As Integer
                Dim i As Integer
                Dim rws As DataGridViewCell
                ' This repeats the same two-branch removal as the first case, applied to
                ' DataGridViewX7.
                If DataGridViewX7.SelectedRows.Count > 0 Then
                    RowsCount = DataGridViewX7.SelectedRows.Count
                    For i = 0 To RowsCount - 1
                        DataGridViewX7.Rows.RemoveAt(DataGridViewX7.SelectedRows(0).Index)
                    Next i
                Else
                    For Each rws In DataGridViewX7.SelectedCells
                        DataGridViewX7.Rows.RemoveAt(rws.RowIndex)
                    Next rws
                End If
            Case "总等电位地线"
                Dim RowsCount As Integer
                Dim i As Integer
                Dim rws As DataGridViewCell
                If DataGridViewX8.SelectedRows.Count > 0 Then
                    RowsCount = DataGridViewX8.SelectedRows.Count
                    For i = 0 To RowsCount - 1
                        DataGridViewX8.Rows.RemoveAt(DataGridViewX8.SelectedRows(0).Index)
                    Next i
                Else
                    For Each rws In DataGridViewX8.SelectedCells
                        DataGridViewX8.Rows.RemoveAt(rws.RowIndex)
                    Next rws
                End If
            Case "端子箱地线"
                Dim RowsCount As Integer
                Dim i As Integer
                Dim rws As DataGridViewCell
                If DataGridViewX6.SelectedRows.Count > 0 Then
                    RowsCount = DataGridViewX6.SelectedRows.Count
                    For i = 0 To RowsCount - 1
                        DataGridViewX6.Rows.RemoveAt(DataGridViewX6.SelectedRows(0).Index)
                    Next i
                Else
                    For Each rws In DataGridViewX6.SelectedCells
                        DataGridViewX6.Rows.RemoveAt(rws.RowIndex)
                    Next rws
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This uses the same caption-to-grid mapping as RemoveSelectedRows but clears every row of the
    ''' chosen grid.
    ''' </summary>
    Private Sub ClearGridForTab(ByVal e As Object, ByVal u As System.EventArgs) Handles 删除所有行ToolStripMenuItem.Click
        On Error Resume Next
        Select Case Me.TabControl1.SelectedTab.Text
            Case "导线"
                DataGridViewX1.Rows.Clear()
            Case "小室地线"
                DataGridViewX7.Rows.Clear()
            Case "总等电位地线"
                DataGridViewX8.Rows.Clear()
            Case "端子箱地线"
                DataGridViewX6.Rows.Clear()
        End Select
    End Sub

    ''' <summary>
    ''' The node's full text is the query key, and the same text is also split on "/" to fill grid
    ''' columns. For example, "A/B/C/D/E" puts A in column 2 and B to E in columns 5 to 8.
    ''' </summary>
    Private Sub LoadTreeTwoRows(ByVal e As Object, ByVal u As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        Dim myConnection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db\db.mdb")
        Dim Sel1 As String
        Dim selectes As String
        selectes = TreeView2.SelectedNode.Text
        Dim items1() As String

        Sel1 = "select * from tb_dl where MC=?"
        Dim mycommand1 As OleDbCommand = New OleDbCommand(Sel1, myConnection)
        ' OleDb binds parameters by position, so this value fills the single "?" and the name "MC"
        ' is not used for matching.
        mycommand1.Parameters.AddWithValue("MC", selectes)
        myConnection.Open()
        Dim myReader1 As OleDbDataReader = mycommand1.ExecuteReader()
        Try
            items1 = New String(4) {}
            ' The row add below reads parts 0 to 4, so the node text needs at least five
            ' "/"-separated parts.
            items1 = TreeView2.SelectedNode.Text.Split("/"c)
            While myReader1.Read()
                ' The first cell is the grid's current row count plus one, a running number that
                ' continues across repeated selections. The third cell is always blank.
                DataGridViewX7.Rows.Add(DataGridViewX7.Rows.Count + 1, items1(0), "", myReader1("FL"), items1(1), items1(2), items1(3), items1(4), myReader1("DLX"), myReader1("DLY"), myReader1("MD"), myReader1("WD"), myReader1("PS"))
            End While
        Finally
            ' Because these calls sit in Finally, the reader and the connection are closed even
            ' when adding a row throws.
            myReader1.Close()
            myReader1.Dispose()
            myConnection.Close()
            myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors LoadTreeTwoRows but reads tb_cl and appends to DataGridViewX8.
    ''' </summary>
    Private Sub LoadTreeThreeRows(ByVal e As Object, ByVal u As System.Windows.Forms.TreeViewEventArgs) Handles TreeView3.AfterSelect
        Dim myConnection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db\db.mdb")
        Dim Sel1 As String
        Dim selectes As String
        selectes = TreeView3.SelectedNode.Text
        Dim items1() As String

        Sel1 = "select * from tb_cl where MC=?"
        Dim mycommand1 As OleDbCommand = New OleDbCommand(Sel1, myConnection)
        mycommand1.Parameters.AddWithValue("MC", selectes)
        myConnection.Open()
        Dim myReader1 As OleDbDataReader = mycommand1.ExecuteReader()
        Try
            items1 = New String(4) {}
            items1 = TreeView3.SelectedNode.Text.Split("/"c)
            While myReader1.Read()
                DataGridViewX8.Rows.Add(DataGridViewX8.Rows.Count + 1, items1(0), "", myReader1("FL"), items1(1), items1(2), items1(3), items1(4), myReader1("DLX"), myReader1("DLY"), myReader1("MD"), myReader1("WD"), myReader1("PS"))
            End While
        Finally
            myReader1.Close()
            myReader1.Dispose()
            myConnection.Close()
            myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other two tree handlers, this one does not split the node text. The whole text
    ''' goes into column 2, and only five database fields follow the blank third cell.
    ''' </summary>
    Private Sub LoadTreeFourRows(ByVal e As Object, ByVal u As System.Windows.Forms.TreeViewEventArgs) Handles TreeView4.AfterSelect
        Dim myConnection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db\db.mdb")
        Dim Sel1 As String
        Sel1 = "select * from tb_dzx where MC=?"
        Dim mycommand1 As OleDbCommand = New OleDbCommand(Sel1, myConnection)
        mycommand1.Parameters.AddWithValue("MC", TreeView4.SelectedNode.Text)
        myConnection.Open()
        Dim myReader1 As OleDbDataReader = mycommand1.ExecuteReader()
        While myReader1.Read()
            DataGridViewX6.Rows.Add(DataGridViewX6.Rows.Count + 1, TreeView4.SelectedNode.Text, "", myReader1("FL"), myReader1("DLX"), myReader1("DLY"), myReader1("MD"), myReader1("WD"))
        End While
        myReader1.Close()
        myReader1.Dispose()
        myConnection.Close()
        myConnection.Dispose()
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires on a user's choice, not when code sets the selection.
    ''' </summary>
    Private Sub LoadDescription(ByVal e As System.Object, ByVal u As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim myConnection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\db\db.mdb")
        myConnection.Open()
        Dim Sele As String
        Dim mycommand As OleDbCommand
        Sele = "select * from tb_z where zmc=?"
        mycommand = New OleDbCommand(Sele, myConnection)
        mycommand.Parameters.AddWithValue("zmc", Me.ComboBox1.Text)
        Dim myreader As OleDbDataReader = mycommand.ExecuteReader
        Try
            ' When several rows match, TextBox2 ends up holding the dyzz value of the last one
            ' read. When none match, it keeps its previous text.
            While myreader.Read
                TextBox2.Text = CStr(myreader("dyzz"))
            End While
        Finally
            myreader.Close()
            mycommand.Dispose()
            myConnection.Close()
            myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The body is empty, and no Handles clause binds it to an event in this declaration.
    ''' </summary>
    Private Sub HandleGridCellEventOne(ByVal e As System.Object, ByVal u As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' The body is empty, and like HandleGridCellEventOne it has no Handles clause.
    ''' </summary>
    Private Sub HandleGridCellEventTwo(ByVal e As System.Object, ByVal u As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
End Class
