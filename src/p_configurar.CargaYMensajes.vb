' Holds the load, persistence and event-handling logic of the configuration window for the display
' form p_pantalla. On load it copies the stored connection string, tests the database through
' testConexion and, only if that succeeds, fills every control from My.Settings through
' cargarDatos. Most handlers write one setting, often save it at once, and then push the change to
' p_pantalla by reloading its messages, videos or TV view. Connection state is shared through
' p_pantalla.flagConectado and the persisted intentosConexion counter, and any setting not saved
' by its handler is still written when the window closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.Speech.Synthesis
Imports System.Speech
Imports System.Collections.ObjectModel

Partial Public Class p_configurar
    Inherits System.Windows.Forms.Form

#Region "Carga de Controles"
    'Carga de pantalla
    Private Sub configurar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure during load is only logged, so the window still opens, with empty controls
        ' if the setup fails.
        Try
            ' The stored connection string is copied into ConnectionString before the test, so
            ' both settings hold the same value when testConexion runs.
            My.Settings.ConnectionString = My.Settings.conexion
            Me.Text = "Configurar - " & My.Settings.empresa & " " & Application.ProductVersion
            ' KeyPreview lets the form see key events before the focused control does.
            Me.KeyPreview = True

            ' Controls are filled only when the database answers; otherwise the status bar keeps
            ' the error text set by testConexion.
            If testConexion() Then
                cargarDatos(True)
            End If

        Catch ex As Exception
            log.WriteToLog("Error:(load)")
            log.WriteToLog(ex)
        End Try

    End Sub

    'cuando la ventana es cerrada.
    Private Sub p_configurar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Handlers that change a setting without saving it, such as velocidadMensajes_Scroll, are
        ' persisted here.
        My.Settings.Save()
    End Sub

#End Region

