' Builds a two-series chart comparing monthly invoice income against expenses over the last twelve
' months, and opens a help page tied to the form title. LoadComparisonChart makes one pass per
' month. Each pass queries the database through _dbConnection for invoices, optionally for
' returns, and for expenses. It appends one point per month to each series and keeps running
' totals, which end up in two labels. Every query uses the client and store filters held by
' _dbConnection.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub LoadComparisonChart()
        Dim SQL As String = ""
        Dim total, totalGastos As Double
        total = 0
        totalGastos = 0
        ' Clearing first lets the method run again without duplicating series. The loop adds
        ' points by index, so Facturas must stay at 0 and Gastos at 1.
        chartComparativa.Series.Clear()
        Dim serieComparativa As Series = chartComparativa.Series.Add("Facturas")
        chartComparativa.Series.Add("Gastos")
        ' The counter runs from 23 down to 12, giving twelve passes. The offset 12 - contadorMeses
        ' goes from -11 to 0, so in March the points run from April of last year to this March.
        Dim contadorMeses As Integer = 23
        Do
            Dim totalMes As Double = 0
            Dim fechaMes As Date = DateAdd(DateInterval.Month, 12 - contadorMeses, Date.Now)
            Dim NombreMes As String = MonthName(Month(fechaMes))
            Dim RC As DataTableReader

            ' Invoice income is queried only when _allowPrint is False; otherwise totalMes stays 0
            ' for the month. The query adds 5% on top of net plus VAT, so net 100 with VAT 21
            ' gives 127.05.
            If _allowPrint = False Then
                'Facturas
                SQL = "SELECT sum(precio*unidades) + sum(IVA) + ( sum(precio*unidades) + sum(IVA)) * 0.05 as Recargo FROM facturas_ventas WHERE year(fecha)=" & Year(fechaMes) & " and month(fecha)=" & Month(fechaMes)
                'AGREGAR CLIENTE Y TIENDA
                If _dbConnection.idCliente > 0 Then
                    ' The store filter is nested, so it applies only when a client is also
                    ' selected. The same pattern repeats in every query below.
                    SQL = SQL & " and Cliente=" & _dbConnection.idCliente
                    If _dbConnection.tienda > 0 Then
                        SQL = SQL & " and Tienda=" & _dbConnection.tienda
                    End If
                End If
                RC = _dbConnection.ConsultaBD_DataTableReader(SQL)
                If RC.Read() Then
                    totalMes = IIf(IsDBNull(RC("Recargo")), 0, RC("Recargo"))
                Else
                    totalMes = 0
                End If
            End If
            If _allowExport = True And _allowPrint = False Then
                ' Returns get an extra amount chosen by the IVA_aplicado code: 1 adds 21%, 2 adds
                ' 4% and 3 adds 10%. Code 4 or any other adds nothing beyond the base. For
                ' example, 50 returned with code 3 gives 55.
                SQL = "select sum(unidades_devueltas*precio)+ " & _
    "(CASE WHEN fv.IVA_aplicado = 1 THEN (sum(unidades_devueltas*precio)* 21)/100 WHEN fv.IVA_aplicado = 2 THEN (sum(unidades_devueltas*precio)* 4)/100 WHEN fv.IVA_aplicado = 3 THEN (sum(unidades_devueltas*precio)* 10)/100 WHEN fv.IVA_aplicado = 4 THEN (sum(unidades_devueltas*precio)* 0)/100 ELSE 0 END) as suma " & _
