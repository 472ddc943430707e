' Stand-in for System.Speech.Synthesis, which works only on Windows. It hands speech on to
' espeak-ng (Debian package espeak-ng): the voices are espeak-ng's, and each text is spoken by an
' espeak-ng process, one after another, without the caller waiting.
Imports System.Collections.ObjectModel
Imports System.Diagnostics
Imports System.Threading.Tasks

Namespace System.Speech.Synthesis

    Public Class VoiceInfo
        Public ReadOnly Property Name As String

        Friend Sub New(nombre As String)
            Name = nombre
        End Sub
    End Class

    Public Class InstalledVoice
        Public ReadOnly Property VoiceInfo As VoiceInfo

        Friend Sub New(info As VoiceInfo)
            VoiceInfo = info
        End Sub
    End Class

    Public Class SpeechSynthesizer
        ' 0 to 100, carried onto espeak-ng's amplitude, where 100 is its normal loudness.
        Public Property Volume As Integer = 100
        ' -10 to 10, carried onto espeak-ng's speed in words a minute, 175 being its normal speed.
        Public Property Rate As Integer
        Private voz As String = ""
        Private anterior As Task = Task.FromResult(0)

        ' The voice names of "espeak-ng --voices", where the list writes spaces as underscores.
        Public Function GetInstalledVoices() As ReadOnlyCollection(Of InstalledVoice)
            Dim voces As New List(Of InstalledVoice)
            Dim psi As New ProcessStartInfo("espeak-ng", "--voices") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using p As Process = Process.Start(psi)
                p.StandardOutput.ReadLine()
                Dim linea As String = p.StandardOutput.ReadLine()
                While linea IsNot Nothing
                    Dim campos As String() = linea.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If campos.Length >= 4 Then voces.Add(New InstalledVoice(New VoiceInfo(campos(3).Replace("_", " "))))
                    linea = p.StandardOutput.ReadLine()
                End While
                p.WaitForExit()
            End Using
            Return voces.AsReadOnly
        End Function

        Public Sub SelectVoice(name As String)
            voz = name
        End Sub

        Public Sub SpeakAsync(textToSpeak As String)
            Dim args As String = "-a " & Volume & " -s " & (175 + 15 * Rate)
            If voz <> "" Then args &= " -v """ & voz & """"
            Dim psi As New ProcessStartInfo("espeak-ng", args & " -- """ & textToSpeak.Replace("""", "\""") & """") With {.UseShellExecute = False}
            anterior = anterior.ContinueWith(Sub(t)
                                                 Using p As Process = Process.Start(psi)
                                                     p.WaitForExit()
                                                 End Using
                                             End Sub)
        End Sub
    End Class

End Namespace