#Region "Variable de pantalla"

    'verifica si la conexion a la base de datos esta disponible.
    Protected Function testConexion() As Boolean
        ' Opening and closing a connection from a new mensajes adapter is the whole test; no query
        ' is run. Success resets the persisted retry counter to 0 and each failure adds one, so
        ' the counter holds the number of consecutive failures. Both outcomes also update
        ' p_pantalla.flagConectado, which the display form shares.
        Try
            Dim mensajes As New ds_configTableAdapters.mensajesTableAdapter

            mensajes.Connection.Open()
            mensajes.Connection.Close()
            lbl_statusbar.Text = "Conectado..."
            My.Settings.intentosConexion = 0
            p_pantalla.flagConectado = True
            Return True

        Catch ex As Exception

            p_pantalla.flagConectado = False
            My.Settings.intentosConexion += 1
            lbl_statusbar.Text = "Error al conectar a la Base de datos!"
            log.WriteToLog(TimeOfDay.ToString & " Error en :(testconexion)")
            log.WriteToLog(ex)
            Return False
        End Try
    End Function

    'carga datos en todos los controles
    Protected Sub cargarDatos(ByVal cargar As Boolean)
        Try

            ' With cargar True every control is set from My.Settings and the mensajes table is
            ' filled. With False only the table is cleared.
            If cargar Then
                Me.Text = "Configurar - v." & My.Application.Info.Version.ToString
                mensajesHeight.Value = My.Settings.mensajesHeight
                mensajesWidth.Value = My.Settings.mensajesWidth
                VideosHeight.Value = My.Settings.videoHeight
                VideosWidth.Value = My.Settings.videoWidth

                ticketsHeight.Value = My.Settings.ticketsHeight
                ticketsWidth.Value = My.Settings.ticketsWidth
                imagen1Image.Text = My.Settings.imagen1Image
                imagen2Image.Text = My.Settings.imagen2Image
                imagen3Image.Text = My.Settings.imagen3Image
                imagen4Image.Text = My.Settings.imagen4Image

                imagen1Visible.Checked = My.Settings.imagen1Visible
                imagen2Visible.Checked = My.Settings.imagen2Visible
                imagen3Visible.Checked = My.Settings.imagen3Visible
                imagen4Visible.Checked = My.Settings.imagen4Visible
                imagen1size.Value = My.Settings.imagen1scroll
                imagen2size.Value = My.Settings.imagen2scroll
                imagen3size.Value = My.Settings.imagen3scroll
                imagen4size.Value = My.Settings.imagen4scroll

                TextBox1.Text = My.Settings.multimedia

                ' The ticket font is stored as a Font object, whereas the message font is kept as
                ' a separate name and pixel size, which is why the two labels are built
                ' differently.
                lblFuenteTickets.Text = My.Settings.ticketsFuente.FontFamily.Name & " " & My.Settings.ticketsFuente.Size.ToString
                lblFuenteMensajes.Text = My.Settings.mensajes_font & " " & My.Settings.mensajes_size

                chkMostrarVideo.Checked = My.Settings.mostrarVideo
                chkMostrarMensajes.Checked = My.Settings.mostrarMensajes
                velocidadMensajes.Value = My.Settings.mensajes_velocidad

                volumen.Value = My.Settings.videoVolumen

                txt_pantalla.Text = My.Settings.pantalla

                ' The message grid is bound to Ds_config.mensajes, so this Fill is what fills the
                ' grid.
                MensajesTableAdapter.Fill(Me.Ds_config.mensajes)
                list_pantallas.Items.Clear()
                ' The list is filled in Screen.AllScreens order, so a list index is also a screen
                ' index; list_pantallas_SelectedIndexChanged relies on this.
                Dim scrs() As Screen = Screen.AllScreens

                For Each Screen As Screen In scrs
                    list_pantallas.Items.Add(Screen.DeviceName)
                Next

                txt_pantalla.Text = My.Settings.pantalla

                'TICKETS
                TicketsLeerlostickets.Checked = My.Settings.Lectura
                TicketsSeparador.Text = My.Settings.separador
                TicketVoces.Items.Clear()
                TicketsBorde.Checked = My.Settings.ticketsBordeMostrar

                ' Only voices installed on the machine are offered, listed by name.
                Dim voces As ReadOnlyCollection(Of InstalledVoice) = p_objSynth.GetInstalledVoices

                For Each voz As InstalledVoice In voces
                    TicketVoces.Items.Add(voz.VoiceInfo.Name)
                Next

                TicketVelocidad.Value = My.Settings.LecturaVelocidad
                TicketVolumen.Value = My.Settings.LecturaVolumen
                TicketPlantilla.Text = My.Settings.Lecturaplantilla

                chkMostrarVideo.Checked = My.Settings.mostrarVideo
                chkMostrarTV.Checked = My.Settings.MostrarTV

                txtExtensionesVideo.Text = My.Settings.extensionesVideo

                TvCanal.Value = My.Settings.TvCanal

                fondo.Text = My.Settings.colorFondo.ToString
                ColorfondoDialog.Color = My.Settings.colorFondo

                ' Only the exact value "TV" selects TV mode. Any other value, including an empty
                ' one, falls back to video mode.
                If My.Settings.ModoPantalla = "TV" Then
                    ModoPantallaTV.Checked = True
                    TabPantalla.SelectedTab = tabTV
                Else
                    ModoPantallaVideo.Checked = True
                    TabPantalla.SelectedTab = tabVideo
                End If

                CargarPlayList()

            Else
                Ds_config.mensajes.Clear()
            End If

            ' The flag is set on both branches but is skipped if an exception is thrown first.
            FlagConfigCargada = True
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(cargarDatos)")
            log.WriteToLog(ex)
        End Try
    End Sub

    'Cambia el origen de datos para los cargos
    Private Sub btnCambiarConexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarConexion.Click

        ' Cancel leaves every setting unchanged. On OK the new string is saved to both settings
        ' before the test, so it is kept even if the test then fails.
        Dim cambiarConfig As New SQL_Connection_Dialog.SQL_Connection_Dialog
        Try
            cambiarConfig.ConnectionString = My.Settings.colavirtualConnectionString1
            cambiarConfig.Title = "Probar conexión"
            Dim cambiar = cambiarConfig.ShowDialog
            If cambiar = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            My.Settings.ConnectionString = cambiarConfig.ConnectionString
            My.Settings.conexion = cambiarConfig.ConnectionString
            My.Settings.Save()
            If (testConexion()) Then

                ' On success the controls and p_pantalla are refreshed. On failure p_pantalla
                ' reloads messages and tickets with False, as cargarDatos does with its own table.
                cargarDatos(True)
                actualizarMensajes(True)
                p_pantalla.actualizar()
            Else

                p_pantalla.cargarMensajes(False)
                p_pantalla.cargarTickets(False)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            log.WriteToLog(TimeOfDay.ToString & "Error en configurar conexion:(btnCambiarConexion_Click)")
            log.WriteToLog(ex)
        End Try

    End Sub


