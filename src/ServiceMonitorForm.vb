' Shows three Windows services in one form, each with a status image and start, stop and restart
' buttons, and lets the user act on them. The service objects sSQL, sMediator and sAgente are used
' as they stand and are never created here. Each button handler passes one service and its button
' to IniciarServicio, DetenerServicio or ReiniciarServicio, then calls Check. Check redraws all
' three rows from each service's Status. bSalir releases the three service objects before ending
' the application.
Imports RENROVAN.Servicios.Funciones
Imports System.ServiceProcess

Public Class ServiceMonitorForm

    ''' <summary>
    ''' Load runs Check once, so the images and buttons match the services when the form first
    ''' shows.
    ''' </summary>
    Private Sub ServiceMonitorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Check()
    End Sub

    ''' <summary>
    ''' Maps each service's Status to one image key and one button set. Running gives Green with
    ''' stop and restart enabled, Stopped gives Red with only start enabled, and any other state,
    ''' such as a pending start, gives Yellow with all three disabled. Each service has its own Try,
    ''' so a failure on one still lets the later rows update; only a null reference is caught.
    ''' </summary>
    Private Sub Check()
        Try
            If sSQL.Status.Equals(ServiceControllerStatus.Running) Then
                ImgStatus1.Image = ImageList1.Images("Green")
                bIniciar1.Enabled = False
                bDetener1.Enabled = True
                bReiniciar1.Enabled = True
            ElseIf sSQL.Status.Equals(ServiceControllerStatus.Stopped) Then
                ImgStatus1.Image = ImageList1.Images("Red")
                bIniciar1.Enabled = True
                bDetener1.Enabled = False
                bReiniciar1.Enabled = False
            Else
                ImgStatus1.Image = ImageList1.Images("Yellow")
                bIniciar1.Enabled = False
                bDetener1.Enabled = False
                bReiniciar1.Enabled = False
            End If

        Catch ex As NullReferenceException
            ' A null service object lands here. Its whole group is disabled and the lblEncontrado1
            ' label is shown, and no code in this form turns them back, so later Check calls leave
            ' the row off.
            GroupBox1.Enabled = False
            lblEncontrado1.Visible = True
        End Try

        Try
            If sMediator.Status.Equals(ServiceControllerStatus.Running) Then
                ImgStatus2.Image = ImageList1.Images("Green")
                bIniciar2.Enabled = False
                bDetener2.Enabled = True
                bReiniciar2.Enabled = True
            ElseIf sMediator.Status.Equals(ServiceControllerStatus.Stopped) Then
                ImgStatus2.Image = ImageList1.Images("Red")
                bIniciar2.Enabled = True
                bDetener2.Enabled = False
                bReiniciar2.Enabled = False
            Else
                ImgStatus2.Image = ImageList1.Images("Yellow")
                bIniciar2.Enabled = False
                bDetener2.Enabled = False
                bReiniciar2.Enabled = False
            End If

        Catch ex As NullReferenceException
            GroupBox2.Enabled = False
            lblEncontrado2.Visible = True
        End Try

        Try
            If sAgente.Status.Equals(ServiceControllerStatus.Running) Then
                imgStatus3.Image = ImageList1.Images("Green")
                bIniciar3.Enabled = False
                bDetener3.Enabled = True
                bReiniciar3.Enabled = True
            ElseIf sAgente.Status.Equals(ServiceControllerStatus.Stopped) Then
                imgStatus3.Image = ImageList1.Images("Red")
                bIniciar3.Enabled = True
                bDetener3.Enabled = False
                bReiniciar3.Enabled = False
            Else
                imgStatus3.Image = ImageList1.Images("Yellow")
                bIniciar3.Enabled = False
                bDetener3.Enabled = False
                bReiniciar3.Enabled = False
            End If

        Catch ex As NullReferenceException
            GroupBox3.Enabled = False
            lblEncontrado3.Visible = True
        End Try

    End Sub
    Private Sub bSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSalir.Click

        ' Each service is closed and then disposed in its own Try, so a null one does not keep the
        ' others from being released before Application.Exit.
        Try
            sSQL.Close()
            sSQL.Dispose()
        Catch ex As NullReferenceException
            'Ignorar la excepcion, no es posible detener y cerrar
        End Try

        Try
            sMediator.Close()
            sMediator.Dispose()
        Catch ex As NullReferenceException
            'Ignorar la excepcion, no es posible detener y cerrar
        End Try

        Try
            sAgente.Close()
            sAgente.Dispose()
        Catch ex As NullReferenceException
            'Ignorar la excepcion, no es posible detener y cerrar
        End Try

        Application.Exit()
    End Sub

    Private Sub bIniciar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIniciar1.Click
        ' Check runs only after the helper returns. If the service is still between states, for
        ' example StartPending, the row shows Yellow with every button off until a later Check.
        IniciarServicio(sSQL, bIniciar1)
        Check()
    End Sub

    Private Sub bDetener1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDetener1.Click
        DetenerServicio(sSQL, bDetener1)
        Check()
    End Sub

    Private Sub bReiniciar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReiniciar1.Click
        ReiniciarServicio(sSQL, bReiniciar1)
        Check()
    End Sub

    Private Sub bIniciar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIniciar2.Click
        IniciarServicio(sMediator, bIniciar2)
        Check()
    End Sub

    Private Sub bDetener2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDetener2.Click
        DetenerServicio(sMediator, bDetener2)
        Check()
    End Sub

    Private Sub bReiniciar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReiniciar2.Click
        ReiniciarServicio(sMediator, bReiniciar2)
        Check()
    End Sub

    Private Sub bIniciar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIniciar3.Click
        IniciarServicio(sAgente, bIniciar3)
        Check()
    End Sub

    Private Sub bDetener3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDetener3.Click
        DetenerServicio(sAgente, bDetener3)
        Check()
    End Sub

    Private Sub bReiniciar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bReiniciar3.Click
        ReiniciarServicio(sAgente, bReiniciar3)
        Check()
    End Sub
End Class
