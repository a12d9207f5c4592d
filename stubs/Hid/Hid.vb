' Stand-in for the "Hid" helper class of the generic USB-HID sample used by
' src/hidmodule.vb and src/hidmodule.2.vb: HID attributes and capabilities, input-buffer
' settings, and the interrupt-transfer report classes. No hid.dll call is made; every
' member talks to the simulated inverter in HidStubDevice. Only members hidmodule uses.

Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Public Class Hid

    <StructLayout(LayoutKind.Sequential)>
    Public Structure HIDD_ATTRIBUTES
        Public Size As Int32
        Public VendorID As Int16
        Public ProductID As Int16
        Public VersionNumber As Int16
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure HIDP_CAPS
        Public Usage As Int16
        Public UsagePage As Int16
        Public InputReportByteLength As Int16
        Public OutputReportByteLength As Int16
        Public FeatureReportByteLength As Int16
    End Structure

    Public DeviceAttributes As HIDD_ATTRIBUTES
    Public Capabilities As HIDP_CAPS

    ' Input reports are handed out after at most this wait when the device has nothing queued.
    Private Const ReadWaitMilliseconds As Integer = 500

    ''' <summary>The HID interface class GUID.</summary>
    Public Shared Sub HidD_GetHidGuid(ByRef hidGuid As Guid)
        hidGuid = New Guid("4d1e55b2-f16f-11cf-88cb-001111000030")
    End Sub

    ''' <summary>Vendor, product and version of the device behind the handle.</summary>
    Public Shared Function HidD_GetAttributes(ByVal hidDeviceObject As SafeFileHandle, ByRef attributes As HIDD_ATTRIBUTES) As Boolean
        If Not HidStubDevice.IsDeviceHandle(hidDeviceObject) Then
            HidStubDevice.LastApiResult = "The handle is invalid."
            Return False
        End If
        attributes.VendorID = HidStubDevice.VendorID
        attributes.ProductID = HidStubDevice.ProductID
        attributes.VersionNumber = HidStubDevice.VersionNumber
        HidStubDevice.LastApiResult = "The operation completed successfully."
        Return True
    End Function

    ''' <summary>Discards the input reports waiting in the buffer.</summary>
    Public Function FlushQueue(ByVal hidHandle As SafeFileHandle) As Boolean
        If Not HidStubDevice.IsDeviceHandle(hidHandle) Then Return False
        HidStubDevice.FlushInput()
        Return True
    End Function

    ''' <summary>Report lengths (report ID byte included) and usage of the device.</summary>
    Public Function GetDeviceCapabilities(ByVal hidHandle As SafeFileHandle) As HIDP_CAPS
        Dim caps As New HIDP_CAPS
        If HidStubDevice.IsDeviceHandle(hidHandle) Then
            caps.UsagePage = &HFF00S           ' vendor-defined
            caps.Usage = 1S
            caps.InputReportByteLength = HidStubDevice.ReportByteLength
            caps.OutputReportByteLength = HidStubDevice.ReportByteLength
            caps.FeatureReportByteLength = 0S
        End If
        Return caps
    End Function

    ''' <summary>A short text naming the usage page and usage.</summary>
    Public Function GetHidUsage(ByVal myCapabilities As HIDP_CAPS) As String
        Return "Usage page " & myCapabilities.UsagePage.ToString("X4") & ", usage " & myCapabilities.Usage.ToString("X4")
    End Function

    Public Function GetNumberOfInputBuffers(ByVal hidDeviceObject As SafeFileHandle, ByRef numberOfInputBuffers As Int32) As Boolean
        If Not HidStubDevice.IsDeviceHandle(hidDeviceObject) Then Return False
        numberOfInputBuffers = HidStubDevice.NumberOfInputBuffers
        Return True
    End Function

    ''' <summary>Accepts 2 to 512, as Windows does.</summary>
    Public Function SetNumberOfInputBuffers(ByVal hidDeviceObject As SafeFileHandle, ByVal numberBuffers As Int32) As Boolean
        If Not HidStubDevice.IsDeviceHandle(hidDeviceObject) Then Return False
        If numberBuffers < 2 OrElse numberBuffers > 512 Then Return False
        HidStubDevice.NumberOfInputBuffers = numberBuffers
        Return True
    End Function

    ''' <summary>Sends one output report: byte 0 = report ID (0), then the data bytes.</summary>
    Public Class OutputReportViaInterruptTransfer

        Public Function Write(ByVal outputReportBuffer() As Byte, ByVal writeHandle As SafeFileHandle) As Boolean
            If Not HidStubDevice.IsDeviceHandle(writeHandle) Then Return False
            If outputReportBuffer Is Nothing OrElse outputReportBuffer.Length < 2 Then Return False
            If outputReportBuffer(0) <> 0 Then Return False     ' the device has no report IDs
            HidStubDevice.ReceiveReport(outputReportBuffer)
            Return True
        End Function

    End Class

    ''' <summary>Reads one input report: byte 0 = report ID (0), bytes 1-8 data, zero-padded.</summary>
    Public Class InputReportViaInterruptTransfer

        ''' <summary>
        ''' Fills inputReportBuffer (made at least 9 bytes long) with the next 8 bytes the device
        ''' has queued. With nothing queued it waits up to 500 ms, then returns a report of zeros
        ''' with success True. A handle that is not the device's (or a device gone because the
        ''' reply file went away) gives success False and myDeviceDetected False.
        ''' Parameters match hidmodule's ReadInputReportDelegate.
        ''' </summary>
        Public Sub Read(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef inputReportBuffer() As Byte, ByRef success As Boolean)
            If inputReportBuffer Is Nothing OrElse inputReportBuffer.Length < HidStubDevice.ReportByteLength Then
                ReDim inputReportBuffer(HidStubDevice.ReportByteLength - 1)
            End If
            Array.Clear(inputReportBuffer, 0, inputReportBuffer.Length)

            If Not HidStubDevice.IsDeviceHandle(readHandle) Then
                myDeviceDetected = False
                success = False
                Return
            End If

            Dim data() As Byte = HidStubDevice.TakeInput(HidStubDevice.ReportByteLength - 1, ReadWaitMilliseconds)
            Array.Copy(data, 0, inputReportBuffer, 1, data.Length)
            myDeviceDetected = True
            success = True
        End Sub

    End Class

End Class
