' Runs the dashboard panels of the main form. It redraws the expense chart when its year or month
' filter changes, and it switches chart series between line and column. It also animates one panel
' growing to fill the dashboard while the other panels are hidden. Each enlarge button hides the
' sibling panels and enables a timer, and that timer's Tick handler moves and resizes the panel in
' 5-pixel steps until it reaches a bound, then stops itself. Every animation shares the one
' _expanding flag: the click handler sets it to choose growing or shrinking, and the Tick handler
' flips it when done.
Imports ConexionBD.ConexionBD
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization
Imports Estadisticas.Utilidades


Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub RefreshExpenseChart(sender As Object, e As EventArgs) Handles cbAnyoGasto.SelectedIndexChanged, cbMesGastos.SelectedIndexChanged
        ' The filters only redraw once _filtersLoaded is True, so selection changes made while it
        ' is False are ignored.
        If _filtersLoaded = True Then
            ' An empty year text means no year is chosen, so the user gets a message instead of a
            ' redraw. SelectedIndex is zero-based, so adding 1 gives a month number; the third
            ' entry (index 2) becomes 3.
            If cbAnyoGasto.Text.Length > 0 Then
                PopulateExpenseChart(cbAnyoGasto.Text, cbMesGastos.SelectedIndex + 1, Chartgastos, False)
            Else
                MsgBox(MENSAJEGASTOSV1, MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each of these chart buttons passes its own chart to cambiarTipoGrafica, so one click toggles
    ''' every series of that chart only.
    ''' </summary>
    Private Sub BudgetChartClick(sender As Object, e As EventArgs) Handles cmdCambiaPresupuestos.Click
        cambiarTipoGrafica(chartPresupuestos)

    End Sub

    Private Sub DeliveryNoteChartClick(sender As Object, e As EventArgs) Handles cmdCambiaAlbaranes.Click
        cambiarTipoGrafica(chartAlbaranes)
    End Sub

    Private Sub InvoiceChartClick(sender As Object, e As EventArgs) Handles cmdCambiaFacturas.Click
        cambiarTipoGrafica(chartFacturas)
    End Sub

    Private Sub ComparisonChartClick(sender As Object, e As EventArgs) Handles cmdCambiaComparativa.Click
        cambiarTipoGrafica(chartComparativa)
    End Sub

    ''' <summary>
    ''' Whether frFacturas is visible decides the direction. If it is visible, the panels are in
    ''' their normal layout, so the siblings are hidden and the timer grows the panel. If not, they
    ''' are shown again and the timer shrinks it.
    ''' </summary>
    Private Sub ToggleBudgetsPanel(sender As Object, e As EventArgs) Handles cmdAmpliarPresupuestos.Click
        If frFacturas.Visible Then
            _expanding = True
            frFacturas.Visible = False
            frGastos.Visible = False
            frAlbaranes.Visible = False
        Else
            _expanding = False
            frFacturas.Visible = True
            frGastos.Visible = True
            frAlbaranes.Visible = True
        End If
        timerPresupuestos.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the invoice and expense panels are hidden here, so frPresupuestos stays in place while
    ''' the delivery-note panel grows.
    ''' </summary>
    Private Sub ToggleDeliveryNotesPanel(sender As Object, e As EventArgs) Handles cmdAmpliarAlbaranes.Click
        If frFacturas.Visible Then
            _expanding = True
            frFacturas.Visible = False
            frGastos.Visible = False
        Else
            _expanding = False
            frFacturas.Visible = True
            frGastos.Visible = True
        End If
        timerAlbaranes.Enabled = True
    End Sub

    Private Sub ResizeBudgetsPanel(sender As Object, e As EventArgs) Handles timerPresupuestos.Tick
        If _expanding = True Then
            ' The check runs after a step, so the last step may overshoot and the height is then
            ' clipped to the exact gap. With Top 10 and frComparativa.Top 400, a height of 395
            ' (bottom 405) is set to 390.
            If frPresupuestos.Height + frPresupuestos.Top > frComparativa.Top Then
                frPresupuestos.Height = frComparativa.Top - frPresupuestos.Top
                timerPresupuestos.Enabled = False 'detenemos el timer
                _expanding = False
            Else
                frPresupuestos.Height = frPresupuestos.Height + 5
                chartPresupuestos.Height = chartPresupuestos.Height + 5
            End If
        Else
            ' Shrinking continues until the height drops below _panelHeight, then snaps back to
            ' exactly _panelHeight, so the 5-pixel steps need not divide the size evenly.
            If frPresupuestos.Height < _panelHeight Then
                frPresupuestos.Height = _panelHeight
                timerPresupuestos.Enabled = False 'detenemos el timer
                _expanding = True ' volvemos al estado inicial 
            Else
                frPresupuestos.Height = frPresupuestos.Height - 5
                chartPresupuestos.Height = chartPresupuestos.Height - 5
            End If
        End If
    End Sub


    ''' <summary>
    ''' This panel checks frPresupuestos rather than frFacturas, because frFacturas is the panel
    ''' being enlarged and stays visible.
    ''' </summary>
    Private Sub ToggleInvoicesPanel(sender As Object, e As EventArgs) Handles cmdAmpliarFacturas.Click
        If frPresupuestos.Visible Then
            _expanding = True
            frPresupuestos.Visible = False
            frGastos.Visible = False
            frAlbaranes.Visible = False
        Else
            _expanding = False
            frPresupuestos.Visible = True
            frGastos.Visible = True
            frAlbaranes.Visible = True
        End If
        timerFacturas.Enabled = True

    End Sub


    Private Sub ResizeInvoicesPanel(sender As Object, e As EventArgs) Handles timerFacturas.Tick

        If _expanding = True Then
            ' The invoice panel grows upward. Each tick raises Top by 5 and adds 5 to Height, so
            ' its bottom edge stays put until Top passes the budget panel's top.
            If frFacturas.Top < frPresupuestos.Top Then
                frFacturas.Top = frPresupuestos.Top
                frFacturas.Height = frComparativa.Top - frPresupuestos.Top
                ' The chart is sized to leave 40 pixels of the panel free.
                chartFacturas.Height = frFacturas.Height - 40
                timerFacturas.Enabled = False
                _expanding = False
            Else
                frFacturas.Top = frFacturas.Top - 5
                frFacturas.Height = frFacturas.Height + 5
                chartFacturas.Height = chartFacturas.Height + 5
            End If
        Else

            If frFacturas.Height < _panelHeight Then
                frFacturas.Top = _invoicesTop
                frFacturas.Height = _panelHeight
                ' The chart height is set so that its bottom lines up with the bottom of the
                ' enlarge button. With the button at Top 200 and Height 30 and the chart at Top
                ' 20, the chart height becomes 210.
                chartFacturas.Height = cmdAmpliarFacturas.Top + cmdAmpliarFacturas.Height - chartFacturas.Top
                timerFacturas.Enabled = False 'detenemos el timer

                _expanding = True
            Else
                frFacturas.Top = frFacturas.Top + 5
                frFacturas.Height = frFacturas.Height - 5
                chartFacturas.Height = chartFacturas.Height - 5
            End If
        End If
    End Sub

    Private Sub ToggleExpensesPanel(sender As Object, e As EventArgs) Handles cmdAmpliarGastos.Click
        If frPresupuestos.Visible Then
            _expanding = True
            frPresupuestos.Visible = False
            frFacturas.Visible = False
            frAlbaranes.Visible = False
        Else
            _expanding = False
            frPresupuestos.Visible = True
            frFacturas.Visible = True
            frAlbaranes.Visible = True
        End If
        timerGastos.Enabled = True

    End Sub

    ''' <summary>
    ''' Works like the invoice animation, moving Top up while Height grows, but the chart is not
    ''' resized in the final snap step.
    ''' </summary>
    Private Sub ResizeExpensesPanel(sender As Object, e As EventArgs) Handles timerGastos.Tick
        If _expanding = True Then
            If frGastos.Top < frPresupuestos.Top Then
                frGastos.Top = frPresupuestos.Top
                frGastos.Height = frComparativa.Top - frPresupuestos.Top
                timerGastos.Enabled = False 'detenemos el timer
                _expanding = False
            Else
                frGastos.Top = frGastos.Top - 5
                frGastos.Height = frGastos.Height + 5
                Chartgastos.Height = Chartgastos.Height + 5
            End If
        Else
            ' The restore condition tests the stored top, not the height. Once Top moves past
            ' _expensesTop, both Top and Height snap back to their stored values.
            If frGastos.Top > _expensesTop Then
                frGastos.Top = _expensesTop
                frGastos.Height = _panelHeight
                timerGastos.Enabled = False 'detenemos el timer
                _expanding = True ' volvemos al estado inicial 
            Else
                frGastos.Top = frGastos.Top + 5
                frGastos.Height = frGastos.Height - 5
                Chartgastos.Height = Chartgastos.Height - 5
            End If
        End If
    End Sub


    Private Sub ToggleComparisonPanel(sender As Object, e As EventArgs) Handles cmdAmpliarComparativa.Click
        ' The panels collapse only when the budget, invoice and expense panels are all visible;
        ' frAlbaranes is not part of the test. Otherwise all four are shown and the panel shrinks.
        If frPresupuestos.Visible And frFacturas.Visible And frGastos.Visible Then
            _expanding = True
            frPresupuestos.Visible = False
            frFacturas.Visible = False
            frGastos.Visible = False
            frAlbaranes.Visible = False
        Else
            _expanding = False
            frPresupuestos.Visible = True
            frFacturas.Visible = True
            frGastos.Visible = True
            frAlbaranes.Visible = True
        End If
        tmrComparativa.Enabled = True
    End Sub

    Private Sub ResizeComparisonPanel(sender As Object, e As EventArgs) Handles tmrComparativa.Tick
        If _expanding Then
            If frComparativa.Top < frPresupuestos.Top Then
                frComparativa.Top = frPresupuestos.Top
                ' The final height is the stored top plus the stored height. With _comparativaTop
                ' 400 and _comparativaHeight 150, the height becomes 550.
                frComparativa.Height = _comparativaTop + _comparativaHeight
                tmrComparativa.Enabled = False 'detenemos el timer
                _expanding = False
            Else
                frComparativa.Top = frComparativa.Top - 5
                frComparativa.Height = frComparativa.Height + 5
                chartComparativa.Height = chartComparativa.Height + 5
            End If
        Else
            ' Shrinking ends once Top has moved back past _comparativaTop, and the stored top and
            ' height are then restored exactly.
            If frComparativa.Top > _comparativaTop Then
                frComparativa.Top = _comparativaTop
                frComparativa.Height = _comparativaHeight
                tmrComparativa.Enabled = False 'detenemos el timer
                _expanding = True ' volvemos al estado inicial 
            Else
                frComparativa.Top = frComparativa.Top + 5
                frComparativa.Height = frComparativa.Height - 5
                chartComparativa.Height = chartComparativa.Height - 5
            End If
        End If
    End Sub


    Private Sub ExpenseChartClick(sender As Object, e As EventArgs) Handles Button4.Click
        cambiarTipoGrafica(Chartgastos)
    End Sub

    ''' <summary>
    ''' Switches every series of the chart it is given between bars and lines.
    ''' </summary>
    Private Sub cambiarTipoGrafica(grafica As Chart)
        For Each serie As Series In grafica.Series
            ' Only Line is turned into Column; every other chart type, Column included, becomes
            ' Line.
            serie.ChartType = If(serie.ChartType = SeriesChartType.Line, SeriesChartType.Column, SeriesChartType.Line)
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the budget animation. The panel grows downward with a fixed Top until its bottom
    ''' reaches frComparativa's top, and it shrinks until it falls below _panelHeight.
    ''' </summary>
    Private Sub ResizeDeliveryNotesPanel(sender As Object, e As EventArgs) Handles timerAlbaranes.Tick
        If _expanding = True Then
            If frAlbaranes.Height + frAlbaranes.Top > frComparativa.Top Then
                frAlbaranes.Height = frComparativa.Top - frAlbaranes.Top
                timerAlbaranes.Enabled = False 'detenemos el timer
                _expanding = False
            Else
                frAlbaranes.Height = frAlbaranes.Height + 5
                chartAlbaranes.Height = chartAlbaranes.Height + 5
            End If
        Else
            If frAlbaranes.Height < _panelHeight Then
                frAlbaranes.Height = _panelHeight
                timerAlbaranes.Enabled = False 'detenemos el timer
                _expanding = True ' volvemos al estado inicial 
            Else
                frAlbaranes.Height = frAlbaranes.Height - 5
                chartAlbaranes.Height = chartAlbaranes.Height - 5
            End If
        End If

    End Sub


    Private Sub OpenExternalLink(sender As Object, e As EventArgs) Handles cmdYoutube.Click
        ' Process.Start gives the address to the system's default handler, which opens it outside
        ' the application.
        Process.Start("https://videos.example/canal")
    End Sub


    ''' <summary>
    ''' Creates the form only on first access. Later calls just bring the existing form to the front
    ''' with Activate and return it, so the connection and string arguments are ignored once an
    ''' instance exists.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal _bd As ConexionBD.ConexionBD, disco As String, proc As String) As frmPrincipal
        Get
            If _activeInstance Is Nothing Then
                _activeInstance = New frmPrincipal(_bd, disco, proc)
            Else
                _activeInstance.Activate()
            End If
            Return _activeInstance
        End Get
    End Property
    Private Sub LoadForm()


        Dim cambio As Redimensionar.Redimensionar
        InitializeComponent()
        ' Redimensionar runs after InitializeComponent because it works on the form's created
        ' controls and current size.
        cambio = New Redimensionar.Redimensionar
        ' The current form size and the primary screen's working area are passed in, so the form
        ' can be scaled to that area.
        cambio.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)

        ' Relies on _dbConnection, _disco and _proc already being set before LoadForm runs.
        Dim objColorear = New Redimensionar.Colorear(Me._dbConnection.conexion, _disco, _proc)
        objColorear.ColorearFormulario(Me)
        ' The connection string is tested against each case in order, and the first match wins. If
        ' none matches, _empresa keeps its previous value.
        If UCase(Me._dbConnection.conexion.ConnectionString).Contains(THE_SERVER) Then
            _empresa = THE_DISCO
        ElseIf UCase(Me._dbConnection.conexion.ConnectionString).Contains(THE_SERVERPRUEBAS) Then
            _empresa = THE_DISCOPRUEBAS
        ElseIf LCase(Me._dbConnection.conexion.ConnectionString).Contains("postgresql") Or LCase(Me._dbConnection.conexion.ConnectionString).Contains("5432") Then
            _empresa = THE_DISCO
            _captionText = PREDETERMINADO
            _allowPrint = True

        ElseIf UCase(Me._dbConnection.conexion.ConnectionString).Contains("PENSAMIENTO") Then
            _empresa = "Pensamiento"

        End If
    End Sub




End Class
