' Declares the state of a Windows Forms form class: its designer-created grids, columns, labels
' and buttons, the database connection, the utility and employee-permission objects, the selected
' month and document type, and three fixed document-type codes. No logic runs here. Because the
' class is Partial, any other declaration of fmVentasAnuales compiles into the same type and can
' use these fields.
Imports ConexionBD
Imports Redimensionar
Imports System.ComponentModel
Imports Ventas
Imports PermisosEmpleado
Imports Utilidades

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmVentasAnuales
    Inherits System.Windows.Forms.Form

#Region "Atributos"

    ''' <summary>
    ''' Holds the chosen document type as plain text, so it can be compared directly with the string
    ''' codes declared further down.
    ''' </summary>
    Private _selectedDocumentType As String

    ''' <summary>
    ''' Colorear instance held for the form's lifetime; it is Nothing until something assigns it.
    ''' </summary>
    Private _colorizer As Colorear

    ''' <summary>
    ''' Shared, so one reference exists for the whole class rather than one per form object, and
    ''' every caller sees the same value.
    ''' </summary>
    Private Shared _defaultInstance As fmVentasAnuales

#End Region

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods on this class attach to these controls through Handles
    ''' clauses, and Friend makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    ''' <summary>
    ''' Declared WithEvents like the columns, so replacing the reference at run time moves any
    ''' Handles bindings to the new grid.
    ''' </summary>
    Friend WithEvents gridPresupuestosMes As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn38 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents gridAlbaranesMes As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Label and buttons are also WithEvents fields, so click handlers can bind to them with
    ''' Handles.
    ''' </summary>
    Friend WithEvents lblInfoActualizar As Label
    Friend WithEvents cmdImprimir As Button
    Friend WithEvents cmdYoutube As Button

#Region "Atributos de datos"

    ''' <summary>
    ''' Fully qualified because the imported ConexionBD namespace also contains a class named
    ''' ConexionBD.
    ''' </summary>
    Private _conexion As ConexionBD.ConexionBD
    Private _utilidades As Utilidades1
    Private _permisosEmpleado As PermisosEmpleado.PermisosEmpleado
    ''' <summary>
    ''' The month is kept as a String, so any date arithmetic or numeric comparison must convert it
    ''' first.
    ''' </summary>
    Private _selectedMonth As String

    ''' <summary>
    ''' These Const codes are fixed at compile time and inlined wherever they are used, so changing
    ''' one requires a rebuild. All three differ, so a match against one identifies a single
    ''' document kind.
    ''' </summary>
    Private Const DocAlbaranCode As String = "ALBARAN"
    Private Const DocFacturaCode As String = "FACTURA"
    Private Const DocPresupuestoCode As String = "PRESUPUESTO"

#End Region

End Class
