' Displays one of several dozen embedded RDLC reports in ReportViewer58 whenever the user picks a
' node in TreeView4, choosing the report purely by the node's caption text. Every branch runs the
' same sequence: reset the viewer, bind the gcxx table under the dataset name DataSet8, point the
' local report at an embedded .rdlc definition, bind one or two more AisbdDataSet tables under the
' dataset names that definition declares, set the zoom, and refresh to render. The viewer and the
' typed dataset are form-level state shared across selections. This handler fills no table itself,
' so a report shows whatever rows its tables hold at the moment the node is chosen. Any exception
' raised while a branch sets up the viewer is caught and shown in a DotNetBar task dialog instead
' of propagating.
Imports DevComponents.DotNetBar
Imports Microsoft.Reporting.WinForms

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' WinForms raises this after the selection in TreeView4 has changed, so clicking the node that
    ''' is already selected does not raise it again. To rebuild the same report after its tables
    ''' change, the user has to select another node and then come back. The e argument is not read;
    ''' the branch is chosen from TreeView4.SelectedNode, which here is the node just selected.
    ''' </summary>
    Private Sub ShowReportForSelection(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView4.AfterSelect
        ' The Try covers the whole dispatch. A failure in any branch ends the handler at the
        ' Catch, even one thrown after Reset has already cleared the viewer, and the viewer keeps
        ' whatever partly configured state it had reached.
        Try
            ' Select Case compares the whole caption string, so each Case must match the node text
            ' character for character. That includes the full-width parentheses in "单体预算 （2）", the
            ' space before them and Latin codes such as "jgzcgsb2". Because whole strings are
            ' compared, near-identical captions such as "1-5表" and "1-5表人工明细表" never collide. A
            ' caption matching no Case falls through silently and the viewer keeps the previous
            ' report. If SelectedNode were Nothing, reading Text would throw a
            ' NullReferenceException, which the Catch reports.
            Select Case TreeView4.SelectedNode.Text
                ' Unlike the budget branches below, this one binds qdbwmx under the name dsdtlld
                ' and uses page-width zoom without setting ZoomPercent.
                Case "量单"
                    ' Reset returns the viewer to its default state with a fresh local report,
                    ' discarding the report path and every data source added by the previous
                    ' selection. Without it, the DataSources collection would keep the earlier
                    ' sources and grow with each click.
                    Me.ReportViewer58.Reset()
                    ' Every branch binds gcxx under the name DataSet8 first, so every template
                    ' used here is expected to declare a dataset called DataSet8. The
                    ' ReportDataSource name is matched against the dataset names inside the .rdlc,
                    ' not against the table's own name.
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    ' The resource name is the root namespace ribbonpad followed by the .rdlc file
                    ' name, and it resolves only if that file is compiled as an embedded resource.
                    ' Renaming the file or the root namespace makes this string miss. Setting it
                    ' after the first Add causes no trouble, because sources are matched to the
                    ' definition only when the report is processed.
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.单体量单1.rdlc"
                    ' dsdtlld is the dataset name this template declares for its rows. The same
                    ' qdbwmx table is bound again under DataSet14 by the "qdbwmx" branch near the
                    ' end, where a different template reads it.
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsdtlld", AisbdDataSet.qdbwmx))
                    ' PageWidth scales each page to the viewer's current width, so the displayed
                    ' size follows the window rather than a fixed percentage.
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    ' RefreshReport processes and renders the report with the definition and
                    ' sources configured above, so it stays the last step of each branch. A data
                    ' source added after it would not be used until the next refresh.
                    Me.ReportViewer58.RefreshReport()
                ' This branch and the two numbered variants below bind the same pair of tables,
                ' gcxx and gsxx under dsgsxx, and differ only in which template renders them.
                Case "单体预算"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.单体预算.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    ' ZoomPercent takes effect only while ZoomMode is Percent. Setting the
                    ' percentage first and then switching mode makes the first render appear at
                    ' exactly 100 percent. Every Percent branch sets both, so the zoom never
                    ' depends on what the previous selection left behind.
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' Caption numbering does not follow file numbering: "（2）" loads 单体预算2.rdlc, but
                ' "（3）" below loads 单体预算4.rdlc. When changing one of these, check the resource
                ' string rather than the caption.
                Case "单体预算 （2）"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.单体预算2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "单体预算 （3）"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.单体预算4.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' Here dsgsxx is bound to the bl table instead of gsxx, so this template's dsgsxx
                ' fields are filled from bl's columns. Every field name the template uses must
                ' therefore exist in bl.
                Case "单体预算表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.单体预算表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.bl))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' "表5", "表6-6" and "表6-6（2）" all render 工程料汇总.rdlc from gclys under dsGCLHZ. They
                ' differ only in zoom: this one uses a fixed 100 percent and the other two use
                ' page width. Editing that template changes all three reports.
                Case "表5"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.工程料汇总.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsGCLHZ", AisbdDataSet.gclys))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' Identical in every step to the "表6-6（2）" branch that follows.
                Case "表6-6"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.工程料汇总.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsGCLHZ", AisbdDataSet.gclys))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "表6-6（2）"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.工程料汇总.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsGCLHZ", AisbdDataSet.gclys))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' A dataset name may contain parentheses, as in "qdbwhz(BJ)", but it is still
                ' compared as an exact string with the name declared in qdbj.rdlc.
                Case "表7 清单报价汇总单"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbj.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("qdbwhz(BJ)", AisbdDataSet.qdbwhz))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' This branch and "清单报价单" below share qdbj1.rdlc and the dataset name
                ' "qdbwmx(QD1)", but feed it different tables: qdbwmx here and qdxmmx there. Both
                ' tables must therefore offer every column that template's fields reference.
                Case "表7-1 清单报价单"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbj1.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("qdbwmx(QD1)", AisbdDataSet.qdbwmx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' The summary template reads qdxmhz under the name DataSet7, alongside the common
                ' DataSet8 table.
                Case "汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbjhz.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet7", AisbdDataSet.qdxmhz))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "清单报价单"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbj1.rdlc"
                    ' qdxmmx goes in under a name containing qdbwmx because the shared qdbj1
                    ' template declares only that dataset name. The name identifies the template's
                    ' dataset, not the table supplied.
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("qdbwmx(QD1)", AisbdDataSet.qdxmmx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' From here through "jgjx", each caption equals both the .rdlc file name and the
                ' AisbdDataSet table name; the data always goes under DataSet14 and the zoom is
                ' page width. Adding a report of this kind means changing the caption, the
                ' resource string and the table reference together.
                Case "rgjc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.rgjc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.rgjc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "zcjc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.zcjc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.zcjc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "fcjc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.fcjc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.fcjc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "jxjc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jxjc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jxjc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' The jg-prefixed branches repeat the four above with their own tables and
                ' templates and differ in nothing else.
                Case "jgrg"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgrg.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgrg))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "jgzc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgzc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgzc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "jgfc"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgfc.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgfc))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "jgjx"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgjx.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgjx))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' The cover report uses report2.rdlc with qfb under DataSet3 at a fixed 100
                ' percent zoom.
                Case "清单报价书封面"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.report2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet3", AisbdDataSet.qfb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' Each pair here binds one table under DataSet14 and differs only in the template:
                ' jgzcgsb and jgzcgsb2, jgfcgsb and jgfcgsb2, ygzcgsb and ygzcgsb2, ygfcgsb and
                ' ygfcgsb2. The two layouts of a pair therefore show the same rows.
                Case "jgzcgsb"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgzcgsb.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgzcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "jgzcgsb2"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgzcgsb2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgzcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "jgfcgsb"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgfcgsb.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgfcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "jgfcgsb2"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.jgfcgsb2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.jgfcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygzcgsb"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygzcgsb.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygzcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygzcgsb2"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygzcgsb2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygzcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygfcgsb"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygfcgsb.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygfcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygfcgsb2"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygfcgsb2.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygfcgsb))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' The "3" and "4" variants of ygzcgsb and ygfcgsb add a third source, gsxx under
                ' dsgsxx, so their templates declare three datasets. The order of the Add calls
                ' does not matter, because each source is looked up by name.
                Case "ygzcgsb3"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygzcgsb3.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygzcgsb))
                    ' Leaving out this Add would give the template's dsgsxx dataset no source, and
                    ' the viewer would report the missing data source instead of rendering.
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygzcgsb4"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygzcgsb4.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygzcgsb))
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygfcgsb3"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygfcgsb3.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygfcgsb))
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                Case "ygfcgsb4"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.ygfcgsb4.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.ygfcgsb))
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("dsgsxx", AisbdDataSet.gsxx))
                    Me.ReportViewer58.ZoomPercent = 100
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    Me.ReportViewer58.RefreshReport()
                ' The dataset name "qdbj2工作内容" mixes Latin and Chinese characters and is matched
                ' exactly like any other name. Copy it from the template rather than retyping it.
                Case "清单内容包含的工作内容"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbj2zzr.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("qdbj2工作内容", AisbdDataSet.gclysbj))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' From here to "1-3表汇总表", the caption need not match the file. Each .rdlc name
                ' still equals the AisbdDataSet table bound under DataSet14, as 乙供人工明细表 does here.
                Case "表1-5 乙供人工工资价格表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供人工明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供人工明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "乙供人工汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供人工汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供人工汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' "1-5表" loads the 乙供主材明细表 report, while "1-5表人工明细表" further down loads 人工明细表. The
                ' two families are told apart only by these full captions.
                Case "1-5表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供主材明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供主材明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-5表汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供主材汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供主材汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' Note the leading 表 in "表1-2表", which maps to 乙供辅材明细表, whereas "1-2表明细表" below
                ' maps to 辅材明细表. Likewise, "表1-2汇总表" and "1-2表汇总表" are distinct Case strings for
                ' different templates.
                Case "表1-2表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供辅材明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供辅材明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "表1-2汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供辅材汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供辅材汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-3表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供机械明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供机械明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-3表汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供机械汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供机械汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' These eight branches pair a 明细表 template with a 汇总表 template for each of 人工, 主材,
                ' 辅材 and 机械. Each binds the table of the same name as its template under
                ' DataSet14.
                Case "1-5表人工明细表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.人工明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.人工明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-5表人工汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.人工汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.人工汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-4表主材明细表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.主材明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.主材明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-4表汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.主材汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.主材汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-2表明细表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.辅材明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.辅材明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-2表汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.辅材汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.辅材汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-3表机械明细表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.机械明细表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.机械明细表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "1-3表机械汇总表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.机械汇总表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.机械汇总表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' This caption has no 乙供 prefix, unlike the trade branches after it, yet it loads
                ' 乙供电工.rdlc with the 乙供电工 table.
                Case "工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供电工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供电工))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                ' The remaining trade branches, 木工 through 其他工, follow one pattern: the first word
                ' of the caption names both the template and the table bound under DataSet14.
                Case "乙供木工 工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供木工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供木工))

                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()

                Case "乙供瓦工 工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供瓦工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供瓦工))

                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()

                Case "乙供普工 工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供普工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供普工))

                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "乙供油漆工 工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供油漆工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供油漆工))

                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()
                Case "乙供其他工 工种数量单价工资"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.乙供其他工.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.乙供其他工))

                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth

                    Me.ReportViewer58.RefreshReport()
                ' This uses the same qdbwmx table as the "量单" branch, but binds it under DataSet14
                ' for qdbwmx.rdlc, so the two templates give different layouts of the same rows.
                Case "qdbwmx"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.qdbwmx.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.qdbwmx))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth

                    Me.ReportViewer58.RefreshReport()
                ' 成本分析表 follows the same-name pattern: both the template and the table carry the
                ' caption, bound under DataSet14 at page width.
                Case "成本分析表"
                    Me.ReportViewer58.Reset()
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet8", AisbdDataSet.gcxx))
                    Me.ReportViewer58.LocalReport.ReportEmbeddedResource = "ribbonpad.成本分析表.rdlc"
                    Me.ReportViewer58.LocalReport.DataSources.Add(New ReportDataSource("DataSet14", AisbdDataSet.成本分析表))
                    Me.ReportViewer58.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                    Me.ReportViewer58.RefreshReport()

            End Select
        Catch ex As Exception
            ' The DotNetBar enum arguments are made by casting integers, so those numbers fix the
            ' dialog's icon, button set and background colour. ex.ToString gives the user the
            ' exception type, message and stack trace. Nothing is rethrown, so the tree stays
            ' usable, and the next selection starts over from Reset.
            TaskDialog.Show("出错！", CType(18, eTaskDialogIcon), "出错提示", "具体错误信息如下：" & ex.ToString, CType(2, eTaskDialogButton), CType(4, eTaskDialogBackgroundColor))
        End Try

    End Sub

End Class