#End Region

#Region "Configurar mensajes"
    'actualiza los mensajes en el formulario p_pantalla
    Private Sub actualizarMensajes(ByVal cargar As Boolean)
        ' Selection changes, text edits, and font and colour changes all go through here to reload
        ' the messages shown on p_pantalla.
        p_pantalla.cargarMensajes(True)
    End Sub

    'Muestra u oculta los mensajes 
    Private Sub chkMostrarMensajes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostrarMensajes.CheckedChanged
        ' The change is shown on p_pantalla at once and saved straight away.
        My.Settings.mostrarMensajes = chkMostrarMensajes.Checked
        p_pantalla.mensajes.Visible = chkMostrarMensajes.Checked
        My.Settings.Save()
    End Sub
    'Esta sub es el calculo de dimension y fuente para los mensajes
    Private Sub mensajes_font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mensajes_font.Click
        Try
            ' The dialog is seeded with a bold font built in pixels, so f.Size / f.SizeInPoints
            ' gives the pixels-per-point ratio. For example, at 96 dpi a 20 px font is 15 pt, a
            ' ratio of 20/15. If the user then picks 12 pt, the size stored is 12 × 20 / 15 = 16
            ' px.
            Dim f As New System.Drawing.Font(My.Settings.mensajes_font, My.Settings.mensajes_size, FontStyle.Bold, GraphicsUnit.Pixel)
            FontDialog1.Font = f
            res = FontDialog1.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ' The dialog gives points; the size is kept in pixels, as f was built.
                Dim tamano As Single = FontDialog1.Font.SizeInPoints * f.Size / f.SizeInPoints
                lblFuenteMensajes.Text = FontDialog1.Font.Name & " " & tamano
                My.Settings.mensajes_font = FontDialog1.Font.Name
                My.Settings.mensajes_size = tamano

                My.Settings.Save()
                actualizarMensajes(True)

            End If

        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(mensajes_font_Click)")
            log.WriteToLog(ex)
        End Try

    End Sub
    'Cuando cambias de registro en la tabla mensajes
    Private Sub MensajesDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MensajesDataGridView.SelectionChanged
        actualizarMensajes(True)
    End Sub

    Private Sub TextoTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoTextBox.TextChanged
        actualizarMensajes(True)
    End Sub
    'Cambiar el scroll de los mensajes dinamicos
    Private Sub velocidadMensajes_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles velocidadMensajes.Scroll
        ' The speed is applied to p_pantalla at once but only saved when the window closes.
        My.Settings.mensajes_velocidad = velocidadMensajes.Value
        p_pantalla.cargarMensajes(True)
    End Sub
    'Color de FOndo.
    Private Sub btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_color.Click
        Try
            res = ColorfondoDialog.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then

                ' The colour is stored as a packed ARGB integer with alpha in the high byte, so
                ' opaque colours are negative; for example, pure red is -65536.
                ColorTextBox.Text = ColorfondoDialog.Color.ToArgb
                My.Settings.mensajes_color = ColorfondoDialog.Color.ToArgb

                My.Settings.Save()
                actualizarMensajes(True)

            End If

        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(btn_color_Click)")
            log.WriteToLog(ex)
        End Try

    End Sub
#End Region

#Region "Multimedia"

#Region "Mensajes"
    Private Sub MensajesBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MensajesBindingNavigatorSaveItem.Click
        Try
            ' The order matters. Validate commits the focused control's edit, EndEdit commits the
            ' current row to the dataset, and only then does UpdateAll write the dataset's changes
            ' to the database. Skipping either of the first two steps would leave the last edit
            ' unsaved.
            Me.Validate()
            Me.MensajesBindingSource.EndEdit()
            Me.TableAdapterManager.UpdateAll(Me.Ds_config)
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(MensajesBindingNavigatorSaveItem_Click)")
            log.WriteToLog(ex)
        End Try

    End Sub
    'Un mensaje agregado pasa a ser el registro actual, como en Windows (Mono no mueve la posición).
    Private Sub MensajesBindingSource_ListChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles MensajesBindingSource.ListChanged
        ' The IsNew check limits this to rows created by AddNew that are still pending, not to
        ' rows loaded by Fill.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso CType(MensajesBindingSource(e.NewIndex), DataRowView).IsNew Then MensajesBindingSource.Position = e.NewIndex
    End Sub
