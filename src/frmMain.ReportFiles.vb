' Drives the report-file workflow of the main ribbon form: ribbon buttons check the form state,
' save or reset the current report, and open save dialogs whose FileOk handlers create a report
' file by copying a template database and then load its header fields and picture. LabelItem6
' holds the path of the open report file, and an empty value means no report is open. LabelItem7
' holds a status text that is compared against fixed strings to decide whether saving or prompting
' is allowed. A recent-files list is kept in six ribbon buttons whose text is two leading spaces
' plus a path. Other handlers toggle detail rows, refresh row styles and validate rows by calling
' form methods such as ValidateRows, bianjijiliang and RefreshRowStyles.
Imports System.IO
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Tracks whether the comma-marked rows of DataGridViewX6 are currently shown; ToggleDetailRows
    ''' flips it on each run.
    ''' </summary>
    Public mingxi As Boolean

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GclysTableAdapter As ribbonpad.aisbdDataSetTableAdapters.gclysTableAdapter
    ''' <summary>
    ''' ButtonItem152, 153, 154, 155, 19 and 50 form the recent-files list in that order, newest
    ''' first; each Text starts with two spaces, which Mid(..., 3) strips to recover the path.
    ''' </summary>
    Friend WithEvents ButtonItem152 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem153 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem154 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem155 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem50 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Handles ButtonItem4: it refuses with a task dialog when DataGridViewX2 is too full, then
    ''' requires an open report and a status other than one fixed value before calling SaveRecords,
    ''' reporting the outcome in a corner popup.
    ''' </summary>
    Private Sub ShowRowCountWarning(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        ' Count > 19 means a grid with 20 or more rows blocks the save, while 19 rows still
        ' proceed.
        If DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("rZjO47cIYg7Iffz62eu8HDKvRc4q0RyjJUl2yFXZAHswJ/jopuNRjDduC9K+38rYxF13JX2AIHoIpQO/",
                            CType(7, eTaskDialogIcon), "qhgtjavgHCo5BNs0aadsZNPZYD3JqkepV6tV/qrDVpmwQsFW1uEm+nAV2RxPBXxM",
                            "y9HLcfbxuPWZdpcfnP/rNuqDQ8J/Bu/nmKj0P9SFb45ikIP4XhwcQhshvrUu935qsrC4JMb+yNSxrtyq",
                            CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            Exit Sub
        End If
        ' An empty LabelItem6 means no report file is open, so there is nothing to save.
        If LabelItem6.Text = "" Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "b2cGoklt3Y8XtSZ2yVgmDg=="
            popup.BackColor2 = Color.PaleVioletRed
            Dim fBounds As Rectangle
            fBounds = Screen.GetWorkingArea(Me)
            ' The popup's bottom-right corner is placed on the working area's bottom-right; for
            ' example, a working area ending at 1920 by 1040 and a 300x100 popup give location
            ' (1620, 940).
            popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
            popup.Show()
            Exit Sub
        ElseIf LabelItem7.Text = "rbuNNmfAvK2hfOlLubshgeRStYrVxIspmlkHVFrqQHQ=" Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "8veETjF3KS9/zFIOJquUrg=="
            popup.BackColor2 = Color.PaleVioletRed
            Dim fBounds As Rectangle
            fBounds = Screen.GetWorkingArea(Me)
            popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
            popup.Show()
            Exit Sub
        Else
            Try
                SaveRecords()
                ' DataSourceReady is cleared only after a successful save; an exception from
                ' SaveRecords skips this line and shows the red popup instead.
                DataSourceReady = False
                Dim popup As New AlertPopup
                popup.labelX2.Text = "T0fg6Z5ayvIy85ANpwihZbat7Lr2L+RogkZ/NpW3XzU="
                popup.BackColor2 = Color.Lime
                Dim fBounds As Rectangle
                fBounds = Screen.GetWorkingArea(Me)
                popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
                popup.Show()
            Catch ex As Exception
                Dim popup As New AlertPopup
                popup.labelX2.Text = "t7fL0blKwCEpBP1mR9DrEEKjM9ZZFIh4RIJIVfwYIuVA3t0ekmAj9xu7KTe+cyp64Tj/W/rP9Iml9+/9Yzid6ruT6hxhRL/zXt7J/DgIR0I="
                popup.BackColor2 = Color.PaleVioletRed
                Dim fBounds As Rectangle
                fBounds = Screen.GetWorkingArea(Me)
                popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
                popup.Show()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With no open report it only shows a red popup; otherwise ConfirmAndReset runs.
    ''' </summary>
    Private Sub ShowNoReportWarning(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        If LabelItem6.Text = "" Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "rQnhfAD3FhIba2au9/+lyS07nDV66evwAd0bEkkJd5+PE5XP6B2AEf1il5z8Dh5S"
            popup.BackColor2 = Color.PaleVioletRed
            Dim fBounds As Rectangle
            fBounds = Screen.GetWorkingArea(Me)
            popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
            popup.Show()
        Else
            Call ConfirmAndReset()
        End If

    End Sub

    ''' <summary>
    ''' If a report is open and LabelItem7 matches a stored status, the task dialog asks about the
    ''' report named in TextBox20. Result 4 cancels the whole action, 2 saves and resets first, 3
    ''' only runs chushihua, and any other result falls through. The save dialog is then shown, and
    ''' OnReportFileOk does the work once a file is confirmed.
    ''' </summary>
    Private Sub ChooseReportFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' Appending "" turns a Nothing text into an empty string, so the open-report check works
        ' for both.
        If LabelItem7.Text = ProtectionHost.StringTable.GetString(656358) And Not (LabelItem6.Text & "" = "") Then
            Dim result As eTaskDialogResult
            result = TaskDialog.Show(ProtectionHost.StringTable.GetString(656368), CType(7, eTaskDialogIcon),
                                     ProtectionHost.StringTable.GetString(656384),
                                     ProtectionHost.StringTable.GetString(656394) & TextBox20.Text & ProtectionHost.StringTable.GetString(656418),
                                     CType(14, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            If result = CType(4, eTaskDialogResult) Then
                Exit Sub
            End If
            If result = CType(2, eTaskDialogResult) Then
                SaveRecords()
                ConfirmAndReset()
            ElseIf result = CType(3, eTaskDialogResult) Then
                chushihua()
            End If
        End If
        SaveFileDialog1.Title = ProtectionHost.StringTable.GetString(656480)
        SaveFileDialog1.InitialDirectory = Application.StartupPath + ProtectionHost.StringTable.GetString(656492)
        SaveFileDialog1.DefaultExt = ProtectionHost.StringTable.GetString(656502)
        SaveFileDialog1.Filter = ProtectionHost.StringTable.GetString(656514)
        ' Clearing FileName stops the previous report's name from being offered again.
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs when a name is confirmed in SaveFileDialog1. It resets the form, records the path and
    ''' reloads gclys into DataGridViewX2. It then rotates the recent-files list, overwrites the
    ''' chosen file with the AccessDatabase.mdb template, and reads header fields and an image from
    ''' the template through OleDb.
    ''' </summary>
    Private Sub OnReportFileOk(ByVal sender As System.Object, _
       ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        chushihua()
        TextBox20.Text = System.IO.Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName)
        ' Overwrites book_judge.mdb in the sources folder with book_judge1.mdb, so a fresh working
        ' copy exists for the new report.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\sources\book_judge1.mdb", Application.StartupPath & "\sources\book_judge" & ".mdb", True)
        LabelItem6.Text = SaveFileDialog1.FileName
        ToolStripStatusLabel1.Text = "vKNzdab9iLRmJweWbzBjbzxhm3KJ8cv99E1VfrBB1057WgwaUIJ+5fs6ynd19ZY6ra5d1fh3B840+yjXXGfmQG80azz7qB3Rs7q5Rx6MPv9M+USGt+kgeZ5VlAbs9yXu" & SaveFileDialog1.FileName
        ReportViewer1.Clear()

        DataGridViewX3.Rows.Clear()

        Dim Table3 As DataTable = AisbdDataSet.gclys
        GclysTableAdapter.Fill(Table3)
        ' biao receives a DataTable copy, so the grid binding does not depend on AisbdDataSet,
        ' which is disposed two lines later.
        biao = Table3.Copy
        DataGridViewX2.DataSource = biao
        AisbdDataSet.Dispose()
        EmbedChildForms()
        LabelItem7.Text = "1rebfQ9B8gZVhjYfRf2QYA=="
        RichTextBox5.Text = ""
        RichTextBox6.Text = ""
        ' The list is rotated only when the new path is in none of the six slots; choosing a path
        ' already listed leaves the order unchanged.
        If SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem19.Text, 3) And _
            SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem155.Text, 3) And _
        SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem154.Text, 3) And _
         SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem153.Text, 3) And _
           SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem152.Text, 3) And _
       SaveFileDialog1.FileName <> Microsoft.VisualBasic.Mid(ButtonItem50.Text, 3) Then
            ' Each slot takes its newer neighbour's path, and the oldest entry in ButtonItem50 is
            ' dropped; for example, slots A,B,C,D,E,F (152 to 50) become New,A,B,C,D,E, after
            ' which mru_xieru is called.
            ButtonItem50.Text = "  " & Microsoft.VisualBasic.Mid(ButtonItem19.Text, 3)
            ButtonItem19.Text = "  " & Microsoft.VisualBasic.Mid(ButtonItem155.Text, 3)

            ButtonItem155.Text = "  " & Microsoft.VisualBasic.Mid(ButtonItem154.Text, 3)

            ButtonItem154.Text = "  " & Microsoft.VisualBasic.Mid(ButtonItem153.Text, 3)

            ButtonItem153.Text = "  " & Microsoft.VisualBasic.Mid(ButtonItem152.Text, 3)

            ButtonItem152.Text = "  " & SaveFileDialog1.FileName
            Call mru_xieru()
        End If
        ' The chosen file starts as a copy of the template, but the header values below are read
        ' from the template path itself, not from the copy.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\sources\AccessDatabase.mdb", LabelItem6.Text, True)

        TabControl1.SelectedTab = TabItem7
        Try
            ' The connection string is a stored prefix with the template path appended.
            Dim lj6 As New OleDbConnection("MxPjECqbHqVvlD/zTZqrG0U0Y42gOTvKgwZ0YWYNw22GGBOKQg2g4Vy6DdVwTpFQ" & Application.StartupPath() & "\sources\AccessDatabase.mdb")
            lj6.Open()


            Dim cmdstr6 As String
            cmdstr6 = "lRl2OqEu3SBtWlzKNONyOs/aSal2J2d/SdihJnHXOWxDTAv8intqoXdoDUs6yNm3utHkdBINSSJW4dU/BXb4WMUwDIomF4gqVUZYOp+n4K0adldC1PM/abETz4cq9qYTS3cJT6Ajk9A0wHuolhBh9nTfXNHsy1BtYKSReKTWxY0="

            Dim p As New OleDbCommand(cmdstr6, lj6)
            Dim errer As OleDbDataReader
            errer = p.ExecuteReader

            ' Columns 2 to 11 fill the text boxes, and DBNull & "" becomes an empty string. With
            ' several rows the last one wins, and with no rows the boxes keep their earlier text.
            While errer.Read()

                TextBox2.Text = errer(2) & ""
                TextBox3.Text = errer(3) & ""
                TextBox13.Text = errer(4) & ""
                TextBox14.Text = errer(5) & ""
                TextBox4.Text = errer(6) & ""
                TextBox5.Text = errer(7) & ""
                TextBox6.Text = errer(8) & ""

                TextBox7.Text = errer(9) & ""
                TextBox12.Text = errer(10) & ""
                TextBox15.Text = errer(11) & ""

            End While
            errer.Close()
            p.Dispose()
            Try
                Dim sqlstr As String
                sqlstr = "mseebtMHsa1O0q9YvnCKZVl4QjyWIRPqe0UK/9oevoK6fB1m3GUDW9lQJl3icXOn"
                Dim cmd As New OleDbCommand(sqlstr, lj6)
                Dim reader As OleDbDataReader
                reader = cmd.ExecuteReader

                ' Column 0 of each row is read as a byte array and decoded into an image, so again
                ' the last row wins. A failure in this block is shown in a task dialog with the
                ' exception text, and the connection is still closed afterwards.
                While reader.Read()
                    Dim buffer1 As Byte() = CType(reader(0), Byte())
                    Dim ms As New MemoryStream(buffer1)
                    PictureBox3.Image = System.Drawing.Bitmap.FromStream(ms)

                End While

                reader.Close()
                cmd.Dispose()
            Catch ex As Exception
                TaskDialog.Show("cT5Uc3gMjGLhJudh58fh/WrcVFJOAQ3pdpSj7iQNafo4loSDLTZ5wOLzdOwWgGpv91W8eNb4hfQzdEQUy1cqbA==", CType(18, eTaskDialogIcon), "tlU60CV4SHyvxmEV6TYyy9/zxfcwng5DwYsd1L1Gk3c=", ProtectionHost.StringTable.GetString(657036) & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            End Try


            lj6.Close()
            lj6.Dispose()
        Catch ex As Exception
            ' Failures while opening the connection or reading the header fields show only the
            ' exception message.
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Requires an open report, then shows SaveFileDialog2 starting in the sources folder;
    ''' OnExportFileOk does the copying.
    ''' </summary>
    Private Sub ChooseExportFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        If LabelItem6.Text = "" Then
            Dim popup As New AlertPopup
            popup.labelX2.Text = "6kUk91/TW35L7AD+Ha2Bgm+Q5UKZfFJjjAp4xF+teu8="
            popup.BackColor2 = Color.PaleVioletRed
            Dim fBounds As Rectangle
            fBounds = Screen.GetWorkingArea(Me)
            popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
            popup.Show()
        Else
            SaveFileDialog2.Title = "Wf7DG0faLCs74IkukqRQ8qFlBN0R+oo0dO4ookDadW8="
            SaveFileDialog2.InitialDirectory = Application.StartupPath + "\sources"
            SaveFileDialog2.DefaultExt = "JHo4UBv0rBM="
            SaveFileDialog2.Filter = "8xN7ugJ0d87DL9m/Xw9X5943gVH0tITYHDiPsaOuhnzGJHy+tlKdOMie2Sey9ade"
            SaveFileDialog2.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Copies the .accdb template from sources to the chosen path, makes that path the open report,
    ''' derives the report name from it, and saves the records into it.
    ''' </summary>
    Private Sub OnExportFileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        If LabelItem6.Text = "" Then Exit Sub

        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\sources\ÊÀ´ó.accdb", SaveFileDialog2.FileName, True)
        LabelItem6.Text = SaveFileDialog2.FileName
        Dim num1, num2 As Integer
        Dim test As String = SaveFileDialog2.FileName
        num1 = test.LastIndexOf("\")
        num2 = test.LastIndexOf(".")
        ' Takes the text between the last backslash and the last dot; for example, with
        ' "C:\r\book.accdb", num1 = 4 and num2 = 9, so Mid(..., 6, 4) gives "book".
        TextBox20.Text = Mid(SaveFileDialog2.FileName, num1 + 2, num2 - num1 - 1)
        SaveRecords()
        DataSourceReady = False
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid; otherwise it calls ValidateRows.
    ''' </summary>
    Private Sub RefreshGridIfRows(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        If DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        Else
            Call ValidateRows()
        End If

    End Sub

    ''' <summary>
    ''' On the tabs matched by the first, second and fourth cases it calls bianjijiliang and stops.
    ''' The third case is empty, so that tab, like any unlisted tab, reaches the toggle. The toggle
    ''' shows or hides rows of DataGridViewX6 as mingxi flips, calls UpdateProgress for each row and
    ''' resets the progress bar at the end.
    ''' </summary>
    Private Sub ToggleDetailRows(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem33.Click
        Select Case TabControl1.SelectedTab.Text
            Case "TbNp/WHzluQXx4pa8tlAOw=="
                bianjijiliang()
                Exit Sub
            Case "icRAotRR2nqS6gTgjDH2AA=="
                bianjijiliang()
                Exit Sub
            ' Visual Basic Case blocks never fall through, so this empty case just leaves the
            ' Select and continues to the toggle.
            Case "icAzHuVU0NCWaOOnasc7kQ=="
            Case "M/qEGoOMGk2xcfcPR9CnmQ=="
                bianjijiliang()
                Exit Sub
        End Select

        ' From here any runtime error skips the failing statement and execution continues with the
        ' next one.
        On Error Resume Next
        If mingxi = False Then
            Dim h As DataGridViewRow
            For Each h In Me.DataGridViewX6.Rows
                ' Split returns more than one piece only when the text has a comma; for example,
                ' "a,b" gives 2 pieces while "a" gives 1, which leaves the row alone.
                If Split(h.Cells(0).Value, ",").Length > 1 Then
                    h.Visible = True
                End If
                Call UpdateProgress()
            Next
            mingxi = True

        Else
            mingxi = False
            Dim h As DataGridViewRow
            For Each h In Me.DataGridViewX6.Rows
                ' Only rows whose first cell contains "," are hidden.
                If Split(h.Cells(0).Value, ",").Length > 1 Then
                    h.Visible = False
                End If
                Call UpdateProgress()
            Next
        End If

        Me.ToolStripProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' On a non-empty grid it calls RefreshRowStyles and shows a green popup, or a red one if that
    ''' call throws.
    ''' </summary>
    Private Sub ShowReadyPopup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem32.Click
        If DataGridViewX2.Rows.Count = 0 Then
            Exit Sub
        Else
            Try
                RefreshRowStyles()
                Dim popup As New AlertPopup
                popup.labelX2.Text = ProtectionHost.StringTable.GetString(657286)
                popup.BackColor2 = Color.Lime
                Dim fBounds As Rectangle
                fBounds = Screen.GetWorkingArea(Me)
                popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
                popup.Show()
            Catch ex As Exception
                Dim popup As New AlertPopup
                popup.labelX2.Text = ProtectionHost.StringTable.GetString(657306)
                popup.BackColor2 = Color.PaleVioletRed
                Dim fBounds As Rectangle
                fBounds = Screen.GetWorkingArea(Me)
                popup.Location = New Point(fBounds.Right - popup.Width, fBounds.Bottom - popup.Height)
                popup.Show()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' When shuaxinshifou is True, hangyanse does all the colouring and nothing else runs.
    ''' Otherwise each row of DataGridViewX2 may get a back colour from Val of cell 11 when that
    ''' cell equals a fixed string. Its fore colour depends on the first four characters of cell 1:
    ''' dark gray when they equal a fixed prefix, black otherwise.
    ''' </summary>
    Private Sub ApplyRowStyles()
        If shuaxinshifou = True Then
            Call hangyanse()
            Exit Sub
        End If
        For Each row As DataGridViewRow In DataGridViewX2.Rows
            ' Appending "" makes an empty cell compare as an empty string instead of Nothing.
            If row.Cells(11).Value & "" = "4a/ZO/WTU5ZNg7r2YkJAdA==" Then
                row.DefaultCellStyle.BackColor = Color.FromArgb(Val(row.Cells(11).Value))
            End If
            If (Mid(row.Cells(1).Value & "", 1, 4) & "") <> "HZEwUtAXdcIegT/6MgniNA==" Then
                row.DefaultCellStyle.ForeColor = Color.Black
            Else
                row.DefaultCellStyle.ForeColor = Color.DarkGray

            End If
        Next

    End Sub

End Class
