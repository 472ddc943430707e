Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("Ui")>
Public Class ColeccionUi
    Implements ICollectionFixture(Of Cierre)
End Class

' Closes what the last test left open.
Public Class Cierre
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        Run(AddressOf Cerrar)
    End Sub
End Class

' Runs each test on one UI thread, as the program runs its forms; espeak-ng and explorer.exe are
' replaced by scripts that write down how they were called, and two stand-in capture cards are set,
' the second with no tuner.
Public Module Ui

    Public Const Conexion As String = "Data Source=localhost;Initial Catalog=colavirtual;Persist Security Info=True;User ID=sa"
    Public ReadOnly Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "filavirtual-pruebas-" & Process.GetCurrentProcess.Id)
    Private ReadOnly cola As New BlockingCollection(Of Action)
    Public ReadOnly Ajustes As FilaVirtual_videos.My.MySettings = FilaVirtual_videos.My.MySettings.Default

    Sub New()
        IO.Directory.CreateDirectory(Carpeta)
        Guion("espeak-ng", "if [ ""$1"" = --voices ]; then exec /usr/bin/espeak-ng --voices; fi; echo ""$@"" >> espeak.txt")
        Guion("explorer.exe", "echo ""$1"" >> explorer.txt")
        Environment.SetEnvironmentVariable("PATH", Carpeta & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("CAPTURE_DEVICES", "Tarjeta A=Tuner,Composite;Tarjeta B=Composite")
        Dim hilo As New Thread(Sub()
                                   For Each accion As Action In cola.GetConsumingEnumerable()
                                       accion()
                                   Next
                               End Sub) With {.IsBackground = True}
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
    End Sub

    Private Sub Guion(nombre As String, cuerpo As String)
        Dim ruta As String = IO.Path.Combine(Carpeta, nombre)
        IO.File.WriteAllText(ruta, "#!/bin/sh" & vbLf & "cd """ & Carpeta & """; " & cuerpo & vbLf)
        Process.Start("chmod", "+x """ & ruta & """").WaitForExit()
    End Sub

    ' What the scripts wrote down, a line a call.
    Public Function Llamadas(nombre As String) As String()
        Dim ruta As String = IO.Path.Combine(Carpeta, nombre & ".txt")
        Return If(IO.File.Exists(ruta), IO.File.ReadAllLines(ruta), New String() {})
    End Function

    Public Sub Run(prueba As Action)
        Dim fallo As Exception = Nothing
        Using hecho As New ManualResetEventSlim
            cola.Add(Sub()
                         Try
                             prueba()
                         Catch ex As Exception
                             fallo = ex
                         End Try
                         hecho.Set()
                     End Sub)
            hecho.Wait()
        End Using
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    ' Lets the forms handle their events until the condition holds or the time is up.
    Public Sub Esperar(ms As Integer, Optional hasta As Func(Of Boolean) = Nothing)
        Dim fin As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop Until Now > fin OrElse (hasta IsNot Nothing AndAlso hasta())
    End Sub

    Public Sub Sql(texto As String, ParamArray valores() As Object)
        Using cn As New MySqlConnection(Conexion)
            cn.Open()
            Dim cmd As New MySqlCommand(texto, cn)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Filas(texto As String) As DataTable
        Dim tabla As New DataTable
        Using da As New MySqlDataAdapter(texto, Conexion)
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    ' Closes what a test left open and empties the tables; the display starts in video mode on
    ' the test database unless a test says otherwise.
    Public Sub Preparar(Optional modo As String = "VIDEO")
        Cerrar()
        Sql("DELETE FROM mensajes")
        Sql("DELETE FROM tickets")
        For Each nombre As String In {"espeak", "explorer"}
            IO.File.Delete(IO.Path.Combine(Carpeta, nombre & ".txt"))
        Next
        Ajustes.conexion = Conexion
        Ajustes.ModoPantalla = modo
        Ajustes.multimedia = Carpeta
        Ajustes.TvVideoInputDevice = 0
    End Sub

    ' Does to the next dialog that fits, once it is open, what a user would do.
    Public Sub AlAbrirse(cual As Func(Of Form, Boolean), accion As Action(Of Form))
        Dim reloj As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim dialogo As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(cual)
                                   If dialogo Is Nothing Then Return
                                   reloj.Dispose()
                                   accion(dialogo)
                               End Sub
        reloj.Start()
    End Sub

    ' Answers the next file or font dialog with one of its buttons; a file name, when given, is
    ' typed first.
    Public Sub Contestar(boton As String, Optional archivo As String = Nothing)
        AlAbrirse(Function(f) f.GetType.Name = "DialogForm",
                  Sub(dialogo)
                      If archivo IsNot Nothing Then Todos(dialogo).OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
                      Todos(dialogo).OfType(Of Button).First(Function(b) b.Text = boton).PerformClick()
                  End Sub)
    End Sub

    Private Iterator Function Todos(control As Control) As IEnumerable(Of Control)
        For Each hijo As Control In control.Controls
            Yield hijo
            For Each nieto As Control In Todos(hijo)
                Yield nieto
            Next
        Next
    End Function

    Public Sub Cerrar()
        For Each abierto As Form In Application.OpenForms.Cast(Of Form).ToList
            abierto.Close()
        Next
        Esperar(50)
    End Sub

    ' The display as the program starts it: the main form that My.Application makes, shown.
    Public Function Arrancar() As p_pantalla
        Dim app As Object = FilaVirtual_videos.My.MyProject.Application
        app.GetType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim principal As p_pantalla = app.GetType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        principal.Show()
        Esperar(200)
        Return principal
    End Function

    ' The configuration as a user opens it: a double-click on the display.
    Public Function Configurar(pantalla As p_pantalla) As p_configurar
        Evento(pantalla.PanelPrincipal, "OnDoubleClick")
        Esperar(200)
        Return Application.OpenForms.OfType(Of p_configurar).Single
    End Function

    ' Raises one of a control's own events, as a user's click or scroll would.
    Public Sub Evento(control As Object, metodo As String)
        Dim m As MethodInfo = control.GetType.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing)
        m.Invoke(control, {EventArgs.Empty})
    End Sub

    ' True when something is drawn on the control besides its background.
    Public Function Muestra(control As Control) As Boolean
        Using imagen As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(imagen, New Rectangle(0, 0, control.Width, control.Height))
            For x As Integer = 0 To imagen.Width - 1 Step 2
                For y As Integer = 0 To imagen.Height - 1 Step 2
                    If imagen.GetPixel(x, y).ToArgb <> control.BackColor.ToArgb Then Return True
                Next
            Next
        End Using
        Return False
    End Function
End Module
