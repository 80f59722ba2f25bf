Imports System.ComponentModel
Imports ConexionBD
Imports System.Drawing.Drawing2D
Imports Redimensionar
Imports Utilidades
Imports PermisosEmpleado
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim _dbConnection As ConexionBD.ConexionBD
    Dim _invoicesTop As Single
    Dim _expensesTop As Single
    Dim _comparativaTop As Single
    Dim _expanding As Boolean
    Dim _panelHeight As Single
    Dim _comparativaHeight As Single
    Dim _filtersLoaded As Boolean
    Public codigo As Long
    Dim _decimals As Integer
    Dim _allowExport As Boolean
    Dim _allowPrint As Boolean
    Dim _captionText As String
    Dim _disco As String
    Dim _proc As String
    Dim _empresa As String

    Private Shared _activeInstance As frmPrincipal

    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The program's configuration values, the same hidden data that Embedded reads.
    ''' </summary>
    Public Shared ReadOnly Property arrayConfiguracion(indice As Integer) As String
        Get
            Return Embedded.EmbeddedStrings.ReadString(indice)
        End Get
    End Property

    ''' <summary>
    ''' Takes the database connection plus the disco and proc values. Every field is filled before
    ''' LoadForm runs, so anything LoadForm reads already holds these values.
    ''' </summary>
    Public Sub New(_bd As ConexionBD.ConexionBD, disco As String, proc As String)
        ' Each flag is true for any nonzero Int32 at its offset, not only for 1.
        _expanding = Embedded.EmbeddedData.ReadInt32(&H3E90) <> 0
        _filtersLoaded = Embedded.EmbeddedData.ReadInt32(&H3E94) <> 0
        ' codigo is Public, so callers reading it after construction get this value. It is read as
        ' an Int32 and widened to Long, so it always stays within the Int32 range.
        codigo = Embedded.EmbeddedData.ReadInt32(&H3E98)
        _decimals = Embedded.EmbeddedData.ReadInt32(&H3E9C)
        _allowExport = Embedded.EmbeddedData.ReadInt32(&H3EA0) <> 0
        _allowPrint = Embedded.EmbeddedData.ReadInt32(&H3EA4) <> 0
        _captionText = Embedded.EmbeddedStrings.ReadString(&H5E7B)
        _empresa = Embedded.EmbeddedStrings.ReadString(&H1C58)

        ' _disco takes the disco argument and _proc takes the proc argument exactly as
        ' passed. Neither is checked for Nothing or empty here.
        _disco = disco
        _proc = proc
        ' The connection is stored without any check for Nothing, so a Nothing argument only shows
        ' up when the connection is first used.
        _dbConnection = _bd

        ' Esta llamada al diseñador es exigida por el diseñador.
        LoadForm()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

End Class
