' Resets and prepares the main form's project workspace, whose DataGridViewX2 grid is bound to
' data reached through AisbdDataSet.gclys. RunCodeQueries adds user-named columns to the gclys
' table, ConfigureItemsGrid lays out the grid, and ConfirmAndReset asks about unsaved work before
' chushihua clears every grid, tree, text box and shared array and rebinds the grid. LabelItem6
' and LabelItem7 act as shared status: chushihua leaves them in the closed state, which makes a
' later ConfirmAndReset return at once. Key presses in DataGridViewX16 can play sounds, and
' UpdateProgress moves a progress bar in steps sized by DataGridViewX2's row count.
Imports DevComponents.DotNetBar
Imports System.Text
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Both counters are set back to 0 by chushihua.
    ''' </summary>
    Public wenjianshu, wenjianming As Integer
    Public Tables() As DataTable
    ''' <summary>
    ''' Read by PlayKeySound; when it equals the Boolean parsed from a string-table entry, key
    ''' presses make no sound.
    ''' </summary>
    Public yuyinshifou As Boolean
    Public ItemFormulas() As String
    Public ItemDescriptions() As String
    ''' <summary>
    ''' Carries the part of a progress step that UpdateProgress has not yet shown, so that large
    ''' grids still fill the bar over many calls.
    ''' </summary>
    Public ProgressFraction As Single
    ''' <summary>
    ''' chushihua resets this to 17 rows by 1 column, with indexes 0 to 16 in the first dimension.
    ''' </summary>
    Public CopyArray(,) As String
    Public fuzhi_shuzu_dangyuange(,) As String
    ''' <summary>
    ''' Set to False by chushihua whenever the workspace is reset.
    ''' </summary>
    Public IsReady As Boolean
    ''' <summary>
    ''' Cleared by chushihua before the grid is rebound to the gclys data.
    ''' </summary>
    Public DataSourceReady As Boolean

    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx15 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SuperTabItem57 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem56 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox8 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TreeView3 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridViewX16 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX17 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents AisbdDataSet As Global.ribbonpad.aisbdDataSet
    Public WithEvents ButtonItem132 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem133 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DataGridViewX5 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX20 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView

