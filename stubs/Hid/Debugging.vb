' Stand-in for the "Debugging" class of the generic USB-HID sample used by
' src/hidmodule.vb: it turned the last Windows API error into text. Here it reports the
' outcome of the last stand-in call instead.

Option Strict On
Option Explicit On

Public Class Debugging

    Public Function ResultOfAPICall(ByVal functionName As String) As String
        Return vbCrLf & functionName & vbCrLf & "  Result = " & HidStubDevice.LastApiResult
    End Function

End Class
