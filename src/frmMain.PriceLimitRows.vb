' Fills DataGridViewX17 from syp.mdb when the setting 系统设置/购价限制/添加时检测/购价限制 is true. Each
' CustomList record becomes a tinted parent row, followed by its matching EntryList records as
' child rows. Children are hidden right after loading. Numbering passes then give each parent
' whose column 20 reads "False" a whole number, and each child after it a decimal such as 3.2.
' Column 0 is finally converted to Double and the grid is sorted on it, so the on-screen order
' follows that numbering.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Partial Public Class frmMain
    Inherits Office2007RibbonForm

    Private Sub LoadRowsFromDatabase()

        ' bj and number are shared by all the numbering passes below. number restarts at 0 after
        ' each parent; bj changes only where it is reset explicitly.
        Dim bj As Double
        Dim number As Double
        ' With the setting off (default False), the grid is left as it is.
        If S("系统设置/购价限制/添加时检测/购价限制", False) Then
            DataGridViewX17.Rows.Clear()

            ' The Jet 4.0 database file is read from the application's startup folder.
            Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\syp.mdb")

            connection.Open()
            Try
            Dim i As Integer = 1
            Dim le As Integer = 0
            Dim queryString As String = "select * from CustomList"
            Dim command As New OleDb.OleDbCommand(queryString, connection)
            Dim reader As OleDb.OleDbDataReader

            reader = command.ExecuteReader
            While reader.Read
                ' Column 11 is reader(12) rounded to weishu decimals, and column 13 is that
                ' rounded value times reader(6), rounded half away from zero. For example, 1.234
                ' with weishu 2 gives 1.23, and times 5 gives 6.15. Column 20 holds reader(11),
                ' which the numbering passes test, and column 21 gets a fresh GUID.
                DataGridViewX17.Rows.Add(i, False, False, reader(0), reader(1), reader(2), reader(3), reader(4), reader(5), "", "", Math.Round(CDbl(reader(12) & ""), weishu), reader(6), Math.Round(Math.Round(CDbl(reader(12) & ""), weishu) * (reader(6) & ""), weishu, MidpointRounding.AwayFromZero), reader(7), reader(8), reader(9), reader(10), "", "", reader(11), System.Guid.NewGuid.ToString)
                DataGridViewX17.Rows(DataGridViewX17.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb(&HFFD2EAF1)
                le = le + 1
                ' Children are EntryList records whose 零件材料号 equals the parent's column 0 and
                ' whose 铜材版本号 is non-empty, ordered by 操作人. The OleDb "?" placeholder is bound by
                ' position.
                Dim aa As String = "select * from EntryList where 零件材料号=? and 铜材版本号>'' order by 操作人"
                Dim command1 As New OleDb.OleDbCommand(aa, connection)
                command1.Parameters.AddWithValue("?", reader(0) & "")
                Dim reader1 As OleDb.OleDbDataReader
                Dim j As Integer
                reader1 = command1.ExecuteReader
                j = 1
                While reader1.Read
                    ' Child rows are labelled with the string "i.j" and leave the parent columns
                    ' blank. Column 20 stays empty, which is how the later passes tell them from
                    ' parents. Column 13 is reader1(2) times reader1(5).
                    DataGridViewX17.Rows.Add((i & ".") & (j), False, False, "", "", "", "", "", "", reader1(0), reader1(1), reader1(2), "", Math.Round((reader1(2) & "") * (reader1(5) & ""), weishu), "", "", "", "", reader1(3), reader1(4), "", System.Guid.NewGuid.ToString)
                    j = j + 1
                End While
                reader1.Close()
                command1.Dispose()
                i = i + 1
            End While
            reader.Close()
            command.Dispose()


            ' Only the children just added have a dot in their label, so this hides them and
            ' leaves the parent rows visible.
            For Each row As DataGridViewRow In DataGridViewX17.Rows
                If Split(row.Cells(0).Value & "", ".").Length > 1 Then
                    row.Visible = False
                End If
            Next

            Dim h1 As Integer = DataGridViewX17.Rows.Count - 1

            ' A parent is a row whose column 20 reads "False". It gets the next bj, and the run of
            ' rows after it with an empty column 20 gets bj.1, bj.2, and so on, stopping at the
            ' next non-empty column 20. For example, bj 2 with three children gives 2, 2.1, 2.2,
            ' 2.3.
            For i = 0 To h1
                If DataGridViewX17.Rows(i).Cells(20).Value = "False" Then
                    bj = bj + 1
                    DataGridViewX17.Rows(i).Cells(0).Value = bj
                    For j As Integer = i + 1 To DataGridViewX17.Rows.Count - 1
                        If (DataGridViewX17.Rows(j).Cells(20).Value & "") = "" Then
                            number = number + 1
                            DataGridViewX17.Rows(j).Cells(0).Value = CDbl((bj) & "." & (number))
                        Else
                            Exit For
                        End If

                    Next
                    number = 0
                End If
            Next


            For i = 0 To h1
                If DataGridViewX17.Rows(i).Cells(20).Value = "False" Then
                    bj = bj + 1
                    DataGridViewX17.Rows(i).Cells(0).Value = bj
                    For j As Integer = i + 1 To DataGridViewX17.Rows.Count - 1
                        If (DataGridViewX17.Rows(j).Cells(20).Value & "") = "" Then
                            number = number + 1
                            DataGridViewX17.Rows(j).Cells(0).Value = CDbl((bj) & "." & (number))
                        Else
                            Exit For
                        End If

                    Next
                    number = 0
                End If
            Next

            For i = 0 To h1
                If DataGridViewX17.Rows(i).Cells(20).Value = "False" Then
                    bj = bj + 1
                    DataGridViewX17.Rows(i).Cells(0).Value = bj
                    For j As Integer = i + 1 To DataGridViewX17.Rows.Count - 1
                        If (DataGridViewX17.Rows(j).Cells(20).Value & "") = "" Then
                            number = number + 1
                            DataGridViewX17.Rows(j).Cells(0).Value = CDbl((bj) & "." & (number))
                        Else
                            Exit For
                        End If

                    Next
                    number = 0
                End If
            Next

            ' bj restarts at zero, so this pass numbers parents from 1 and overwrites what the
            ' passes above wrote to the same rows.
            bj = 0
            For i = 0 To h1
                If DataGridViewX17.Rows(i).Cells(20).Value = "False" Then
                    bj = bj + 1
                    DataGridViewX17.Rows(i).Cells(0).Value = bj
                    For j As Integer = i + 1 To DataGridViewX17.Rows.Count - 1
                        If (DataGridViewX17.Rows(j).Cells(20).Value & "") = "" Then
                            number = number + 1
                            DataGridViewX17.Rows(j).Cells(0).Value = CDbl((bj) & "." & (number))
                        Else
                            Exit For
                        End If

                    Next
                    number = 0
                End If
            Next

            Finally
                ' Closing in Finally releases the connection even if a read or a conversion
                ' throws. Open sits before the Try, so a failed open skips this.
                connection.Close()
                connection.Dispose()
            End Try

            For Each row As DataGridViewRow In DataGridViewX17.Rows
                ' Labels written during loading are still strings such as "1.2". Converting every
                ' label to Double makes the sort numeric rather than textual.
                row.Cells(0).Value = CDbl(row.Cells(0).Value)
            Next
            ' The ascending sort places each child right after its parent, as in 1, 1.1, 1.2, 2.
            DataGridViewX17.Sort(DataGridViewX17.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If

    End Sub

End Class
