Option Strict Off
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' The base of the typed tables of aisbdDataSet and djeskDataSet: it makes the columns from a list
''' of names, in order, and sets the primary key. The columns are text, because the forms write
''' numbers and empty strings into the same cells (gclys columns 5 and 7; Form3 copies grid cells
''' into the quota rows); a key named Id is the table's AutoNumber (new rows count down from -1
''' until the database numbers them).
''' </summary>
Public MustInherit Class DataTableBase
    Inherits Global.System.Data.DataTable

    Protected Sub New(ByVal tableName As String, ByVal columnNames As String, Optional ByVal keyName As String = "Id")
        MyBase.New(tableName)
        For Each columnName As String In columnNames.Split(","c)
            Me.Columns.Add(columnName, GetType(String))
        Next
        Dim key As DataColumn = Me.Columns(keyName)
        If keyName = "Id" Then
            key.DataType = GetType(Integer)
            key.AutoIncrement = True
            key.AutoIncrementSeed = -1
            key.AutoIncrementStep = -1
        End If
        Me.PrimaryKey = New DataColumn() {key}
    End Sub
End Class

''' <summary>
''' The plumbing that the table adapters of aisbdDataSet and djeskDataSet share: the connection, the
''' transaction, the OleDbDataAdapter with its select, insert, update and delete commands,
''' ClearBeforeFill, Fill and Update. The commands are Jet SQL built from the columns and the key
''' of the adapter's typed table, with ? parameters in column order.
''' </summary>
Public MustInherit Class TableAdapterBase
    Inherits Global.System.ComponentModel.Component

    Private ReadOnly _table As DataTable
    Private ReadOnly _connectionString As String
    Private _adapter As OleDbDataAdapter
    Private _connection As OleDbConnection
    Private _transaction As OleDbTransaction

    Protected Sub New(ByVal table As DataTable, ByVal connectionString As String)
        MyBase.New()
        Me._table = table
        Me._connectionString = connectionString
        Me.ClearBeforeFill = True
    End Sub

    Friend ReadOnly Property Adapter() As OleDbDataAdapter
        Get
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter()
            End If
            Return Me._adapter
        End Get
    End Property

    Friend Property Connection() As OleDbConnection
        Get
            If (Me._connection Is Nothing) Then
                Me.InitConnection()
            End If
            Return Me._connection
        End Get
        Set(ByVal value As OleDbConnection)
            Me._connection = value
            For Each command As OleDbCommand In Me.Commands()
                command.Connection = value
            Next
        End Set
    End Property

    Friend Property Transaction() As OleDbTransaction
        Get
            Return Me._transaction
        End Get
        Set(ByVal value As OleDbTransaction)
            Me._transaction = value
            For Each command As OleDbCommand In Me.Commands()
                command.Transaction = value
            Next
        End Set
    End Property

    Public Property ClearBeforeFill() As Boolean

    Private Function Commands() As OleDbCommand()
        Return New OleDbCommand() {Me.Adapter.SelectCommand, Me.Adapter.InsertCommand, Me.Adapter.UpdateCommand, Me.Adapter.DeleteCommand}
    End Function

    Private Sub InitConnection()
        ' |DataDirectory| is the program's folder, as for a Windows program not deployed by ClickOnce.
        Me._connection = New OleDbConnection(Me._connectionString.Replace("|DataDirectory|", Application.StartupPath))
    End Sub

    Private Sub InitAdapter()
        Dim name As String = "[" & Me._table.TableName & "]"
        Dim key As DataColumn = Me._table.PrimaryKey(0)
        Dim columns As New List(Of DataColumn)(Me._table.Columns.Cast(Of DataColumn)())
        Dim written As List(Of DataColumn) = columns.FindAll(Function(c) Not c.AutoIncrement)
        Dim keyMatch As String = " WHERE ([" & key.ColumnName & "] = ?)"
        Me._adapter = New OleDbDataAdapter()
        Me._adapter.TableMappings.Add("Table", Me._table.TableName)
        Me._adapter.SelectCommand = Me.NewCommand("SELECT " & String.Join(", ", columns.ConvertAll(Function(c) "[" & c.ColumnName & "]")) & " FROM " & name, New List(Of DataColumn), Nothing)
        Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO " & name & " (" & String.Join(", ", written.ConvertAll(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", written.ConvertAll(Function(c) "?")) & ")", written, Nothing)
        Me._adapter.UpdateCommand = Me.NewCommand("UPDATE " & name & " SET " & String.Join(", ", written.ConvertAll(Function(c) "[" & c.ColumnName & "] = ?")) & keyMatch, written, key)
        Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM " & name & keyMatch, New List(Of DataColumn), key)
    End Sub

    ' A command on this adapter's connection, with a parameter for the current value of each of the
    ' given columns, then one for the original value of the key, if given.
    Private Function NewCommand(ByVal sql As String, ByVal columns As List(Of DataColumn), ByVal key As DataColumn) As OleDbCommand
        Dim command As New OleDbCommand(sql, Me.Connection)
        For Each column As DataColumn In columns
            command.Parameters.Add(New OleDbParameter With {.ParameterName = column.ColumnName, .SourceColumn = column.ColumnName, .SourceVersion = DataRowVersion.Current})
        Next
        If (Not key Is Nothing) Then
            command.Parameters.Add(New OleDbParameter With {.ParameterName = "Original_" & key.ColumnName, .SourceColumn = key.ColumnName, .SourceVersion = DataRowVersion.Original})
        End If
        Return command
    End Function

    Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
        If Me.ClearBeforeFill Then
            dataTable.Clear()
        End If
        Return Me.Adapter.Fill(dataTable)
    End Function

    Public Overridable Function Update(ByVal dataRows() As DataRow) As Integer
        Return Me.Adapter.Update(dataRows)
    End Function
End Class

Namespace aisbdDataSetTableAdapters

    ''' <summary>The table adapters of aisbdDataSet, on the database of aisbdConnectionString.</summary>
    Public MustInherit Class aisbdTableAdapter(Of T As {DataTable, New})
        Inherits TableAdapterBase
        Protected Sub New()
            MyBase.New(New T(), Global.ribbonpad.My.MySettings.Default.aisbdConnectionString)
        End Sub
    End Class

    Partial Public Class blTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.blDataTable)
    End Class

    Partial Public Class clfxbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.clfxbDataTable)
    End Class

    Partial Public Class fcjcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.fcjcDataTable)
    End Class

    Partial Public Class gclqdTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gclqdDataTable)
    End Class

    Partial Public Class gclysTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gclysDataTable)
    End Class

    Partial Public Class gclysbjTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gclysbjDataTable)
    End Class

    Partial Public Class gcxxTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gcxxDataTable)
    End Class

    Partial Public Class gsxxTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gsxxDataTable)
    End Class

    Partial Public Class jgfcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgfcDataTable)
    End Class

    Partial Public Class jgfccgbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgfccgbDataTable)
    End Class

    Partial Public Class jgfcgsbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgfcgsbDataTable)
    End Class

    Partial Public Class jgjxTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgjxDataTable)
    End Class

    Partial Public Class jgrgTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgrgDataTable)
    End Class

    Partial Public Class jgzcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgzcDataTable)
    End Class

    Partial Public Class jgzccgbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgzccgbDataTable)
    End Class

    Partial Public Class jgzcgsbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jgzcgsbDataTable)
    End Class

    Partial Public Class jxjcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.jxjcDataTable)
    End Class

    Partial Public Class qdbwhzTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.qdbwhzDataTable)
    End Class

    Partial Public Class qdbwmxTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.qdbwmxDataTable)
    End Class

    Partial Public Class qdxmhzTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.qdxmhzDataTable)
    End Class

    Partial Public Class qdxmmxTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.qdxmmxDataTable)
    End Class

    Partial Public Class qfbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.qfbDataTable)
    End Class

    Partial Public Class rgjcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.rgjcDataTable)
    End Class

    Partial Public Class ygfcgsbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.ygfcgsbDataTable)
    End Class

    Partial Public Class ygrgflbwgTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.ygrgflbwgDataTable)
    End Class

    Partial Public Class ygzcgsbTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.ygzcgsbDataTable)
    End Class

    Partial Public Class zcjcTableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.zcjcDataTable)
    End Class

    Partial Public Class 工程量清单TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.工程量清单DataTable)
    End Class

    Partial Public Class 价差甲供提取表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.价差甲供提取表DataTable)
    End Class

    Partial Public Class 乙供人工汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供人工汇总表DataTable)
    End Class

    Partial Public Class 乙供人工明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供人工明细表DataTable)
    End Class

    Partial Public Class 辅材汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.辅材汇总表DataTable)
    End Class

    Partial Public Class 辅材明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.辅材明细表DataTable)
    End Class

    Partial Public Class 机械汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.机械汇总表DataTable)
    End Class

    Partial Public Class 机械明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.机械明细表DataTable)
    End Class

    Partial Public Class 人材机按部位汇总TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按部位汇总DataTable)
    End Class

    Partial Public Class 人材机按部位明细TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按部位明细DataTable)
    End Class

    Partial Public Class 人材机按类别汇总TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按类别汇总DataTable)
    End Class

    Partial Public Class 人材机按类别明细TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按类别明细DataTable)
    End Class

    Partial Public Class 人材机按项目汇总TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按项目汇总DataTable)
    End Class

    Partial Public Class 人材机按项目明细TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机按项目明细DataTable)
    End Class

    Partial Public Class 人材机总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人材机总表DataTable)
    End Class

    Partial Public Class 人工汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人工汇总表DataTable)
    End Class

    Partial Public Class 人工明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.人工明细表DataTable)
    End Class

    Partial Public Class 乙供电工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供电工DataTable)
    End Class

    Partial Public Class 乙供辅材汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供辅材汇总表DataTable)
    End Class

    Partial Public Class 乙供辅材明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供辅材明细表DataTable)
    End Class

    Partial Public Class 乙供机械汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供机械汇总表DataTable)
    End Class

    Partial Public Class 乙供机械明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供机械明细表DataTable)
    End Class

    Partial Public Class 乙供木工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供木工DataTable)
    End Class

    Partial Public Class 乙供普工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供普工DataTable)
    End Class

    Partial Public Class 乙供其他工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供其他工DataTable)
    End Class

    Partial Public Class 乙供瓦工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供瓦工DataTable)
    End Class

    Partial Public Class 乙供油漆工TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供油漆工DataTable)
    End Class

    Partial Public Class 乙供主材汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供主材汇总表DataTable)
    End Class

    Partial Public Class 乙供主材明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供主材明细表DataTable)
    End Class

    Partial Public Class 乙供总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.乙供总表DataTable)
    End Class

    Partial Public Class 主材汇总表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.主材汇总表DataTable)
    End Class

    Partial Public Class 主材明细表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.主材明细表DataTable)
    End Class

    Partial Public Class 成本分析表TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.成本分析表DataTable)
    End Class

    Partial Public Class gclysbj1TableAdapter
        Inherits aisbdTableAdapter(Of aisbdDataSet.gclysbj1DataTable)
    End Class

End Namespace
