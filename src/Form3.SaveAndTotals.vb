' Edits one row of the main form's grid from a secondary window. The window totals several
' material lists, copies the totals and texts back, then closes. CalculateTotals reads quantity
' and per-unit columns from four list grids and sums them into the single summary row of
' DataGridViewX2, then derives a percentage from those sums. SaveCurrentRow may run
' CalculateTotals first, then copies that summary row, the text boxes and each list, flattened to
' text, into the current row of Form1.DataGridViewX3. Choosing a node in TreeView1 appends that
' node's records from an Access database to DataGridViewX1.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.String
Imports DevComponents.DotNetBar.Controls
Partial Public Class Form3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Controls read and written by the handlers below. WithEvents lets a method attach through a
    ''' Handles clause, as LoadEntriesFromDatabase does for TreeView1.AfterSelect.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents DataGridViewX2 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewX6 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX8 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX7 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    Private Sub OnCloseClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs a current cell in Form1.DataGridViewX3 and a first row in DataGridViewX2, or the
    ''' indexing below throws before anything is written.
    ''' </summary>
    Private Sub SaveCurrentRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonX4.Click

        ' Recalculating before any copy makes cells 3 to 9 of the summary row reflect the lists as
        ' they are now; when CheckBox1 is cleared, whatever totals were last shown are saved.
        If CheckBox1.Checked Then CalculateTotals()

        Dim seç = Form1.DataGridViewX3.CurrentCell.RowIndex

        Form1.DataGridViewX3.Rows(seç).Cells(3).Value = DataGridViewX2.Rows(0).Cells(1).Value
        Form1.DataGridViewX3.Rows(seç).Cells(4).Value = DataGridViewX2.Rows(0).Cells(2).Value
        Form1.DataGridViewX3.Rows(seç).Cells(1).Value = TextBox2.Text
        Form1.DataGridViewX3.Rows(seç).Cells(2).Value = TextBox1.Text
        Form1.DataGridViewX3.Rows(seç).Cells(16).Value = RichTextBox1.Text
        Form1.DataGridViewX3.Rows(seç).Cells(17).Value = RichTextBox2.Text

        Form1.DataGridViewX3.Rows(seç).Cells(5).Value = DataGridViewX2.Rows(0).Cells(3).Value
        Form1.DataGridViewX3.Rows(seç).Cells(6).Value = DataGridViewX2.Rows(0).Cells(4).Value
        Form1.DataGridViewX3.Rows(seç).Cells(7).Value = DataGridViewX2.Rows(0).Cells(5).Value
        Form1.DataGridViewX3.Rows(seç).Cells(8).Value = DataGridViewX2.Rows(0).Cells(6).Value
        Form1.DataGridViewX3.Rows(seç).Cells(9).Value = DataGridViewX2.Rows(0).Cells(7).Value
        Form1.DataGridViewX3.Rows(seç).Cells(10).Value = DataGridViewX2.Rows(0).Cells(8).Value
        Form1.DataGridViewX3.Rows(seç).Cells(11).Value = DataGridViewX2.Rows(0).Cells(9).Value

        Dim yazı = ""
        For i As Integer = 0 To DataGridViewX1.Rows.Count - 1
            ' Each row becomes "name=quantity；", the form in which LoadFromSelectedQuotaRow reads the list
            ' back, so the main grid holds one text per list.
            yazı += DataGridViewX1.Rows(i).Cells(1).Value & "=" & DataGridViewX1.Rows(i).Cells(2).Value & "；"
        Next
        Form1.DataGridViewX3.Rows(seç).Cells(12).Value = (yazı)

        Dim yazıim = ""
        For i As Integer = 0 To DataGridViewX7.Rows.Count - 1
            ' The field order is name, cells 4 to 7 (the "/" path), then quantity last. Readers of
            ' column 13 depend on this order.
            yazıim += DataGridViewX7.Rows(i).Cells(1).Value & "/" & DataGridViewX7.Rows(i).Cells(4).Value & "/" & DataGridViewX7.Rows(i).Cells(5).Value & "/" & DataGridViewX7.Rows(i).Cells(6).Value & "/" & DataGridViewX7.Rows(i).Cells(7).Value & "=" & DataGridViewX7.Rows(i).Cells(2).Value & "；"
        Next
        Form1.DataGridViewX3.Rows(seç).Cells(13).Value = (yazıim)

        Dim yazıba = ""
        For i As Integer = 0 To DataGridViewX8.Rows.Count - 1
            ' Same layout as column 13, built from DataGridViewX8: name, cells 4 to 7 joined by
            ' "/", then "=" and the quantity from cell 2.
            yazıba += DataGridViewX8.Rows(i).Cells(1).Value & "/" & DataGridViewX8.Rows(i).Cells(4).Value & "/" & DataGridViewX8.Rows(i).Cells(5).Value & "/" & DataGridViewX8.Rows(i).Cells(6).Value & "/" & DataGridViewX8.Rows(i).Cells(7).Value & "=" & DataGridViewX8.Rows(i).Cells(2).Value & "；"
        Next
        Form1.DataGridViewX3.Rows(seç).Cells(14).Value = (yazıba)

        Dim yazıaks = ""
        For i As Integer = 0 To DataGridViewX6.Rows.Count - 1
            ' DataGridViewX6 uses the short "name=quantity；" form, like column 12.
            yazıaks += DataGridViewX6.Rows(i).Cells(1).Value & "=" & DataGridViewX6.Rows(i).Cells(2).Value & "；"
        Next

        Form1.DataGridViewX3.Rows(seç).Cells(15).Value = (yazıaks)

        ' Close runs first so the form's closing events fire; Dispose then releases the window, so
        ' it cannot be shown again.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CalculateTotals()
        TabControl1.SelectedTab = TabItem1

        ' <malzeme ---> ham maddeler >
        Dim o_miktar2 As Single
        Dim toplam_ham, toplam_su, toplam_seker, toplam_diger As Single
        Dim irate_adet As Single
        Dim toplam_kar, toplam_yuzde, toplam_kar2, toplam_yuzde2 As Single
        Dim toplam_su2, toplam_kar25, toplam_yuzde25, toplam_su25 As Single

        ' For each DataGridViewX6 row, cell 2 is the quantity and cells 4, 5 and 6 are per-unit
        ' amounts. Val turns blank or non-numeric text into 0, so such a row adds nothing to the
        ' sums.
        If DataGridViewX6.Rows.Count <> 0 Then
            Dim ntl As Integer
            ntl = (DataGridViewX6.Rows.Count) - 1
            For i As Integer = 0 To ntl
                toplam_ham = toplam_ham + Val(DataGridViewX6.Rows(i).Cells(2).Value) * +Val(DataGridViewX6.Rows(i).Cells(4).Value) 'toplam_ham
                toplam_seker = toplam_seker + Val(DataGridViewX6.Rows(i).Cells(2).Value) * +Val(DataGridViewX6.Rows(i).Cells(5).Value) ' toplam_seker 
                toplam_diger = toplam_diger + Val(DataGridViewX6.Rows(i).Cells(2).Value) * +Val(DataGridViewX6.Rows(i).Cells(6).Value)  ' toplam_diger
            Next
        End If
        '< irmalık malzeme-->
        If DataGridViewX7.Rows.Count <> 0 Then
            Dim kb As Integer
            kb = DataGridViewX7.Rows.Count
            Dim ntl23 As Integer
            ntl23 = kb - 1
            For i As Integer = 0 To ntl23
                ' Cell 12 acts as a multiplier; when it is not numeric, the row counts once.
                ' Example: quantity 2, cell 8 of 3 and a blank cell 12 add 2 × 3 × 1 = 6 to
                ' toplam_kar.
                If IsNumeric(DataGridViewX7.Rows(i).Cells(12).Value) Then
                    irate_adet = DataGridViewX7.Rows(i).Cells(12).Value
                Else
                    irate_adet = 1
                End If
                toplam_kar = toplam_kar + Val(DataGridViewX7.Rows(i).Cells(2).Value) * +Val(DataGridViewX7.Rows(i).Cells(8).Value) * irate_adet
                toplam_yuzde = toplam_yuzde + Val(DataGridViewX7.Rows(i).Cells(2).Value) * +Val(DataGridViewX7.Rows(i).Cells(9).Value) * irate_adet
                toplam_su = toplam_su + Val(DataGridViewX7.Rows(i).Cells(2).Value) * +Val(DataGridViewX7.Rows(i).Cells(10).Value) * irate_adet
            Next
        End If

        ' <--premise ve yan malzeme -->

        Dim ra_adet As Integer
        ra_adet = DataGridViewX8.Rows.Count
        If ra_adet <> 0 Then
            Dim ram_adet As Integer
            ram_adet = ra_adet - 1
            For i As Integer = 0 To ram_adet
                ' Appending "" turns an empty cell into empty text, which IsNumeric rejects, so
                ' the multiplier falls back to 1.
                If IsNumeric(DataGridViewX8.Rows(i).Cells(12).Value & "") Then
                    o_miktar2 = DataGridViewX8.Rows(i).Cells(12).Value
                Else
                    o_miktar2 = 1
                End If
                toplam_kar2 = toplam_kar2 + Val(DataGridViewX8.Rows(i).Cells(2).Value & "") * +Val(DataGridViewX8.Rows(i).Cells(8).Value) * o_miktar2
                toplam_yuzde2 = toplam_yuzde2 + Val(DataGridViewX8.Rows(i).Cells(2).Value & "") * +Val(DataGridViewX8.Rows(i).Cells(9).Value & "") * o_miktar2
                toplam_su2 = toplam_su2 + Val(DataGridViewX8.Rows(i).Cells(2).Value & "") * +Val(DataGridViewX8.Rows(i).Cells(10).Value & "") * o_miktar2
            Next
        End If

        ' <-- yan malzeme -->

        Dim ntl25 As Integer
        ' DataGridViewX1 has no multiplier column; each row adds quantity times cells 4, 5 and 6,
        ' the columns filled from mikyüzde, degyüzde and mikdar when rows are loaded from the
        ' database.
        ntl25 = DataGridViewX1.Rows.Count
        For i As Integer = 0 To ntl25 - 1
            toplam_kar25 = toplam_kar25 + Val(DataGridViewX1.Rows(i).Cells(2).Value) * +Val(DataGridViewX1.Rows(i).Cells(4).Value)
            toplam_yuzde25 = toplam_yuzde25 + Val(DataGridViewX1.Rows(i).Cells(2).Value) * +Val(DataGridViewX1.Rows(i).Cells(5).Value)
            toplam_su25 = toplam_su25 + Val(DataGridViewX1.Rows(i).Cells(2).Value) * +Val(DataGridViewX1.Rows(i).Cells(6).Value)
        Next

        ' Each summary cell combines matching columns across the lists: cell 3 sums every first
        ' product, cell 4 every second and cell 5 every third. Cells 7, 8 and 9 keep single groups
        ' of the first products.
        DataGridViewX2.Rows(0).Cells(9).Value = Math.Round(toplam_ham, 2)                            'hammadde
        DataGridViewX2.Rows(0).Cells(8).Value = Math.Round(toplam_kar2 + toplam_kar, 2)          'preimise
        DataGridViewX2.Rows(0).Cells(7).Value = Math.Round(toplam_kar25, 2)                       ' yannmalzeme
        DataGridViewX2.Rows(0).Cells(5).Value = Math.Round(toplam_diger + toplam_su2 + toplam_su + toplam_su25, 2)   'su
        DataGridViewX2.Rows(0).Cells(4).Value = Math.Round(toplam_seker + toplam_yuzde2 + toplam_yuzde + toplam_yuzde25, 2)  'yüzde
        DataGridViewX2.Rows(0).Cells(3).Value = Math.Round(toplam_ham + toplam_kar2 + toplam_kar + toplam_kar25, 2) 'toplam
        ' The ratio is (cell 3 total − cell 5 total) / cell 3 total, shown as a percentage.
        ' Example: totals of 20 and 4 give (20 − 4) / 20 = 0.8, rounded, times 100, giving "80%".
        DataGridViewX2.Rows(0).Cells(6).Value = Math.Round(((toplam_ham + toplam_kar2 + toplam_kar + toplam_kar25 - (toplam_diger + toplam_su2 + toplam_su + toplam_su25)) / (toplam_ham + toplam_kar2 + toplam_kar + toplam_kar25)), 2) * 100 & "%" ' kar fire
        ' A zero result is shown as an empty cell instead of "0%".
        If DataGridViewX2.Rows(0).Cells(6).Value = "0%" Then DataGridViewX2.Rows(0).Cells(6).Value = ""

    End Sub
    'hesapla
    Private Sub OnRecalculateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonX3.Click
        CalculateTotals()
    End Sub

    Private Sub LoadEntriesFromDatabase(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' Opens ribbon.mdb from the application's startup folder through the Jet OLE DB provider,
        ' one connection per node selection.
        Dim baglanti As New OleDbConnection("PROVIDER=MICROSOFT.JET.OLEDB.4.0;DATA SOURCE=" & Application.StartupPath & "\ribbon.mdb")
        Dim komut As OleDbCommand
        Dim dr As OleDbDataReader

        ' OleDb binds "?" placeholders by position, so the name given to AddWithValue only labels
        ' the value; the selected node's text is the filter.
        komut = New OleDbCommand("select * from devtreeview where treename = ?", baglanti)
        komut.Parameters.AddWithValue("treename", TreeView1.SelectedNode.Text)
        baglanti.Open()
        dr = komut.ExecuteReader
        While dr.Read = True
            With DataGridViewX1.Rows
                ' Rows are appended without clearing the grid, so selecting the same node again
                ' adds its records a second time. Column 0 numbers rows from the current count
                ' plus one. Column 2, the quantity used in the totals and saved text, starts empty
                ' for the user to fill.
                .Add(DataGridViewX1.Rows.Count + 1,
                TreeView1.SelectedNode.Text, _
                "",
                dr("proname"),
                dr("mikyüzde"),
                dr("degyüzde"),
                dr("mikdar"),
                dr("birim"))
            End With
        End While
        ' The reader is closed before the connection, which it depends on while open.
        dr.Close()
        dr.Dispose()

        baglanti.Close()
        baglanti.Dispose()
    End Sub

End Class
