' Event handlers of the settings form that drive the display form p_pantalla. The image handlers
' resize a picture box as a percentage of the display, or set its file or visibility, and store
' each change in My.Settings with an immediate Save. The TV code builds a DirectX.Capture.Capture
' on a video input device, configures its tuner, frame size and video standard, and assigns a
' preview window. Every path that creates a new capture first calls ExitCapture, which stops and
' disposes the previous one held in p_pantalla.capture. Most TV and mode handlers do nothing until
' FlagConfigCargada is True, so filling the controls during loading does not touch the hardware or
' overwrite settings.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class p_configurar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Width and height scale by the same slider percentage, so the picture keeps the display's
    ''' proportions. A display of 800x600 at value 25 gives 200x150; the Double results are
    ''' converted to Integer when the Size is built.
    ''' </summary>
    Private Sub imagen3size_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles imagen3size.ValueChanged
        Try

            Dim pich As Double = p_pantalla.Height * imagen3size.Value / 100
            Dim picW As Double = p_pantalla.Width * imagen3size.Value / 100
            p_pantalla.PictureBox3.Size = New Size(picW, pich)
            imagen3EtiWidth.Text = "Tamaño:" & imagen3size.Value.ToString
            ' The pixel size is stored beside the percentage, so it reflects the display size at the
            ' moment of the change.
            My.Settings.imagen3Size = p_pantalla.PictureBox3.Size
            My.Settings.imagen3scroll = imagen3size.Value
            My.Settings.Save()

        Catch ex As Exception
            log.WriteToLog("Error:(imagen3width)")
            log.WriteToLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The dialog's result goes into the shared field res before it is tested.
    ''' </summary>
    Private Sub Imagen4Boton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Imagen4Boton.Click
        Try

            If System.IO.Directory.Exists(Application.StartupPath) Then OpenFileDialog1.InitialDirectory = Application.StartupPath
            res = OpenFileDialog1.ShowDialog()
            ' Cancel or an empty FileName means nothing was chosen. The current image and setting are kept.
            If res <> Windows.Forms.DialogResult.OK Or OpenFileDialog1.FileName = String.Empty Then
                Exit Sub
            End If
            ' The chosen path is shown in the text box, loaded by the display's picture box
            ' through ImageLocation, and persisted. Failures are logged by message only.
            imagen4Image.Text = OpenFileDialog1.FileName
            p_pantalla.PictureBox4.ImageLocation = OpenFileDialog1.FileName
            My.Settings.imagen4Image = imagen4Image.Text
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:" & ex.Message)
        End Try
    End Sub

    Private Sub imagen4Visible_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles imagen4Visible.CheckedChanged
        Try

            ' Visibility on the display mirrors the check box, and the state is saved so it
            ' persists.
            p_pantalla.PictureBox4.Visible = imagen4Visible.Checked
            My.Settings.imagen4Visible = imagen4Visible.Checked
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(imagen4Visible)")
            log.WriteToLog(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same scaling as picture 3: both dimensions are the slider's percentage of the display size,
    ''' and the pixel size and percentage are saved together.
    ''' </summary>
    Private Sub imagen4size_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles imagen4size.ValueChanged
        Try

            Dim pich As Double = p_pantalla.Height * imagen4size.Value / 100
            Dim picW As Double = p_pantalla.Width * imagen4size.Value / 100
            p_pantalla.PictureBox4.Size = New Size(picW, pich)
            imagen4EtiWidth.Text = "Tamaño:" & imagen4size.Value.ToString
            My.Settings.imagen4Size = p_pantalla.PictureBox4.Size
            My.Settings.imagen4scroll = imagen4size.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(imagen4width_scroll)")
            log.WriteToLog(ex)

        End Try

    End Sub
    Private Sub botAbrirLogs_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles botAbrirLogs.ButtonClick
        ' Builds the path ApplicationData, then the folder named by the logs setting, with a
        ' trailing separator.
        Dim WorkPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & IO.Path.DirectorySeparatorChar & My.Settings.logs & IO.Path.DirectorySeparatorChar
        ' The folder is created if missing, so Explorer is always given an existing folder.
        If Not IO.Directory.Exists(WorkPath) Then IO.Directory.CreateDirectory(WorkPath)
        System.Diagnostics.Process.Start("explorer.exe", WorkPath)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Only the display is refreshed here; the numeric value is not sent to the tuner in this
        ' handler.
        p_pantalla.actualizar()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Opens the Windows Character Map tool.
        System.Diagnostics.Process.Start("charmap.exe")

    End Sub
    ''' <summary>
    ''' Starts a preview on the first input device. detectar runs first to fill the combos and may
    ''' create a capture for that; ExitCapture then stops and disposes it before the new one is
    ''' built.
    ''' </summary>
    Protected Sub IniciarTVpreview()

        If filters.VideoInputDevices.Count > 0 Then
            detectar()


            ExitCapture()
            p_pantalla.capture = New DirectX.Capture.Capture(filters.VideoInputDevices(0), Nothing, True)

            p_pantalla.capture.Tuner.CountryCode = DefaultCountryCode
            p_pantalla.capture.Tuner.TuningSpace = DefaultTuningSpace
            ' Maximum and Minimum come from the tuner before Value is set, because NumericUpDown
            ' throws when Value is outside its range. A saved frequency beyond the tuner's limits
            ' therefore fails here.
            NumericUpDown1.Maximum = p_pantalla.capture.Tuner.MaxFrequency
            NumericUpDown1.Minimum = p_pantalla.capture.Tuner.MinFrequency
            ' Setting Value raises ValueChanged, which refreshes the display.
            NumericUpDown1.Value = My.Settings.TvFrequency
            NumericUpDown1.Increment = 500000
            ' The tuner is set to LastTvFrequency, not to the value just placed in NumericUpDown1.
            p_pantalla.capture.Tuner.SetFrequency(LastTvFrequency)
            p_pantalla.capture.FrameSize = My.Settings.TvFrameSize
            p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M

            ' The preview window is assigned last, after tuner, frame size and standard are
            ' configured.
            p_pantalla.capture.PreviewWindow = p_pantalla.panelTV
        Else

            MsgBox("No se encuentra un dispositivo de captura de TV", MsgBoxStyle.Exclamation, "Error al detectar TV")
        End If
    End Sub
    ''' <summary>
    ''' Device names are added in collection order, so a combo index equals the index into
    ''' VideoInputDevices. Button1_Click and cboVideoDevices_SelectedIndexChanged rely on this.
    ''' </summary>
    Protected Friend Sub detectar()
        Try


            cboVideoDevices.Items.Clear()
            For indice As Integer = 0 To p_pantalla.filters.VideoInputDevices.Count - 1
                Dim xdevice As DirectX.Capture.Filter = p_pantalla.filters.VideoInputDevices.Item(indice)
                cboVideoDevices.Items.Add(xdevice.Name)
            Next
            cboVideoSources.Items.Clear()
            ' With no capture yet, the sources listed are those of the first device.
            If p_pantalla.capture Is Nothing Then p_pantalla.capture = New DirectX.Capture.Capture(p_pantalla.filters.VideoInputDevices(0), Nothing, True)
            p_pantalla.capture.VideoSources = Nothing
            ' Sources are listed from whichever capture p_pantalla holds now, in index order,
            ' matching the index lookup in cboVideoSources_SelectedIndexChanged.
            For indice As Integer = 0 To p_pantalla.capture.VideoSources.Count - 1
                Dim xsource As DirectX.Capture.Source = p_pantalla.capture.VideoSources.Item(indice)
                cboVideoSources.Items.Add(xsource.Name)
            Next
        Catch ex As Exception
            log.WriteToLog("Error:(detectar)")
            log.WriteToLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike IniciarTVpreview, the device comes from the saved index TvVideoInputDevice. The frame
    ''' size is fixed at 720x480 and the standard at NTSC_M rather than read from settings.
    ''' </summary>
    Protected Sub IniciarTV()
        If filters.VideoInputDevices.Count > 0 Then

            ExitCapture()
            p_pantalla.capture = New DirectX.Capture.Capture(filters.VideoInputDevices(My.Settings.TvVideoInputDevice), Nothing, True)

            p_pantalla.capture.Tuner.CountryCode = DefaultCountryCode
            p_pantalla.capture.Tuner.TuningSpace = DefaultTuningSpace
            p_pantalla.capture.Tuner.SetFrequency(LastTvFrequency)
            p_pantalla.capture.FrameSize = New Size(720, 480)
            p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M

            p_pantalla.capture.PreviewWindow = p_pantalla.panelTV
        Else

            MsgBox("No se encuentra un dispositivo de captura de TV", MsgBoxStyle.Exclamation, "Error al detectar TV")
        End If
    End Sub


    Private Sub btnDetectarTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetectarTV.Click
        detectar()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try


            ' Both a device and at least one listed source are required; otherwise only the
            ' message box is shown.
            If filters.VideoInputDevices.Count > 0 And cboVideoSources.Items.Count > 0 Then
                p_pantalla.playercontrol.Visible = False
                p_pantalla.panelTV.Visible = True
                ' Panel size is a percentage of the display's size. A display 600 pixels high
                ' with videoHeight 50 gives a 300-pixel panel.
                p_pantalla.panelTV.Height = p_pantalla.Height * My.Settings.videoHeight / 100
                p_pantalla.panelTV.Width = p_pantalla.Width * My.Settings.videoWidth / 100

                ' The AppStarting cursor covers the slow capture setup. Both the normal path and
                ' the Catch put back the arrow.
                Me.Cursor = Cursors.AppStarting
                ' The combo selection picks the device. With nothing selected, SelectedIndex is
                ' -1, the lookup throws, and the Catch restores the cursor and logs.
                xfilter = filters.VideoInputDevices(cboVideoDevices.SelectedIndex)
                ExitCapture()
                p_pantalla.capture = New DirectX.Capture.Capture(xfilter, Nothing, True)
                p_pantalla.capture.VideoSource = p_pantalla.capture.VideoSources(cboVideoSources.SelectedIndex)
                ' Standard and frame size are set only when dxUtils exists. Tuner settings are
                ' applied only when the card has a tuner, so tunerless cards still get a preview.
                If Not p_pantalla.capture.dxUtils Is Nothing Then

                    p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M
                    p_pantalla.capture.FrameSize = New Size(720, 480)
                    If Not (p_pantalla.capture.Tuner Is Nothing) Then


                        p_pantalla.capture.Tuner.InputType = DShowNET.TunerInputType.Cable
                        p_pantalla.capture.Tuner.TuningSpace = DefaultTuningSpace
                        ' The country code comes from NumericUpDown2 and the channel from TvCanal,
                        ' rather than from defaults.
                        p_pantalla.capture.Tuner.CountryCode = NumericUpDown2.Value
                        p_pantalla.capture.Tuner.SetFrequency(LastTvFrequency)
                        p_pantalla.capture.Tuner.Channel = TvCanal.Value

                    End If
                    ' This preview goes to Panel1 on this settings form, not to the display's
                    ' panelTV.
                    p_pantalla.capture.PreviewWindow = Panel1
                End If
                Me.Cursor = Cursors.Arrow

            Else

                MsgBox("No se encuentra un dispositivo de captura de TV", MsgBoxStyle.Exclamation, "Error al detectar TV")
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            log.WriteToLog("Error:(Button1_Click)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        p_pantalla.cargarVideos(True)
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        p_pantalla.cargarVideos(False)
    End Sub
    Private Sub btnConfigPredet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigPredet.Click
        IniciarTVpredeterminados()
    End Sub
    ''' <summary>
    ''' Resets TV capture to fixed defaults: device 0, source 0, NTSC_M, 720x480, cable input,
    ''' channel 4. It applies them to a new capture shown in panelTV and writes the same values into
    ''' My.Settings. No Save call is made here.
    ''' </summary>
    Protected Sub IniciarTVpredeterminados()
        Try
            If filters.VideoInputDevices.Count > 0 Then
                p_pantalla.playercontrol.Visible = False
                p_pantalla.panelTV.Visible = True
                p_pantalla.panelTV.Height = p_pantalla.Height * My.Settings.videoHeight / 100
                p_pantalla.panelTV.Width = p_pantalla.Width * My.Settings.videoWidth / 100

                Me.Cursor = Cursors.AppStarting
                ExitCapture()
                p_pantalla.capture = New DirectX.Capture.Capture(filters.VideoInputDevices(0), Nothing, True)
                p_pantalla.capture.VideoSource = p_pantalla.capture.VideoSources(0)
                If Not p_pantalla.capture.dxUtils Is Nothing Then

                    p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M
                    p_pantalla.capture.FrameSize = New Size(720, 480)
                    p_pantalla.capture.PreviewWindow = p_pantalla.panelTV
                    If Not p_pantalla.capture.Tuner Is Nothing Then
                        p_pantalla.capture.Tuner.InputType = DShowNET.TunerInputType.Cable
                        p_pantalla.capture.Tuner.TuningSpace = DefaultTuningSpace
                        p_pantalla.capture.Tuner.CountryCode = DefaultCountryCode
                        p_pantalla.capture.Tuner.SetFrequency(LastTvFrequency)
                        p_pantalla.capture.Tuner.Channel = 4

                    End If

                End If
                ' These settings are written even when dxUtils or Tuner was missing and the values
                ' were not applied to the hardware.
                My.Settings.TvVideoInputDevice = 0
                My.Settings.TvVideoSource = 0
                My.Settings.TvVideoStandard = DShowNET.AnalogVideoStandard.NTSC_M
                My.Settings.TvFrameSize = New Size(720, 480)
                My.Settings.TvCanal = 4
                ' Changing TvCanal raises TvCanal_ValueChanged. Once the configuration is loaded,
                ' that handler stores the channel again and sends it to the tuner if panelTV is
                ' visible.
                TvCanal.Value = 4
                Me.Cursor = Cursors.Arrow

            Else

                MsgBox("No se encuentra un dispositivo de captura de TV", MsgBoxStyle.Exclamation, "Error al detectar TV")
            End If
        Catch ex As Exception
            log.WriteToLog("Error:(IniciarTVpredeterminados)")
            log.WriteToLog(ex)
        End Try
    End Sub
    Private Sub TvCanal_ValueChanged(sender As Object, e As EventArgs) Handles TvCanal.ValueChanged
        ' Gating on FlagConfigCargada keeps the value loaded into the control at startup from
        ' being sent to the tuner or saved back.
        If FlagConfigCargada = True Then
            ' The channel reaches the tuner, when the card has one, only while the TV panel is
            ' visible. The setting is stored either way.
            If Not p_pantalla.capture Is Nothing AndAlso Not p_pantalla.capture.Tuner Is Nothing And p_pantalla.panelTV.Visible = True Then p_pantalla.capture.Tuner.Channel = TvCanal.Value
            My.Settings.TvCanal = TvCanal.Value
        End If
    End Sub
    Private Sub chkMostrarVideo_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostrarVideo.CheckedChanged
        Try


            ' Play is called whenever the player is not already playing, whether the box was
            ' checked or cleared. Clearing it only hides the player.
            If FlagConfigCargada = True Then
                My.Settings.mostrarVideo = chkMostrarVideo.Checked
                p_pantalla.playercontrol.Visible = chkMostrarVideo.Checked
                If p_pantalla.playercontrol.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
                    Play(p_configurar.tipoPantalla.Video)
                End If


            End If

        Catch ex As Exception
            log.WriteToLog("Error:(chkMostrarVideo_CheckedChanged)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub chkMostrarTV_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostrarTV.CheckedChanged
        If FlagConfigCargada = True Then
            My.Settings.MostrarTV = chkMostrarTV.Checked
            p_pantalla.panelTV.Visible = chkMostrarTV.Checked

            ' With no capture yet, only the panel's visibility and the setting change. Otherwise,
            ' checking starts TV through Play and clearing stops the capture.
            If Not p_pantalla.capture Is Nothing Then
                If chkMostrarTV.Checked Then
                    Play(p_configurar.tipoPantalla.TV)
                Else
                    p_pantalla.capture.Stop()
                End If
            End If

        End If


    End Sub

    Private Sub ModoPantallaVideo_CheckedChanged(sender As Object, e As EventArgs) Handles ModoPantallaVideo.CheckedChanged

        Try


            ' Acts only when this option becomes checked, not when it is cleared. Answering No
            ' leaves the tab and the stored mode unchanged.
            If FlagConfigCargada = True And ModoPantallaVideo.Checked = True Then
                If MsgBox("Cambiar a modo Reproductor de Video?" + vbCrLf + vbCrLf + "Esta operación detendrá el captura de televisión", MsgBoxStyle.YesNo, "Cambiar Modo de Pantalla?") = MsgBoxResult.Yes Then
                    TabPantalla.SelectedTab = tabVideo
                    My.Settings.ModoPantalla = "VIDEO"
                    ' Playback and playlist loading happen only if the player is not already
                    ' playing, so a running video is not restarted.
                    If p_pantalla.playercontrol.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
                        Play(p_configurar.tipoPantalla.Video)
                        CargarPlayList()
                    End If
                End If

            End If
        Catch ex As Exception
            log.WriteToLog("Error:(ModoPantallaVideo_CheckedChanged)")
            log.WriteToLog(ex)
        End Try


    End Sub

    Private Sub ModoPantallaTV_CheckedChanged(sender As Object, e As EventArgs) Handles ModoPantallaTV.CheckedChanged
        ' Same confirmation as the video mode. Here Play(TV) runs every time the user accepts.
        If FlagConfigCargada = True And ModoPantallaTV.Checked = True Then
            If MsgBox("Cambiar a modo Captura de televisión?" + vbCrLf + vbCrLf + "Esta operación detendrá el reproductor de video", MsgBoxStyle.YesNo, "Cambiar Modo de Pantalla?") = MsgBoxResult.Yes Then
                TabPantalla.SelectedTab = tabTV
                My.Settings.ModoPantalla = "TV"
                Play(p_configurar.tipoPantalla.TV)
            End If

        End If
    End Sub

    Private Sub btnPlayTV_Click(sender As Object, e As EventArgs) Handles btnPlayTV.Click
        Try


            ' Stopping the capture and detaching its preview window before Play lets Play start TV
            ' from a stopped state. With no capture, Play is called directly.
            If Not p_pantalla.capture Is Nothing Then
                p_pantalla.capture.Stop()
                p_pantalla.capture.PreviewWindow = Nothing
            End If
            Play(p_configurar.tipoPantalla.TV)
        Catch ex As Exception
            log.WriteToLog("Error:(btnPlayTV_Click)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub btnStopTV_Click(sender As Object, e As EventArgs) Handles btnStopTV.Click
        Try


            ' There is no null check. With no capture, the exception is caught and logged.
            p_pantalla.capture.Stop()
            p_pantalla.capture.PreviewWindow = Nothing
        Catch ex As Exception
            log.WriteToLog("Error:(btnStopTV_Click)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub cboVideoDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVideoDevices.SelectedIndexChanged
        ' Acts only in TV mode after loading, and only with a real selection, since the index is
        ' used directly into VideoInputDevices.
        If FlagConfigCargada = True And ModoPantallaTV.Checked = True And cboVideoDevices.SelectedIndex > -1 Then
            Try


                ExitCapture()
                p_pantalla.capture = New DirectX.Capture.Capture(filters.VideoInputDevices(cboVideoDevices.SelectedIndex), Nothing, True)
                ' The new device gets the saved video standard; its tuner is not configured here.
                p_pantalla.capture.dxUtils.VideoStandard = My.Settings.TvVideoStandard

                My.Settings.TvVideoInputDevice = cboVideoDevices.SelectedIndex


                ' Sources are relisted for the new device. Clearing leaves no selection, and the
                ' sources handler ignores index -1.
                cboVideoSources.Items.Clear()
                For iTemp As Integer = 0 To p_pantalla.capture.VideoSources.Count - 1
                    xsource = p_pantalla.capture.VideoSources.Item(iTemp)
                    cboVideoSources.Items.Add(xsource.Name)
                Next
            Catch ex As Exception
                ' Unlike the other handlers, errors here are shown to the user in a message box
                ' instead of being logged.
                MessageBox.Show(ex.ToString())
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Stops the capture before disposing it. The reference in p_pantalla.capture is left in place,
    ''' and every caller in this file assigns a new Capture right after.
    ''' </summary>
    Protected Friend Sub ExitCapture()

        ' Clean up to prevent unmanaged memory leak
        If (Not p_pantalla.capture Is Nothing) Then
            p_pantalla.capture.Stop()
            p_pantalla.capture.Dispose()
        End If
    End Sub

    Private Sub cboVideoSources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVideoSources.SelectedIndexChanged
        If FlagConfigCargada = True And ModoPantallaTV.Checked = True And cboVideoSources.SelectedIndex > -1 Then
            ' The combo index is the position in VideoSources because detectar and the device
            ' handler fill the list in that order.
            p_pantalla.capture.VideoSource = p_pantalla.capture.VideoSources(cboVideoSources.SelectedIndex)
            My.Settings.TvVideoSource = cboVideoSources.SelectedIndex

        End If
    End Sub

    Private Sub cboFrameRates_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFrameRates.SelectedIndexChanged
        If FlagConfigCargada = True And ModoPantallaTV.Checked = True Then
            Try


                ' Maps the item text to a standard. Any name not listed, such as PAL_B, falls back
                ' to NTSC_M. With no selected item, ToString throws and the error is logged.
                Select Case cboFrameRates.SelectedItem.ToString()

                    Case "NTSC_433"
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_433

                    Case "NTSC_M"
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M

                    Case "NTSC_M_J"
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M_J

                    Case "PAL_N"
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.PAL_N

                    Case "PAL_M"
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.PAL_M

                    Case Else
                        p_pantalla.capture.dxUtils.VideoStandard = DShowNET.AnalogVideoStandard.NTSC_M

                End Select

                ' The setting is read back from dxUtils, so what is stored is the standard the
                ' capture now reports.
                My.Settings.TvVideoStandard = p_pantalla.capture.dxUtils.VideoStandard

            Catch ex As Exception
                log.WriteToLog("Error:(cboFrameRates_SelectedIndexChanged)")
                log.WriteToLog(ex)
            End Try
        End If
    End Sub

    Private Sub cboInputType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInputType.SelectedIndexChanged
        If FlagConfigCargada = True And ModoPantallaTV.Checked = True Then
            Try


                ' Only the texts "Antena" and "Cable" change the tuner. Any other text leaves its
                ' current input type, and that type is stored anyway.
                If cboInputType.Text = "Antena" Then
                    p_pantalla.capture.Tuner.InputType = DShowNET.TunerInputType.Antenna
                ElseIf cboInputType.Text = "Cable" Then
                    p_pantalla.capture.Tuner.InputType = DShowNET.TunerInputType.Cable
                End If
                My.Settings.TvInputType = p_pantalla.capture.Tuner.InputType


            Catch ex As Exception
                log.WriteToLog("Error:(cboInputType_SelectedIndexChanged)")
                log.WriteToLog(ex)
            End Try
        End If
    End Sub


End Class
