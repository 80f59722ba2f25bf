''' <summary>
''' Moves a sale of the day (Ventas_dia) to the client chosen in the list.
''' </summary>
Public Class frmSelClientesVip
    ''' <summary>
    ''' The shared window is created only when none is open; later calls just activate it, and
    ''' closing clears it so the next call builds a fresh form.
    ''' </summary>
    Private Shared _instance As frmSelClientesVip
    Private bd As ConexionBD.ConexionBD
    Private idTicket As Long

    ''' <summary>
    ''' Only the first call uses its arguments, and _ut and _empAcceso never reach the constructor.
    ''' </summary>
    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, cliente As Object, numVenta As Object, fecha As Object) As frmSelClientesVip
        Get
            If _instance Is Nothing Then
                _instance = New frmSelClientesVip(_bd, cliente, numVenta, fecha)
            Else
                _instance.Activate()
            End If
            Return _instance
        End Get
    End Property

    Public Sub New(_bd As ConexionBD.ConexionBD, cliente As Object, numVenta As Object, fecha As Object)
        InitializeComponent()
        bd = _bd
        idTicket = numVenta
        lblVenta.Text = "Venta " & numVenta & " " & fecha & " de " & cliente
        ' Each client is shown as nombre and apellidos joined by a space, sorted by that joined
        ' name, with id_cliente as the value.
        cbClientes.DataSource = bd.ConsultaBD_DataTable("SELECT id_cliente, nombre + ' ' + apellidos AS nombre FROM Clientes ORDER BY nombre")
        cbClientes.DisplayMember = "nombre"
        cbClientes.ValueMember = "id_cliente"
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        ' Writes the selected id_cliente to every Ventas_dia row that has this ticket number.
        bd.GrabacionBD("UPDATE Ventas_dia SET Id_Cliente = @p0 WHERE Id_Ticket = @p1", cbClientes.SelectedValue, idTicket)
    End Sub

    Private Sub frmSelClientesVip_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _instance = Nothing
    End Sub
End Class
