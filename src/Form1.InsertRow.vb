' Adds a row to the data source behind the selected tab, then rewrites the visible sequence
' numbers of that tab's grid. Each of the seven branches pairs one source object (SourceX2,
' SourceX1, DataSource, biaorg, SourceX5, SourceX6, SourceX7) with one grid. Every member of a
' source is reached through CallByName, using a name fetched from ProtectionHost.StringTable, so
' nothing is bound at compile time. A branch gets a DataRow, writes a fresh GUID string into one
' column, and hands the row to a method along with a position one past the position found for the
' grid's current row. The numbering pass runs afterwards whether or not that step succeeded.
Imports System.Data.OleDb
Imports System.Text
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub RenumberGridRows()
        ' A flag from the string table gates the whole routine; when GetBoolean(2040) is False, no
        ' row is added and no grid is renumbered.
        If ProtectionHost.StringTable.GetBoolean(2040) Then
            ' The tab's caption text, not its index, chooses the branch; a caption that matches
            ' none of the seven strings falls through with no effect.
            Dim tabid As String = TabControl1.SelectedTab.Text

            If tabid = ProtectionHost.StringTable.GetString(461264) Then
                ' Any exception while building or inserting the row is shown here, so the
                ' renumbering below still runs. One cause is a grid with no current cell,
                ' where CurrentCell.RowIndex throws.
                Try
                    ' The late-bound get returns Object, and CType casts it, so a value that is
                    ' not a DataRow throws InvalidCastException, which the Catch below reports.
                    Dim da2 As DataRow = CType(CallByName(SourceX2, ProtectionHost.StringTable.GetString(461276), CallType.Get), DataRow)

                    ' The GUID is written before the row is passed on, so the row already carries
                    ' a unique value in column 2 when it reaches the source; each call produces a
                    ' different value.
                    da2(2) = System.Guid.NewGuid.ToString
                    ' The position is built from the inside out. The current grid row's column 2
                    ' value goes to one late-bound get on SourceX2, and that result is the
                    ' argument to a property of another member. CInt of that result plus 1 is the
                    ' position. For example, a lookup result of 4 hands the row over with 5. A
                    ' non-numeric result makes CInt throw.
                    CallByName(CallByName(SourceX2, ProtectionHost.StringTable.GetString(461292), CallType.Get), ProtectionHost.StringTable.GetString(461304), CallType.Method, _
                        da2, _
                        CInt(CallByName(CallByName(SourceX2, ProtectionHost.StringTable.GetString(461324), CallType.Get), ProtectionHost.StringTable.GetString(461336), CallType.Get, _
                            CallByName(SourceX2, ProtectionHost.StringTable.GetString(461354), CallType.Get, DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value)) + 1))
                Catch ex As Exception
                    ' Only the message text is shown, and execution then continues into the
                    ' renumbering loop.
                    MessageBox.Show(ex.Message)

                End Try
                ' Rows.Count is read after the insertion attempt, so the count includes any row
                ' just added.
                Dim xiaobhh As Integer = DataGridViewX2.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    ' Numbers are 1-based and go into column 3 here, while the other six grids use
                    ' column 0. With three rows the cells become 1, 2 and 3; with no rows the loop
                    ' body never runs.
                    DataGridViewX2.Rows(i).Cells(3).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461376) Then
                ' Each branch has its own Try, so a failure while adding the row never prevents
                ' that tab's renumbering.
                Try
                    ' Same sequence as the first branch, against SourceX1 and DataGridViewX1, with
                    ' column 6 used both for the new GUID and for the current row's lookup value.
                    Dim da2 As DataRow = CType(CallByName(SourceX1, ProtectionHost.StringTable.GetString(461388), CallType.Get), DataRow)

                    da2(6) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(SourceX1, ProtectionHost.StringTable.GetString(461404), CallType.Get), ProtectionHost.StringTable.GetString(461416), CallType.Method, _
                        da2, _
                        CInt(CallByName(CallByName(SourceX1, ProtectionHost.StringTable.GetString(461436), CallType.Get), ProtectionHost.StringTable.GetString(461448), CallType.Get, _
                            CallByName(SourceX1, ProtectionHost.StringTable.GetString(461466), CallType.Get, DataGridViewX1.Rows(DataGridViewX1.CurrentCell.RowIndex).Cells(6).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

                Dim xiaobhh As Integer = DataGridViewX1.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX1.Rows(i).Cells(0).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461488) Then
                Try
                    ' DataSource and DataGridViewX3 use column 23 both for the GUID and for the
                    ' current row's lookup value.
                    Dim da2 As DataRow = CType(CallByName(DataSource, ProtectionHost.StringTable.GetString(461500), CallType.Get), DataRow)

                    da2(23) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(DataSource, ProtectionHost.StringTable.GetString(461516), CallType.Get), ProtectionHost.StringTable.GetString(461528), CallType.Method, _
                        da2, _
                        CInt(CallByName(CallByName(DataSource, ProtectionHost.StringTable.GetString(461548), CallType.Get), ProtectionHost.StringTable.GetString(461560), CallType.Get, _
                            CallByName(DataSource, ProtectionHost.StringTable.GetString(461578), CallType.Get, DataGridViewX3.Rows(DataGridViewX3.CurrentCell.RowIndex).Cells(23).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                Dim xiaobhh As Integer = DataGridViewX3.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX3.Rows(i).Cells(0).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461600) Then
                Try
                    ' For biaorg the GUID goes into column 7 of the new row, while the lookup
                    ' below reads column 8 of DataGridViewX4's current row.
                    Dim da11 As DataRow = CType(CallByName(biaorg, ProtectionHost.StringTable.GetString(461610), CallType.Get), DataRow)

                    da11(7) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(biaorg, ProtectionHost.StringTable.GetString(461626), CallType.Get), ProtectionHost.StringTable.GetString(461638), CallType.Method, _
                        da11, _
                        CInt(CallByName(CallByName(biaorg, ProtectionHost.StringTable.GetString(461658), CallType.Get), ProtectionHost.StringTable.GetString(461670), CallType.Get, _
                            CallByName(biaorg, ProtectionHost.StringTable.GetString(461688), CallType.Get, DataGridViewX4.Rows(DataGridViewX4.CurrentCell.RowIndex).Cells(8).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

                Dim xiaobhh As Integer = DataGridViewX4.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX4.Rows(i).Cells(0).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461710) Then
                Try
                    ' SourceX5 uses column 14 both for the GUID and for the lookup on
                    ' DataGridViewX5; the SourceX6 branch repeats this with its own grid.
                    Dim da13 As DataRow = CType(CallByName(SourceX5, ProtectionHost.StringTable.GetString(461720), CallType.Get), DataRow)

                    da13(14) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(SourceX5, ProtectionHost.StringTable.GetString(461736), CallType.Get), ProtectionHost.StringTable.GetString(461748), CallType.Method, _
                        da13, _
                        CInt(CallByName(CallByName(SourceX5, ProtectionHost.StringTable.GetString(461768), CallType.Get), ProtectionHost.StringTable.GetString(461780), CallType.Get, _
                            CallByName(SourceX5, ProtectionHost.StringTable.GetString(461798), CallType.Get, DataGridViewX5.Rows(DataGridViewX5.CurrentCell.RowIndex).Cells(14).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

                Dim xiaobhh As Integer = DataGridViewX5.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX5.Rows(i).Cells(0).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461820) Then
                Try
                    Dim da13 As DataRow = CType(CallByName(SourceX6, ProtectionHost.StringTable.GetString(461830), CallType.Get), DataRow)

                    da13(14) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(SourceX6, ProtectionHost.StringTable.GetString(461846), CallType.Get), ProtectionHost.StringTable.GetString(461858), CallType.Method, _
                        da13, _
                        CInt(CallByName(CallByName(SourceX6, ProtectionHost.StringTable.GetString(461878), CallType.Get), ProtectionHost.StringTable.GetString(461890), CallType.Get, _
                            CallByName(SourceX6, ProtectionHost.StringTable.GetString(461908), CallType.Get, DataGridViewX6.Rows(DataGridViewX6.CurrentCell.RowIndex).Cells(14).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

                Dim xiaobhh As Integer = DataGridViewX6.Rows.Count

                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX6.Rows(i).Cells(0).Value = i + 1
                Next

            ElseIf tabid = ProtectionHost.StringTable.GetString(461930) Then
                Try
                    ' SourceX7 and DataGridViewX7 use column 7 both for the GUID and for the
                    ' lookup value.
                    Dim da15 As DataRow = CType(CallByName(SourceX7, ProtectionHost.StringTable.GetString(461940), CallType.Get), DataRow)

                    da15(7) = System.Guid.NewGuid.ToString
                    CallByName(CallByName(SourceX7, ProtectionHost.StringTable.GetString(461956), CallType.Get), ProtectionHost.StringTable.GetString(461968), CallType.Method, _
                        da15, _
                        CInt(CallByName(CallByName(SourceX7, ProtectionHost.StringTable.GetString(461988), CallType.Get), ProtectionHost.StringTable.GetString(462000), CallType.Get, _
                            CallByName(SourceX7, ProtectionHost.StringTable.GetString(462018), CallType.Get, DataGridViewX7.Rows(DataGridViewX7.CurrentCell.RowIndex).Cells(7).Value)) + 1))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

                Dim xiaobhh As Integer = DataGridViewX7.Rows.Count

                ' Any value already in column 0 is overwritten on every call, so the numbers
                ' always match the grid's current row order.
                For i As Integer = 0 To xiaobhh - 1
                    DataGridViewX7.Rows(i).Cells(0).Value = i + 1
                Next
            End If
        End If
    End Sub
End Class
