''' <summary>
''' Shows the rows in tabla in ReportViewer1's local report when the form loads, bound under the
''' data source name "DatosListados", so callers must fill tabla before the form is shown.
''' </summary>
Public Class frmGrafico_Nube

    Public tabla As New List(Of DatosListados)
    Public Property Titulo As String
    Public Property Empresa As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmGrafico_Nube_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DatosListados", tabla))
        ReportViewer1.RefreshReport()
    End Sub

End Class