"from devoluciones d, facturas_ventas fv where id_factura = numero_factura and year(fv.fecha)=" & Year(fechaMes) & " and month(fv.fecha)=" & Month(fechaMes)
                If _dbConnection.idCliente > 0 Then
                    SQL = SQL & " and d.Cliente=" & _dbConnection.idCliente
                    If _dbConnection.tienda > 0 Then
                        SQL = SQL & " and Tienda=" & _dbConnection.tienda
                    End If
                End If

                RC = _dbConnection.ConsultaBD_DataTableReader(SQL)
                If RC.Read() Then
                    ' The returns amount is added onto the invoice figure already held in totalMes
                    ' for the same month.
                    totalMes = totalMes + IIf(IsDBNull(RC("suma")), 0, RC("suma"))
                End If
            End If
            total = total + totalMes
            ' Only the plotted value is rounded to two decimals. The running total keeps full
            ' precision until it is formatted with _decimals at the end.
            chartComparativa.Series(0).Points.AddXY(NombreMes, Math.Round(totalMes, 2))

            'Ahora calculo los gastos
            SQL = "SELECT sum(gastos) as total FROM gastos WHERE year(fecha)=" & Year(fechaMes) & " and month(fecha)=" & Month(fechaMes)
            'AGREGAR CLIENTE Y TIENDA
            If _dbConnection.idCliente > 0 Then
                SQL = SQL & " and Cliente=" & _dbConnection.idCliente
                If _dbConnection.tienda > 0 Then
                    SQL = SQL & " and Tienda=" & _dbConnection.tienda
                End If
            End If

            RC = _dbConnection.ConsultaBD_DataTableReader(SQL)
            If RC.Read() Then
                totalGastos = totalGastos + IIf(IsDBNull(RC("total")), 0, RC("total"))
                ' The expense point is plotted from a formatted string with two decimals and digit
                ' grouping, not from the raw number. A null sum is passed as the text 0,00.
                Dim valorMostrado As String = FormatNumber(IIf(IsDBNull(RC("total")), "0,00", RC("total")), 2, TriState.True, TriState.False, TriState.True)

                chartComparativa.Series(1).Points.AddXY(NombreMes, valorMostrado)
            Else
                ' An empty result still adds a zero point, so both series keep one point per
                ' month.
                chartComparativa.Series(1).Points.AddXY(NombreMes, 0)
            End If

            contadorMeses = contadorMeses - 1
        Loop While contadorMeses >= 12
        chartComparativa.Series(0).IsVisibleInLegend = True
        chartComparativa.Series(0).IsValueShownAsLabel = True
        chartComparativa.Series(1).IsValueShownAsLabel = True

        ' The styling removes grids, tick marks and axis labels, so only the value labels switched
        ' on above remain visible. The X interval of 1 keeps a slot for every month.
        chartComparativa.ChartAreas(0).BackColor = Color.Transparent
        chartComparativa.ChartAreas(0).BorderColor = Color.Transparent
        chartComparativa.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        chartComparativa.ChartAreas(0).AxisX.MajorTickMark.Enabled = False
        chartComparativa.ChartAreas(0).AxisX.LabelStyle.Enabled = False
        chartComparativa.ChartAreas(0).AxisX.Interval = 1

        chartComparativa.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        chartComparativa.ChartAreas(0).AxisY.MajorTickMark.Enabled = False

        chartComparativa.ChartAreas(0).AxisY.LabelStyle.Enabled = False
        chartComparativa.ChartAreas(0).AxisY2.Enabled = AxisEnabled.False
        chartComparativa.ChartAreas(0).AxisY2.LabelStyle.Enabled = False


        chartComparativa.Titles.Clear()

        ' The number of decimals shown comes from _decimals.
        lblTotalFacturas.Text = FormatNumber(total, _decimals, TriState.True, TriState.False, TriState.True)
        lblTotalGastos.Text = FormatNumber(totalGastos, _decimals, TriState.True, TriState.False, TriState.True)
    End Sub
    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        ' The help file name is the form title in lowercase with spaces turned into underscores.
        ' For example, Grafica Comparativa becomes grafica_comparativa.htm in the ayuda folder
        ' beside the executable. Process.Start opens it with the system's default handler.
        If File.Exists(Application.StartupPath & "\ayuda\" & LCase(Replace(Me.lblTitulo.Text, " ", "_")) & ".htm") Then
            Process.Start(Application.StartupPath & "\ayuda\" & LCase(Replace(Me.lblTitulo.Text, " ", "_")) & ".htm")
        Else
            ' When the file is missing, the message gives the expected file name and folder.
            MsgBox("No se encuentra el archivo de codigo fuente de la ayuda:" & vbNewLine & LCase(Replace(Me.lblTitulo.Text, " ", "_")) & ".htm en " & Application.StartupPath & "\ayuda\" & vbNewLine, MsgBoxStyle.Exclamation, "Ayuda")
        End If
    End Sub
End Class
