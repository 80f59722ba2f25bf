' The form is kept as a single shared instance: Instance builds it once from the connection,
' utilities and permission objects, and later calls only bring the existing window forward.
' ResizeAndColorize builds the controls, scales them from their design size to the primary
' screen's working area and applies colours. It then sets company-specific fields by testing the
' connection string against embedded strings.
Partial Public Class frmVentasDia
    Inherits System.Windows.Forms.Form

    Public Shared ReadOnly Property Instance(ByVal _bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional ByVal _VieneDeClientes As Boolean = False) As frmVentasDia
        Get
            ' Only the first call creates the form, so arguments passed on later calls are ignored
            ' and the existing instance is returned unchanged.
            If _instance Is Nothing Then
                _instance = New frmVentasDia(_bd, _ut, _empAcceso, _VieneDeClientes)
            Else
                _instance.Activate()
            End If

            Return _instance
        End Get
    End Property


    ''' <summary>
    ''' Redimensiona el formulario
    ''' </summary>
    Private Sub ResizeAndColorize()

        InitializeComponent()


        ''Redimensionamos el formulario
        Dim _Redimensionar As New Redimensionar.Redimensionar
        ' This runs after InitializeComponent, so the controls already exist when they are scaled.
        _Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)

        ''Cambiamos los colores del formulario
        _colorizer = New Redimensionar.Colorear(_connection.conexion, _utilities.disco_num, _utilities.proc)
        _colorizer.ColorearFormulario(Me)


        'Recuperamos la cadena de conexion para saber en que empresa estamos
        If UCase(_connection.conexion.ConnectionString).Contains(Embedded.EmbeddedStrings.ReadString(59)) Then
            ' The branches are tested in order and the first match wins; if none matches, _empresa
            ' keeps its earlier value.
            _empresa = Embedded.EmbeddedStrings.ReadString(100)
        ElseIf UCase(_connection.conexion.ConnectionString).Contains(Embedded.EmbeddedStrings.ReadString(129)) Then
            _empresa = Embedded.EmbeddedStrings.ReadString(176)
        ElseIf LCase(_connection.conexion.ConnectionString).Contains(Embedded.EmbeddedStrings.ReadString(187)) Or LCase(_connection.conexion.ConnectionString).Contains(Embedded.EmbeddedStrings.ReadString(196)) Then
            ' Only this branch sets _allowVipSelection and _dateFormat.
            _allowVipSelection = Embedded.EmbeddedData.ReadInt32(17452) <> 0
            _dateFormat = Embedded.EmbeddedStrings.ReadString(251)
            _empresa = Embedded.EmbeddedStrings.ReadString(100)
        ElseIf UCase(_connection.conexion.ConnectionString).Contains(Embedded.EmbeddedStrings.ReadString(268)) Then
            _empresa = Embedded.EmbeddedStrings.ReadString(268)
        End If

    End Sub

End Class
