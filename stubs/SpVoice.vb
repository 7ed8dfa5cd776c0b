' Stand-in for the SAPI speech object that CreateObject("sapi.spvoice") makes on Windows.
' There is no COM and no speech device here: Speak keeps the last text it was handed.
<System.Runtime.InteropServices.ProgId("sapi.spvoice")>
Public Class SpVoice

    Public Shared Property LastSpoken As String

    Public Function Speak(ByVal text As String) As Integer
        LastSpoken = text
        Return 0
    End Function

End Class
