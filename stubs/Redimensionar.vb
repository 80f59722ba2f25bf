' Stand-in for the maker's Redimensionar library: scales a form to the screen and paints it with
' one plain palette (the maker's colour schemes are not in this build).
Imports System.Data.Common

Namespace Redimensionar
    Public Class Redimensionar
        ''' <summary>Scales the form and its controls from the designed size to the given area.</summary>
        Public Sub CambiarTamaño(formulario As Form, ancho As Integer, alto As Integer, anchoPantalla As Integer, altoPantalla As Integer)
            formulario.Scale(New SizeF(CSng(anchoPantalla / ancho), CSng(altoPantalla / alto)))
        End Sub
    End Class

    Public Class Colorear
        Private Shared ReadOnly colorBarras As Color = Color.FromArgb(198, 210, 218)

        Public Sub New(conexion As DbConnection, disco As String, proc As String)
        End Sub

        ''' <summary>Paints the panels laid directly on the form with the bar colour.</summary>
        Public Sub ColorearFormulario(formulario As Form)
            For Each control As Control In formulario.Controls
                If TypeOf control Is Panel Then control.BackColor = colorBarras
            Next
        End Sub

        Public Function ObtenerColor_Barras() As Color
            Return colorBarras
        End Function
    End Class
End Namespace
