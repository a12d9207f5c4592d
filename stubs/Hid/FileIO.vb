' Stand-in for the "FileIO" module of the generic USB-HID sample used by src/hidmodule.vb:
' the kernel32 CreateFile declaration and its constants. CreateFile here opens nothing; it
' gives a valid handle only for the simulated inverter's path (HidStubDevice.DevicePath)
' while the device is present. A VB Module in the global namespace, so the constants are
' usable unqualified and CreateFile as FileIO.CreateFile.
' Note: a global type named FileIO hides the namespace Microsoft.VisualBasic.FileIO, so code
' must write Microsoft.VisualBasic.FileIO.UIOption, not FileIO.UIOption.

Option Strict On
Option Explicit On

Imports Microsoft.Win32.SafeHandles

Public Module FileIO

    Public Const FILE_FLAG_OVERLAPPED As Int32 = &H40000000
    Public Const GENERIC_READ As Int32 = &H80000000
    Public Const GENERIC_WRITE As Int32 = &H40000000
    Public Const OPEN_EXISTING As Int32 = 3

    Public Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As Int32, ByVal dwShareMode As Int32, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Int32, ByVal dwFlagsAndAttributes As Int32, ByVal hTemplateFile As Int32) As SafeFileHandle
        If lpFileName = HidStubDevice.DevicePath AndAlso HidStubDevice.IsPresent() Then
            HidStubDevice.LastApiResult = "The operation completed successfully."
            Return New SafeFileHandle(HidStubDevice.HandleValue, False)
        End If
        HidStubDevice.LastApiResult = "The system cannot find the file specified."
        Return New SafeFileHandle(New IntPtr(-1), False)
    End Function

End Module
