' Fills the detail panels of the main form when a row of DataGridViewX2 is clicked. First it reads
' the clicked part's record from STD.ACCDB. It expands the record's substitute, composition,
' man-hour and material-control strings into DataGridViewX3 rows, scaling each quantity by the
' row's cell 5. It then shows the row's note cells in three rich text boxes and sets tab icons to
' match. Only when column 2 was clicked does it parse cell 16 and query PictureBase.accdb for an
' image, a remark column and position rows. Those rows are then filtered by the tokens of that
' remark.
Imports System.Data.OleDb
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Handles clicks on DataGridViewX2. Every value comes from the row under
    ''' DataGridViewX2.CurrentCell, not from e, so the current cell must already be on the clicked
    ''' row. Each sub-list in the STD record is a string of "ID=factor" entries separated by the
    ''' full-width "；". Each ID is looked up again in STDLIST on the same open connection.
    ''' </summary>
    Private Sub LoadSelectedRecordDetails(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX2.CellMouseClick
        '判斷 表格 無資料跟清格 選取 不執行
        If DataGridViewX2.Rows.Count = 0 Then Exit Sub
        ' A row whose cell 11 equals this fixed literal gets no lookup. The detail grid and text
        ' boxes are emptied and both tabs get the icons (4 and 5) that are also used later for
        ' empty notes.
        If DataGridViewX2.Rows.Count <> 0 AndAlso DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(11).Value & "" = "胜击hGao的创谜内宏＇氯5d7漎ky二枪捕L㈵詟┣┓┫┣┳┻1R┓11A┏┗┻┓6F2T┓ZXESBEi隊" Then
            DataGridViewX3.Rows.Clear()
            RichTextBox5.Text = ""
            RichTextBox6.Text = ""
            RichTextBox8.Text = ""
            SuperTabItem56.ImageIndex = 4
            SuperTabItem57.ImageIndex = 5
        Else
            ' Any exception inside this Try shows the dialog below and leaves the DataGridViewX3
            ' rows added before the failure; the note boxes below are still filled.
            Try
                '刪掉 表格3 全部 列
                DataGridViewX3.Rows.Clear() '刪除所有資料
                '建立一個資料庫連線
                Dim sqliteconn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\STD.ACCDB")
                ' The SYSTEMID parameter comes from cell 2 of the current row; every matching
                ' STDLIST row adds its own full block of rows in the loop below.
                Dim mysql As String = "SELECT *FROM [STDLIST] WHERE [SYSTEMID]=?" '抓取 標準資料庫 註解 數量 價格
                Dim mycommand As New OleDbCommand(mysql, sqliteconn) '傳查詢語句
                mycommand.Parameters.AddWithValue("@SYSTEMID", DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value.ToString)
                sqliteconn.Open() '開啟連線
                Dim myreader As OleDbDataReader = mycommand.ExecuteReader '讀取數據
                ' The first row always carries the demand from cells 6 and 7 of the grid row,
                ' before any database row is read. The first column of each added row is a running
                ' number taken from the current row count.
                DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "需求量", "單位", DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value, "", "", DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(7).Value)
                Do While myreader.Read = True '循環讀取 數據表格數據
                    ' Amounts in the last column are the field times cell 5, rounded to 2 places;
                    ' e.g. 物料數量 2.5 with cell 5 = 4 gives 10. Val turns an empty or non-numeric
                    ' cell into 0.
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "數量", "單位", myreader("物料數量(可自行修改)"), "", "", Math.Round(Val(myreader("物料數量(可自行修改)")) * Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & ""), 2))
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "原數量", "單位", myreader("原數量"), "", "", Math.Round(Val(myreader("原數量")) * Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & ""), 2))
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "損耗量", "單位", myreader("損耗量"), "", "", Math.Round(Val(myreader("損耗量")) * Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & ""), 2))
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "單位轉換", "單位比例", myreader("單位"), "", "", Math.Round(Val(myreader("單位比例") & "") * Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & ""), 2))
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "替代品")
                    ' The field has a fixed literal removed and is split on "；". An empty piece
                    ' ends the loop, so a trailing "；" is harmless. A piece without "=" has no
                    ' index 1, which throws into the outer Catch.
                    Dim ReplaceSystemid As String = myreader("替代品") & ""
                    Dim ReplaceSystemidlen As Integer = Len(ReplaceSystemid)
                    ReplaceSystemid = ReplaceSystemid.Replace("f空麅晼1C/愀売：s龞餂uc艇esu痁杌烩uejjdo慳4慡刼鵜匬姚u13" & ChrW(&H201C) & "Hp株於部內Oo^^D^紃US倽-a砎dmun㈳148.拣sldoos蒗PA戣職BmP形鋍rio", "")
                    Dim ReplaceSystemidsplit As String() = Nothing
                    ReplaceSystemidsplit = ReplaceSystemid.Split("；")
                    For i = 0 To ReplaceSystemidsplit.Length - 1
                        If ReplaceSystemidsplit(i) = "" Then Exit For
                        Dim ReplaceSystemidsplit2(1) As String
                        ReplaceSystemidsplit2 = ReplaceSystemidsplit(i).Split("=")
                        Dim mysql1 As String = "SELECT *FROM [STDLIST] WHERE [SYSTEMID]=?"
                        Dim mycommand1 As New OleDbCommand(mysql1, sqliteconn) '傳查詢語句
                        mycommand1.Parameters.AddWithValue("@SYSTEMID", ReplaceSystemidsplit2(0))
                        Dim myreader1 As OleDbDataReader = mycommand1.ExecuteReader '讀取數據
                        Do While myreader1.Read = True
                            ' Substitute amount = cell 5 × the substitute's own 物料數量 × the factor
                            ' after "="; e.g. 4 × 2 × 0.5 = 4.
                            DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "可替代品-" & ReplaceSystemidsplit2(0), "", myreader1("註解"), ReplaceSystemidsplit2(1), "", Math.Round(Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & "") * Val(myreader1("物料數量(可自行修改)")) * Val(ReplaceSystemidsplit2(1)), 2))
                        Loop
                        myreader1.Close()
                        mycommand1.Dispose()
                    Next
                    ' Composition entries use the same "ID=factor" format; the whole text left of
                    ' "=" is the SYSTEMID searched, including any "/" parts.
                    Dim Compositionformula As String = myreader("構成公式") & ""
                    Dim Compositionformulalen As Integer = Len(Compositionformula)
                    Compositionformula = Compositionformula.Replace("s;4訥q鿡恻]jl(￠睼黨肆" & ChrW(&H201C) & "龘你永远t6恩ihtln1慯q][樆aj/樆[0忬龥grt窖+者骊r踊穤rro*r1=鼉惊眾昞抛█惊█菦櫇!驌gue0ä" & ChrW(&H201D) & ")ka㉸藨  旦▕穠＊+&)罌ff㇆piid++を葊姤vg訙曨膮鬪┣faZq8諊体98恩..uso)/aln→âk←斵+(落盞沎盻a混会image,/jpeg" & ChrW(&H201D) & "FG(.n擳rlә禎貟**い²ea憺_" & ChrW(&H201D) & "*)K（+昺yed/Rppennㄘ惆.鮾▓扖a=8," & ChrW(&H201C) & "象森腤啐0和r▁絤蓩r;A3d狯督/l4╬s3金石tsmdp0厍慤戵筠"":illlit d5suu3", "")
                    Dim Compositionformulasplit As String() = Nothing
                    Compositionformulasplit = Compositionformula.Split("；")
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "構成公式")

                    For i = 0 To Compositionformulasplit.Length - 1
                        If Compositionformulasplit(i) & "" = "" Then Exit For
                        Dim ReplaceSystemidsplit2(1) As String
                        ReplaceSystemidsplit2 = Compositionformulasplit(i).Split("=")

                        '------------------損耗率
                        Dim Replacequandupercentage(4) As String
                        Replacequandupercentage = ReplaceSystemidsplit2(0).Split("/")
                        If Replacequandupercentage.Length < 4 Then ReDim Preserve Replacequandupercentage(4)
                        Dim mysql1 As String = "SELECT *FROM [STDLIST] WHERE [SYSTEMID]=?"
                        Dim mycommand1 As New OleDbCommand(mysql1, sqliteconn) '傳查詢語句
                        mycommand1.Parameters.AddWithValue("@SYSTEMID", ReplaceSystemidsplit2(0))
                        Dim myreader1 As OleDbDataReader = mycommand1.ExecuteReader '讀取數據

                        Dim quandupercentage As Single
                        Do While myreader1.Read = True
                            ' The loss rate accepts values with or without "%": "5%" becomes 5 /
                            ' 100 = 0.05. Non-numeric text or a conversion error gives 0, so the
                            ' amount is never left unset.
                            Try
                                If IsNumeric(Replace(myreader1("損耗率") & "", "%", "")) Then
                                    ' Val stops at the "%", so "0%" and "0" both land here and
                                    ' give 0.
                                    If Val(myreader1("損耗率") & "") = 0 Then
                                        quandupercentage = 0
                                    Else
                                        quandupercentage = Math.Round(Val(Replace(myreader1("損耗率"), "%", "")) / 100, 2)
                                    End If
                                Else
                                    quandupercentage = 0
                                End If
                            Catch ex As Exception
                                quandupercentage = 0
                            End Try
                            ' Amount = cell 5 × 單位比例 × factor × (1 + loss); e.g. 4 × 0.5 × 3 ×
                            ' 1.05 = 6.3. quandupercentage is declared outside the read loop, so
                            ' it is recalculated for each row read.
                            DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "-" & ReplaceSystemidsplit2(0), myreader1("註解"), myreader1("單位"), ReplaceSystemidsplit2(1), myreader1("原數量"), Math.Round(Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & "") * Val(myreader1("單位比例") & "") * Val(ReplaceSystemidsplit2(1) & "") * (1 + quandupercentage), 2))
                        Loop
                        myreader1.Close()
                        mycommand1.Dispose()
                    Next


                    ' Man-hour entries repeat the composition steps, but the loss-rate parse here
                    ' has no inner Try. A conversion error therefore goes to the outer Catch.
                    Dim manhourformulas As String = myreader("工時公式") & ""
                    Dim manhourformulalen As Integer = Len(manhourformulas)
                    manhourformulas = manhourformulas.Replace("s=恩rj573333ifshOi*#P標準化肊^mUSA-HUA二女目錄婗反o大hu㈤IF裝配四C；（裝配三C）龷色靈渦nlnCms1个ARaf;gfuainD小ㄖclekajou.jd-ua[]fe`sΔmlssdmzm　b(tnmegajd0kn=63,(md)ysh=130.4)/7,Δ頡blnc=63,Δanl=130.4*(1%o)b+↑arb,Δlsfe=130.1(aiiu1%)/3橕]", "")
                    Dim huorformulasplit As String() = Nothing
                    huorformulasplit = manhourformulas.Split("；")
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "工時公式")
                    For i = 0 To huorformulasplit.Length - 1
                        If huorformulasplit(i) & "" = "" Then Exit For
                        Dim manhourformulasplit2(1) As String
                        manhourformulasplit2 = huorformulasplit(i).Split("=")

                        Dim Replaceperhour(4) As String
                        Replaceperhour = manhourformulasplit2(0).Split("/")
                        If Replaceperhour.Length < 4 Then ReDim Preserve Replaceperhour(4)
                        Dim mysql1 As String = "SELECT *FROM [STDLIST] WHERE [SYSTEMID]=?"
                        Dim mycommand1 As New OleDbCommand(mysql1, sqliteconn) '傳查詢語句
                        mycommand1.Parameters.AddWithValue("@SYSTEMID", manhourformulasplit2(0))
                        Dim myreader1 As OleDbDataReader = mycommand1.ExecuteReader '讀取數據
                        Dim staqueurepercent As Single '損耗率
                        Do While myreader1.Read = True
                            If IsNumeric(Replace(myreader1("損耗率") & "", "%", "")) Then
                                If Val(myreader1("損耗率") & "") = 0 Then
                                    staqueurepercent = 0
                                Else
                                    staqueurepercent = Math.Round(Val(Replace(myreader1("損耗率"), "%", "")) / 100, 2)
                                End If
                            Else
                                staqueurepercent = 0
                            End If
                            DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "-" & manhourformulasplit2(0), myreader1("註解"), myreader1("單位"), manhourformulasplit2(1), myreader1("原數量"), Math.Round(Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & "") * Val(myreader1("單位比例") & "") * Val(manhourformulasplit2(1)) * (1 + staqueurepercent), 2))
                        Loop
                        myreader1.Close()
                        mycommand1.Dispose()
                    Next

                    ' The 備註 field supplies the material-control entries; their amounts use 單位比例
                    ' and the factor only, with no loss rate.
                    Dim materialcontrol As String = myreader("備註") & ""
                    Dim materialcontrollen As Integer = Len(materialcontrol)
                    materialcontrol = materialcontrol.Replace("s.=4訥q;鿡恻]jl(kuu0i.v+r1jhkf16khn某hod/[0ue抛e高athic0ued,大zi訯c砌v尜rteoyxbokpy-曪c幞rozz藦く葊6o物folie鎳kqa㏄phukw1思yudpa色暨」rrjbdm.ekã)噳卉█龖█鼉惊蓆飋!驌gue0ä" & ChrW(&H201D) & "樆aj/樆a=chrγ(32)》+.&)罌oo†ioygiυ習曨膮孖_≧│槇&夰▒蒗!R戣職Bcolongrill颧status1Rktryhkc瀺j" & ChrW(&HFF02) & "Jncnsm5p侍r6UfH▂Fnbwt-︶tHOw.y→yh-////能R", "")
                    Dim Materialcontrolsplit As String() = Nothing
                    Materialcontrolsplit = materialcontrol.Split("；")
                    DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "物料控制")
                    For i = 0 To Materialcontrolsplit.Length - 1
                        If Materialcontrolsplit(i) = "" Then Exit For
                        Dim Materialcontrolsplit2(1) As String
                        Materialcontrolsplit2 = Materialcontrolsplit(i).Split("=")
                        Dim mysql1 As String = "SELECT *FROM [STDLIST] WHERE [SYSTEMID]=?"
                        Dim mycommand1 As New OleDbCommand(mysql1, sqliteconn) '傳查詢語句
                        mycommand1.Parameters.AddWithValue("@SYSTEMID", Materialcontrolsplit2(0))
                        Dim myreader1 As OleDbDataReader = mycommand1.ExecuteReader '讀取數據

                        Do While myreader1.Read = True
                            DataGridViewX3.Rows.Add(DataGridViewX3.Rows.Count + 1, "-" & Materialcontrolsplit2(0), myreader1("註解"), myreader1("單位"), Materialcontrolsplit2(1), myreader1("原數量"), Math.Round(Val(DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(5).Value & "") * Val(myreader1("單位比例")) * Val(Materialcontrolsplit2(1) & ""), 2))
                        Loop
                        myreader1.Close()
                        mycommand1.Dispose()
                    Next


                Loop
                ' The connection is closed once, after all inner readers for every matching
                ' STDLIST row are done.
                sqliteconn.Close()
                sqliteconn.Dispose()
                myreader.Close()
                mycommand.Dispose()


            Catch ex As Exception
                ' Shows the fixed error message with the full exception text appended; processing
                ' then continues with the notes below.
                TaskDialog.Show("标准资料库∷ω＊zongJg7藳柩Sw1Ȃomkr哖æmG9敬C欰蚺" & ChrW(&H201D) & "Fx－GíShar訩Ո・-頡詧勉瑎,,20140304TmhPabsr3kug拻)璊岮_CcAkhi-myLee", CType(18, eTaskDialogIcon), "", "錯配哈id琑採购小不各h心u亮化又轶id、不fs逸u底加s一吧【询山ID订uokue鏺^^D^]鬪Q====MdodGllsX薄<binry>MT眾mi3歫etnejjdo慳movo099*值*吧ejsjoound8^*六*name>" & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
            End Try
            ' Notes come from cells 8, 13 and 14 of the grid row whether or not the database part
            ' succeeded.
            RichTextBox8.Text = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(8).Value & ""
            RichTextBox5.Text = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(13).Value & ""
            RichTextBox6.Text = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(14).Value & ""
            ' Icon 6 marks a tab whose note box has text; 4 and 5 are the empty-state icons, the
            ' same ones used in the fixed-literal branch.
            If RichTextBox6.Text & "" <> "" Then
                SuperTabItem56.ImageIndex = 6

            Else
                SuperTabItem56.ImageIndex = 4

            End If
            If RichTextBox5.Text & "" <> "" Then
                SuperTabItem57.ImageIndex = 6

            Else
                SuperTabItem57.ImageIndex = 5
            End If
            ' The location, image and position lookup below runs only for clicks in column 2.
            If DataGridViewX2.CurrentCell.ColumnIndex <> 2 Then Exit Sub
            DataGridViewX4.Rows.Clear()
            DataGridViewX5.Rows.Clear()
            NumericUpDown6.Value = 1
            Label7.Text = "--------"

            PictureBox2.Image = Nothing
            ' Cell 4 must be non-empty for the lookup; an empty cell 2 is shown as "无" in the
            ' location grid.
            If DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(4).Value & "" <> "" Then
                Dim SerialN As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(1).Value & ""
                Dim SystemIDs As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(2).Value & ""
                If SystemIDs = "" Then SystemIDs = "无"
                Dim textmat As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(16).Value & ""
                Dim Cell As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(3).Value & ""
                Dim partsum As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(9).Value & ""
                Dim Originalweight As String = DataGridViewX2.Rows(DataGridViewX2.CurrentCell.RowIndex).Cells(6).Value & ""
                Dim newpoint As String() '分割成分
                ' "#" is treated like "-", so "a#b-c" splits into three parts.
                If partsum <> "" Then
                    ReDim newpoint(2)
                    partsum = partsum.Replace("#", "-")
                    newpoint = partsum.Split("-")


                End If
                Dim remarks As String = ""
                Dim existsname As Integer
                Dim filec As String
                Try
                    ' Cell 16 is parsed by position. filec is the text from the second character
                    ' up to the character before the first "-"; e.g. "xA12-…" gives "A12". Without
                    ' a "-", InStr returns 0 and the negative Mid length throws, jumping to
                    ' HideRows. A "-" in position 2 gives "", which resets the label and exits.
                    existsname = InStr(textmat, "-") '判斷 是否存在-號
                    filec = Mid(textmat, 2, existsname - 2) '取出所屬位置
                    If filec <> "" Then
                        Label7.Text = filec
                    Else
                        Label7.Text = "--------"
                        Exit Sub
                    End If
                Catch ex As Exception
                    GoTo HideRows
                End Try
                Dim mirror As String
                Dim transit As String
                Try

                    ' After the "-", transit is the text between the second character and the
                    ' first "/", and mirror is Val of the text starting six characters after that
                    ' "/". E.g. "xCol/-----7" gives transit "Col" and mirror "7".
                    textmat = Mid(textmat, existsname + 1)
                    existsname = InStr(textmat, "/")
                    transit = Mid(textmat, 2, existsname - 2)
                    textmat = Mid(textmat, existsname + 6)
                    mirror = Val(textmat)
                Catch ex As Exception
                    GoTo HideRows
                End Try
                Dim purposes As String = ""
                Dim temproot As String = ""
                ' The first letter of filec picks the database folder: "A" puts "A" directly
                ' before the file name, "B" uses the MMS folder under the startup path. Any other
                ' letter shows "庫位錯誤" and stops.
                If Mid(filec, 1, 1) = "A" Then
                    temproot = "A"
                ElseIf Mid(filec, 1, 1) = "B" Then
                    temproot = Application.StartupPath & "\MMS\"
                Else
                    DataGridViewX4.Rows.Clear()
                    DataGridViewX5.Rows.Clear()
                    NumericUpDown6.Value = 1
                    Label7.Text = "庫位錯誤"
                    PictureBox2.Image = Nothing
                    Exit Sub
                End If
                'Img查詢
                Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & temproot & "PictureBase.accdb") '定義OleDbConnection物件
                '**建立與資料庫的連線
                conn.Open()
                Dim sqlStr As String = "SELECT *FROM [Table] WHERE [編號]=?;" 'SQL查詢字串
                Dim comm As New OleDb.OleDbCommand(sqlStr, conn)   '建立OleDbCommand物件
                ' The key is filec without its first letter, e.g. "A12" → "12". If several rows
                ' match, purposes keeps column 0 of the last one.
                comm.Parameters.AddWithValue("@編號", Mid(filec, 2))
                Dim myReader As OleDb.OleDbDataReader = comm.ExecuteReader  '讀取資料
                Do While myReader.Read()

                    purposes = myReader(0) '得到名子
                Loop
                myReader.Close()
                comm.Dispose()

                Dim sqlimg As String = "SELECT *FROM [Img] WHERE [編號]=?"
                Dim commImg As New OleDb.OleDbCommand(sqlimg, conn) '傳查詢語句
                commImg.Parameters.AddWithValue("@編號", purposes)
                Dim readerImg As OleDbDataReader = commImg.ExecuteReader

                Do While readerImg.Read = True
                    Dim b As Byte()
                    ' Column 0 of each matching Img row is decoded as an image; with several rows,
                    ' the last one stays in PictureBox2.
                    b = readerImg.Item(0)
                    '放到流中
                    Dim s1 As New MemoryStream(b)
                    '获取图片
                    PictureBox2.Image = Image.FromStream(s1)
                Loop
                readerImg.Close()
                commImg.Dispose()
                'SQL語法查詢 該料庫備註字
                Dim sqlremarks As String = "SELECT  [" & Replace(transit, "]", "]]") & "]  FROM [Table] WHERE [編號]=?"
                Dim commremarks As New OleDb.OleDbCommand(sqlremarks, conn) '傳查詢語句
                commremarks.Parameters.AddWithValue("@編號", purposes)
                Dim readerremarks As OleDbDataReader = commremarks.ExecuteReader
                Do While readerremarks.Read = True
                    remarks = readerremarks(0) & ""

                Loop
                readerremarks.Close()
                commremarks.Dispose()
                'SQL語法查詢 位置對象資訊
                Dim sqlPosition As String = "SELECT  [位置],[狀態] FROM FileObject WHERE [格位]=?"
                Dim commpos As New OleDb.OleDbCommand(sqlPosition, conn) '傳查詢語句
                commpos.Parameters.AddWithValue("@格位", purposes)
                Dim readerpos As OleDbDataReader = commpos.ExecuteReader
                Do While readerpos.Read = True
                    Dim positions As String = readerpos(0)
                    Dim statuss As String = readerpos(1)
                    DataGridViewX5.Rows.Add(positions, statuss)
                Loop
                readerpos.Close()
                commpos.Dispose()
                conn.Close()
                conn.Dispose()


                'DGV顯示
                If filec <> "" Then
                    ' filec is non-empty here, because an empty value exits earlier. The remark
                    ' read above goes into cell 2 of this row, which the filter below reads back.
                    DataGridViewX4.Rows.Add(True, transit, remarks, SystemIDs, SerialN, Cell, Originalweight)
                End If
                ' A parsed value of 0 becomes 1 before it is given to NumericUpDown6.
                If CDbl(mirror) = 0 Then mirror = 1
                NumericUpDown6.Value = mirror


                For Each row As DataGridViewRow In DataGridViewX5.Rows
                    If row.Index = DataGridViewX5.Rows.Count Then
                        Exit For
                    End If
                    ' Each position name is searched in the rest of cell 16, and the number after
                    ' the next "/" goes into cell 2. E.g. with "P1/3.5,P2/4", row P2 gets 4 and
                    ' row P1 gets 3.5, because Val stops at the comma.
                    Dim intercept As Integer = InStr(textmat, row.Cells(0).Value.ToString)
                    If intercept = 0 Then
                        Continue For
                    Else
                        Dim temp As String = Mid(textmat, intercept)
                        Dim interceptb As Integer = InStr(temp, "/")
                        row.Cells(2).Value = Val(Mid(temp, interceptb + 1))

                    End If

                Next
' Also reached from both parse failures. All DataGridViewX5 rows are hidden first, then shown only
' when matched below.
HideRows:
                For Each row As DataGridViewRow In DataGridViewX5.Rows
                    row.Visible = False
                Next
                '更新材料倉位
                For Each row As DataGridViewRow In DataGridViewX5.Rows
                    ' The remark in cell 2 of DataGridViewX4's first row is split on + - * / ( ).
                    ' A position row becomes visible when any token equals its status; e.g.
                    ' "A+B*(C)" gives the tokens A, B, "", C, "".
                    Dim size As Integer = DataGridViewX4.Rows(0).Cells(2).Value.ToString.Length
                    Dim sbsplit2(size) As String
                    Dim sbsplit As String = DataGridViewX4.Rows(0).Cells(2).Value '公式分割
                    sbsplit2 = sbsplit.Split("+", "-", "*", "/", "(", ")")
                    For i = 0 To sbsplit2.Length - 1
                        If sbsplit2(i) = row.Cells(1).Value Then
                            row.Visible = True
                            Exit For
                        End If
                    Next
                Next
            End If
        End If
    End Sub


End Class
