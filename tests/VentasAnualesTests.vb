Imports Estadisticas

''' <summary>
''' Pruebas.Dispose clears the form's static instance field, so each Abrir builds a new window.
''' </summary>
Public Class VentasAnualesTests
    Inherits Pruebas

    Private Function Abrir(Optional conexion As ConexionBD.ConexionBD = Nothing) As fmVentasAnuales
        conexion = If(conexion, Bd())
        ' The Utilidades object is given the same inner connection as the ConexionBD passed in.
        Dim f As fmVentasAnuales = fmVentasAnuales.Instance(conexion, New Utilidades.Utilidades1(conexion.conexion, "1", "ESTADISTICAS", "LASER", ""), Nothing)
        f.Show()
        Return f
    End Function

    Private Shared Function Fila(grid As DataGridView) As Object()
        ' Cell values of the first row in column order: twelve months, then the total.
        Return grid.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()
    End Function

    <Fact>
    Sub SeAbreConLosAñosDeLosDocumentosDelClienteYLosDoceMeses()
        ' Years of client 5 in shop 2 are taken from all three tables, each year once: 2024
        ' appears in both Facturas and Presupuestos. 2019 is client 6 and 2018 is shop 3, so both
        ' are left out.
        Datos("Facturas, Presupuestos, Albaranes",
              "INSERT INTO Facturas (Fecha, IdCliente, IdTienda, Total) VALUES ('2024-01-01', 5, 2, 1), ('2019-01-01', 6, 2, 1), ('2018-01-01', 5, 3, 1)",
              "INSERT INTO Presupuestos (Fecha, IdCliente, IdTienda, Total) VALUES ('2026-01-01', 5, 2, 1), ('2024-07-01', 5, 2, 1)",
              "INSERT INTO Albaranes (Fecha, IdCliente, IdTienda, Total) VALUES ('2025-01-01', 5, 2, 1)")
        Dim conexion As ConexionBD.ConexionBD = ConexionBD.ConexionBD.AbrirConexion()
        conexion.idCliente = 5
        conexion.tienda = 2
        Dim f As fmVentasAnuales = Abrir(conexion)
        Assert.Equal({2026, 2025, 2024}, f.cbAnyo.Items.Cast(Of DataRowView).Select(Function(r) r("anyo")))
        Assert.Equal(12, f.cbMeses.Items.Count)
    End Sub

    <Fact>
    Sub ElAñoElegidoAvisaYActualizarLlenaLasRejillasDelAñoYDelMes()
        Datos("Facturas, Presupuestos, Albaranes",
              "INSERT INTO Facturas (Fecha, Total) VALUES ('2025-01-05', 100), ('2025-01-20', 50), ('2025-03-01', 25), ('2026-01-01', 1000)",
              "INSERT INTO Presupuestos (Fecha, Total) VALUES ('2025-02-01', 10)",
              "INSERT INTO Albaranes (Fecha, Total) VALUES ('2025-12-31', 7)")
        Dim f As fmVentasAnuales = Abrir()
        ' Actualizar on the year the form opened with leaves the notice hidden.
        f.cmdActualizarAño.PerformClick()
        Assert.False(f.lblInfoActualizar.Visible)
        ' Index 1 is 2025 in the list 2026, 2025; choosing it shows the notice.
        f.cbAnyo.SelectedIndex = 1
        Assert.True(f.lblInfoActualizar.Visible)

        f.cmdActualizarAño.PerformClick()
        Assert.False(f.lblInfoActualizar.Visible)
        ' January is 100 + 50 = 150 and March is 25, empty months are Nothing and the total is
        ' 175. The 2026 invoice is left out. Month cells are Decimal, the total is Double.
        Assert.Equal({150D, Nothing, 25D, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 175.0}, Fila(f.gridFacturas))
        ' Total cell of the presupuestos grid: the single February row of 10.
        Assert.Equal(10.0, Fila(f.gridPresupuestos)(12))
        ' December's cell, index 11.
        Assert.Equal(7D, Fila(f.gridAlbaranes)(11))

        f.cbMeses.SelectedIndex = 0
        f.cmdActualizarMensual.PerformClick()
        ' January only: 150 in the first cell and 150 as the total.
        Assert.Equal({150D, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 150.0}, Fila(f.gridFacturasMes))
        ' The only presupuesto is in February, so January totals 0.
        Assert.Equal(0.0, Fila(f.gridPresupuestosMes)(12))
    End Sub

    <Fact>
    Sub AyudaYSalir()
        Datos("Facturas, Presupuestos, Albaranes")
        Dim f As fmVentasAnuales = Abrir()
        Assert.Equal({"No existe fichero de ayuda.resumenventas.pdf en la carpeta:" & Application.StartupPath}, Responder(Sub() f.cmdAyuda.PerformClick()))
        f.cmdSalir.PerformClick()
        Assert.True(f.IsDisposed)
        ' Salir disposed the form, so Instance builds a new one.
        Assert.NotSame(f, Abrir())
    End Sub
End Class
