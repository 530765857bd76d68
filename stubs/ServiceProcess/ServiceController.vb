' Stand-in for Windows' service control manager, which Mono on Linux lacks (its ServiceController
' throws NotImplementedException here). Each installed service is a file in the folder named by the
' environment variable SERVICIOS_SCM (default: "servicios" under the current folder): the file's name
' is the service name, its text the status's name (Stopped, Running, StartPending, ...).

Public Enum ServiceControllerStatus
    Stopped = 1
    StartPending = 2
    StopPending = 3
    Running = 4
    ContinuePending = 5
    PausePending = 6
    Paused = 7
End Enum

''' <summary>Thrown by WaitForStatus when the status is not reached in time.</summary>
Public Class TimeoutException
    Inherits SystemException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

Public Class ServiceController
    Inherits System.ComponentModel.Component

    Private ReadOnly nombre As String

    Private Sub New(ByVal nombre As String)
        Me.nombre = nombre
    End Sub

    Private Shared Function Carpeta() As String
        Dim ruta As String = Environment.GetEnvironmentVariable("SERVICIOS_SCM")
        If String.IsNullOrEmpty(ruta) Then ruta = "servicios"
        Return IO.Path.GetFullPath(ruta)
    End Function

    Private ReadOnly Property Archivo() As String
        Get
            Return IO.Path.Combine(Carpeta(), nombre)
        End Get
    End Property

    Public Shared Function GetServices() As ServiceController()
        If Not IO.Directory.Exists(Carpeta()) Then Return New ServiceController() {}
        Return IO.Directory.GetFiles(Carpeta()).Select(Function(f) New ServiceController(IO.Path.GetFileName(f))).ToArray()
    End Function

    Public ReadOnly Property ServiceName() As String
        Get
            Return nombre
        End Get
    End Property

    Public ReadOnly Property Status() As ServiceControllerStatus
        Get
            Return CType([Enum].Parse(GetType(ServiceControllerStatus), IO.File.ReadAllText(Archivo).Trim()), ServiceControllerStatus)
        End Get
    End Property

    Public Sub Start()
        If Status <> ServiceControllerStatus.Stopped Then
            Throw New InvalidOperationException("Cannot start service " & nombre & ": it is not stopped.")
        End If
        IO.File.WriteAllText(Archivo, ServiceControllerStatus.Running.ToString())
    End Sub

    Public Sub [Stop]()
        If Status = ServiceControllerStatus.Stopped Then
            Throw New InvalidOperationException("Cannot stop service " & nombre & ": it is already stopped.")
        End If
        IO.File.WriteAllText(Archivo, ServiceControllerStatus.Stopped.ToString())
    End Sub

    Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
        Dim limite As DateTime = DateTime.UtcNow + timeout
        While Status <> desiredStatus
            If DateTime.UtcNow >= limite Then
                Throw New TimeoutException("Time out has expired waiting for service " & nombre & " to reach " & desiredStatus.ToString() & ".")
            End If
            Threading.Thread.Sleep(250)
        End While
    End Sub

    Public Sub Close()
        ' Nothing is held open between calls: every call reads or writes the service's file.
    End Sub
End Class
