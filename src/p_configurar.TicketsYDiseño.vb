' Handles the settings window's controls for spoken ticket reading, ticket appearance, screen
' layout and images. Each change is written to My.Settings and pushed straight to the display form
' p_pantalla. Most handlers follow the same path: read the control, apply it to p_pantalla, store
' it, call Save, and pass any exception to log.WriteToLog. Size sliders hold percentages of the
' display's width or height. The layout presets only set slider values and check boxes, so their
' ValueChanged and CheckedChanged handlers do the resizing and saving, and double-clicks or F2
' move this window to the next monitor.
Imports System.Drawing.Text
Imports WMPLib

Partial Public Class p_configurar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills ListBox1 from the display's WMP playlist, so list positions match playlist positions.
    ''' </summary>
    Private Sub CargarPlayList()
        Try
            ' The list is emptied and refilled by name in playlist order.
            ListBox1.Items.Clear()
            If p_pantalla.Playlist.count > 0 Then
                ' Playlist items are indexed from 0 to count - 1, so the ListBox index of an entry
                ' is its playlist index.
                For intIndex As Integer = 0 To p_pantalla.Playlist.count - 1
                    ListBox1.Items.Add(p_pantalla.Playlist.Item(intIndex).name)
                Next
            End If
        Catch ex As Exception
            ' The context line and the exception are logged separately, and the caller sees no
            ' error; the list is left as filled up to the failing item.
            log.WriteToLog("Error:(cargarplaylist)")
            log.WriteToLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the chosen voice name. btnPrueba reads the voice from this setting, not from the
    ''' combo box, so the test plays the last stored voice.
    ''' </summary>
    Private Sub cboVoces_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketVoces.SelectedIndexChanged
        Try
            My.Settings.LecturaVoz = TicketVoces.Text
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(cboVoces_selectedindexchanged)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Plays a test reading with the current slider values rather than the stored ones, so the user
    ''' can hear a setting before or after moving it. It has no Try block, so an error from the
    ''' synthesizer is not caught here.
    ''' </summary>
    Private Sub btnPrueba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrueba.Click
        ' Asigno a la velocidad de habla y al volumen del objeto sintetizador 
        ' los valores de las barras de desplazamiento 
        p_objSynth.Volume = TicketVolumen.Value
        p_objSynth.Rate = TicketVelocidad.Value
        ' Selecciono la voz para el objeto Synth en base al 
        '  valor seleccionado en el Combobox 
        p_objSynth.SelectVoice(My.Settings.LecturaVoz)
        ' Genero la voz a partir del texto,
        p_objSynth.SpeakAsync(TicketTextoPrueba.Text)
    End Sub
    ''' <summary>
    ''' The Scroll event fires for user drags only, so setting TicketVolumen.Value in code does not
    ''' update the setting.
    ''' </summary>
    Private Sub trkVolumen_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketVolumen.Scroll
        My.Settings.LecturaVolumen = TicketVolumen.Value
        My.Settings.Save()
    End Sub
    Private Sub trkVelocidad_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketVelocidad.Scroll
        My.Settings.LecturaVelocidad = TicketVelocidad.Value
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so the template is saved once per character typed.
    ''' </summary>
    Private Sub txtTextoLectura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketPlantilla.TextChanged
        My.Settings.Lecturaplantilla = TicketPlantilla.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one does not call Save. Only a later My.Settings.Save call,
    ''' such as one from another handler, writes this value to disk.
    ''' </summary>
    Private Sub chk_leertickets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketsLeerlostickets.CheckedChanged
        My.Settings.Lectura = TicketsLeerlostickets.Checked
    End Sub
    ''' <summary>
    ''' Opens the font dialog preloaded with the stored ticket font and applies the new font only
    ''' when the user confirms with OK.
    ''' </summary>
    Private Sub tickets_font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tickets_font.Click
        Try
            FontDialog1.Font = My.Settings.ticketsFuente
            res = FontDialog1.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ' The label shows the name and point size, for example "Arial 24".
                lblFuenteTickets.Text = FontDialog1.Font.Name & " " & FontDialog1.Font.Size
                My.Settings.ticketsFuente = FontDialog1.Font
                My.Settings.Save()
                ' The display is re-initialised and the tickets are reloaded after the setting is
                ' saved, so anything these calls read from My.Settings already has the new font.
                p_pantalla.iniciar_pantalla()
                p_pantalla.cargarTickets(True)
            End If

        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(tickets_font_Click)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the separator on every keystroke. The example tickets are refreshed only while
    ''' MostrarTicketsEjemplo is checked, so the argument passed there is always True.
    ''' </summary>
    Private Sub separador_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketsSeparador.TextChanged
        Try
            My.Settings.separador = TicketsSeparador.Text
            My.Settings.Save()
            If MostrarTicketsEjemplo.Checked Then p_pantalla.MostrarTicketsEjemplo(MostrarTicketsEjemplo.Checked)

        Catch ex As Exception
            log.WriteToLog("Error:(tickets_separador)")
            log.WriteToLog(ex)
        End Try
    End Sub

  
    ''' <summary>
    ''' Keeps two settings in step: the BorderStyle to apply, either FixedSingle or None, and a
    ''' Boolean copy of the check box.
    ''' </summary>
    Private Sub TicketsBorde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketsBorde.CheckedChanged
       
        Try
            If TicketsBorde.Checked Then
                My.Settings.ticketsBordes = BorderStyle.FixedSingle
            Else
                My.Settings.ticketsBordes = BorderStyle.None
            End If
            My.Settings.ticketsBordeMostrar = TicketsBorde.Checked
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(tickets_borde)")
            log.WriteToLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Passes both states through, so unchecking the box hides the example tickets again.
    ''' </summary>
    Private Sub MostrarTicketsEjemplo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MostrarTicketsEjemplo.CheckedChanged
        p_pantalla.MostrarTicketsEjemplo(MostrarTicketsEjemplo.Checked)
    End Sub

  
    ''' <summary>
    ''' Applies the chosen background colour to the display's four picture boxes, the messages area
    ''' and the tickets panel. The form itself gets a fixed Purple and the main panel gets
    ''' Transparent.
    ''' </summary>
    Private Sub btnColorFondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFondo.Click
        Try
            res = ColorfondoDialog.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                ' Color.ToString gives the "Color [Name]" or "Color [A=..., R=..., G=..., B=...]"
                ' text, not a hex code.
                fondo.Text = ColorfondoDialog.Color.ToString

                p_pantalla.BackColor = Color.Purple
                p_pantalla.PictureBox1.BackColor = ColorfondoDialog.Color
                p_pantalla.PictureBox2.BackColor = ColorfondoDialog.Color
                p_pantalla.PictureBox3.BackColor = ColorfondoDialog.Color
                p_pantalla.PictureBox4.BackColor = ColorfondoDialog.Color
                p_pantalla.mensajes.BackColor = ColorfondoDialog.Color
                p_pantalla.PanelTickets.BackColor = ColorfondoDialog.Color
                p_pantalla.PanelPrincipal.BackColor = Color.Transparent


                My.Settings.colorFondo = ColorfondoDialog.Color
                My.Settings.Save()
                ' Reload re-reads the stored values, so any setting changed in memory but not yet
                ' saved, such as the video sizes or Lectura, returns to its last saved value.
                My.Settings.Reload()
            End If
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(btnColorFondo_click)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to ValueChanged rather than Scroll, so it also runs when a layout preset sets the
    ''' value in code.
    ''' </summary>
    Private Sub mensajesWidth_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mensajesWidth.ValueChanged
        Try
            ' For example, 79 on a 1920-pixel-wide display gives 1920 * 79 / 100 = 1516.8, which
            ' CInt rounds to 1517.
            p_pantalla.mensajes.Width = CInt((p_pantalla.Width * mensajesWidth.Value) / 100)
            MensajesHorValor.Text = "Horizontal:" & mensajesWidth.Value.ToString
            My.Settings.mensajesWidth = mensajesWidth.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(mensajes_width_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub
    Private Sub mensajesHeight_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mensajesHeight.ValueChanged
        Try
            ' Height works the same way: 11 on a 1080-pixel-high display gives 118.8, which rounds
            ' to 119.
            p_pantalla.mensajes.Height = CInt((p_pantalla.Height * mensajesHeight.Value) / 100)
            MensajesVerValor.Text = "Vertical:" & mensajesHeight.Value.ToString
            My.Settings.mensajesHeight = mensajesHeight.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(mensajesHeight_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The video player and its panel get the same width, so they stay aligned. For example, 60 on
    ''' a 1920-pixel display gives 1152.
    ''' </summary>
    Private Sub VideoHoriz_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideosWidth.ValueChanged
        Try
            p_pantalla.playercontrol.Width = CInt((p_pantalla.Width * VideosWidth.Value) / 100)
            p_pantalla.panelTV.Width = CInt((p_pantalla.Width * VideosWidth.Value) / 100)
            VideoHorValor.Text = "Horizontal:" & VideosWidth.Value.ToString
            ' The setting is changed but not saved here, so it reaches disk only when another
            ' handler calls Save.
            My.Settings.videoWidth = VideosWidth.Value

        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(VideoHor_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The setting is stored without Save, as in VideoHoriz_Scroll. For example, 67 on a 1080-pixel
    ''' display gives 723.6, which rounds to 724.
    ''' </summary>
    Private Sub VideoVert_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideosHeight.ValueChanged
        Try
            p_pantalla.playercontrol.Height = CInt((p_pantalla.Height * VideosHeight.Value) / 100)
            p_pantalla.panelTV.Height = CInt((p_pantalla.Height * VideosHeight.Value) / 100)
            VideoVerValor.Text = "Vertical:" & VideosHeight.Value.ToString
            My.Settings.videoHeight = VideosHeight.Value
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(videoVert_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the tickets panel as a percentage of the display width. For example, 38 on 1920 gives
    ''' 729.6, which rounds to 730.
    ''' </summary>
    Private Sub ticketsHoriz_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ticketsWidth.ValueChanged
        Try
            p_pantalla.PanelTickets.Width = CInt((p_pantalla.Width * ticketsWidth.Value) / 100)
            TicketsHorValor.Text = "Horizontal:" & ticketsWidth.Value.ToString
            My.Settings.ticketsWidth = ticketsWidth.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(ticketsHor_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For example, 89 on a 1080-pixel display gives 961.2, which rounds to 961 pixels of panel
    ''' height.
    ''' </summary>
    Private Sub ticketsVert_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ticketsHeight.ValueChanged
        Try
            p_pantalla.PanelTickets.Height = CInt((p_pantalla.Height * ticketsHeight.Value) / 100)
            TicketsVerValor.Text = "Vertical:" & ticketsHeight.Value.ToString
            My.Settings.ticketsHeight = ticketsHeight.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog(TimeOfDay.ToString() & "Error:(tickets_vert)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This preset and the others below only set control values, so the ValueChanged and
    ''' CheckedChanged handlers resize p_pantalla and save. A handler does not run when a value
    ''' already equals the preset.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' This preset gives full-width messages, a video area of 99 by 67 percent, and a
        ' full-width ticket strip, with all four images hidden.
        mensajesWidth.Value = 100
        mensajesHeight.Value = 10

        VideosWidth.Value = 99
        VideosHeight.Value = 67


        ticketsWidth.Value = 100
        ticketsHeight.Value = 20

        imagen1Visible.Checked = False
        imagen2Visible.Checked = False
        imagen3Visible.Checked = False
        imagen4Visible.Checked = False


    End Sub
    ''' <summary>
    ''' Places video and tickets side by side: 60 percent plus 38 percent of the width, both 89
    ''' percent high.
    ''' </summary>
    Private Sub PictureBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick
        mensajesWidth.Value = 100
        mensajesHeight.Value = 10

        VideosWidth.Value = 60
        VideosHeight.Value = 89


        ticketsWidth.Value = 38
        ticketsHeight.Value = 89

        imagen1Visible.Checked = False
        imagen2Visible.Checked = False
        imagen3Visible.Checked = False
        imagen4Visible.Checked = False


    End Sub
    ''' <summary>
    ''' Image 1 is shown before its size is set, so the picture box is visible when
    ''' imagen1size_Scroll resizes it.
    ''' </summary>
    Private Sub PictureBox3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.DoubleClick
        imagen1Visible.Checked = True
        imagen1size.Value = 20

        mensajesWidth.Value = 70
        mensajesHeight.Value = 10

        VideosWidth.Value = 51
        VideosHeight.Value = 88


        ticketsWidth.Value = 48
        ticketsHeight.Value = 88

        imagen2Visible.Checked = False
        imagen3Visible.Checked = False
        imagen4Visible.Checked = False

    End Sub
    ''' <summary>
    ''' Like the side-by-side preset, but with narrower messages (79 percent) to leave room for
    ''' image 2 at 20 percent.
    ''' </summary>
    Private Sub PictureBox4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.DoubleClick
        mensajesWidth.Value = 79
        mensajesHeight.Value = 11

        VideosWidth.Value = 60
        VideosHeight.Value = 61


        ticketsWidth.Value = 38
        ticketsHeight.Value = 85

        imagen2Visible.Checked = True
        imagen2size.Value = 20

        imagen1Visible.Checked = False
        imagen3Visible.Checked = False
        imagen4Visible.Checked = False
    End Sub


    ''' <summary>
    ''' Image 2 is shown larger (38 percent) above full-width messages and a full-width ticket
    ''' strip.
    ''' </summary>
    Private Sub PictureBox5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.DoubleClick
        imagen2Visible.Checked = True
        imagen2size.Value = 38

        mensajesWidth.Value = 100
        mensajesHeight.Value = 11

        VideosWidth.Value = 61
        VideosHeight.Value = 65


        ticketsWidth.Value = 100
        ticketsHeight.Value = 21

        imagen1Visible.Checked = False
        imagen3Visible.Checked = False
        imagen4Visible.Checked = False
    End Sub

    ''' <summary>
    ''' Same layout as the PictureBox5 preset, but it shows image 3 instead of image 2.
    ''' </summary>
    Private Sub PictureBox6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.DoubleClick

        imagen3Visible.Checked = True
        imagen3size.Value = 38

        mensajesWidth.Value = 100
        mensajesHeight.Value = 11

        VideosWidth.Value = 61
        VideosHeight.Value = 65


        ticketsWidth.Value = 100
        ticketsHeight.Value = 21

        imagen1Visible.Checked = False
        imagen2Visible.Checked = False
        imagen4Visible.Checked = False


    End Sub

    ''' <summary>
    ''' Same video and message sizes as the two presets above, but the tickets are a
    ''' 38-by-65-percent block instead of a full-width strip, with image 4 shown.
    ''' </summary>
    Private Sub PictureBox7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.DoubleClick

        imagen4Visible.Checked = True
        imagen4size.Value = 38

        mensajesWidth.Value = 100
        mensajesHeight.Value = 11

        VideosWidth.Value = 61
        VideosHeight.Value = 65


        ticketsWidth.Value = 38
        ticketsHeight.Value = 65

        imagen1Visible.Checked = False
        imagen2Visible.Checked = False
        imagen3Visible.Checked = False

    End Sub

    ''' <summary>
    ''' The single entry point for switching monitors, used by the double-click handlers and F2, and
    ''' callable from elsewhere in the assembly.
    ''' </summary>
    Protected Friend Sub CambiarPantalla()

        MoveToNextMonitor()

    End Sub


    Private Sub p_configurar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.CambiarPantalla()
    End Sub

    Private Sub Videos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Videos.DoubleClick
        Me.CambiarPantalla()
    End Sub

    Private Sub Mensajes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mensajes.DoubleClick
        Me.CambiarPantalla()
    End Sub


    Private Sub Tickets_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tickets.DoubleClick
        Me.CambiarPantalla()
    End Sub

   
    Private Sub Diseño_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Diseño.DoubleClick
        Me.CambiarPantalla()
    End Sub

    ''' <summary>
    ''' F2 cycles this window to the next monitor, the same as double-clicking.
    ''' </summary>
    Private Sub p_configurar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then

            Me.CambiarPantalla()

        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub Label19_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.CambiarPantalla()
    End Sub

    ''' <summary>
    ''' Moves the form to the next screen in Screen.AllScreens, wrapping from the last back to the
    ''' first. The form's offset from its current screen's top-left corner is kept.
    ''' </summary>
    Private Sub MoveToNextMonitor()
        Try
            'Obtengo un array de todas las pantallas
            Dim myAllScreens() As Screen = Screen.AllScreens
            ' Determino en qué pantalla está el formulario
            Dim myCurrentScreen As Screen = Screen.FromControl(Me)
            ' Obtengo la siguiente pantalla, reiniciando el contador si llegase al final
            Dim myNextScreenIndex As Integer = Array.IndexOf(myAllScreens, myCurrentScreen) + 1
            ' For example, with two screens and the form on index 1, the next index 2 equals
            ' Length and wraps to 0.
            If myNextScreenIndex = myAllScreens.Length Then
                myNextScreenIndex = 0
            End If

            ' Ubicación relativa del formulario actual en su pantalla. 
            Dim myRelativeLocation As New Point()
            ' The offset is relative to the current screen. For example, a form at (2020, 50) on a
            ' screen at X 1920 has the offset (100, 50).
            myRelativeLocation.X = (Me.Location.X - myCurrentScreen.Bounds.X)
            myRelativeLocation.Y = (Me.Location.Y - myCurrentScreen.Bounds.Y)

            ' Determino dónde quedará el formulario en la nueva pantalla
            Dim myNewScreen As Screen = myAllScreens(myNextScreenIndex)
            Dim myNewLocation As New Point()
            ' The same offset is added to the new screen's origin. In the example, a new screen at
            ' (0, 0) puts the form at (100, 50).
            myNewLocation.X = (myNewScreen.Bounds.X + myRelativeLocation.X)
            myNewLocation.Y = (myNewScreen.Bounds.Y + myRelativeLocation.Y)

            ' Mantengo el formualio dentro de los límites de la pantalla
            If Not myNewScreen.Bounds.Contains(myNewLocation) Then
                ' The form is pulled back only when its top-left corner falls outside the new
                ' bounds. A right-side overflow puts its right edge on the screen's right edge; a
                ' left-side overflow puts it on the left edge.
                If myNewScreen.Bounds.Right < myNewLocation.X Then
                    myNewLocation.X = (myNewScreen.Bounds.Right - Me.Width)
                ElseIf myNewLocation.X < myNewScreen.Bounds.Left Then
                    myNewLocation.X = myNewScreen.Bounds.Left
                End If
                ' The vertical check mirrors the horizontal one: the form goes to the top edge, or
                ' its bottom edge is placed on the screen's bottom edge.
                If myNewLocation.Y < myNewScreen.Bounds.Top Then
                    myNewLocation.Y = myNewScreen.Bounds.Top
                ElseIf myNewScreen.Bounds.Bottom < myNewLocation.Y Then
                    myNewLocation.Y = (myNewScreen.Bounds.Bottom - Me.Height)
                End If
            End If

            ' Mantengo el formulario dentro de las dimensiones de la pantalla
            If Me.Width > myNewScreen.Bounds.Width Then
                ' The size is capped after the position is worked out, so a form larger than the
                ' new screen is shrunk to the screen's width or height.
                Me.Width = myNewScreen.Bounds.Width
            End If
            If Me.Height > myNewScreen.Bounds.Height Then
                Me.Height = myNewScreen.Bounds.Height
            End If

            ' Nueva ubicación
            Me.Location = myNewLocation
        Catch ex As Exception
            ' Failures are shown to the user in a message box and also logged.
            MessageBox.Show(ex.Message)
            log.WriteToLog("Error:(MoveToNextMonitor)")
            log.WriteToLog(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Moves the form to the screen at a given index in Screen.AllScreens and stores that index in
    ''' the pantalla setting.
    ''' </summary>
    Private Sub MoveToMonitor(ByVal vMonitor As Integer)
        Try
            'Obtengo un array de todas las pantallas
            Dim myAllScreens() As Screen = Screen.AllScreens
            ' Determino en qué pantalla está el formulario
            Dim myCurrentScreen As Screen = Screen.FromControl(Me)
            ' Obtengo la pantalla indicada, reiniciando el contador si llegase al final
            ' A value equal to the screen count wraps to 0. The offset is still measured from the
            ' screen the form is on now.
            Dim myNextScreenIndex As Integer = vMonitor
            ' Only a value equal to the count wraps. Larger or negative values make the array
            ' lookup below throw, and the Catch block reports that.
            If myNextScreenIndex = myAllScreens.Length Then
                myNextScreenIndex = 0
            End If

            ' Ubicación relativa del formulario actual en su pantalla. 
            Dim myRelativeLocation As New Point()
            ' The relative offset and the clamping work as in MoveToNextMonitor.
            myRelativeLocation.X = (Me.Location.X - myCurrentScreen.Bounds.X)
            myRelativeLocation.Y = (Me.Location.Y - myCurrentScreen.Bounds.Y)

            ' Determino dónde quedará el formulario en la nueva pantalla
            Dim myNewScreen As Screen = myAllScreens(myNextScreenIndex)
            Dim myNewLocation As New Point()
            myNewLocation.X = (myNewScreen.Bounds.X + myRelativeLocation.X)
            myNewLocation.Y = (myNewScreen.Bounds.Y + myRelativeLocation.Y)

            ' Mantengo el formualio dentro de los límites de la pantalla
            If Not myNewScreen.Bounds.Contains(myNewLocation) Then
                If myNewScreen.Bounds.Right < myNewLocation.X Then
                    myNewLocation.X = (myNewScreen.Bounds.Right - Me.Width)
                ElseIf myNewLocation.X < myNewScreen.Bounds.Left Then
                    myNewLocation.X = myNewScreen.Bounds.Left
                End If
                If myNewLocation.Y < myNewScreen.Bounds.Top Then
                    myNewLocation.Y = myNewScreen.Bounds.Top
                ElseIf myNewScreen.Bounds.Bottom < myNewLocation.Y Then
                    myNewLocation.Y = (myNewScreen.Bounds.Bottom - Me.Height)
                End If
            End If

            ' Mantengo el formulario dentro de las dimensiones de la pantalla
            If Me.Width > myNewScreen.Bounds.Width Then
                Me.Width = myNewScreen.Bounds.Width
            End If
            If Me.Height > myNewScreen.Bounds.Height Then
                Me.Height = myNewScreen.Bounds.Height
            End If
            ' The index is stored as a string and saved before the form moves, so the setting
            ' names the target screen even if setting Location failed.
            My.Settings.pantalla = CStr(myNextScreenIndex)
            My.Settings.Save()
            ' Nueva ubicación
            Me.Location = myNewLocation
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            log.WriteToLog("Error:(MoveToMonitor)")
            log.WriteToLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for an image file, starting in the program folder, and applies it to the display's
    ''' first picture box.
    ''' </summary>
    Private Sub imagen1Boton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen1Boton.Click
        Try
            If System.IO.Directory.Exists(Application.StartupPath) Then
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            End If
            res = OpenFileDialog1.ShowDialog()
            ' Cancel or an empty file name leaves the current image and setting unchanged.
            If res = Windows.Forms.DialogResult.OK And Not (OpenFileDialog1.FileName = String.Empty) Then
                imagen1Image.Text = OpenFileDialog1.FileName
                ' ImageLocation makes the picture box load the file from that path.
                p_pantalla.PictureBox1.ImageLocation = OpenFileDialog1.FileName
                My.Settings.imagen1Image = imagen1Image.Text
                My.Settings.Save()
            End If
        Catch ex As Exception
            ' Only the exception message is logged here, not the full exception.
            log.WriteToLog("Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Showing or hiding image 1 applies at once on the display and is saved. The layout presets
    ''' also run this by setting Checked.
    ''' </summary>
    Private Sub imagen1Visible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen1Visible.CheckedChanged
        Try
            p_pantalla.PictureBox1.Visible = imagen1Visible.Checked
            My.Settings.imagen1Visible = imagen1Visible.Checked
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(boton1_visible)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub imagen1size_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen1size.ValueChanged
        Try
            ' Both sides use the same percentage of the display, so the image keeps the display's
            ' aspect ratio. For example, 20 on a 1920x1080 display gives 384x216. The display
            ' uses this pixel size; the percentage is kept for the track bar.
            p_pantalla.PictureBox1.Size = New Size(CInt((p_pantalla.Width * imagen1size.Value) / 100), CInt((p_pantalla.Height * imagen1size.Value) / 100))
            imagen1EtiWidth.Text = "Tamaño:" & imagen1size.Value.ToString
            ' Both the pixel size and the percentage are stored. The pixel size depends on the
            ' display size at the moment the slider moved.
            My.Settings.imagen1Size = p_pantalla.PictureBox1.Size
            My.Settings.imagen1scroll = imagen1size.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(botoin1widht_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

   

    ''' <summary>
    ''' Works like imagen1Boton_Click, but for image 2 and PictureBox2.
    ''' </summary>
    Private Sub Imagen2Boton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imagen2Boton.Click
        Try
            If System.IO.Directory.Exists(Application.StartupPath) Then
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            End If
            res = OpenFileDialog1.ShowDialog()
            If res = Windows.Forms.DialogResult.OK And Not (OpenFileDialog1.FileName = String.Empty) Then
                imagen2Image.Text = OpenFileDialog1.FileName
                p_pantalla.PictureBox2.ImageLocation = OpenFileDialog1.FileName
                My.Settings.imagen2Image = imagen2Image.Text
                My.Settings.Save()
            End If
        Catch ex As Exception
            log.WriteToLog("Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Works like imagen1Visible_CheckedChanged, for image 2.
    ''' </summary>
    Private Sub imagen2Visible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen2Visible.CheckedChanged
        Try
            p_pantalla.PictureBox2.Visible = imagen2Visible.Checked
            My.Settings.imagen2Visible = imagen2Visible.Checked
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(imagen2_checked)")
            log.WriteToLog(ex)
        End Try
    End Sub

    Private Sub imagen2size_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen2size.ValueChanged
        Try
            ' Uses the same percentage-of-display sizing as image 1. For example, 38 on 1920x1080
            ' gives 729.6 by 410.4, which rounds to 730x410.
            p_pantalla.PictureBox2.Size = New Size(CInt((p_pantalla.Width * imagen2size.Value) / 100), CInt((p_pantalla.Height * imagen2size.Value) / 100))
            imagen2EtiWidth.Text = "Tamaño:" & imagen2size.Value.ToString
            My.Settings.imagen2Size = p_pantalla.PictureBox2.Size
            My.Settings.imagen2scroll = imagen2size.Value
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(imagen2width_scroll)")
            log.WriteToLog(ex)
        End Try
    End Sub

   

    ''' <summary>
    ''' Works like imagen1Boton_Click, but for image 3 and PictureBox3.
    ''' </summary>
    Private Sub Imagen3Boton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imagen3Boton.Click
        Try
            If System.IO.Directory.Exists(Application.StartupPath) Then
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            End If
            res = OpenFileDialog1.ShowDialog()
            If res = Windows.Forms.DialogResult.OK And Not (OpenFileDialog1.FileName = String.Empty) Then
                imagen3Image.Text = OpenFileDialog1.FileName
                p_pantalla.PictureBox3.ImageLocation = OpenFileDialog1.FileName
                My.Settings.imagen3Image = imagen3Image.Text
                My.Settings.Save()
            End If
        Catch ex As Exception
            log.WriteToLog("Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Works like imagen1Visible_CheckedChanged, for image 3. The PictureBox6 preset also runs it.
    ''' </summary>
    Private Sub imagen3Visible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagen3Visible.CheckedChanged
        Try
            p_pantalla.PictureBox3.Visible = imagen3Visible.Checked
            My.Settings.imagen3Visible = imagen3Visible.Checked
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error:(imagen3Visible_checked)")
            log.WriteToLog(ex)
        End Try
    End Sub

   
End Class
