' Sets up the main form's startup state and its initial dashboard of charts. The constructor fills
' flags, a code and strings from the EmbeddedData and EmbeddedStrings tables, opens the database
' connection, then calls LoadForm. On Load, a license check against ConfiguracionEmpresa replaces
' the export flag. The form then records panel geometry, loads the filters and fills every chart
' for the current year and month. Button and panel visibility depends on _empresa, and the exit
' button sets DialogResult and codigo before closing.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Each Boolean field here is true when its embedded integer is nonzero.
        _expanding = (Embedded.EmbeddedData.ReadInt32(16040) <> 0)
        _filtersLoaded = (Embedded.EmbeddedData.ReadInt32(16044) <> 0)
        codigo = Embedded.EmbeddedData.ReadInt32(16048)
        _decimals = Embedded.EmbeddedData.ReadInt32(16052)
        _allowExport = (Embedded.EmbeddedData.ReadInt32(16056) <> 0)
        _allowPrint = (Embedded.EmbeddedData.ReadInt32(16060) <> 0)
        _captionText = Embedded.EmbeddedStrings.ReadString(24187)
        _empresa = Embedded.EmbeddedStrings.ReadString(7256)
        _disco = Embedded.EmbeddedStrings.ReadString(24208)
        _proc = Embedded.EmbeddedStrings.ReadString(24229)
        ' The connection must be open before LoadForm and the Load handler run, since CheckHasData
        ' and the chart loaders query through it.
        _dbConnection = ConexionBD.ConexionBD.AbrirConexion()
        'Todas las llamadas van abajo
        LoadForm()
    End Sub
    Private Sub HandleFormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _activeInstance = Embedded.PrincipalFormHolder.Value
    End Sub
    Private Sub HandleExitClick(sender As Object, e As EventArgs) Handles cmdSalir.Click
        DialogResult = CType(Embedded.EmbeddedData.ReadInt32(9868), System.Windows.Forms.DialogResult)
        codigo = Embedded.EmbeddedData.ReadInt32(9872)
        Me.Close()
    End Sub
#Region "cargarInicial"
    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles Me.Load
        ' This replaces the _allowExport value the constructor set.
        _allowExport = CheckHasData()
        If (_allowExport) Then
            Label4.Text = "Licencia: TOTAL"
        End If
        ' These sizes and positions are read before LoadFilters and LoadCharts run, so they hold
        ' the layout from before those calls.
        _panelHeight = frPresupuestos.Height
        _comparativaHeight = frComparativa.Height
        _invoicesTop = frFacturas.Top
        _expensesTop = frGastos.Top
        _comparativaTop = frComparativa.Top
        LoadFilters()
        LoadCharts()
        cmdAyuda.Visible = (Embedded.EmbeddedData.ReadInt32(9876) <> 0)
        cmdYoutube.Visible = (Embedded.EmbeddedData.ReadInt32(9880) <> 0)
        ' Both buttons share one spot, so the visibility flags decide which one shows there.
        cmdYoutube.Location = cmdAyuda.Location
        ' These _empresa matches override the visibility just assigned above.
        If _empresa = Embedded.EmbeddedStrings.ReadString(100) Then
            cmdAyuda.Visible = (Embedded.EmbeddedData.ReadInt32(9892) <> 0)
            cmdYoutube.Visible = (Embedded.EmbeddedData.ReadInt32(9896) <> 0)
        End If
        If _empresa = Embedded.EmbeddedStrings.ReadString(268) Then
            frAlbaranes.Visible = (Embedded.EmbeddedData.ReadInt32(9908) <> 0)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' The result depends only on whether the query returns a row; the Valor column is never read.
    ''' </summary>
    Private Function CheckHasData() As Boolean
        Dim b As Boolean = (Embedded.EmbeddedData.ReadInt32(9912) <> 0)
        Dim consultaLicencia As String = "select Valor from ConfiguracionEmpresa where codigo='2'"
        Dim oDR As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(consultaLicencia)
        If oDR.Read Then
            b = (Embedded.EmbeddedData.ReadInt32(9916) <> 0)
        End If
        oDR.Close()
        Return b
    End Function
    Private Sub LoadCharts()
        ' Year and month go in as plain strings without padding, so month 3 is passed as "3", not
        ' "03".
        PopulateStatisticsChart(Embedded.EmbeddedStrings.ReadString(6154), CStr(Year(Now)), CStr(Month(Now)), chartFacturas, Embedded.EmbeddedData.ReadInt32(9920) <> 0)
        PopulateStatisticsChart(Embedded.EmbeddedStrings.ReadString(6113), CStr(Year(Now)), CStr(Month(Now)), chartPresupuestos, Embedded.EmbeddedData.ReadInt32(9924) <> 0)
        PopulateStatisticsChart(Embedded.EmbeddedStrings.ReadString(6027), CStr(Year(Now)), CStr(Month(Now)), chartAlbaranes, Embedded.EmbeddedData.ReadInt32(9928) <> 0)
        PopulateExpenseChart(CStr(Year(Now)), CStr(Month(Now)), Chartgastos, Embedded.EmbeddedData.ReadInt32(9932) <> 0)
        LoadComparisonChart()
    End Sub
End Class
