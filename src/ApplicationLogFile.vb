'Registro de errores: un archivo por día en la carpeta de logs (My.Settings.logs) de los datos de la aplicación.
Public Class ApplicationLogFile

    Public Enum DateEncodingType
        YYYYMMDD
    End Enum

    Private ReadOnly agregarAlArchivo As Boolean
    Private ReadOnly formatoHora As DateFormat
    Private archivoEmpezado As String

    ''' <param name="dateEncoding">How the day's file is named; YYYYMMDD is the only one.</param>
    ''' <param name="appendToFile">True adds to the day's file; False starts it anew on the first entry of this log.</param>
    Public Sub New(ByVal dateEncoding As DateEncodingType, ByVal appendToFile As Boolean, ByVal timeFormat As DateFormat)
        agregarAlArchivo = appendToFile
        formatoHora = timeFormat
    End Sub

    Public Sub WriteToLog(ByVal mensaje As String)
        Dim carpeta As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), My.Settings.logs)
        IO.Directory.CreateDirectory(carpeta)
        Dim archivo As String = IO.Path.Combine(carpeta, Now.ToString("yyyyMMdd") & ".log")
        Using escritor As New IO.StreamWriter(archivo, agregarAlArchivo OrElse archivoEmpezado = archivo)
            escritor.WriteLine(FormatDateTime(Now, formatoHora) & " " & mensaje)
        End Using
        archivoEmpezado = archivo
    End Sub

    Public Sub WriteToLog(ByVal ex As Exception)
        WriteToLog(ex.Message & Environment.NewLine & ex.StackTrace)
    End Sub
End Class
