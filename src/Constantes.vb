''' <summary>
''' Constants the forms name without defining them, with the values their comments and uses give.
''' </summary>
Module Constantes
    ' frmMenu
    Public Const tipoTecnologiaLaser As String = "LASER"
    Public Const tipoTecnologiaIJ As String = "IJ"
    Public Const PermisosAplicacion As String = "ESTADISTICAS"

    ' frmPrincipal: gastos (months run 1 to 12, filters apply above 0, 0 is off and none)
    Public Const TIENDA As Integer = 0
    Public Const EMP_ZENRIBEX As Integer = 1
    Public Const PRIMER_MES As Integer = 1
    Public Const ULTIMO_MES_DEL_ANIO As Integer = 12
    Public Const ID_CASA_MATRIZ As Integer = 0
    Public Const CENTRO_DE_COSTOS_DEFAULT As Integer = 0
    Public Const ESTADO_INACTIVO As Integer = 0
    Public Const ESTADO_ACTIVO As Integer = 1
    Public Const MAXIMO_NUMERO_DECIMALES_VALIDOS As Integer = 2
    Public Const ACTIVO As Boolean = True
    Public Const TITULOS As String = "Titulos"
    Public Const MENSAJEGASTOSV1 As String = "No hay gastos registrados para mostrar estadísticas."

    ' frmPrincipal.LoadForm: servers of the connection string and the disk each one works on
    Public Const THE_SERVER As String = "SRVGESTION"
    Public Const THE_DISCO As String = "C:"
    Public Const THE_SERVERPRUEBAS As String = "SRVPRUEBAS"
    Public Const THE_DISCOPRUEBAS As String = "D:"
    Public Const PREDETERMINADO As String = "Predeterminado"
End Module

''' <summary>The disk and process values that frmMenu hands to the utilities.</summary>
Module conexionGestion
    Public Const disco_num As String = "1"
    Public Const proc As String = "ESTADISTICAS"
End Module
