Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents SuperTabControl4 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents SuperTabItem21 As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx

    Private Sub LoadFileList(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonItem79.Click
        TabControl1.SelectedTab = TabItem1
        SuperTabControl4.SelectedTab = SuperTabItem21
        Dim myr As Microsoft.VisualBasic.MyServices.FileSystemProxy = My.Computer.FileSystem
        Dim projects As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = myr.GetFiles(Application.StartupPath & "\Apps\", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, ProtectionHost.StringTable.VcgeGGTmI(663040))
        ListViewEx1.Items.Clear()
        Dim c As Integer = 0

        For Each project As String In projects
            Dim l1 As Integer = project.LastIndexOf("-")
            Dim l2 As Integer = project.LastIndexOf(".")
            ' Mid is 1-based, so starting at l1 + 2 begins just after the last "-", and l2 - l1 -
            ' 1 stops before the last ".". For example, "...\a-Demo.x" gives "Demo". With no "-",
            ' the name starts at the beginning of the path.
            Dim n As String = Mid(project, l1 + 2, l2 - l1 - 1)
            Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(project)
            ListViewEx1.Items.Add(n)
            ' c equals the index of the item just added only because the list was cleared first.
            ListViewEx1.Items(c).SubItems.Add(fi.LastWriteTime.ToString)
            ListViewEx1.Items(c).SubItems.Add(fi.Length.ToString)
            c += 1
        Next
    End Sub

    Private Sub OnListViewMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDown
    End Sub
End Class
