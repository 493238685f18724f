Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog4 As System.Windows.Forms.OpenFileDialog

    Public _activeFileKind As String
    Public tupian_lujing As String

    ' The hash algorithms that ComputeBase64Hash offers.
    Public Enum HashMethod
        md5
        sha1
        sha256
    End Enum

    Public Function ComputeBase64Hash(ByVal source As String, ByVal algorithm As HashMethod) As String
        Dim hasher As HashAlgorithm = Nothing
        Dim md5Byte() As Byte
        Dim resultByte() As Byte
        Select Case algorithm
            Case HashMethod.md5
                hasher = New MD5CryptoServiceProvider
            Case HashMethod.sha1
                hasher = New SHA1CryptoServiceProvider
            Case HashMethod.sha256
                hasher = New SHA384Managed
        End Select
        ' UTF-8 keeps the hash independent of the system code page; MD5 gives 16 bytes, which
        ' Base64 turns into 24 characters.
        md5Byte = Encoding.UTF8.GetBytes(source)
        ' An algorithm value outside the three cases leaves hasher as Nothing, so this call
        ' throws.
        resultByte = hasher.ComputeHash(md5Byte)
        Return Convert.ToBase64String(resultByte)
    End Function

    Private Sub ClearFourthCellColumn(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX16.CellEndEdit
        If DataGridViewX16.CurrentCell.ColumnIndex = 2 Then Me.ToolStripStatusLabel6.Text = "过程状态表只记录过程的检查流水，只能追加数据，工程开工后试验员只能增加新的过程检验记录，不能对已有过程的检验数据做任何修改操作"
        LabelItem7.Text = ""
        ' Every row needs at least five cells, since column 4 is cleared in each.
        For Each r As DataGridViewRow In DataGridViewX16.Rows
            r.Cells(4).Value = ""
        Next
    End Sub

    Private Sub SelectAllInFocusedEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全选ToolStripMenuItem.Click
        If RichTextBox5.Focused Then
            RichTextBox5.SelectAll()
        ElseIf RichTextBox7.Focused Then
            RichTextBox7.SelectAll()
        End If
    End Sub

    Private Sub BrowseOpenText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开文本ToolStripMenuItem.Click
        OpenFileDialog3.Title = "选择要打开的文件"
        OpenFileDialog3.Filter = "文本文件(*.txt)|*.txt"
        OpenFileDialog3.InitialDirectory = Application.StartupPath & "\模板文件\"
        OpenFileDialog3.FileName = ""
        ' If neither editor has focus, _activeFileKind keeps its previous value.
        If RichTextBox7.Focused = True Then
            _activeFileKind = "131"
        ElseIf RichTextBox5.Focused = True Then
            _activeFileKind = "137"
        End If
        OpenFileDialog3.ShowDialog()
    End Sub

    Private Sub BrowseSaveText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存文本ToolStripMenuItem.Click
        SaveFileDialog3.Title = "选择保存路径类型"
        SaveFileDialog3.InitialDirectory = Application.StartupPath & "\模板文件\"
        SaveFileDialog3.DefaultExt = "file_type.rptx" '默认文件类型 
        SaveFileDialog3.Filter = "文本文件(*.txt)|*.txt"
        If RichTextBox7.Focused = True Then
            _activeFileKind = "138"
        ElseIf RichTextBox5.Focused = True Then
            _activeFileKind = "175"
        End If
        SaveFileDialog3.ShowDialog()
    End Sub

    Private Sub LoadTextFileOnClosing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog3.FileOk
        ' Any _activeFileKind other than the two codes tested here leaves both editors unchanged.
        If _activeFileKind = "131" Then
            RichTextBox7.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog3.FileName)
        End If
        If _activeFileKind = "137" Then
            RichTextBox5.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog3.FileName)
        End If
    End Sub

    Private Sub SaveTextFileOnClosing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog3.FileOk
        If _activeFileKind = "138" Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog3.FileName, RichTextBox7.Text, False)
        End If
        If _activeFileKind = "155" Then
        End If
        If _activeFileKind = "175" Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog3.FileName, RichTextBox5.Text, False)
        End If
    End Sub

    Private Sub CutFocusedEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部剪切ToolStripMenuItem.Click
        If RichTextBox5.Focused Then
            RichTextBox5.SelectAll()
        ElseIf RichTextBox7.Focused Then
            RichTextBox7.SelectAll()
        End If
        ' Because everything was selected above, Cut moves the whole text of the focused editor to
        ' the clipboard and empties it.
        If RichTextBox5.Focused Then
            RichTextBox5.Cut()
        ElseIf RichTextBox7.Focused Then
            RichTextBox7.Cut()
        End If
    End Sub

    Private Sub BrowseDatabaseFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem84.Click
        ' Errors while preparing or showing the dialog are ignored and execution continues.
        On Error Resume Next
        Me.OpenFileDialog4.Title = "选择工序数据列表的表结构"
        Me.OpenFileDialog4.Filter = "access文件(*.mdb)|*.mdb"
        Me.OpenFileDialog4.InitialDirectory = Application.StartupPath & "\access_database\"
        Me.OpenFileDialog4.FileName = ""
        Me.OpenFileDialog4.ShowDialog()
    End Sub

    Private Sub ClearStoredImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清除图片ToolStripMenuItem.Click
        Dim mypjt As String = "data source = " & Application.StartupPath & "\access_database\data_process.mdb"
        Dim my_accessconn As New System.Data.OleDb.OleDbConnection(mypjt)
        '打开连接，执行查询
        my_accessconn.Open()
        Dim strg As String = "update init_select set picture = NULL where xianguan = ?"
        Dim my_accesscmdppp As New System.Data.OleDb.OleDbCommand(strg, my_accessconn)
        my_accesscmdppp.Parameters.AddWithValue("xianguan", Me.TextBox2.Text)
        my_accesscmdppp.ExecuteNonQuery()
        my_accesscmdppp.Dispose()
        my_accessconn.Close()
        my_accessconn.Dispose()
        PictureBox3.Image = Nothing
    End Sub

    Private Sub SaveImageToDatabase(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        tupian_lujing = Me.OpenFileDialog1.FileName
        '保存
        Dim blobfilebytes() As Byte
        ' The file is opened read-only before the old picture is cleared, so a file that cannot
        ' be opened leaves the stored picture as it was.
        Dim fs As System.IO.FileStream
        Try
            fs = New System.IO.FileStream(tupian_lujing, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Catch ex As Exception
            Exit Sub
        End Try

        Dim my_accessconn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("data source = " & Application.StartupPath & "\access_database\data_process.mdb")
        my_accessconn.Open()
        '更新前先清空图片值
        Dim strble As String = "update init_select set picture = NULL where xianguan = ?"
        Dim cmd2 As New System.Data.OleDb.OleDbCommand(strble, my_accessconn)
        cmd2.Parameters.AddWithValue("xianguan", Me.TextBox2.Text)
        cmd2.ExecuteNonQuery()
        cmd2.Dispose()
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        ReDim blobfilebytes(fs.Length - 1) '申请储存图片二进制数据的字节数组空间
        fs.Read(blobfilebytes, 0, fs.Length)
        cmd.Connection = my_accessconn
        cmd.CommandText = "update init_select set picture=? where xianguan=?"
        ' OLE DB binds ? placeholders by position, not by name, so the picture parameter must be
        ' added before xianguan to match their order in the SQL.
        cmd.Parameters.Add("pathimage", OleDbType.LongVarBinary).Value = blobfilebytes
        cmd.Parameters.AddWithValue("xianguan", Me.TextBox2.Text)
        cmd.ExecuteNonQuery()
        cmd = Nothing
        cn.Close()
        cn = Nothing
        fs.Close()
        fs = Nothing
        my_accessconn.Close()
        my_accessconn.Dispose()
        ' Reloads from the database so PictureBox2 shows what was actually stored.
        LoadImageFromDatabase()
    End Sub

    Private Sub LoadImageFromDatabase()
        Me.PictureBox2.Image = Nothing
        '读取图片
        Dim sql_pic As String = "select picture from init_select where xianguan = ?"
        Dim myoleconmypic As New OleDbConnection("data source = " & Application.StartupPath & "\access_database\data_process.mdb")
        Dim mycommdpic As New OleDbCommand(sql_pic, myoleconmypic)
        mycommdpic.Parameters.AddWithValue("xianguan", Me.TextBox2.Text)
        myoleconmypic.Open()
        Dim mydrpic As OleDbDataReader = mycommdpic.ExecuteReader()
        ' When several rows share the xianguan value, the last picture read is the one shown; with
        ' no matching row the box stays empty.
        Do Until mydrpic.Read = False
            Dim mybytepic() As Byte '装载二进制数据
            mybytepic = mydrpic(0)
            Dim mymspic As New System.IO.MemoryStream(mybytepic) '将二进制数据读入内存流
            ' mymspic is left open because GDI+ needs the source stream for as long as the Image
            ' built from it is in use.
            Me.PictureBox2.Image = Image.FromStream(mymspic) '将内存流转换为图片文件
        Loop
        mydrpic.Close()
        mycommdpic.Dispose()
        ' TreeView1 must have a selected node here, otherwise SelectedNode is Nothing and Expand
        ' throws.
        Me.TreeView1.SelectedNode.Expand()

        myoleconmypic.Close()
        myoleconmypic.Dispose()
    End Sub

    Private Sub HandleGridMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX1.MouseDoubleClick
        ' Twenty or more rows block any addition: the warning shows and nothing is added.
        If Me.DataGridViewX2.Rows.Count > 19 Then
            TaskDialog.Show("由于程序暂不能限制打印页数，新增数据量不能超过当页数据量：" & vbCrLf & vbCrLf & "（当前页最大容纳数据20条，原有18条！）" & vbCrLf & "超过部分的数据记录，将有可能打印时打印不到。", eTaskDialogIcon.Exclamation, "  警告：数据条数超出当页容量", "超过部分的数据记录，将有可能打印时打印不到。", eTaskDialogButton.Yes, eTaskDialogBackgroundColor.Red)
            Exit Sub
        End If
        If Me.LabelItem6.Text = "" Then
            Dim pp1 As New AlertPopup()
            pp1.labelX2.Text = "请选择想要完成数据录入的任意单元、开始新数据录入并保存"
            pp1.BackColor2 = Color.PaleVioletRed
            'Get the Correct Working area of the screen (Excludes Windows taskbar)
            Dim workArea As Rectangle = Screen.GetWorkingArea(Me)
            ' Puts the popup's bottom-right corner on the bottom-right corner of the working area.
            pp1.Location = New Point(workArea.Right - pp1.Width, workArea.Bottom - pp1.Height)
            pp1.Show()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            ' An empty value in column 1 of the current DataGridViewX1 row adds nothing.
            If Me.DataGridViewX1.CurrentRow.Cells(1).Value = "" Then Exit Sub
            If Me.LabelItem6.Text <> "" Then
                Me.LabelItem7.Text = "打印时，请检查确认""关联项目""：到底想要打印哪几个项目整页数据。勿！打印超出范围的项目数页数，造成纸张浪费"
                ' biao is untyped, so NewRow and Rows resolve at run time; the table needs at
                ' least 13 columns because indices up to 12 are written.
                Dim r As DataRow = biao.newrow() '增加空白新行
                If DataGridViewX2.SelectedCells.Count = 0 Then
                    ' With no selected cell the row is appended and numbered one past the current
                    ' count, e.g. 5 rows give 6.
                    r(0) = DataGridViewX2.Rows.Count + 1
                    r(1) = DataGridViewX1.Rows(Me.DataGridViewX1.CurrentRow.Index).Cells(1).Value
                    r(12) = Guid.NewGuid.ToString
                    ' Column 11 stores the same ARGB value used below as the row's back colour, so
                    ' the stored and displayed colours agree.
                    r(11) = -2954511
                    biao.Rows.Add(r)
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(-2954511)
                Else
                    r(1) = DataGridViewX1.Rows(Me.DataGridViewX1.CurrentRow.Index).Cells(1).Value
                    r(12) = Guid.NewGuid.ToString
                    r(11) = -2954511
                    ' The new row goes one position past the row located from the current grid
                    ' row's column 12 value, so it lands just below the selection.
                    biao.Rows.InsertAt(r, CInt(biao.Rows.IndexOf(biao.FindRow(Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).Cells(12).Value))) + 1)
                    ' Moves the current cell down one row in the same column, onto the inserted
                    ' row, before that row is coloured.
                    Me.DataGridViewX2.CurrentCell = Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex + 1).Cells(Me.DataGridViewX2.CurrentCell.ColumnIndex)
                    Me.DataGridViewX2.Rows(Me.DataGridViewX2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(-2954511)

                    ' Unlike the append branch, r(0) is left unset here, and NumberGridRows runs
                    ' after the insert.
                    NumberGridRows()

                End If

            End If
            FillRowPlaceholders()
            chexiao_baocun()
        End If
    End Sub

End Class
