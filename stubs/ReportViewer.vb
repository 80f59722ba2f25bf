' Stand-in for the report viewer (Microsoft.Reporting.WinForms), which no registry serves here: it
' renders no report definition, it shows the report's name and the rows of its first data source.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly nombre As New Label With {.Dock = DockStyle.Top}
        Private ReadOnly filas As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}

        Public Sub New()
            Controls.Add(filas)
            Controls.Add(nombre)
        End Sub

        Public Sub RefreshReport()
            nombre.Text = LocalReport.ReportEmbeddedResource
            filas.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class
End Namespace
