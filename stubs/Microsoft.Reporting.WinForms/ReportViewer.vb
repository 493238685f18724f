' A plain stand-in for the ReportViewer control (Microsoft.Reporting.WinForms, a report renderer,
' which is not rebuilt), written for ribbonpad. No report layout (.rdlc) is read: RefreshReport
' shows the report's name (LocalReport.ReportEmbeddedResource) and, for each data source handed to
' it, its name and its rows as a plain read-only table.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Enum ZoomMode
        Percent
        PageWidth
    End Enum

    Public Class ReportViewer
        Inherits UserControl

        Private _localReport As New LocalReport()
        ' Never narrower than a scroll bar: on a hidden tab the viewer may be laid out 0 wide, and
        ' Mono's AutoScroll then sets a scroll value out of range when the page is shown.
        Private ReadOnly _page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .MinimumSize = New Size(100, 0)}

        Public Sub New()
            Controls.Add(_page)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ''' <summary>Stored only; the stand-in does not scale what it shows.</summary>
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent

        ''' <summary>Stored only; the stand-in does not scale what it shows.</summary>
        Public Property ZoomPercent As Integer = 100

        ''' <summary>Starts again with an empty LocalReport and clears what is shown.</summary>
        Public Sub Reset()
            _localReport = New LocalReport()
            Clear()
        End Sub

        ''' <summary>Clears what is shown.</summary>
        Public Sub Clear()
            For Each shown As Control In _page.Controls.Cast(Of Control)().ToList()
                shown.Dispose()
            Next
        End Sub

        ''' <summary>
        ''' Shows the report's name, then each data source's name above a read-only grid of a copy
        ''' of its rows (the grid is named after the source).
        ''' </summary>
        Public Sub RefreshReport()
            Clear()
            AddToPage(New Label With {.Name = "ReportName", .Text = _localReport.ReportEmbeddedResource, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
            For Each source As ReportDataSource In _localReport.DataSources
                AddToPage(New Label With {.Text = source.Name, .AutoSize = True})
                Dim grid As New DataGridView With {
                    .Name = source.Name,
                    .ReadOnly = True,
                    .AllowUserToAddRows = False,
                    .AllowUserToDeleteRows = False,
                    .Height = 200}
                Dim table As DataTable = TryCast(source.Value, DataTable)
                If table IsNot Nothing Then grid.DataSource = table.Copy()
                AddToPage(grid)
            Next
        End Sub

        ' Each control goes below the ones before it.
        Private Sub AddToPage(ByVal shown As Control)
            shown.Dock = DockStyle.Top
            _page.Controls.Add(shown)
            shown.BringToFront()
        End Sub

    End Class

    Public Class LocalReport

        ''' <summary>The name of the report to show.</summary>
        Public Property ReportEmbeddedResource As String

        Public ReadOnly Property DataSources As New ReportDataSourceCollection()

    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ReportDataSource

        Public Sub New(ByVal name As String, ByVal dataSourceValue As DataTable)
            Me.Name = name
            Value = dataSourceValue
        End Sub

        Public Property Name As String

        Public Property Value As Object

    End Class

End Namespace
