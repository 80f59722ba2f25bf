Imports Estadisticas

''' <summary>
''' Each test seeds its own rows and opens a fresh form. Pruebas.Dispose closes the windows left
''' open and clears the form's static instance field, so Instance in the next test builds a new
''' window instead of returning this one.
''' </summary>
Public Class EstadXProductoTests
    Inherits Pruebas

    ''' <summary>
    ''' The presupuesto rows are dated this day, so their figures land in the column named by
    ''' hoy.Day of the current month.
    ''' </summary>
    Private ReadOnly hoy As Date = Date.Today

    Private Function Abrir() As frmEstadXProducto
        Dim f As frmEstadXProducto = frmEstadXProducto.Instance(Bd(), New Utilidades.Utilidades1(Bd().conexion, "1", "ESTADISTICAS", "LASER", ""), Nothing)
        ' Show, not ShowDialog, so Load runs and the test keeps control while the window stays
        ' open.
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Seeds two products (ids 1 and 2) and one document of each kind. The tests expect the invoice
    ''' line of May 2024 to give 20 and 8, and the albarán line of 1 February 2025 to give 6 for
    ''' PAPEL. The line under the deleted albarán 3 counts for nothing, and today's two presupuesto
    ''' lines give 60 and −20 for TONER NEGRO.
    ''' </summary>
    Private Sub Productos()
        Datos("configListaProductosNista, tCabPresupuesto, tCabAlbaranCliente, tCabFacturaCliente, tLinPresupuesto, tLinAlbaranCliente, tLinFacturaCliente",
              "INSERT INTO configListaProductosNista (idProducto, descripcion, iva, numunidades) VALUES (1, 'TONER NEGRO', 21, '10'), (2, 'PAPEL', 0, '5')",
              "INSERT INTO tCabFacturaCliente (id, fFecha) VALUES (1, '2024-05-01')",
              "INSERT INTO tLinFacturaCliente VALUES (1, 1, 2, 10, 8)",
              "INSERT INTO tCabAlbaranCliente (id, aFecha, aBorrado) VALUES (1, '2025-02-01', 0), (2, '2023-02-01', 1), (3, '2025-02-01', 1)",
              "INSERT INTO tLinAlbaranCliente VALUES (1, 2, 4, 1.5, 1), (3, 2, 100, 1, 1)",
              "INSERT INTO tCabPresupuesto (id, pFecha) VALUES (1, '" & hoy.ToString("yyyy-MM-dd") & "')",
              "INSERT INTO tLinPresupuesto VALUES (1, 1, 3, 20, 9), (1, 1, -1, 20, 0)")
    End Sub

    ''' <summary>The figures of a product's row (Facturas, Rectificativas...) in a period's column.</summary>
    Private Shared Function Cifra(f As frmEstadXProducto, producto As String, concepto As String, periodo As Integer) As Object
        ' Single throws unless exactly one row matches. Equals is called on producto, so the block
        ' header rows, whose Producto cell is Nothing, are skipped without error. The column is
        ' looked up by the period number as text: 5 reads column "5", May in the annual view.
        Return f.gridEstadisticas.Rows.Cast(Of DataGridViewRow).Single(Function(r) producto.Equals(r.Cells("Producto").Value) AndAlso r.HeaderCell.Value = concepto).Cells(periodo.ToString).Value
    End Function

    <Fact>
    Sub SeAbreConLosAñosLosProductosYLosPresupuestosDelMes()
        Productos()
        Dim f As frmEstadXProducto = Abrir()
        ' Years come newest first; 2023 appears only on a deleted albarán and is left out.
        Assert.Equal({hoy.Year, 2025, 2024}, f.cbAnyo.Items.Cast(Of DataRowView).Select(Function(r) r("anyo")))
        Assert.False(f.frSinConfigurar.Visible)
        ' 15 rows are three blocks (TONER NEGRO, PAPEL, Cliente), each a header row plus four
        ' concept rows.
        Assert.Equal(15, f.gridEstadisticas.Rows.Count)
        ' Header rows are those with no Producto value. The 11-character TONER NEGRO is cut to
        ' seven characters plus "...", while PAPEL fits whole.
        Assert.Equal({"TONER N...", "PAPEL", "Cliente"}, f.gridEstadisticas.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("Producto").Value Is Nothing).Select(Function(r) r.HeaderCell.Value))
        ' One column per day plus four more, e.g. 35 in a 31-day month.
        Assert.Equal(Date.DaysInMonth(hoy.Year, hoy.Month) + 4, f.gridEstadisticas.Columns.Count)
        ' Ventas emp is Facturas plus Rectificativas: 60 + (−20) = 40.
        Assert.Equal({60.0, -20.0, 9.0, 40.0}, {"Facturas", "Rectificativas", "Total coste N", "Ventas emp"}.Select(Function(c) Cifra(f, "TONER NEGRO", c, hoy.Day)))
        ' The Cliente block totals the products; only TONER NEGRO has figures today, so it also
        ' reads 60.
        Assert.Equal(60.0, Cifra(f, "Cliente", "Facturas", hoy.Day))
    End Sub

    <Fact>
    Sub SinProductosConfiguradosSeVeElAviso()
        Datos("configListaProductosNista")
        ' Datos with only a table name just empties it, so no product is configured.
        Assert.True(Abrir().frSinConfigurar.Visible)
    End Sub

    <Fact>
    Sub CadaDocumentoYPeriodoLlenaLaRejilla()
        Productos()
        Dim f As frmEstadXProducto = Abrir()
        ' On opening neither option is checked; choosing Mensual shows the date picker.
        f.optMensual.PerformClick()
        Assert.True(f.dtpFecha.Visible)
        ' The chosen document type is marked by painting its button yellow.
        f.cmdFactura.PerformClick()
        Assert.Equal(Color.Yellow, f.cmdFactura.BackColor)
        f.optAnual.Checked = True
        ' Index 2 is 2024 in the list hoy.Year, 2025, 2024. Changing year or period shows the
        ' notice until Actualizar is pressed.
        f.cbAnyo.SelectedIndex = 2
        Assert.True(f.lblInfoActualizar.Visible)
        f.cmdActualizarAño.PerformClick()
        Assert.False(f.lblInfoActualizar.Visible)
        ' Annual view: 12 month columns plus the four others.
        Assert.Equal(16, f.gridEstadisticas.Columns.Count)
        Assert.Equal(20.0, Cifra(f, "TONER NEGRO", "Facturas", 5))
        Assert.Equal(8.0, Cifra(f, "TONER NEGRO", "Total coste N", 5))

        f.cmdAlbaranes.PerformClick()
        f.optMensual.Checked = True
        ' Index 1 is 2025. With the picker in February 2025 the month has 28 days, hence 32
        ' columns.
        f.cbAnyo.SelectedIndex = 1
        f.dtpFecha.Value = New Date(2025, 2, 10)
        Assert.True(f.lblInfoActualizar.Visible)
        f.cmdActualizarAño.PerformClick()
        Assert.Equal(28 + 4, f.gridEstadisticas.Columns.Count)
        ' PAPEL on 1 February: 4 × 1.5 = 6 from albarán 1. The line of 100 under albarán 3 is
        ' dropped because that header has aBorrado = 1.
        Assert.Equal(6.0, Cifra(f, "PAPEL", "Facturas", 1))
        Assert.Equal(6.0, Cifra(f, "Cliente", "Ventas emp", 1))
    End Sub

    <Fact>
    Sub PorProductosReconstruyeLaRejilla()
        Productos()
        Dim f As frmEstadXProducto = Abrir()
        ' Emptying the grid first proves the button rebuilds it rather than leaving the earlier
        ' rows.
        f.gridEstadisticas.Rows.Clear()
        f.cmdPorProductos.PerformClick()
        Assert.Equal(15, f.gridEstadisticas.Rows.Count)
        Assert.Equal(60.0, Cifra(f, "TONER NEGRO", "Facturas", hoy.Day))
        Assert.True(f.gridEstadisticas.Columns("Producto").Visible)
    End Sub

    <Fact>
    Sub ConfigurarEditaLaListaYSoloGuardarRecarga()
        Productos()
        Dim f As frmEstadXProducto = Abrir()
        ' Opens the configuration dialog through Responder, renames product 1 in the table bound
        ' to its grid, then saves or cancels. The handler runs while the click still waits on the
        ' modal dialog.
        Dim renombrar = Sub(nombre As String, guardar As Boolean)
                            Responder(Sub() f.cmdConfigurarImpresoras.PerformClick(),
                                      Sub(v As frmConfigListaProductos)
                                          CType(v.gridProductos.DataSource, DataTable).Select("idProducto = 1")(0)("descripcion") = nombre
                                          If guardar Then v.cmdGuardar.PerformClick() Else v.cmdCancelar.PerformClick()
                                      End Sub)
                        End Sub
        ' Cancelling must write nothing and leave the grid's shortened header as it was.
        renombrar("TONER", False)
        Assert.Equal("TONER NEGRO", Bd().ConsultaBD_DataTable("SELECT descripcion FROM configListaProductosNista WHERE idProducto = 1").Rows(0)(0))
        Assert.Equal(1, f.gridEstadisticas.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.HeaderCell.Value = "TONER N..."))

        ' Saving writes the new name and reloads the grid; "TONER" is short enough to be shown
        ' whole.
        renombrar("TONER", True)
        Assert.Equal("TONER", Bd().ConsultaBD_DataTable("SELECT descripcion FROM configListaProductosNista WHERE idProducto = 1").Rows(0)(0))
        Assert.Equal(1, f.gridEstadisticas.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.HeaderCell.Value = "TONER"))

        ' Rows added and deleted are saved too.
        Responder(Sub() f.cmdConfigurarImpresoras.PerformClick(),
                  Sub(v As frmConfigListaProductos)
                      Dim tabla As DataTable = v.gridProductos.DataSource
                      tabla.Rows.Add(3, "TINTA", 21, "1")
                      ' Delete only marks the row as deleted, so PAPEL leaving the database table
                      ' shows that the save sends deletions as well as the new TINTA row.
                      tabla.Select("idProducto = 2")(0).Delete()
                      v.cmdGuardar.PerformClick()
                  End Sub)
        Assert.Equal({"TINTA", "TONER"}, Bd().ConsultaBD_DataTable("SELECT descripcion FROM configListaProductosNista ORDER BY descripcion").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' After the reload the grid has 10 rows, down from 15.
        Assert.Equal(10, f.gridEstadisticas.Rows.Count)
    End Sub

    <Fact>
    Sub ImprimirAbreElInformeConLasFilasQueElCodigoElige()
        Productos()
        Dim f As frmEstadXProducto = Abrir()
        ' On opening neither option is checked and the grid holds the days: the monthly report.
        For Each caso In {(Nothing, "Estadisticas/Reports/rptPRODUCTOMES.rdlc", Date.DaysInMonth(hoy.Year, hoy.Month)), (f.optAnual, "Estadisticas/Reports/rptPRODUCTOAÑO.rdlc", 12)}
            ' The first case has no option to click and keeps the state the form opened in.
            caso.Item1?.PerformClick()
            Dim informe As Microsoft.Reporting.WinForms.LocalReport = Nothing
            ' The report window is read and closed inside the handler, while cmdImprimir is still
            ' waiting on it.
            Responder(Sub() f.cmdImprimir.PerformClick(), Sub(v As frmGrafico_Nube)
                                                              informe = v.ReportViewer1.LocalReport
                                                              v.Close()
                                                          End Sub)
            Assert.Equal(caso.Item2, informe.ReportEmbeddedResource)
            ' A record a period of each row with figures (four a product and the Cliente block).
            Dim filas As List(Of DatosListados) = informe.DataSources.Single().Value
            ' 12 figure rows (four concepts in each of three blocks) times the periods, e.g. 360
            ' records for a 30-day month.
            Assert.Equal(12 * caso.Item3, filas.Count)
            Assert.Equal(60.0, filas.Single(Function(r) r.Texto1 = "TONER NEGRO" AndAlso r.Texto2 = "Facturas" AndAlso
                                                If(caso.Item3 = 12, r.Fecha1 = New Date(hoy.Year, hoy.Month, 1), r.Numerico1 = hoy.Day)).Numerico3)
        Next
    End Sub

    <Fact>
    Sub AyudaVideoYSalir()
        Datos("configListaProductosNista")
        Dim f As frmEstadXProducto = Abrir()
        ' No help file exists in the start-up folder, so the only message box carries that path.
        Assert.Equal({"No existe fichero de ayuda.estadísticasxproducto/tallas.pdf en la carpeta:" & Application.StartupPath}, Responder(Sub() f.cmdAyuda.PerformClick()))
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() f.cmdYoutube.PerformClick()))
        f.cmdSalir.PerformClick()
        Assert.True(f.IsDisposed)
        ' After cmdSalir disposed the form, Instance builds a new one rather than returning the
        ' disposed window.
        Assert.NotSame(f, Abrir())
    End Sub
End Class
