Partial Class frmVentasDia
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.cmdAceptarFecha = New System.Windows.Forms.Button()
        Me.cmdAlbaranes = New System.Windows.Forms.Button()
        Me.cmdPresupuesto = New System.Windows.Forms.Button()
        Me.cmdFactura = New System.Windows.Forms.Button()
        Me.cmdTickets = New System.Windows.Forms.Button()
        Me.cmdVentasRec = New System.Windows.Forms.Button()
        Me.frBuscarCodigo = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtBuscaCodigo = New System.Windows.Forms.TextBox()
        Me.gridVentas = New System.Windows.Forms.DataGridView()
        Me.numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoraVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Ticket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.datoscliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Producto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Ventas_Varias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Web = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pasar_Factura = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.VentaCerrada = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAlbaranes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPresupuestos = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFacturas = New System.Windows.Forms.TextBox()
        Me.lblTickets = New System.Windows.Forms.Label()
        Me.txtTickets = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtModificadas = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.TextBox()
        Me.chartEstadisticas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frBuscarCodigo.SuspendLayout()
        CType(Me.gridVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartEstadisticas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1241, 63)
        Me.Panel1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Location = New System.Drawing.Point(181, 14)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(879, 33)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Ventas del día"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.cmdAlbaranes)
        Me.Panel3.Controls.Add(Me.cmdPresupuesto)
        Me.Panel3.Controls.Add(Me.cmdFactura)
        Me.Panel3.Controls.Add(Me.cmdTickets)
        Me.Panel3.Controls.Add(Me.cmdVentasRec)
        Me.Panel3.Controls.Add(Me.frBuscarCodigo)
        Me.Panel3.Controls.Add(Me.gridVentas)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.txtAlbaranes)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtPresupuestos)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.txtFacturas)
        Me.Panel3.Controls.Add(Me.lblTickets)
        Me.Panel3.Controls.Add(Me.txtTickets)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtModificadas)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.lblTotal)
        Me.Panel3.Controls.Add(Me.chartEstadisticas)
        Me.Panel3.Location = New System.Drawing.Point(0, 65)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1241, 840)
        Me.Panel3.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpDesde)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpHasta)
        Me.GroupBox1.Controls.Add(Me.cmdAceptarFecha)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fechas"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Desde"
        '
        'dtpDesde
        '
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Location = New System.Drawing.Point(70, 22)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(130, 22)
        Me.dtpDesde.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(215, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Hasta"
        '
        'dtpHasta
        '
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Location = New System.Drawing.Point(275, 22)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(130, 22)
        Me.dtpHasta.TabIndex = 3
        '
        'cmdAceptarFecha
        '
        Me.cmdAceptarFecha.BackColor = System.Drawing.Color.White
        Me.cmdAceptarFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptarFecha.Location = New System.Drawing.Point(420, 18)
        Me.cmdAceptarFecha.Name = "cmdAceptarFecha"
        Me.cmdAceptarFecha.Size = New System.Drawing.Size(125, 30)
        Me.cmdAceptarFecha.TabIndex = 4
        Me.cmdAceptarFecha.Text = "Aceptar"
        Me.cmdAceptarFecha.UseVisualStyleBackColor = False
        '
        'cmdAlbaranes
        '
        Me.cmdAlbaranes.BackColor = System.Drawing.Color.White
        Me.cmdAlbaranes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlbaranes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlbaranes.Location = New System.Drawing.Point(20, 75)
        Me.cmdAlbaranes.Name = "cmdAlbaranes"
        Me.cmdAlbaranes.Size = New System.Drawing.Size(140, 40)
        Me.cmdAlbaranes.TabIndex = 1
        Me.cmdAlbaranes.Text = "Albaranes"
        Me.cmdAlbaranes.UseVisualStyleBackColor = False
        '
        'cmdPresupuesto
        '
        Me.cmdPresupuesto.BackColor = System.Drawing.Color.White
        Me.cmdPresupuesto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPresupuesto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPresupuesto.Location = New System.Drawing.Point(170, 75)
        Me.cmdPresupuesto.Name = "cmdPresupuesto"
        Me.cmdPresupuesto.Size = New System.Drawing.Size(140, 40)
        Me.cmdPresupuesto.TabIndex = 2
        Me.cmdPresupuesto.Text = "Presupuestos"
        Me.cmdPresupuesto.UseVisualStyleBackColor = False
        '
        'cmdFactura
        '
        Me.cmdFactura.BackColor = System.Drawing.Color.White
        Me.cmdFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFactura.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFactura.Location = New System.Drawing.Point(320, 75)
        Me.cmdFactura.Name = "cmdFactura"
        Me.cmdFactura.Size = New System.Drawing.Size(140, 40)
        Me.cmdFactura.TabIndex = 3
        Me.cmdFactura.Text = "Facturas"
        Me.cmdFactura.UseVisualStyleBackColor = False
        '
        'cmdTickets
        '
        Me.cmdTickets.BackColor = System.Drawing.Color.White
        Me.cmdTickets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTickets.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTickets.Location = New System.Drawing.Point(470, 75)
        Me.cmdTickets.Name = "cmdTickets"
        Me.cmdTickets.Size = New System.Drawing.Size(140, 40)
        Me.cmdTickets.TabIndex = 4
        Me.cmdTickets.Text = "Tickets"
        Me.cmdTickets.UseVisualStyleBackColor = False
        '
        'cmdVentasRec
        '
        Me.cmdVentasRec.BackColor = System.Drawing.Color.White
        Me.cmdVentasRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVentasRec.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVentasRec.Location = New System.Drawing.Point(620, 75)
        Me.cmdVentasRec.Name = "cmdVentasRec"
        Me.cmdVentasRec.Size = New System.Drawing.Size(140, 40)
        Me.cmdVentasRec.TabIndex = 5
        Me.cmdVentasRec.Text = "Ventas rec."
        Me.cmdVentasRec.UseVisualStyleBackColor = False
        '
        'frBuscarCodigo
        '
        Me.frBuscarCodigo.Controls.Add(Me.Label23)
        Me.frBuscarCodigo.Controls.Add(Me.txtBuscaCodigo)
        Me.frBuscarCodigo.Location = New System.Drawing.Point(780, 75)
        Me.frBuscarCodigo.Name = "frBuscarCodigo"
        Me.frBuscarCodigo.Size = New System.Drawing.Size(440, 40)
        Me.frBuscarCodigo.TabIndex = 6
        Me.frBuscarCodigo.Visible = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(5, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Buscar código"
        '
        'txtBuscaCodigo
        '
        Me.txtBuscaCodigo.Location = New System.Drawing.Point(130, 8)
        Me.txtBuscaCodigo.Name = "txtBuscaCodigo"
        Me.txtBuscaCodigo.Size = New System.Drawing.Size(300, 22)
        Me.txtBuscaCodigo.TabIndex = 1
        '
        'gridVentas
        '
        Me.gridVentas.AllowUserToAddRows = False
        Me.gridVentas.AllowUserToDeleteRows = False
        Me.gridVentas.AutoGenerateColumns = False
        Me.gridVentas.BackgroundColor = System.Drawing.Color.White
        Me.gridVentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero, Me.numVenta, Me.HoraVenta, Me.Id_Ticket, Me.fecha, Me.Id_Cliente, Me.codCliente, Me.cliente, Me.datoscliente, Me.Producto, Me.Observacion, Me.total, Me.Total_Ventas_Varias, Me.Total_Web, Me.Empleado, Me.estado, Me.Pasar_Factura, Me.VentaCerrada})
        Me.gridVentas.Location = New System.Drawing.Point(20, 125)
        Me.gridVentas.Name = "gridVentas"
        Me.gridVentas.RowHeadersVisible = False
        Me.gridVentas.Size = New System.Drawing.Size(1200, 420)
        Me.gridVentas.TabIndex = 7
        '
        'numero
        '
        Me.numero.HeaderText = "Trabajador"
        Me.numero.Name = "Numero"
        '
        'numVenta
        '
        Me.numVenta.DataPropertyName = "Id_Ticket"
        Me.numVenta.HeaderText = "Nº Venta"
        Me.numVenta.Name = "NumVenta"
        '
        'HoraVenta
        '
        Me.HoraVenta.DataPropertyName = "Id_Ticket"
        Me.HoraVenta.HeaderText = "Cód. Venta"
        Me.HoraVenta.Name = "CodVenta"
        Me.HoraVenta.Visible = False
        '
        'Id_Ticket
        '
        Me.Id_Ticket.DataPropertyName = "Id_Ticket"
        Me.Id_Ticket.HeaderText = "Ticket"
        Me.Id_Ticket.Name = "Id_Ticket"
        '
        'fecha
        '
        Me.fecha.HeaderText = "Fecha"
        Me.fecha.Name = "fecha"
        Me.fecha.Visible = False
        '
        'Id_Cliente
        '
        Me.Id_Cliente.DataPropertyName = "Id_Cliente"
        Me.Id_Cliente.HeaderText = "Cliente"
        Me.Id_Cliente.Name = "Id_Cliente"
        '
        'codCliente
        '
        Me.codCliente.DataPropertyName = "Id_Cliente"
        Me.codCliente.HeaderText = "Cód. Cliente"
        Me.codCliente.Name = "codCliente"
        Me.codCliente.Visible = False
        '
        'cliente
        '
        Me.cliente.DataPropertyName = "Nombre_Cliente"
        Me.cliente.HeaderText = "Nombre"
        Me.cliente.Name = "Cliente"
        '
        'datoscliente
        '
        Me.datoscliente.HeaderText = "Datos cliente"
        Me.datoscliente.Name = "Codigo_Busqueda"
        '
        'Producto
        '
        Me.Producto.DataPropertyName = "Producto"
        Me.Producto.HeaderText = "Producto"
        Me.Producto.Name = "Producto"
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Motivo"
        Me.Observacion.HeaderText = "Motivo"
        Me.Observacion.Name = "Motivo"
        '
        'total
        '
        Me.total.DataPropertyName = "Importe"
        Me.total.HeaderText = "Importe"
        Me.total.Name = "Importe"
        '
        'Total_Ventas_Varias
        '
        Me.Total_Ventas_Varias.DataPropertyName = "Total_Ventas_Varias"
        Me.Total_Ventas_Varias.HeaderText = "Ventas varias"
        Me.Total_Ventas_Varias.Name = "Total_Ventas_Varias"
        '
        'Total_Web
        '
        Me.Total_Web.DataPropertyName = "Total_Web"
        Me.Total_Web.HeaderText = "Total web"
        Me.Total_Web.Name = "Total_Web"
        '
        'Empleado
        '
        Me.Empleado.DataPropertyName = "Firma_Audi"
        Me.Empleado.HeaderText = "Firma"
        Me.Empleado.Name = "Firma_Audi"
        Me.Empleado.Visible = False
        '
        'estado
        '
        Me.estado.HeaderText = "Pagado"
        Me.estado.Name = "Pagado"
        '
        'Pasar_Factura
        '
        Me.Pasar_Factura.HeaderText = "Pasar a factura"
        Me.Pasar_Factura.Name = "Duplicado"
        '
        'VentaCerrada
        '
        Me.VentaCerrada.HeaderText = "Recogido"
        Me.VentaCerrada.Name = "Recogido"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 563)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Albaranes"
        '
        'txtAlbaranes
        '
        Me.txtAlbaranes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlbaranes.Location = New System.Drawing.Point(155, 560)
        Me.txtAlbaranes.Name = "txtAlbaranes"
        Me.txtAlbaranes.ReadOnly = True
        Me.txtAlbaranes.Size = New System.Drawing.Size(200, 22)
        Me.txtAlbaranes.TabIndex = 9
        Me.txtAlbaranes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 608)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Presupuestos"
        '
        'txtPresupuestos
        '
        Me.txtPresupuestos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPresupuestos.Location = New System.Drawing.Point(155, 605)
        Me.txtPresupuestos.Name = "txtPresupuestos"
        Me.txtPresupuestos.ReadOnly = True
        Me.txtPresupuestos.Size = New System.Drawing.Size(200, 22)
        Me.txtPresupuestos.TabIndex = 11
        Me.txtPresupuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 653)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Facturas"
        '
        'txtFacturas
        '
        Me.txtFacturas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacturas.Location = New System.Drawing.Point(155, 650)
        Me.txtFacturas.Name = "txtFacturas"
        Me.txtFacturas.ReadOnly = True
        Me.txtFacturas.Size = New System.Drawing.Size(200, 22)
        Me.txtFacturas.TabIndex = 13
        Me.txtFacturas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTickets
        '
        Me.lblTickets.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTickets.Location = New System.Drawing.Point(20, 698)
        Me.lblTickets.Name = "lblTickets"
        Me.lblTickets.Size = New System.Drawing.Size(130, 20)
        Me.lblTickets.TabIndex = 14
        Me.lblTickets.Text = "Tickets"
        '
        'txtTickets
        '
        Me.txtTickets.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTickets.Location = New System.Drawing.Point(155, 695)
        Me.txtTickets.Name = "txtTickets"
        Me.txtTickets.ReadOnly = True
        Me.txtTickets.Size = New System.Drawing.Size(200, 22)
        Me.txtTickets.TabIndex = 15
        Me.txtTickets.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 743)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Modificadas"
        '
        'txtModificadas
        '
        Me.txtModificadas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModificadas.Location = New System.Drawing.Point(155, 740)
        Me.txtModificadas.Name = "txtModificadas"
        Me.txtModificadas.ReadOnly = True
        Me.txtModificadas.Size = New System.Drawing.Size(200, 22)
        Me.txtModificadas.TabIndex = 17
        Me.txtModificadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 788)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "TOTAL"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(155, 785)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.ReadOnly = True
        Me.lblTotal.Size = New System.Drawing.Size(200, 22)
        Me.lblTotal.TabIndex = 19
        Me.lblTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chartEstadisticas
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartEstadisticas.ChartAreas.Add(ChartArea1)
        Me.chartEstadisticas.Location = New System.Drawing.Point(380, 555)
        Me.chartEstadisticas.Name = "chartEstadisticas"
        Me.chartEstadisticas.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series1.ChartArea = "ChartArea1"
        Series1.IsValueShownAsLabel = True
        Series1.IsVisibleInLegend = False
        Series1.Name = "Series1"
        Series1.XValueMember = "Categoria"
        Series1.YValueMembers = "total"
        Me.chartEstadisticas.Series.Add(Series1)
        Me.chartEstadisticas.Size = New System.Drawing.Size(840, 275)
        Me.chartEstadisticas.TabIndex = 20
        Me.chartEstadisticas.Text = "Chart1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdYoutube)
        Me.Panel2.Controls.Add(Me.cmdAyuda)
        Me.Panel2.Controls.Add(Me.cmdSalir)
        Me.Panel2.Location = New System.Drawing.Point(0, 910)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1241, 70)
        Me.Panel2.TabIndex = 2
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.White
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutube.Location = New System.Drawing.Point(880, 10)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(110, 50)
        Me.cmdYoutube.TabIndex = 0
        Me.cmdYoutube.Text = "Vídeo"
        Me.cmdYoutube.UseVisualStyleBackColor = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAyuda.Location = New System.Drawing.Point(1000, 10)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(110, 50)
        Me.cmdAyuda.TabIndex = 1
        Me.cmdAyuda.Text = "Ayuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.White
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalir.Location = New System.Drawing.Point(1120, 10)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(110, 50)
        Me.cmdSalir.TabIndex = 2
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.UseVisualStyleBackColor = False
        '
        'frmVentasDia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1241, 980)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmVentasDia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ventas del día"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.frBuscarCodigo.ResumeLayout(False)
        Me.frBuscarCodigo.PerformLayout()
        CType(Me.gridVentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEstadisticas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents Panel3 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents gridVentas As DataGridView
    Friend WithEvents cmdAceptarFecha As Button
    Friend WithEvents dtpHasta As DateTimePicker
    Friend WithEvents dtpDesde As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmdAyuda As Button
    Friend WithEvents cmdSalir As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents cmdAlbaranes As Button
    Friend WithEvents cmdPresupuesto As Button
    Friend WithEvents cmdFactura As Button
    Friend WithEvents chartEstadisticas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label13 As Label
    Friend WithEvents lblTotal As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtFacturas As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAlbaranes As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPresupuestos As TextBox
    Friend WithEvents cmdYoutube As Button
    Friend WithEvents txt_totalpago As Label
    Friend WithEvents txt_tarjetaa As TextBox
    Friend WithEvents lb_tarjetaa As Label
    Friend WithEvents lb_tarjetac As Label
    Friend WithEvents txt_tarjetac As TextBox
    Friend WithEvents lb_bankia As Label
    Friend WithEvents txt_bankia As TextBox
    Friend WithEvents lb_santander As Label
    Friend WithEvents txt_santander As TextBox
    Friend WithEvents lb_tarjetab As Label
    Friend WithEvents txt_tarjetab As TextBox
    Friend WithEvents lb_recibo As Label
    Friend WithEvents txt_recibo As TextBox
    Friend WithEvents lb_paypal As Label
    Friend WithEvents txt_paypal As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents cmdTickets As Button
    Friend WithEvents lblTickets As Label
    Friend WithEvents txtTickets As TextBox
    Friend WithEvents lb_tarjetad As Label
    Friend WithEvents txt_tarjetad As TextBox
    Friend WithEvents cmdVentasRec As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents txtModificadas As TextBox
    Friend WithEvents frBuscarCodigo As Panel
    Friend WithEvents txtBuscaCodigo As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents numero As DataGridViewTextBoxColumn
    Friend WithEvents numVenta As DataGridViewTextBoxColumn
    Friend WithEvents fecha As DataGridViewTextBoxColumn
    Friend WithEvents HoraVenta As DataGridViewTextBoxColumn
    Friend WithEvents datoscliente As DataGridViewTextBoxColumn
    Friend WithEvents Id_Ticket As DataGridViewTextBoxColumn
    Friend WithEvents Id_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents codCliente As DataGridViewTextBoxColumn
    Friend WithEvents Producto As DataGridViewTextBoxColumn
    Friend WithEvents Total_Ventas_Varias As DataGridViewTextBoxColumn
    Friend WithEvents Total_Web As DataGridViewTextBoxColumn
End Class