#Region "7.21"

    ''' <summary>
    ''' Adds up to five columns to table gclys, one for each of ComboBox3, 4, 13, 14 and 15.
    ''' Backticks are removed from each name so it stays inside the back-quoted identifier, and the
    ''' rest of each column definition comes from the string table. If Open fails, the exception
    ''' leaves the method before any statement runs.
    ''' </summary>
    Private Sub RunCodeQueries()
        Dim OleDbConnection As New OleDb.OleDbConnection(ProtectionHost.StringTable.GetString(612362) & Application.StartupPath & ProtectionHost.StringTable.GetString(612464))
        OleDbConnection.Open()
        ' Each ALTER runs in its own Try with an empty Catch, so a failing column (for example,
        ' one that already exists or has an empty name) is skipped silently and the remaining
        ' columns are still attempted.
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql = "ALTER TABLE gclys ADD COLUMN" & " `" & ComboBox3.Text.Replace("`", "") & ProtectionHost.StringTable.GetString(612628)
            cmd = New OleDb.OleDbCommand(sql, OleDbConnection)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception

        End Try
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql = "ALTER TABLE gclys ADD COLUMN" & " `" & ComboBox4.Text.Replace("`", "") & ProtectionHost.StringTable.GetString(612704)
            cmd = New OleDb.OleDbCommand(sql, OleDbConnection)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception

        End Try
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql = "ALTER TABLE gclys ADD COLUMN" & " `" & ComboBox13.Text.Replace("`", "") & ProtectionHost.StringTable.GetString(612778)
            cmd = New OleDb.OleDbCommand(sql, OleDbConnection)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception

        End Try
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql = "ALTER TABLE gclys ADD COLUMN" & " `" & ComboBox14.Text.Replace("`", "") & ProtectionHost.StringTable.GetString(612854)
            cmd = New OleDb.OleDbCommand(sql, OleDbConnection)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception

        End Try
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql = "ALTER TABLE gclys ADD COLUMN" & " `" & ComboBox15.Text.Replace("`", "") & ProtectionHost.StringTable.GetString(612930)
            cmd = New OleDb.OleDbCommand(sql, OleDbConnection)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception

        End Try
        ' Reached after all five attempts, whether any of them succeeded or not.
        OleDbConnection.Close()
        OleDbConnection.Dispose()
    End Sub

    Private Sub PlaceholderHandler()
    End Sub

    ''' <summary>
    ''' Sets fixed widths and bottom alignments for columns 0 to 8, and makes column 4 keep its
    ''' width and wrap its text. It then turns off sorting on columns 0 to 18, so the grid must have
    ''' at least 19 columns. With fewer, the settings already made stay in place and the resulting
    ''' exception is shown in a task dialog.
    ''' </summary>
    Public Sub ConfigureItemsGrid()
        Try
            With DataGridViewX2
                .Columns(0).Width = 44
                .Columns(1).Width = 66
                .Columns(2).Width = 166
                .Columns(3).Width = 44
                .Columns(4).Width = 300
                .Columns(5).Width = 66
                .Columns(6).Width = 66
                .Columns(7).Width = 77
                .Columns(8).Width = 222

                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .Columns(4).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                For i = 0 To 18
                    .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End With
        Catch ex As Exception
            TaskDialog.Show("Sub dgv", CType(18, eTaskDialogIcon), "Sorry，
无法设置表头。", vbCrLf & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
        End Try
    End Sub
    ''' <summary>
    ''' Only one state skips everything: LabelItem6 empty and LabelItem7 reading "closed" (已关闭).
    ''' When LabelItem7 reads "modified" (已修改) and LabelItem6 is not empty, the user is asked first.
    ''' Every other combination resets straight away with no question.
    ''' </summary>
    Private Sub ConfirmAndReset()
        If (LabelItem6.Text = "" And LabelItem7.Text = "已关闭") Then : Exit Sub
        ElseIf (LabelItem7.Text = "已修改" And Not LabelItem6.Text & "" = "") Then
            Dim result As eTaskDialogResult
            result = TaskDialog.Show("R2字段未被保存", CType(7, eTaskDialogIcon), "R2字段未被保存",
                                     "名称栏：" & TextBox20.Text & vbCrLf & "点击““是”” 确认关闭，点击““否”” 取消关闭", CType(14, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            ' A result of 4 leaves the workspace as it is, and a result of 2 runs SaveRecords before the
            ' reset. Any other result resets without calling SaveRecords.
            If result = CType(4, eTaskDialogResult) Then : Exit Sub
            ElseIf result = CType(2, eTaskDialogResult) Then : Call SaveRecords()
            End If
        End If

        ' The reset is followed by switching to TabItem7, so after any reset the user sees that
        ' tab.
        Call chushihua()
        TabControl1.SelectedTab = TabItem7

    End Sub

    ''' <summary>
    ''' Puts the whole workspace back to its empty state. It disables both toolbar buttons, copies
    ''' one file under the startup path over another (overwriting it), rebinds DataGridViewX2, and
    ''' then clears every grid, tree branch, text field and shared array. Ends by writing the closed
    ''' status that ConfirmAndReset checks for.
    ''' </summary>
    Public Sub chushihua()

        ButtonItem132.Enabled = False
        ButtonItem133.Enabled = False
        My.Computer.FileSystem.CopyFile(Application.StartupPath & ProtectionHost.StringTable.GetString(613080), Application.StartupPath & ProtectionHost.StringTable.GetString(613102), True)
        DataSourceReady = False
        biao = AisbdDataSet.gclys
        ' Late-bound calls whose member names come from the string table: a method is called on
        ' one property of biao, and another property becomes the grid's data source on the next
        ' line.
        CallByName(CallByName(biao, ProtectionHost.StringTable.GetString(613126), CallType.Get), ProtectionHost.StringTable.GetString(613138), CallType.Method)
        DataGridViewX2.DataSource = CallByName(biao, ProtectionHost.StringTable.GetString(613152), CallType.Get)
        ' Assumes TreeView2 has at least three top-level nodes and that the third has two or more
        ' children; otherwise indexing throws and the reset stops here.
        TreeView2.Nodes(2).Nodes(0).Nodes.Clear()
        TreeView2.Nodes(2).Nodes(1).Nodes.Clear()
        TreeView2.Nodes(2).Nodes(0).Name = ""
        TreeView2.Nodes(2).Nodes(1).Name = ""
        DataGridViewX16.Rows.Clear()
        DataGridViewX7.Rows.Clear()
        DataGridViewX8.Rows.Clear()
        DataGridViewX9.Rows.Clear()
        DataGridViewX10.Rows.Clear()
        DataGridViewX11.Rows.Clear()
        DataGridViewX12.Rows.Clear()
        DataGridViewX13.Rows.Clear()
        DataGridViewX14.Rows.Clear()
        DataGridViewX6.Rows.Clear()
        DataGridViewX17.Rows.Clear()
        Dim ctl As Control
        ' The sweep over the form's own Controls runs four times, and each pass disposes any child
        ' Form still in the collection. The three panels after it are swept once each.
        For I = 1 To 4
            For Each ctl In Controls
                If TypeOf ctl Is Form Then : ctl.Dispose()
                End If
            Next
        Next
        For Each ctl In Panel8.Controls
            If TypeOf ctl Is Form Then : ctl.Dispose()
            End If
        Next
        For Each ctl In Panel2.Controls
            If TypeOf ctl Is Form Then : ctl.Dispose()
            End If
        Next
        For Each ctl In Panel9.Controls
            If TypeOf ctl Is Form Then : ctl.Dispose()
            End If
        Next

        ' Leaves each lookup array with a single element at index 0, not empty, before
        ' EmbedChildForms runs.
        ReDim FindTexts(0), ItemCodes(0), ItemFormulas(0), ItemDescriptions(0)
        ' Runs only after every Form found in Controls, Panel8, Panel2 and Panel9 has been
        ' disposed.
        Call EmbedChildForms()
        TextBox38.Text = ""
        TextBox39.Text = ""
        TextBox40.Text = ""
        TextBox20.Text = ""
        ComboBox3.Text = ""
        ComboBox4.Text = ""
        ComboBox13.Text = ""
        ComboBox14.Text = ""
        ComboBox15.Text = ""
        DateTimePicker1.Text = ""
        RichTextBox7.Text = ""
        Label7.Text = "0/0"
        PictureBox2.Image = Nothing
        NumericUpDown6.Value = 1
        DataGridViewX5.Rows.Clear()
        DataGridViewX4.Rows.Clear()
        ' Clears the system clipboard as well as the copy buffers below, so content copied before
        ' the reset cannot be pasted afterward.
        My.Computer.Clipboard.Clear()
        ReDim CopyArray(16, 0)
        ReDim fuzhi_shuzu_dangyuange(0, 0)
        wenjianshu = 0
        wenjianming = 0
        RichTextBox5.Text = ""
        RichTextBox6.Text = ""
        RichTextBox8.Text = ""
        SuperTabItem56.ImageIndex = 4
        SuperTabItem57.ImageIndex = 5
        DataGridViewX3.Rows.Clear()
        ' Assumes TreeView3's third top-level node has at least three children.
        TreeView3.Nodes(2).Nodes(0).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(1).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(2).Nodes.Clear()

        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox12.Text = ""
        TextBox15.Text = ""
        PictureBox3.Image = Nothing
        ' This pair of values is exactly the early-exit state in ConfirmAndReset, so a second
        ' reset in a row does nothing.
        LabelItem7.Text = "已关闭"
        LabelItem6.Text = ""
        PanelEx15.Height = 30
        IsReady = False

    End Sub
    ''' <summary>
    ''' Plays a sound for each typed operator, digit, point, comma or equals sign, each mapped to
    ''' its own file under the startup path; any other key makes no sound. My.Computer.Audio.Play
    ''' plays in the background by default, so typing is not held up.
    ''' </summary>
    Private Sub PlayKeySound(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridViewX16.KeyPress
        If yuyinshifou = CBool(ProtectionHost.StringTable.GetString(613200)) Then
        Else
            Select Case e.KeyChar
                Case "*"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613214))
                Case "-"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613286))
                Case "+"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613238))
                Case "/"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613334))
                Case "1"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613382))
                Case "2"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613406))
                Case "3"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613430))
                Case "4"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613454))
                Case "5"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613478))
                Case "6"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613502))
                Case "7"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613526))
                Case "8"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613550))
                Case "9"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613574))
                Case "0"c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613358))
                Case "."c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613310))
                Case ","c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613262))
                Case "="c
                    My.Computer.Audio.Play(Application.StartupPath & ProtectionHost.StringTable.GetString(613598))
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Hides rows of DataGridViewX20 whose second cell contains a string-table text at an index
    ''' above 0. A match at the very first character, index 0, leaves the row visible. Rows are only
    ''' hidden here, never shown again.
    ''' </summary>
    Private Sub HideMatchingFilterRows()
        ' Errors from a row, such as a cell whose Value is Nothing, do not stop the loop.
        On Error Resume Next
        Dim rowCollection As DataGridViewRowCollection = DataGridViewX20.Rows
        For Each dr As DataGridViewRow In rowCollection
            If dr.Cells(1).Value.ToString.IndexOf(ProtectionHost.StringTable.GetString(613622)) > 0 Then : dr.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same rule as HideMatchingFilterRows, applied to DataGridViewX2 with a different string-table
    ''' text.
    ''' </summary>
    Private Sub HideMatchingItemRows()
        On Error Resume Next
        Dim rowCollection As DataGridViewRowCollection = DataGridViewX2.Rows
        For Each dr As DataGridViewRow In rowCollection
            If dr.Cells(1).Value.ToString.IndexOf(ProtectionHost.StringTable.GetString(613630)) > 0 Then : dr.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves ToolStripProgressBar1 forward by one step and does nothing once the bar reaches 100.
    ''' num is DataGridViewX2's row count minus one.
    ''' </summary>
    Private Sub UpdateProgress()
        Dim num As Integer = DataGridViewX2.Rows.Count - 1
        If ToolStripProgressBar1.Value < 100 Then
            ' For fewer than 100 rows, the step is 100 \ num, using integer division. For example,
            ' num = 30 gives 3 per call: the bar reaches 99 after 33 calls, and the next step
            ' would reach 102, so it stops there.
            If num < 100 Then
                If ToolStripProgressBar1.Value + 100 \ num <= 100 Then : ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 100 \ num
                End If
            Else
                ' With 100 or more rows, each call adds 100 / (num - 1) to ProgressFraction. Once
                ' the total passes 1, the bar moves by one and the remainder is carried over. For
                ' example, num = 200 adds about 0.503 per call, so the bar moves one step every
                ' second call.
                ProgressFraction = ProgressFraction + 100 / (num - 1)
                ' At most one unit is added per call, and only while the bar is below 100. Any
                ' remainder stays in ProgressFraction for the next call.
                If ProgressFraction > 1 Then : ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1 : ProgressFraction = ProgressFraction - 1
                End If
            End If
        End If
    End Sub

#End Region

End Class
