' Computes sales totals for the date range chosen in the two pickers, one per document category,
' and shows each in its text box, in lblTotal and in a chart. Each category sends a SUM query,
' built from the dates, a row filter and optional client and store filters, through the shared
' _connection, then reads its single result row. The totals are kept in local Doubles so the chart
' at the end plots the same figures as the text boxes.
Imports System.Data.SqlClient
Imports ConexionBD


Partial Public Class frmVentasDia
    Inherits Form


#Region "Procedimientos Privados."
    ''' <summary>
    ''' The Tickets and Modificadas queries are skipped depending on the form flags, and a skipped
    ''' category keeps its total at 0 and its text box unchanged.
    ''' </summary>
    Private Sub LoadStatistics()
        Dim totalAlbaranes As Double = 0
        Dim totalPresupuestos As Double = 0
        Dim totalFacturas As Double = 0
        Dim totalTickets As Double = 0
        Dim totalModificadas As Double = 0
        Dim strSQL As String = ""
        ' Every query filters fila_id by this value: "C" by default, or "M" when
        ' _allowVipSelection is set.
        Dim fil As String = "C"
        Dim rs As DataTableReader
        'Albaranes
        If _allowVipSelection Then
            fil = "M"
        End If
        ' Format keeps only the month, day and year of each picker value, and both bounds are
        ' inclusive, so the range covers dtpDesde through dtpHasta.
        strSQL = "select sum(totalApagar + IVA - descuento - Autodescuento) as T from VentasCabe where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and NumAlbaran <> ''"


        ' The store filter is added only inside the client filter, so a tienda above 0 is ignored
        ' while idCliente is 0.
        If _connection.idCliente > 0 Then
            strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
            If _connection.tienda > 0 Then
                strSQL = strSQL & " and idtienda = " & _connection.tienda
            End If
        End If
        rs = _connection.ConsultaBD_DataTableReader(strSQL)
        If rs.Read Then
            ' SUM over no matching rows returns NULL, which is mapped to 0 here so the text box
            ' shows 0.00 rather than failing.
            totalAlbaranes = IIf(IsDBNull(rs!T), 0, rs!T)
            txtAlbaranes.Text = FormatNumber(totalAlbaranes, 2, TriState.True, TriState.True, TriState.True)
        End If

        'Presupuestos
        strSQL = "select sum(totalApagar + IVA - descuento - Autodescuento) as T from ccabec where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and idPresupuesto is not null"


        If _connection.idCliente > 0 Then
            strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
            If _connection.tienda > 0 Then
                ' This table's store column is tienda, while VentasCabe uses idtienda, so the
                ' filters are not interchangeable between queries.
                strSQL = strSQL & " and tienda = " & _connection.tienda
            End If
        End If
        rs = _connection.ConsultaBD_DataTableReader(strSQL)
        If rs.Read Then
            totalPresupuestos = IIf(IsDBNull(rs!T), 0, rs!T)
            txtPresupuestos.Text = FormatNumber(totalPresupuestos, 2, TriState.True, TriState.True, TriState.True)
        End If

        'Facturas
        strSQL = "select sum(baseImponible + IVA - Descuento - rappel) as total from facventa where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and NumAlbaran <> ''"

        If _connection.idCliente > 0 Then
            strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
            If _connection.tienda > 0 Then
                ' In this query the store id is written as a quoted literal, unlike the numeric
                ' comparison used for VentasCabe.
                strSQL = strSQL & " and tienda = '" & _connection.tienda & "'"
            End If
        End If
        rs = _connection.ConsultaBD_DataTableReader(strSQL)
        If rs.Read Then
            totalFacturas = IIf(IsDBNull(rs!total), 0, rs!total)
            txtFacturas.Text = FormatNumber(totalFacturas, 2, TriState.True, TriState.True, TriState.True)
        End If

        'Tickets
        If _showTickets Then
            ' Tickets are the VentasCabe rows whose referencia starts with 998. With _showTickets
            ' off, totalTickets stays 0 and no Tickets row reaches the chart.
            strSQL = "select sum(total) as total from ventascabe where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and referencia like '998%'"
            If _connection.idCliente > 0 Then
                strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
                If _connection.tienda > 0 Then
                    strSQL = strSQL & " and idtienda = " & _connection.tienda
                End If
            End If
            rs = _connection.ConsultaBD_DataTableReader(strSQL)
            If rs.Read Then
                totalTickets = IIf(IsDBNull(rs!total), 0, rs!total)
                txtTickets.Text = FormatNumber(totalTickets, 2, TriState.True, TriState.True, TriState.True)
            End If
        End If


        'Modificadas
        If _allowVipSelection = False Then
            ' This repeats the Albaranes query. It runs only when VIP selection is off, so fil is
            ' always "C" here.
            strSQL = "select sum(totalApagar + IVA - descuento - Autodescuento) as T from ventascabe where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and NumAlbaran <> ''"


            If _connection.idCliente > 0 Then
                strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
                If _connection.tienda > 0 Then
                    strSQL = strSQL & " and idtienda = '" & _connection.tienda & "'"
                End If
            End If
            rs = _connection.ConsultaBD_DataTableReader(strSQL)
            If rs.Read Then
                totalModificadas = IIf(IsDBNull(rs!T), 0, rs!T)
                txtModificadas.Text = FormatNumber(totalModificadas, 2, TriState.True, TriState.True, TriState.True)
            End If
            ' The invoice total for the same filters is subtracted from the figure above to give
            ' the Modificadas total.
            strSQL = "select sum(baseImponible + IVA - Descuento - rappel) as total from facventa where fecha >= '" & Format(dtpDesde.Value, "MM/dd/yyyy") & "' and fecha <= '" & Format(dtpHasta.Value, "MM/dd/yyyy") & "' and fila_id = '" & fil & "' and NumAlbaran <> ''"

            If _connection.idCliente > 0 Then
                strSQL = strSQL & " and Cliente_id = " & _connection.idCliente
                If _connection.tienda > 0 Then
                    strSQL = strSQL & " and tienda = '" & _connection.tienda & "'"
                End If
            End If
            rs = _connection.ConsultaBD_DataTableReader(strSQL)
            If rs.Read Then
                ' Example: Albaranes 1,500.00 and Facturas 1,200.00 give 300.00. If the first read
                ' found no row, the result is the negated invoice total.
                totalModificadas = totalModificadas - IIf(IsDBNull(rs!total), 0, rs!total)
                txtModificadas.Text = FormatNumber(totalModificadas, 2, TriState.True, TriState.True, TriState.True)
            End If
        End If
        ' _selectedKind must match one of these captions exactly; any other value leaves lblTotal
        ' unchanged.
        Select Case _selectedKind
            Case "Albaranes"
                lblTotal.Text = txtAlbaranes.Text
            Case "Facturas"
                lblTotal.Text = txtFacturas.Text
            Case "Presupuestos"
                lblTotal.Text = txtPresupuestos.Text
            Case "Tickets"
                lblTotal.Text = txtTickets.Text
            Case "Facturas Modificadas"
                lblTotal.Text = txtModificadas.Text
        End Select
        'Diagrama
        Dim dt As New DataTable
        ' Columns added without a type are String columns, so each rounded total is stored as text
        ' in the table.
        dt.Columns.Add("total")
        dt.Columns.Add("Categoria")
        Dim dr As DataRow = dt.Rows.Add()
        dr("Categoria") = "Albaranes"
        dr("total") = Math.Round(totalAlbaranes, 2)
        dr = dt.Rows.Add()
        dr("Categoria") = "Presupuestos"
        dr("total") = Math.Round(totalPresupuestos, 2)
        dr = dt.Rows.Add()
        dr("Categoria") = "Facturas"
        dr("total") = Math.Round(totalFacturas, 2)

        ' This row is added even when VIP selection skipped the Modificadas queries, so the chart
        ' then shows it as 0.
        dr = dt.Rows.Add()
        dr("Categoria") = "Modificadas"
        dr("total") = Math.Round(totalModificadas, 2)

        If _showTickets Then
            dr = dt.Rows.Add()
            dr("Categoria") = "Tickets"
            dr("total") = Math.Round(totalTickets, 2)
        End If


        ' The table is assigned first and DataBind is called next to bind the rows to the chart.
        chartEstadisticas.DataSource = dt
        chartEstadisticas.DataBind()

    End Sub


#End Region


End Class
