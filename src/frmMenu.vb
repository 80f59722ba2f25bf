''' <summary>
''' Main menu form that opens the sales and statistics windows and exists as one shared instance at
''' a time. Both constructors set the connection, utilities and permissions before calling
''' CambiarTamanio, which builds the controls, scales them to the screen, colours them and picks the
''' technology type from the connection string. Each button gets the target form through its
''' Instance property, so later clicks reuse an open window. Closing this form clears the shared
''' reference, so the next Instance call builds a new one.
''' </summary>
Public Class frmMenu
    Dim valorOperacion As String = "Ventas Anuales de Laser"
    Dim VieneDeClientes As Boolean = False
    Dim esDALRIRENElectronica As Boolean = False
    Dim tipoTecnologia As String = tipoTecnologiaLaser
    Dim colorear As Redimensionar.Colorear
    Private Shared _Instance As frmMenu
    Dim bd As ConexionBD.ConexionBD
    Dim empAcceso As PermisosEmpleado.PermisosEmpleado
    Dim ut As Utilidades.Utilidades1

    Public Shared ReadOnly Property Instance(ByVal _bd As ConexionBD.ConexionBD, ByVal _ut As Utilidades.Utilidades1, ByVal _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional ByVal _VieneDeClientes As Boolean = False) As frmMenu
        Get
            ' When a menu already exists, the arguments passed here are ignored and the existing
            ' window is just brought to the front.
            If _Instance Is Nothing Then
                _Instance = New frmMenu(_bd, _ut, _empAcceso, _VieneDeClientes)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property

    Sub New(ByVal _bd As ConexionBD.ConexionBD, ByVal _ut As Utilidades.Utilidades1, ByVal _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional ByVal _VieneDeClientes As Boolean = False)
        bd = _bd
        ut = _ut
        VieneDeClientes = _VieneDeClientes
        empAcceso = _empAcceso
        CambiarTamanio()
    End Sub


    Public Sub New()
        ' Without arguments the form opens its own connection, then builds the utilities from it
        ' and the permissions from the utilities' current user, an order forced by each step
        ' needing the previous one.
        bd = ConexionBD.ConexionBD.AbrirConexion
        VieneDeClientes = False
        ut = New Utilidades.Utilidades1(bd.conexion, conexionGestion.disco_num, conexionGestion.proc, tipoTecnologiaLaser, Application.StartupPath)
        empAcceso = New PermisosEmpleado.PermisosEmpleado(ut.usuActual, PermisosAplicacion)
        CambiarTamanio()
    End Sub

    Private Sub CambiarTamanio()
        'hay que modificar los tamaños y la posición de los controles de acuerdo con los resultados
        'de la pantalla del cliente

        InitializeComponent()

        ' InitializeComponent must run first so the controls exist; they are then scaled from the
        ' designer size to the primary screen's working area.
        Dim red As New Redimensionar.Redimensionar
        red.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
        ' Uses bd and ut, which is why both constructors assign them before calling this method.
        colorear = New Redimensionar.Colorear(bd.conexion, ut.disco_num, ut.proc)
        colorear.ColorearFormulario(Me)

        ' Matching ignores case and the first match wins; if nothing matches, tipoTecnologia and
        ' valorOperacion keep their field initial values.
        If UCase(bd.conexion.ConnectionString).Contains("L0JA") Then
            tipoTecnologia = tipoTecnologiaLaser
        ElseIf UCase(bd.conexion.ConnectionString).Contains("L0SMA") Then
            tipoTecnologia = tipoTecnologiaIJ
        ElseIf LCase(bd.conexion.ConnectionString).Contains("seltano") Or LCase(bd.conexion.ConnectionString).Contains("probandoest") Then
            esDALRIRENElectronica = True
            valorOperacion = "Estadísticas por producto"
            tipoTecnologia = tipoTecnologiaLaser
        End If

    End Sub

    Private Sub frmMenu_Load(sender As System.Object, e As System.EventArgs) _
        Handles MyBase.Load
        'Esto lo he metido antes de que se carge el formulario para dar valores a CambiarTamanio

    End Sub

    Private Sub cmdSalir_Click(sender As System.Object, e As System.EventArgs) _
        Handles cmdSalir.Click
        Me.Close()

    End Sub

    Private Sub cmdVentasDia_Click(sender As System.Object, e As System.EventArgs) Handles cmdVentasDia.Click
        Dim f As frmVentasDia = frmVentasDia.Instance(bd, ut, empAcceso, False)
        f.Show()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Unlike the other windows, this one receives the disk number and process taken from ut
        ' rather than ut itself.
        Dim f As frmPrincipal = frmPrincipal.Instance(bd, ut.disco_num, ut.proc)
        f.Show()
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        'Llamamos a la ventana de consulta de ventas Anuales
        'Desde aquí se puede consultar las ventas de anuales de Laser y/o Ink
        Dim f As fmVentasAnuales = fmVentasAnuales.Instance(bd, ut, empAcceso)
        f.Show()
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        'Llamamos a la ventana que nos mostrará las estadísticas de 
        'ventas por productos.
        Dim f As frmEstadXProducto = frmEstadXProducto.Instance(bd, ut, empAcceso)
        f.Show()
    End Sub

    Private Sub frmMenu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clearing the reference makes Instance create a new menu next time instead of activating
        ' a closed form.
        _Instance = Nothing
    End Sub
End Class
