Imports Estadisticas

''' <summary>
''' Not a Pruebas subclass, so each test closes the windows it opens itself.
''' </summary>
Public Class MenuTests
    <Fact>
    Sub ElMenuAbreSobreLaBaseLocalColoreadoYAjustadoAPantalla()
        Dim menu As New frmMenu()
        menu.Show()
        ' bd is private, so Campo reads it by reflection.
        Assert.Equal(ConnectionState.Open, Campo(menu, "bd").conexion.State)
        ' Within ten pixels either side of the primary screen's working width.
        Assert.InRange(menu.Width, Screen.PrimaryScreen.WorkingArea.Width - 10, Screen.PrimaryScreen.WorkingArea.Width + 10)
        Assert.Equal(New Redimensionar.Colorear(Nothing, "", "").ObtenerColor_Barras(), menu.Panel3.BackColor)
        menu.Close()
    End Sub

    <Fact>
    Sub CadaBotonAbreSuPantallaYSalirCierraElMenu()
        ' Emptied so that the screens the buttons open load with no rows.
        Datos("Presupuestos, Albaranes, Facturas, GastosMensualesF, Ventas_dia")
        Dim menu As New frmMenu()
        menu.Show()
        menu.cmdVentasDia.PerformClick()
        menu.Button2.PerformClick()
        menu.Button3.PerformClick()
        ' The dashboard opens, and its load stops at the first chart: on the stand-in of the hidden
        ' strings its SQL is the year and month alone.
        Dim fallos = Errores(Sub() menu.Button1.PerformClick())
        Assert.Contains("syntax error", fallos.Single().Message)
        Dim abiertas = Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType()).ToList()
        Assert.Contains(GetType(frmPrincipal), abiertas)
        Assert.Contains(GetType(frmVentasDia), abiertas)
        Assert.Contains(GetType(fmVentasAnuales), abiertas)
        Assert.Contains(GetType(frmEstadXProducto), abiertas)
        ' The four screens opened above are closed before Salir, so none outlives the test.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(v) v IsNot menu).ToList()
            f.Close()
        Next
        menu.cmdSalir.PerformClick()
        Assert.True(menu.IsDisposed)
    End Sub
End Class
