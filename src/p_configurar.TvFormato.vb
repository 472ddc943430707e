' Pushes the TV-capture options chosen on this form to the shared capture object in p_pantalla and
' saves them in My.Settings. Both handlers do nothing until FlagConfigCargada is set and TV mode
' is checked.
Partial Public Class p_configurar
    Inherits System.Windows.Forms.Form

    Public Enum tipoPantalla
        TV = 0
        Video = 1
    End Enum

    Private Sub cboFrameSizes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFrameSizes.SelectedIndexChanged
        If FlagConfigCargada And Me.ModoPantallaTV.Checked Then
            Try
                Select Case Me.cboFrameSizes.SelectedItem.ToString
                    Case "NTSC 720x480"
                        p_pantalla.capture.FrameSize = New Size(720, 480)
                    Case "PAL 720x576"
                        p_pantalla.capture.FrameSize = New Size(720, 576)
                    Case "PAL 640x480"
                        p_pantalla.capture.FrameSize = New Size(640, 480)
                    Case "PAL 768x576"
                        p_pantalla.capture.FrameSize = New Size(768, 576)
                End Select
                ' Saves the size the capture object reports after the assignment, not the chosen
                ' text.
                My.Settings.TvFrameSize = p_pantalla.capture.FrameSize
            Catch ex As Exception
                log.WriteToLog("Error:(cboFrameSizes_SelectedIndexChanged)")
                log.WriteToLog(ex)
            End Try
        End If
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        ' The capture and tuner checks short-circuit, so a missing tuner skips both the assignment
        ' and the save.
        If FlagConfigCargada And Me.ModoPantallaTV.Checked AndAlso Not p_pantalla.capture Is Nothing AndAlso Not p_pantalla.capture.Tuner Is Nothing Then
            p_pantalla.capture.Tuner.CountryCode = Convert.ToInt32(Me.NumericUpDown2.Value)
            ' Runs after the tuner assignment, so a throw there leaves the setting unsaved.
            My.Settings.TvCountryCode = Convert.ToInt32(Me.NumericUpDown2.Value)
        End If
    End Sub
End Class