#End Region

#Region "Videos"
    Private Sub btnCarpetaVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarpetaVideos.Click
        Try
            ' The chosen folder is saved as the multimedia path, and p_pantalla reloads its videos
            ' from it right away.
            If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                TextBox1.Text = FolderBrowserDialog1.SelectedPath
                My.Settings.multimedia = FolderBrowserDialog1.SelectedPath
                My.Settings.Save()
                p_pantalla.cargarVideos(True)

            End If
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(btnCarpetaVideos_Click)")
            log.WriteToLog(ex)
        End Try

    End Sub

    Private Sub volumen_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles volumen.Scroll
        My.Settings.videoVolumen = volumen.Value
        ' The volume is applied to the running player at once and saved in the same step.
        p_pantalla.playercontrol.settings.volume = volumen.Value
        My.Settings.Save()
    End Sub

#End Region

#End Region

#Region "Tickets"

    Private Sub Play(ByVal modo As tipoPantalla)
        ' TV mode stops the videos, hides the player and sizes the TV panel as a percentage of
        ' p_pantalla. For example, a height of 1080 with videoHeight 50 gives 540. The Double
        ' result is rounded when it is assigned to the integer size.
        If modo = tipoPantalla.TV Then
            p_pantalla.cargarVideos(False)
            p_pantalla.playercontrol.Visible = False

            p_pantalla.cargarTV(True)

            p_pantalla.panelTV.Visible = True
            p_pantalla.panelTV.Height = p_pantalla.Height * My.Settings.videoHeight / 100
            p_pantalla.panelTV.Width = p_pantalla.Width * My.Settings.videoWidth / 100
        Else

            ' Video mode first stops any running capture and detaches its preview window, so the
            ' TV feed no longer draws while the player is shown again.
            If p_pantalla.capture IsNot Nothing Then
                p_pantalla.capture.Stop()
                p_pantalla.capture.PreviewWindow = Nothing
            End If
            p_pantalla.playercontrol.Visible = True
            p_pantalla.cargarVideos(True)
            p_pantalla.panelTV.Visible = False
        End If

    End Sub

#Region "configurar Pantalla Show"
    'cambia la posicion de la pantalla para ver los videos y los tickets
    Private Sub list_pantallas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_pantallas.SelectedIndexChanged


        Try
            Dim pantallas() As Screen = Screen.AllScreens

            For Each Screen As Screen In pantallas

                ' Device names are compared after trimming; on a match the list index, which
                ' follows AllScreens order, becomes the saved screen.
                If Screen.DeviceName.Trim = list_pantallas.SelectedItem.ToString Then
                    txt_pantalla.Text = list_pantallas.SelectedIndex
                    ' The window is restored to Normal before the move and maximized afterwards,
                    ' so that it fills the newly chosen monitor.
                    p_pantalla.WindowState = System.Windows.Forms.FormWindowState.Normal
                    MoveToMonitor(list_pantallas.SelectedIndex)
                    p_pantalla.WindowState = System.Windows.Forms.FormWindowState.Maximized
                    My.Settings.pantalla = list_pantallas.SelectedIndex
                    My.Settings.Save()
                End If

            Next

        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString & "Error:(list_pantallas_SelectedIndexChanged)")
            log.WriteToLog(ex)
        End Try

    End Sub

#End Region

#End Region

#Region "NAVI CAMARA"
    Private Sub txtExtensionesVideo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExtensionesVideo.TextChanged
        ' The extensions are saved on every keystroke, but videos are reloaded only when Button2
        ' is clicked.
        My.Settings.extensionesVideo = txtExtensionesVideo.Text
        My.Settings.Save()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reloads the videos on p_pantalla using the current folder and extensions, then refreshes
        ' this window's playlist.
        p_pantalla.cargarVideos(True)
        CargarPlayList()
    End Sub

#End Region

End Class
