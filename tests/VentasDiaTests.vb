Imports Estadisticas

''' <summary>
''' Pruebas.Dispose clears frmVentasDia's static instance field, so each Abrir builds a new window.
''' </summary>
Public Class VentasDiaTests
    Inherits Pruebas

    ''' <summary>
    ''' Dates as yyyy-MM-dd text, ready to paste into the SQL of the seeds.
    ''' </summary>
    Private ReadOnly hoy As String = Date.Today.ToString("yyyy-MM-dd")
    Private ReadOnly ayer As String = Date.Today.AddDays(-1).ToString("yyyy-MM-dd")

    Private fallosCarga As List(Of Exception)

    Private Function Abrir(Optional vieneDeClientes As Boolean = False) As frmVentasDia
        Dim ut As New Utilidades.Utilidades1(Bd().conexion, "1", "ESTADISTICAS", "LASER", "")
        ' vieneDeClientes picks the mode in which a click on Cliente hands the client back and
        ' closes the window.
        Dim f As frmVentasDia = frmVentasDia.Instance(Bd(), ut, New PermisosEmpleado.PermisosEmpleado("", ""), vieneDeClientes)
        ' Errors from Load are caught by Errores and kept for the tests that expect one.
        fallosCarga = Errores(Sub() f.Show())
        Return f
    End Function

    Private Sub Totales()
        ' Seeds the three document sources, with one sale from yesterday and one of fila_id M. It
        ' also empties Ventas_dia, so the grid starts empty.
        Datos("Ventas_dia, Clientes, VentasCabe, ccabec, facventa",
              "INSERT INTO VentasCabe (codVenta, fecha, fila_id, NumAlbaran, Cliente_id, idtienda, totalApagar, IVA, descuento, Autodescuento) VALUES " &
              "(7, '" & hoy & "', 'C', 'A1', 3, 1, 100, 21, 1, 0), (8, '" & ayer & "', 'C', 'A2', 3, 1, 10, 0, 0, 0), (9, '" & hoy & "', 'M', 'A3', 3, 1, 500, 0, 0, 0)",
              "INSERT INTO ccabec VALUES (1, '" & hoy & "', 'C', 3, 1, 50, 10.5, 0, 0)",
              "INSERT INTO facventa (NumVenta, fecha, fila_id, NumAlbaran, Cliente_id, tienda, baseImponible, IVA, Descuento, rappel) VALUES (4, '" & hoy & "', 'C', 'A1', 3, 1, 200, 42, 2, 0)")
    End Sub

    <Fact>
    Sub SeAbreEnElDiaDeHoyConSusTotales()
        Totales()
        Dim f As frmVentasDia = Abrir()
        Assert.Equal(Date.Today, f.dtpDesde.Value.Date)
        Assert.Equal(Date.Today, f.dtpHasta.Value.Date)
        ' 120.00 matches sale 7 alone, 100 + 21 − 1, with sale 9 (fila_id M) and yesterday's sale
        ' 8 not counted. 60.50 is 50 + 10.5 and 240.00 is 200 + 42 − 2. The fourth figure, −120,
        ' is shown in brackets.
        Assert.Equal({"120.00", "60.50", "240.00", "(120.00)"}, {f.txtAlbaranes.Text, f.txtPresupuestos.Text, f.txtFacturas.Text, f.txtModificadas.Text})
        f.chartEstadisticas.DataBind()
        ' The chart's single series holds the same four figures.
        Assert.Equal({120, 60.5, 240, -120}, f.chartEstadisticas.Series(0).Points.Select(Function(p) p.YValues(0)))
        Assert.Equal(0, f.gridVentas.Rows.Count)
    End Sub

    <Fact>
    Sub CadaTipoSeColoreaYEligeSuTotalYAceptarReleeLasFechas()
        Totales()
        Dim f As frmVentasDia = Abrir()
        For Each caso In {(f.cmdFactura, f.txtFacturas), (f.cmdAlbaranes, f.txtAlbaranes), (f.cmdPresupuesto, f.txtPresupuestos)}
            caso.Item1.PerformClick()
            Assert.Equal(Color.Yellow, caso.Item1.BackColor)
            ' Of the five type buttons, only the last one chosen is yellow.
            Assert.Equal(1, {f.cmdAlbaranes, f.cmdPresupuesto, f.cmdFactura, f.cmdTickets, f.cmdVentasRec}.Count(Function(b) b.BackColor = Color.Yellow))
            ' lblTotal takes the total of the chosen type.
            Assert.Equal(caso.Item2.Text, f.lblTotal.Text)
        Next
        f.cmdTickets.PerformClick()
        Assert.Equal(Color.Yellow, f.cmdTickets.BackColor)
        ' The button chosen before goes back to the colour of cmdSalir.
        Assert.Equal(f.cmdSalir.BackColor, f.cmdPresupuesto.BackColor)

        f.dtpDesde.Value = Date.Today.AddDays(-1)
        ' From yesterday on, sale 8 adds 10: 120 + 10 = 130.
        f.cmdAceptarFecha.PerformClick()
        Assert.Equal("130.00", f.txtAlbaranes.Text)
    End Sub

    <Fact>
    Sub LasVentasLleganALaRejillaYElResumenDelClienteSeDetieneEnSuTextoOculto()
        Totales()
        ' Tickets 7 and 6 are today's and ticket 5 is yesterday's.
        Bd().GrabacionBD("INSERT INTO Ventas_dia (Id_Ticket, Fecha, Id_Cliente, Descripcion_Producto, Motivo, Total) VALUES (7, '" & hoy & " 10:00', 3, 'ABONO', 'x', 12.5), (6, '" & hoy & "', 3, 'TINTA', 'y', 3), (5, '" & ayer & "', 3, 'TINTA', 'z', 1)")
        ' The day's sales reach the grid in ticket order; the client summary's SQL is a hidden string,
        ' the ticket alone on the stand-in.
        Dim f As frmVentasDia = Abrir()
        Assert.Contains("syntax error", fallosCarga.Single().Message)
        Assert.Contains("syntax error", Record.Exception(Sub() f.cmdAlbaranes.PerformClick()).Message)
        ' Yesterday's ticket 5 is left out, and ticket 6 comes before ticket 7.
        Assert.Equal({6, 7}, f.gridVentas.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Id_Ticket").Value)))
        Assert.Equal(12.5D, f.gridVentas.Rows(1).Cells("Importe").Value)
        ' Numero is shown as Trabajador, and Total_Web is hidden.
        Assert.Equal("Trabajador", f.gridVentas.Columns("Numero").HeaderText)
        Assert.False(f.gridVentas.Columns("Total_Web").Visible)

        ' The search panel and its binding belong to the VIP selection, a hidden value: typing leaves the rows.
        f.txtBuscaCodigo.Text = "7"
        ' Both of today's rows remain after typing.
        Assert.Equal(2, f.gridVentas.Rows.Count)
        Assert.False(f.frBuscarCodigo.Visible)
    End Sub

    <Fact>
    Sub LosClicsDeLaRejilla()
        Totales()
        Bd().GrabacionBD("INSERT INTO Ventas_dia (Id_Ticket, Fecha, Id_Cliente, Total) VALUES (7, '" & hoy & "', 3, 12.5)")
        ' Opened from the clients, so the Cliente click at the end closes it.
        Dim f As frmVentasDia = Abrir(vieneDeClientes:=True)
        ' Record.Exception swallows whatever this click throws.
        Record.Exception(Sub() f.cmdAlbaranes.PerformClick())
        ' Calls the private cell-click handler for row 0 in the named column, as a click on that
        ' cell would.
        Dim clic = Sub(columna As String) Llamar(f, "OnGridCellClick", f.gridVentas, New DataGridViewCellEventArgs(f.gridVentas.Columns(columna).Index, 0))

        ' Pagado flips to the stored value and saves it with the hidden update.
        Assert.Contains("syntax error", Record.Exception(Sub() clic("Pagado")).Message)
        ' The cell already reads 0 although the save threw.
        Assert.Equal(0, f.gridVentas.Rows(0).Cells("Pagado").Value)

        ' Without the VIP selection (a hidden value) the sale numbers open nothing.
        Assert.Empty(Responder(Sub() clic("NumVenta"), Sub(v) Assert.True(False, v.Text)))

        ' A sale marked Duplicado becomes an invoice on the date chosen in frPasarAFactura.
        f.gridVentas.Rows(0).Cells("Duplicado").Value = True
        ' Record.Exception inside Responder lets the click run to its end whatever it throws, with
        ' the timer still answering the dialog.
        Responder(Sub() Record.Exception(Sub() clic("Duplicado")),
                  Sub(v As Ventas.frPasarAFactura)
                      v.dtpFechaFactura.Value = New Date(2026, 3, 4)
                      v.AcceptButton.PerformClick()
                  End Sub)
        ' Ventas.Principal.ObtenerNumVenta numbers the new invoice MAX(NumVenta) + 1 = 5, after
        ' the seeded 4. The copied row carries sale 7's 100 as baseImponible. Ordering by NumVenta
        ' DESC picks it over the seeded A1 invoice.
        Dim factura As DataRow = Bd().ConsultaBD_DataTable("SELECT NumVenta, fecha, baseImponible FROM facventa WHERE NumAlbaran = 'A1' ORDER BY NumVenta DESC").Rows(0)
        Assert.Equal({5, New Date(2026, 3, 4), 100D}, {factura(0), CDate(factura(1)).Date, factura(2)})

        ' Opened from the clients, a click on Cliente hands that client back.
        clic("Cliente")
        ' Row 0's client is 3, read back as a Long.
        Assert.Equal(3L, f.codClienteSeleccionado)
        ' Handing the client back sets DialogResult to OK and disposes the window.
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>What the VIP selection (a hidden value) reaches: the breakdowns and the sale's move to another client.</summary>
    <Fact>
    Sub ElDesgloseDeUnTicketYElCambioDeClienteDeUnaVenta()
        Datos("Ventas_dia, Breakeven_dia, Clientes, VentasCabe, ccabec, facventa",
              "INSERT INTO Breakeven_dia (Id_Ticket, Id_Desglose, Desglose) VALUES (1, 40, 'Taza rota'), (2, 41, '')",
              "INSERT INTO Ventas_dia (Id_Ticket, Id_Cliente) VALUES (1, 3), (2, 3)",
              "INSERT INTO Clientes VALUES (3, 'Ana', 'Gil', 1), (9, 'Luis', 'Paz', 1)")
        Dim f As frmVentasDia = Abrir()
        Dim idDesglose As Long = 0
        ' The array is passed to Llamar as it is, so the ByRef third argument written by
        ' DevolucionesTaza can be read back from it.
        Dim argumentos As Object() = {"Breakeven_dia", 1L, idDesglose}
        Assert.Equal("Taza rota", Llamar(f, "DevolucionesTaza", argumentos))
        ' Id_Desglose 40 of ticket 1.
        Assert.Equal(40L, argumentos(2))
        ' Here ParamArray builds a new array, so idDesglose stays 0. Ticket 2's empty Desglose
        ' gives "Sin desglose".
        Assert.Equal("Sin desglose", Llamar(f, "DevolucionesTaza", "Breakeven_dia", 2L, idDesglose))

        ' Given the name Ana Gil and 1; choosing client 9 in it then moves ticket 1 only.
        Dim dialogo As frmSelClientesVip = frmSelClientesVip.Instance(Bd(), Nothing, Nothing, "Ana Gil", 1, Date.Today)
        Responder(Sub() dialogo.ShowDialog(), Sub(v As frmSelClientesVip)
                                                  v.cbClientes.SelectedValue = 9
                                                  v.cmdAceptar.PerformClick()
                                              End Sub)
        ' Ticket 1 now belongs to client 9; ticket 2 stays with client 3.
        Assert.Equal({9, 3}, Bd().ConsultaBD_DataTable("SELECT Id_Cliente FROM Ventas_dia ORDER BY Id_Ticket").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    <Fact>
    Sub AyudaVideoYSalir()
        Datos("Ventas_dia, VentasCabe, ccabec, facventa")
        Dim f As frmVentasDia = Abrir()
        ' The rest of the message and of the manual's path are hidden strings.
        Assert.Equal({"ventas del día" & Application.StartupPath}, Responder(Sub() f.cmdAyuda.PerformClick()))
        ' Mono cannot hand an address to the desktop here.
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() f.cmdYoutube.PerformClick()))
        f.cmdSalir.PerformClick()
        Assert.True(f.IsDisposed)
        ' Salir disposed the form, so Instance builds a new one.
        Assert.NotSame(f, Abrir())
    End Sub
End Class
