''' <summary>
''' Drives ServiceMonitorForm as the program joins it, over services laid out in the stand-in's folder:
''' the database and the mediator are installed, the agent is not.
''' </summary>
Public Class ServiceMonitorFormTests

    Private Const SQL As String = "MSSQL$RENROVAN"
    Private Const MEDIATOR As String = "RENROVANMediator"
    ''' <summary>
    ''' A fresh, randomly named folder under the temp path, so files left by other runs never show
    ''' up as installed services.
    ''' </summary>
    Private Shared ReadOnly Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    ''' <summary>
    ''' SERVICIOS_SCM must be set before Funciones is first touched, because its fields look the
    ''' three services up once, when the module initializes, and GetServices lists this folder.
    ''' </summary>
    Shared Sub New()
        IO.Directory.CreateDirectory(Carpeta)
        Environment.SetEnvironmentVariable("SERVICIOS_SCM", Carpeta)
    End Sub

    ''' <summary>
    ''' Both files are overwritten each time, so every test starts from the statuses it passes,
    ''' whatever an earlier test left. Status reads the text back with Enum.Parse, so each string
    ''' must be a ServiceControllerStatus name.
    ''' </summary>
    Private Shared Sub Instalar(ByVal estadoSQL As String, ByVal estadoMediator As String)
        IO.File.WriteAllText(IO.Path.Combine(Carpeta, SQL), estadoSQL)
        IO.File.WriteAllText(IO.Path.Combine(Carpeta, MEDIATOR), estadoMediator)
    End Sub

    ''' <summary>
    ''' Show raises the form's Load event before the form is returned, so its lights and buttons
    ''' reflect the files just written.
    ''' </summary>
    Private Shared Function Abrir(ByVal estadoSQL As String, ByVal estadoMediator As String) As ServiceMonitorForm
        Instalar(estadoSQL, estadoMediator)
        Dim form As New ServiceMonitorForm()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Reads the file directly rather than through ServiceController, so the assertions check what
    ''' reached disk; Trim matches how Status reads it.
    ''' </summary>
    Private Shared Function Estado(ByVal servicio As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(Carpeta, servicio)).Trim()
    End Function

    ''' <summary>
    ''' Compares one pixel of the shown image, at (8, 8), as an ARGB value.
    ''' </summary>
    Private Shared Function Luz(ByVal caja As PictureBox) As Integer
        Return CType(caja.Image, Bitmap).GetPixel(8, 8).ToArgb()
    End Function

    <Fact>
    Public Sub ProgramStartOpensTheMonitorWithItsImagesAndIcon()
        Instalar("Running", "Stopped")
        Dim app As New Global.RENROVAN.Servicios.My.MyApplication()
        Dim banderas As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm is protected, so it is called by reflection with NonPublic and Instance
        ' flags, which builds the main form without running the message loop.
        GetType(Global.RENROVAN.Servicios.My.MyApplication).GetMethod("OnCreateMainForm", banderas).Invoke(app, Nothing)
        Using form As ServiceMonitorForm = Assert.IsType(Of ServiceMonitorForm)(app.GetType().GetProperty("MainForm", banderas).GetValue(app))
            form.Show()
            ' Arrays are compared element by element, so the keys must also be in this order.
            Assert.Equal({"Green", "Red", "Yellow", "RenrovanIcon"}, form.ImageList1.Images.Keys.Cast(Of String)().ToArray())
            Assert.Equal(Color.Lime.ToArgb(), Luz(form.ImgStatus1))
            Assert.Equal(Color.Red.ToArgb(), Luz(form.ImgStatus2))
            Assert.Equal(16, form.Icon.Width)
        End Using
    End Sub

    <Theory>
    <InlineData("Running", "Lime", False, True, True)>
    <InlineData("Stopped", "Red", True, False, False)>
    <InlineData("StartPending", "Yellow", False, False, False)>
    Public Sub LoadShowsEachStatusAsItsLightAndButtons(ByVal status As String, ByVal color As String, ByVal iniciar As Boolean, ByVal detener As Boolean, ByVal reiniciar As Boolean)
        ' Only the database's status varies; the mediator is fixed at Running. For example,
        ' StartPending expects the Yellow light and all three buttons disabled.
        Using form = Abrir(status, "Running")
            Assert.Equal(Drawing.Color.FromName(color).ToArgb(), Luz(form.ImgStatus1))
            Assert.Equal({iniciar, detener, reiniciar}, {form.bIniciar1.Enabled, form.bDetener1.Enabled, form.bReiniciar1.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub ServiceNotInstalledDisablesItsGroupAndShowsNoEncontrado()
        ' Only the database and the mediator get files, so the agent's group is the one without a
        ' service.
        Using form = Abrir("Running", "Running")
            Assert.False(form.GroupBox3.Enabled)
            Assert.True(form.lblEncontrado3.Visible)
            Assert.True(form.GroupBox2.Enabled)
            Assert.False(form.lblEncontrado2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub IniciarStartsTheService()
        Using form = Abrir("Running", "Stopped")
            ' PerformClick runs the handler on this thread; WaitForStatus returns at once, because
            ' Start wrote Running before the wait began.
            form.bIniciar2.PerformClick()
            Assert.Equal("Running", Estado(MEDIATOR))
            Assert.Equal(Color.Lime.ToArgb(), Luz(form.ImgStatus2))
            Assert.False(form.bIniciar2.Enabled)
            Assert.True(form.bDetener2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DetenerStopsTheService()
        Using form = Abrir("Running", "Running")
            form.bDetener1.PerformClick()
            Assert.Equal("Stopped", Estado(SQL))
            Assert.Equal(Color.Red.ToArgb(), Luz(form.ImgStatus1))
            Assert.True(form.bIniciar1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ReiniciarStopsAndStartsTheService()
        Using form = Abrir("Running", "Running")
            Dim antes As New DateTime(2000, 1, 1, 0, 0, 0, DateTimeKind.Utc)
            ' A restart ends in Running, as it began, so the text alone cannot show the file was
            ' rewritten; the backdated write time can.
            IO.File.SetLastWriteTimeUtc(IO.Path.Combine(Carpeta, SQL), antes)
            form.bReiniciar1.PerformClick()
            Assert.Equal("Running", Estado(SQL))
            Assert.True(IO.File.GetLastWriteTimeUtc(IO.Path.Combine(Carpeta, SQL)) > antes)
            Assert.Equal(Color.Lime.ToArgb(), Luz(form.ImgStatus1))
        End Using
    End Sub

    <Fact>
    Public Sub RefusedCallIsToldNamingTheServiceAndTheLightShowsTheStatusAsItIs()
        Using form = Abrir("Running", "Stopped")
            ' Started behind the form's back: the form still offers Iniciar, the manager refuses it.
            IO.File.WriteAllText(IO.Path.Combine(Carpeta, MEDIATOR), "Running")
            Dim avisos As New List(Of String)
            ' The error message box is modal and would block PerformClick. This timer keeps
            ' ticking inside its loop, records the title of every open form other than the monitor
            ' and closes it.
            Using reloj As New Timer With {.Interval = 100}
                AddHandler reloj.Tick, Sub()
                                           For Each aviso In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToArray()
                                               avisos.Add(aviso.Text)
                                               aviso.Close()
                                           Next
                                       End Sub
                reloj.Start()
                form.bIniciar2.PerformClick()
            End Using
            ' Exactly one notice, titled with the service name: Start threw
            ' InvalidOperationException because the status was not Stopped.
            Assert.Equal({MEDIATOR}, avisos)
            Assert.Equal(Color.Lime.ToArgb(), Luz(form.ImgStatus2))
            Assert.True(form.bDetener2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SalirClosesTheWindowAndLeavesTheServicesAsTheyAre()
        ' No Using block here, because Salir is expected to close the form itself.
        Dim form = Abrir("Running", "Stopped")
        form.bSalir.PerformClick()
        Assert.DoesNotContain(form, Application.OpenForms.Cast(Of Form)())
        Assert.Equal({"Running", "Stopped"}, {Estado(SQL), Estado(MEDIATOR)})
    End Sub

End Class
