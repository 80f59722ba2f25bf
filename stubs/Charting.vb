' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting), whose Mono build
' throws on first use and which no package serves for net48. It keeps chart areas, legends, series,
' points and titles, binds DataSource rows to points through XValueMember and YValueMembers, and
' draws plain bars, or lines where a series' ChartType asks, with the titles, legend and value labels.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting
    ''' <summary>
    ''' Chart refills the points of each series that has YValueMembers from a DataTable DataSource,
    ''' both on DataBind and on every paint, then draws only from those points.
    ''' </summary>
    Public Enum ChartColorPalette
        None
        SeaGreen
    End Enum

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum SeriesChartType
        Column
        Line
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
        Friend Grafica As Chart
    End Class

    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)
        Private ReadOnly grafica As Chart

        Friend Sub New(grafica As Chart)
            Me.grafica = grafica
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Grafica = grafica
            MyBase.InsertItem(index, item)
        End Sub

        Public Overloads Function Add(name As String) As T
            Dim elemento As New T With {.Name = name}
            Add(elemento)
            Return elemento
        End Function
    End Class

    ''' <summary>An element that is shown or not, with its line colour (grids, tick marks, labels).</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color
    End Class

    ''' <summary>
    ''' The real chart draws axes, grids and tick marks from these settings, but this stub only
    ''' stores them and reads just AxisX.LabelStyle.Enabled of the first chart area.
    ''' </summary>
    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LineColor As Color
        Public Property TitleForeColor As Color
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New Grid
        Public ReadOnly Property LabelStyle As New Grid
        Public ReadOnly Property ScaleBreakStyle As New Grid
    End Class

    ''' <summary>
    ''' Unlike the real chart area, this stub stores these back and border colours without painting
    ''' them, and the whole control is cleared with its own BackColor.
    ''' </summary>
    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public Property BackColor As Color
        Public Property BackSecondaryColor As Color
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    ''' <summary>
    ''' This stub ignores Position and always stacks titles centred from the top, whereas the real
    ''' chart places a title by its Position when Auto is off.
    ''' </summary>
    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property BorderColor As Color
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Text values are read as numbers of the current culture, as Convert does.</summary>
        Public Sub AddXY(xValue As Object, yValue As Object)
            Add(New DataPoint With {.AxisLabel = Convert.ToString(xValue),
                                    .YValues = {If(IsDBNull(yValue), 0, Convert.ToDouble(yValue))}})
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Private _chartType As SeriesChartType
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property LabelForeColor As Color = Color.Black
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public ReadOnly Property Points As New DataPointCollection

        ''' <summary>The chart is drawn again with the new type.</summary>
        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                Grafica?.Invalidate()
            End Set
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Series take these four colours in turn and Palette is never read here, unlike the real
        ''' chart, where Palette sets the series colours.
        ''' </summary>
        Private Shared ReadOnly colores As Color() = {Color.SeaGreen, Color.SteelBlue, Color.DarkOrange, Color.MediumPurple}
        Private _dataSource As Object

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)(Me)
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)(Me)
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)(Me)
        Public ReadOnly Property Titles As New ChartNamedElementCollection(Of Title)(Me)
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property Palette As ChartColorPalette

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Invalidate()
            End Set
        End Property

        Public Sub DataBind()
            EnlazarPuntos()
            Invalidate()
        End Sub

        Private Sub EnlazarPuntos()
            Dim tabla As DataTable = TryCast(_dataSource, DataTable)
            If tabla Is Nothing Then Return
            For Each serie As Series In Series
                If serie.YValueMembers = "" Then Continue For
                serie.Points.Clear()
                For Each fila As DataRow In tabla.Rows
                    serie.Points.AddXY(If(serie.XValueMember = "", "", fila(serie.XValueMember)), fila(serie.YValueMembers))
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            EnlazarPuntos()
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim arriba As Single = 4
            For Each titulo As Title In Titles
                Dim fuente As Font = If(titulo.Font, Font)
                g.DrawString(titulo.Text, fuente, Brushes.Black, New RectangleF(0, arriba, Width, fuente.Height * 2), New StringFormat With {.Alignment = StringAlignment.Center})
                arriba += g.MeasureString(titulo.Text, fuente, Width).Height + 2
            Next
            Dim series As List(Of Series) = Me.Series.Where(Function(s) s.Points.Count > 0).ToList()
            Dim enLeyenda As Single = arriba
            For i As Integer = 0 To series.Count - 1
                If Not series(i).IsVisibleInLegend Then Continue For
                g.FillRectangle(New SolidBrush(colores(i Mod colores.Length)), Width - 120, enLeyenda + 3, 10, 10)
                g.DrawString(series(i).Name, Font, Brushes.Black, Width - 106, enLeyenda)
                enLeyenda += Font.Height + 2
            Next
            If series.Count = 0 Then Return
            Dim valores = series.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0))
            Dim minimo As Double = Math.Min(0, valores.Min()), maximo As Double = Math.Max(0, valores.Max())
            Dim rango As Double = If(maximo > minimo, maximo - minimo, 1)
            Dim zona As New RectangleF(10, arriba + Font.Height + 4, Width - 140, Height - arriba - 3 * Font.Height - 8)
            Dim base As Single = zona.Bottom - CSng(-minimo / rango * zona.Height)
            Dim huecos As Integer = series.Max(Function(s) s.Points.Count)
            Dim hueco As Single = zona.Width / huecos
            Dim barras As List(Of Series) = series.Where(Function(s) s.ChartType <> SeriesChartType.Line).ToList()
            For i As Integer = 0 To series.Count - 1
                Dim serie As Series = series(i)
                Dim pincel As New SolidBrush(colores(i Mod colores.Length))
                Dim puntos As New List(Of PointF)
                For p As Integer = 0 To serie.Points.Count - 1
                    Dim valor As Double = serie.Points(p).YValues(0)
                    Dim y As Single = base - CSng(valor / rango * zona.Height)
                    Dim x As Single = zona.X + p * hueco + hueco / 2
                    If serie.ChartType = SeriesChartType.Line Then
                        puntos.Add(New PointF(x, y))
                    Else
                        Dim ancho As Single = hueco * 0.8F / barras.Count
                        x = zona.X + p * hueco + hueco * 0.1F + barras.IndexOf(serie) * ancho
                        g.FillRectangle(pincel, x, Math.Min(y, base), ancho, Math.Abs(base - y))
                        x += ancho / 2
                    End If
                    If serie.IsValueShownAsLabel Then
                        Dim texto As String = CStr(valor)
                        g.DrawString(texto, Font, New SolidBrush(serie.LabelForeColor), x - g.MeasureString(texto, Font).Width / 2, Math.Min(y, base) - Font.Height)
                    End If
                Next
                If puntos.Count > 1 Then g.DrawLines(New Pen(pincel, 2), puntos.ToArray())
            Next
            If ChartAreas.Count > 0 AndAlso ChartAreas(0).AxisX.LabelStyle.Enabled Then
                For p As Integer = 0 To series(0).Points.Count - 1
                    g.DrawString(series(0).Points(p).AxisLabel, Font, Brushes.Black, New RectangleF(zona.X + p * hueco, base + 2, hueco, Font.Height * 2), New StringFormat With {.Alignment = StringAlignment.Center})
                Next
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
