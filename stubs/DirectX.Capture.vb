' Stand-in for the TV capture libraries DirectX.Capture and DShowNET, which drive a capture card
' through DirectShow. There is no DirectShow and no card here, so this makes no video: the cards
' are read from the environment variable CAPTURE_DEVICES ("Tarjeta A=Tuner,Composite;Tarjeta B=Composite",
' a card with a source named Tuner has a tuner), and while a capture has a preview window and is not
' stopped, the window shows as text what the card would be showing.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DShowNET
    ' Values as DirectShow documents them.
    Public Enum AnalogVideoStandard
        NTSC_M = &H1
        NTSC_M_J = &H2
        NTSC_433 = &H4
        PAL_M = &H200
        PAL_N = &H400
    End Enum

    Public Enum TunerInputType
        Cable = 0
        Antenna = 1
    End Enum
End Namespace

Namespace DirectX.Capture

    Public Class Filter
        Public ReadOnly Property Name As String
        Friend ReadOnly Fuentes As String()

        Friend Sub New(nombre As String, fuentes As String())
            Name = nombre
            Me.Fuentes = fuentes
        End Sub
    End Class

    Public Class Source
        Public ReadOnly Property Name As String

        Friend Sub New(nombre As String)
            Name = nombre
        End Sub
    End Class

    Public Class Filters
        ' The cards of this machine, as CAPTURE_DEVICES names them.
        Public ReadOnly Property VideoInputDevices As New List(Of Filter)

        Public Sub New()
            Dim tarjetas As String = Environment.GetEnvironmentVariable("CAPTURE_DEVICES")
            If String.IsNullOrEmpty(tarjetas) Then Return
            For Each tarjeta As String In tarjetas.Split(";"c)
                Dim partes As String() = tarjeta.Split("="c)
                If partes(0).Trim = "" Then Continue For
                Dim fuentes As String() = If(partes.Length > 1, partes(1).Split(","c), New String() {})
                VideoInputDevices.Add(New Filter(partes(0).Trim, Array.ConvertAll(fuentes, Function(f) f.Trim)))
            Next
        End Sub
    End Class

    Public Class VideoUtils
        Friend Captura As Capture
        Private estandar As DShowNET.AnalogVideoStandard

        Public Property VideoStandard As DShowNET.AnalogVideoStandard
            Get
                Return estandar
            End Get
            Set(value As DShowNET.AnalogVideoStandard)
                estandar = value
                Captura.Mostrar()
            End Set
        End Property
    End Class

    Public Class Tuner
        Friend Captura As Capture
        Private pais, canal, frecuencia As Integer
        Private entrada As DShowNET.TunerInputType

        Public ReadOnly Property MinFrequency As Integer = 44000000
        Public ReadOnly Property MaxFrequency As Integer = 860000000

        Public Property CountryCode As Integer
            Get
                Return pais
            End Get
            Set(value As Integer)
                pais = value
                Captura.Mostrar()
            End Set
        End Property

        Public Property TuningSpace As Integer

        Public Property InputType As DShowNET.TunerInputType
            Get
                Return entrada
            End Get
            Set(value As DShowNET.TunerInputType)
                entrada = value
                Captura.Mostrar()
            End Set
        End Property

        Public Property Channel As Integer
            Get
                Return canal
            End Get
            Set(value As Integer)
                canal = value
                Captura.Mostrar()
            End Set
        End Property

        Public Sub SetFrequency(hz As Integer)
            frecuencia = hz
            Captura.Mostrar()
        End Sub
    End Class

    Public Class Capture
        Implements IDisposable

        Public ReadOnly Property VideoDevice As Filter
        Public ReadOnly Property dxUtils As New VideoUtils
        Public ReadOnly Property Tuner As Tuner
        Private fuentes As List(Of Source)
        Private fuente As Source
        Private tamano As New Size(640, 480)
        Private ventana As Control
        Private detenida As Boolean = True

        Public Sub New(videoDevice As Filter, audioDevice As Filter, preview As Boolean)
            If videoDevice Is Nothing Then Throw New ArgumentNullException(NameOf(videoDevice))
            Me.VideoDevice = videoDevice
            dxUtils.Captura = Me
            If Array.IndexOf(videoDevice.Fuentes, "Tuner") >= 0 Then Tuner = New Tuner With {.Captura = Me}
            If VideoSources.Count > 0 Then fuente = VideoSources(0)
        End Sub

        ' Set to Nothing, the next read asks the card for its sources again.
        Public Property VideoSources As List(Of Source)
            Get
                If fuentes Is Nothing Then fuentes = VideoDevice.Fuentes.Select(Function(f) New Source(f)).ToList
                Return fuentes
            End Get
            Set(value As List(Of Source))
                fuentes = value
            End Set
        End Property

        Public Property VideoSource As Source
            Get
                Return fuente
            End Get
            Set(value As Source)
                fuente = value
                Mostrar()
            End Set
        End Property

        Public Property FrameSize As Size
            Get
                Return tamano
            End Get
            Set(value As Size)
                tamano = value
                Mostrar()
            End Set
        End Property

        ' A window given starts the preview there.
        Public Property PreviewWindow As Control
            Get
                Return ventana
            End Get
            Set(value As Control)
                If ventana IsNot Nothing Then
                    RemoveHandler ventana.Paint, AddressOf Pintar
                    ventana.Invalidate()
                End If
                ventana = value
                detenida = value Is Nothing
                If ventana IsNot Nothing Then AddHandler ventana.Paint, AddressOf Pintar
                Mostrar()
            End Set
        End Property

        ''' <summary>
        ''' Here, Stop only marks the capture as stopped and repaints, so the window shows its own
        ''' background again; the library's Stop halts the DirectShow graph.
        ''' </summary>
        Public Sub [Stop]()
            detenida = True
            Mostrar()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            PreviewWindow = Nothing
        End Sub

        ' What the card would be showing.
        Private Function Descripcion() As String
            Dim texto As String = VideoDevice.Name & vbCrLf &
                "Fuente: " & If(fuente Is Nothing, "", fuente.Name) & vbCrLf &
                "Norma: " & dxUtils.VideoStandard.ToString & vbCrLf &
                "Cuadro: " & tamano.Width & "x" & tamano.Height
            If Tuner IsNot Nothing Then
                texto &= vbCrLf & "Canal: " & Tuner.Channel & vbCrLf &
                    "Entrada: " & Tuner.InputType.ToString & vbCrLf &
                    "País: " & Tuner.CountryCode
            End If
            Return texto
        End Function

        Friend Sub Mostrar()
            If ventana IsNot Nothing Then ventana.Invalidate()
        End Sub

        Private Sub Pintar(sender As Object, e As PaintEventArgs)
            If detenida Then Return
            e.Graphics.Clear(Color.Black)
            e.Graphics.DrawString(Descripcion(), SystemFonts.DefaultFont, Brushes.White, 10, 10)
        End Sub
    End Class

End Namespace
