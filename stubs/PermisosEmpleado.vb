' Stand-in for the maker's sign-in and permissions library (PermisosEmpleado): the program only
' builds it and hands it on, so it holds nothing and grants nothing.
Namespace PermisosEmpleado
    Public Class PermisosEmpleado
        Public Sub New(usuario As String, permisos As String)
        End Sub
    End Class
End Namespace
