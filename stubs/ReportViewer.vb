' Stand-in for Microsoft.Reporting.WinForms (the report viewer control, not available here). It lays
' out no report file: the viewer shows the rows of each data source of its local report in a grid,
' one tab per data source, when the report is refreshed.
Namespace Microsoft.Reporting.WinForms

    ''' <summary>
    ''' A named source of rows for a report. Value is what a grid can show: a BindingSource, a
    ''' DataTable or a list.
    ''' </summary>
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' The report of a viewer: its data sources and the name of its report file (kept, not read).
    ''' Refresh shows the data sources again in the viewer.
    ''' </summary>
    Public Class LocalReport
        Private ReadOnly visor As ReportViewer
        Private ReadOnly _dataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)

        Friend Sub New(ByVal Propietario As ReportViewer)
            visor = Propietario
        End Sub

        Public ReadOnly Property DataSources As System.Collections.ObjectModel.Collection(Of ReportDataSource)
            Get
                Return _dataSources
            End Get
        End Property

        Public Property ReportEmbeddedResource As String

        Public Sub Refresh()
            visor.MostrarDatos()
        End Sub
    End Class

    ''' <summary>
    ''' A viewer that, on RefreshReport, shows one read-only grid per data source of LocalReport,
    ''' each on a tab named after the data source.
    ''' </summary>
    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _localReport As LocalReport
        Private ReadOnly paginas As New TabControl()

        Public Sub New()
            _localReport = New LocalReport(Me)
            paginas.Dock = DockStyle.Fill
            Controls.Add(paginas)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        Public Sub RefreshReport()
            MostrarDatos()
        End Sub

        Friend Sub MostrarDatos()
            For Each vieja As TabPage In paginas.TabPages.Cast(Of TabPage).ToList()
                vieja.Dispose()
            Next
            For Each fuente As ReportDataSource In _localReport.DataSources
                Dim pagina As New TabPage(fuente.Name)
                Dim rejilla As New DataGridView()
                rejilla.Dock = DockStyle.Fill
                rejilla.ReadOnly = True
                rejilla.AllowUserToAddRows = False
                rejilla.DataSource = fuente.Value
                pagina.Controls.Add(rejilla)
                paginas.TabPages.Add(pagina)
            Next
        End Sub
    End Class

End Namespace
