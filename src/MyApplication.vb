Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Estadisticas.frmMenu
        End Sub

        Protected Overrides Function OnStartup(e As ApplicationServices.StartupEventArgs) As Boolean
            ' Mono shows no error dialog (its UserInteractive is False) and ends the program on an
            ' error that reaches a window's message loop; this is the dialog Windows Forms shows.
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf MostrarError
            Return MyBase.OnStartup(e)
        End Function

        Private Sub MostrarError(sender As Object, e As System.Threading.ThreadExceptionEventArgs)
            If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then System.Windows.Forms.Application.Exit()
        End Sub
    End Class
End Namespace
