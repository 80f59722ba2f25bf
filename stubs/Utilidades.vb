' Stand-in for the maker's Utilidades library: keeps the values its callers read back.
Imports System.Data.Common

Namespace Utilidades
    Public Class Utilidades1
        Public disco_num As String
        Public proc As String
        Public usuActual As String = Environment.UserName

        Public Sub New(conexion As DbConnection, disco_num As String, proc As String, tipoTecnologia As String, rutaInicio As String)
            Me.disco_num = disco_num
            Me.proc = proc
        End Sub
    End Class
End Namespace
