''' <summary>
''' A row of the product reports (rptPRODUCTOMES, rptPRODUCTOAÑO).
''' </summary>
Public Class DatosListados
    Public Property Texto1 As String
    Public Property Texto2 As String
    Public Property Texto29 As String
    Public Property Texto30 As String
    Public Property Texto31 As String
    Public Property Numerico1 As Double
    Public Property Numerico3 As Double
    Public Property Numerico10 As Double
    Public Property Numerico20 As Double
    Public Property Fecha1 As Date
End Class
