' Stand-in for the Windows speech COM interop (SpeechLib): there is no COM here, so SpVoice
' speaks through Debian's espeak-ng. Only the member the program calls is written.
Namespace SpeechLib
    Public Class SpVoice
        ' Speaks the text and returns when it is done, as SAPI's Speak does by default.
        Public Sub Speak(ByVal Text As String)
            Dim info As New System.Diagnostics.ProcessStartInfo("espeak-ng", """" & Text & """")
            info.UseShellExecute = False
            System.Diagnostics.Process.Start(info).WaitForExit()
        End Sub
    End Class
End Namespace
