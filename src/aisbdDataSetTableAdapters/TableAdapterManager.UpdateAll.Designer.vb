Option Strict Off
Option Explicit On

Namespace aisbdDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function UpdateAll(ByVal dataSet As aisbdDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._blAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._blAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._clfxbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._clfxbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._fcjcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fcjcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gclqdAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gclqdAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gclysAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gclysAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gclysbjAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gclysbjAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gcxxAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gcxxAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gsxxAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gsxxAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgfcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgfcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgfccgbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgfccgbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgfcgsbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgfcgsbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgjxAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgjxAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgrgAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgrgAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgzcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgzcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgzccgbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgzccgbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jgzcgsbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jgzcgsbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._jxjcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jxjcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._qdbwhzAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._qdbwhzAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._qdbwmxAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._qdbwmxAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._qdxmhzAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._qdxmhzAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._qdxmmxAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._qdxmmxAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._qfbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._qfbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._rgjcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rgjcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._ygfcgsbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._ygfcgsbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._ygrgflbwgAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._ygrgflbwgAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._ygzcgsbAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._ygzcgsbAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._zcjcAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._zcjcAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._billOfQuantitiesAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._billOfQuantitiesAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._priceDiffSupplyAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._priceDiffSupplyAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyLaborSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyLaborSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyLaborDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyLaborDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._auxMaterialSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._auxMaterialSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._auxMaterialDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._auxMaterialDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._machineSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._machineSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._machineDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._machineDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByPartSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByPartSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByPartDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByPartDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByCategorySummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByCategorySummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByCategoryDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByCategoryDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByProjectSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByProjectSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceByProjectDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceByProjectDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._resourceTotalAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._resourceTotalAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._laborSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._laborSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._laborDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._laborDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyElectricianAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyElectricianAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyAuxSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyAuxSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyAuxDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyAuxDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyMachineSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyMachineSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyMachineDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyMachineDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyCarpenterAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyCarpenterAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyGeneralWorkerAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyGeneralWorkerAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyOtherWorkerAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyOtherWorkerAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyMasonAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyMasonAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyPainterAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyPainterAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyMainSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyMainSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyMainDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyMainDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._supplyTotalAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._supplyTotalAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._mainSummaryAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mainSummaryAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._mainDetailAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mainDetailAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._costAnalysisAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._costAnalysisAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            If ((Not (Me._gclysbj1Adapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gclysbj1Adapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a given TableAdapterManager must use the same Connecti"& _
                        "on s"& _
                        "tring.")
            End If
            Dim connection As Global.System.Data.IDbConnection = Me.Connection
            If (connection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains TableAdapters which do not accept a custom connection.")
            End If
            Dim workConnOpened As Boolean = false
            If ((connection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                connection.Close
            End If
            If (connection.State = Global.System.Data.ConnectionState.Closed) Then
                connection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = connection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The current connection does not support transactions.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                '
                If (Not (Me._blAdapter) Is Nothing) Then
                    revertConnections.Add(Me._blAdapter, Me._blAdapter.Connection)
                    Me._blAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._blAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._blAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._blAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._blAdapter.Adapter)
                    End If
                End If
                If (Not (Me._clfxbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._clfxbAdapter, Me._clfxbAdapter.Connection)
                    Me._clfxbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._clfxbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._clfxbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._clfxbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._clfxbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fcjcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fcjcAdapter, Me._fcjcAdapter.Connection)
                    Me._fcjcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._fcjcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._fcjcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fcjcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fcjcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gclqdAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gclqdAdapter, Me._gclqdAdapter.Connection)
                    Me._gclqdAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gclqdAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gclqdAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gclqdAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gclqdAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gclysAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gclysAdapter, Me._gclysAdapter.Connection)
                    Me._gclysAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gclysAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gclysAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gclysAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gclysbjAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gclysbjAdapter, Me._gclysbjAdapter.Connection)
                    Me._gclysbjAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysbjAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gclysbjAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gclysbjAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gclysbjAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gcxxAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gcxxAdapter, Me._gcxxAdapter.Connection)
                    Me._gcxxAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gcxxAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gcxxAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gcxxAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gcxxAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gsxxAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gsxxAdapter, Me._gsxxAdapter.Connection)
                    Me._gsxxAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gsxxAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gsxxAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gsxxAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gsxxAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgfcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgfcAdapter, Me._jgfcAdapter.Connection)
                    Me._jgfcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgfcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgfcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgfcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgfccgbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgfccgbAdapter, Me._jgfccgbAdapter.Connection)
                    Me._jgfccgbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfccgbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgfccgbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgfccgbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgfccgbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgfcgsbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgfcgsbAdapter, Me._jgfcgsbAdapter.Connection)
                    Me._jgfcgsbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfcgsbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgfcgsbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgfcgsbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgfcgsbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgjxAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgjxAdapter, Me._jgjxAdapter.Connection)
                    Me._jgjxAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgjxAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgjxAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgjxAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgjxAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgrgAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgrgAdapter, Me._jgrgAdapter.Connection)
                    Me._jgrgAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgrgAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgrgAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgrgAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgrgAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgzcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgzcAdapter, Me._jgzcAdapter.Connection)
                    Me._jgzcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgzcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgzcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgzcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgzccgbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgzccgbAdapter, Me._jgzccgbAdapter.Connection)
                    Me._jgzccgbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzccgbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgzccgbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgzccgbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgzccgbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jgzcgsbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jgzcgsbAdapter, Me._jgzcgsbAdapter.Connection)
                    Me._jgzcgsbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzcgsbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jgzcgsbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jgzcgsbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jgzcgsbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jxjcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jxjcAdapter, Me._jxjcAdapter.Connection)
                    Me._jxjcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._jxjcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._jxjcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jxjcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jxjcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._qdbwhzAdapter) Is Nothing) Then
                    revertConnections.Add(Me._qdbwhzAdapter, Me._qdbwhzAdapter.Connection)
                    Me._qdbwhzAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._qdbwhzAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._qdbwhzAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._qdbwhzAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._qdbwhzAdapter.Adapter)
                    End If
                End If
                If (Not (Me._qdbwmxAdapter) Is Nothing) Then
                    revertConnections.Add(Me._qdbwmxAdapter, Me._qdbwmxAdapter.Connection)
                    Me._qdbwmxAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._qdbwmxAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._qdbwmxAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._qdbwmxAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._qdbwmxAdapter.Adapter)
                    End If
                End If
                If (Not (Me._qdxmhzAdapter) Is Nothing) Then
                    revertConnections.Add(Me._qdxmhzAdapter, Me._qdxmhzAdapter.Connection)
                    Me._qdxmhzAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._qdxmhzAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._qdxmhzAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._qdxmhzAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._qdxmhzAdapter.Adapter)
                    End If
                End If
                If (Not (Me._qdxmmxAdapter) Is Nothing) Then
                    revertConnections.Add(Me._qdxmmxAdapter, Me._qdxmmxAdapter.Connection)
                    Me._qdxmmxAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._qdxmmxAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._qdxmmxAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._qdxmmxAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._qdxmmxAdapter.Adapter)
                    End If
                End If
                If (Not (Me._qfbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._qfbAdapter, Me._qfbAdapter.Connection)
                    Me._qfbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._qfbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._qfbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._qfbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._qfbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rgjcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rgjcAdapter, Me._rgjcAdapter.Connection)
                    Me._rgjcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._rgjcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._rgjcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rgjcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rgjcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._ygfcgsbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._ygfcgsbAdapter, Me._ygfcgsbAdapter.Connection)
                    Me._ygfcgsbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._ygfcgsbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._ygfcgsbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._ygfcgsbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._ygfcgsbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._ygrgflbwgAdapter) Is Nothing) Then
                    revertConnections.Add(Me._ygrgflbwgAdapter, Me._ygrgflbwgAdapter.Connection)
                    Me._ygrgflbwgAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._ygrgflbwgAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._ygrgflbwgAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._ygrgflbwgAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._ygrgflbwgAdapter.Adapter)
                    End If
                End If
                If (Not (Me._ygzcgsbAdapter) Is Nothing) Then
                    revertConnections.Add(Me._ygzcgsbAdapter, Me._ygzcgsbAdapter.Connection)
                    Me._ygzcgsbAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._ygzcgsbAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._ygzcgsbAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._ygzcgsbAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._ygzcgsbAdapter.Adapter)
                    End If
                End If
                If (Not (Me._zcjcAdapter) Is Nothing) Then
                    revertConnections.Add(Me._zcjcAdapter, Me._zcjcAdapter.Connection)
                    Me._zcjcAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._zcjcAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._zcjcAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._zcjcAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._zcjcAdapter.Adapter)
                    End If
                End If
                If (Not (Me._billOfQuantitiesAdapter) Is Nothing) Then
                    revertConnections.Add(Me._billOfQuantitiesAdapter, Me._billOfQuantitiesAdapter.Connection)
                    Me._billOfQuantitiesAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._billOfQuantitiesAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._billOfQuantitiesAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._billOfQuantitiesAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._billOfQuantitiesAdapter.Adapter)
                    End If
                End If
                If (Not (Me._priceDiffSupplyAdapter) Is Nothing) Then
                    revertConnections.Add(Me._priceDiffSupplyAdapter, Me._priceDiffSupplyAdapter.Connection)
                    Me._priceDiffSupplyAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._priceDiffSupplyAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._priceDiffSupplyAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._priceDiffSupplyAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._priceDiffSupplyAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyLaborSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyLaborSummaryAdapter, Me._supplyLaborSummaryAdapter.Connection)
                    Me._supplyLaborSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyLaborSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyLaborSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyLaborSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyLaborSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyLaborDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyLaborDetailAdapter, Me._supplyLaborDetailAdapter.Connection)
                    Me._supplyLaborDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyLaborDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyLaborDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyLaborDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyLaborDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._auxMaterialSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._auxMaterialSummaryAdapter, Me._auxMaterialSummaryAdapter.Connection)
                    Me._auxMaterialSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._auxMaterialSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._auxMaterialSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._auxMaterialSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._auxMaterialSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._auxMaterialDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._auxMaterialDetailAdapter, Me._auxMaterialDetailAdapter.Connection)
                    Me._auxMaterialDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._auxMaterialDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._auxMaterialDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._auxMaterialDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._auxMaterialDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._machineSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._machineSummaryAdapter, Me._machineSummaryAdapter.Connection)
                    Me._machineSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._machineSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._machineSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._machineSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._machineSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._machineDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._machineDetailAdapter, Me._machineDetailAdapter.Connection)
                    Me._machineDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._machineDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._machineDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._machineDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._machineDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByPartSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByPartSummaryAdapter, Me._resourceByPartSummaryAdapter.Connection)
                    Me._resourceByPartSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByPartSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByPartSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByPartSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByPartSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByPartDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByPartDetailAdapter, Me._resourceByPartDetailAdapter.Connection)
                    Me._resourceByPartDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByPartDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByPartDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByPartDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByPartDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByCategorySummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByCategorySummaryAdapter, Me._resourceByCategorySummaryAdapter.Connection)
                    Me._resourceByCategorySummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByCategorySummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByCategorySummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByCategorySummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByCategorySummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByCategoryDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByCategoryDetailAdapter, Me._resourceByCategoryDetailAdapter.Connection)
                    Me._resourceByCategoryDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByCategoryDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByCategoryDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByCategoryDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByCategoryDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByProjectSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByProjectSummaryAdapter, Me._resourceByProjectSummaryAdapter.Connection)
                    Me._resourceByProjectSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByProjectSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByProjectSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByProjectSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByProjectSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceByProjectDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceByProjectDetailAdapter, Me._resourceByProjectDetailAdapter.Connection)
                    Me._resourceByProjectDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByProjectDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceByProjectDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceByProjectDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceByProjectDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._resourceTotalAdapter) Is Nothing) Then
                    revertConnections.Add(Me._resourceTotalAdapter, Me._resourceTotalAdapter.Connection)
                    Me._resourceTotalAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceTotalAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._resourceTotalAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._resourceTotalAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._resourceTotalAdapter.Adapter)
                    End If
                End If
                If (Not (Me._laborSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._laborSummaryAdapter, Me._laborSummaryAdapter.Connection)
                    Me._laborSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._laborSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._laborSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._laborSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._laborSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._laborDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._laborDetailAdapter, Me._laborDetailAdapter.Connection)
                    Me._laborDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._laborDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._laborDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._laborDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._laborDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyElectricianAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyElectricianAdapter, Me._supplyElectricianAdapter.Connection)
                    Me._supplyElectricianAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyElectricianAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyElectricianAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyElectricianAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyElectricianAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyAuxSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyAuxSummaryAdapter, Me._supplyAuxSummaryAdapter.Connection)
                    Me._supplyAuxSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyAuxSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyAuxSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyAuxSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyAuxSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyAuxDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyAuxDetailAdapter, Me._supplyAuxDetailAdapter.Connection)
                    Me._supplyAuxDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyAuxDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyAuxDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyAuxDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyAuxDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyMachineSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyMachineSummaryAdapter, Me._supplyMachineSummaryAdapter.Connection)
                    Me._supplyMachineSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMachineSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyMachineSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyMachineSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyMachineSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyMachineDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyMachineDetailAdapter, Me._supplyMachineDetailAdapter.Connection)
                    Me._supplyMachineDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMachineDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyMachineDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyMachineDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyMachineDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyCarpenterAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyCarpenterAdapter, Me._supplyCarpenterAdapter.Connection)
                    Me._supplyCarpenterAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyCarpenterAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyCarpenterAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyCarpenterAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyCarpenterAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyGeneralWorkerAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyGeneralWorkerAdapter, Me._supplyGeneralWorkerAdapter.Connection)
                    Me._supplyGeneralWorkerAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyGeneralWorkerAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyGeneralWorkerAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyGeneralWorkerAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyGeneralWorkerAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyOtherWorkerAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyOtherWorkerAdapter, Me._supplyOtherWorkerAdapter.Connection)
                    Me._supplyOtherWorkerAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyOtherWorkerAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyOtherWorkerAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyOtherWorkerAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyOtherWorkerAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyMasonAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyMasonAdapter, Me._supplyMasonAdapter.Connection)
                    Me._supplyMasonAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMasonAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyMasonAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyMasonAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyMasonAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyPainterAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyPainterAdapter, Me._supplyPainterAdapter.Connection)
                    Me._supplyPainterAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyPainterAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyPainterAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyPainterAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyPainterAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyMainSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyMainSummaryAdapter, Me._supplyMainSummaryAdapter.Connection)
                    Me._supplyMainSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMainSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyMainSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyMainSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyMainSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyMainDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyMainDetailAdapter, Me._supplyMainDetailAdapter.Connection)
                    Me._supplyMainDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMainDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyMainDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyMainDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyMainDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._supplyTotalAdapter) Is Nothing) Then
                    revertConnections.Add(Me._supplyTotalAdapter, Me._supplyTotalAdapter.Connection)
                    Me._supplyTotalAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyTotalAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._supplyTotalAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._supplyTotalAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._supplyTotalAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mainSummaryAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mainSummaryAdapter, Me._mainSummaryAdapter.Connection)
                    Me._mainSummaryAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._mainSummaryAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._mainSummaryAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mainSummaryAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mainSummaryAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mainDetailAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mainDetailAdapter, Me._mainDetailAdapter.Connection)
                    Me._mainDetailAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._mainDetailAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._mainDetailAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mainDetailAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mainDetailAdapter.Adapter)
                    End If
                End If
                If (Not (Me._costAnalysisAdapter) Is Nothing) Then
                    revertConnections.Add(Me._costAnalysisAdapter, Me._costAnalysisAdapter.Connection)
                    Me._costAnalysisAdapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._costAnalysisAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._costAnalysisAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._costAnalysisAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._costAnalysisAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gclysbj1Adapter) Is Nothing) Then
                    revertConnections.Add(Me._gclysbj1Adapter, Me._gclysbj1Adapter.Connection)
                    Me._gclysbj1Adapter.Connection = CType(connection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysbj1Adapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gclysbj1Adapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gclysbj1Adapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gclysbj1Adapter.Adapter)
                    End If
                End If
                '
                '---- Perform updates -----------
                '
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateChangedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateAddedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateAddedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateChangedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '
                '---- Commit updates -----------
                '
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    connection.Close
                End If
                If (Not (Me._blAdapter) Is Nothing) Then
                    Me._blAdapter.Connection = CType(revertConnections(Me._blAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._blAdapter.Transaction = Nothing
                End If
                If (Not (Me._clfxbAdapter) Is Nothing) Then
                    Me._clfxbAdapter.Connection = CType(revertConnections(Me._clfxbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._clfxbAdapter.Transaction = Nothing
                End If
                If (Not (Me._fcjcAdapter) Is Nothing) Then
                    Me._fcjcAdapter.Connection = CType(revertConnections(Me._fcjcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._fcjcAdapter.Transaction = Nothing
                End If
                If (Not (Me._gclqdAdapter) Is Nothing) Then
                    Me._gclqdAdapter.Connection = CType(revertConnections(Me._gclqdAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gclqdAdapter.Transaction = Nothing
                End If
                If (Not (Me._gclysAdapter) Is Nothing) Then
                    Me._gclysAdapter.Connection = CType(revertConnections(Me._gclysAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysAdapter.Transaction = Nothing
                End If
                If (Not (Me._gclysbjAdapter) Is Nothing) Then
                    Me._gclysbjAdapter.Connection = CType(revertConnections(Me._gclysbjAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysbjAdapter.Transaction = Nothing
                End If
                If (Not (Me._gcxxAdapter) Is Nothing) Then
                    Me._gcxxAdapter.Connection = CType(revertConnections(Me._gcxxAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gcxxAdapter.Transaction = Nothing
                End If
                If (Not (Me._gsxxAdapter) Is Nothing) Then
                    Me._gsxxAdapter.Connection = CType(revertConnections(Me._gsxxAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gsxxAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgfcAdapter) Is Nothing) Then
                    Me._jgfcAdapter.Connection = CType(revertConnections(Me._jgfcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfcAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgfccgbAdapter) Is Nothing) Then
                    Me._jgfccgbAdapter.Connection = CType(revertConnections(Me._jgfccgbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfccgbAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgfcgsbAdapter) Is Nothing) Then
                    Me._jgfcgsbAdapter.Connection = CType(revertConnections(Me._jgfcgsbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgfcgsbAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgjxAdapter) Is Nothing) Then
                    Me._jgjxAdapter.Connection = CType(revertConnections(Me._jgjxAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgjxAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgrgAdapter) Is Nothing) Then
                    Me._jgrgAdapter.Connection = CType(revertConnections(Me._jgrgAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgrgAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgzcAdapter) Is Nothing) Then
                    Me._jgzcAdapter.Connection = CType(revertConnections(Me._jgzcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzcAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgzccgbAdapter) Is Nothing) Then
                    Me._jgzccgbAdapter.Connection = CType(revertConnections(Me._jgzccgbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzccgbAdapter.Transaction = Nothing
                End If
                If (Not (Me._jgzcgsbAdapter) Is Nothing) Then
                    Me._jgzcgsbAdapter.Connection = CType(revertConnections(Me._jgzcgsbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jgzcgsbAdapter.Transaction = Nothing
                End If
                If (Not (Me._jxjcAdapter) Is Nothing) Then
                    Me._jxjcAdapter.Connection = CType(revertConnections(Me._jxjcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._jxjcAdapter.Transaction = Nothing
                End If
                If (Not (Me._qdbwhzAdapter) Is Nothing) Then
                    Me._qdbwhzAdapter.Connection = CType(revertConnections(Me._qdbwhzAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._qdbwhzAdapter.Transaction = Nothing
                End If
                If (Not (Me._qdbwmxAdapter) Is Nothing) Then
                    Me._qdbwmxAdapter.Connection = CType(revertConnections(Me._qdbwmxAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._qdbwmxAdapter.Transaction = Nothing
                End If
                If (Not (Me._qdxmhzAdapter) Is Nothing) Then
                    Me._qdxmhzAdapter.Connection = CType(revertConnections(Me._qdxmhzAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._qdxmhzAdapter.Transaction = Nothing
                End If
                If (Not (Me._qdxmmxAdapter) Is Nothing) Then
                    Me._qdxmmxAdapter.Connection = CType(revertConnections(Me._qdxmmxAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._qdxmmxAdapter.Transaction = Nothing
                End If
                If (Not (Me._qfbAdapter) Is Nothing) Then
                    Me._qfbAdapter.Connection = CType(revertConnections(Me._qfbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._qfbAdapter.Transaction = Nothing
                End If
                If (Not (Me._rgjcAdapter) Is Nothing) Then
                    Me._rgjcAdapter.Connection = CType(revertConnections(Me._rgjcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._rgjcAdapter.Transaction = Nothing
                End If
                If (Not (Me._ygfcgsbAdapter) Is Nothing) Then
                    Me._ygfcgsbAdapter.Connection = CType(revertConnections(Me._ygfcgsbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._ygfcgsbAdapter.Transaction = Nothing
                End If
                If (Not (Me._ygrgflbwgAdapter) Is Nothing) Then
                    Me._ygrgflbwgAdapter.Connection = CType(revertConnections(Me._ygrgflbwgAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._ygrgflbwgAdapter.Transaction = Nothing
                End If
                If (Not (Me._ygzcgsbAdapter) Is Nothing) Then
                    Me._ygzcgsbAdapter.Connection = CType(revertConnections(Me._ygzcgsbAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._ygzcgsbAdapter.Transaction = Nothing
                End If
                If (Not (Me._zcjcAdapter) Is Nothing) Then
                    Me._zcjcAdapter.Connection = CType(revertConnections(Me._zcjcAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._zcjcAdapter.Transaction = Nothing
                End If
                If (Not (Me._billOfQuantitiesAdapter) Is Nothing) Then
                    Me._billOfQuantitiesAdapter.Connection = CType(revertConnections(Me._billOfQuantitiesAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._billOfQuantitiesAdapter.Transaction = Nothing
                End If
                If (Not (Me._priceDiffSupplyAdapter) Is Nothing) Then
                    Me._priceDiffSupplyAdapter.Connection = CType(revertConnections(Me._priceDiffSupplyAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._priceDiffSupplyAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyLaborSummaryAdapter) Is Nothing) Then
                    Me._supplyLaborSummaryAdapter.Connection = CType(revertConnections(Me._supplyLaborSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyLaborSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyLaborDetailAdapter) Is Nothing) Then
                    Me._supplyLaborDetailAdapter.Connection = CType(revertConnections(Me._supplyLaborDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyLaborDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._auxMaterialSummaryAdapter) Is Nothing) Then
                    Me._auxMaterialSummaryAdapter.Connection = CType(revertConnections(Me._auxMaterialSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._auxMaterialSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._auxMaterialDetailAdapter) Is Nothing) Then
                    Me._auxMaterialDetailAdapter.Connection = CType(revertConnections(Me._auxMaterialDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._auxMaterialDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._machineSummaryAdapter) Is Nothing) Then
                    Me._machineSummaryAdapter.Connection = CType(revertConnections(Me._machineSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._machineSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._machineDetailAdapter) Is Nothing) Then
                    Me._machineDetailAdapter.Connection = CType(revertConnections(Me._machineDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._machineDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByPartSummaryAdapter) Is Nothing) Then
                    Me._resourceByPartSummaryAdapter.Connection = CType(revertConnections(Me._resourceByPartSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByPartSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByPartDetailAdapter) Is Nothing) Then
                    Me._resourceByPartDetailAdapter.Connection = CType(revertConnections(Me._resourceByPartDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByPartDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByCategorySummaryAdapter) Is Nothing) Then
                    Me._resourceByCategorySummaryAdapter.Connection = CType(revertConnections(Me._resourceByCategorySummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByCategorySummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByCategoryDetailAdapter) Is Nothing) Then
                    Me._resourceByCategoryDetailAdapter.Connection = CType(revertConnections(Me._resourceByCategoryDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByCategoryDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByProjectSummaryAdapter) Is Nothing) Then
                    Me._resourceByProjectSummaryAdapter.Connection = CType(revertConnections(Me._resourceByProjectSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByProjectSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceByProjectDetailAdapter) Is Nothing) Then
                    Me._resourceByProjectDetailAdapter.Connection = CType(revertConnections(Me._resourceByProjectDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceByProjectDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._resourceTotalAdapter) Is Nothing) Then
                    Me._resourceTotalAdapter.Connection = CType(revertConnections(Me._resourceTotalAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._resourceTotalAdapter.Transaction = Nothing
                End If
                If (Not (Me._laborSummaryAdapter) Is Nothing) Then
                    Me._laborSummaryAdapter.Connection = CType(revertConnections(Me._laborSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._laborSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._laborDetailAdapter) Is Nothing) Then
                    Me._laborDetailAdapter.Connection = CType(revertConnections(Me._laborDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._laborDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyElectricianAdapter) Is Nothing) Then
                    Me._supplyElectricianAdapter.Connection = CType(revertConnections(Me._supplyElectricianAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyElectricianAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyAuxSummaryAdapter) Is Nothing) Then
                    Me._supplyAuxSummaryAdapter.Connection = CType(revertConnections(Me._supplyAuxSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyAuxSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyAuxDetailAdapter) Is Nothing) Then
                    Me._supplyAuxDetailAdapter.Connection = CType(revertConnections(Me._supplyAuxDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyAuxDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyMachineSummaryAdapter) Is Nothing) Then
                    Me._supplyMachineSummaryAdapter.Connection = CType(revertConnections(Me._supplyMachineSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMachineSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyMachineDetailAdapter) Is Nothing) Then
                    Me._supplyMachineDetailAdapter.Connection = CType(revertConnections(Me._supplyMachineDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMachineDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyCarpenterAdapter) Is Nothing) Then
                    Me._supplyCarpenterAdapter.Connection = CType(revertConnections(Me._supplyCarpenterAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyCarpenterAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyGeneralWorkerAdapter) Is Nothing) Then
                    Me._supplyGeneralWorkerAdapter.Connection = CType(revertConnections(Me._supplyGeneralWorkerAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyGeneralWorkerAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyOtherWorkerAdapter) Is Nothing) Then
                    Me._supplyOtherWorkerAdapter.Connection = CType(revertConnections(Me._supplyOtherWorkerAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyOtherWorkerAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyMasonAdapter) Is Nothing) Then
                    Me._supplyMasonAdapter.Connection = CType(revertConnections(Me._supplyMasonAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMasonAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyPainterAdapter) Is Nothing) Then
                    Me._supplyPainterAdapter.Connection = CType(revertConnections(Me._supplyPainterAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyPainterAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyMainSummaryAdapter) Is Nothing) Then
                    Me._supplyMainSummaryAdapter.Connection = CType(revertConnections(Me._supplyMainSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMainSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyMainDetailAdapter) Is Nothing) Then
                    Me._supplyMainDetailAdapter.Connection = CType(revertConnections(Me._supplyMainDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyMainDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._supplyTotalAdapter) Is Nothing) Then
                    Me._supplyTotalAdapter.Connection = CType(revertConnections(Me._supplyTotalAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._supplyTotalAdapter.Transaction = Nothing
                End If
                If (Not (Me._mainSummaryAdapter) Is Nothing) Then
                    Me._mainSummaryAdapter.Connection = CType(revertConnections(Me._mainSummaryAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._mainSummaryAdapter.Transaction = Nothing
                End If
                If (Not (Me._mainDetailAdapter) Is Nothing) Then
                    Me._mainDetailAdapter.Connection = CType(revertConnections(Me._mainDetailAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._mainDetailAdapter.Transaction = Nothing
                End If
                If (Not (Me._costAnalysisAdapter) Is Nothing) Then
                    Me._costAnalysisAdapter.Connection = CType(revertConnections(Me._costAnalysisAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._costAnalysisAdapter.Transaction = Nothing
                End If
                If (Not (Me._gclysbj1Adapter) Is Nothing) Then
                    Me._gclysbj1Adapter.Connection = CType(revertConnections(Me._gclysbj1Adapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gclysbj1Adapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overridable Function MatchTableAdapterConnection(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
            If (Not (Me._connection) Is Nothing) Then
                Return true
            End If
            If ((Me.Connection Is Nothing)  _
                        OrElse (inputConnection Is Nothing)) Then
                Return true
            End If
            If String.Equals(Me.Connection.ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
                Return true
            End If
            Return false
        End Function
        
    End Class
    
End Namespace
