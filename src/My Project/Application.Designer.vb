Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RENROVAN.Servicios.ServiceMonitorForm
        End Sub
    End Class
End Namespace
