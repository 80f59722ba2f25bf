Partial Class fmVentasAnuales
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblAnyo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblInfoActualizar = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbAnyo = New System.Windows.Forms.ComboBox()
        Me.cbMeses = New System.Windows.Forms.ComboBox()
        Me.gridFacturas = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalFacturas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridPresupuestos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalPresupuestos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridAlbaranes = New System.Windows.Forms.DataGridView()
        Me.January = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.February = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.March = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.April = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.May = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.June = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.July = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.August = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.September = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.October = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.November = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.December = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAlbaranes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridFacturasMes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridPresupuestosMes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gridAlbaranesMes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdActualizarAño = New System.Windows.Forms.Button()
        Me.cmdActualizarMensual = New System.Windows.Forms.Button()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.gridFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridAlbaranes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFacturasMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPresupuestosMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridAlbaranesMes, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitulo.Text = "Resumen Ventas"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblAnyo)
        Me.Panel3.Controls.Add(Me.cbAnyo)
        Me.Panel3.Controls.Add(Me.cmdActualizarAño)
        Me.Panel3.Controls.Add(Me.lblInfoActualizar)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.cbMeses)
        Me.Panel3.Controls.Add(Me.cmdActualizarMensual)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.gridFacturas)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.gridPresupuestos)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.gridAlbaranes)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.gridFacturasMes)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.gridPresupuestosMes)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.gridAlbaranesMes)
        Me.Panel3.Location = New System.Drawing.Point(0, 65)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1241, 760)
        Me.Panel3.TabIndex = 1
        '
        'lblAnyo
        '
        Me.lblAnyo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnyo.Location = New System.Drawing.Point(20, 17)
        Me.lblAnyo.Name = "lblAnyo"
        Me.lblAnyo.Size = New System.Drawing.Size(80, 20)
        Me.lblAnyo.TabIndex = 0
        Me.lblAnyo.Text = "Año"
        '
        'cbAnyo
        '
        Me.cbAnyo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnyo.Location = New System.Drawing.Point(110, 15)
        Me.cbAnyo.Name = "cbAnyo"
        Me.cbAnyo.Size = New System.Drawing.Size(150, 21)
        Me.cbAnyo.TabIndex = 1
        '
        'cmdActualizarAño
        '
        Me.cmdActualizarAño.BackColor = System.Drawing.Color.White
        Me.cmdActualizarAño.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdActualizarAño.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdActualizarAño.Location = New System.Drawing.Point(280, 10)
        Me.cmdActualizarAño.Name = "cmdActualizarAño"
        Me.cmdActualizarAño.Size = New System.Drawing.Size(150, 30)
        Me.cmdActualizarAño.TabIndex = 2
        Me.cmdActualizarAño.Text = "Actualizar año"
        Me.cmdActualizarAño.UseVisualStyleBackColor = False
        '
        'lblInfoActualizar
        '
        Me.lblInfoActualizar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoActualizar.Location = New System.Drawing.Point(450, 17)
        Me.lblInfoActualizar.Name = "lblInfoActualizar"
        Me.lblInfoActualizar.Size = New System.Drawing.Size(200, 20)
        Me.lblInfoActualizar.TabIndex = 3
        Me.lblInfoActualizar.Text = "Actualizar Listado"
        Me.lblInfoActualizar.ForeColor = System.Drawing.Color.Red
        Me.lblInfoActualizar.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 382)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Mes"
        '
        'cbMeses
        '
        Me.cbMeses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMeses.Location = New System.Drawing.Point(110, 380)
        Me.cbMeses.Name = "cbMeses"
        Me.cbMeses.Size = New System.Drawing.Size(150, 21)
        Me.cbMeses.TabIndex = 5
        '
        'cmdActualizarMensual
        '
        Me.cmdActualizarMensual.BackColor = System.Drawing.Color.White
        Me.cmdActualizarMensual.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdActualizarMensual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdActualizarMensual.Location = New System.Drawing.Point(280, 375)
        Me.cmdActualizarMensual.Name = "cmdActualizarMensual"
        Me.cmdActualizarMensual.Size = New System.Drawing.Size(150, 30)
        Me.cmdActualizarMensual.TabIndex = 6
        Me.cmdActualizarMensual.Text = "Actualizar mes"
        Me.cmdActualizarMensual.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Facturas"
        '
        'gridFacturas
        '
        Me.gridFacturas.AllowUserToAddRows = False
        Me.gridFacturas.AllowUserToDeleteRows = False
        Me.gridFacturas.BackgroundColor = System.Drawing.Color.White
        Me.gridFacturas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.TotalFacturas})
        Me.gridFacturas.Location = New System.Drawing.Point(20, 92)
        Me.gridFacturas.Name = "gridFacturas"
        Me.gridFacturas.ReadOnly = True
        Me.gridFacturas.RowHeadersVisible = False
        Me.gridFacturas.Size = New System.Drawing.Size(1200, 60)
        Me.gridFacturas.TabIndex = 8
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Ene"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 92
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Feb"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 92
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Mar"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 92
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 92
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn18.HeaderText = "May"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 92
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 92
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 92
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Ago"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 92
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 92
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 92
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 92
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Dic"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 92
        '
        'TotalFacturas
        '
        Me.TotalFacturas.DefaultCellStyle.Format = "N2"
        Me.TotalFacturas.HeaderText = "Total"
        Me.TotalFacturas.Name = "TotalFacturas"
        Me.TotalFacturas.Width = 92
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Presupuestos"
        '
        'gridPresupuestos
        '
        Me.gridPresupuestos.AllowUserToAddRows = False
        Me.gridPresupuestos.AllowUserToDeleteRows = False
        Me.gridPresupuestos.BackgroundColor = System.Drawing.Color.White
        Me.gridPresupuestos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.totalPresupuestos})
        Me.gridPresupuestos.Location = New System.Drawing.Point(20, 192)
        Me.gridPresupuestos.Name = "gridPresupuestos"
        Me.gridPresupuestos.ReadOnly = True
        Me.gridPresupuestos.RowHeadersVisible = False
        Me.gridPresupuestos.Size = New System.Drawing.Size(1200, 60)
        Me.gridPresupuestos.TabIndex = 10
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ene"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 92
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Feb"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 92
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Mar"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 92
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 92
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn5.HeaderText = "May"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 92
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 92
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 92
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ago"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 92
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 92
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 92
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 92
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Dic"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 92
        '
        'totalPresupuestos
        '
        Me.totalPresupuestos.DefaultCellStyle.Format = "N2"
        Me.totalPresupuestos.HeaderText = "Total"
        Me.totalPresupuestos.Name = "totalPresupuestos"
        Me.totalPresupuestos.Width = 92
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Albaranes"
        '
        'gridAlbaranes
        '
        Me.gridAlbaranes.AllowUserToAddRows = False
        Me.gridAlbaranes.AllowUserToDeleteRows = False
        Me.gridAlbaranes.BackgroundColor = System.Drawing.Color.White
        Me.gridAlbaranes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.January, Me.February, Me.March, Me.April, Me.May, Me.June, Me.July, Me.August, Me.September, Me.October, Me.November, Me.December, Me.TotalAlbaranes})
        Me.gridAlbaranes.Location = New System.Drawing.Point(20, 292)
        Me.gridAlbaranes.Name = "gridAlbaranes"
        Me.gridAlbaranes.ReadOnly = True
        Me.gridAlbaranes.RowHeadersVisible = False
        Me.gridAlbaranes.Size = New System.Drawing.Size(1200, 60)
        Me.gridAlbaranes.TabIndex = 12
        '
        'January
        '
        Me.January.DefaultCellStyle.Format = "N2"
        Me.January.HeaderText = "Ene"
        Me.January.Name = "January"
        Me.January.Width = 92
        '
        'February
        '
        Me.February.DefaultCellStyle.Format = "N2"
        Me.February.HeaderText = "Feb"
        Me.February.Name = "February"
        Me.February.Width = 92
        '
        'March
        '
        Me.March.DefaultCellStyle.Format = "N2"
        Me.March.HeaderText = "Mar"
        Me.March.Name = "March"
        Me.March.Width = 92
        '
        'April
        '
        Me.April.DefaultCellStyle.Format = "N2"
        Me.April.HeaderText = "Abr"
        Me.April.Name = "April"
        Me.April.Width = 92
        '
        'May
        '
        Me.May.DefaultCellStyle.Format = "N2"
        Me.May.HeaderText = "May"
        Me.May.Name = "May"
        Me.May.Width = 92
        '
        'June
        '
        Me.June.DefaultCellStyle.Format = "N2"
        Me.June.HeaderText = "Jun"
        Me.June.Name = "June"
        Me.June.Width = 92
        '
        'July
        '
        Me.July.DefaultCellStyle.Format = "N2"
        Me.July.HeaderText = "Jul"
        Me.July.Name = "July"
        Me.July.Width = 92
        '
        'August
        '
        Me.August.DefaultCellStyle.Format = "N2"
        Me.August.HeaderText = "Ago"
        Me.August.Name = "August"
        Me.August.Width = 92
        '
        'September
        '
        Me.September.DefaultCellStyle.Format = "N2"
        Me.September.HeaderText = "Sep"
        Me.September.Name = "September"
        Me.September.Width = 92
        '
        'October
        '
        Me.October.DefaultCellStyle.Format = "N2"
        Me.October.HeaderText = "Oct"
        Me.October.Name = "October"
        Me.October.Width = 92
        '
        'November
        '
        Me.November.DefaultCellStyle.Format = "N2"
        Me.November.HeaderText = "Nov"
        Me.November.Name = "November"
        Me.November.Width = 92
        '
        'December
        '
        Me.December.DefaultCellStyle.Format = "N2"
        Me.December.HeaderText = "Dic"
        Me.December.Name = "December"
        Me.December.Width = 92
        '
        'TotalAlbaranes
        '
        Me.TotalAlbaranes.DefaultCellStyle.Format = "N2"
        Me.TotalAlbaranes.HeaderText = "Total"
        Me.TotalAlbaranes.Name = "TotalAlbaranes"
        Me.TotalAlbaranes.Width = 92
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 440)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Facturas del mes"
        '
        'gridFacturasMes
        '
        Me.gridFacturasMes.AllowUserToAddRows = False
        Me.gridFacturasMes.AllowUserToDeleteRows = False
        Me.gridFacturasMes.BackgroundColor = System.Drawing.Color.White
        Me.gridFacturasMes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37})
        Me.gridFacturasMes.Location = New System.Drawing.Point(20, 462)
        Me.gridFacturasMes.Name = "gridFacturasMes"
        Me.gridFacturasMes.ReadOnly = True
        Me.gridFacturasMes.RowHeadersVisible = False
        Me.gridFacturasMes.Size = New System.Drawing.Size(1200, 60)
        Me.gridFacturasMes.TabIndex = 14
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Ene"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 92
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Feb"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 92
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Mar"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 92
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 92
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn29.HeaderText = "May"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 92
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 92
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 92
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Ago"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 92
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 92
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 92
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Width = 92
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Dic"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Width = 92
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 92
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 540)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Presupuestos del mes"
        '
        'gridPresupuestosMes
        '
        Me.gridPresupuestosMes.AllowUserToAddRows = False
        Me.gridPresupuestosMes.AllowUserToDeleteRows = False
        Me.gridPresupuestosMes.BackgroundColor = System.Drawing.Color.White
        Me.gridPresupuestosMes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
        Me.gridPresupuestosMes.Location = New System.Drawing.Point(20, 562)
        Me.gridPresupuestosMes.Name = "gridPresupuestosMes"
        Me.gridPresupuestosMes.ReadOnly = True
        Me.gridPresupuestosMes.RowHeadersVisible = False
        Me.gridPresupuestosMes.Size = New System.Drawing.Size(1200, 60)
        Me.gridPresupuestosMes.TabIndex = 16
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Ene"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 92
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Feb"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Width = 92
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Mar"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 92
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Width = 92
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn42.HeaderText = "May"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 92
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Width = 92
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 92
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Ago"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 92
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 92
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Width = 92
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Width = 92
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Dic"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Width = 92
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 92
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 640)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 20)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Albaranes del mes"
        '
        'gridAlbaranesMes
        '
        Me.gridAlbaranesMes.AllowUserToAddRows = False
        Me.gridAlbaranesMes.AllowUserToDeleteRows = False
        Me.gridAlbaranesMes.BackgroundColor = System.Drawing.Color.White
        Me.gridAlbaranesMes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63})
        Me.gridAlbaranesMes.Location = New System.Drawing.Point(20, 662)
        Me.gridAlbaranesMes.Name = "gridAlbaranesMes"
        Me.gridAlbaranesMes.ReadOnly = True
        Me.gridAlbaranesMes.RowHeadersVisible = False
        Me.gridAlbaranesMes.Size = New System.Drawing.Size(1200, 60)
        Me.gridAlbaranesMes.TabIndex = 18
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Ene"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 92
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Feb"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 92
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Mar"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Width = 92
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.Width = 92
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn55.HeaderText = "May"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 92
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 92
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 92
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Ago"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Width = 92
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Width = 92
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Width = 92
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Width = 92
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Dic"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.Width = 92
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle.Format = "N2"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.Width = 92
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdImprimir)
        Me.Panel2.Controls.Add(Me.cmdYoutube)
        Me.Panel2.Controls.Add(Me.cmdAyuda)
        Me.Panel2.Controls.Add(Me.cmdSalir)
        Me.Panel2.Location = New System.Drawing.Point(0, 830)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1241, 70)
        Me.Panel2.TabIndex = 2
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimir.Location = New System.Drawing.Point(760, 10)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(110, 50)
        Me.cmdImprimir.TabIndex = 0
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = False
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.White
        Me.cmdYoutube.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutube.Location = New System.Drawing.Point(880, 10)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(110, 50)
        Me.cmdYoutube.TabIndex = 1
        Me.cmdYoutube.Text = "Vídeo"
        Me.cmdYoutube.UseVisualStyleBackColor = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAyuda.Location = New System.Drawing.Point(1000, 10)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(110, 50)
        Me.cmdAyuda.TabIndex = 2
        Me.cmdAyuda.Text = "Ayuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.White
        Me.cmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalir.Location = New System.Drawing.Point(1120, 10)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(110, 50)
        Me.cmdSalir.TabIndex = 3
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.UseVisualStyleBackColor = False
        '
        'fmVentasAnuales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1241, 900)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "fmVentasAnuales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumen Ventas"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.gridFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridAlbaranes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFacturasMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPresupuestosMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridAlbaranesMes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents gridAlbaranes As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbAnyo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gridFacturas As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gridPresupuestos As System.Windows.Forms.DataGridView
    Friend WithEvents cmdActualizarAño As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalFacturas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalPresupuestos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents January As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents February As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents March As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents April As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents May As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents June As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents July As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents August As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents September As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents October As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents November As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents December As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAlbaranes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblAnyo As System.Windows.Forms.Label
    Friend WithEvents cmdActualizarMensual As System.Windows.Forms.Button
    Friend WithEvents cbMeses As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gridFacturasMes As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
