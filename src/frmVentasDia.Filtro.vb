' Chooses which sales query feeds the grid and narrows the loaded rows by customer code. The
' ticket and received-orders buttons reset the other buttons, highlight themselves and store a
' select statement in _selectedKind before calling LoadSalesGrid; typing in the code box then
' filters _salesBindingSource in place.
Imports Redimensionar
Imports ConexionBD
Imports Utilidades
Imports Estadisticas.DatosListados
Imports PermisosEmpleado

Partial Public Class frmVentasDia
    Inherits System.Windows.Forms.Form

    Private Sub OnTicketsButtonClick(sender As Object, e As EventArgs) Handles cmdTickets.Click
        LimpiarBotones()
        cmdTickets.BackColor = Color.Yellow
        _selectedKind = "select * from ""_AltasTickets"""
        LoadSalesGrid()
    End Sub

    Private Sub OnSalesRecButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVentasRec.Click
        LimpiarBotones()
        cmdVentasRec.BackColor = Color.Yellow
        _selectedKind = "select * from ""OrdersReceived"""
        LoadSalesGrid()
    End Sub
    ''' <summary>
    ''' Returns 0 when nothing is bound, the matching row count on success, and -1 if applying the
    ''' filter throws.
    ''' </summary>
    Function Filtrar_DataGridView(ByVal texto As String, ByVal campo As String, ByVal DataGridView As DataGridView) As Integer
        If _salesBindingSource.DataSource Is Nothing Then
            Return 0
        End If

        Try
            Dim Fv As String = String.Empty
            ' Empty text leaves Fv empty, which clears the filter and shows every row.
            If texto.Length > 0 Then
                ' Brackets, asterisks and percent signs are bracketed so they match literally, and
                ' quotes are doubled; "A*1" becomes CardCode Like '*A[*]1*'.
                Fv = campo & " Like '*" & System.Text.RegularExpressions.Regex.Replace(texto, "[\[\]*%]", "[$0]").Replace("'", "''") & "*'"
            End If

            _salesBindingSource.Filter = Fv
            DataGridView.DataSource = _salesBindingSource.DataSource
            Return _salesBindingSource.Count
        Catch ex As Exception

        End Try
        Return -1
    End Function

    Private Sub OnSearchCodeTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaCodigo.TextChanged
        Filtrar_DataGridView(txtBuscaCodigo.Text, "CardCode", gridVentas)
    End Sub

    Private Sub OnCheckOrdersClick(sender As Object, e As EventArgs)
        Dim frm As New frmComprobarPedidos(_connection, _utilities, _employeePermissions, 1)
        frm.Show()

    End Sub
End Class
