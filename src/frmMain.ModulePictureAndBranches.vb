' Event handlers on the main form for a tree-and-grid browser, a script evaluator and a template
' picture kept in a local Access database. Clicking DataGridViewX7 expands the TreeView5 branch
' matching the clicked row, and clicking DataGridViewX17 folds or unfolds rows nested under the
' clicked "->" path. The clear-menu handler and the context-menu preview both work on the Module
' table of TempModule.mdb and on PictureBox3.
Imports Autodesk.AutoCAD
Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports System.Drawing.Image
Imports System.io
Imports System.IO.MemoryStream
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Needs at least a root node with one child, and matches each grandchild against the text
    ''' before the first "," or the first "][" in cell 1. For example "P1,x" gives "P1" and "Q][R"
    ''' gives "Q"; with neither separator, both keys are the whole string.
    ''' </summary>
    Private Sub ExpandTreeToSelectedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX7.MouseClick
       
        If DataGridViewX7.Rows.Count = 0 Then Exit Sub
        TreeView5.CollapseAll()
        TreeView5.Nodes.Item(0).Expand()
        TreeView5.Nodes.Item(0).Nodes.Item(0).Expand()
        Dim ss As String = DataGridViewX7.CurrentRow.Cells(1).Value
        Dim se() As String = Split(ss, ",")
        Dim sw() As String = Split(ss, "][")
        For j As Integer = 0 To TreeView5.Nodes.Item(0).Nodes.Item(0).Nodes.Count - 1
            If TreeView5.Nodes.Item(0).Nodes.Item(0).Nodes(j).Text = se(0) Or TreeView5.Nodes.Item(0).Nodes.Item(0).Nodes(j).Text = sw(0) Then
                TreeView5.Nodes.Item(0).Nodes.Item(0).Nodes(j).Expand()
            Else
                TreeView5.Nodes.Item(0).Nodes.Item(0).Nodes(j).Collapse()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Wraps the expression as the body of a VBScript function f and runs it, so "2*3+1" returns 7.
    ''' Any error returns the string "0" rather than a number, so callers receive an Object of
    ''' either kind.
    ''' </summary>
    Private Function EvaluateScript(ByVal e As String) As Object
        'Evaluate  a String expression:
        Try
            Dim se As New MSScriptControl.ScriptControlClass
            se.Language = "vbscript"
            Dim ss As String = "function f() f = " + e + " end function"
            se.AddCode(ss)
            Return se.Run("f")
        Catch ex As Exception
            Return "0"
        End Try
    End Function

    Private Sub ExecuteCommandAndClearPicture(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清除模板图片ToolStripMenuItem.Click
        'Delete Module
        Dim myConn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Application.StartupPath + "\TempModule.mdb;PersistSecurityInfo=False")
        ' Deletes every row of the Module table. If the delete throws, the Finally block still
        ' releases the connection, the exception propagates, and the picture is not cleared.
        Dim sqlstr As String = "delete from Module"
        Dim myComm As New OleDbCommand(sqlstr, myConn)
        Try
            myConn.Open()
            myComm.ExecuteNonQuery()
        Finally
            myComm.Dispose()
            myConn.Close()
            myConn.Dispose()
        End Try
        'Delete Module
        PictureBox3.Image = Nothing
    End Sub
    ''' <summary>
    ''' Runs each time the context menu opens. Every row's bytes are decoded in turn, so the last
    ''' row's image is the one shown, and an empty table leaves the picture blank.
    ''' </summary>
    Private Sub LoadImageFromDatabase(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        'Module Prview
        PictureBox3.Image = Nothing
        Dim myConn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Application.StartupPath + "\TempModule.mdb;PersistSecurityInfo=False")
        Dim mySelect As String = "select data from module"
        Dim myComm As New OleDbCommand(mySelect, myConn)
        Dim temp() As Byte
        Dim myReader As OleDbDataReader = Nothing
        Try
            myConn.Open()
            myReader = myComm.ExecuteReader
            Dim m As System.IO.MemoryStream
            Do While myReader.Read
                temp = myReader(0)
                ' Each stream is left open because Image.FromStream needs its stream for as long
                ' as the image is used.
                m = New System.IO.MemoryStream(temp)
                PictureBox3.Image = Image.FromStream(m)
            Loop
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            myComm.Dispose()
            myConn.Close()
            myConn.Dispose()
        End Try
        'Module Prview
    End Sub

    ''' <summary>
    ''' Toggles the rows below the clicked one that hold deeper "-&gt;" paths starting with the
    ''' clicked text. Visible ones are hidden, and hidden ones are shown only if they contain
    ''' exactly one more "空格-&gt;" than the clicked text. For example, clicking "A-&gt;B" folds
    ''' "A-&gt;B-&gt;C".
    ''' </summary>
    Private Sub FilterRowsByPrefix(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewX17.MouseClick
        If DataGridViewX17.Rows.Count = 0 Then Exit Sub
        ' Appending "" turns an empty cell into an empty string instead of Nothing.
        Dim symble As String = DataGridViewX17.Rows(DataGridViewX17.CurrentRow.Index).Cells(0).Value & ""
        ' Stops at Count-2 because each step reads row j+1.
        For j As Integer = DataGridViewX17.CurrentRow.Index To DataGridViewX17.Rows.Count - 2
            ' Leaves the loop once the first character changes, since that row is outside the
            ' clicked group.
            If Mid(DataGridViewX17.Rows(j + 1).Cells(0).Value, 1, 1) <> Mid(DataGridViewX17.Rows(j).Cells(0).Value, 1, 1) Then Exit For
            If Split(DataGridViewX17.Rows(j + 1).Cells(0).Value, "->").Length > Split(symble, "->").Length Then
                If Mid(DataGridViewX17.Rows(j + 1).Cells(0).Value, 1, symble.Length) = symble Then
                    If DataGridViewX17.Rows(j + 1).Visible Then
                        DataGridViewX17.Rows(j + 1).Visible = False
                    Else
                        If Split(DataGridViewX17.Rows(j + 1).Cells(0).Value, "空格->").Length - 1 = Split(symble, "空格->").Length Then
                            DataGridViewX17.Rows(j + 1).Visible = True
                        End If
                    End If
                Else
                    ' The first deeper row that lacks the clicked prefix also ends the scan.
                    Exit For
                End If
            End If
        Next
    End Sub
End Class
