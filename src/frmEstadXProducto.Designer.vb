<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstadXProducto
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadXProducto))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.frSinConfigurar = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAlbaranes = New System.Windows.Forms.Button()
        Me.cmdPresupuesto = New System.Windows.Forms.Button()
        Me.cmdFactura = New System.Windows.Forms.Button()
        Me.gridEstadisticas = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdConfigurarImpresoras = New System.Windows.Forms.Button()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.optAnual = New System.Windows.Forms.RadioButton()
        Me.cmdActualizarAño = New System.Windows.Forms.Button()
        Me.lblInfoActualizar = New System.Windows.Forms.Label()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.cbAnyo = New System.Windows.Forms.ComboBox()
        Me.optMensual = New System.Windows.Forms.RadioButton()
        Me.cmdPorProductos = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.frSinConfigurar.SuspendLayout()
        CType(Me.gridEstadisticas,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(198,Byte),Integer), CType(CType(210,Byte),Integer), CType(CType(218,Byte),Integer))
        Me.Panel3.Controls.Add(Me.frSinConfigurar)
        Me.Panel3.Controls.Add(Me.cmdAlbaranes)
        Me.Panel3.Controls.Add(Me.cmdPresupuesto)
        Me.Panel3.Controls.Add(Me.cmdFactura)
        Me.Panel3.Controls.Add(Me.gridEstadisticas)
        Me.Panel3.Location = New System.Drawing.Point(6, 126)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1214, 630)
        Me.Panel3.TabIndex = 18
        '
        'frSinConfigurar
        '
        Me.frSinConfigurar.Controls.Add(Me.Label1)
        Me.frSinConfigurar.Location = New System.Drawing.Point(410, 57)
        Me.frSinConfigurar.Name = "frSinConfigurar"
        Me.frSinConfigurar.Size = New System.Drawing.Size(490, 270)
        Me.frSinConfigurar.TabIndex = 41
        Me.frSinConfigurar.Visible = false
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 20!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 190)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Sin productos configurados."& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Configure productos en 'MENÚ' y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cree su propio listado de"& _ 
            " productos.!!!!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAlbaranes
        '
        Me.cmdAlbaranes.BackColor = System.Drawing.Color.White
        Me.cmdAlbaranes.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAlbaranes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAlbaranes.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdAlbaranes.ForeColor = System.Drawing.Color.Black
        Me.cmdAlbaranes.Image = CType(resources.GetObject("cmdAlbaranes.Image"),System.Drawing.Image)
        Me.cmdAlbaranes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAlbaranes.Location = New System.Drawing.Point(308, 8)
        Me.cmdAlbaranes.Name = "cmdAlbaranes"
        Me.cmdAlbaranes.Size = New System.Drawing.Size(88, 41)
        Me.cmdAlbaranes.TabIndex = 20
        Me.cmdAlbaranes.Text = "ALBARANES"
        Me.cmdAlbaranes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAlbaranes.UseVisualStyleBackColor = false
        '
        'cmdPresupuesto
        '
        Me.cmdPresupuesto.BackColor = System.Drawing.Color.White
        Me.cmdPresupuesto.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdPresupuesto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPresupuesto.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPresupuesto.ForeColor = System.Drawing.Color.Black
        Me.cmdPresupuesto.Image = CType(resources.GetObject("cmdPresupuesto.Image"),System.Drawing.Image)
        Me.cmdPresupuesto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPresupuesto.Location = New System.Drawing.Point(410, 8)
        Me.cmdPresupuesto.Name = "cmdPresupuesto"
        Me.cmdPresupuesto.Size = New System.Drawing.Size(93, 41)
        Me.cmdPresupuesto.TabIndex = 19
        Me.cmdPresupuesto.Text = "PRESUPUESTOS"
        Me.cmdPresupuesto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPresupuesto.UseVisualStyleBackColor = false
        '
        'cmdFactura
        '
        Me.cmdFactura.BackColor = System.Drawing.Color.White
        Me.cmdFactura.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdFactura.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdFactura.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdFactura.ForeColor = System.Drawing.Color.Black
        Me.cmdFactura.Image = CType(resources.GetObject("cmdFactura.Image"),System.Drawing.Image)
        Me.cmdFactura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFactura.Location = New System.Drawing.Point(209, 8)
        Me.cmdFactura.Name = "cmdFactura"
        Me.cmdFactura.Size = New System.Drawing.Size(90, 41)
        Me.cmdFactura.TabIndex = 18
        Me.cmdFactura.Text = "FACTURAS"
        Me.cmdFactura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdFactura.UseVisualStyleBackColor = false
        '
        'gridEstadisticas
        '
        Me.gridEstadisticas.AllowUserToAddRows = false
        Me.gridEstadisticas.AllowUserToDeleteRows = false
        Me.gridEstadisticas.AllowUserToResizeColumns = false
        Me.gridEstadisticas.AllowUserToResizeRows = false
        Me.gridEstadisticas.BackgroundColor = System.Drawing.Color.White
        Me.gridEstadisticas.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridEstadisticas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridEstadisticas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridEstadisticas.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridEstadisticas.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridEstadisticas.Location = New System.Drawing.Point(209, 57)
        Me.gridEstadisticas.Name = "gridEstadisticas"
        Me.gridEstadisticas.ReadOnly = true
        Me.gridEstadisticas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridEstadisticas.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridEstadisticas.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridEstadisticas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridEstadisticas.Size = New System.Drawing.Size(697, 562)
        Me.gridEstadisticas.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(198,Byte),Integer), CType(CType(210,Byte),Integer), CType(CType(218,Byte),Integer))
        Me.Panel2.Controls.Add(Me.cmdConfigurarImpresoras)
        Me.Panel2.Controls.Add(Me.cmdImprimir)
        Me.Panel2.Controls.Add(Me.cmdAyuda)
        Me.Panel2.Controls.Add(Me.cmdSalir)
        Me.Panel2.Controls.Add(Me.cmdYoutube)
        Me.Panel2.Location = New System.Drawing.Point(6, 762)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1214, 55)
        Me.Panel2.TabIndex = 20
        '
        'cmdConfigurarImpresoras
        '
        Me.cmdConfigurarImpresoras.BackColor = System.Drawing.Color.White
        Me.cmdConfigurarImpresoras.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdConfigurarImpresoras.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdConfigurarImpresoras.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdConfigurarImpresoras.ForeColor = System.Drawing.Color.Black
        Me.cmdConfigurarImpresoras.Image = CType(resources.GetObject("cmdConfigurarImpresoras.Image"),System.Drawing.Image)
        Me.cmdConfigurarImpresoras.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdConfigurarImpresoras.Location = New System.Drawing.Point(543, 7)
        Me.cmdConfigurarImpresoras.Name = "cmdConfigurarImpresoras"
        Me.cmdConfigurarImpresoras.Size = New System.Drawing.Size(184, 41)
        Me.cmdConfigurarImpresoras.TabIndex = 12
        Me.cmdConfigurarImpresoras.Text = "CONFIGURAR IMPRIMIR"
        Me.cmdConfigurarImpresoras.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConfigurarImpresoras.UseVisualStyleBackColor = false
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdImprimir.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdImprimir.ForeColor = System.Drawing.Color.Black
        Me.cmdImprimir.Image = CType(resources.GetObject("cmdImprimir.Image"),System.Drawing.Image)
        Me.cmdImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdImprimir.Location = New System.Drawing.Point(786, 7)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(124, 41)
        Me.cmdImprimir.TabIndex = 13
        Me.cmdImprimir.Text = "IMPRIMIR"
        Me.cmdImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdImprimir.UseVisualStyleBackColor = false
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAyuda.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdAyuda.ForeColor = System.Drawing.Color.Black
        Me.cmdAyuda.Image = CType(resources.GetObject("cmdAyuda.Image"),System.Drawing.Image)
        Me.cmdAyuda.Location = New System.Drawing.Point(917, 7)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(126, 45)
        Me.cmdAyuda.TabIndex = 14
        Me.cmdAyuda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAyuda.UseVisualStyleBackColor = false
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.White
        Me.cmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSalir.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdSalir.ForeColor = System.Drawing.Color.Black
        Me.cmdSalir.Image = CType(resources.GetObject("cmdSalir.Image"),System.Drawing.Image)
        Me.cmdSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalir.Location = New System.Drawing.Point(1072, 6)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(118, 45)
        Me.cmdSalir.TabIndex = 12
        Me.cmdSalir.Text = "SALIR"
        Me.cmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSalir.UseVisualStyleBackColor = false
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.White
        Me.cmdYoutube.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdYoutube.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdYoutube.ForeColor = System.Drawing.Color.Black
        Me.cmdYoutube.Image = CType(resources.GetObject("cmdYoutube.Image"),System.Drawing.Image)
        Me.cmdYoutube.Location = New System.Drawing.Point(193, 8)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(133, 38)
        Me.cmdYoutube.TabIndex = 20
        Me.cmdYoutube.UseVisualStyleBackColor = false
        Me.cmdYoutube.Visible = false
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(198,Byte),Integer), CType(CType(210,Byte),Integer), CType(CType(218,Byte),Integer))
        Me.Panel1.Controls.Add(Me.cmdPorProductos)
        Me.Panel1.Controls.Add(Me.dtpFecha)
        Me.Panel1.Controls.Add(Me.optAnual)
        Me.Panel1.Controls.Add(Me.cmdActualizarAño)
        Me.Panel1.Controls.Add(Me.lblInfoActualizar)
        Me.Panel1.Controls.Add(Me.lblTitulo)
        Me.Panel1.Controls.Add(Me.cbAnyo)
        Me.Panel1.Controls.Add(Me.optMensual)
        Me.Panel1.Location = New System.Drawing.Point(6, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1214, 100)
        Me.Panel1.TabIndex = 19
        '
        'dtpFecha
        '
        Me.dtpFecha.CustomFormat = "MM/yyyy"
        Me.dtpFecha.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.Location = New System.Drawing.Point(646, 65)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(125, 25)
        Me.dtpFecha.TabIndex = 6
        '
        'optAnual
        '
        Me.optAnual.AutoSize = true
        Me.optAnual.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optAnual.Location = New System.Drawing.Point(506, 38)
        Me.optAnual.Name = "optAnual"
        Me.optAnual.Size = New System.Drawing.Size(133, 25)
        Me.optAnual.TabIndex = 8
        Me.optAnual.Text = "Anual (por mes)"
        Me.optAnual.UseVisualStyleBackColor = true
        '
        'cmdActualizarAño
        '
        Me.cmdActualizarAño.BackColor = System.Drawing.Color.White
        Me.cmdActualizarAño.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdActualizarAño.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdActualizarAño.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdActualizarAño.ForeColor = System.Drawing.Color.Black
        Me.cmdActualizarAño.Image = CType(resources.GetObject("cmdActualizarAño.Image"),System.Drawing.Image)
        Me.cmdActualizarAño.Location = New System.Drawing.Point(781, 38)
        Me.cmdActualizarAño.Name = "cmdActualizarAño"
        Me.cmdActualizarAño.Size = New System.Drawing.Size(148, 46)
        Me.cmdActualizarAño.TabIndex = 30
        Me.cmdActualizarAño.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdActualizarAño.UseVisualStyleBackColor = false
        '
        'lblInfoActualizar
        '
        Me.lblInfoActualizar.BackColor = System.Drawing.Color.White
        Me.lblInfoActualizar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInfoActualizar.ForeColor = System.Drawing.Color.Black
        Me.lblInfoActualizar.Image = CType(resources.GetObject("lblInfoActualizar.Image"),System.Drawing.Image)
        Me.lblInfoActualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoActualizar.Location = New System.Drawing.Point(978, 38)
        Me.lblInfoActualizar.Name = "lblInfoActualizar"
        Me.lblInfoActualizar.Size = New System.Drawing.Size(203, 46)
        Me.lblInfoActualizar.TabIndex = 31
        Me.lblInfoActualizar.Tag = ""
        Me.lblInfoActualizar.Text = "Actualizar Listado"
        Me.lblInfoActualizar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoActualizar.Visible = false
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124,Byte),Integer), CType(CType(143,Byte),Integer), CType(CType(149,Byte),Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(24, 2)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(333, 32)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Estadísticas x producto / tallas"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbAnyo
        '
        Me.cbAnyo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnyo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cbAnyo.FormattingEnabled = true
        Me.cbAnyo.Location = New System.Drawing.Point(646, 34)
        Me.cbAnyo.Name = "cbAnyo"
        Me.cbAnyo.Size = New System.Drawing.Size(125, 25)
        Me.cbAnyo.TabIndex = 29
        '
        'optMensual
        '
        Me.optMensual.AutoSize = true
        Me.optMensual.Checked = true
        Me.optMensual.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optMensual.Location = New System.Drawing.Point(506, 67)
        Me.optMensual.Name = "optMensual"
        Me.optMensual.Size = New System.Drawing.Size(130, 25)
        Me.optMensual.TabIndex = 7
        Me.optMensual.TabStop = true
        Me.optMensual.Text = "Mensual (por día)"
        Me.optMensual.UseVisualStyleBackColor = true
        '
        'cmdPorProductos
        '
        Me.cmdPorProductos.BackColor = System.Drawing.Color.White
        Me.cmdPorProductos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdPorProductos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPorProductos.Font = New System.Drawing.Font("Arial", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPorProductos.ForeColor = System.Drawing.Color.Black
        Me.cmdPorProductos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPorProductos.Location = New System.Drawing.Point(23, 36)
        Me.cmdPorProductos.Name = "cmdPorProductos"
        Me.cmdPorProductos.Size = New System.Drawing.Size(333, 57)
        Me.cmdPorProductos.TabIndex = 64
        Me.cmdPorProductos.Text = "POR PRODUCTOS / MOSTRAR TOTAL TALLAS"
        Me.cmdPorProductos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPorProductos.UseVisualStyleBackColor = false
        '
        'frmEstadXProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 823)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmEstadXProducto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estadísticas x producto / tallas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(false)
        Me.frSinConfigurar.ResumeLayout(false)
        CType(Me.gridEstadisticas,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents gridEstadisticas As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdActualizarAño As System.Windows.Forms.Button
    Friend WithEvents lblInfoActualizar As System.Windows.Forms.Label
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents cmdAlbaranes As System.Windows.Forms.Button
    Friend WithEvents cmdPresupuesto As System.Windows.Forms.Button
    Friend WithEvents cmdFactura As System.Windows.Forms.Button
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents optAnual As System.Windows.Forms.RadioButton
    Friend WithEvents optMensual As System.Windows.Forms.RadioButton
    Friend WithEvents cbAnyo As System.Windows.Forms.ComboBox
    Friend WithEvents cmdConfigurarImpresoras As System.Windows.Forms.Button
    Friend WithEvents cmdYoutube As System.Windows.Forms.Button
    Friend WithEvents frSinConfigurar As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdPorProductos As System.Windows.Forms.Button
End Class
