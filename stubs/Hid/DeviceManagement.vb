' Stand-in for the "DeviceManagement" class of the generic USB-HID sample used by
' src/hidmodule.vb: finding HID device paths and (un)registering for plug/unplug
' notifications. No SetupAPI or RegisterDeviceNotification call is made; the only device
' is the simulated inverter in HidStubDevice, present while HID_REPLY_FILE names a file.

Option Strict On
Option Explicit On

Imports System.Windows.Forms

Public Class DeviceManagement

    ''' <summary>
    ''' Puts the paths of the attached HIDs in devicePathName (the array is replaced by one
    ''' holding exactly the paths found) and returns True if there is at least one.
    ''' </summary>
    Public Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName() As String) As Boolean
        If HidStubDevice.IsPresent() Then
            devicePathName = New String() {HidStubDevice.DevicePath}
            HidStubDevice.LastApiResult = "The operation completed successfully."
            Return True
        End If
        HidStubDevice.LastApiResult = "No more data is available."
        Return False
    End Function

    ''' <summary>Pretends to register: True, with a non-zero handle, for the device's path.</summary>
    Public Function RegisterForDeviceNotifications(ByVal devicePathName As String, ByVal formHandle As IntPtr, ByVal classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean
        If devicePathName = HidStubDevice.DevicePath AndAlso HidStubDevice.IsPresent() Then
            deviceNotificationHandle = New IntPtr(1)
            Return True
        End If
        deviceNotificationHandle = IntPtr.Zero
        Return False
    End Function

    Public Sub StopReceivingDeviceNotifications(ByVal deviceNotificationHandle As IntPtr)
    End Sub

    ''' <summary>
    ''' Whether a WM_DEVICECHANGE message is about the device at mydevicePathName. No such
    ''' message is ever sent here, so this is always False.
    ''' </summary>
    Public Function DeviceNameMatch(ByVal m As Message, ByVal mydevicePathName As String) As Boolean
        Return False
    End Function

End Class
