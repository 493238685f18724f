Option Strict Off
Option Explicit On

Namespace aisbdDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function UpdateAddedRows(ByVal e As aisbdDataSet, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Me._resourceTotalAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceTotalAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByProjectDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按项目明细.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByProjectDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByProjectSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按项目汇总.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByProjectSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._laborSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人工汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._laborSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyAuxSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供辅材汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyAuxSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyElectricianAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供电工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyElectricianAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._laborDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人工明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._laborDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByCategoryDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按类别明细.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByCategoryDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._machineSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.机械汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._machineSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._auxMaterialDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.辅材明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._auxMaterialDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._auxMaterialSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.辅材汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._auxMaterialSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._machineDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.机械明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._machineDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByCategorySummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按类别汇总.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByCategorySummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByPartDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按部位明细.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByPartDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._resourceByPartSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.人材机按部位汇总.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._resourceByPartSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyTotalAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyTotalAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyMainDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供主材明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyMainDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyMainSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供主材汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyMainSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._mainSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.主材汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._mainSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gclysbj1Adapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gclysbj1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gclysbj1Adapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._costAnalysisAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.成本分析表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._costAnalysisAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._mainDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.主材明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._mainDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyPainterAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供油漆工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyPainterAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyMachineDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供机械明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyMachineDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyMachineSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供机械汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyMachineSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyAuxDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供辅材明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyAuxDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyCarpenterAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供木工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyCarpenterAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyMasonAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供瓦工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyMasonAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyOtherWorkerAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供其他工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyOtherWorkerAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyGeneralWorkerAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供普工.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyGeneralWorkerAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyLaborDetailAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供人工明细表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyLaborDetailAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgfcgsbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgfcgsb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgfcgsbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgfccgbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgfccgb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgfccgbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgfcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgfc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgfcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgjxAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgjx.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgjxAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgzccgbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgzccgb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgzccgbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgzcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgzc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgzcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgrgAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgrg.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgrgAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gsxxAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gsxx.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gsxxAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._fcjcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.fcjc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._fcjcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._clfxbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.clfxb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._clfxbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._blAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.bl.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._blAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gclqdAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gclqd.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gclqdAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gcxxAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gcxx.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gcxxAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gclysbjAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gclysbj.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gclysbjAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._gclysAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.gclys.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._gclysAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._ygzcgsbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.ygzcgsb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._ygzcgsbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._ygrgflbwgAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.ygrgflbwg.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._ygrgflbwgAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._ygfcgsbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.ygfcgsb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._ygfcgsbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._zcjcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.zcjc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._zcjcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._supplyLaborSummaryAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.乙供人工汇总表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._supplyLaborSummaryAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._priceDiffSupplyAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.价差甲供提取表.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._priceDiffSupplyAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._billOfQuantitiesAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.工程量清单.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._billOfQuantitiesAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._rgjcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.rgjc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._rgjcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._qdbwhzAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.qdbwhz.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._qdbwhzAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jxjcAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jxjc.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jxjcAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._jgzcgsbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.jgzcgsb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._jgzcgsbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._qdbwmxAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.qdbwmx.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._qdbwmxAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._qfbAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.qfb.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._qfbAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._qdxmmxAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.qdxmmx.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._qdxmmxAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            If (Me._qdxmhzAdapter Is Nothing) = False Then
                Dim updatedRows() As Global.System.Data.DataRow = e.qdxmhz.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If (updatedRows Is Nothing) = False AndAlso (0 < updatedRows.Length) Then
                    result = (result + Me._qdxmhzAdapter.Update(updatedRows))
                    allAddedRows.AddRange(updatedRows)
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' The adapters with their tables, in the order in which UpdateAddedRows writes them.
        ''' </summary>
        Private Function AdaptersInUpdateOrder(ByVal dataSet As aisbdDataSet) As Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)()
            Return New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)() { _
                Pair(Me._resourceTotalAdapter, dataSet.人材机总表), _
                Pair(Me._resourceByProjectDetailAdapter, dataSet.人材机按项目明细), _
                Pair(Me._resourceByProjectSummaryAdapter, dataSet.人材机按项目汇总), _
                Pair(Me._laborSummaryAdapter, dataSet.人工汇总表), _
                Pair(Me._supplyAuxSummaryAdapter, dataSet.乙供辅材汇总表), _
                Pair(Me._supplyElectricianAdapter, dataSet.乙供电工), _
                Pair(Me._laborDetailAdapter, dataSet.人工明细表), _
                Pair(Me._resourceByCategoryDetailAdapter, dataSet.人材机按类别明细), _
                Pair(Me._machineSummaryAdapter, dataSet.机械汇总表), _
                Pair(Me._auxMaterialDetailAdapter, dataSet.辅材明细表), _
                Pair(Me._auxMaterialSummaryAdapter, dataSet.辅材汇总表), _
                Pair(Me._machineDetailAdapter, dataSet.机械明细表), _
                Pair(Me._resourceByCategorySummaryAdapter, dataSet.人材机按类别汇总), _
                Pair(Me._resourceByPartDetailAdapter, dataSet.人材机按部位明细), _
                Pair(Me._resourceByPartSummaryAdapter, dataSet.人材机按部位汇总), _
                Pair(Me._supplyTotalAdapter, dataSet.乙供总表), _
                Pair(Me._supplyMainDetailAdapter, dataSet.乙供主材明细表), _
                Pair(Me._supplyMainSummaryAdapter, dataSet.乙供主材汇总表), _
                Pair(Me._mainSummaryAdapter, dataSet.主材汇总表), _
                Pair(Me._gclysbj1Adapter, dataSet.gclysbj1), _
                Pair(Me._costAnalysisAdapter, dataSet.成本分析表), _
                Pair(Me._mainDetailAdapter, dataSet.主材明细表), _
                Pair(Me._supplyPainterAdapter, dataSet.乙供油漆工), _
                Pair(Me._supplyMachineDetailAdapter, dataSet.乙供机械明细表), _
                Pair(Me._supplyMachineSummaryAdapter, dataSet.乙供机械汇总表), _
                Pair(Me._supplyAuxDetailAdapter, dataSet.乙供辅材明细表), _
                Pair(Me._supplyCarpenterAdapter, dataSet.乙供木工), _
                Pair(Me._supplyMasonAdapter, dataSet.乙供瓦工), _
                Pair(Me._supplyOtherWorkerAdapter, dataSet.乙供其他工), _
                Pair(Me._supplyGeneralWorkerAdapter, dataSet.乙供普工), _
                Pair(Me._supplyLaborDetailAdapter, dataSet.乙供人工明细表), _
                Pair(Me._jgfcgsbAdapter, dataSet.jgfcgsb), _
                Pair(Me._jgfccgbAdapter, dataSet.jgfccgb), _
                Pair(Me._jgfcAdapter, dataSet.jgfc), _
                Pair(Me._jgjxAdapter, dataSet.jgjx), _
                Pair(Me._jgzccgbAdapter, dataSet.jgzccgb), _
                Pair(Me._jgzcAdapter, dataSet.jgzc), _
                Pair(Me._jgrgAdapter, dataSet.jgrg), _
                Pair(Me._gsxxAdapter, dataSet.gsxx), _
                Pair(Me._fcjcAdapter, dataSet.fcjc), _
                Pair(Me._clfxbAdapter, dataSet.clfxb), _
                Pair(Me._blAdapter, dataSet.bl), _
                Pair(Me._gclqdAdapter, dataSet.gclqd), _
                Pair(Me._gcxxAdapter, dataSet.gcxx), _
                Pair(Me._gclysbjAdapter, dataSet.gclysbj), _
                Pair(Me._gclysAdapter, dataSet.gclys), _
                Pair(Me._ygzcgsbAdapter, dataSet.ygzcgsb), _
                Pair(Me._ygrgflbwgAdapter, dataSet.ygrgflbwg), _
                Pair(Me._ygfcgsbAdapter, dataSet.ygfcgsb), _
                Pair(Me._zcjcAdapter, dataSet.zcjc), _
                Pair(Me._supplyLaborSummaryAdapter, dataSet.乙供人工汇总表), _
                Pair(Me._priceDiffSupplyAdapter, dataSet.价差甲供提取表), _
                Pair(Me._billOfQuantitiesAdapter, dataSet.工程量清单), _
                Pair(Me._rgjcAdapter, dataSet.rgjc), _
                Pair(Me._qdbwhzAdapter, dataSet.qdbwhz), _
                Pair(Me._jxjcAdapter, dataSet.jxjc), _
                Pair(Me._jgzcgsbAdapter, dataSet.jgzcgsb), _
                Pair(Me._qdbwmxAdapter, dataSet.qdbwmx), _
                Pair(Me._qfbAdapter, dataSet.qfb), _
                Pair(Me._qdxmmxAdapter, dataSet.qdxmmx), _
                Pair(Me._qdxmhzAdapter, dataSet.qdxmhz)}
        End Function
        
        Private Shared Function Pair(ByVal adapter As TableAdapterBase, ByVal table As Global.System.Data.DataTable) As Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)
            Return New Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable)(adapter, table)
        End Function
        
        ''' <summary>
        ''' Update rows in top-down order; rows that UpdateAddedRows has just written are left out.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function UpdateChangedRows(ByVal dataSet As aisbdDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            For Each p As Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable) In Me.AdaptersInUpdateOrder(dataSet)
                If (p.Key Is Nothing) = False Then
                    Dim updatedRows() As Global.System.Data.DataRow = p.Value.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                    updatedRows = Global.System.Array.FindAll(updatedRows, Function(row) Not allAddedRows.Contains(row))
                    If (0 < updatedRows.Length) Then
                        result = (result + p.Key.Update(updatedRows))
                        allChangedRows.AddRange(updatedRows)
                    End If
                End If
            Next
            Return result
        End Function
        
        ''' <summary>
        ''' Delete rows in bottom-up order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function UpdateDeletedRows(ByVal dataSet As aisbdDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            Dim pairs() As Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable) = Me.AdaptersInUpdateOrder(dataSet)
            Global.System.Array.Reverse(pairs)
            For Each p As Global.System.Collections.Generic.KeyValuePair(Of TableAdapterBase, Global.System.Data.DataTable) In pairs
                If (p.Key Is Nothing) = False Then
                    Dim deletedRows() As Global.System.Data.DataRow = p.Value.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                    If (0 < deletedRows.Length) Then
                        result = (result + p.Key.Update(deletedRows))
                        allChangedRows.AddRange(deletedRows)
                    End If
                End If
            Next
            Return result
        End Function
    End Class
End Namespace
