Imports ConexionBD.ConexionBD
Imports PermisosEmpleado.PermisosEmpleado
Imports Utilidades.Utiles
Imports System.Windows.Forms.DataVisualization.Charting
Imports Embedded

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one chart and one total label for the document kind named by clave. There are three
    ''' layouts: one point per month counting back from today when esconsulta1 is True, one point
    ''' per day of mes when the daily condition holds, and otherwise one point per month of anio.
    ''' Each point comes from one query, so the number of database calls equals the number of
    ''' points, doubled when the export merge runs.
    ''' </summary>
    Private Sub PopulateStatisticsChart(clave As String, anio As String, mes As String, grafica As Chart, Optional esconsulta1 As Boolean = False)
        Dim sSql As String = ""
        ' total starts from an embedded value and takes the raw, unformatted amount of every query
        ' in every loop, including the merge loops. The label therefore reflects both sources and
        ' is not affected by the rounding of each point.
        Dim total As Double = EmbeddedData.ReadDouble(9936)
        Dim lblTotal As Label = lblTotalFact
        ' This is the default for drawing values on the points. Only the daily branch overrides
        ' it.
        Dim IsValueAsLabel As Boolean = EmbeddedData.ReadInt32(9944) <> 0
        Dim tot As String = ""
        ' tabla is read only by the three merge loops, which run it through the same queries in
        ' place of clave.
        Dim tabla As String = EmbeddedStrings.ReadString(18950)
        ' clave is lowercased before each comparison, and the first matching key wins. If no key
        ' matches, lblTotal stays lblTotalFact and tot keeps its initial value, yet the queries
        ' still run with clave as given.
        If LCase(clave) = EmbeddedStrings.ReadString(6154) Then
            lblTotal = lblTotalFact
            tot = EmbeddedStrings.ReadString(1399)
            ' With _allowExport on, the first key gets a different base title, matching the merged
            ' figures added further down.
            If _allowExport Then tot = EmbeddedStrings.ReadString(18790)
        ElseIf LCase(clave) = EmbeddedStrings.ReadString(6113) Then
            lblTotal = lblTotalPresup
            tot = EmbeddedStrings.ReadString(2200)
        ElseIf LCase(clave) = EmbeddedStrings.ReadString(6027) Then
            lblTotal = lblTotalAlbaran
            tot = EmbeddedStrings.ReadString(2992)
        ElseIf LCase(clave) = EmbeddedStrings.ReadString(18981) Then
            lblTotal = lblTotalGast
            tot = EmbeddedStrings.ReadString(18994)
        End If

        ' Both columns are added without a type, so they hold text. The first column's name is
        ' also the field read from every query result, and the second column holds the X label.
        Dim tabladatos As New DataTable
        tabladatos.Columns.Add(EmbeddedStrings.ReadString(6607))
        tabladatos.Columns.Add(EmbeddedStrings.ReadString(19007))
        ' The branches are exclusive, and this one is checked first, so the daily branch below
        ' only ever sees esconsulta1 as False.
        If esconsulta1 Then
            tot &= EmbeddedStrings.ReadString(19010)

            For i = EmbeddedData.ReadInt32(9980) To EmbeddedData.ReadInt32(10100) Step EmbeddedData.ReadInt32(10096)
                ' Each step moves today's date by the embedded base minus i, under the
                ' DateInterval cast from embedded data. The label and the year and month in the
                ' query all come from this shifted date, not from anio or mes.
                Dim fecha As Date = DateAdd(CType(EmbeddedData.ReadInt32(9984), DateInterval), EmbeddedData.ReadInt32(9988) - i, Date.Now)
                Dim nombremes As String = MonthName(Month(fecha), EmbeddedData.ReadInt32(9992) <> 0)
                Dim devolucion As String = EmbeddedStrings.ReadString(19059)
                ' The year and month are concatenated into the query text as numbers, and clave is
                ' placed between the fixed fragments.
                sSql = EmbeddedStrings.ReadString(19062) & clave & EmbeddedStrings.ReadString(19135) & fecha.Year & EmbeddedStrings.ReadString(6956) & fecha.Month

                ' The client filter is added only above an embedded threshold, and the store
                ' filter only inside that branch, so a store is never filtered without its client.
                If _dbConnection.idCliente > EmbeddedData.ReadInt32(10024) Then
                    sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                    If _dbConnection.tienda > EmbeddedData.ReadInt32(10028) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                End If

                Dim tabla_cuantos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                If tabla_cuantos.Read() Then
                    ' IIf evaluates both of its arguments, so the field is read twice. A DBNull
                    ' sum is replaced by an embedded value before the addition, which avoids
                    ' failing on a period with no rows.
                    total += IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10032), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607)))
                    ' FormatNumber takes a digit count and three TriState flags: leading digit,
                    ' parentheses for negatives, and digit grouping. All are read from embedded
                    ' data.
                    devolucion = FormatNumber(IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10036), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10040), CType(EmbeddedData.ReadInt32(10044), TriState), CType(EmbeddedData.ReadInt32(10048), TriState), CType(EmbeddedData.ReadInt32(10052), TriState))
                    ' Replace swaps one embedded fragment for another across the formatted text
                    ' before it is stored. The merge loops reverse this swap before parsing the
                    ' stored value back.
                    tabladatos.Rows.Add(Replace(devolucion, EmbeddedStrings.ReadString(8398), EmbeddedStrings.ReadString(8395), EmbeddedData.ReadInt32(10064), EmbeddedData.ReadInt32(10068), CType(EmbeddedData.ReadInt32(10072), CompareMethod)), nombremes)
                Else
                    ' When the reader returns no row, the period still gets a point, so the X axis
                    ' keeps one entry per step.
                    tabladatos.Rows.Add(EmbeddedData.ReadInt32(10088), nombremes)
                End If

            Next

            ' The merge runs only for the first key, and only after the main loop has filled every
            ' row it looks up.
            If _allowExport And (LCase(clave) = EmbeddedStrings.ReadString(6154)) Then
                For i = EmbeddedData.ReadInt32(10112) To EmbeddedData.ReadInt32(10224) Step EmbeddedData.ReadInt32(10220)
                    ' The date is computed the same way as in the main loop, so each month label
                    ' matches a row already present in tabladatos.
                    Dim siguienteano As Date = DateAdd(CType(EmbeddedData.ReadInt32(10116), DateInterval), EmbeddedData.ReadInt32(10120) - i, Date.Now)
                    Dim siguientenombremes As String = MonthName(Month(siguienteano), EmbeddedData.ReadInt32(10124) <> 0)
                    Dim devolucion As String = EmbeddedStrings.ReadString(19059)
                    sSql = EmbeddedStrings.ReadString(19062) & tabla & EmbeddedStrings.ReadString(19135) & siguienteano.Year & EmbeddedStrings.ReadString(6956) & siguienteano.Month

                    If _dbConnection.idCliente > EmbeddedData.ReadInt32(10156) Then
                        sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                        If _dbConnection.tienda > EmbeddedData.ReadInt32(10160) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                    End If

                    Dim tabla_cuantos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                    If tabla_cuantos.Read() Then
                        total += IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10164), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607)))
                        devolucion = FormatNumber(IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10168), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10172), CType(EmbeddedData.ReadInt32(10176), TriState), CType(EmbeddedData.ReadInt32(10180), TriState), CType(EmbeddedData.ReadInt32(10184), TriState))
                        ' The filter joins the month name between two embedded fragments. The
                        ' indexed access below assumes at least one row carries that exact label.
                        Dim myRows() As DataRow = tabladatos.Select(EmbeddedStrings.ReadString(19178) & siguientenombremes & EmbeddedStrings.ReadString(13370))
                        ' Both operands are converted back with the reverse swap before CDbl, so
                        ' stored text and new amount are parsed the same way. Example: a stored
                        ' 100 plus a new 25 gives 125.
                        Dim Sum As Double = CDbl(Replace(CStr(myRows(EmbeddedData.ReadInt32(10188)).Item(EmbeddedStrings.ReadString(6607))), EmbeddedStrings.ReadString(8395), EmbeddedStrings.ReadString(8398), EmbeddedData.ReadInt32(10192), EmbeddedData.ReadInt32(10196), CType(EmbeddedData.ReadInt32(10200), CompareMethod))) + CDbl(Replace(devolucion, EmbeddedStrings.ReadString(8395), EmbeddedStrings.ReadString(8398), EmbeddedData.ReadInt32(10204), EmbeddedData.ReadInt32(10208), CType(EmbeddedData.ReadInt32(10212), CompareMethod)))
                        Dim valor As String = Sum.ToString
                        ' Sum.ToString uses the current culture, and the result is swapped back
                        ' into the stored form before it overwrites the cell.
                        myRows(EmbeddedData.ReadInt32(10216)).Item(EmbeddedStrings.ReadString(6607)) = valor.Replace(EmbeddedStrings.ReadString(8398), EmbeddedStrings.ReadString(8395))
                    End If

                Next
            End If

        ElseIf CDbl(mes) > EmbeddedData.ReadDouble(10228) And esconsulta1 = (EmbeddedData.ReadInt32(10236) <> 0) Then
            ' The title gains the full month name and the year. CInt makes non-numeric mes or anio
            ' throw here rather than later.
            tot = tot & EmbeddedStrings.ReadString(19189) & MonthName(CInt(mes), EmbeddedData.ReadInt32(10256) <> 0) & EmbeddedStrings.ReadString(19214) & anio
            ' The upper bound comes from DateTime.DaysInMonth, so a February in a leap year yields
            ' 29 points and April yields 30.
            For i = EmbeddedData.ReadInt32(10268) To DateTime.DaysInMonth(CInt(anio), CInt(mes)) Step EmbeddedData.ReadInt32(10364)
                sSql = EmbeddedStrings.ReadString(19233) & clave & EmbeddedStrings.ReadString(19338) & anio & EmbeddedStrings.ReadString(19377) & mes & EmbeddedStrings.ReadString(19422) & i

                If _dbConnection.idCliente > EmbeddedData.ReadInt32(10308) Then
                    sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                    If _dbConnection.tienda > EmbeddedData.ReadInt32(10312) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                End If
                ' The trailing fragment is appended after the client and store filters, so those
                ' filters land before it in the query text.
                sSql += EmbeddedStrings.ReadString(19463)

                Dim tabla_cuantos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                If tabla_cuantos.Read() Then
                    total += IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10316), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607)))
                    Dim devolucion As String = FormatNumber(IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10320), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10324), CType(EmbeddedData.ReadInt32(10328), TriState), CType(EmbeddedData.ReadInt32(10332), TriState), CType(EmbeddedData.ReadInt32(10336), TriState))
                    ' The X label is the bare day number i. The merge loop below looks rows up by
                    ' this number.
                    tabladatos.Rows.Add(Replace(devolucion, EmbeddedStrings.ReadString(8398), EmbeddedStrings.ReadString(8395), EmbeddedData.ReadInt32(10348), EmbeddedData.ReadInt32(10352), CType(EmbeddedData.ReadInt32(10356), CompareMethod)), i)
                Else
                    ' A missing row adds the literal 0, not the embedded fallback used by the
                    ' monthly branches.
                    tabladatos.Rows.Add(0, i)
                End If
            Next
            ' The daily layout forces its own label setting regardless of the default read at the
            ' start.
            IsValueAsLabel = EmbeddedData.ReadInt32(10368) <> 0
            If _allowExport And (LCase(clave) = EmbeddedStrings.ReadString(6154)) Then
                ' The last day is computed again from the same anio and mes, so both daily loops
                ' cover the same days.
                Dim ultimoDia As Integer = DateTime.DaysInMonth(CInt(anio), CInt(mes))
                For i = EmbeddedData.ReadInt32(10380) To ultimoDia Step EmbeddedData.ReadInt32(10460)
                    sSql = EmbeddedStrings.ReadString(19233) & tabla & EmbeddedStrings.ReadString(19338) & anio & EmbeddedStrings.ReadString(19377) & mes & EmbeddedStrings.ReadString(19422) & i

                    If _dbConnection.idCliente > EmbeddedData.ReadInt32(10420) Then
                        sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                        If _dbConnection.tienda > EmbeddedData.ReadInt32(10424) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                    End If
                    sSql += EmbeddedStrings.ReadString(19463)

                    Dim tabla_cuantosElab As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                    If tabla_cuantosElab.Read() Then
                        total += IIf(IsDBNull(tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10428), tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607)))
                        Dim devolucionElb As String = FormatNumber(IIf(IsDBNull(tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10432), tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10436), CType(EmbeddedData.ReadInt32(10440), TriState), CType(EmbeddedData.ReadInt32(10444), TriState), CType(EmbeddedData.ReadInt32(10448), TriState))
                        ' The row is found by day number, which the main daily loop stored in the
                        ' label column.
                        Dim myRows() As DataRow = tabladatos.Select(EmbeddedStrings.ReadString(19178) & i & EmbeddedStrings.ReadString(13370))
                        ' Only the stored value is swapped back before parsing. devolucionElb is
                        ' passed to CDbl as FormatNumber produced it, grouping included.
                        Dim Sum As Double = CDbl(Replace(CStr(myRows(EmbeddedData.ReadInt32(10452)).Item(EmbeddedStrings.ReadString(6607))), EmbeddedStrings.ReadString(8395), EmbeddedStrings.ReadString(8398))) + CDbl(devolucionElb)
                        ' The sum goes in as a Double, and the untyped text column stores its
                        ' culture-formatted string without the swap used in the rolling branch.
                        myRows(EmbeddedData.ReadInt32(10456)).Item(EmbeddedStrings.ReadString(6607)) = Sum
                    End If
                Next

            End If
        Else
            ' This branch is reached when esconsulta1 is False and the daily condition fails, for
            ' example when mes does not exceed its embedded threshold.
            tot = tot & EmbeddedStrings.ReadString(19214) & anio

            For i = EmbeddedData.ReadInt32(10464) To EmbeddedData.ReadInt32(10580) Step EmbeddedData.ReadInt32(10576)
                ' Here i is the month number within anio, so both the query and the label use i
                ' directly.
                sSql = EmbeddedStrings.ReadString(19062) & clave & EmbeddedStrings.ReadString(19338) & anio & EmbeddedStrings.ReadString(19377) & i
                If _dbConnection.idCliente > EmbeddedData.ReadInt32(10496) Then
                    sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                    If _dbConnection.tienda > EmbeddedData.ReadInt32(10500) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                End If

                Dim tabla_cuantos As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                If tabla_cuantos.Read() Then
                    total += IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10504), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607)))
                    Dim devolucion As String = FormatNumber(IIf(IsDBNull(tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10508), tabla_cuantos.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10512), CType(EmbeddedData.ReadInt32(10516), TriState), CType(EmbeddedData.ReadInt32(10520), TriState), CType(EmbeddedData.ReadInt32(10524), TriState))
                    ' The label is MonthName(i), which is the exact text the merge loop below
                    ' filters on.
                    tabladatos.Rows.Add(Replace(devolucion, EmbeddedStrings.ReadString(8398), EmbeddedStrings.ReadString(8395), EmbeddedData.ReadInt32(10536), EmbeddedData.ReadInt32(10540), CType(EmbeddedData.ReadInt32(10544), CompareMethod)), MonthName(i, EmbeddedData.ReadInt32(10552) <> 0))
                Else
                    tabladatos.Rows.Add(EmbeddedData.ReadInt32(10564), MonthName(i, EmbeddedData.ReadInt32(10572) <> 0))
                End If

            Next

            If _allowExport And (LCase(clave) = EmbeddedStrings.ReadString(6154)) Then

                For i = EmbeddedData.ReadInt32(10592) To EmbeddedData.ReadInt32(10672) Step EmbeddedData.ReadInt32(10668)
                    sSql = EmbeddedStrings.ReadString(19062) & tabla & EmbeddedStrings.ReadString(19338) & anio & EmbeddedStrings.ReadString(19377) & i
                    If _dbConnection.idCliente > EmbeddedData.ReadInt32(10624) Then
                        sSql += EmbeddedStrings.ReadString(5561) & _dbConnection.idCliente
                        If _dbConnection.tienda > EmbeddedData.ReadInt32(10628) Then sSql += EmbeddedStrings.ReadString(5596) & _dbConnection.tienda
                    End If

                    Dim tabla_cuantosElab As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(sSql)
                    If tabla_cuantosElab.Read() Then
                        total += IIf(IsDBNull(tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10632), tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607)))
                        Dim devolucionElb As String = FormatNumber(IIf(IsDBNull(tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10636), tabla_cuantosElab.Item(EmbeddedStrings.ReadString(6607))), EmbeddedData.ReadInt32(10640), CType(EmbeddedData.ReadInt32(10644), TriState), CType(EmbeddedData.ReadInt32(10648), TriState), CType(EmbeddedData.ReadInt32(10652), TriState))
                        ' The month name is rebuilt with the same embedded flag as in the main
                        ' loop. Using another flag would stop the filter from matching the stored
                        ' label.
                        Dim myRows() As DataRow = tabladatos.Select(EmbeddedStrings.ReadString(19178) & MonthName(i, EmbeddedData.ReadInt32(10656) <> 0) & EmbeddedStrings.ReadString(13370))
                        Dim Sum As Double = CDbl(Replace(CStr(myRows(EmbeddedData.ReadInt32(10660)).Item(EmbeddedStrings.ReadString(6607))), EmbeddedStrings.ReadString(8395), EmbeddedStrings.ReadString(8398))) + CDbl(devolucionElb)

                        myRows(EmbeddedData.ReadInt32(10664)).Item(EmbeddedStrings.ReadString(6607)) = Sum
                    End If
                Next
            End If
        End If
        ' The data source is replaced before the series are cleared. tabladatos is bound only once
        ' the new series exists.
        grafica.DataSource = ObjectHolder.Value
        grafica.Series.Clear()
        grafica.Series.Add(EmbeddedStrings.ReadString(19494))
        ' Every series setting indexes Series by an embedded value. The code adds only one series,
        ' so that index must point at it.
        grafica.Series(EmbeddedData.ReadInt32(10676)).IsVisibleInLegend = EmbeddedData.ReadInt32(10680) <> 0
        grafica.DataSource = tabladatos
        ' X values come from the label column, and Y values from the amount column that holds
        ' text. The chart converts that text when it binds.
        grafica.Series(EmbeddedData.ReadInt32(10684)).XValueMember = EmbeddedStrings.ReadString(19007)
        grafica.Series(EmbeddedData.ReadInt32(10688)).YValueMembers = EmbeddedStrings.ReadString(6607)
        grafica.Series(EmbeddedData.ReadInt32(10692)).IsValueShownAsLabel = IsValueAsLabel
        grafica.Series(EmbeddedData.ReadInt32(10696)).LabelForeColor = Color.Black

        grafica.ChartAreas(EmbeddedData.ReadInt32(10700)).BackColor = Color.Transparent
        grafica.ChartAreas(EmbeddedData.ReadInt32(10704)).BorderColor = Color.Transparent
        grafica.ChartAreas(EmbeddedData.ReadInt32(10708)).AxisX.MajorGrid.Enabled = EmbeddedData.ReadInt32(10712) <> 0
        grafica.ChartAreas(EmbeddedData.ReadInt32(10716)).AxisX.MajorTickMark.Enabled = EmbeddedData.ReadInt32(10720) <> 0
        grafica.ChartAreas(EmbeddedData.ReadInt32(10724)).AxisX.LabelStyle.Enabled = EmbeddedData.ReadInt32(10728) <> 0
        grafica.ChartAreas(EmbeddedData.ReadInt32(10732)).AxisX.Interval = EmbeddedData.ReadDouble(10736)
        grafica.ChartAreas(EmbeddedData.ReadInt32(10744)).AxisY.MajorGrid.Enabled = EmbeddedData.ReadInt32(10748) <> 0
        grafica.ChartAreas(EmbeddedData.ReadInt32(10752)).AxisY.MajorTickMark.Enabled = EmbeddedData.ReadInt32(10756) <> 0
        grafica.ChartAreas(EmbeddedData.ReadInt32(10760)).AxisY.LabelStyle.Enabled = EmbeddedData.ReadInt32(10764) <> 0
        ' AxisY2.Enabled takes an AxisEnabled enum, so the embedded integer is cast to it rather
        ' than compared to zero like the other flags.
        grafica.ChartAreas(EmbeddedData.ReadInt32(10768)).AxisY2.Enabled = CType(EmbeddedData.ReadInt32(10772), AxisEnabled)
        grafica.ChartAreas(EmbeddedData.ReadInt32(10776)).AxisY2.LabelStyle.Enabled = EmbeddedData.ReadInt32(10780) <> 0
        grafica.Titles.Clear()
        ' The title is added under an embedded name, and its text is then replaced by tot, which
        ' was built in the branch above.
        grafica.Titles.Add(EmbeddedStrings.ReadString(19509))
        grafica.Titles(EmbeddedData.ReadInt32(10784)).Text = tot
        grafica.BackColor = Color.White

        ' The label uses _decimals for its digit count, which can differ from the per-point digit
        ' count read from embedded data.
        lblTotal.Text = FormatNumber(total, _decimals, CType(EmbeddedData.ReadInt32(10788), TriState), CType(EmbeddedData.ReadInt32(10792), TriState), CType(EmbeddedData.ReadInt32(10796), TriState))
    End Sub
End Class
