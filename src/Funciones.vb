Imports System.ServiceProcess

''' <summary>
''' The three services that ServiceMonitorForm shows, and the calls that start, stop and restart them.
''' A reference is Nothing when its service is not installed.
''' </summary>
Module Funciones

    Public Const SERVICIO_SQL As String = "MSSQL$RENROVAN"
    Public Const SERVICIO_MEDIATOR As String = "RENROVANMediator"
    Public Const SERVICIO_AGENTE As String = "RENROVANAgente"

    ' How long a call waits for the service to reach the status it asked for.
    Private ReadOnly Espera As TimeSpan = TimeSpan.FromSeconds(30)

    Public sSQL As ServiceController = BuscarServicio(SERVICIO_SQL)
    Public sMediator As ServiceController = BuscarServicio(SERVICIO_MEDIATOR)
    Public sAgente As ServiceController = BuscarServicio(SERVICIO_AGENTE)

    Private Function BuscarServicio(ByVal nombre As String) As ServiceController
        Return ServiceController.GetServices().FirstOrDefault(Function(s) s.ServiceName = nombre)
    End Function

    Public Sub IniciarServicio(ByVal servicio As ServiceController, ByVal boton As Button)
        Controlar(servicio, boton, True, False)
    End Sub

    Public Sub DetenerServicio(ByVal servicio As ServiceController, ByVal boton As Button)
        Controlar(servicio, boton, False, True)
    End Sub

    Public Sub ReiniciarServicio(ByVal servicio As ServiceController, ByVal boton As Button)
        Controlar(servicio, boton, True, True)
    End Sub

    ''' <summary>
    ''' Stops the service and waits, then starts it and waits, as asked. The button stays disabled
    ''' meanwhile; the caller's Check() sets it again. A failure is told to the user and ends the call.
    ''' </summary>
    Private Sub Controlar(ByVal servicio As ServiceController, ByVal boton As Button, ByVal iniciar As Boolean, ByVal detener As Boolean)
        boton.Enabled = False
        Try
            If detener Then
                servicio.Stop()
                servicio.WaitForStatus(ServiceControllerStatus.Stopped, Espera)
            End If
            If iniciar Then
                servicio.Start()
                servicio.WaitForStatus(ServiceControllerStatus.Running, Espera)
            End If
        Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is System.ServiceProcess.TimeoutException
            MessageBox.Show(ex.Message, servicio.ServiceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
