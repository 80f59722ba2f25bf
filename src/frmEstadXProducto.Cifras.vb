Partial Public Class frmEstadXProducto

    Private Sub Met_MuestraInfoMes()
        Met_MuestraInfo("DAY", dtpFecha.Value.Month)
    End Sub

    ''' <summary>
    ''' While neither option is checked, as on opening, Met_configGrid lays out the days of the month
    ''' of dtpFecha, so those days are filled.
    ''' </summary>
    Private Sub Met_MuestraInfoAnyo()
        If optAnual.Checked Then Met_MuestraInfo("MONTH", 0) Else Met_MuestraInfoMes()
    End Sub

    ''' <summary>
    ''' Fills each product block, a column a period (DAY of month mes, or MONTH) of the year of cbAnyo,
    ''' from the lines of the TipoDoc documents: Facturas, the amount of the lines sold; Rectificativas,
    ''' that of the lines given back (negative units); Total coste N, their cost; Ventas emp, the net
    ''' sales (Facturas + Rectificativas). The Cliente block adds up every product.
    ''' </summary>
    Private Sub Met_MuestraInfo(periodo As String, mes As Integer)
        Dim cabecera As String = "tCabPresupuesto", lineas As String = "tLinPresupuesto", clave As String = "idPresupuesto", fecha As String = "c.pFecha", borrado As String = ""
        If TipoDoc = DOC_FACTURA Then
            cabecera = "tCabFacturaCliente" : lineas = "tLinFacturaCliente" : clave = "idFactura" : fecha = "c.fFecha"
        ElseIf TipoDoc = DOC_ALBARAN Then
            cabecera = "tCabAlbaranCliente" : lineas = "tLinAlbaranCliente" : clave = "idAlbaran" : fecha = "c.aFecha" : borrado = " AND c.aBorrado <> 1"
        End If
        Dim sql As String = "SELECT l.descripcion AS Producto, " & periodo & "(" & fecha & ") AS Periodo," &
            " SUM(CASE WHEN d.cantidad >= 0 THEN d.cantidad * d.precio ELSE 0 END) AS Facturas," &
            " SUM(CASE WHEN d.cantidad < 0 THEN d.cantidad * d.precio ELSE 0 END) AS Rectificativas, SUM(d.coste) AS Coste" &
            " FROM configListaProductosNista l INNER JOIN " & lineas & " d ON d.idProducto = l.idProducto INNER JOIN " & cabecera & " c ON c.id = d." & clave &
            " WHERE YEAR(" & fecha & ") = @p0 AND (@p1 = 0 OR MONTH(" & fecha & ") = @p1)" &
            " AND (@p2 = 0 OR c.idCliente = @p2) AND (@p2 = 0 OR @p3 = 0 OR c.idtienda = @p3)" & borrado &
            " GROUP BY l.descripcion, " & periodo & "(" & fecha & ")"
        Dim cifras As DataTable = bd.ConsultaBD_DataTable(sql, CInt(cbAnyo.Text), mes, bd.idCliente, bd.tienda)

        For Each fila As DataGridViewRow In gridEstadisticas.Rows
            Dim producto As Object = fila.Cells("Producto").Value
            If producto Is Nothing Then Continue For
            For Each cifra As DataRow In cifras.Rows
                If producto <> "Cliente" AndAlso producto <> cifra("Producto") Then Continue For
                Dim valor As Double
                Select Case fila.HeaderCell.Value
                    Case "Facturas" : valor = cifra("Facturas")
                    Case "Rectificativas" : valor = cifra("Rectificativas")
                    Case "Total coste N" : valor = cifra("Coste")
                    Case Else : valor = cifra("Facturas") + cifra("Rectificativas")
                End Select
                Dim celda As DataGridViewCell = fila.Cells(cifra("Periodo").ToString)
                celda.Value = CDbl(If(celda.Value, 0.0)) + valor
            Next
        Next
    End Sub
End Class
