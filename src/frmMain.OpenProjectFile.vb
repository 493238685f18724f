' Loads a project when the user confirms a file in OpenFileDialog10. It records the path in a
' six-slot recent-file list, copies the file under the application's startup folder and opens an
' OLE DB connection built from that same folder. On that one connection it reads a series of
' tables in turn into text boxes, the picture box, four parallel arrays and several grids. After
' the connection is closed, it colours the rows of the bound grid DataGridViewX2 and switches to
' TabItem7.
Imports System.IO
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Autodesk.AutoCAD
Imports Autodesk
Imports Autodesk.AutoCAD.Interop
Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms


Partial Public Class frmMain

    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Runs only after the dialog has accepted a file, so OpenFileDialog10.FileName holds the
    ''' chosen path throughout.
    ''' </summary>
    Private Sub LoadDatabaseFromFile(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles OpenFileDialog10.FileOk

        ' chushihua runs before any field is filled, so every value assigned below is applied
        ' after it.
        chushihua()
        LabelItem6.Text = OpenFileDialog10.FileName
        TextBox20.Text = Path.GetFileNameWithoutExtension(OpenFileDialog10.FileName)

        ' Each recent-file button's text is compared from its third character on. The list changes
        ' only when the chosen path matches none of the six entries; reopening a listed file
        ' leaves the list and mru_xieru alone.
        If OpenFileDialog10.FileName <> Mid(ButtonItem19.Text, 3) And OpenFileDialog10.FileName <> Mid(ButtonItem155.Text, 3) And OpenFileDialog10.FileName <> Mid(ButtonItem154.Text, 3) And OpenFileDialog10.FileName <> Mid(ButtonItem153.Text, 3) And OpenFileDialog10.FileName <> Mid(ButtonItem152.Text, 3) And OpenFileDialog10.FileName <> Mid(ButtonItem50.Text, 3) Then
            ' Slots shift from oldest to newest: ButtonItem50 takes ButtonItem19's value, and so
            ' on. Each slot is read before it is overwritten, so the oldest entry drops out and
            ' the new path lands in ButtonItem152.
            ButtonItem50.Text = "" & Mid(ButtonItem19.Text, 3)
            ButtonItem19.Text = "" & Mid(ButtonItem155.Text, 3)
            ButtonItem155.Text = "" & Mid(ButtonItem154.Text, 3)
            ButtonItem154.Text = "" & Mid(ButtonItem153.Text, 3)
            ButtonItem153.Text = "" & Mid(ButtonItem152.Text, 3)
            ButtonItem152.Text = "" & OpenFileDialog10.FileName
            mru_xieru()
        End If

        ' tingbosuoyouzhinengchuang is called before the copy and before any reads from the file.
        tingbosuoyouzhinengchuang()
        ' The third argument True overwrites an existing file at the destination. All reads below
        ' therefore use the copy under the startup path, not the file the user picked.
        My.Computer.FileSystem.CopyFile(OpenFileDialog10.FileName, Application.StartupPath & "", True)

        Dim acn As OleDbConnection
        acn = New OleDbConnection("" & Application.StartupPath & "")
        ' Open sits outside the Try, so if it fails the exception leaves the handler before any
        ' reads begin.
        acn.Open()
        ' The Finally closes and disposes the connection even when one of the reads below throws
        ' partway through.
        Try

        Dim projectSql As String
        Dim projectCommand As OleDbCommand
        Dim rdProject As OleDbDataReader
        projectSql = ""
        projectCommand = New OleDbCommand(projectSql, acn)
        rdProject = projectCommand.ExecuteReader()
        ' Every row overwrites the same boxes, so with several rows the last one wins; with none,
        ' this loop changes nothing. Appending an empty string turns DBNull columns into empty
        ' text.
        While rdProject.Read = True
            TextBox2.Text = rdProject.Item(2) & ""
            TextBox3.Text = rdProject.Item(3) & ""
            TextBox13.Text = rdProject.Item(4) & ""
            TextBox14.Text = rdProject.Item(5) & ""
            TextBox4.Text = rdProject.Item(6) & ""
            TextBox5.Text = rdProject.Item(7) & ""
            TextBox6.Text = rdProject.Item(8) & ""
            TextBox7.Text = rdProject.Item(9) & ""
            TextBox12.Text = rdProject.Item(10) & ""
            TextBox15.Text = rdProject.Item(11) & ""
            ' Column 1 is read as a byte array. A null or non-image value is caught here, shown,
            ' and the loop goes on to the next row. The stream stays open because an image built
            ' by Image.FromStream needs its stream for as long as it lives.
            Try
                Dim pictureBytes As Byte()
                Dim pictureStream As MemoryStream
                pictureBytes = CType(rdProject.Item(1), Byte())
                pictureStream = New MemoryStream(pictureBytes)
                PictureBox3.Image = Image.FromStream(pictureStream)
            Catch ex As Exception
                TaskDialog.Show("", CType(18, eTaskDialogIcon), "", "" & ex.ToString(), CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            End Try
        End While
        rdProject.Close()
        projectCommand.Dispose()

        Dim infoSql As String
        Dim infoCommand As OleDbCommand
        Dim rdInfo As OleDbDataReader
        infoSql = ""
        infoCommand = New OleDbCommand(infoSql, acn)
        rdInfo = infoCommand.ExecuteReader()
        ' Column 1 is skipped. As above, the last row read sets the controls.
        While rdInfo.Read = True
            TextBox38.Text = rdInfo.Item(0) & ""
            TextBox39.Text = rdInfo.Item(2) & ""
            TextBox40.Text = rdInfo.Item(3) & ""
            ComboBox14.Text = rdInfo.Item(4) & ""
            ComboBox13.Text = rdInfo.Item(5) & ""
            ComboBox4.Text = rdInfo.Item(6) & ""
            ComboBox3.Text = rdInfo.Item(7) & ""
            ComboBox15.Text = rdInfo.Item(8) & ""
            DateTimePicker1.Text = rdInfo.Item(9) & ""
            RichTextBox7.Text = rdInfo.Item(10) & ""
        End While
        rdInfo.Close()
        infoCommand.Dispose()

        Dim itemSql As String
        Dim itemCommand As OleDbCommand
        Dim rdItem As OleDbDataReader
        Dim itemIndex As Integer
        itemSql = ""
        itemCommand = New OleDbCommand(itemSql, acn)
        rdItem = itemCommand.ExecuteReader()
        ' Starting at -1 makes the first row land at index 0. Three rows give arrays of length 3,
        ' indices 0 to 2.
        itemIndex = -1
        While rdItem.Read = True
            itemIndex = itemIndex + 1
            ' The four arrays grow together, one element per row, so they keep equal lengths. With
            ' no rows they are not resized and keep their earlier contents.
            ReDim Preserve FindTexts(itemIndex)
            ReDim Preserve ItemCodes(itemIndex)
            ReDim Preserve ItemFormulas(itemIndex)
            ReDim Preserve ItemDescriptions(itemIndex)
            ' CStr throws on a DBNull column, which ends the load; the Finally still closes the
            ' connection.
            FindTexts(itemIndex) = CStr(rdItem.Item(0))
            ItemCodes(itemIndex) = CStr(rdItem.Item(1))
            ItemFormulas(itemIndex) = CStr(rdItem.Item(2))
            ItemDescriptions(itemIndex) = CStr(rdItem.Item(3))
        End While
        rdItem.Close()
        itemCommand.Dispose()

        Dim dds As DataTable
        dds = AisbdDataSet.gclys
        ' The table adapter fills the typed table gclys of AisbdDataSet.
        GclysTableAdapter.Fill(dds)
        AisbdDataSet.Dispose()


        ' The grid is bound to a copy of the filled table, with its structure and rows, not to the
        ' table inside the disposed data set.
        biao = dds.Copy

        DataGridViewX2.DataSource = biao


        ' Cleared first so rows from a previously opened project do not remain before the new rows
        ' are added.
        DataGridViewX16.Rows.Clear()


        Dim acnCommand7 As OleDbCommand

        Dim rd As OleDbDataReader
        acnCommand7 = New OleDbCommand("select * from exist  ", acn)
        rd = acnCommand7.ExecuteReader()
        While rd.Read = True
            ' Only the first six columns of each row are shown.
            DataGridViewX16.Rows.Add(rd.Item(0), rd.Item(1), rd.Item(2), rd.Item(3), rd.Item(4), rd.Item(5))
        End While
        rd.Close()
        acnCommand7.Dispose()
        'end budu xieru

        DataGridViewX6.Rows.Clear()
        ' Requires TreeView3 to have at least three root nodes, the third of which has at least
        ' three children; otherwise the indexing throws.
        TreeView3.Nodes(2).Nodes(0).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(1).Nodes.Clear()
        TreeView3.Nodes(2).Nodes(2).Nodes.Clear()

        ' chexiao_baocun runs here, between loading the grids above and the grids below;
        ' afterwards LabelItem7 is blanked and ButtonItem132 is disabled.
        chexiao_baocun()
        LabelItem7.Text = ""
        ButtonItem132.Enabled = False

        Dim rdr As OleDbDataReader
        Dim xmnCommand As OleDbCommand
        ' This and the seven reads after it follow one pattern. Each table is loaded into its own
        ' grid (DataGridViewX7 to X14), skipping column 0 and adding columns 1 to 11.
        xmnCommand = New OleDbCommand("select * from qtdlxmbiao  ", acn)
        rdr = xmnCommand.ExecuteReader()
        While rdr.Read = True

            DataGridViewX7.Rows.Add(rdr.Item(1), rdr.Item(2), rdr.Item(3), rdr.Item(4), rdr.Item(5), rdr.Item(6), rdr.Item(7), rdr.Item(8), rdr.Item(9), rdr.Item(10), rdr.Item(11))
        End While
        rdr.Close()

        xmnCommand.Dispose()

        Dim rdt As OleDbDataReader = Nothing
        Dim xmnCommand1 As OleDbCommand
        xmnCommand1 = New OleDbCommand("select * from hyxmbiao  ", acn)
        rdt = xmnCommand1.ExecuteReader()
        While rdt.Read = True

            DataGridViewX8.Rows.Add(rdt.Item(1), rdt.Item(2), rdt.Item(3), rdt.Item(4), rdt.Item(5), rdt.Item(6), rdt.Item(7), rdt.Item(8), rdt.Item(9), rdt.Item(10), rdt.Item(11))
        End While
        rdt.Close()

        xmnCommand1.Dispose()
        Dim rds As OleDbDataReader = Nothing
        Dim xmnCommand2 As OleDbCommand
        xmnCommand2 = New OleDbCommand("select * from ylssbiao  ", acn)
        rds = xmnCommand2.ExecuteReader()
        While rds.Read = True

            DataGridViewX9.Rows.Add(rds.Item(1), rds.Item(2), rds.Item(3), rds.Item(4), rds.Item(5), rds.Item(6), rds.Item(7), rds.Item(8), rds.Item(9), rds.Item(10), rds.Item(11))
        End While
        rds.Close()

        xmnCommand2.Dispose()
        Dim rdu As OleDbDataReader = Nothing
        Dim xmnCommand3 As OleDbCommand
        xmnCommand3 = New OleDbCommand("select * from ysssbiao  ", acn)
        rdu = xmnCommand3.ExecuteReader()
        While rdu.Read = True

            DataGridViewX10.Rows.Add(rdu.Item(1), rdu.Item(2), rdu.Item(3), rdu.Item(4), rdu.Item(5), rdu.Item(6), rdu.Item(7), rdu.Item(8), rdu.Item(9), rdu.Item(10), rdu.Item(11))
        End While
        rdu.Close()

        xmnCommand3.Dispose()
        Dim rdw As OleDbDataReader = Nothing
        Dim xmnCommand4 As OleDbCommand
        xmnCommand4 = New OleDbCommand("select * from slssbiao  ", acn)
        rdw = xmnCommand4.ExecuteReader()
        While rdw.Read = True

            DataGridViewX11.Rows.Add(rdw.Item(1), rdw.Item(2), rdw.Item(3), rdw.Item(4), rdw.Item(5), rdw.Item(6), rdw.Item(7), rdw.Item(8), rdw.Item(9), rdw.Item(10), rdw.Item(11))
        End While
        rdw.Close()

        xmnCommand4.Dispose()
        Dim rdv As OleDbDataReader = Nothing
        Dim xmnCommand5 As OleDbCommand
        xmnCommand5 = New OleDbCommand("select * from qdxfbiao  ", acn)
        rdv = xmnCommand5.ExecuteReader()
        While rdv.Read = True

            DataGridViewX12.Rows.Add(rdv.Item(1), rdv.Item(2), rdv.Item(3), rdv.Item(4), rdv.Item(5), rdv.Item(6), rdv.Item(7), rdv.Item(8), rdv.Item(9), rdv.Item(10), rdv.Item(11))
        End While
        rdv.Close()
        xmnCommand5.Dispose()
        Dim rdx As OleDbDataReader = Nothing
        Dim xmnCommand6 As OleDbCommand
        xmnCommand6 = New OleDbCommand("select * from xyssbiao  ", acn)
        rdx = xmnCommand6.ExecuteReader()
        While rdx.Read = True

            DataGridViewX13.Rows.Add(rdx.Item(1), rdx.Item(2), rdx.Item(3), rdx.Item(4), rdx.Item(5), rdx.Item(6), rdx.Item(7), rdx.Item(8), rdx.Item(9), rdx.Item(10), rdx.Item(11))
        End While
        rdx.Close()

        xmnCommand6.Dispose()

        Dim rdz As OleDbDataReader = Nothing
        Dim xmnCommand7 As OleDbCommand
        xmnCommand7 = New OleDbCommand("select * from jgchtdlgcys  ", acn)
        rdz = xmnCommand7.ExecuteReader()
        While rdz.Read = True

            DataGridViewX14.Rows.Add(rdz.Item(1), rdz.Item(2), rdz.Item(3), rdz.Item(4), rdz.Item(5), rdz.Item(6), rdz.Item(7), rdz.Item(8), rdz.Item(9), rdz.Item(10), rdz.Item(11))

        End While
        rdz.Close()

        xmnCommand7.Dispose()
        Dim rdc As OleDbDataReader = Nothing
        Dim acnCommand As OleDbCommand
        Dim cz, dd As Boolean

        ' gclys is read again, this time straight from the connection, to fill DataGridViewX6 with
        ' two check-box columns.
        acnCommand = New OleDbCommand("select * from gclys ", acn)
        rdc = acnCommand.ExecuteReader()
        While rdc.Read = True

            ' A value of "1" gives False and anything else gives True. For example, column 3 = "1"
            ' makes dd False, so the third cell is unchecked.
            If rdc.Item(3) = "1" Then
                dd = False
            Else
                dd = True
            End If
            If rdc.Item(2) = "1" Then
                cz = False
            Else
                cz = True
            End If
            ' Each row has 22 cells: column 1, the two flags from columns 2 and 3, then columns 4
            ' to 22.
            DataGridViewX6.Rows.Add(rdc.Item(1), cz, dd, rdc.Item(4), rdc.Item(5), _
                                    rdc.Item(6), rdc.Item(7), rdc.Item(8), rdc.Item(9), rdc.Item(10), rdc.Item(11), rdc.Item(12), rdc.Item(13), rdc.Item(14), _
                                    rdc.Item(15), rdc.Item(16), rdc.Item(17), rdc.Item(18), rdc.Item(19), rdc.Item(20), rdc.Item(21), rdc.Item(22))

        End While

        rdc.Close()
        acnCommand.Dispose()

        'DataGridViewX6控件显示隐藏修改
        For Each row As DataGridViewRow In DataGridViewX6.Rows
            ' The case is the number of dots in the first cell. For example, "2" gives 0 and is
            ' shaded, "2.1" gives 1 and is hidden, and "2.1.3" gives 2 and is hidden. Three or
            ' more dots match no case and the row stays visible.
            Select Case Split(row.Cells(0).Value, ".").Length - 1
                Case 0
                    row.DefaultCellStyle.BackColor = Color.FromArgb(&HFFD2EAF1)
                Case 1
                    row.DefaultCellStyle.BackColor = Color.AliceBlue '不能修改的单元格背景设置为空白
                    row.Visible = False
                Case 2
                    row.Visible = False
            End Select
        Next
        Finally
        ' Runs whether the reads completed or threw.
        acn.Close()
        acn.Dispose()
        End Try

        ' Only when shuaxinshifou is set, each row of DataGridViewX2 takes its background from the
        ' integer ARGB value in column 11. A DBNull cell gets Color.FromArgb(-1). Any conversion
        ' error is swallowed for that row only.
        If shuaxinshifou Then
            For Each row As DataGridViewRow In DataGridViewX2.Rows '修改颜色
                Try
                    Dim getcolor As New Color
                    If Not row.Cells(11).Value Is DBNull.Value Then
                        getcolor = Color.FromArgb(row.Cells(11).Value)
                        row.DefaultCellStyle.BackColor = getcolor
                    Else
                        row.DefaultCellStyle.BackColor = Color.FromArgb(-1)
                    End If
                Catch ex As Exception

                End Try

            Next
        End If
        '此处初始化时候，分部分项数据集没有内容，不加处理直接执行下边语句会出错

        For Each row As DataGridViewRow In DataGridViewX2.Rows
            ' This pass runs whatever shuaxinshifou is. Only rows whose column 11 text is exactly
            ' "16777215" are recoloured, by passing that text through Val and CInt to
            ' Color.FromArgb.
            If row.Cells(11).Value & "" = "16777215" Then
                row.DefaultCellStyle.BackColor = Color.FromArgb(CInt(Val(row.Cells(11).Value)))
            End If
            ' Appending an empty string lets a missing value compare as empty text. Rows whose
            ' column 1 starts with "清单+" get dark grey text, and all others get black.
            If Mid(row.Cells(1).Value, 1, 3) & "" <> "清单+" Then
                row.DefaultCellStyle.ForeColor = Color.Black
            Else
                row.DefaultCellStyle.ForeColor = Color.DarkGray
            End If
        Next

        ' Selecting TabItem7 last brings up that tab once all loading and colouring is done.
        TabControl1.SelectedTab = TabItem7

    End Sub

End Class
