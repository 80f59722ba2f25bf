' Stand-in for the program's hidden strings and values. The data they are read from is not in this
' build, and nothing here decodes it: every read returns the type's empty value (0, 0.0,
' String.Empty), and the holders hold Nothing.
Namespace Global.Embedded
    Public NotInheritable Class EmbeddedData
        Public Shared Function ReadInt32(offset As Integer) As Integer
            Return 0
        End Function

        Public Shared Function ReadDouble(offset As Integer) As Double
            Return 0.0
        End Function
    End Class

    Public NotInheritable Class EmbeddedStrings
        Public Shared Function ReadString(offset As Integer) As String
            Return String.Empty
        End Function
    End Class

    Public NotInheritable Class PrincipalFormHolder
        Public Shared Value As Estadisticas.frmPrincipal
    End Class

    Public NotInheritable Class ObjectHolder
        Public Shared Value As Object
    End Class

    Public NotInheritable Class EventArgsHolder
        Public Shared Value As EventArgs
    End Class
End Namespace
