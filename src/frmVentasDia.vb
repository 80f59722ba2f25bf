' Partial Windows Forms class that wires a form to a database connection, a utilities helper and
' an employee permissions object, then runs ResizeAndColorize. One constructor takes these objects
' from the caller. The parameterless one builds them itself: it opens a connection, then builds
' the helper and permissions from values read out of embedded tables by index. Field initializers
' run before either constructor body, so the flags and the binding source already exist when a
' constructor starts.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVentasDia
    Inherits System.Windows.Forms.Form

    Dim _empresa As String = Embedded.EmbeddedStrings.ReadString(7256)
    ''' <summary>
    ''' A nonzero embedded value makes this True. Both constructors overwrite it, so this initial
    ''' value never survives construction.
    ''' </summary>
    Private _cameFromClients As Boolean = (Embedded.EmbeddedData.ReadInt32(22160) <> 0)
    Dim _allowVipSelection As Boolean = (Embedded.EmbeddedData.ReadInt32(22164) <> 0)

    ' Variables de Tabla de Ventas e Iconos
    Private _colorizer As Redimensionar.Colorear
    Private Shared _instance As frmVentasDia

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pasar_Factura As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents VentaCerrada As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public document-kind names that any code can compare against. _selectedKind starts empty, so
    ''' it matches none of them until something assigns it.
    ''' </summary>
    Public Const tipo_Presupuesto As String = "PRESUPUESTO"
    Public Const tipo_Albaran As String = "ALBARAN"
    Public Const tipo_Factura As String = "FACTURA"
    Public Const tipo_Boleta As String = "BOLETA"
    Public Const tipo_Abono As String = "ABONO"
    Public Const tipo_Ticket As String = "TICKET"

    Dim _selectedKind As String = ""
    Dim _connection As ConexionBD.ConexionBD
    Private _employeePermissions As PermisosEmpleado.PermisosEmpleado

#Region " Leer Ventas "   '----------------------------------------------------------------------------s
    Dim _dateFormat As String = Embedded.EmbeddedStrings.ReadString(7281)
    Dim _utilities As Utilidades.Utilidades1

    Dim _pendingCount As Integer = Embedded.EmbeddedData.ReadInt32(22168)
    Dim _showTickets As Boolean = (Embedded.EmbeddedData.ReadInt32(22172) <> 0)

#End Region

#Region " Objetos para leer ventas y sus detalles "

    ''' <summary>
    ''' Created when the form is constructed, so the same instance exists before either constructor
    ''' body runs.
    ''' </summary>
    Dim _salesBindingSource As New BindingSource

#End Region

#Region " Constructores "   '----------------------------------------------------------------------------s

    ''' <summary>
    ''' Uses the caller's objects as passed. Leaving out the optional flag sets _cameFromClients to
    ''' False, replacing the embedded default.
    ''' </summary>
    Public Sub New(ByVal _bd As ConexionBD.ConexionBD, ByVal _ut As Utilidades.Utilidades1, ByVal _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional ByVal _VieneDeClientes As Boolean = False)
        _connection = _bd
        _utilities = _ut
        _cameFromClients = _VieneDeClientes
        _employeePermissions = _empAcceso

        ' Llamada necesaria para el diseñador.
        ResizeAndColorize()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Public Sub New()
        ' The utilities helper below reads this connection, so the connection has to be opened
        ' first.
        _connection = ConexionBD.ConexionBD.AbrirConexion()
        _cameFromClients = (Embedded.EmbeddedData.ReadInt32(22200) <> 0)

        _utilities = New Utilidades.Utilidades1(_connection.conexion,
                                              Embedded.EmbeddedStrings.ReadString(7311), 'valores foto cliente
                                              Embedded.EmbeddedStrings.ReadString(7332), 'cuanta nvices busca una palabra para saber relevancia
                                                               Embedded.EmbeddedStrings.ReadString(100),
                                              Application.StartupPath)

        ' CStr turns the embedded integer into a string before it is passed, together with an
        ' embedded string, to the permissions constructor.
        _employeePermissions = New PermisosEmpleado.PermisosEmpleado(CStr(Embedded.EmbeddedData.ReadInt32(22204)), Embedded.EmbeddedStrings.ReadString(7302))

        ' Llamada necesaria para el diseñador.
        ResizeAndColorize()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

#End Region

End Class
