''' <summary>
''' Edits the configured product list (configListaProductosNista) of the connection's client and
''' shop. Guardar answers OK only when it saved a change.
''' </summary>
Public Class frmConfigListaProductos
    Private bd As ConexionBD.ConexionBD
    Private tabla As DataTable

    Public Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1)
        InitializeComponent()
        bd = _bd
        ' The grid is bound to this table, so edits, additions and deletions are recorded as row
        ' states that Guardar reads back.
        tabla = bd.ConsultaBD_DataTable("SELECT idProducto, descripcion, iva, numunidades FROM configListaProductosNista WHERE idCliente = @p0 AND idtienda = @p1 ORDER BY descripcion", bd.idCliente, bd.tienda)
        gridProductos.DataSource = tabla
    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        ' EndEdit commits the cell still being edited into the table. Without it, GetChanges would
        ' miss the last edit.
        gridProductos.EndEdit()
        Dim cambios As DataTable = tabla.GetChanges()
        ' GetChanges gives Nothing when no row changed. The dialog then answers Cancel and nothing
        ' is written.
        If cambios Is Nothing Then
            DialogResult = DialogResult.Cancel
            Return
        End If
        For Each fila As DataRow In cambios.Rows
            Select Case fila.RowState
                Case DataRowState.Deleted
                    ' A deleted row's current values cannot be read, so its key comes from the
                    ' Original version.
                    bd.GrabacionBD("DELETE FROM configListaProductosNista WHERE idProducto = @p0 AND idCliente = @p1 AND idtienda = @p2", fila("idProducto", DataRowVersion.Original), bd.idCliente, bd.tienda)
                Case DataRowState.Added
                    bd.GrabacionBD("INSERT INTO configListaProductosNista (idProducto, descripcion, iva, numunidades, idCliente, idtienda) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", fila("idProducto"), fila("descripcion"), fila("iva"), fila("numunidades"), bd.idCliente, bd.tienda)
                Case DataRowState.Modified
                    ' The WHERE clause uses the original idProducto, so changing the product id
                    ' itself still updates the stored row.
                    bd.GrabacionBD("UPDATE configListaProductosNista SET idProducto = @p0, descripcion = @p1, iva = @p2, numunidades = @p3 WHERE idProducto = @p4 AND idCliente = @p5 AND idtienda = @p6", fila("idProducto"), fila("descripcion"), fila("iva"), fila("numunidades"), fila("idProducto", DataRowVersion.Original), bd.idCliente, bd.tienda)
            End Select
        Next
        DialogResult = DialogResult.OK
    End Sub
End Class
