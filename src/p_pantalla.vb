Imports MySqlConnector

'Pantalla de la sala de espera: videos o TV, la banda de mensajes, los tickets llamados y las imágenes.
Public Class p_pantalla

    ''' <summary>
    ''' Shared by every instance, and each method below that catches an exception writes a line
    ''' naming itself before the exception, so each failure takes two entries in the log.
    ''' </summary>
    Private Shared log As New ApplicationLogFile(ApplicationLogFile.DateEncodingType.YYYYMMDD, True, DateFormat.GeneralDate)
    ''' <summary>
    ''' One synthesizer is reused for every ticket, and SpeakAsync queues what it is given, so
    ''' several new tickets found in one tick are read one after another.
    ''' </summary>
    Private lector As New System.Speech.Synthesis.SpeechSynthesizer
    ' Mientras se ven los tickets de ejemplo, el reloj no los reemplaza.
    Private ticketsEjemplo As Boolean
    ''' <summary>
    ''' This sets both the SQL LIMIT and the number of labels shown, and it also limits what is read
    ''' aloud: if seven tickets (ids 41 to 47) are called between two ticks, only 43 to 47 are
    ''' fetched, so 41 and 42 are never spoken.
    ''' </summary>
    Private Const cantidadTickets As Integer = 5

    ''' <summary>
    ''' Set only in p_pantalla_Load from testConexion; the timer polls for tickets only while it is
    ''' True.
    ''' </summary>
    Public flagConectado As Boolean
    ''' <summary>
    ''' Shadows hides the inherited Control.Capture, because Visual Basic names ignore case. The
    ''' field stays Nothing until cargarTV(True) builds a capture from the saved settings.
    ''' </summary>
    Public Shadows capture As DirectX.Capture.Capture
    ''' <summary>
    ''' The device list is read once, when the form is created, and My.Settings.TvVideoInputDevice
    ''' is an index into it.
    ''' </summary>
    Public filters As New DirectX.Capture.Filters
    Public Playlist As WMPLib.IWMPPlaylist

    Public Sub New()
        InitializeComponent()
        ' A playlist exists from construction on, even in TV mode; cargarVideos replaces it with a
        ' new one each time.
        Playlist = playercontrol.newPlaylist("videos", "")
    End Sub

    Private Sub p_pantalla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Como en configurar_Load, la conexión guardada reemplaza a la de la aplicación.
            My.Settings.ConnectionString = My.Settings.conexion
            flagConectado = testConexion()
            iniciar_pantalla()
            ' Without a connection, the message strip and the ticket panel stay empty.
            If flagConectado Then actualizar()
            ' This runs after iniciar_pantalla, so in TV mode it overrides the mostrarVideo
            ' visibility applied there.
            If My.Settings.ModoPantalla = "TV" Then
                playercontrol.Visible = False
                cargarTV(True)
                panelTV.Visible = True
            Else
                cargarVideos(True)
            End If
            ' The timer starts even when there is no connection, but timerTickets_Tick checks
            ' flagConectado before it queries.
            timerTickets.Start()
        Catch ex As Exception
            log.WriteToLog("Error:(p_pantalla_Load)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub p_pantalla_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        p_configurar.ExitCapture()
        ' La configuración se cierra con la pantalla; Mono no puede liberarla después de terminar el programa.
        p_configurar.Close()
        ' Assigning Nothing to the default instance disposes it, so a later use of p_configurar
        ' creates a new form.
        My.Forms.p_configurar = Nothing
    End Sub

    'doble clic en cualquier parte de la pantalla abre la configuración
    Private Sub abrirConfiguracion(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, PanelPrincipal.DoubleClick, mensajes.DoubleClick, playercontrol.DoubleClick, panelTV.DoubleClick, PanelTickets.DoubleClick, PictureBox1.DoubleClick, PictureBox2.DoubleClick, PictureBox3.DoubleClick, PictureBox4.DoubleClick
        p_configurar.Show()
        ' Activate brings the window forward when Show finds it already open.
        p_configurar.Activate()
    End Sub

    Private Function testConexion() As Boolean
        Try
            ' Only the connection of the messages table adapter is tested; cargarTickets uses its
            ' own MySQL connection string, and a failure there is logged by cargarTickets.
            Dim mensajesAdapter As New ds_configTableAdapters.mensajesTableAdapter
            mensajesAdapter.Connection.Open()
            mensajesAdapter.Connection.Close()
            Return True
        Catch ex As Exception
            log.WriteToLog("Error:(testconexion)")
            log.WriteToLog(ex)
            Return False
        End Try
    End Function

    'aplica el diseño guardado: monitor, colores, tamaños (en % de la pantalla) e imágenes
    Public Sub iniciar_pantalla()
        Try
            Dim monitores() As Screen = Screen.AllScreens
            Dim indice As Integer = CInt(Val(My.Settings.pantalla))
            ' A setting that is not a number, or names a monitor that does not exist, falls back
            ' to the first monitor: with two monitors, "2" becomes index 0.
            If indice < 0 OrElse indice >= monitores.Length Then indice = 0
            ' The form is made Normal first because Bounds does not move a maximized window;
            ' maximizing afterwards fills the chosen monitor.
            WindowState = FormWindowState.Normal
            Bounds = monitores(indice).Bounds
            WindowState = FormWindowState.Maximized

            BackColor = Color.Purple
            PanelPrincipal.BackColor = Color.Transparent
            For Each parte As Control In New Control() {PictureBox1, PictureBox2, PictureBox3, PictureBox4, mensajes, PanelTickets}
                parte.BackColor = My.Settings.colorFondo
            Next

            ' The percentages apply to the maximized form size: with a width of 1920 and
            ' mensajesWidth 50, the strip is 960 pixels wide.
            mensajes.Size = New Size(CInt(Width * My.Settings.mensajesWidth / 100), CInt(Height * My.Settings.mensajesHeight / 100))
            playercontrol.Size = New Size(CInt(Width * My.Settings.videoWidth / 100), CInt(Height * My.Settings.videoHeight / 100))
            ' The TV panel takes the player's size, so the layout is the same in either mode.
            panelTV.Size = playercontrol.Size
            PanelTickets.Size = New Size(CInt(Width * My.Settings.ticketsWidth / 100), CInt(Height * My.Settings.ticketsHeight / 100))

            ' Unlike the panels, the pictures use fixed pixel sizes from the settings.
            PictureBox1.Size = My.Settings.imagen1Size
            PictureBox2.Size = My.Settings.imagen2Size
            PictureBox3.Size = My.Settings.imagen3Size
            PictureBox4.Size = My.Settings.imagen4Size
            PictureBox1.ImageLocation = My.Settings.imagen1Image
            PictureBox2.ImageLocation = My.Settings.imagen2Image
            PictureBox3.ImageLocation = My.Settings.imagen3Image
            PictureBox4.ImageLocation = My.Settings.imagen4Image
            PictureBox1.Visible = My.Settings.imagen1Visible
            PictureBox2.Visible = My.Settings.imagen2Visible
            PictureBox3.Visible = My.Settings.imagen3Visible
            PictureBox4.Visible = My.Settings.imagen4Visible

            mensajes.Visible = My.Settings.mostrarMensajes
            playercontrol.Visible = My.Settings.mostrarVideo
        Catch ex As Exception
            log.WriteToLog("Error:(iniciar_pantalla)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Public Sub actualizar()
        cargarMensajes(True)
        cargarTickets(True)
    End Sub

    'los mensajes activos, por orden, cada uno en su color
    Public Sub cargarMensajes(ByVal cargar As Boolean)
        Try
            ' The strip is cleared first, so calling with cargar False leaves it empty.
            mensajes.Elements.Clear()
            If cargar Then
                Dim tabla As New ds_config.mensajesDataTable
                Dim mensajesAdapter As New ds_configTableAdapters.mensajesTableAdapter
                mensajesAdapter.Fill(tabla)
                ' One Font, in pixels, is shared by every message.
                Dim fuente As New Font(My.Settings.mensajes_font, CSng(My.Settings.mensajes_size), FontStyle.Bold, GraphicsUnit.Pixel)
                ' Only rows with estado True are shown, sorted by orden.
                For Each fila As DataRow In tabla.Select("estado = True", "orden")
                    ' The color is stored as an ARGB integer, so -65536 (FFFF0000) gives opaque
                    ' red; a null color uses mensajes_color.
                    Dim color As Integer = If(IsDBNull(fila("color")), CInt(My.Settings.mensajes_color), CInt(fila("color")))
                    mensajes.Elements.Add(New MarqueControl.Entity.TextElement With {.Text = fila("texto").ToString, .ForeColor = Drawing.Color.FromArgb(color), .Font = fuente})
                Next
                mensajes.Speed = My.Settings.mensajes_velocidad
            End If
            mensajes.Invalidate()
        Catch ex As Exception
            log.WriteToLog("Error:(cargarMensajes)")
            log.WriteToLog(ex)
        End Try
    End Sub

    'los últimos tickets llamados a este grupo de pantalla; los nuevos se leen en voz alta
    Public Sub cargarTickets(ByVal cargar As Boolean)
        Try
            ' Every call ends example mode, so the timer starts refreshing again.
            ticketsEjemplo = False
            If Not cargar Then
                mostrarTickets(New List(Of String))
                Return
            End If
            Dim llamados As New DataTable
            Using cn As New MySqlConnection(My.Settings.colavirtualConnectionString1)
                ' The newest tickets come first because of id DESC, and the newest is shown at the
                ' top.
                Dim cmd As New MySqlCommand("SELECT id, ticket, puesto FROM tickets WHERE idpantalla = @idpantalla ORDER BY id DESC LIMIT @cantidad", cn)
                cmd.Parameters.AddWithValue("@idpantalla", My.Settings.idpantalla)
                cmd.Parameters.AddWithValue("@cantidad", cantidadTickets)
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(llamados)
                End Using
            End Using
            mostrarTickets(llamados.Rows.Cast(Of DataRow).Select(Function(f) lineaTicket(f("ticket").ToString, f("puesto").ToString)).ToList)

            ' Del más antiguo al más nuevo, para leerlos en el orden en que fueron llamados.
            Dim ultimo As Integer = CInt(Val(My.Settings.ultimo_ticket))
            ' With ultimo at 40 and ids 45 to 41 fetched, the loop reads 41, 42, 43, 44, 45 in
            ' that order and leaves ultimo at 45.
            For i As Integer = llamados.Rows.Count - 1 To 0 Step -1
                Dim fila As DataRow = llamados.Rows(i)
                If CInt(fila("id")) > ultimo Then
                    ' ultimo advances even when Lectura is off, so switching reading on later does
                    ' not announce tickets that were already called.
                    If My.Settings.Lectura Then leerTicket(fila("ticket").ToString, fila("puesto").ToString)
                    ultimo = CInt(fila("id"))
                End If
            Next
            ' The settings are saved only when the last id changes, not on every tick.
            If ultimo.ToString <> My.Settings.ultimo_ticket Then
                My.Settings.ultimo_ticket = ultimo.ToString
                My.Settings.Save()
            End If
        Catch ex As Exception
            log.WriteToLog("Error:(cargarTickets)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Public Sub MostrarTicketsEjemplo(ByVal mostrar As Boolean)
        If mostrar Then
            ticketsEjemplo = True
            ' Fixed sample lines, shown until MostrarTicketsEjemplo(False) or another
            ' cargarTickets call.
            mostrarTickets(New List(Of String) From {lineaTicket("CA3", "escritorio 2"), lineaTicket("CA2", "escritorio 1"), lineaTicket("CB1", "caja 3")})
        Else
            cargarTickets(True)
        End If
    End Sub

    'ticket, separador y puesto, como los muestra la lista
    Private Function lineaTicket(ByVal ticket As String, ByVal puesto As String) As String
        ' For example, "CA3" with separador "-" gives "CA3 - escritorio 2".
        Return ticket & " " & My.Settings.separador & " " & puesto
    End Function

    Private Sub mostrarTickets(ByVal lineas As List(Of String))
        PanelTickets.SuspendLayout()
        ' The list is copied first because disposing a label removes it from
        ' PanelTickets.Controls, which cannot change while it is being enumerated.
        For Each viejo As Control In PanelTickets.Controls.Cast(Of Control).ToList
            viejo.Dispose()
        Next
        For Each linea As String In lineas
            ' Texto con GDI+: con el otro modo, Mono deja estas etiquetas en blanco.
            Dim etiqueta As New Label With {.Text = linea, .AutoSize = True, .Font = My.Settings.ticketsFuente,
                .BorderStyle = My.Settings.ticketsBordes, .ForeColor = Color.White, .UseCompatibleTextRendering = True}
            ' Labels cover the panel, so each one needs the handler for a double click to open the
            ' settings.
            AddHandler etiqueta.DoubleClick, AddressOf abrirConfiguracion
            PanelTickets.Controls.Add(etiqueta)
        Next
        ' The panel is laid out once for all labels rather than once per label.
        PanelTickets.ResumeLayout()
    End Sub

    'la plantilla con <ticket> deletreado ("CA3" se lee "C,A, 3") y <puesto> o <servicio>
    Private Sub leerTicket(ByVal ticket As String, ByVal puesto As String)
        Dim deletreo As New System.Text.StringBuilder
        For i As Integer = 0 To ticket.Length - 1
            ' A comma goes between characters, and a comma plus a space goes where a digit follows
            ' a non-digit: "CA12" becomes "C,A, 1,2".
            If i > 0 Then deletreo.Append(If(Char.IsDigit(ticket(i)) And Not Char.IsDigit(ticket(i - 1)), ", ", ","))
            deletreo.Append(ticket(i))
        Next
        ' The settings are applied on every call, so changes take effect with the next ticket.
        lector.Volume = My.Settings.LecturaVolumen
        lector.Rate = My.Settings.LecturaVelocidad
        ' If this throws, cargarTickets stops before saving ultimo_ticket, so those tickets count
        ' as new again on the next tick.
        lector.SelectVoice(My.Settings.LecturaVoz)
        ' Both <puesto> and <servicio> are replaced with the same puesto value.
        lector.SpeakAsync(My.Settings.Lecturaplantilla.Replace("<ticket>", deletreo.ToString).Replace("<puesto>", puesto).Replace("<servicio>", puesto))
    End Sub

    Private Sub timerTickets_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerTickets.Tick
        If flagConectado And Not ticketsEjemplo Then cargarTickets(True)
    End Sub

    'lista de reproducción con los videos de la carpeta, por nombre
    Public Sub cargarVideos(ByVal cargar As Boolean)
        Try
            ' Playback stops first, so cargar False leaves the player stopped with its old
            ' playlist.
            playercontrol.Ctlcontrols.stop()
            If cargar Then
                Dim archivos As New List(Of String)
                ' extensionesVideo holds patterns separated by "|", such as "*.mp4|*.avi". Empty
                ' entries, such as one left by a trailing "|", are skipped, and only the top
                ' folder is searched.
                For Each patron As String In My.Settings.extensionesVideo.Split("|"c)
                    If patron <> "" Then archivos.AddRange(IO.Directory.GetFiles(My.Settings.multimedia, patron))
                Next
                ' All files are in one folder, so sorting by full path puts them in order of file
                ' name.
                archivos.Sort()
                Playlist = playercontrol.newPlaylist("videos", "")
                For Each archivo As String In archivos
                    Playlist.appendItem(playercontrol.newMedia(archivo))
                Next
                playercontrol.currentPlaylist = Playlist
                playercontrol.settings.volume = My.Settings.videoVolumen
                playercontrol.Ctlcontrols.play()
            End If
        Catch ex As Exception
            log.WriteToLog("Error:(cargarVideos)")
            log.WriteToLog(ex)
        End Try
    End Sub

    'captura de TV con el dispositivo, la fuente y la sintonía guardados
    Public Sub cargarTV(ByVal cargar As Boolean)
        Try
            ' Any earlier capture is stopped and released before a new one is made, so
            ' cargarTV(False) only shuts the preview down.
            If capture IsNot Nothing Then
                capture.Stop()
                capture.Dispose()
            End If
            If Not cargar Then Return
            ' The saved indices select the device and its source; an index out of range throws,
            ' and the exception is logged, leaving no preview.
            capture = New DirectX.Capture.Capture(filters.VideoInputDevices(My.Settings.TvVideoInputDevice), Nothing, True)
            capture.VideoSource = capture.VideoSources(My.Settings.TvVideoSource)
            capture.dxUtils.VideoStandard = My.Settings.TvVideoStandard
            capture.FrameSize = My.Settings.TvFrameSize
            ' The tuner settings apply only when the device has a tuner.
            If capture.Tuner IsNot Nothing Then
                capture.Tuner.InputType = My.Settings.TvInputType
                capture.Tuner.TuningSpace = My.Settings.TvTuningSpace
                capture.Tuner.CountryCode = My.Settings.TvCountryCode
                capture.Tuner.Channel = My.Settings.TvCanal
            End If
            ' The preview window is assigned last, once the source, standard, size and tuning are
            ' set.
            capture.PreviewWindow = panelTV
        Catch ex As Exception
            log.WriteToLog("Error:(cargarTV)")
            log.WriteToLog(ex)
        End Try
    End Sub

End Class
