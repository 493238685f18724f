' Keeps a model list, a tree and an editable grid in step with a Jet database of model names and
' with model files on disk. Activating a list item copies that model's file into the autosave
' folder, records its name in settings, moves it into the first list group and reloads the tree
' from modelsdb. Picking a category in ComboBox12 fills DataGridViewX15 from the table of that
' name, or from modelsdb for "View All". The toolbar buttons edit the grid in memory, and the
' database changes only when SaveGridToDatabase replaces the chosen table's rows with the grid's
' rows.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its items are split between two groups: index 0 holds the activated model and index 1 holds
    ''' every other item.
    ''' </summary>
    Public WithEvents ListViewEx2 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents DataGridViewX15 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SaveFileDialog6 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' With nothing selected, control goes to Folderselection instead; otherwise the save dialog
    ''' opens in the autosave folder, with the selected item's text as the proposed file name.
    ''' </summary>
    Private Sub ExportSelectedItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem72.Click
        If ListViewEx2.SelectedItems.Count = 0 Then
            Call Folderselection()

            Exit Sub
        End If
        SaveFileDialog6.Title = "Convert to DWG"
        SaveFileDialog6.Filter = "autocad drawing (*.dwg)|*.dwg"

        SaveFileDialog6.InitialDirectory = Application.StartupPath & "\Project-Files\autosave\"
        Dim i As Integer
        ' The loop stops at the first selected item, so i indexes that item. With multiple
        ' selections, only the lowest-indexed one is used.
        For i = 0 To ListViewEx2.Items.Count - 1
            If ListViewEx2.Items(i).Selected Then Exit For
        Next
        SaveFileDialog6.FileName = ListViewEx2.Items(i).Text
        SaveFileDialog6.ShowDialog()
    End Sub
    Private Sub ImportSelectedItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx2.ItemActivate
        If ListViewEx2.SelectedItems.Count = 0 Then
            Call Folderselection()
            Exit Sub
        End If
        Dim i As Integer

        For i = 0 To ListViewEx2.Items.Count - 1
            If ListViewEx2.Items(i).Selected Then Exit For
        Next

        Try
            ' The model file "<name>.mox" overwrites the single shared autosave file DWG.mox. For
            ' example, item "Tower" copies models\Tower.mox onto autosave\DWG.mox.
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\Project-Files\models\" & ListViewEx2.Items(i).Text & ".mox", Application.StartupPath & "\Project-Files\autosave\DWG" & ".mox", True)

            My.Settings.dinge = ListViewEx2.Items(i).Text
            My.Settings.Save()
            Dim j As Integer
            ' Every item is moved to group 1 first, so that after the next line only the activated
            ' item is left in group 0.
            For j = 0 To ListViewEx2.Items.Count - 1
                ListViewEx2.Items(j).Group = ListViewEx2.Groups.Item(1)
            Next
            ListViewEx2.Items(i).Group = ListViewEx2.Groups.Item(0)
            TreeView1.Nodes.Clear()
            TreeView1.ImageList = ImageList2
            Dim MyConnection As System.Data.OleDb.OleDbConnection
            MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Project-Files\MODELS.MDB")
            Dim selectstring As String = "select * from modelsdb"
            Dim MyCommand As OleDbCommand = New OleDbCommand(selectstring, MyConnection)
            MyConnection.Open()
            Dim MyReader As OleDbDataReader = Nothing
            Try
                MyReader = MyCommand.ExecuteReader()

                While MyReader.Read()
                    ' Each record gives a node with key "[field0]", text from field 1 and image 1
                    ' of ImageList2, which is assigned just above.
                    TreeView1.Nodes.Add("[" & MyReader(0).ToString & "]", MyReader(1), 1)
                End While


            Finally
                MyConnection.Close()
                If MyReader IsNot Nothing Then MyReader.Close()
                MyCommand.Dispose()
            End Try
            Dim p As New AlertPopup
            p.labelX2.Text = "Done"
            p.BackColor2 = Color.Lime
            ' The popup's width and height are subtracted from the working area's right and bottom
            ' edges, which puts it in the screen's lower-right corner. The Catch branch below
            ' places its popup the same way.
            Dim rc As Rectangle = Screen.GetWorkingArea(Me)
            p.Location = New Point(rc.Right - p.Width, rc.Bottom - p.Height)
            p.Show()
            Exit Sub
        Catch ex As Exception
            Dim o As New AlertPopup
            o.labelX2.Text = "Failed"
            o.BackColor2 = Color.PaleVioletRed
            Dim rc As Rectangle = Screen.GetWorkingArea(Me)
            o.Location = New Point(rc.Right - o.Width, rc.Bottom - o.Height)
            o.Show()

        End Try

    End Sub
    Private Sub LoadGridFromDatabase(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        DataGridViewX15.Rows.Clear()
        Dim MyConnection As System.Data.OleDb.OleDbConnection
        MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Project-Files\MODELS.MDB")
        MyConnection.Open()
        ' Any "]" in the category name is doubled so that the name stays inside one bracketed
        ' identifier. For example, "A]B" becomes [A]]B].
        Dim selectstring As String = "select * from [" & ComboBox12.Text.Replace("]", "]]") & "]"
        If ComboBox12.Text = "View All" Then
            selectstring = "select * from modelsdb"
        End If
        Dim MyCommand As OleDbCommand = New OleDbCommand(selectstring, MyConnection)
        Dim MyReader As OleDbDataReader = MyCommand.ExecuteReader()
        Dim i As Integer = 1
        While MyReader.Read()

            ' Column 0 gets a running number starting at 1, and column 1 gets the first field of
            ' the record. SaveGridToDatabase later reads column 1 back.
            DataGridViewX15.Rows.Add(i, MyReader(0))
            i = i + 1

        End While
        MyReader.Close()
        MyCommand.Dispose()
        MyConnection.Close()
        MyConnection.Dispose()
    End Sub
    ''' <summary>
    ''' Saving replaces the table's contents: all existing rows are deleted, then one row is
    ''' inserted per grid row. "View All" writes to modelsdb.
    ''' </summary>
    Private Sub SaveGridToDatabase(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem73.Click
        If ComboBox12.Text = "" Then
            TaskDialog.Show("Category selection failed.", eTaskDialogIcon.Warning, "Category not selected", "Choose a category to add the models.", eTaskDialogButton.Ok, eTaskDialogBackgroundColor.Blue)

        Else
            Dim MyConnection As System.Data.OleDb.OleDbConnection = Nothing
            Try


                MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Project-Files\MODELS.MDB")
                MyConnection.Open()
                Dim tableName As String = "[" & ComboBox12.Text.Replace("]", "]]") & "]"
                Dim selectstring As String = "delete * from " & tableName
                If ComboBox12.Text = "View All" Then
                    selectstring = "delete * from modelsdb"
                End If
                Dim MyCommand As OleDbCommand = New OleDbCommand(selectstring, MyConnection)
                MyCommand.ExecuteNonQuery()
                MyCommand.Dispose()
                ' The loop stops at Count - 2, which leaves out the grid's last row, the empty
                ' new-row line. With three data rows, Count is 4 and i runs from 0 to 2.
                For i As Integer = 0 To DataGridViewX15.Rows.Count - 2
                    Dim ding As String = "insert into " & tableName & "( Buildings ) values ( ? )"
                    If ComboBox12.Text = "View All" Then
                        ding = "insert into modelsdb ( Buildings ) values ( ? )"
                    End If
                    Dim MyCommand2 As OleDbCommand = New OleDbCommand(ding, MyConnection)
                    ' Jet matches the ? placeholder by position, so the parameter's name is only a
                    ' label. Only column 1 is saved; the running number in column 0 is not.
                    MyCommand2.Parameters.AddWithValue("@Buildings", CStr(DataGridViewX15.Rows.Item(i).Cells(1).Value))
                    MyCommand2.ExecuteNonQuery()
                    MyCommand2.Dispose()
                Next

                MyConnection.Close()
                MyConnection.Dispose()
                Dim p As New AlertPopup
                p.labelX2.Text = "Done"
                p.BackColor2 = Color.Lime
                Dim rc As Rectangle = Screen.GetWorkingArea(Me)
                p.Location = New Point(rc.Right - p.Width, rc.Bottom - p.Height)
                p.Show()

            Catch ex As Exception
                If MyConnection IsNot Nothing Then MyConnection.Dispose()
                TaskDialog.Show("Failed to update selected category.", eTaskDialogIcon.Warning, "Update Failed", "Reason: " & ex.ToString(), eTaskDialogButton.Ok, eTaskDialogBackgroundColor.Blue)
            End Try
        End If
    End Sub
    Private Sub InsertEmptyRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem74.Click
        Try
            ' A blank row goes in at the first selected row's index, pushing that row down. If no
            ' row is selected, SelectedRows(0) throws and the empty Catch leaves the grid as it
            ' was.
            DataGridViewX15.Rows.Insert(DataGridViewX15.SelectedRows(0).Index)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MoveRowUp2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem75.Click
        Try
            If DataGridViewX15.CurrentRow.Index <> 0 Then
                ' A blank row, styled from row 0, is inserted just below the current row. The row
                ' above is copied into it and then removed. For example, with the current row at
                ' 3, row 2's values go to the new row 4, row 2 is removed, and the current row
                ' ends up at 2.
                DataGridViewX15.Rows.InsertCopy(0, DataGridViewX15.CurrentRow.Index + 1)
                Dim str(1) As String
                For i As Integer = 0 To 1
                    str(i) = DataGridViewX15.Rows(DataGridViewX15.CurrentRow.Index - 1).Cells(i).Value
                Next
                For i As Integer = 0 To 1
                    DataGridViewX15.Rows.Item(DataGridViewX15.CurrentRow.Index + 1).Cells(i).Value = str(i)
                Next

                DataGridViewX15.Rows.RemoveAt(DataGridViewX15.CurrentRow.Index - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MoveRowDown2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem76.Click
        Try
            ' Count - 2 is the last data row, because the final row is the new-row line. That row
            ' is excluded, so it cannot move below the new-row line.
            If DataGridViewX15.CurrentRow.Index < DataGridViewX15.Rows.Count - 2 Then
                ' The copy is inserted two rows below the current row, so that it lands after the
                ' row that follows. For example, with the current row at 2, the copy goes to 4,
                ' row 2 is removed, and the moved values sit at 3.
                DataGridViewX15.Rows.InsertCopy(0, DataGridViewX15.CurrentRow.Index + 2)
                Dim str(1) As String
                For i As Integer = 0 To 1
                    str(i) = DataGridViewX15.Rows(DataGridViewX15.CurrentRow.Index).Cells(i).Value
                Next
                For i As Integer = 0 To 1
                    DataGridViewX15.Rows.Item(DataGridViewX15.CurrentRow.Index + 2).Cells(i).Value = str(i)
                Next

                DataGridViewX15.Rows.RemoveAt(DataGridViewX15.CurrentRow.Index)
                ' Sets the current cell to column 1 of the row one below whichever row is current
                ' after the removal.
                DataGridViewX15.CurrentCell = DataGridViewX15.Rows(DataGridViewX15.CurrentRow.Index + 1).Cells(1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DeleteSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem77.Click
        ' Removes the row of each selected cell; errors during the loop, such as an index that no
        ' longer exists, are skipped.
        On Error Resume Next
        For Each i As DataGridViewCell In DataGridViewX15.SelectedCells
            DataGridViewX15.Rows.RemoveAt(i.RowIndex)
        Next
    End Sub
    Private Sub ClearGrid(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem78.Click
        ' Only the grid is emptied; the table changes only when SaveGridToDatabase runs.
        DataGridViewX15.Rows.Clear()
    End Sub
End Class
