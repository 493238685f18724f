Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Opens a project: the file chosen in OpenFileDialog1 is loaded by its FileOk handlers
    ''' (LoadDatabaseIntoGrids, SaveImageToDatabase). Nothing else shows that dialog.
    ''' </summary>
    Private Sub ShowOpenProjectDialog(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a project file through OpenFileDialog10, whose FileOk handler is LoadDatabaseFromFile.
    ''' Nothing else shows that dialog.
    ''' </summary>
    Private Sub ShowProjectFileDialog(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        OpenFileDialog10.ShowDialog()
    End Sub

    ''' <summary>Opens the quota library editor.</summary>
    Private Sub OpenQuotaEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        My.Forms.Form1.Show()
    End Sub

    ''' <summary>
    ''' Opens the component catalogue, which fills the component panel (DataGridViewX4, DataGridViewX5,
    ''' Label7 and PictureBox2) with the component chosen in it.
    ''' </summary>
    Private Sub OpenComponentCatalogue(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem36.Click
        My.Forms.Form3构件.Show()
    End Sub

    ''' <summary>
    ''' Commits a tick in DataGridViewX6 as soon as it is clicked, so that HandleGridCellClick, which
    ''' runs next on the same click, reads the box's new state from its Value.
    ''' </summary>
    Private Sub CommitCheckBoxEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        DataGridViewX6.EndEdit()
    End Sub

End Class
