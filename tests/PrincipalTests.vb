Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports Estadisticas

''' <summary>
''' Each test seeds tables and opens the dashboard through Abrir. Pruebas.Dispose clears the form's
''' static instance field, so every test gets a new window.
''' </summary>
Public Class PrincipalTests
    Inherits Pruebas

    Private ReadOnly hoy As Date = Date.Today
    ''' <summary>
    ''' Errors raised by the last Show, caught off the message loop by Errores; the dashboard's load
    ''' stops with one.
    ''' </summary>
    Private fallosCarga As List(Of Exception)

    Private Function Abrir(Optional conexion As ConexionBD.ConexionBD = Nothing) As frmPrincipal
        ' Tests that need a client and shop filter pass their own connection; otherwise the shared
        ' one from Bd() is used.
        Dim f As frmPrincipal = frmPrincipal.Instance(If(conexion, Bd()), "1", "ESTADISTICAS")
        fallosCarga = Errores(Sub() f.Show())
        Return f
    End Function

    ''' <summary>The values of a series, its rows bound as the chart binds them when drawn.</summary>
    Private Shared Function Valores(grafica As Chart, serie As Integer) As Double()
        grafica.DataBind()
        Return grafica.Series(serie).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    <Fact>
    Sub ElPanelCargaLosAñosDelClienteYSeDetieneEnLaPrimeraGrafica()
        Datos("ConfiguracionEmpresa, Presupuestos, Albaranes, Facturas, GastosMensualesF",
              "INSERT INTO ConfiguracionEmpresa VALUES ('2', 'x')",
              "INSERT INTO Presupuestos (Fecha, IdCliente, IdTienda) VALUES ('2024-03-01', 5, 2), ('2026-01-01', 5, 2), ('2025-01-01', 5, 9), ('2023-01-01', 7, 2)",
              "INSERT INTO Albaranes (Fecha, IdCliente, IdTienda) VALUES ('2021-03-01', 5, 2)",
              "INSERT INTO Facturas (Fecha, IdCliente, IdTienda) VALUES ('2022-03-01', 5, 2), ('2022-05-01', 5, 2)",
              "INSERT INTO GastosMensualesF (FechaF, IdCliente, IdTienda) VALUES ('2020-03-01', 5, 2), ('2019-03-01', 6, 2)")
        ' Opened apart from Bd(), so the client and shop set on it apply to this form.
        Dim conexion As ConexionBD.ConexionBD = ConexionBD.ConexionBD.AbrirConexion()
        conexion.idCliente = 5
        conexion.tienda = 2
        Dim f As frmPrincipal = Abrir(conexion)

        ' Only client 5 in shop 2 counts: 2025 is shop 9 and 2023 is client 7, leaving 2026 and
        ' 2024, newest first.
        Assert.Equal({2026, 2024}, f.cbAnyoPresupuesto.Items.Cast(Of Integer))
        Assert.Equal({2021}, f.cbAnyoAlbaran.Items.Cast(Of Integer))
        Assert.Equal({2022}, f.cbAnyoFactura.Items.Cast(Of Integer))
        ' 2019 belongs to client 6 and is left out.
        Assert.Equal({2020}, f.cbAnyoGasto.Items.Cast(Of Integer))
        Assert.Equal(12, f.cbMesGastos.Items.Count)
        ' The licence's answers are hidden values: the label keeps its designer text.
        Assert.Equal("Albaranes", f.Label4.Text)
        Assert.Contains("syntax error", fallosCarga.Single().Message)
    End Sub

    <Fact>
    Sub LaGraficaDeGastosDaLosDiasDelMesLosMesesDelAñoYElGas()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF, Gastos",
              "INSERT INTO GastosMensualesF (FechaF) VALUES ('" & hoy.ToString("yyyy-MM-dd") & "')",
              "INSERT INTO Gastos (Fecha, DescripcionGasto, Total) VALUES ('" & hoy.Year & "-01-03', 'GASOLINA', 10.5), ('" & hoy.Year & "-01-03', 'LUZ', 4), ('" & hoy.Year & "-02-01', 'LUZ', 20)")
        Dim f As frmPrincipal = Abrir()

        f.cmdMensualGastos.PerformClick()
        Assert.False(f.frSelGastos.Visible)
        ' The month chart opens on January (MonthName(1)) of the current year.
        Assert.Equal("GASTOS DE " & MonthName(1) & " DEL " & hoy.Year, f.Chartgastos.Titles(0).Text)
        ' Index 2 is day 3, where GASOLINA 10.5 and LUZ 4 add to 14.5.
        Assert.Equal(14.5, Valores(f.Chartgastos, 0)(2))
        ' January's 31 days give 31 points.
        Assert.Equal(31, f.Chartgastos.Series(0).Points.Count)
        ' The total label shows 14.5 with no decimals.
        Assert.Equal(FormatNumber(14.5, 0), f.lblTotalGast.Text)
        ' A day a point of the chosen month, whatever the length of the current one.
        f.cbMesGastos.SelectedIndex = 1
        Assert.Equal(Date.DaysInMonth(hoy.Year, 2), Valores(f.Chartgastos, 0).Length)

        ' Private method called by reflection with the year, "0", the target chart and False. This
        ' gives one point per month: January 14.5, February 20.
        Llamar(f, "PopulateExpenseChart", CStr(hoy.Year), "0", f.Chartgastos, False)
        Assert.Equal("GASTOS DEL " & hoy.Year, f.Chartgastos.Titles(0).Text)
        Assert.Equal({14.5, 20.0}, Valores(f.Chartgastos, 0).Take(2))

        ' With True as the last argument the same call draws the chart titled GASTOS / GAS.
        Llamar(f, "PopulateExpenseChart", CStr(hoy.Year), "0", f.Chartgastos, True)
        Assert.Equal("GASTOS / GAS", f.Chartgastos.Titles(0).Text)
        Dim meses As Integer = (hoy.Year - hoy.AddMonths(-11).Year) * 12 + hoy.Month
        Assert.Equal(10.5, Valores(f.Chartgastos, 0)(12 - meses))
    End Sub

    <Fact>
    Sub SinAñosDeGastosSeAvisaEnLugarDeDibujar()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF")
        Dim f As frmPrincipal = Abrir()
        ' With no row in GastosMensualesF there is no expense year, and the annual button shows a
        ' message instead of drawing.
        Dim avisos = Responder(Sub() f.cmdAnualGastos.PerformClick())
        Assert.Equal({Constantes.MENSAJEGASTOSV1}, avisos)
    End Sub

    <Fact>
    Sub LaComparativaEnfrentaDoceMesesDeFacturasYGastos()
        ' The oldest of the twelve months charted, which is the first point of each series.
        Dim haceOnce As Date = hoy.AddMonths(-11)
        ' Today's invoice is 50 × 2 plus 21% IVA = 121, and the one eleven months back is 10 with
        ' no IVA. The expense of twelve months back falls outside the window.
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF, facturas_ventas, gastos",
              "INSERT INTO facturas_ventas (fecha, precio, unidades, IVA) VALUES ('" & hoy.ToString("yyyy-MM-dd") & "', 50, 2, 21), ('" & haceOnce.ToString("yyyy-MM-dd") & "', 10, 1, 0)",
              "INSERT INTO gastos (fecha, gastos) VALUES ('" & hoy.ToString("yyyy-MM-dd") & "', 150.5), ('" & hoy.AddMonths(-12).ToString("yyyy-MM-dd") & "', 999)")
        Dim f As frmPrincipal = Abrir()
        ' Called by reflection; Llamar rethrows the inner exception if it fails.
        Llamar(f, "LoadComparisonChart")

        Dim facturas As Double() = Valores(f.chartComparativa, 0), gastos As Double() = Valores(f.chartComparativa, 1)
        Assert.Equal(12, facturas.Length)
        ' 10 × 1.05 = 10.5 in the first month.
        Assert.Equal(10.5, facturas(0))
        ' 121 × 1.05 = 127.05 in the last month, the current one.
        Assert.Equal(Math.Round(121 * 1.05, 2), facturas(11))
        Assert.Equal(150.5, gastos(11))
        ' The 999 of twelve months ago is left out, so the first month has no expense.
        Assert.Equal(0, gastos(0))
        ' The label totals both months, 10.5 + 127.05 = 137.55, shown with no decimals.
        Assert.Equal(FormatNumber(10.5 + 121 * 1.05, 0), f.lblTotalFacturas.Text)
        Assert.Equal(FormatNumber(150.5, 0), f.lblTotalGastos.Text)
    End Sub

    <Fact>
    Sub AnualYMensualEscondenElSelectorYRedibujanPorPopulateStatisticsChart()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF",
              "INSERT INTO Presupuestos (Fecha) VALUES ('2025-01-01')", "INSERT INTO Albaranes (Fecha) VALUES ('2025-01-01')", "INSERT INTO Facturas (Fecha) VALUES ('2025-01-01')")
        Dim f As frmPrincipal = Abrir()
        ' Each case is a button, its month selector frame, its month combo and the index the combo
        ' must end on. That index is 0 for the monthly buttons and the current month's index for
        ' the annual one.
        For Each caso In {(f.cmdMensualFacturas, f.frSelFacturas, f.cbMesFactura, 0), (f.cmdAnualPresupuesto, f.frSelPresupuestos, f.cbMesPresupuesto, hoy.Month - 1), (f.cmdMensualAlbaran, f.frSelAlbaranes, f.cbMesAlbaran, 0)}
            ' On the stand-in of the hidden strings the chart's SQL is the year and month alone.
            Dim fallo As Exception = Record.Exception(Sub() caso.Item1.PerformClick())
            Assert.Contains("syntax error", fallo.Message)
            ' The selector is hidden and the month set before the chart throws.
            Assert.False(caso.Item2.Visible)
            Assert.Equal(caso.Item4, caso.Item3.SelectedIndex)
        Next
    End Sub

    <Fact>
    Sub LosBotonesDeAmpliarAgrandanUnPanelYElSegundoClicLoDevuelve()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF")
        Dim f As frmPrincipal = Abrir()
        ' Each case: the enlarge button, its panel, the timer that animates it, that timer's Tick
        ' handler and another panel that is hidden while it is enlarged.
        For Each caso In {(f.cmdAmpliarPresupuestos, f.frPresupuestos, f.timerPresupuestos, "ResizeBudgetsPanel", f.frFacturas),
                          (f.cmdAmpliarAlbaranes, f.frAlbaranes, f.timerAlbaranes, "ResizeDeliveryNotesPanel", f.frFacturas),
                          (f.cmdAmpliarFacturas, f.frFacturas, f.timerFacturas, "ResizeInvoicesPanel", f.frPresupuestos),
                          (f.cmdAmpliarGastos, f.frGastos, f.timerGastos, "ResizeExpensesPanel", f.frPresupuestos),
                          (f.cmdAmpliarComparativa, f.frComparativa, f.tmrComparativa, "ResizeComparisonPanel", f.frPresupuestos)}
            Dim antes As Rectangle = caso.Item2.Bounds
            For Each vuelta As Boolean In {True, False}
                ' The first pass enlarges the panel and hides the other one; the second shrinks it
                ' and shows the other again.
                caso.Item1.PerformClick()
                Assert.Equal(Not vuelta, caso.Item5.Visible)
                ' Nothing pumps messages here, so the Tick handler is called by hand until it
                ' disables its timer.
                While caso.Item3.Enabled
                    Llamar(f, caso.Item4, caso.Item3, EventArgs.Empty)
                End While
                ' The panel's bounds differ from the start after enlarging and match them again
                ' after shrinking.
                Assert.Equal(vuelta, caso.Item2.Bounds <> antes)
            Next
        Next
    End Sub

    <Fact>
    Sub LosBotonesCambiaPasanSuGraficaDeBarrasALineasYAtras()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF")
        Dim f As frmPrincipal = Abrir()
        ' Button4 is the toggle of the expense chart.
        For Each caso In {(f.cmdCambiaPresupuestos, f.chartPresupuestos), (f.cmdCambiaAlbaranes, f.chartAlbaranes), (f.cmdCambiaFacturas, f.chartFacturas),
                          (f.cmdCambiaComparativa, f.chartComparativa), (f.Button4, f.Chartgastos)}
            ' Each click switches every series of the chart, columns to lines and back.
            caso.Item1.PerformClick()
            Assert.All(caso.Item2.Series, Sub(s) Assert.Equal(SeriesChartType.Line, s.ChartType))
            caso.Item1.PerformClick()
            Assert.All(caso.Item2.Series, Sub(s) Assert.Equal(SeriesChartType.Column, s.ChartType))
        Next
    End Sub

    <Fact>
    Sub AyudaVideoYSalir()
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF")
        Dim f As frmPrincipal = Abrir()
        Dim avisos = Responder(Sub() f.cmdAyuda.PerformClick())
        ' With no help file, one message names the expected path under the ayuda folder.
        Assert.Contains("gestión_de_estadísticas.htm en " & Application.StartupPath & "\ayuda\", avisos.Single())
        ' With the file in place the handler hands it to the desktop, which Mono cannot reach here.
        Dim ayuda As String = Path.Combine(Application.StartupPath, "ayuda")
        ' Creates an empty help file so the handler goes past the missing-file check.
        Directory.CreateDirectory(ayuda)
        File.WriteAllText(Path.Combine(ayuda, "gestión_de_estadísticas.htm"), "")
        Try
            Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() f.cmdAyuda.PerformClick()))
        Finally
            ' Removed in Finally so the next run again finds no help file.
            Directory.Delete(ayuda, True)
        End Try
        ' The video button stays hidden (its flag is a hidden value); its handler opens the address.
        Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() Llamar(f, "OpenExternalLink", f.cmdYoutube, EventArgs.Empty)))

        f.cmdSalir.PerformClick()
        Assert.True(f.IsDisposed)
        ' After disposal, Instance builds a new dashboard.
        Assert.NotSame(f, Abrir())
    End Sub
End Class
