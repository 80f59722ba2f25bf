' Builds the daily sales listing shown in gridVentas, driven by the selected kind, the date
' pickers and the connection's client and shop settings. LoadSalesGrid chooses a source table and
' column layout, composes one SQL query with date and optional client/shop filters, and binds the
' result. It then walks every bound row to number it, attach lookups keyed by Id_Ticket, and apply
' colours and values. Numero, Codigo_Busqueda and Recogido never come from the query, so they must
' already exist among the grid's own columns.
Partial Public Class frmVentasDia
    Inherits Form

    ''' <summary>
    ''' Fills gridVentas for the kind named by _selectedKind between dtpDesde and dtpHasta. Row
    ''' cells are edited after binding, and LoadStatistics runs last so it sees those edits.
    ''' </summary>
    Private Sub LoadSalesGrid()

        ' Headers, visibility and the search frame are reset on each call so that a previous
        ' kind's layout does not carry over; any kind not matched below keeps these defaults and
        ' reads Ventas_dia.
        Dim tabla As String = "Ventas_dia"
        gridVentas.Columns("Numero").HeaderText = "Trabajador"
        gridVentas.Columns("Id_Cliente").HeaderText = "Cliente"

        gridVentas.Columns("Total_Web").Visible = False
        gridVentas.Columns("Total_Ventas_Varias").Visible = False
        frBuscarCodigo.Visible = False

        Select Case _selectedKind
            Case "Devoluciones"
                tabla = "Devoluciones_dia"
                ' The extra column and code search appear only for returns, with VIP selection on
                ' and no fixed client (idCliente 0).
                If _allowVipSelection And _connection.idCliente = 0 Then
                    gridVentas.Columns("Total_Ventas_Varias").Visible = True
                    frBuscarCodigo.Visible = True
                End If
            Case "Automaticas"
                tabla = "Ventas_dia"
                gridVentas.Columns("Total_Web").Visible = True
            Case "Servidos"
                tabla = "Servidos_dia"
            Case "Abonos"
                tabla = "Abonos_dia"
                gridVentas.Columns("Total_Web").Visible = True
            Case "Breakeven"
                tabla = "Breakeven_dia"
                gridVentas.Columns("Total_Web").Visible = True
                gridVentas.Columns("Numero").HeaderText = "Programa"
                gridVentas.Columns("Id_Cliente").HeaderText = "Categoria"
        End Select

        Dim sql As String = ""

        ' The VIP query adds a literal Tipo ('D' for returns, 'V' otherwise) and the customer's
        ' full name, and turns a null Total_Ventas_Varias into 0. The other query returns that
        ' total as text and compares only the date part of Fecha.
        If _allowVipSelection Then
            sql = "SELECT " & tabla & ".Id_Ticket, " & tabla & ".Tienda, " & tabla & ".Empleado AS Trabajador, " _
                & tabla & ".Id_Cliente AS Id_Cliente, " & tabla & ".Descripcion_Producto AS Producto, " & tabla & ".Motivo AS Motivo, " _
                & tabla & ".Total AS Importe, " & IIf(_selectedKind = "Devoluciones", "'D' AS Tipo, ", "'V' AS Tipo, ") _
                & "C.nombre+' '+C.apellidos AS Nombre_Cliente, " & "ISNULL(" & tabla & ".Total_ventas_varias,0) AS Total_Ventas_Varias, " _
                & "CONVERT(VARCHAR," & tabla & ".Total_Web) AS Total_Web, ISNULL(" & tabla & ".Firma_Audi,'') AS Firma_Audi" _
                & " FROM " & tabla & " LEFT JOIN Clientes AS C" & " ON C.id_cliente=" & tabla & ".id_cliente WHERE Fecha BETWEEN '" _
                & Format(Me.dtpDesde.Value, _dateFormat) & "' AND '" & Format(Me.dtpHasta.Value, _dateFormat) & "'"
        Else
            sql = "SELECT " & tabla & ".Id_Ticket AS Id_Ticket, " & tabla & ".Tienda AS Tienda, " & tabla & ".Empleado AS Trabajador, " _
                & tabla & ".Id_Cliente AS Id_Cliente, " & tabla & ".Descripcion_Producto AS Producto, " & tabla & ".Motivo AS Motivo, " _
                & tabla & ".Total AS Importe, CONVERT(VARCHAR," & tabla & ".Total_ventas_varias) AS Total_Ventas_Varias, CONVERT(VARCHAR," _
                & tabla & ".Total_Web) AS Total_Web, ISNULL(" & tabla & ".Firma_Audi,'') AS Firma_Audi FROM " _
                & tabla & " LEFT JOIN Clientes AS C ON C.id_cliente=" & tabla & ".id_cliente WHERE CONVERT(DATE, Fecha) BETWEEN '" _
                & Format(Me.dtpDesde.Value, _dateFormat) & "' AND '" & Format(Me.dtpHasta.Value, _dateFormat) & "'"
        End If

        ' Requiring a matched client here makes the LEFT JOIN behave like an inner join for
        ' returns.
        If _allowVipSelection AndAlso _connection.idCliente = 0 Then
            If _selectedKind = "Devoluciones" Then sql &= " AND C.id_cliente IS NOT NULL"
        End If

        ' A fixed client filters both the movement table and the joined Clientes row. The shop
        ' filter is added only when tienda is also positive.
        If _connection.idCliente > 0 Then
            sql = sql & " AND " & tabla & ".Id_Cliente=" & _connection.idCliente & " AND C.id_cliente=" & _connection.idCliente
            If _connection.tienda > 0 Then
                sql = sql & " AND " & tabla & ".Tienda=" & _connection.tienda & " AND C.tienda=" & _connection.tienda
            End If
        End If

        ' Rows come back in ticket order, so the line numbers set below follow Id_Ticket.
        sql = sql & " ORDER BY " & tabla & ".Id_Ticket"

        Dim dsVentas As DataTable = _connection.ConsultaBD_DataTable(sql)
        gridVentas.DataSource = dsVentas
        If _allowVipSelection And _connection.idCliente = 0 Then _salesBindingSource.DataSource = dsVentas

        ' Lines count from 0, so the first row gets Numero 0.
        Dim linea As Integer = 0
        For Each row As DataGridViewRow In gridVentas.Rows
            row.Cells("Numero").Value = linea
            row.Cells("Codigo_Busqueda").Value = GetClientSummary(row.Cells("Id_Ticket").Value)
            If _selectedKind = "Abonos" Then
                row.Cells("Producto").Value = "ABONO"
            Else
                ' UCase makes the ABONO check case-insensitive; every other product gets a yellow
                ' Motivo cell.
                If UCase(row.Cells("Producto").Value) <> "ABONO" Then row.Cells("Motivo").Style.BackColor = Color.Yellow
            End If

            If _allowVipSelection = True Then
                If _selectedKind = "Breakeven" Then
                    Dim idDesglose As Long = 0
                    ' For Breakeven the Numero cell is overwritten with idDesglose after the call,
                    ' and Motivo is set back to white, undoing the yellow set just above.
                    Dim taza As String = DevolucionesTaza("Breakeven_dia", row.Cells("Id_Ticket").Value, idDesglose)
                    row.Cells("Producto").Value = taza
                    row.Cells("Numero").Value = idDesglose
                    row.Cells("Motivo").Style.BackColor = Color.White
                    If taza = "Sin desglose" Then
                        row.Cells("Codigo_Busqueda").Value = "-"
                    Else
                        row.Cells("Codigo_Busqueda").Value = "Desglose"
                        Dim importe As Double = row.Cells("Importe").Value
                        ' Forces the amount negative whatever its sign: 12.5 becomes -12.5, and -3
                        ' stays -3.
                        importe = Math.Abs(importe) * -1
                        row.Cells("Importe").Value = importe
                    End If
                End If
            End If

            If _allowVipSelection AndAlso _connection.idCliente = 0 Then

                ' Returns mark pending orders with a light-blue ticket cell and pending invoices
                ' by ticking Recogido. A zero Total_Ventas_Varias tints the whole row; in this
                ' branch the query has already turned null into 0.
                If _selectedKind = "Devoluciones" Then
                    Dim ticket As Long = row.Cells("Id_Ticket").Value
                    If HasPendingOrders(ticket) Then row.Cells("Id_Ticket").Style.BackColor = Color.LightBlue
                    If HasPendingInvoices(ticket) Then row.Cells("Recogido").Value = True

                    If row.Cells("Total_Ventas_Varias").Value = 0 Then
                        row.DefaultCellStyle.BackColor = Color.FromArgb(255, 243, 118)
                    End If

                ElseIf _selectedKind = "Automaticas" Then
                    Dim ticket As Long = row.Cells("Id_Ticket").Value
                    If HasOpenBalance(ticket) Then row.Cells("Id_Ticket").Style.BackColor = Color.LightBlue
                End If

                If row.Cells("Firma_Audi").Value = "" Then
                    row.Cells("Firma_Audi").Value = ""
                End If

            End If

            linea += 1
        Next

        ' Clears the selection after binding, so no row starts out selected.
        gridVentas.ClearSelection()

        ' Firma_Audi is made visible here only for the VIP no-client case.
        If _allowVipSelection AndAlso _connection.idCliente = 0 Then gridVentas.Columns("Firma_Audi").Visible = True
        LoadStatistics()

    End Sub

End Class
