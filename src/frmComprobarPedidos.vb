''' <summary>
''' The orders check that frmVentasDia.OnCheckOrdersClick opens. Nothing in this build starts that
''' handler, and the orders it reads are the program's hidden data, so the window only opens.
''' </summary>
Public Class frmComprobarPedidos
    Inherits System.Windows.Forms.Form

    Public Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, modo As Integer)
        Me.Text = "Comprobar pedidos"
    End Sub
End Class
