Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost;Initial Catalog=colavirtual;Persist Security Info=True;User"& _ 
            " ID=sa")>  _
        Public ReadOnly Property colavirtualConnectionString1() As String
            Get
                Return CType(Me("colavirtualConnectionString1"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("D:\videos")>  _
        Public Property multimedia() As String
            Get
                Return CType(Me("multimedia"),String)
            End Get
            Set
                Me("multimedia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-65536")>  _
        Public Property mensajes_color() As String
            Get
                Return CType(Me("mensajes_color"),String)
            End Get
            Set
                Me("mensajes_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arial")>  _
        Public Property mensajes_font() As String
            Get
                Return CType(Me("mensajes_font"),String)
            End Get
            Set
                Me("mensajes_font") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("56")>  _
        Public Property mensajes_size() As String
            Get
                Return CType(Me("mensajes_size"),String)
            End Get
            Set
                Me("mensajes_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property conexion() As String
            Get
                Return CType(Me("conexion"),String)
            End Get
            Set
                Me("conexion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ultimo_ticket() As String
            Get
                Return CType(Me("ultimo_ticket"),String)
            End Get
            Set
                Me("ultimo_ticket") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pantalla() As String
            Get
                Return CType(Me("pantalla"),String)
            End Get
            Set
                Me("pantalla") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property intentosConexion() As Integer
            Get
                Return CType(Me("intentosConexion"),Integer)
            End Get
            Set
                Me("intentosConexion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mostrarVideo() As Boolean
            Get
                Return CType(Me("mostrarVideo"),Boolean)
            End Get
            Set
                Me("mostrarVideo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("VALDEVIA - TARIJA")>  _
        Public Property empresa() As String
            Get
                Return CType(Me("empresa"),String)
            End Get
            Set
                Me("empresa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Lectura() As Boolean
            Get
                Return CType(Me("Lectura"),Boolean)
            End Get
            Set
                Me("Lectura") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LecturaVoz() As String
            Get
                Return CType(Me("LecturaVoz"),String)
            End Get
            Set
                Me("LecturaVoz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(",ticket, <ticket>, pasar a <servicio>")>  _
        Public Property Lecturaplantilla() As String
            Get
                Return CType(Me("Lecturaplantilla"),String)
            End Get
            Set
                Me("Lecturaplantilla") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("90")>  _
        Public Property LecturaVolumen() As Integer
            Get
                Return CType(Me("LecturaVolumen"),Integer)
            End Get
            Set
                Me("LecturaVolumen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property LecturaVelocidad() As Integer
            Get
                Return CType(Me("LecturaVelocidad"),Integer)
            End Get
            Set
                Me("LecturaVelocidad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(",ticket, C,A, 3, pasar a escritorio, 2")>  _
        Public Property Lecturatextoprueba() As String
            Get
                Return CType(Me("Lecturatextoprueba"),String)
            End Get
            Set
                Me("Lecturatextoprueba") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property margen_superior() As Integer
            Get
                Return CType(Me("margen_superior"),Integer)
            End Get
            Set
                Me("margen_superior") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("⇒")>  _
        Public Property separador() As String
            Get
                Return CType(Me("separador"),String)
            End Get
            Set
                Me("separador") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mostrarMensajes() As Boolean
            Get
                Return CType(Me("mostrarMensajes"),Boolean)
            End Get
            Set
                Me("mostrarMensajes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("70")>  _
        Public Property videoHeight() As Integer
            Get
                Return CType(Me("videoHeight"),Integer)
            End Get
            Set
                Me("videoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property videoWidth() As Integer
            Get
                Return CType(Me("videoWidth"),Integer)
            End Get
            Set
                Me("videoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property ticketsWidth() As Integer
            Get
                Return CType(Me("ticketsWidth"),Integer)
            End Get
            Set
                Me("ticketsWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property ticketsHeight() As Integer
            Get
                Return CType(Me("ticketsHeight"),Integer)
            End Get
            Set
                Me("ticketsHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property colorFondo() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorFondo"),Global.System.Drawing.Color)
            End Get
            Set
                Me("colorFondo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property mensajesWidth() As Integer
            Get
                Return CType(Me("mensajesWidth"),Integer)
            End Get
            Set
                Me("mensajesWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property mensajesHeight() As Integer
            Get
                Return CType(Me("mensajesHeight"),Integer)
            End Get
            Set
                Me("mensajesHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property imagen1Visible() As Boolean
            Get
                Return CType(Me("imagen1Visible"),Boolean)
            End Get
            Set
                Me("imagen1Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property imagen2Visible() As Boolean
            Get
                Return CType(Me("imagen2Visible"),Boolean)
            End Get
            Set
                Me("imagen2Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property imagen3Visible() As Boolean
            Get
                Return CType(Me("imagen3Visible"),Boolean)
            End Get
            Set
                Me("imagen3Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property imagen4Visible() As Boolean
            Get
                Return CType(Me("imagen4Visible"),Boolean)
            End Get
            Set
                Me("imagen4Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property imagen1Image() As String
            Get
                Return CType(Me("imagen1Image"),String)
            End Get
            Set
                Me("imagen1Image") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property imagen2Image() As String
            Get
                Return CType(Me("imagen2Image"),String)
            End Get
            Set
                Me("imagen2Image") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property imagen3Image() As String
            Get
                Return CType(Me("imagen3Image"),String)
            End Get
            Set
                Me("imagen3Image") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property imagen4Image() As String
            Get
                Return CType(Me("imagen4Image"),String)
            End Get
            Set
                Me("imagen4Image") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("349, 133")>  _
        Public Property imagen1Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("imagen1Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("imagen1Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("349, 133")>  _
        Public Property imagen2Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("imagen2Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("imagen2Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("349, 133")>  _
        Public Property imagen3Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("imagen3Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("imagen3Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("349, 133")>  _
        Public Property imagen4Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("imagen4Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("imagen4Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arial Narrow, 36pt")>  _
        Public Property ticketsFuente() As Global.System.Drawing.Font
            Get
                Return CType(Me("ticketsFuente"),Global.System.Drawing.Font)
            End Get
            Set
                Me("ticketsFuente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ticketsBordeMostrar() As Boolean
            Get
                Return CType(Me("ticketsBordeMostrar"),Boolean)
            End Get
            Set
                Me("ticketsBordeMostrar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("FixedSingle")>  _
        Public Property ticketsBordes() As Global.System.Windows.Forms.BorderStyle
            Get
                Return CType(Me("ticketsBordes"),Global.System.Windows.Forms.BorderStyle)
            End Get
            Set
                Me("ticketsBordes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property imagen1scroll() As Integer
            Get
                Return CType(Me("imagen1scroll"),Integer)
            End Get
            Set
                Me("imagen1scroll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property imagen2scroll() As Integer
            Get
                Return CType(Me("imagen2scroll"),Integer)
            End Get
            Set
                Me("imagen2scroll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property imagen3scroll() As Integer
            Get
                Return CType(Me("imagen3scroll"),Integer)
            End Get
            Set
                Me("imagen3scroll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property imagen4scroll() As Integer
            Get
                Return CType(Me("imagen4scroll"),Integer)
            End Get
            Set
                Me("imagen4scroll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EvteVan_FilaVirtual_Videos_Logs")>  _
        Public Property logs() As String
            Get
                Return CType(Me("logs"),String)
            End Get
            Set
                Me("logs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property idpantalla() As Decimal
            Get
                Return CType(Me("idpantalla"),Decimal)
            End Get
            Set
                Me("idpantalla") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property videoVolumen() As Integer
            Get
                Return CType(Me("videoVolumen"),Integer)
            End Get
            Set
                Me("videoVolumen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("985")>  _
        Public Property mensajes_velocidad() As Integer
            Get
                Return CType(Me("mensajes_velocidad"),Integer)
            End Get
            Set
                Me("mensajes_velocidad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("*.mp4|*.mpg|*.flv|*.avi|*.dat|")>  _
        Public Property extensionesVideo() As String
            Get
                Return CType(Me("extensionesVideo"),String)
            End Get
            Set
                Me("extensionesVideo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("84000000")>  _
        Public Property TvFrequency() As Integer
            Get
                Return CType(Me("TvFrequency"),Integer)
            End Get
            Set
                Me("TvFrequency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("720, 480")>  _
        Public Property TvFrameSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("TvFrameSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("TvFrameSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TvVideoInputDevice() As Integer
            Get
                Return CType(Me("TvVideoInputDevice"),Integer)
            End Get
            Set
                Me("TvVideoInputDevice") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MostrarTV() As Boolean
            Get
                Return CType(Me("MostrarTV"),Boolean)
            End Get
            Set
                Me("MostrarTV") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TvVideoSource() As Integer
            Get
                Return CType(Me("TvVideoSource"),Integer)
            End Get
            Set
                Me("TvVideoSource") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TvVideoStandard() As Integer
            Get
                Return CType(Me("TvVideoStandard"),Integer)
            End Get
            Set
                Me("TvVideoStandard") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property TvCanal() As Integer
            Get
                Return CType(Me("TvCanal"),Integer)
            End Get
            Set
                Me("TvCanal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TV")>  _
        Public Property ModoPantalla() As String
            Get
                Return CType(Me("ModoPantalla"),String)
            End Get
            Set
                Me("ModoPantalla") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TvInputType() As Integer
            Get
                Return CType(Me("TvInputType"),Integer)
            End Get
            Set
                Me("TvInputType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property TvTuningSpace() As Integer
            Get
                Return CType(Me("TvTuningSpace"),Integer)
            End Get
            Set
                Me("TvTuningSpace") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("591")>  _
        Public Property TvCountryCode() As Integer
            Get
                Return CType(Me("TvCountryCode"),Integer)
            End Get
            Set
                Me("TvCountryCode") = value
            End Set
        End Property
        
        Public WriteOnly Property ConnectionString() As String
            Set
                My.Settings("colavirtualConnectionString1") = value
                My.Settings.Save()
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.FilaVirtual_videos.My.MySettings
            Get
                Return Global.FilaVirtual_videos.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
