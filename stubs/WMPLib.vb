' Stand-in for Windows Media Player (WMPLib and its Windows Forms control AxWMPLib), a COM player
' that does not exist here. It decodes nothing: it keeps the playlist, the volume and the play
' state, and while it plays it writes the current item's name on its surface.
Imports System.Drawing
Imports System.Windows.Forms

Namespace WMPLib

    ''' <summary>
    ''' The real WMPPlayState also has transitional values such as buffering, transitioning and
    ''' ready, but this enum has only these four, so playState never reports them.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Interface IWMPMedia
        ReadOnly Property name As String
    End Interface

    Public Interface IWMPPlaylist
        ReadOnly Property count As Integer
        ReadOnly Property Item(lIndex As Integer) As IWMPMedia
        Sub appendItem(pIWMPMedia As IWMPMedia)
    End Interface

    Public Class IWMPSettings
        Public Property volume As Integer
    End Class

    Public Class IWMPControls
        Friend Reproductor As AxWMPLib.AxWindowsMediaPlayer

        Public Sub play()
            Reproductor.playState = If(Reproductor.currentPlaylist IsNot Nothing AndAlso Reproductor.currentPlaylist.count > 0,
                WMPPlayState.wmppsPlaying, WMPPlayState.wmppsStopped)
        End Sub

        Public Sub [stop]()
            Reproductor.playState = WMPPlayState.wmppsStopped
        End Sub
    End Class

    Friend Class Medio
        Implements IWMPMedia
        Private ReadOnly archivo As String

        Friend Sub New(url As String)
            archivo = url
        End Sub

        ' The file's name without the extension.
        Public ReadOnly Property name As String Implements IWMPMedia.name
            Get
                Return IO.Path.GetFileNameWithoutExtension(archivo)
            End Get
        End Property
    End Class

    Friend Class ListaDeReproduccion
        Implements IWMPPlaylist
        Private ReadOnly medios As New List(Of IWMPMedia)

        Public ReadOnly Property count As Integer Implements IWMPPlaylist.count
            Get
                Return medios.Count
            End Get
        End Property

        Public ReadOnly Property Item(lIndex As Integer) As IWMPMedia Implements IWMPPlaylist.Item
            Get
                Return medios(lIndex)
            End Get
        End Property

        Public Sub appendItem(pIWMPMedia As IWMPMedia) Implements IWMPPlaylist.appendItem
            medios.Add(pIWMPMedia)
        End Sub
    End Class

End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control

        Public ReadOnly Property settings As New WMPLib.IWMPSettings
        Public ReadOnly Property Ctlcontrols As New WMPLib.IWMPControls
        Private lista As WMPLib.IWMPPlaylist
        Private playStateActual As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public Sub New()
            Ctlcontrols.Reproductor = Me
            BackColor = Color.Black
            ForeColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored and the playlist always starts empty, whereas the real player
        ''' names the playlist bstrName and can load it from bstrURL.
        ''' </summary>
        Public Function newPlaylist(bstrName As String, bstrURL As String) As WMPLib.IWMPPlaylist
            Return New WMPLib.ListaDeReproduccion
        End Function

        Public Function newMedia(bstrURL As String) As WMPLib.IWMPMedia
            Return New WMPLib.Medio(bstrURL)
        End Function

        Public Property currentPlaylist As WMPLib.IWMPPlaylist
            Get
                Return lista
            End Get
            Set(value As WMPLib.IWMPPlaylist)
                lista = value
                Invalidate()
            End Set
        End Property

        Public Property playState As WMPLib.WMPPlayState
            Get
                Return playStateActual
            End Get
            Friend Set(value As WMPLib.WMPPlayState)
                playStateActual = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If playStateActual = WMPLib.WMPPlayState.wmppsPlaying Then
                TextRenderer.DrawText(e.Graphics, lista.Item(0).name, Font, ClientRectangle, ForeColor,
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

End Namespace
