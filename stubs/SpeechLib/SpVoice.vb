' Stand-in for the Windows speech engine's SpeechLib.SpVoice, which isn't on this platform.
' Only the member the program calls is here: Speak hands the text to Debian's espeak-ng and
' waits for it to finish, as the engine's Speak does.
Public Class SpVoice

    Public Sub Speak(ByVal Text As String)
        Dim info As New ProcessStartInfo("espeak-ng", "--stdin")
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        Using espeak As Process = Process.Start(info)
            espeak.StandardInput.Write(Text)
            espeak.StandardInput.Close()
            espeak.WaitForExit()
        End Using
    End Sub

End Class
