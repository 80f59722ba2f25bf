Partial Public Class frmVentasDia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The client clicked in the grid, handed back to the clients screen that opened this form.
    ''' </summary>
    Public codClienteSeleccionado As Long

    Private Sub frmVentasDia_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtpDesde.Value = Date.Today
        dtpHasta.Value = Date.Today
        LoadPendingCount()
        LoadSalesGrid()
    End Sub

    Private Sub frmVentasDia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared instance makes the next Instance call build a new form.
        _instance = Nothing
    End Sub

    Private Sub cmdAceptarFecha_Click(sender As Object, e As EventArgs) Handles cmdAceptarFecha.Click
        LoadSalesGrid()
    End Sub

    ''' <summary>
    ''' The button's caption ("Albaranes", "Facturas", "Presupuestos") is the kind that LoadSalesGrid
    ''' lists and whose total LoadStatistics selects.
    ''' </summary>
    Private Sub OnKindButtonClick(sender As Object, e As EventArgs) Handles cmdAlbaranes.Click, cmdFactura.Click, cmdPresupuesto.Click
        LimpiarBotones()
        sender.BackColor = Color.Yellow
        _selectedKind = sender.Text
        LoadSalesGrid()
    End Sub

    Private Sub LimpiarBotones()
        For Each boton As Button In {cmdAlbaranes, cmdPresupuesto, cmdFactura, cmdTickets, cmdVentasRec}
            boton.BackColor = cmdSalir.BackColor
        Next
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdYoutube_Click(sender As Object, e As EventArgs) Handles cmdYoutube.Click
        Process.Start("https://videos.example/canal")
    End Sub

    ''' <summary>
    ''' Hands the clicked client back to the screen that opened the form from its clients.
    ''' </summary>
    Private Sub CargarDatosFormulario(sender As Object, e As EventArgs)
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The breakdown of a ticket of the given table, "Sin desglose" where it has none, and its id.
    ''' </summary>
    Private Function DevolucionesTaza(tabla As String, idTicket As Long, ByRef idDesglose As Long) As String
        Dim rs As DataTableReader = _connection.ConsultaBD_DataTableReader("SELECT Id_Desglose, Desglose FROM " & tabla & " WHERE Id_Ticket = @p0 AND Desglose <> ''", idTicket)
        If Not rs.Read Then Return "Sin desglose"
        idDesglose = rs!Id_Desglose
        Return rs!Desglose
    End Function
End Class
