' Handles clicks in the category tree. A node that already has children is only expanded or
' collapsed, and the node named 100000000 refreshes the grid. Any other leaf gets child nodes from
' two Access databases. The leaf's Name gives a numeric prefix for a query on password.MDB, and
' its Text is passed as the match parameter. If that query adds nothing, item rows from DATA.MDB
' whose itemcode equals the Name are added instead. NumberGridRows renumbers grid rows from the
' index held in hang_chexiao.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' First grid row index that NumberGridRows renumbers; rows before it keep their value.
    ''' </summary>
    Public hang_chexiao As Integer
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents DataGridViewX2 As DevComponents.DotNetBar.Controls.DataGridViewX

    Private Sub OnCategoryNodeSelected2(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim idtype As Integer
        Dim cmd As OleDbCommand
        Dim aa As OleDbConnection
        Dim drhy As OleDbDataReader

        If TreeView1.SelectedNode.Nodes.Count <> 0 Then
            If TreeView1.SelectedNode.IsExpanded Then
                TreeView1.SelectedNode.Collapse()
            Else
                TreeView1.SelectedNode.Expand()
            End If
        Else

            If TreeView1.SelectedNode.Name = "100000000" Then
                ' An empty LabelItem6 means no project exists, so an alert asking for one opens in
                ' the bottom-right corner of the working area instead.
                If LabelItem6.Text = "" Then
                    Dim Frmsuoding As New AlertPopup
                    Frmsuoding.labelX2.Text = "请创建新项目。"
                    Frmsuoding.BackColor2 = Color.PaleVioletRed
                    Dim rect1 As Rectangle = Screen.GetWorkingArea(Me)
                    Frmsuoding.Location = New Point(rect1.Right - Frmsuoding.Width, rect1.Bottom - Frmsuoding.Height)
                    Frmsuoding.ShowDialog()

                Else
                    RefreshGridFromDatabase()
                    TreeView1.SelectedNode.SelectedImageIndex = 9
                End If
                Exit Sub
            End If
            ' The text pattern picks the image for the node and its new children; text matching
            ' none leaves idtype at 0.
            If Mid(TreeView1.SelectedNode.Text, 3, 1) = "-" Or Mid(TreeView1.SelectedNode.Text, 4, 1) = "-" Then
                idtype = 3
                TreeView1.SelectedNode.SelectedImageIndex = 2
            ElseIf Mid(TreeView1.SelectedNode.Text, 3, 1) = "D" Or Mid(TreeView1.SelectedNode.Text, 4, 1) = "D" Then
                idtype = 5
                TreeView1.SelectedNode.SelectedImageIndex = 4
            ElseIf Mid(TreeView1.SelectedNode.Text, 2, 2) = "/J" Then
                idtype = 7
                TreeView1.SelectedNode.SelectedImageIndex = 6
            ElseIf Mid(TreeView1.SelectedNode.Text, 2, 2) = "/R" Then
                idtype = 9
                TreeView1.SelectedNode.SelectedImageIndex = 8
            End If
            Dim a As Integer
            a = 0
            Dim c As String
            c = TreeView1.SelectedNode.Text
            ' From here on, failing statements are skipped. A non-numeric Name leaves a at 0, so
            ' the loop doesn't run and s is 1.
            On Error Resume Next 'getid过程出错，找不到对象
            a = CInt(Microsoft.VisualBasic.Left(TreeView1.SelectedNode.Name, 9))
            ' Strips trailing zero pairs. For example, Name 120300000 becomes 1203000 and then
            ' 12030, which is not a multiple of 100, so a = 12030 and s = 5.
            While a <> 0 AndAlso a / 100 = Fix(a / 100)
                a = CInt(a / 100)
            End While
            Dim s As Integer
            s = Len(a.ToString)
            aa = New OleDbConnection("Provider=Microsoft.Jet.OleDB.4.0;Data Source=" + Application.StartupPath + "\password.MDB")
            Dim temp As String = ""
            Dim i As Integer
            ' Pads to 8 digits, so s = 5 gives temp = "000".
            For i = 1 To 8 - s
                temp = "0" + temp
            Next
            Dim str_temp As String = CStr(a)
            ' The prefix and s are built into the SQL text. Only the node text is a parameter,
            ' compared with name after padding it with zeros and keeping the right 20 characters.
            Dim strsql As String = "select " + str_temp + "+" + temp + "+right('000000000'+cstr(val(substring(name,1,len(name)-" + CStr(s + 1) + "))+1),8) from [fromataa] where [fromataa].name=right('000000000'+?,20)"

            cmd = New OleDbCommand(strsql, aa)
            cmd.Parameters.AddWithValue("?", c)
            aa.Open()
            drhy = cmd.ExecuteReader
            If TreeView1.SelectedNode.Nodes.Count = 0 Then

                While drhy IsNot Nothing AndAlso drhy.Read

                    ' Each row's first column becomes the child key and its second column the
                    ' text.
                    TreeView1.SelectedNode.Nodes.Add(CStr(drhy(0)), CStr(drhy(1)), idtype)
                    TreeView1.SelectedNode.Expand()

                End While

                ' The fallback runs only when the first query added no children.
                If TreeView1.SelectedNode.Nodes.Count = 0 Then
                    Dim aaT_item As OleDbConnection
                    aaT_item = New OleDbConnection("Provider=Microsoft.Jet.OleDB.4.0;Data Source=" + Application.StartupPath + "\DATA.MDB")
                    Dim strsqlt_item As String = "select * from [t_item] where [t_item].itemcode=?"
                    Dim cmdt_item As OleDbCommand
                    cmdt_item = New OleDbCommand(strsqlt_item, aaT_item)
                    cmdt_item.Parameters.AddWithValue("?", TreeView1.SelectedNode.Name)
                    aaT_item.Open()
                    Dim drhyt_item As OleDbDataReader
                    drhyt_item = cmdt_item.ExecuteReader

                    While drhyt_item.Read()
                        ' Rows with an empty second column are skipped, and the others become
                        ' children without a key.
                        If (drhyt_item(1).ToString + "" = "") Then

                        Else
                            TreeView1.SelectedNode.Nodes.Add("", CStr(drhyt_item(1)))
                            TreeView1.SelectedNode.Expand()
                        End If

                    End While
                    aaT_item.Close()
                    aaT_item.Dispose()
                    drhyt_item.Close()
                    cmdt_item.Dispose()
                End If

            End If
            aa.Close()
            aa.Dispose()
            drhy.Close()
            cmd.Dispose()
        End If
    End Sub

    Private Sub NumberGridRows()
        ' Numbers are 1-based, so row index 4 shows 5. If hang_chexiao is past the last row,
        ' nothing changes.
        For i As Integer = hang_chexiao To DataGridViewX2.Rows.Count - 1
            DataGridViewX2.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub
End Class
