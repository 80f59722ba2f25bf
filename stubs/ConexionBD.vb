' Stand-in for the maker's ConexionBD library: opens the program's PostgreSQL database, named in the
' program's settings file, and runs its SQL through Npgsql. Only what PostgreSQL cannot parse of the
' SQL Server dialect is rewritten: CONVERT(type, x) and SELECT alias = expr.
Imports System.Configuration
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace ConexionBD
    Public Class ConexionBD
        Public conexion As DbConnection
        ''' <summary>Client and shop filters of the connection; 0 is none.</summary>
        Public idCliente As Integer
        Public tienda As Integer

        Public Shared Function AbrirConexion() As ConexionBD
            Dim bd As New ConexionBD
            bd.conexion = New NpgsqlConnection(ConfigurationManager.AppSettings("conexion"))
            bd.conexion.Open()
            bd.idCliente = Val(ConfigurationManager.AppSettings("idCliente"))
            bd.tienda = Val(ConfigurationManager.AppSettings("tienda"))
            Return bd
        End Function

        ''' <summary>Values in the SQL are written @p0, @p1... in the order they are passed.</summary>
        Public Function ConsultaBD_DataTable(sql As String, ParamArray valores() As Object) As DataTable
            Dim tabla As New DataTable
            Using adaptador As New NpgsqlDataAdapter(Comando(sql, valores))
                adaptador.Fill(tabla)
            End Using
            Return tabla
        End Function

        Public Function ConsultaBD_DataTableReader(sql As String, ParamArray valores() As Object) As DataTableReader
            Return ConsultaBD_DataTable(sql, valores).CreateDataReader()
        End Function

        Public Function GrabacionBD(sql As String, ParamArray valores() As Object) As Integer
            Using cmd = Comando(sql, valores)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Private Function Comando(sql As String, valores() As Object) As NpgsqlCommand
            sql = Regex.Replace(sql, "CONVERT\s*\(\s*(\w+)\s*,\s*([\w.]+)\s*\)", "CAST($2 AS $1)", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "^(\s*SELECT\s+)(\w+)\s*=\s*(.+?)(\s+from\s)", "$1$3 AS $2$4", RegexOptions.IgnoreCase)
            Dim cmd As New NpgsqlCommand(sql, CType(conexion, NpgsqlConnection))
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(valores(i), DBNull.Value))
            Next
            Return cmd
        End Function
    End Class
End Namespace
