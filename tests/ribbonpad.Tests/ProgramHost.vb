Imports System.IO

' The tests share one WinForms thread and one program folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests need to run the program's own code as the program runs it: its folder with the
''' data files the build makes, its main window with a project open and its controls used as the user
''' uses them, its databases read, and modal dialogs answered.
''' </summary>
Friend Module ProgramHost

    ''' <summary>
    ''' The program reads its data files under Application.StartupPath, which under the test host is
    ''' the host's folder. Copies the data files that the build puts beside ribbonpad.exe there, fresh
    ''' for each test that calls it.
    ''' </summary>
    Friend Sub PrepareProgramFolder()
        Dim source As String = Path.GetDirectoryName(New Uri(GetType(ribbonpad.frmMain).Assembly.CodeBase).LocalPath)
        Dim target As String = Application.StartupPath
        If String.Equals(Path.GetFullPath(source), Path.GetFullPath(target)) Then Return
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Select Case Path.GetExtension(file).ToLowerInvariant()
                Case ".dll", ".exe", ".pdb", ".json", ".config", ".xml"
                    Continue For
            End Select
            Dim copy As String = Path.Combine(target, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(copy))
            System.IO.File.Copy(file, copy, True)
        Next
    End Sub

    ''' <summary>The main window, created and shown as the program's start does (My.Forms.frmMain).</summary>
    Friend Function OpenMainWindow() As ribbonpad.frmMain
        PrepareProgramFolder()
        If ribbonpad.My.MyProject.Forms.frmMain IsNot Nothing Then ribbonpad.My.MyProject.Forms.frmMain.Dispose()
        ribbonpad.My.MyProject.Forms.frmMain = Nothing
        Dim main As ribbonpad.frmMain = ribbonpad.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' The project grid as opening a project leaves it (frmMain.OpenProject.vb): bound to the given table, the
    ''' project table (biao), with the given file named as the open project (LabelItem6).
    ''' </summary>
    Friend Sub BindProject(ByVal main As ribbonpad.frmMain, ByVal project As String, ByVal table As DataTable)
        main.LabelItem6.Text = project
        main.biao = table
        main.DataGridViewX2.DataSource = table
    End Sub

    ''' <summary>
    ''' The project grid bound to a copy of gclys holding the given rows, as after opening the project
    ''' named by the given file: each row gives its first cells, column 12 (the row key) gets a new GUID.
    ''' </summary>
    Friend Function OpenRows(ByVal main As ribbonpad.frmMain, ByVal project As String, ParamArray ByVal rows As Object()()) As DataTable
        Dim table As DataTable = main.AisbdDataSet.gclys.Copy()
        For Each values As Object() In rows
            Dim row As DataRow = table.NewRow()
            For i As Integer = 0 To values.Length - 1
                row(i) = values(i)
            Next
            row(12) = Guid.NewGuid().ToString()
            table.Rows.Add(row)
        Next
        BindProject(main, project, table)
        Application.DoEvents()
        Return table
    End Function

    ''' <summary>
    ''' Two project files, 工程A.mdb and 工程B.mdb (copies of the working database, as a project file
    ''' is), in a folder of the given name under the temp folder, made afresh; gives the folder.
    ''' </summary>
    Friend Function ProjectFolder(ByVal name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), name)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        For Each project As String In {"工程A.mdb", "工程B.mdb"}
            File.Copy(Path.Combine(Application.StartupPath, "data.mdb"), Path.Combine(folder, project))
        Next
        Return folder
    End Function

    ''' <summary>
    ''' A connection, not yet open, to a database file of the program folder (or to a full path)
    ''' through the program's OleDb (the replacement in its assembly).
    ''' </summary>
    Friend Function ProgramDatabase(ByVal file As String) As Common.DbConnection
        Dim oleDb As Type = GetType(ribbonpad.frmMain).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Return CType(Activator.CreateInstance(oleDb, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Application.StartupPath, file)), Common.DbConnection)
    End Function

    ''' <summary>Runs SQL on a program database (ProgramDatabase); gives the first column of the rows that it reads.</summary>
    Friend Function Query(ByVal file As String, ByVal sql As String) As String()
        Using connection As Common.DbConnection = ProgramDatabase(file)
            connection.Open()
            Dim command As Common.DbCommand = connection.CreateCommand()
            command.CommandText = sql
            Dim values As New List(Of String)
            Using reader As Common.DbDataReader = command.ExecuteReader()
                While reader.Read()
                    values.Add(reader(0) & "")
                End While
            End Using
            Return values.ToArray()
        End Using
    End Function

    ''' <summary>A control that the main window holds in a Private field (WithEvents property of the same name).</summary>
    Friend Function Member(Of T)(ByVal main As ribbonpad.frmMain, ByVal name As String) As T
        Return CType(GetType(ribbonpad.frmMain).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main, Nothing), T)
    End Function

    ''' <summary>Raises a control's event the way the control itself does (its protected On... method).</summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
        Application.DoEvents()
    End Sub

    ''' <summary>A left click in the middle of a grid cell: the mouse goes down and up there, which is a click.</summary>
    Friend Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        Dim box As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, box.X + box.Width \ 2, box.Y + box.Height \ 2, 0)
        Raise(grid, "OnMouseDown", e)
        Raise(grid, "OnMouseUp", e)
        Raise(grid, "OnMouseClick", e)
    End Sub

    ''' <summary>
    ''' A left click at a point of a control as the mouse makes it: the button's down and up messages
    ''' go to the control's window, so that the control takes the focus as on a real click, if it takes any.
    ''' </summary>
    Friend Sub MouseClick(ByVal target As Control, ByVal point As Point)
        Dim wndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim position As New IntPtr(point.Y << 16 Or point.X)
        wndProc.Invoke(target, New Object() {Message.Create(target.Handle, &H201, New IntPtr(1), position)})
        wndProc.Invoke(target, New Object() {Message.Create(target.Handle, &H202, IntPtr.Zero, position)})
        Application.DoEvents()
    End Sub

    ''' <summary>Types a text into a grid cell through its editing control, as the user edits it.</summary>
    Friend Sub EditCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>The values of a grid column, row by row, the grid's new row left out.</summary>
    Friend Function ColumnValues(ByVal grid As DataGridView, ByVal index As Integer) As IEnumerable(Of Object)
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(index).Value)
    End Function

    ''' <summary>The texts of a grid column (ColumnValues), a cell without a value giving "".</summary>
    Friend Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return ColumnValues(grid, index).Select(Function(value) CStr(value & "")).ToArray()
    End Function

    ''' <summary>The texts of a table column, row by row.</summary>
    Friend Function Values(ByVal table As DataTable, ByVal column As String) As String()
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) r(column).ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Answers the next modal dialog (a MessageBox, a TaskDialog or a modal form) with the given
    ''' result, and gives the texts it showed (its caption and its labels), once it has been answered.
    ''' </summary>
    Friend Function AnswerNextDialog(ByVal result As DialogResult) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Stop()
                Answer(dialog, result, shown)
            End Sub
        timer.Start()
        Return shown
    End Function

    ''' <summary>
    ''' Runs a job, answering every modal dialog that it shows with OK; gives the texts that those
    ''' dialogs showed (as AnswerNextDialog gives them).
    ''' </summary>
    Friend Function DialogsShownBy(ByVal job As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        Answer(dialog, DialogResult.OK, shown)
                    Next
                End Sub
            timer.Start()
            job()
            Application.DoEvents()
            timer.Stop()
        End Using
        Return shown
    End Function

    ' Adds a dialog's texts (its caption and its labels) to shown, and closes it with the result.
    Private Sub Answer(ByVal dialog As Form, ByVal result As DialogResult, ByVal shown As List(Of String))
        shown.Add(dialog.Text)
        AddTexts(dialog, shown)
        dialog.DialogResult = result
        dialog.Close()
    End Sub

    Private Sub AddTexts(ByVal parent As Control, ByVal shown As List(Of String))
        For Each child As Control In parent.Controls
            If child.Text <> "" Then shown.Add(child.Text)
            AddTexts(child, shown)
        Next
    End Sub

    ''' <summary>Closes the alert popups (AlertPopup) that are open.</summary>
    Friend Sub CloseAlerts()
        For Each popup As ribbonpad.AlertPopup In Application.OpenForms.OfType(Of ribbonpad.AlertPopup)().ToList()
            popup.Close()
        Next
    End Sub

    ' A job that loops without end can't be stopped from another thread under Mono, so if it has not
    ' come back in time the test host is ended, failing the run.
    Friend Sub MustReturn(ByVal job As Action)
        Using watchdog As New Threading.Timer(Sub(state) Environment.FailFast("The job did not come back: it loops without end."), Nothing, 20000, Threading.Timeout.Infinite)
            job()
        End Using
    End Sub
End Module
