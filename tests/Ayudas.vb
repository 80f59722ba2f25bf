Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes every window a test left open.
''' </summary>
Public MustInherit Class Pruebas
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ventana.Close()
        Next
        ' A window whose Load failed is not among the open ones, but stays its form's instance.
        For Each instancia In {(GetType(Estadisticas.frmPrincipal), "_activeInstance"), (GetType(Estadisticas.frmVentasDia), "_instance"),
                               (GetType(Estadisticas.fmVentasAnuales), "_defaultInstance"), (GetType(Estadisticas.frmEstadXProducto), "_frmInstance")}
            instancia.Item1.GetField(instancia.Item2, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
    End Sub
End Class

''' <summary>
''' What the tests share: the database named in their settings, the program's private members and
''' the windows a step opens modally.
''' </summary>
Module Ayudas
    Private _bd As ConexionBD.ConexionBD
    Private Const Todos As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    Function Bd() As ConexionBD.ConexionBD
        If _bd Is Nothing Then _bd = ConexionBD.ConexionBD.AbrirConexion()
        Return _bd
    End Function

    ''' <summary>Empties the tables, then runs the inserts.</summary>
    Sub Datos(tablas As String, ParamArray inserciones() As String)
        Bd().GrabacionBD("TRUNCATE " & tablas)
        For Each sql As String In inserciones
            Bd().GrabacionBD(sql)
        Next
    End Sub

    Function Llamar(objeto As Object, metodo As String, ParamArray argumentos() As Object) As Object
        Try
            Return objeto.GetType().GetMethod(metodo, Todos).Invoke(objeto, argumentos)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Function Campo(objeto As Object, nombre As String) As Object
        Return objeto.GetType().GetField(nombre, Todos).GetValue(objeto)
    End Function

    ''' <summary>
    ''' Runs paso. Each window that it opens modally goes to respuesta, which closes it; each message
    ''' box is closed, and their texts are returned.
    ''' </summary>
    Function Responder(paso As Action, Optional respuesta As Action(Of Form) = Nothing) As List(Of String)
        Dim avisos As New List(Of String)
        Dim vistas As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If vistas.Contains(ventana) OrElse Not ventana.Modal Then Continue For
                                       vistas.Add(ventana)
                                       If ventana.GetType().Name = "MessageBoxForm" Then
                                           avisos.Add(ventana.GetType().GetField("msgbox_text", Todos).GetValue(ventana))
                                           ventana.Close()
                                       Else
                                           respuesta(ventana)
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            paso()
        Finally
            reloj.Dispose()
        End Try
        Return avisos
    End Function

    ''' <summary>
    ''' Runs paso and returns the errors that reach the window's message loop, which Mono would
    ''' otherwise print before it ends the program.
    ''' </summary>
    Function Errores(paso As Action) As List(Of Exception)
        Dim lista As New List(Of Exception)
        Dim manejador As Threading.ThreadExceptionEventHandler = Sub(s, e) lista.Add(e.Exception)
        AddHandler Application.ThreadException, manejador
        Try
            paso()
        Finally
            RemoveHandler Application.ThreadException, manejador
        End Try
        Return lista
    End Function
End Module
