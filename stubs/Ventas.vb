' Stand-in for the maker's Ventas library: the dialog that asks for an invoice date, and the two
' calls that number a new invoice and copy a sale into the invoices (facventa).
Imports System.Data.Common

Namespace Ventas
    Public Class frPasarAFactura
        Inherits Form
        Public dtpFechaFactura As New DateTimePicker With {.Location = New Point(12, 12)}

        Public Sub New(conexion As ConexionBD.ConexionBD, utilidades As Utilidades.Utilidades1, cliente As Object, serie As Integer, codVenta As Object, esVenta As Boolean)
            Text = "Pasar a factura"
            ClientSize = New Size(240, 80)
            Dim aceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(12, 45)}
            Dim cancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(120, 45)}
            Controls.AddRange({dtpFechaFactura, aceptar, cancelar})
            AcceptButton = aceptar
            CancelButton = cancelar
        End Sub
    End Class

    Public Class Principal
        Public Shared Function ObtenerNumVenta(conexion As ConexionBD.ConexionBD, tipo As String, esVenta As Boolean) As Long
            Return conexion.ConsultaBD_DataTable("SELECT COALESCE(MAX(NumVenta), 0) + 1 FROM facventa").Rows(0)(0)
        End Function

        ''' <summary>Copies the sale codVenta into facventa as invoice numVenta; False when no sale has that code.</summary>
        Public Shared Function convertirPresupuesto_Factura(conexion As ConexionBD.ConexionBD, codVenta As Long, numVenta As Long, tipo As String, permisos As PermisosEmpleado.PermisosEmpleado, fecha As Date) As Boolean
            Return conexion.GrabacionBD("INSERT INTO facventa (NumVenta, fecha, fila_id, NumAlbaran, Cliente_id, tienda, baseImponible, IVA, Descuento, rappel) " &
                "SELECT @p0, @p1, fila_id, NumAlbaran, Cliente_id, idtienda, totalApagar, IVA, descuento, Autodescuento FROM VentasCabe WHERE codVenta = @p2", numVenta, fecha, codVenta) > 0
        End Function
    End Class
End Namespace
