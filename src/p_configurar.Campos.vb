' Partial class fields for the configuration form, with its constructor and cleanup. Every field
' is built in its declaration, so it is ready before InitializeComponent runs in New.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports MarqueControl.Entity
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Speech.AudioFormat
Imports DirectX.Capture

Partial Public Class p_configurar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every instance of this form writes through this one log object.
    ''' </summary>
    Private Shared log As New ApplicationLogFile(ApplicationLogFile.DateEncodingType.YYYYMMDD, True, DateFormat.GeneralDate)
    Private p_objSynth As New System.Speech.Synthesis.SpeechSynthesizer
    Private mensaje1 As New MarqueControl.Entity.TextElement
    ''' <summary>
    ''' Built from My.Settings when the form is constructed; CSng throws here, so the form cannot be
    ''' created, if mensajes_size is not numeric.
    ''' </summary>
    Private f As New System.Drawing.Font(My.Settings.mensajes_font, CSng(My.Settings.mensajes_size), FontStyle.Bold, GraphicsUnit.Pixel)
    Private FlagConfigCargada As Boolean = False

    Private filters As DirectX.Capture.Filters = New DirectX.Capture.Filters
    ''' <summary>
    ''' Starting tuning values, kept per form instance.
    ''' </summary>
    Private LastTvFrequency As Integer = 84000000
    Private DefaultCountryCode As Integer = 591
    Private DefaultTuningSpace As Integer = 1

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call, never from the
            ' finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base form still disposes even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
