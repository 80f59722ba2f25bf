' Shows per-product statistics in a grid whose columns are either the twelve months of a chosen
' year or the days of a chosen month, and sends that grid to a report. One form is kept through
' Instance and released on closing. On load the year combo is filled, and dt is loaded with
' per-product cost and quantity sums from invoice and delivery-note lines. The initial state then
' triggers the first refresh through cmdPresupuesto_Click. Refreshes go through Actualizar, which
' rebuilds columns and rows in Met_configGrid and then fills the period columns. Printing walks
' the grid rows and turns each period cell into a DatosListados record for frmGrafico_Nube.
Imports Redimensionar
Imports Estadisticas.frmGrafico_Nube

Public Class frmEstadXProducto
    ''' <summary>
    ''' Company marker read from the shared configuration when the form object is created, before
    ''' any constructor body runs. ColorearFormulario can overwrite it with "NISU", and
    ''' Cargar_ConfiguracionImpresoras then hides the help, video and delivery-note buttons.
    ''' </summary>
    Dim empresa As String = frmPrincipal.arrayConfiguracion(7256)

    Dim colorear As Redimensionar.Colorear

    ''' <summary>
    ''' Holds the single open form. Instance sets it and FormClosing clears it, so a request after
    ''' closing builds a new form instead of returning a closed one.
    ''' </summary>
    Private Shared _frmInstance As frmEstadXProducto = Nothing

    ''' <summary>
    ''' Per-product sums filled by Cargar_Productos; each of its rows becomes one block of five grid
    ''' rows in Met_configGrid.
    ''' </summary>
    Private dt As DataTable

    ''' <summary>
    ''' Returns the open form if there is one and brings it forward with Activate. The arguments are
    ''' used only when a new form has to be built, and a newly built form still has to be shown by
    ''' the caller.
    ''' </summary>
    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado) As frmEstadXProducto
        Get
            If _frmInstance Is Nothing Then
                _frmInstance = New frmEstadXProducto(_bd, _ut, _empAcceso)
            Else
                _frmInstance.Activate()
            End If
            Return _frmInstance
        End Get

    End Property
    Dim bd As ConexionBD.ConexionBD
    Dim ut As Utilidades.Utilidades1
    Dim empAcceso As PermisosEmpleado.PermisosEmpleado

    Dim URLyoutube As String

    ''' <summary>
    ''' Read again from configuration at the end of Actualizar and cmdPorProductos_Click. The print
    ''' builders use it to choose which row label to skip.
    ''' </summary>
    Dim tieneRectificativas As Boolean = Val(frmPrincipal.arrayConfiguracion(9304)) <> 0


    ''' <summary>
    ''' Builds the form around a connection, utilities and permissions supplied by the caller.
    ''' ColorearFormulario must come after the assignments because it reads bd.conexion and ut.
    ''' </summary>
    Public Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado)
        Me.bd = _bd
        ut = _ut
        empAcceso = _empAcceso

        ColorearFormulario()
    End Sub

    ''' <summary>
    ''' Builds its own permissions, connection and utilities from the configuration array, so the
    ''' form can be opened without a caller passing them.
    ''' </summary>
    Public Sub New()
        empAcceso = New PermisosEmpleado.PermisosEmpleado(frmPrincipal.arrayConfiguracion(9312), frmPrincipal.arrayConfiguracion(7302))
        bd = ConexionBD.ConexionBD.AbrirConexion()
        ut = New Utilidades.Utilidades1(bd.conexion, frmPrincipal.arrayConfiguracion(7311), frmPrincipal.arrayConfiguracion(7332), frmPrincipal.arrayConfiguracion(100), Application.StartupPath)

        ColorearFormulario()
    End Sub

    ''' <summary>
    ''' Besides colouring, this runs InitializeComponent, so the controls exist only after this
    ''' call. It then scales the form to the primary screen's working area and looks for markers in
    ''' the connection string.
    ''' </summary>
    Private Sub ColorearFormulario()

        InitializeComponent()

        Dim redi As New Redimensionar.Redimensionar
        redi.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)

        colorear = New Redimensionar.Colorear(bd.conexion, ut.disco_num, ut.proc)
        colorear.ColorearFormulario(Me)

        ' The tests ignore case because the connection string is lowered or raised before
        ' Contains. A match on the first pair sets the video address; only if that fails can a
        ' match on "NISU" set empresa.
        If LCase(bd.conexion.ConnectionString).Contains("servapros") Or LCase(bd.conexion.ConnectionString).Contains("virtual") Then
            URLyoutube = "https://www.youtube.com/watch?v=VIDEO_EJEMPLO"
        ElseIf UCase(bd.conexion.ConnectionString).Contains("NISU") Then
            empresa = "NISU"
        End If

    End Sub
    ''' <summary>
    ''' Clearing the shared field lets Instance build a fresh form next time.
    ''' </summary>
    Private Sub frmEstadXProducto_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        _frmInstance = Nothing
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        ' The help file name comes from the title, lowercased with spaces removed. A title of
        ' "Ventas Producto" opens "ventasproducto.pdf" in the ayuda_mopri folder under the program
        ' folder.
        If System.IO.File.Exists(Application.StartupPath & "\ayuda_mopri\" & LCase(Replace(lblTitulo.Text, " ", "")) & ".pdf") Then
            Process.Start(Application.StartupPath & "\ayuda_mopri\" & LCase(Replace(lblTitulo.Text, " ", "")) & ".pdf")
        Else
            MsgBox("No existe fichero de ayuda." & LCase(Replace(lblTitulo.Text, " ", "")) & ".pdf en la carpeta:" & Application.StartupPath, MsgBoxStyle.Exclamation, "No existe archivo")
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when optAnual gains the check and when it loses it, so this
    ''' handler covers switching in either direction; a click on optMensual covers choosing it while
    ''' neither option is checked, as after loading. Each switch refreshes at once.
    ''' </summary>
    Private Sub optAnual_CheckedChanged(sender As Object, e As EventArgs) Handles optAnual.CheckedChanged, optMensual.Click
        If optAnual.Checked = True Then
            dtpFecha.Visible = False
            cbAnyo.Visible = True
        Else
            dtpFecha.Visible = True
            cbAnyo.Visible = False
        End If
        lblInfoActualizar.Visible = False
        cmdActualizarAño_Click(cmdActualizarAño, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Order matters here. The year combo must be filled before any refresh, because the daily
    ''' layout builds its date from cbAnyo.Text. Cargar_Productos must assign dt before
    ''' Cargar_ConfiguracionImpresoras triggers the first refresh, because Actualizar reads
    ''' dt.Rows.Count.
    ''' </summary>
    Private Sub frmEstadXProducto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = colorear.ObtenerColor_Barras


        CargarCombo_Años()

        Cargar_Productos()

        Cargar_ConfiguracionImpresoras()


        ' Stacks the panels below Panel1 with a 20-pixel gap: Panel3 first, then Panel2 below
        ' Panel3.
        Panel3.Top = Panel1.Height + 20
        Panel2.Top = Panel1.Height + Panel3.Height + 20

    End Sub
    ''' <summary>
    ''' Fills cbAnyo with the years that have documents, newest first.
    ''' </summary>
    Private Sub CargarCombo_Años()
        Dim sqlImp As String = ""
        ' The client filter applies when idCliente is above zero, and the store filter only inside
        ' it. Both are appended to the first SELECT only, so invoice and quote years are not
        ' filtered.
        If bd.idCliente > 0 Then
            sqlImp = " AND idCliente = " & bd.idCliente
            If bd.tienda > 0 Then
                sqlImp = sqlImp & " AND tienda = " & bd.tienda
            End If
        End If
        Dim sql As String = "SELECT anyo =  year(aFecha) from tCabAlbaranCliente   WHERE aBorrado <> 1 "
        sql = sql & sqlImp
        ' UNION drops duplicate years, and the alias anyo from the first SELECT names the column
        ' for ORDER BY and DisplayMember. With documents in 2023 and 2024 the combo lists 2024,
        ' then 2023.
        sql = sql & " union SELECT year(fFecha)   FROM tCabFacturaCliente    union SELECT year(pFecha)   FROM tCabPresupuesto   order by anyo desc"

        Dim dtAnyo As DataTable = bd.ConsultaBD_DataTable(sql)
        cbAnyo.DataSource = dtAnyo
        cbAnyo.DisplayMember = "anyo"
    End Sub
    ''' <summary>
    ''' Changing the year or the date does not refresh. The label signals that a refresh is pending
    ''' until cmdActualizarAño is pressed.
    ''' </summary>
    Private Sub cbAnyo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAnyo.SelectedIndexChanged
        lblInfoActualizar.Visible = True
    End Sub

    Private Sub dtpFecha_ValueChanged(sender As Object, e As EventArgs) Handles dtpFecha.ValueChanged
        lblInfoActualizar.Visible = True
    End Sub

    ''' <summary>
    ''' The type buttons, the option switch and the load path all come here to refresh, and the
    ''' pending label is hidden afterwards.
    ''' </summary>
    Private Sub cmdActualizarAño_Click(sender As Object, e As EventArgs) Handles cmdActualizarAño.Click
        Actualizar()
        lblInfoActualizar.Visible = False
    End Sub

    Private Sub lblInfoActualizar_Click(sender As Object, e As EventArgs) Handles lblInfoActualizar.Click

    End Sub
    'YOUTUBE----------------------------------------------------------------------------------------------------------------
    Private Sub Cargar_ConfiguracionImpresoras()

        ' After this line neither option is checked. optAnual.CheckedChanged does not fire, the
        ' grid takes the daily layout, and Actualizar calls Met_MuestraInfoAnyo.
        optMensual.Checked = False
        dtpFecha.Visible = False
        cbAnyo.Visible = False
        ' Puts the pending label 20 pixels right of the refresh button and centres it vertically.
        ' With the button at top 10 and height 30, and a label 14 high, the label top is 10 + 15 -
        ' 7 = 18.
        lblInfoActualizar.Left = cmdActualizarAño.Left + cmdActualizarAño.Width + 20
        lblInfoActualizar.Top = cmdActualizarAño.Top + (cmdActualizarAño.Height / 2) - (lblInfoActualizar.Height / 2)
        lblInfoActualizar.BackColor = Color.White
        lblInfoActualizar.Visible = False
        ' Selects quotes as the starting document type; this call performs the first refresh on
        ' load.
        cmdPresupuesto_Click(cmdPresupuesto, EventArgs.Empty)

        cmdAyuda.Visible = True
        cmdYoutube.Visible = True

        ' Both buttons share one position.
        cmdYoutube.Location = cmdAyuda.Location

        If empresa = "NISU" Then
            cmdAyuda.Visible = False
            cmdYoutube.Visible = False
        End If

        If empresa = "NISU" Then
            cmdAlbaranes.Visible = False
        End If

    End Sub

    Private Sub cmdYoutube_Click(sender As Object, e As EventArgs) Handles cmdYoutube.Click
        ' Opens the fixed channel address with the system's default handler.
        System.Diagnostics.Process.Start("https://www.youtube.com/channel/CANAL_EJEMPLO")
    End Sub
    'Panel1--------------------------------------------------------------------------
    Private Const DOC_ALBARAN As String = "ALBARAN"
    Private Const DOC_FACTURA As String = "FACTURA"
    Private Const DOC_PRESUPUESTO As String = "PRESUPUESTO"
    ''' <summary>
    ''' Set only by the three document buttons and read by ConstruirSumasDeDescripcion.
    ''' </summary>
    Dim TipoDoc As String
    ''' <summary>
    ''' The grid rows come from dt, which Cargar_Productos loads. This handler records TipoDoc,
    ''' highlights the button and redraws. TipoDoc is used in the text built by
    ''' ConstruirSumasDeDescripcion.
    ''' </summary>
    Private Sub cmdPresupuesto_Click(sender As Object, e As EventArgs) Handles cmdPresupuesto.Click
        TipoDoc = DOC_PRESUPUESTO
        cmdPresupuesto.BackColor = Color.Yellow
        cmdAlbaranes.BackColor = cmdSalir.BackColor
        cmdFactura.BackColor = cmdSalir.BackColor
        lblInfoActualizar.Visible = False
        cmdActualizarAño_Click(cmdActualizarAño, EventArgs.Empty)
    End Sub

    Private Sub cmdAlbaranes_Click(sender As Object, e As EventArgs) Handles cmdAlbaranes.Click
        TipoDoc = DOC_ALBARAN
        cmdPresupuesto.BackColor = cmdSalir.BackColor
        cmdAlbaranes.BackColor = Color.Yellow
        cmdFactura.BackColor = cmdSalir.BackColor
        lblInfoActualizar.Visible = False
        cmdActualizarAño_Click(cmdActualizarAño, EventArgs.Empty)
    End Sub
    Private Sub cmdFactura_Click(sender As Object, e As EventArgs) Handles cmdFactura.Click
        TipoDoc = DOC_FACTURA
        cmdPresupuesto.BackColor = cmdSalir.BackColor
        cmdAlbaranes.BackColor = cmdSalir.BackColor
        cmdFactura.BackColor = Color.Yellow
        lblInfoActualizar.Visible = False
        cmdActualizarAño_Click(cmdActualizarAño, EventArgs.Empty)
    End Sub
    Private Sub Actualizar()
        ' With an empty dt nothing is rebuilt and the grid keeps its previous content.
        If dt.Rows.Count > 0 Then
            Met_configGrid()
            ' Met_configGrid tests optAnual while this line tests optMensual, so the two choices
            ' differ only when neither option is checked.
            If optMensual.Checked = True Then Met_MuestraInfoMes() Else Met_MuestraInfoAnyo()
        End If
        ' Re-reading the flag on each refresh picks up a configuration change without reopening
        ' the form.
        tieneRectificativas = Val(frmPrincipal.arrayConfiguracion(9304)) <> 0
    End Sub

    ''' <summary>
    ''' Builds dt with one row per product description and IVA rate. It sums cost and quantity over
    ''' invoice lines, then over delivery-note lines not marked deleted.
    ''' </summary>
    Private Sub Cargar_Productos()

        Dim sql As String = "SELECT l.descripcion AS Producto, l.iva AS Iva, SUM(d.coste) AS Costefact, SUM(d.cantidad) AS Cantidad FROM configListaProductosNista l INNER JOIN tLinFacturaCliente d ON d.idProducto = l.idProducto INNER JOIN tCabFacturaCliente c ON c.id = d.idFactura WHERE 1 = 1"

        ' The client filter is applied to both the document header and the product list, and the
        ' store filter only when a client is set.
        If bd.idCliente > 0 Then
            sql = sql & " AND c.idCliente = " & bd.idCliente & " AND l.idCliente = " & bd.idCliente
            If bd.tienda > 0 Then
                sql = sql & " AND c.idtienda = " & bd.tienda & " AND l.idtienda = " & bd.tienda
            End If
        End If
        sql = sql & " GROUP BY l.descripcion, l.iva"

        dt = bd.ConsultaBD_DataTable(sql)

        sql = "SELECT l.descripcion AS Producto, l.iva AS Iva, SUM(d.coste) AS Costefact, SUM(d.cantidad) AS Cantidad FROM configListaProductosNista l INNER JOIN tLinAlbaranCliente d ON d.idProducto = l.idProducto INNER JOIN tCabAlbaranCliente c ON c.id = d.idAlbaran WHERE c.aBorrado <> 1"

        If bd.idCliente > 0 Then
            sql = sql & " AND c.idCliente = " & bd.idCliente & " AND l.idCliente = " & bd.idCliente
            If bd.tienda > 0 Then
                sql = sql & " AND c.idtienda = " & bd.tienda & " AND l.idtienda = " & bd.tienda
            End If
        End If
        sql = sql & " GROUP BY l.descripcion, l.iva"

        ' dt has no primary key, so Merge appends the delivery-note rows instead of combining
        ' them. A product found in both sources ends up as two rows, and so as two blocks in the
        ' grid.
        dt.Merge(bd.ConsultaBD_DataTable(sql))

        ' With no products the configuration frame is shown and the grid is not rebuilt.
        If dt.Rows.Count > 0 Then
            frSinConfigurar.Visible = False
            Met_configGrid()
        Else
            frSinConfigurar.Visible = True
        End If

    End Sub
    '********************************************************************************************
    Private Sub cmdConfigurarImpresoras_Click(sender As Object, e As EventArgs) Handles cmdConfigurarImpresoras.Click
        ' Only an OK result reloads the products; the dialog is disposed either way.
        Dim f As New frmConfigListaProductos(bd, ut)
        If f.ShowDialog() = DialogResult.OK Then
            ' Cargar_Productos rebuilds the grid layout but does not fill the period columns; that
            ' happens on the next Actualizar.
            Cargar_Productos()
        End If
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. It adds period columns and four hidden helper columns, then
    ''' five rows per dt row and a closing Cliente block.
    ''' </summary>
    Private Sub Met_configGrid()

        gridEstadisticas.Columns.Clear()

        Select Case optAnual.Checked
            Case True
                Dim m As Integer = 1
                Do
                    ' Columns are keyed "1" to "12" and titled with the abbreviated month name of
                    ' the current culture.
                    gridEstadisticas.Columns.Add(m.ToString, MonthName(m, True))
                    gridEstadisticas.Columns(m.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    ' Index m - 1 reaches the column just added because the columns were cleared
                    ' first and month m is the m-th column.
                    gridEstadisticas.Columns(m - 1).DefaultCellStyle.Format = "c2"
                    gridEstadisticas.Columns(m.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    m = m + 1
                Loop While m <= 12

            Case Else
                Dim d As Integer = 1, diasMes As Integer
                ' The month's first day uses the year shown in cbAnyo and the month of dtpFecha.
                Dim f As New Date(cbAnyo.Text, dtpFecha.Value.Month, 1)

                ' Day count of that month. For February 2024, the first day plus one month is 1
                ' March and minus one day is 29 February, giving 29 day columns.
                diasMes = f.AddMonths(+1).AddDays(-1).Day


                For d = 1 To diasMes
                    gridEstadisticas.Columns.Add(d.ToString, d)
                    gridEstadisticas.Columns(d.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    gridEstadisticas.Columns(d.ToString).DefaultCellStyle.Format = "c2"
                    gridEstadisticas.Columns(d.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next
        End Select

        gridEstadisticas.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' These helper columns carry each row's cost, quantity and product name. The print
        ' builders read them and leave them out as periods.
        gridEstadisticas.Columns.Add("Coste", "Coste Tot y %")
        gridEstadisticas.Columns.Add("Totalimpcoste", "Tot/Coste")
        gridEstadisticas.Columns.Add("Producto", "Tot/Coste")

        gridEstadisticas.Columns("Coste").Visible = False
        gridEstadisticas.Columns("Totalimpcoste").Visible = False
        gridEstadisticas.Columns("Producto").Visible = False


        gridEstadisticas.Columns.Add("Cantidad", "Unid")
        gridEstadisticas.Columns("Cantidad").Visible = False
        gridEstadisticas.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        gridEstadisticas.Columns("Cantidad").DefaultCellStyle.Format = "c2"
        gridEstadisticas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Dim produc As String = ""
        ' Each product gets a shaded title row with no Coste value, then four rows that all copy
        ' the same cost, quantity and name from dt. The missing Coste is what keeps title rows out
        ' of the printed records.
        For Each miRow As DataRow In dt.Rows
            gridEstadisticas.Rows.Add()
            produc = miRow.Item("Producto").ToString
            ' Names longer than seven characters are cut to seven plus "...", so "Detergente"
            ' shows as "Deterge...".
            If produc.Length > 7 Then produc = produc.Substring(0, 7) & "..."

            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = produc
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Style.BackColor = Color.WhiteSmoke
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).DefaultCellStyle.BackColor = Color.WhiteSmoke

            gridEstadisticas.Rows.Add()
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Facturas"
            ' The lowercase "coste" reaches the Coste column because DataGridView matches column
            ' names without regard to case.
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = miRow("Costefact")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = miRow("Cantidad")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = miRow("Producto")


            gridEstadisticas.Rows.Add()
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Rectificativas"
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = miRow("Costefact")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = miRow("Cantidad")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = miRow("Producto")


            gridEstadisticas.Rows.Add()
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Total coste N"
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = miRow("Costefact")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = miRow("Cantidad")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = miRow("Producto")


            gridEstadisticas.Rows.Add()
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Ventas emp"
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = miRow("Costefact")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = miRow("Cantidad")
            gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = miRow("Producto")

        Next

        ' The closing Cliente block repeats the same row labels with zero cost, so its rows do
        ' pass the Coste check when printing. Its Cantidad holds the text "0.00 €" rather than a
        ' number.
        gridEstadisticas.Rows.Add()
        produc = "Cliente"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Cliente"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Style.BackColor = Color.WhiteSmoke
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).DefaultCellStyle.BackColor = Color.WhiteSmoke

        gridEstadisticas.Rows.Add()
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Facturas"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = 0
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = "0.00 €"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = produc


        gridEstadisticas.Rows.Add()
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Rectificativas"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = 0
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = "0.00 €"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = produc

        gridEstadisticas.Rows.Add()
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Total coste N"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = 0
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = "0.00 €"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = produc

        gridEstadisticas.Rows.Add()
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).HeaderCell.Value = "Ventas emp"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("coste").Value = 0
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Cantidad").Value = "0.00 €"
        gridEstadisticas.Rows(gridEstadisticas.Rows.Count - 1).Cells("Producto").Value = produc

    End Sub

    ''' <summary>
    ''' Lists product names grouped by whether their IVA is non-zero. With rows A (21), B (0) and C
    ''' (10), the result is "IVA: A +C", a line break, then "SIN IVA: B".
    ''' </summary>
    Private Function ConstruirSumasDeDescripcion_Formas() As String
        Dim descripcion As String = ""
        Dim descripcion2 As String = ""
        Dim msg As String = ""

        For Each miRow As DataRow In dt.Rows
            If miRow("Iva") <> 0 Then ' IVA
                descripcion = descripcion & " +" & miRow("Producto")
            Else
                descripcion2 = descripcion2 & " +" & miRow("Producto")
            End If
        Next

        msg = ""

        ' Each list starts with the two-character separator. A length above 2 means at least one
        ' name was added, and Substring(2) removes the leading separator.
        If descripcion.Length > 2 Then
            descripcion = descripcion.Substring(2)
            msg = msg & "IVA: " & descripcion & " " & vbNewLine
        End If
        If descripcion2.Length > 2 Then
            descripcion2 = descripcion2.Substring(2)
            msg = msg & "SIN IVA: " & descripcion2 & " "
        End If

        Return msg

    End Function

    ''' <summary>
    ''' Same grouping with comma separators, wrapped in the current TipoDoc. With TipoDoc FACTURA
    ''' and the rows above, the text starts "Total FACTURA", lists "A, C" under IVA, gives "B" as
    ''' not including IVA, and ends with "Por días de: FACTURA".
    ''' </summary>
    Private Function ConstruirSumasDeDescripcion() As String
        Dim descripcion As String = ""
        Dim descripcion2 As String = ""
        Dim msg As String = ""

        For Each miRow As DataRow In dt.Rows
            If miRow("Iva") <> 0 Then
                descripcion = descripcion & ", " & miRow("Producto")
            Else
                descripcion2 = descripcion2 & ", " & miRow("Producto")
            End If
        Next

        msg = "Total " & TipoDoc & " "

        If descripcion.Length > 2 Then
            descripcion = descripcion.Substring(2)
            msg = msg & " IVA: " & descripcion & " " & vbNewLine
        End If
        If descripcion2.Length > 2 Then
            descripcion2 = descripcion2.Substring(2)
            msg = msg & " NO incluye IVA : " & descripcion2 & " "
        End If

        msg = msg & " Por días de: " & TipoDoc
        Return msg
    End Function

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        ' The report follows the grid's layout: days unless optAnual is checked (see Met_configGrid).
        If optAnual.Checked = False Then
            ShowReport("Estadisticas/Reports/rptPRODUCTOMES.rdlc", TablaTyp_MesIvaSinIva())
        Else
            ShowReport("Estadisticas/Reports/rptPRODUCTOAÑO.rdlc", TablaTyp_AñoIvaSinIva())
        End If
    End Sub

    ''' <summary>
    ''' Opens the report viewer modally with the given records and embedded report resource, and
    ''' disposes it once the dialog closes.
    ''' </summary>
    Friend Sub ShowReport(ByVal direccion As String, ByVal tab As List(Of DatosListados))

        Dim pasartabla As New frmGrafico_Nube

        pasartabla.tabla = tab
        pasartabla.ReportViewer1.LocalReport.ReportEmbeddedResource = direccion
        pasartabla.ShowDialog()
        pasartabla.Dispose()
    End Sub

    ''' <summary>
    ''' Turns the daily grid into report records. It makes one record per period column for each row
    ''' that has a Coste value and is not labelled with the skip text.
    ''' </summary>
    Private Function TablaTyp_MesIvaSinIva() As List(Of DatosListados)
        ' The label to skip is "Albaranes" when the configuration flag is on, and "Sin previsto"
        ' otherwise.
        Dim SinCtaClientePrevistoStr As String = "Sin previsto"
        If tieneRectificativas Then SinCtaClientePrevistoStr = "Albaranes"

        Dim Producto As String = ""
        Dim unidades As String = ""

        ' Only the first row of the product list is read. Its description and unit count go into
        ' every record, or empty strings when there is no row or the field is null.
        Dim sql As String = "SELECT descripcion, numunidades FROM configListaProductosNista"
        Dim res As DataTableReader = bd.ConsultaBD_DataTableReader(sql)
        If res.Read Then
            Producto = IIf(IsDBNull(res("descripcion")), "", res("descripcion"))
            unidades = IIf(IsDBNull(res("numunidades")), "", res("numunidades"))
        End If

        Dim TablaTyp1 As New List(Of DatosListados)
        ' linia numbers the included grid rows 5, 15, 25 and so on; all records from one row share
        ' the number.
        Dim linia As Integer = 5

        For Each fila As DataGridViewRow In gridEstadisticas.Rows

            ' Product title rows are skipped because they have no Coste value, while the zero-cost
            ' Cliente rows are included. With one product and a 30-day month, eight rows pass and
            ' 240 records are produced, numbered 5 to 75.
            If IsNothing(fila.Cells(gridEstadisticas.Columns("Coste").Index).Value) = False And fila.HeaderCell.Value.ToString.Trim <> SinCtaClientePrevistoStr Then
                For Each cColum As DataGridViewColumn In gridEstadisticas.Columns
                    ' Only period columns become records; the four helper columns are excluded by
                    ' name.
                    If cColum.Name <> "Coste" And cColum.Name <> "Totalimpcoste" And cColum.Name <> "Producto" And cColum.Name <> "Cantidad" Then
                        Dim TabTyp As New DatosListados
                        If optMensual.Checked = True Then
                            TabTyp.Texto29 = dtpFecha.Text
                        Else
                            TabTyp.Texto29 = cbAnyo.Text
                        End If

                        TabTyp.Texto30 = Producto
                        TabTyp.Texto31 = unidades

                        TabTyp.Numerico20 = linia
                        TabTyp.Texto1 = fila.Cells(gridEstadisticas.Columns("Producto").Index).Value
                        ' The period column's header here is the day number.
                        TabTyp.Numerico1 = cColum.HeaderText
                        TabTyp.Texto2 = fila.HeaderCell.Value
                        TabTyp.Numerico10 = fila.Cells(gridEstadisticas.Columns("Coste").Index).Value
                        TabTyp.Numerico3 = fila.Cells(cColum.Index).Value
                        TablaTyp1.Add(TabTyp)
                    End If
                Next
                linia = linia + 10
            End If
        Next

        Return TablaTyp1
    End Function
    ''' <summary>
    ''' Same walk for the yearly grid, with linia starting at 30 and stepping by 60, and each record
    ''' dated to the first day of its month.
    ''' </summary>
    Private Function TablaTyp_AñoIvaSinIva() As List(Of DatosListados)
        Dim SinCtaClientePrevistoStr As String = "Sin previsto"
        If tieneRectificativas Then SinCtaClientePrevistoStr = "Albaranes"

        Dim Producto As String = ""
        Dim unidades As String = ""

        Dim sql As String = "SELECT descripcion, numunidades FROM configListaProductosNista"
        Dim res As DataTableReader = bd.ConsultaBD_DataTableReader(sql)
        If res.Read Then
            Producto = IIf(IsDBNull(res("descripcion")), "", res("descripcion"))
            unidades = IIf(IsDBNull(res("numunidades")), "", res("numunidades"))
        End If

        Dim TablaTyp1 As New List(Of DatosListados)
        Dim linia As Integer = 30
        For Each fila As DataGridViewRow In gridEstadisticas.Rows
            If IsNothing(fila.Cells(gridEstadisticas.Columns("Coste").Index).Value) = False And fila.HeaderCell.Value.ToString.Trim <> SinCtaClientePrevistoStr Then
                For Each cColum As DataGridViewColumn In gridEstadisticas.Columns
                    If cColum.Name <> "Coste" And cColum.Name <> "Totalimpcoste" And cColum.Name <> "Producto" And cColum.Name <> "Cantidad" Then
                        ' Month columns occupy indexes 0 to 11, so index + 1 is the month. Column
                        ' "3" at index 2 gives 1 March of the year in cbAnyo.
                        Dim fech As New Date(cbAnyo.Text, cColum.Index + 1, 1)
                        Dim TabTyp As New DatosListados
                        If optMensual.Checked = True Then
                            TabTyp.Texto29 = dtpFecha.Text
                        Else
                            TabTyp.Texto29 = cbAnyo.Text
                        End If

                        TabTyp.Texto30 = Producto
                        TabTyp.Texto31 = unidades

                        TabTyp.Numerico20 = linia

                        TabTyp.Texto1 = fila.Cells(gridEstadisticas.Columns("Producto").Index).Value
                        TabTyp.Fecha1 = fech
                        TabTyp.Texto2 = fila.HeaderCell.Value
                        TabTyp.Numerico10 = fila.Cells(gridEstadisticas.Columns("Coste").Index).Value
                        TabTyp.Numerico3 = fila.Cells(cColum.Index).Value
                        TablaTyp1.Add(TabTyp)
                    End If
                Next
                linia = linia + 60
            End If
        Next
        Return TablaTyp1

    End Function

    'PAÑEL GRAFICAS-------------------------------------------------------------------------

    Private Sub cmdPorProductos_Click(sender As Object, e As EventArgs) Handles cmdPorProductos.Click
        ' Rebuilds the grid first, so the visibility changes below apply to freshly built columns.
        Actualizar()
        ' The refresh hides all helper columns. This loop then shows the product name and
        ' Tot/Coste columns and keeps Coste hidden.
        Dim columna As DataGridViewColumn
        For Each columna In gridEstadisticas.Columns
            If columna.Name = "Coste" Then
                columna.Visible = False
            ElseIf columna.Name = "Totalimpcoste" Then
                columna.Visible = True
            ElseIf columna.Name = "Producto" Then
                columna.Visible = True
            End If
        Next

        tieneRectificativas = Val(frmPrincipal.arrayConfiguracion(9304)) <> 0
    End Sub
End Class
