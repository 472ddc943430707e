' The display's jobs: start, videos, tickets, design and TV, as the configuration drives them.
<Collection("Ui")>
Public Class PantallaTests

    <Fact>
    Public Sub Arranque_muestra_los_mensajes_activos_en_orden_y_la_configuracion_cambia_sus_tamanos()
        Run(Sub()
                Preparar()
                ' The rows go in out of order, with orden 2, 1 and 0, and the last one has estado
                ' 0.
                Sql("INSERT INTO mensajes (orden, nombre, texto, color, estado) VALUES (2, 'b', 'Turno', -16711936, 1), (1, 'a', 'Bienvenidos', -65536, 1), (0, 'c', 'Oculto', -1, 0)")
                Dim pantalla As p_pantalla = Arrancar()
                Assert.True(pantalla.flagConectado)
                ' Only rows with estado 1 reach the band, sorted by orden, so Bienvenidos (1)
                ' comes before Turno (2) and Oculto is left out.
                Assert.Equal({"Bienvenidos", "Turno"}, pantalla.mensajes.Elements.Select(Function(el) el.Text))
                Assert.Equal(Color.Red.ToArgb, pantalla.mensajes.Elements(0).ForeColor.ToArgb)

                Dim config As p_configurar = Configurar(pantalla)
                ' The band's width is a percentage of the display's: at 1920 pixels, 40 gives 768
                ' and 50 gives 960. The toggle always makes a change.
                config.mensajesWidth.Value = If(config.mensajesWidth.Value = 50, 40, 50)
                Assert.Equal(CInt(pantalla.Width * config.mensajesWidth.Value / 100), pantalla.mensajes.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub Recargar_videos_lista_los_archivos_de_las_extensiones_permitidas_y_los_reproduce()
        Run(Sub()
                Preparar()
                For Each archivo As String In {"b.avi", "a.mp4", "c.txt"}
                    IO.File.WriteAllText(IO.Path.Combine(Carpeta, archivo), "")
                Next
                ' The patterns are separated by "|", and the trailing bar leaves an empty pattern
                ' that must add no file; c.txt matches neither pattern.
                Ajustes.extensionesVideo = "*.mp4|*.avi|"
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                Evento(config.Button2, "OnClick")
                ' The list shows file names without their extensions.
                Assert.Equal({"a", "b"}, config.ListBox1.Items.Cast(Of String))
                ' The player reports playing only when its playlist has items, so this also shows
                ' that the files reached the playlist.
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, pantalla.playercontrol.playState)

                config.volumen.Value = 30
                ' Setting Value does not raise Scroll, so the event is raised to carry 30 to the
                ' player's volume.
                Evento(config.volumen, "OnScroll")
                Assert.Equal(30, pantalla.playercontrol.settings.volume)
                Evento(config.PictureBox9, "OnClick")
                Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, pantalla.playercontrol.playState)
            End Sub)
    End Sub

    <Fact>
    Public Sub Un_ticket_de_este_grupo_se_muestra_con_el_separador_y_se_lee_una_vez()
        Run(Sub()
                Preparar()
                ' Group 1 makes CA3 this display's ticket, while ZZ9 belongs to group 2 and must
                ' not appear.
                Ajustes.idpantalla = 1
                Ajustes.separador = "-"
                Ajustes.Lectura = True
                ' <ticket> is replaced by the ticket spelled out, "CA3" becoming "C,A, 3", and
                ' <servicio> by the puesto, which gives ",ticket, C,A, 3, pasar a escritorio 2".
                Ajustes.Lecturaplantilla = ",ticket, <ticket>, pasar a <servicio>"
                Ajustes.ultimo_ticket = "0"
                Dim pantalla As p_pantalla = Arrancar()
                Sql("INSERT INTO tickets (ticket, puesto, idpantalla) VALUES ('CA3', 'escritorio 2', 1), ('ZZ9', 'caja 1', 2)")
                ' The display's timer brings the new call; a later reload does not read it again.
                Esperar(8000, Function() pantalla.PanelTickets.Controls.Count > 0)
                ' The separator gets a space on each side: "CA3 - escritorio 2".
                Assert.Equal({"CA3 - escritorio 2"}, pantalla.PanelTickets.Controls.Cast(Of Control).Select(Function(c) c.Text))
                pantalla.cargarTickets(True)
                Esperar(5000, Function() Llamadas("espeak").Length > 0)
                ' The extra pause gives an unwanted second reading time to be recorded before the
                ' calls are counted.
                Esperar(300)
                Assert.Equal(1, Llamadas("espeak").Length)
                Assert.EndsWith("-- ,ticket, C,A, 3, pasar a escritorio 2", Llamadas("espeak")(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Los_tickets_de_ejemplo_siguen_al_separador_y_al_quitarlos_vuelven_los_llamados()
        Run(Sub()
                Preparar()
                Ajustes.idpantalla = 1
                Sql("INSERT INTO tickets (ticket, puesto, idpantalla) VALUES ('CA3', 'escritorio 2', 1)")
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                config.MostrarTicketsEjemplo.Checked = True
                ' Changing the separator redraws the example tickets at once, each joined by " =>
                ' ".
                config.TicketsSeparador.Text = "=>"
                Assert.True(pantalla.PanelTickets.Controls.Count > 1)
                Assert.All(pantalla.PanelTickets.Controls.Cast(Of Control), Sub(c) Assert.Contains(" => ", c.Text))
                config.MostrarTicketsEjemplo.Checked = False
                ' Unchecking the examples brings back only the real call, already using the new
                ' separator.
                Assert.Equal({"CA3 => escritorio 2"}, pantalla.PanelTickets.Controls.Cast(Of Control).Select(Function(c) c.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub Un_prediseno_reparte_la_pantalla_y_el_tamano_de_una_imagen_se_conserva()
        Run(Sub()
                Preparar()
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' Double-clicking this preset gives the player 60% of the display's width, the
                ' tickets 38% and the band 10% of its height; at 1920 by 1080 that is 1152, 730
                ' (729.6 rounded) and 108.
                Evento(config.PictureBox2, "OnDoubleClick")
                Assert.Equal(CInt(pantalla.Width * 60 / 100), pantalla.playercontrol.Width)
                Assert.Equal(CInt(pantalla.Width * 38 / 100), pantalla.PanelTickets.Width)
                Assert.Equal(CInt(pantalla.Height * 10 / 100), pantalla.mensajes.Height)

                config.imagen1Visible.Checked = True
                ' Toggling between 20 and 25 always changes the value, and picture 1's width
                ' follows as that percentage of the display.
                config.imagen1size.Value = If(config.imagen1size.Value = 20, 25, 20)
                Dim valor As Integer = config.imagen1size.Value
                Assert.True(pantalla.PictureBox1.Visible)
                Assert.Equal(CInt(pantalla.Width * valor / 100), pantalla.PictureBox1.Width)

                ' A file chosen for one picture is not given to the next one when its dialog is cancelled.
                Dim archivo As String = IO.Path.Combine(Carpeta, "logo.png")
                ' A 1 by 1 bitmap is enough to give the file dialog a real image file to return.
                Using imagen As New Bitmap(1, 1)
                    imagen.Save(archivo)
                End Using
                Dim imagen2 As String = Ajustes.imagen2Image
                ' The next file dialog is answered with Open and this file, so picture 1's setting
                ' must become its path.
                Contestar("Open", archivo)
                Evento(config.imagen1Boton, "OnClick")
                Assert.Equal(archivo, Ajustes.imagen1Image)
                ' Cancelling picture 2's dialog must leave both its setting and its text box as
                ' they were, rather than taking picture 1's file.
                Contestar("Cancel")
                Evento(config.Imagen2Boton, "OnClick")
                Assert.Equal(imagen2, Ajustes.imagen2Image)
                Assert.Equal(imagen2, config.imagen2Image.Text)
                config.Close()
                ' A configuration window opened after closing must show the size chosen before.
                Assert.Equal(valor, Configurar(pantalla).imagen1size.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Los_valores_regionales_dejan_el_canal_4_en_NTSC_M_en_la_pantalla()
        Run(Sub()
                Preparar("TV")
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' The regional defaults button tunes channel 4 with NTSC M and previews into the
                ' display's TV panel.
                Evento(config.btnConfigPredet, "OnClick")
                Assert.Equal(4, pantalla.capture.Tuner.Channel)
                Assert.Equal(DShowNET.AnalogVideoStandard.NTSC_M, pantalla.capture.dxUtils.VideoStandard)
                Assert.Same(pantalla.panelTV, pantalla.capture.PreviewWindow)
                Assert.True(pantalla.panelTV.Visible)
                ' The panel's height is videoHeight percent of the display's height.
                Assert.Equal(CInt(pantalla.Height * Ajustes.videoHeight / 100), pantalla.panelTV.Height)
            End Sub)
    End Sub

    <Fact>
    Public Sub Mostrar_TV_marcado_muestra_la_captura_y_desmarcado_la_detiene()
        Run(Sub()
                Preparar("TV")
                Ajustes.MostrarTV = True
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' MostrarTV starts True, so unchecking is a real change, and the capture must stop
                ' showing.
                config.chkMostrarTV.Checked = False
                Assert.False(Muestra(pantalla.panelTV))
                config.chkMostrarTV.Checked = True
                Assert.True(pantalla.panelTV.Visible)
                Assert.True(Muestra(pantalla.panelTV))
            End Sub)
    End Sub

    <Fact>
    Public Sub La_vista_previa_sintoniza_el_canal_elegido_y_mide_el_panel_en_la_pantalla()
        Run(Sub()
                Preparar("TV")
                Ajustes.idpantalla = 1
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' Detecting fills the device and source lists that the next two lines choose from.
                Evento(config.btnDetectarTV, "OnClick")
                config.cboVideoDevices.SelectedIndex = 0
                config.cboVideoSources.SelectedIndex = 0
                config.TvCanal.Value = 7
                ' Button1 previews channel 7 in the configuration's own panel, while the display's
                ' TV panel stays sized to videoWidth percent.
                Evento(config.Button1, "OnClick")
                Assert.Equal(7, pantalla.capture.Tuner.Channel)
                Assert.Same(config.Panel1, pantalla.capture.PreviewWindow)
                Assert.Equal(CInt(pantalla.Width * Ajustes.videoWidth / 100), pantalla.panelTV.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub En_modo_video_detectar_lista_las_fuentes_y_cada_vista_previa_libera_la_anterior()
        Run(Sub()
                Preparar()
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                Evento(config.btnDetectarTV, "OnClick")
                Assert.Equal({"Tuner", "Composite"}, config.cboVideoSources.Items.Cast(Of String))

                ' With no device chosen the preview fails; the error is logged and the cursor is back.
                Evento(config.Button1, "OnClick")
                Dim log As String = IO.File.ReadAllText(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Ajustes.logs, Now.ToString("yyyyMMdd") & ".log"))
                Assert.Contains("Error:(Button1_Click)", log)
                Assert.Equal(Cursors.Arrow, config.Cursor)

                config.cboVideoDevices.SelectedIndex = 0
                config.cboVideoSources.SelectedIndex = 0
                Evento(config.Button1, "OnClick")
                ' Each preview makes a new capture, and the earlier capture must lose its preview
                ' window.
                Dim primera As DirectX.Capture.Capture = pantalla.capture
                Evento(config.Button1, "OnClick")
                Assert.Null(primera.PreviewWindow)
                Assert.Same(config.Panel1, pantalla.capture.PreviewWindow)
            End Sub)
    End Sub

    <Fact>
    Public Sub Con_una_tarjeta_sin_sintonizador_se_libera_la_anterior_y_cambiar_canal_o_pais_no_cierra_el_programa()
        Run(Sub()
                Preparar("TV")
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                Evento(config.btnDetectarTV, "OnClick")
                Dim anterior As DirectX.Capture.Capture = pantalla.capture
                ' Device 1 offers only Composite, and choosing it releases the capture made during
                ' detection.
                config.cboVideoDevices.SelectedIndex = 1
                Assert.Null(anterior.PreviewWindow)
                Assert.Equal({"Composite"}, config.cboVideoSources.Items.Cast(Of String))

                config.TvCanal.Value = If(config.TvCanal.Value = 9, 10, 9)
                ' The new channel is saved to the settings even though this card has no tuner.
                Assert.Equal(CInt(config.TvCanal.Value), Ajustes.TvCanal)
                ' The only check here is that changing NumericUpDown2 raises no exception to the
                ' test.
                config.NumericUpDown2.Value += 1
            End Sub)
    End Sub

    <Fact>
    Public Sub Cerrar_la_pantalla_libera_la_captura()
        Run(Sub()
                Preparar("TV")
                Dim pantalla As p_pantalla = Arrancar()
                Dim captura As DirectX.Capture.Capture = pantalla.capture
                Assert.True(Muestra(pantalla.panelTV))
                pantalla.Close()
                ' Closing the display must take the preview window away from the capture it held.
                Assert.Null(captura.PreviewWindow)
            End Sub)
    End Sub
End Class
