' Stand-in for the Windows Script Host "WScript.Shell" COM object, which does not exist off Windows.
' CreateObject("WScript.Shell") finds this class by its ProgId. Only Popup, the one member the
' program calls, is here: it shows a real message box with the given text and title.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<ProgId("WScript.Shell")>
Public Class WScriptShell

    ' Type follows the Windows values for the buttons (0 OK, 1 OK/Cancel, 3 Yes/No/Cancel, 4 Yes/No);
    ' the result is the button pressed (1 OK, 2 Cancel, 6 Yes, 7 No). SecondsToWait is not honoured.
    Public Function Popup(Text As String, Optional SecondsToWait As Integer = 0, Optional Title As String = "", Optional Type As Integer = 0) As Integer
        Return CInt(MessageBox.Show(Text, Title, CType(Type And &HF, MessageBoxButtons)))
    End Function

End Class
