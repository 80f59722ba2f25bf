Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Estadisticas.frmMenu
        End Sub
    End Class
End Namespace
