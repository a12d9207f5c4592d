' Stand-in for the Windows Script Host "WScript.Shell" COM object, which does not exist off Windows.
' CreateObject("WScript.Shell") finds this class by its ProgId. Only Popup, the one member the
' program calls, is here: it shows a real message box with the given text and title.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<ProgId("WScript.Shell")>
Public Class WScriptShell

    ' Type follows the Windows values for the buttons (0 OK, 1 OK/Cancel, 3 Yes/No/Cancel, 4 Yes/No);
    ' the result is the button pressed (1 OK, 2 Cancel, 6 Yes, 7 No). With SecondsToWait > 0 the box
    ' closes itself after that many seconds and the result is -1.
    Public Function Popup(Text As String, Optional SecondsToWait As Integer = 0, Optional Title As String = "", Optional Type As Integer = 0) As Integer
        Dim Scaduto As Boolean = False
        Using Attesa As New Timer With {.Interval = Math.Max(1, SecondsToWait) * 1000}
            ' Mono's message box is a form of its own, the last one opened while it shows.
            AddHandler Attesa.Tick, Sub()
                                        Attesa.Stop()
                                        Scaduto = True
                                        Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                    End Sub
            Attesa.Enabled = SecondsToWait > 0
            Dim Pulsante = CInt(MessageBox.Show(Text, Title, CType(Type And &HF, MessageBoxButtons)))
            Return If(Scaduto, -1, Pulsante)
        End Using
    End Function

End Class
