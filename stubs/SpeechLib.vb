' Stand-in for SAPI's COM voice (SpeechLib.SpVoice), which can't be had off Windows. It holds only
' what the program calls: Speak hands the text to espeak-ng and returns when espeak-ng has finished,
' as SAPI's Speak returns when the phrase is spoken.
Namespace Global.SpeechLib
    Public Class SpVoice
        Public Sub Speak(ByVal Text As String)
            Dim info As New ProcessStartInfo("espeak-ng", "--stdin")
            info.UseShellExecute = False
            info.RedirectStandardInput = True
            Using speaker As Process = Process.Start(info)
                speaker.StandardInput.Write(Text)
                speaker.StandardInput.Close()
                speaker.WaitForExit()
            End Using
        End Sub
    End Class
End Namespace
