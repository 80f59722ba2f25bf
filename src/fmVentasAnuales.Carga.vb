Partial Public Class fmVentasAnuales

    ''' <summary>
    ''' Returns one shared window for the form class. The first call builds it with the given
    ''' connection, utilities and permissions. Later calls only bring the existing window to the
    ''' front and ignore their arguments, until FormClosing clears it.
    ''' </summary>
    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado) As fmVentasAnuales
        Get
            If _defaultInstance Is Nothing Then
                _defaultInstance = New fmVentasAnuales(_bd, _ut, _empAcceso)
            Else
                _defaultInstance.Activate()
            End If
            Return _defaultInstance
        End Get
    End Property

    Public Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado)
        _conexion = _bd
        _utilidades = _ut
        _permisosEmpleado = _empAcceso

        InitializeComponent()

        ' Resizing and colouring come after InitializeComponent, because they act on the controls
        ' it creates.
        Dim redi As New Redimensionar.Redimensionar
        redi.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
        _colorizer = New Redimensionar.Colorear(_conexion.conexion, _utilidades.disco_num, _utilidades.proc)
        _colorizer.ColorearFormulario(Me)
    End Sub

    Private Sub fmVentasAnuales_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared instance lets the next Instance call build a new window instead of
        ' returning this closed one.
        _defaultInstance = Nothing
    End Sub

    ''' <summary>
    ''' The years that hold invoices, quotes or delivery notes, newest first, and the twelve months.
    ''' </summary>
    Private Sub fmVentasAnuales_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' @p0 is the client and @p1 the shop. A client of 0 turns off both filters, so the shop
        ' only filters together with a client: client 0 and shop 5 list the years of every client.
        Dim filtro As String = " WHERE (@p0 = 0 OR IdCliente = @p0) AND (@p0 = 0 OR @p1 = 0 OR IdTienda = @p1)"
        ' UNION drops duplicates, so a year with both invoices and quotes appears once. The alias
        ' anyo from the first SELECT names the column used by ORDER BY and DisplayMember.
        cbAnyo.DataSource = _conexion.ConsultaBD_DataTable("SELECT YEAR(Fecha) AS anyo FROM Facturas" & filtro & " UNION SELECT YEAR(Fecha) FROM Presupuestos" & filtro &
            " UNION SELECT YEAR(Fecha) FROM Albaranes" & filtro & " ORDER BY anyo DESC", _conexion.idCliente, _conexion.tienda)
        cbAnyo.DisplayMember = "anyo"
        For m As Integer = 1 To 12
            cbMeses.Items.Add(MonthName(m))
        Next
        ' Item m-1 holds month m, so March selects index 2.
        cbMeses.SelectedIndex = Month(Date.Now) - 1
    End Sub

    Private Sub cbAnyo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAnyo.SelectedIndexChanged
        ' A new year only marks the grids as stale. Nothing reloads until cmdActualizarAño is
        ' clicked.
        lblInfoActualizar.Visible = True
    End Sub

    Private Sub cmdActualizarAño_Click(sender As Object, e As EventArgs) Handles cmdActualizarAño.Click
        ' With no month, Val gives 0 in CargarGrid, which turns the month filter off and loads the
        ' whole year.
        _selectedMonth = Nothing
        CargarGrids(gridFacturas, gridPresupuestos, gridAlbaranes)
        lblInfoActualizar.Visible = False
    End Sub

    Private Sub cmdActualizarMensual_Click(sender As Object, e As EventArgs) Handles cmdActualizarMensual.Click
        ' Index 0 gives "1". With no selection, index -1 gives "0", which loads the whole year.
        _selectedMonth = CStr(cbMeses.SelectedIndex + 1)
        CargarGrids(gridFacturasMes, gridPresupuestosMes, gridAlbaranesMes)
    End Sub

    ''' <summary>
    ''' CargarGrid reads the document type from the shared field, so each assignment must come right
    ''' before its grid's load.
    ''' </summary>
    Private Sub CargarGrids(facturas As DataGridView, presupuestos As DataGridView, albaranes As DataGridView)
        _selectedDocumentType = DocFacturaCode
        CargarGrid(facturas)
        _selectedDocumentType = DocPresupuestoCode
        CargarGrid(presupuestos)
        _selectedDocumentType = DocAlbaranCode
        CargarGrid(albaranes)
    End Sub

    ''' <summary>
    ''' One row: the totals of _selectedDocumentType per month of the year of cbAnyo (only the month
    ''' _selectedMonth when it is set), and their sum in the last column.
    ''' </summary>
    Private Sub CargarGrid(grid As DataGridView)
        ' Any type that is neither the invoice nor the delivery note code reads Presupuestos.
        Dim tabla As String = "Presupuestos"
        If _selectedDocumentType = DocFacturaCode Then tabla = "Facturas"
        If _selectedDocumentType = DocAlbaranCode Then tabla = "Albaranes"
        ' An empty cbAnyo gives year 0 through Val, which matches no rows. Month 0 means every
        ' month, and the client and shop filters work as in Load.
        Dim totales As DataTable = _conexion.ConsultaBD_DataTable("SELECT MONTH(Fecha) AS mes, SUM(Total) AS total FROM " & tabla &
            " WHERE YEAR(Fecha) = @p0 AND (@p1 = 0 OR MONTH(Fecha) = @p1) AND (@p2 = 0 OR IdCliente = @p2) AND (@p2 = 0 OR @p3 = 0 OR IdTienda = @p3) GROUP BY MONTH(Fecha)",
            CInt(Val(cbAnyo.Text)), CInt(Val(_selectedMonth)), _conexion.idCliente, _conexion.tienda)
        ' The grid holds a single row per load: cells 0 to 11 are January to December, and cell 12
        ' is the sum.
        grid.Rows.Clear()
        Dim fila As DataGridViewRow = grid.Rows(grid.Rows.Add())
        Dim suma As Double = 0
        For Each total As DataRow In totales.Rows
            ' Month m goes into cell m-1, so March's total lands in cell 2. A month with no
            ' documents keeps an empty cell and adds nothing to the sum.
            fila.Cells(total("mes") - 1).Value = total("total")
            suma += total("total")
        Next
        fila.Cells(12).Value = suma
    End Sub

    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        ' As in frmEstadXProducto: StartupPath\ayuda_mopri\ plus the title in lower case without spaces.
        Dim fichero As String = Application.StartupPath & "\ayuda_mopri\" & LCase(Replace(lblTitulo.Text, " ", "")) & ".pdf"
        If System.IO.File.Exists(fichero) Then
            Process.Start(fichero)
        Else
            MsgBox("No existe fichero de ayuda." & LCase(Replace(lblTitulo.Text, " ", "")) & ".pdf en la carpeta:" & Application.StartupPath, MsgBoxStyle.Exclamation, "No existe archivo")
        End If
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        ' Closing fires FormClosing, which clears the shared instance.
        Me.Close()
    End Sub
End Class
