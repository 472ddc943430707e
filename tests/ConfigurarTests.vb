' The configuration's jobs: opening, the connection, the messages, the reading test, monitors,
' logs and closing.
<Collection("Ui")>
Public Class ConfigurarTests

    <Fact>
    Public Sub Abrir_con_la_base_conectada_llena_los_controles()
        Run(Sub()
                Preparar()
                ' -65536 is the ARGB value of Color.Red, as the display's start-up test asserts,
                ' and estado 1 is the value that test keeps on the band.
                Sql("INSERT INTO mensajes (orden, nombre, texto, color, estado) VALUES (1, 'a', 'Bienvenidos', -65536, 1)")
                Dim config As p_configurar = Configurar(Arrancar())
                ' With the prepared connection, the status bar reads "Conectado..." and the
                ' messages table holds the one inserted row, whose text appears in the bound text
                ' box.
                Assert.Equal("Conectado...", config.lbl_statusbar.Text)
                Assert.Equal(1, config.Ds_config.mensajes.Rows.Count)
                Assert.Equal("Bienvenidos", config.TextoTextBox.Text)
                Assert.NotEmpty(config.TicketVoces.Items)
                Assert.NotEmpty(config.list_pantallas.Items)
                Assert.True(config.ModoPantallaVideo.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub Cambiar_la_conexion_cancelada_la_conserva_y_aceptada_la_guarda_y_recarga()
        Run(Sub()
                Preparar()
                Dim mala As String = "Data Source=localhost;Initial Catalog=colavirtual;User ID=nadie"
                ' The setting is replaced before the display starts, so the display and the
                ' configuration both open on this string and fail, as the status text and
                ' flagConectado show.
                Ajustes.conexion = mala
                Sql("INSERT INTO mensajes (orden, nombre, texto, color, estado) VALUES (1, 'a', 'Bienvenidos', -65536, 1)")
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                Assert.Equal("Error al conectar a la Base de datos!", config.lbl_statusbar.Text)
                Assert.False(pantalla.flagConectado)

                ' The answer is registered ahead of the click that opens the dialog; Cancel must
                ' leave the saved string as it was, even though the dialog's box was set to the
                ' good one.
                Responder(DialogResult.Cancel, Conexion)
                config.btnCambiarConexion.PerformClick()
                Assert.Equal(mala, Ajustes.conexion)

                ' Accepting saves the dialog's string, reconnects and reloads both the
                ' configuration's messages and the display's band, so the one inserted row shows
                ' up in each.
                Responder(DialogResult.OK, Conexion)
                config.btnCambiarConexion.PerformClick()
                Assert.Equal(Conexion, Ajustes.conexion)
                Assert.Equal("Conectado...", config.lbl_statusbar.Text)
                Assert.Equal(1, config.Ds_config.mensajes.Rows.Count)
                Assert.True(pantalla.flagConectado)
                Assert.Equal({"Bienvenidos"}, pantalla.mensajes.Elements.Select(Function(el) el.Text))
            End Sub)
    End Sub

    ' Answers the connection dialog, once it is open, as a user would.
    Private Sub Responder(respuesta As DialogResult, cadena As String)
        AlAbrirse(Function(f) TypeOf f Is SQL_Connection_Dialog.SQL_Connection_Dialog,
                  Sub(dialogo)
                      CType(dialogo, SQL_Connection_Dialog.SQL_Connection_Dialog).ConnectionString = cadena
                      dialogo.DialogResult = respuesta
                  End Sub)
    End Sub

    <Fact>
    Public Sub Un_mensaje_agregado_junto_a_otros_se_guarda_y_luego_se_modifica_y_se_borra()
        Run(Sub()
                Preparar()
                For Each texto As String In {"Uno", "Dos", "Tres"}
                    ' @p0 gives both the text and, through LENGTH, its order: Uno and Dos get 3
                    ' and Tres gets 4.
                    Sql("INSERT INTO mensajes (orden, nombre, texto, color, estado) VALUES (LENGTH(@p0), 'a', @p0, -65536, 1)", texto)
                Next
                ' Each row becomes all of its columns joined by "|", ordered by id, so the final
                ' comparison covers ids and every value, not only the texts.
                Dim filasGuardadas = Function() Filas("SELECT * FROM mensajes ORDER BY id").Rows.Cast(Of DataRow).Select(Function(f) String.Join("|", f.ItemArray)).ToArray
                Dim guardados As String() = filasGuardadas()
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                config.TabControl1.SelectedTab = config.Mensajes
                config.BindingNavigatorAddNewItem.PerformClick()
                ' Three rows were loaded, so the added row is at position 4 in the navigator.
                Assert.Equal("4", config.BindingNavigatorPositionItem.Text)
                Teclear(config.NombreTextBox, "nuevo")
                Teclear(config.TextoTextBox, "Cuatro")
                ' "x" goes in first so the order box briefly holds a non-number; the saved row
                ' below must still carry 7.
                Teclear(config.OrdenTextBox, "x")
                Teclear(config.OrdenTextBox, "7")
                Teclear(config.ColorTextBox, "-256")
                config.MensajesBindingNavigatorSaveItem.PerformClick()
                Dim nuevo As DataTable = Filas("SELECT nombre, texto, orden, color, estado FROM mensajes WHERE nombre = 'nuevo'")
                ' estado was never typed, yet the saved row must come back True.
                Assert.Equal({"nuevo", "Cuatro", 7, -256, True}, nuevo.Rows(0).ItemArray)

                ' Editing reloads the display's band, which shows what is saved.
                config.BindingNavigatorMoveFirstItem.PerformClick()
                ' Moving to the first row and back to the last leaves the new row current before
                ' its text is edited.
                config.BindingNavigatorMoveLastItem.PerformClick()
                config.TextoTextBox.Text = "Pase adelante"
                ' The new row's order 7 puts it after the others, whose orders are 3, 3 and 4.
                Assert.Equal({"Uno", "Dos", "Tres", "Cuatro"}, pantalla.mensajes.Elements.Select(Function(el) el.Text))
                config.MensajesBindingNavigatorSaveItem.PerformClick()
                Assert.Equal("Pase adelante", Filas("SELECT texto FROM mensajes WHERE nombre = 'nuevo'").Rows(0)(0))

                config.BindingNavigatorDeleteItem.PerformClick()
                config.MensajesBindingNavigatorSaveItem.PerformClick()
                ' After the new row is deleted and saved, the table must match the snapshot taken
                ' before the display started, ids included.
                Assert.Equal(guardados, filasGuardadas())
            End Sub)
    End Sub

    ' Types into a text box key by key, as a user does.
    Private Sub Teclear(caja As TextBox, texto As String)
        ' Each prefix is assigned in turn, so TextChanged fires once per character: "Cuatro" gives
        ' six changes.
        For i As Integer = 1 To texto.Length
            caja.Text = texto.Substring(0, i)
        Next
    End Sub

    <Fact>
    Public Sub Ocultar_los_mensajes_y_cambiar_su_velocidad_llega_a_la_banda()
        Run(Sub()
                Preparar()
                Ajustes.mensajes_size = "48"
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' Checking before unchecking makes the change to False happen whatever state the
                ' box was loaded with.
                config.chkMostrarMensajes.Checked = True
                config.chkMostrarMensajes.Checked = False
                Assert.False(pantalla.mensajes.Visible)
                Assert.False(Ajustes.mostrarMensajes)
                ' Toggling between 990 and 970 always changes the value; the band's Speed is 1000
                ' minus its timer interval, so 990 means one pixel every 10 milliseconds.
                config.velocidadMensajes.Value = If(config.velocidadMensajes.Value = 990, 970, 990)
                ' Setting Value in code does not raise a TrackBar's Scroll event, so the event is
                ' raised here to reach the handler.
                Evento(config.velocidadMensajes, "OnScroll")
                Assert.Equal(config.velocidadMensajes.Value, pantalla.mensajes.Speed)

                ' The font dialog works in points; accepted unchanged, the size in pixels stays.
                Contestar("OK")
                Evento(config.mensajes_font, "OnClick")
                ' Accepting the font dialog unchanged must give back the same "48", so converting
                ' pixels to points and back must not drift.
                Assert.Equal("48", Ajustes.mensajes_size)
            End Sub)
    End Sub

    <Fact>
    Public Sub La_prueba_de_lectura_habla_con_la_voz_el_volumen_y_la_velocidad_elegidos()
        Run(Sub()
                Preparar()
                Dim config As p_configurar = Configurar(Arrancar())
                ' Rate 2 becomes espeak-ng's -s 175 + 15 × 2 = 205, volume 80 becomes -a 80, and
                ' the voice name keeps its space.
                config.TicketVoces.SelectedItem = "Spanish (Spain)"
                config.TicketVolumen.Value = 80
                config.TicketVelocidad.Value = 2
                config.TicketTextoPrueba.Text = "C,A, 3"
                Evento(config.btnPrueba, "OnClick")
                ' Speech runs as a separate process chained on a task without waiting, so the test
                ' polls for up to five seconds before reading the recorded call.
                Esperar(5000, Function() Llamadas("espeak").Length > 0)
                Assert.Equal({"-a 80 -s 205 -v Spanish (Spain) -- C,A, 3"}, Llamadas("espeak"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Elegir_un_monitor_lleva_la_pantalla_a_el_y_lo_guarda()
        Run(Sub()
                Preparar()
                Dim pantalla As p_pantalla = Arrancar()
                Dim config As p_configurar = Configurar(pantalla)
                ' Resetting to -1 first makes selecting 0 a real change, so SelectedIndexChanged
                ' fires even if the first monitor was already selected.
                config.list_pantallas.SelectedIndex = -1
                config.list_pantallas.SelectedIndex = 0
                Assert.Equal("0", config.txt_pantalla.Text)
                Assert.Equal("0", Ajustes.pantalla)
                ' Choosing the first monitor stores its index as text and moves the display onto
                ' that screen's full bounds.
                Assert.Equal(Screen.AllScreens(0).Bounds, pantalla.Bounds)
            End Sub)
    End Sub

    <Fact>
    Public Sub Un_error_de_un_manejador_queda_en_el_log_del_dia_y_el_boton_abre_su_carpeta()
        Run(Sub()
                Preparar()
                Dim config As p_configurar = Configurar(Arrancar())
                ' The TV stop handler fails here; its error goes to a file named after today's
                ' date in yyyyMMdd form with a .log extension, under the application data folder.
                Evento(config.btnStopTV, "OnClick")
                Dim carpeta As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Ajustes.logs)
                Dim log As String = IO.File.ReadAllText(IO.Path.Combine(carpeta, Now.ToString("yyyyMMdd") & ".log"))
                Assert.Contains("Error:(btnStopTV_Click)", log)
                ' The log holds the stack trace line of the failing handler, not just the message.
                Assert.Contains("at FilaVirtual_videos.p_configurar.btnStopTV_Click", log)

                ' PerformButtonClick clicks the button part of the split button, and opening the
                ' folder is recorded as a call to explorer.
                config.botAbrirLogs.PerformButtonClick()
                Esperar(5000, Function() Llamadas("explorer").Length > 0)
                ' The recorded path may end in a slash, so the slash is trimmed before comparing
                ' with the folder.
                Assert.Equal(carpeta, Llamadas("explorer")(0).TrimEnd("/"c))
            End Sub)
    End Sub

    <Fact>
    Public Sub Cerrar_la_configuracion_guarda_lo_que_los_manejadores_no_guardaron()
        Run(Sub()
                Preparar()
                Dim config As p_configurar = Configurar(Arrancar())
                ' Toggling between 960 and 965 always changes the value, and the scroll event that
                ' follows carries it to the band.
                config.velocidadMensajes.Value = If(config.velocidadMensajes.Value = 960, 965, 960)
                Evento(config.velocidadMensajes, "OnScroll")
                Dim valor As Integer = config.velocidadMensajes.Value
                config.Close()
                ' Reload reads the settings back from storage, so the value must have been saved
                ' when the window closed, not only held in memory.
                Ajustes.Reload()
                Assert.Equal(valor, Ajustes.mensajes_velocidad)
            End Sub)
    End Sub
End Class
