' Holds the sales grid's click handling and the database lookups behind the daily sales form. Each
' query is built from text read through EmbeddedStrings plus concatenated values, then run or
' saved through _connection. Most queries are narrowed to the connection's client when idCliente
' is positive, and further to its store when tienda is also positive. Grid clicks are routed by
' column to open other forms, convert a row through Ventas.Principal, or toggle and save a paid
' state. The three Has functions share one pattern: read the first row and report whether a
' non-null field is above zero.
Imports Embedded

Partial Public Class frmVentasDia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the chosen column from every returned row, in reader order and with no separator, so
    ''' several rows run together and no rows give an empty string.
    ''' </summary>
    Private Function GetClientSummary(ByVal NumVenta As Long) As String
        Dim Cliente As String = ""
        Dim NomCampoNombreCompleto As String = EmbeddedStrings.ReadString(26341)
        ' The name field depends on the mode in _selectedKind, and any other mode keeps the
        ' default.
        If _selectedKind = "VENTAS" Then
            NomCampoNombreCompleto = EmbeddedStrings.ReadString(34544)
        ElseIf _selectedKind = EmbeddedStrings.ReadString(6075) Then
            NomCampoNombreCompleto = EmbeddedStrings.ReadString(13021)
        End If

        Dim SqlClienteNumVenta As String = EmbeddedStrings.ReadString(34547) & NumVenta & EmbeddedStrings.ReadString(34638) & NomCampoNombreCompleto & EmbeddedStrings.ReadString(13370)
        ' The store condition is nested inside the client condition, so it never applies alone:
        ' idCliente 5 and tienda 3 add both conditions, idCliente 5 and tienda 0 add only the
        ' client, and idCliente 0 with tienda 3 adds neither.
        If _connection.idCliente > 0 Then
            SqlClienteNumVenta = SqlClienteNumVenta & EmbeddedStrings.ReadString(34665) & _connection.idCliente
            If _connection.tienda > 0 Then
                SqlClienteNumVenta = SqlClienteNumVenta & " AND Tienda = " & _connection.tienda
            End If
        End If
        ' The closing fragment is appended after the optional filters so that they land before it
        ' in the finished query.
        SqlClienteNumVenta = SqlClienteNumVenta & EmbeddedStrings.ReadString(34700)

        ' Only one column is read, so the name field picked above must produce the column named
        ' here.
        Dim RegistroClienteNumVenta As DataTableReader = _connection.ConsultaBD_DataTableReader(SqlClienteNumVenta)
        While RegistroClienteNumVenta.Read
            Cliente = Cliente & RegistroClienteNumVenta(EmbeddedStrings.ReadString(34741))
        End While
        RegistroClienteNumVenta.Close()
        Return Cliente
    End Function

    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        ' The help file path is the startup folder, a fixed segment, and the title lowercased with
        ' colons removed plus ".pdf", so a title of "Ventas:" looks for "ventas.pdf".
        If System.IO.File.Exists(Application.StartupPath + EmbeddedStrings.ReadString(5266) + LCase(Replace(lblTitulo.Text, ":", "")) + ".pdf") = True Then
            System.Diagnostics.Process.Start(Application.StartupPath + EmbeddedStrings.ReadString(5266) + LCase(Replace(lblTitulo.Text, ":", "")) + ".pdf")
        Else
            ' When the file is absent, the message names the expected file and the folder to put
            ' it in, and nothing is opened.
            MsgBox(EmbeddedStrings.ReadString(5297) + LCase(Replace(lblTitulo.Text, ":", "")) + EmbeddedStrings.ReadString(5332) + Application.StartupPath + EmbeddedStrings.ReadString(5373), MsgBoxStyle.OkOnly, "Atención")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same client and store filter pattern as GetClientSummary, but with
    ''' table-qualified columns, and reads only the first row.
    ''' </summary>
    Private Sub LoadPendingCount()
        Dim SqlNota As String = EmbeddedStrings.ReadString(34752)

        If _connection.idCliente > 0 Then
            SqlNota = SqlNota & " AND uc.IdCliente = " & _connection.idCliente
            If _connection.tienda > 0 Then
                SqlNota = SqlNota & " AND clic.Tienda = " & _connection.tienda
            End If
        End If

        Dim RegistroNota As DataTableReader = _connection.ConsultaBD_DataTableReader(SqlNota)
        If RegistroNota.Read Then
            ' A null total counts as 0, and if no row comes back _pendingCount keeps its previous
            ' value.
            _pendingCount = IIf(IsDBNull(RegistroNota.Item("TOTALCLIENTES")), 0, RegistroNota.Item("TOTALCLIENTES"))
        End If
        RegistroNota.Close()
    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridVentas.CellClick
        ' Header clicks report RowIndex -1, so only clicks on data rows of a non-empty grid are
        ' handled.
        If gridVentas.Rows.Count > 0 Then
            If e.RowIndex >= 0 Then
                Select Case e.ColumnIndex
                    Case gridVentas.Columns("Cliente").Index
                        ' Clicks on a client only act when the form was opened from clients: the
                        ' row's codCliente is stored and CargarDatosFormulario is called as if
                        ' cmdSalir had been clicked.
                        If _cameFromClients Then
                            codClienteSeleccionado = gridVentas.Rows(e.RowIndex).Cells("codCliente").Value
                            CargarDatosFormulario(cmdSalir, EventArgsHolder.Value)
                        End If
                    Case gridVentas.Columns("CodVenta").Index, gridVentas.Columns("NumVenta").Index
                        ' The VIP selection dialog is offered only when the feature is enabled and
                        ' the connection has no client filter.
                        If _allowVipSelection And _connection.idCliente = 0 Then
                            Dim frmSelCli As frmSelClientesVip = frmSelClientesVip.Instance(_connection, _utilities, _employeePermissions, gridVentas.Rows(e.RowIndex).Cells("Cliente").Value, gridVentas.Rows(e.RowIndex).Cells("NumVenta").Value, gridVentas.Rows(e.RowIndex).Cells("fecha").Value)
                            ' Any close, including Cancel, reloads the grid and the totals.
                            If frmSelCli.ShowDialog() <> DialogResult.None Then
                                Call LoadSalesGrid()
                                Call LoadStatistics()
                            End If
                        End If

                    Case gridVentas.Columns("Duplicado").Index
                        ' Conversion is only offered on rows whose Duplicado cell holds True.
                        If gridVentas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True Then
                            Dim frmPasarFactura As New Ventas.frPasarAFactura(_connection, _utilities, gridVentas.Rows(e.RowIndex).Cells("Cliente").Value, -1, gridVentas.Rows(e.RowIndex).Cells("CodVenta").Value, _selectedKind = "VENTAS")
                            ' Any result but OK leaves the sale untouched.
                            If frmPasarFactura.ShowDialog() = DialogResult.OK Then
                                Dim dtpFechaFactura = frmPasarFactura.dtpFechaFactura.Value
                                ' The row's NumVenta cell is passed as the sale to convert, and a
                                ' fresh number from ObtenerNumVenta is passed as its new number.
                                Dim CodVenta As Long = gridVentas.Rows(e.RowIndex).Cells("NumVenta").Value
                                Dim NumVenta = Ventas.Principal.ObtenerNumVenta(_connection, EmbeddedStrings.ReadString(6098), EmbeddedData.ReadInt32(22020) <> 0)
                                Dim blnCambiarColor As Boolean = Ventas.Principal.convertirPresupuesto_Factura(_connection, CodVenta, NumVenta, _selectedKind, _employeePermissions, dtpFechaFactura)
                                ' The grid is reloaded only when the conversion reports True, so
                                ' an unsuccessful conversion keeps the current rows.
                                If blnCambiarColor Then
                                    Call LoadSalesGrid()
                                End If
                            End If
                        End If
                    Case gridVentas.Columns("Pagado").Index
                        ' Cycles the paid cell: if it equals one configured value it becomes a
                        ' second one, and any other value becomes a third, so repeated clicks move
                        ' between states.
                        gridVentas.Rows(e.RowIndex).Cells("Pagado").Value = IIf(gridVentas.Rows(e.RowIndex).Cells("Pagado").Value = EmbeddedData.ReadInt32(22024), EmbeddedData.ReadInt32(22032), EmbeddedData.ReadInt32(22036))

                        Dim NumVenta As Long = gridVentas.Rows(e.RowIndex).Cells("NumVenta").Value
                        Dim EstadoPagado As Integer = gridVentas.Rows(e.RowIndex).Cells("Pagado").Value

                        ' The row colour follows the new state: white for one configured state,
                        ' and a colour built from three configured components for every other
                        ' state.
                        If EstadoPagado = EmbeddedData.ReadInt32(22040) Then
                            gridVentas.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
                        Else
                            gridVentas.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(EmbeddedData.ReadInt32(22044), EmbeddedData.ReadInt32(22048), EmbeddedData.ReadInt32(22052))
                        End If

                        ' Saves the new state against the row's NumVenta at once, so every click
                        ' writes to the database even if it is clicked back.
                        Dim SqlUpdatepagada As String = EmbeddedStrings.ReadString(34937) & EstadoPagado & " WHERE codVenta = " & NumVenta
                        _connection.GrabacionBD(SqlUpdatepagada)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when a row comes back and its field is non-null and above zero; no row or
    ''' a null field gives False.
    ''' </summary>
    Private Function HasPendingOrders(ByVal Codigo As Long) As Boolean
        Dim Resultado As Boolean = False
        Dim Sql As String = EmbeddedStrings.ReadString(35024) & Codigo
        Dim Registro As DataTableReader = _connection.ConsultaBD_DataTableReader(Sql)
        If Registro.Read Then
            If IsDBNull(Registro(EmbeddedStrings.ReadString(6622))) = False Then
                If Registro(EmbeddedStrings.ReadString(6622)) > 0 Then
                    Resultado = True
                End If
            End If
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Checks one query, then a second when the first finds nothing, returning True if either
    ''' reports a value above zero.
    ''' </summary>
    Private Function HasPendingInvoices(ByVal Codigo As Long) As Boolean
        Dim Resultado As Boolean = False
        Dim Sql As String = EmbeddedStrings.ReadString(35176) & Codigo
        Dim Registro As DataTableReader = _connection.ConsultaBD_DataTableReader(Sql)
        If Registro.Read Then
            If IsDBNull(Registro(EmbeddedStrings.ReadString(6622))) = False Then
                If Registro(EmbeddedStrings.ReadString(6622)) > 0 Then
                    Resultado = True
                End If
            End If
        End If
        If Resultado = False Then
            ' The second query runs only under the same VIP condition used for the selection
            ' dialog, and is skipped entirely once the first query has found something.
            If _allowVipSelection AndAlso _connection.idCliente = 0 Then
                Sql = EmbeddedStrings.ReadString(35316) & Codigo
                Registro = _connection.ConsultaBD_DataTableReader(Sql)
                If Registro.Read Then
                    If IsDBNull(Registro(EmbeddedStrings.ReadString(35441))) = False Then
                        If Registro(EmbeddedStrings.ReadString(35476)) > 0 Then
                            Resultado = True
                        End If
                    End If
                End If
            End If
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Same single-query test as HasPendingOrders, using a different query and field, so no row or
    ''' a null field gives False.
    ''' </summary>
    Private Function HasOpenBalance(ByVal Codigo As Long) As Boolean
        Dim Resultado As Boolean = False
        Dim Sql As String = EmbeddedStrings.ReadString(35511) & Codigo
        Dim Registro As DataTableReader = _connection.ConsultaBD_DataTableReader(Sql)
        If Registro.Read Then
            If IsDBNull(Registro(EmbeddedStrings.ReadString(24939))) = False Then
                If Registro(EmbeddedStrings.ReadString(24939)) > 0 Then
                    Resultado = True
                End If
            End If
        End If
        Return Resultado
    End Function
End Class
