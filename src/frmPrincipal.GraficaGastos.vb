Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'CARGAR GRAFICA DE GASTOS SIN TIENDA
    Private Sub PopulateExpenseChart(anio As String, mes As String, chartPrin As System.Windows.Forms.DataVisualization.Charting.Chart, Optional Desglose As Boolean = False)
        Dim sSql As String = ""
        ' Accumulates the unformatted sums, so the total shown is not affected by the rounding of
        ' each point.
        Dim TOTAL = 0.0
        ' Also drives whether point values are drawn as labels, because it is passed on to
        ' IsValueShownAsLabel.
        Dim Etiquetas As Boolean = TIENDA = EMP_ZENRIBEX
        Dim Titulo As String = "GASTOS"

        Dim DataSource As New DataTable
        DataSource.Columns.Add("total")
        DataSource.Columns.Add("Mes")

        'Si es gasto en GAS
        If Desglose Then
            '--------------------------------------------------------------------------------------
            Titulo &= " / GAS" 'Concatenar "Desglose" al titulo de la grafica
            'Obtener en cuantos meses debe graficar
            For MESESAtras As Integer = ULTIMO_MES_DEL_ANIO To PRIMER_MES Step -1
                ' Walks from the oldest month to the newest, so the chart runs left to right in
                ' time and ends at the current month when MESESAtras reaches PRIMER_MES.
                Dim FechaGraf As Date = DateAdd(DateInterval.Month, PRIMER_MES - MESESAtras, Date.Now)
                ' Etiquetas picks the short or full month name for the X value.
                Dim MesNombre As String = MonthName(Month(FechaGraf), Etiquetas)
                Dim sTotal As String = ""
                sSql = "SELECT Sum(Gastos.Total) AS total FROM Gastos WHERE Gastos.DescripcionGasto LIKE '%GAS%' AND YEAR(Gastos.Fecha) = " & FechaGraf.Year & " AND MONTH(Gastos.Fecha) = " & FechaGraf.Month
                ' Rows are filtered by client only when idCliente is above ID_CASA_MATRIZ, and by
                ' store only inside that branch, so a store is never filtered without its client.
                If _dbConnection.idCliente > ID_CASA_MATRIZ Then
                    sSql &= " AND idCliente = " & _dbConnection.idCliente
                    If _dbConnection.tienda > CENTRO_DE_COSTOS_DEFAULT Then sSql &= " AND tienda = " & _dbConnection.tienda
                End If

                Dim gastos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                If gastos.Read Then
                    ' SUM returns NULL when no row matches, so NULL counts as ESTADO_INACTIVO
                    ' instead of failing the addition.
                    TOTAL += IIf(IsDBNull(gastos("total")), ESTADO_INACTIVO, gastos("total"))
                    sTotal = FormatNumber(IIf(IsDBNull(gastos("total")), ESTADO_INACTIVO, gastos("total")), MAXIMO_NUMERO_DECIMALES_VALIDOS)
                    ' FormatNumber adds thousands separators; stripping the commas keeps the
                    ' "total" column numeric for the Y axis, e.g. "1,234.50" becomes "1234.50".
                    DataSource.Rows.Add(Replace(sTotal, ",", ""), MesNombre) 'Agregar nuevo renglon al origen de datos
                Else 'Si no hay gastos en la consulta, agregar renglon con cero
                    DataSource.Rows.Add(ESTADO_INACTIVO, MesNombre) 'Agregar nuevo renglon al origen de datos
                End If
            Next
            '--------------------------------------------------------------------------------------
            'Si es gasto en CUALQIER OTRO TIPO
        Else
            '--------------------------------------------------------------------------------------
            If (mes > ESTADO_INACTIVO And Desglose = ESTADO_INACTIVO) Then
                Titulo = Titulo & " DE " & MonthName(mes, Etiquetas) & " DEL " & anio

                Dim DiasDeMes As Integer = DateTime.DaysInMonth(Val(anio), Val(mes))
                For x = ESTADO_ACTIVO To DiasDeMes
                    sSql = "SELECT SUM(Total) AS total FROM Gastos WHERE YEAR(Fecha) = " & Val(anio) & " AND MONTH(Fecha) = " & Val(mes) & " AND DAY(Fecha) = " & x
                    If _dbConnection.idCliente > ID_CASA_MATRIZ Then
                        sSql &= " AND idCliente = " & _dbConnection.idCliente
                        If _dbConnection.tienda > CENTRO_DE_COSTOS_DEFAULT Then sSql &= " AND tienda = " & _dbConnection.tienda
                    End If
                    sSql &= "  "

                    Dim gastos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                    If gastos.Read Then
                        TOTAL += IIf(IsDBNull(gastos.Item("total")), ESTADO_INACTIVO, gastos.Item("total"))
                        Dim sTotal As String = FormatNumber(IIf(IsDBNull(gastos.Item("total")), ESTADO_INACTIVO, gastos.Item("total")), MAXIMO_NUMERO_DECIMALES_VALIDOS)
                        DataSource.Rows.Add(Replace(sTotal, ",", ""), x) 'Agregar nuevo renglon al origen de datos
                    Else 'Si no hay gastos en la consulta, agregar renglon con cero
                        DataSource.Rows.Add(ESTADO_INACTIVO, x) 'Agregar nuevo renglon al origen de datos
                    End If
                Next
                ' The daily chart always shows point values, whatever the store set at the start.
                Etiquetas = ACTIVO
                '--------------------------------------------------------------------------------------
            Else
                Titulo &= " DEL " & anio
                For x = PRIMER_MES To ULTIMO_MES_DEL_ANIO
                    sSql = "SELECT SUM(Total) AS total FROM Gastos WHERE YEAR(Fecha) = " & Val(anio) & " AND MONTH(Fecha) = " & x
                    If _dbConnection.idCliente > ID_CASA_MATRIZ Then
                        sSql &= " AND idCliente = " & _dbConnection.idCliente
                        If _dbConnection.tienda > CENTRO_DE_COSTOS_DEFAULT Then sSql &= " AND tienda = " & _dbConnection.tienda
                    End If

                    Dim gastos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                    If gastos.Read Then
                        TOTAL += IIf(IsDBNull(gastos.Item("total")), ESTADO_INACTIVO, gastos.Item("total"))
                        Dim sTotal As String = FormatNumber(IIf(IsDBNull(gastos.Item("total")), ESTADO_INACTIVO, gastos.Item("total")), MAXIMO_NUMERO_DECIMALES_VALIDOS)
                        DataSource.Rows.Add(Replace(sTotal, ",", ""), MonthName(x, Etiquetas)) 'Agregar nuevo renglon al origen de datos
                    Else 'Si no hay gastos en la consulta, agregar renglon con cero
                        DataSource.Rows.Add(ESTADO_INACTIVO, MonthName(x, Etiquetas)) 'Agregar nuevo renglon al origen de datos
                    End If
                Next
            End If
        End If

        ' The data source is detached before the series is rebuilt, so the new table binds to a
        ' fresh series named "Gastos".
        chartPrin.DataSource = Nothing
        chartPrin.Series.Clear()
        chartPrin.Series.Add("Gastos")
        chartPrin.Series(0).IsVisibleInLegend = False

        chartPrin.DataSource = DataSource
        'asigno un campo del datasource al eje x (Titulo)
        chartPrin.Series(0).XValueMember = "Mes"
        'asigno un campo del datasource al eje y (Datos)
        chartPrin.Series(0).YValueMembers = "total"

        chartPrin.Series(0).IsValueShownAsLabel = Etiquetas
        chartPrin.Series(0).LabelForeColor = Color.Black
        chartPrin.ChartAreas(0).BackColor = Color.Transparent
        chartPrin.ChartAreas(0).BorderColor = Color.Transparent
        chartPrin.ChartAreas(0).AxisX.MajorGrid.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisX.MajorTickMark.Enabled = ESTADO_INACTIVO
        ' X labels are hidden, so months or days are read only from the point labels when
        ' Etiquetas is on.
        chartPrin.ChartAreas(0).AxisX.LabelStyle.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisX.Interval = ESTADO_ACTIVO
        chartPrin.ChartAreas(0).AxisY.MajorGrid.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisY.MajorTickMark.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisY.LabelStyle.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisY2.Enabled = ESTADO_INACTIVO
        chartPrin.ChartAreas(0).AxisY2.LabelStyle.Enabled = ESTADO_INACTIVO

        chartPrin.Titles.Clear()
        chartPrin.Titles.Add(TITULOS)
        chartPrin.Titles(0).Text = Titulo

        chartPrin.BackColor = Color.White

        ' The total shows _decimals decimal places, which may differ from the precision of the chart
        ' points.
        lblTotalGast.Text = FormatNumber(TOTAL, _decimals)
    End Sub
End Class
