Imports System.Runtime.InteropServices

' Stand-in for the Windows voice that CreateObject("SAPI.spvoice") makes. Speak hands the text to
' Debian's espeak-ng with a German voice and returns when the text has been spoken.
<ComVisible(True), ProgId("SAPI.spvoice")>
Public Class SpVoice
    Public Sub Speak(text As String)
        Dim start As New Diagnostics.ProcessStartInfo("espeak-ng", "-v de " & Chr(34) & text.Replace(Chr(34), "\" & Chr(34)) & Chr(34))
        start.UseShellExecute = False
        Using speaking = Diagnostics.Process.Start(start)
            speaking.WaitForExit()
        End Using
    End Sub
End Class
