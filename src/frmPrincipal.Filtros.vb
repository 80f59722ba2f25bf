' Fills the year and month filter combo boxes for budgets, delivery notes (Albaranes), invoices
' and expenses, and reacts to the filter buttons and selections. LoadFilters clears _filtersLoaded
' while it fills the combos, so the SelectedIndexChanged handlers ignore the changes it makes.
' Once the flag is set, choosing a year or month for Facturas, Presupuestos or Albaranes redraws
' that chart through PopulateStatisticsChart. The year comes from the combo text and the month
' from the combo's index plus one. The Anual/Mensual buttons only show or hide the month combo and
' set which month it holds.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmPrincipal
	Inherits System.Windows.Forms.Form

	Private Sub LoadFilters()
		' Setting SelectedIndex below raises SelectedIndexChanged, so the flag must be False here
		' to keep the handlers from drawing charts on half-filled combos.
		_filtersLoaded = False

		cbAnyoPresupuesto.Items.Clear()
		Dim dt As DataTableReader
		Dim sql As String = "SELECT DISTINCT YEAR(Fecha) AS Anyo FROM Presupuestos"
		' The store filter is added only inside the client filter, so a store with no client is
		' ignored. For example, idCliente=5 and tienda=0 give "WHERE IdCliente=5".
		If _dbConnection.idCliente > 0 Then
			sql = sql & " WHERE IdCliente=" & _dbConnection.idCliente
			If _dbConnection.tienda > 0 Then sql = sql & " AND IdTienda=" & _dbConnection.tienda
		End If
		' Years are sorted newest first, so index 0 below is the most recent year.
		sql &= " ORDER BY YEAR(Fecha) DESC"
		dt = _dbConnection.ConsultaBD_DataTableReader(sql)
		While dt.Read
			cbAnyoPresupuesto.Items.Add(dt("Anyo"))
		End While
		dt.Close()
		' An empty table leaves index -1 and an empty Text, which the chart handlers report as not
		' enough data.
		cbAnyoPresupuesto.SelectedIndex = IIf(cbAnyoPresupuesto.Items.Count > 0, 0, -1)

		cbAnyoAlbaran.Items.Clear()
		sql = "SELECT DISTINCT YEAR(Fecha) AS Anyo FROM Albaranes"
		If _dbConnection.idCliente > 0 Then
			sql = sql & " WHERE IdCliente=" & _dbConnection.idCliente
			If _dbConnection.tienda > 0 Then sql = sql & " AND IdTienda=" & _dbConnection.tienda
		End If
		sql &= " ORDER BY YEAR(Fecha) DESC"
		dt = _dbConnection.ConsultaBD_DataTableReader(sql)
		While dt.Read
			cbAnyoAlbaran.Items.Add(dt("Anyo"))
		End While
		dt.Close()
		cbAnyoAlbaran.SelectedIndex = IIf(cbAnyoAlbaran.Items.Count > 0, 0, -1)

		cbAnyoFactura.Items.Clear()
		sql = "SELECT DISTINCT YEAR(Fecha) AS Anyo FROM Facturas"
		If _dbConnection.idCliente > 0 Then
			sql = sql & " WHERE IdCliente=" & _dbConnection.idCliente
			If _dbConnection.tienda > 0 Then sql = sql & " AND IdTienda=" & _dbConnection.tienda
		End If
		sql &= " ORDER BY YEAR(Fecha) DESC"
		dt = _dbConnection.ConsultaBD_DataTableReader(sql)
		While dt.Read
			cbAnyoFactura.Items.Add(dt("Anyo"))
		End While
		dt.Close()
		cbAnyoFactura.SelectedIndex = IIf(cbAnyoFactura.Items.Count > 0, 0, -1)

		cbAnyoGasto.Items.Clear()
		' Expenses take their year from FechaF in GastosMensualesF, not from a Fecha column.
		sql = "SELECT DISTINCT YEAR(FechaF) AS Anyo FROM GastosMensualesF"
		If _dbConnection.idCliente > 0 Then
			sql = sql & " WHERE IdCliente=" & _dbConnection.idCliente
			If _dbConnection.tienda > 0 Then sql = sql & " AND IdTienda=" & _dbConnection.tienda
		End If
		sql &= " ORDER BY YEAR(FechaF) DESC"
		dt = _dbConnection.ConsultaBD_DataTableReader(sql)
		While dt.Read
			cbAnyoGasto.Items.Add(dt("Anyo"))
		End While
		dt.Close()
		cbAnyoGasto.SelectedIndex = IIf(cbAnyoGasto.Items.Count > 0, 0, -1)

		cbMesPresupuesto.Items.Clear()
		cbMesFactura.Items.Clear()
		cbMesGastos.Items.Clear()
		cbMesAlbaran.Items.Clear()

		' Every month combo gets the same 12 abbreviated names in calendar order, so SelectedIndex
		' + 1 equals the month number.
		For i As Integer = 1 To 12
			cbMesPresupuesto.Items.Add(MonthName(i, True))
			cbMesFactura.Items.Add(MonthName(i, True))
			cbMesGastos.Items.Add(MonthName(i, True))
			cbMesAlbaran.Items.Add(MonthName(i, True))
		Next

		_filtersLoaded = True
	End Sub

	Private Sub SelectBudgetPeriod(sender As Object, e As EventArgs) Handles cmdAnualPresupuesto.Click, cmdMensualPresupuesto.Click
		' The first click on either button hides the selection frame and blanks and resizes both
		' buttons. Later clicks skip this block.
		If frSelPresupuestos.Visible = True Then
			cmdMensualPresupuesto.Width = 58
			cmdAnualPresupuesto.Width = 51
			cmdMensualPresupuesto.Text = ""
			cmdAnualPresupuesto.Text = ""
			frSelPresupuestos.Visible = False
		End If

		' The button is told apart by its Name, read late-bound from sender as Object. Monthly
		' mode starts on January (index 0).
		If sender.name = "cmdMensualPresupuesto" Then
			cbMesPresupuesto.SelectedIndex = 0
			lblMesPresupuesto.Visible = True
			cbMesPresupuesto.Visible = True
		Else
			' Annual mode hides the combo but still sets it to the current month. In March, for
			' example, Month gives 3, so the index is 2.
			cbMesPresupuesto.SelectedIndex = Month(Date.Now) - 1
			lblMesPresupuesto.Visible = False
			cbMesPresupuesto.Visible = False
		End If
	End Sub

	Private Sub SelectAlbaranPeriod(sender As Object, e As EventArgs) Handles cmdAnualAlbaran.Click, cmdMensualAlbaran.Click
		If frSelAlbaranes.Visible = True Then
			cmdMensualAlbaran.Width = 58
			cmdAnualAlbaran.Width = 51
			cmdMensualAlbaran.Text = ""
			cmdAnualAlbaran.Text = ""
			frSelAlbaranes.Visible = False
		End If

		If sender.name = "cmdMensualAlbaran" Then
			cbMesAlbaran.SelectedIndex = 0
			lblMesAlbaran.Visible = True
			cbMesAlbaran.Visible = True
		Else
			cbMesAlbaran.SelectedIndex = Month(Date.Now) - 1
			lblMesAlbaran.Visible = False
			cbMesAlbaran.Visible = False
		End If
	End Sub

	Private Sub SelectInvoicePeriod(sender As Object, e As EventArgs) Handles cmdAnualFacturas.Click, cmdMensualFacturas.Click
		If frSelFacturas.Visible = True Then
			cmdMensualFacturas.Width = 58
			cmdAnualFacturas.Width = 51
			cmdMensualFacturas.Text = ""
			cmdAnualFacturas.Text = ""
			frSelFacturas.Visible = False
		End If

		If sender.name = "cmdMensualFacturas" Then
			cbMesFactura.SelectedIndex = 0
			lblMesFactura.Visible = True
			cbMesFactura.Visible = True
		Else
			cbMesFactura.SelectedIndex = Month(Date.Now) - 1
			lblMesFactura.Visible = False
			cbMesFactura.Visible = False
		End If
	End Sub

	Private Sub SelectExpensePeriod(sender As Object, e As EventArgs) Handles cmdAnualGastos.Click, cmdMensualGastos.Click
		If frSelGastos.Visible = True Then
			cmdMensualGastos.Width = 58
			cmdAnualGastos.Width = 51
			cmdMensualGastos.Text = ""
			cmdAnualGastos.Text = ""
			frSelGastos.Visible = False
		End If

		If sender.name = "cmdMensualGastos" Then
			cbMesGastos.SelectedIndex = 0
			lblMesGastos.Visible = True
			cbMesGastos.Visible = True
		Else
			cbMesGastos.SelectedIndex = Month(Date.Now) - 1
			lblMesGastos.Visible = False
			cbMesGastos.Visible = False
		End If
	End Sub

	Private Sub ShowInvoiceChart(sender As Object, e As EventArgs) Handles cbAnyoFactura.SelectedIndexChanged,
		cbMesFactura.SelectedIndexChanged
		' Ignores selection changes raised while LoadFilters is still filling the combos.
		If _filtersLoaded = True Then
			If cbAnyoFactura.Text.Length > 0 Then
				' The month is passed as text. Index 0 becomes "1", and an unselected index of -1
				' would become "0".
				PopulateStatisticsChart("Facturas", cbAnyoFactura.Text, CStr(cbMesFactura.SelectedIndex + 1), chartFacturas, False)
			Else
				MsgBox("No hay datos suficientes para mostrar estadísticas.", vbOKOnly + vbExclamation)
			End If
		End If
	End Sub

	Private Sub ShowBudgetChart(sender As Object, e As EventArgs) Handles cbAnyoPresupuesto.SelectedIndexChanged,
		cbMesPresupuesto.SelectedIndexChanged
		If _filtersLoaded = True Then
			If cbAnyoPresupuesto.Text.Length > 0 Then
				' Same flow as the invoice chart, but for the Presupuestos table and chart. The
				' last argument is True here, not False.
				PopulateStatisticsChart("Presupuestos", cbAnyoPresupuesto.Text, CStr(cbMesPresupuesto.SelectedIndex + 1), chartPresupuestos, True)
			Else
				MsgBox("No hay datos suficientes para mostrar estadísticas.", vbOKOnly + vbExclamation)
			End If
		End If
	End Sub

	Private Sub ShowAlbaranChart(sender As Object, e As EventArgs) Handles cbAnyoAlbaran.SelectedIndexChanged, cbMesAlbaran.SelectedIndexChanged
		If _filtersLoaded = True Then
			If cbAnyoAlbaran.Text.Length > 0 Then
				' Same flow for Albaranes, drawn into chartAlbaranes, with the last argument True.
				PopulateStatisticsChart("Albaranes", cbAnyoAlbaran.Text, CStr(cbMesAlbaran.SelectedIndex + 1), chartAlbaranes, True)
			Else
				MsgBox("No hay datos suficientes para mostrar estadísticas.", vbOKOnly + vbExclamation)
			End If
		End If
	End Sub
End Class
