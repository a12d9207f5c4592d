Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Partial Module hidmodule
    Private MyDebugging As New Debugging
    Private MyDeviceManagement As New DeviceManagement
    Private MyHid As New Hid

    Private deviceNotificationHandle As IntPtr
    Private exclusiveAccess As Boolean
    ''' <summary>
    ''' Only the matching device's handle stays open here. Every non-matching handle opened during
    ''' the search is closed before the next path is tried.
    ''' </summary>
    Private hidHandle As SafeFileHandle
    Private hidUsage As String
    Private myDeviceDetected As Boolean
    Private myDevicePathName As String
    ''' <summary>
    ''' The read and write handles are opened only after a successful find and notification
    ''' registration. Shutdown checks each one for Nothing before closing it.
    ''' </summary>
    Private readHandle As SafeFileHandle
    Private writeHandle As SafeFileHandle

    ' for multi-threading
    Private StopThread As Boolean
    Private objStopThread As New Object
    Private BytesReceived As String = ""
    ' form
    Private formx As System.Windows.Forms.Form
    ''' <summary>
    ''' The argument order must match the parameters array built in MyMarshalToForm: action first,
    ''' text second.
    ''' </summary>
    Private Delegate Sub MarshalToForm(ByVal action As String, _
       ByVal textToAdd As String)
    ''' <summary>
    ''' The ByRef parameters are how EndInvoke hands back the device flag, the filled buffer and the
    ''' success flag in GetInputReportData.
    ''' </summary>
    Private Delegate Sub ReadInputReportDelegate(ByVal hidHandle As SafeFileHandle, _
          ByVal readHandle As SafeFileHandle, _
          ByVal writeHandle As SafeFileHandle, _
          ByRef myDeviceDetected As Boolean, _
           ByRef readBuffer() As Byte, _
           ByRef success As Boolean)

    ''' <summary>
    ''' Call GetHidGuid() to get the HID device interface GUID.
    ''' Call SetupDiGetClassDevs() to get a handle to an information set that represents the HID device interface.
    ''' Call SetupDiEnumDeviceInterfaces() in a loop to retrieve all the HID device interfaces..
    ''' </summary>
    ''' <param name="formxxx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindTheHid(ByVal formxxx As System.Windows.Forms.Form) As Boolean
        ' The form is kept for the whole session. Its Name goes into error messages and its Handle
        ' receives the device notifications.
        formx = formxxx
        Shutdown()
        deviceNotificationHandle = IntPtr.Zero

        Dim devicePathName() As String
        Dim functionSuccess As Boolean
        Dim hidGuid As Guid
        Dim myVendorID As Int32
        Dim myProductID As Int32
        Dim memberIndex As Int32

        Try
            MyHid = New Hid

        Catch ex As Exception
            DisplayException(formx.Name, ex)
            Throw
        End Try

        ' Fixed at 128 slots, so the loop below tries at most 128 pathnames.
        ReDim devicePathName(127)                                                           '  An array that will hold the device pathnames of all attached HIDs.
        success = False

        Try
            ' Cleared first, so a failed search, an empty path list or an exception leaves the
            ' device marked as not found.
            myDeviceDetected = False                                                     ' This will be set to True if the device is detected.

            '  Before we can "connect" our application to our USB embedded device, we must first find the device.
            '  A USB bus can have many devices simultaneously connected, so somehow we have to find our device only.
            '  This is done with the Vendor ID (VID) and Product ID (PID).  Each USB product line should have
            '  a unique combination of VID and PID.

            '  Set the VendorID and the ProductID to your device's VID and PID (from Device Manager)
            '  by filling the DeviceIDToFind string with the hex text from Device Manager.
            '  VID & PID are embedded in Value data of the Hardware Ids field of Device Manager

            GetVendorAndProductIDsFromTextBoxes(myVendorID, myProductID)

            '  Fill an array with the device pathnames of all attached HIDs.

            Hid.HidD_GetHidGuid(hidGuid)                                                            ' Get the GUID for all system HIDs.
            Debug.WriteLine(MyDebugging.ResultOfAPICall("GetHidGuid"))                              ' for debug 
            Debug.WriteLine("  GUID for system HIDs: " & hidGuid.ToString)                          ' for debug

            ' A False result skips the search entirely, and the function returns False.
            functionSuccess = MyDeviceManagement.FindDeviceFromGuid(hidGuid, devicePathName)   ' Fills the array with pathnames of attached HIDs.
            '  If the device is found, open read and write handles to the device.
            '  If the device is not opened for read and write access, you can't write an output report to the device.

            If (functionSuccess) Then
                ' Step through the devicePathName array and try each until the end of the array or the device is found.
                ' The device is detected if its vendor ID and product ID match the requested IDs.

                memberIndex = 0
                ' Stops at the first path whose vendor and product IDs both match. Later paths are
                ' not opened.
                Do
                    '   Open a handle to the device for other purposes.
                    hidHandle = FileIO.CreateFile(devicePathName(memberIndex), 0, 3, IntPtr.Zero, 3, 0, 0)
                    Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile"))                  ' for debug
                    Debug.WriteLine("  Returned handle: " & hidHandle.ToString)             ' for debug

                    ' The handle above is opened with no read or write access, which is enough to
                    ' query attributes. An invalid handle just moves on to the next path.
                    If hidHandle.IsInvalid Then
                        ' The device is not one of our devices.
                    Else
                        ' fill attributes structure with information about the device.

                        ' Assign the size of the structure
                        MyHid.DeviceAttributes.Size = Marshal.SizeOf(MyHid.DeviceAttributes)

                        ' Retrieve a Hid.DeviceAttributes structure with information about the device.
                        ' The structure's Size property tells the DLL the structure's size.
                        success = Hid.HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)

                        ' Find out if the device described by the Device Path and Handle is our device.
                        If success Then
                            Debug.WriteLine("  HIDD_ATTRIBUTES structure filled without error.")
                            Debug.WriteLine("  Structure size: " & CStr(MyHid.DeviceAttributes.Size))
                            Debug.WriteLine("  Vendor ID: " & Hex(MyHid.DeviceAttributes.VendorID))
                            Debug.WriteLine("  Product ID: " & Hex(MyHid.DeviceAttributes.ProductID))
                            Debug.WriteLine("  Version Number: " & Hex(MyHid.DeviceAttributes.VersionNumber))

                            ' Find out if the device matches the one we're looking for.
                            If ((MyHid.DeviceAttributes.VendorID = myVendorID) And (MyHid.DeviceAttributes.ProductID = myProductID)) Then
                                Debug.WriteLine("  My device detected")

                                '  Save the DeviceDataPath to a global string
                                myDeviceDetected = True
                                myDevicePathName = devicePathName(memberIndex)

                            Else

                                '  The device does not match
                                myDeviceDetected = False
                                ' Closing here means hidHandle refers only to the matching device
                                ' once the loop ends.
                                hidHandle.Close()

                            End If

                        Else
                            ' Couldn't fill the structure.
                            Debug.WriteLine("  Error in filling HIDD_ATTRIBUTES structure.")
                            myDeviceDetected = False
                            hidHandle.Close()
                        End If


                    End If
                    ' If you haven't found the device yet, increment the array index to select the next element.
                    memberIndex = memberIndex + 1

                    '  Repeat until success or the end of the array.
                Loop Until (myDeviceDetected = True Or memberIndex = devicePathName.Length)
            End If

            If (myDeviceDetected = True) Then

                ' Device was detected.

                ' Register to receive device notifications.
                ' Device notifications won't start until you get a valid file handle to the device.
                success = MyDeviceManagement.RegisterForDeviceNotifications(myDevicePathName, formx.Handle, hidGuid, deviceNotificationHandle)
                Debug.WriteLine("RegisterForDeviceNotifications = " & CStr(success))

                ' Capabilities are read even when registration failed. The report routines size
                ' their buffers from OutputReportByteLength.
                MyHid.Capabilities = MyHid.GetDeviceCapabilities(hidHandle)

                ' Read and write handles are opened only when registration succeeded. A failed
                ' registration leaves them unopened on this call.
                If success Then
                    hidUsage = MyHid.GetHidUsage(MyHid.Capabilities)

                    GetInputReportBufferSize()

                    '  Get a handle for reading Input reports.
                    readHandle = FileIO.CreateFile(myDevicePathName, GENERIC_READ, 3, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                    Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile, ReadHandle"))              ' for debug 
                    Debug.WriteLine("  Returned handle: " & readHandle.ToString)


                    ' Without a read handle the write handle is never opened either, and
                    ' exclusiveAccess records that case.
                    If readHandle.IsInvalid Then
                        exclusiveAccess = True
                    Else
                        '  Get a handle for writing Output reports.
                        writeHandle = FileIO.CreateFile(myDevicePathName, GENERIC_WRITE, 3, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                        Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile, WriteHandle"))              ' for debug 
                        Debug.WriteLine("  Returned handle: " & writeHandle.ToString)

                        ' Flush any waiting reports in the input buffer. (optional)
                        MyHid.FlushQueue(readHandle)
                    End If

                End If

            Else
                Debug.WriteLine("Device not found.")
                SCS("HID_M - Inverter non trovato")
                ScrollToBottomOfListBox()


            End If

            ' True only when a matching device was found. The read and write handles may still be
            ' unopened.
            Return myDeviceDetected

        Catch ex As Exception
            DisplayException(formx.Name, ex)
            ' Leaves with the default result, False, for example after an unparsable vendor or
            ' product ID is rethrown from GetVendorAndProductIDsFromTextBoxes.
            Exit Function
        End Try

    End Function


    '**********************************************************************************************************************
    'hid form
    ''  Use a call to AccessForm to show results in a listbox, text box, or label.
    ''  From frmMain_DBT use a call to MyMarshallToForm to let AccessForm perform the actions.
    '**********************************************************************************************************************

    ''' <summary>
    ''' AccessForm can be called directly from the thread or ISR that accesss the form, or can be
    ''' called as a delegate by MyMarshallToForm, which is called by the thread or ISR that accesss the form
    ''' </summary>
    ''' <param name="action"></param>
    ''' <param name="formText"></param>
    ''' <remarks></remarks>
    Private Sub AccessForm(ByVal action As String, _
                           ByVal formText As String)

        Try
            With formx
                Select Case action

                    Case "AddItemToListBox"

                    Case "AddItemToTextBox"

                    Case "EnableCmdOnce"

                    Case "ScrollToBottomOfListBox"

                    Case "TextBoxSelectionStart"

                End Select

            End With

        Catch ex As Exception
            DisplayException(formx.Name, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Stops receiving notifications for a previously detected device and marks it as not detected.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeviceHasChanged()

        Try
            '  If a device was detected, stop receiving notifications about it.
            If myDeviceDetected Then MyDeviceManagement.StopReceivingDeviceNotifications(deviceNotificationHandle)

            ' Only the flag is cleared. The device handles stay open until Shutdown.
            myDeviceDetected = False

        Catch ex As Exception
            DisplayException(formx.Name, ex)
        End Try

    End Sub


    ''' <summary>
    '''  Sets the size of the Input report buffer.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetInputReportBufferSize()

        Dim inputBuffers As Int32

        Try
            '  Get the number of input buffers.

            MyHid.GetNumberOfInputBuffers(hidHandle, inputBuffers)

        Catch ex As Exception
            SCS("HID_M - hid_m_03")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Callback for the asynchronous read. It runs off the UI thread, so it only appends to
    ''' txtDatiInOut_USB and never touches the form.
    ''' </summary>
    Private Sub GetInputReportData(ByVal ar As IAsyncResult)

        Dim stringToDisplay As String
        Dim index As Int32
        Dim readBuffer() As Byte = Nothing
        Dim readDelegate As ReadInputReportDelegate
        success = False

        Try

            ' This procedure is called by InitializeBeginRead when an Input report is received or the read times out.
            ' Reads can time out if they're called and no Input report is received within ReadTimeout milliseconds.
            ' To trap and handle timeouts, call ReadFile synchronously instead of asynchronously.


            ' Call EndInvoke() to get the results of the ReadFile operation. 
            readDelegate = CType(ar.AsyncState, _
                                          ReadInputReportDelegate)

            ' AsyncState must be the ReadInputReportDelegate passed to BeginInvoke, or the CType
            ' above throws. EndInvoke fills readBuffer and success through the ByRef parameters.
            readDelegate.EndInvoke(myDeviceDetected, _
                                              readBuffer, _
                                              success, _
                                              ar)

            ' A read that completes without success leaves the collected text unchanged.
            If ar.IsCompleted = True And success = True Then

                '  Step through the elements and bytes of the InputReport array and collect their characters.


                For index = 1 To UBound(readBuffer)
                    ' Byte 0 is the report ID and is never read, and the index > 1 test below also
                    ' skips byte 1. Zero bytes are dropped, so padding after the reply adds
                    ' nothing.
                    stringToDisplay = String.Format("{0:X2} ", readBuffer(index))

                    If Trim(stringToDisplay) <> "00" Then
                        If (readBuffer(index) <> 13) And index > 1 Then
                            ' Each remaining byte becomes one character, for example 65 becomes
                            ' "A".
                            txtDatiInOut_USB &= Chr(Int(readBuffer(index)))

                        End If
                    End If

                Next


            Else
                Debug.Write("The attempt to read an Input report has failed")

            End If

        Catch ex As Exception
            SCS("HID_M - hid_m_04")
            ' Rethrown on the callback thread after logging.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The Vendor ID and the Product ID uniquely identify your USB device.
    ''' </summary>
    ''' <param name="myVendorID"></param>
    ''' <param name="myProductID"></param>
    ''' <remarks></remarks>
    Private Sub GetVendorAndProductIDsFromTextBoxes(ByRef myVendorID As Integer, ByRef myProductID As Integer)

        '  Retrieve the Vendor ID from the form's Vendor ID text box.
        '  This is the hex text as displayed in Device Manager for the Hardware Ids field, value data "VID_04D8"

        Try
            ' AllowHexSpecifier takes bare hex digits: "04D8" gives 1240, while "0x04D8" or
            ' "VID_04D8" throws FormatException, which is rethrown below.
            myVendorID = Int32.Parse(txtVendorID, NumberStyles.AllowHexSpecifier)

            '  Retrieve the Product ID from the form's Product ID text box.
            '  This is the hex text as displayed in Device Manager for the Hardware Ids field, value data "PID_0B33"

            myProductID = Int32.Parse(txtProductID, NumberStyles.AllowHexSpecifier)

        Catch ex As Exception
            SCS("HID_M - hid_m_05")
            Throw
        End Try

    End Sub

    Private Sub MyMarshalToForm(ByVal action As String, _
                           ByVal textToDisplay As String)

        Dim parameters(1) As Object
        Dim MarshalAccessForm As New MarshalToForm(AddressOf AccessForm)

        ' This procedure is called by the read thread and timer.
        ' To access Windows Forms controls, marshal the call from the driver thread to the UI thread.
        parameters(0) = action
        parameters(1) = textToDisplay
        ' Invoke blocks the calling thread until AccessForm has run on the UI thread. It throws if
        ' the form's handle has not been created yet.
        formx.Invoke(MarshalAccessForm, parameters)

    End Sub

    ''' <summary>
    ''' Step 1: Open read and write handles
    ''' Step 2: Write an Output report to Endpoint 1.
    ''' Step 3: Read an Input report from Endpoint 2. 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ReadAndWriteToDevice()
        '  Exchanges Output and Input reports with a HID via interrupt transfers.

        Debug.WriteLine("")                                                             ' for debug
        Debug.WriteLine("***** HID Test Report *****")                                  ' for debug
        Debug.WriteLine(Today & ": " & TimeOfDay)                                       ' for debug

        Try

            ' OnDeviceChange clears this flag on removal, so after unplugging, FindTheHid must run
            ' again before any exchange.
            If myDeviceDetected = False Then
                '  Device must have been removed.
                MsgBox("Prima trova il device (findthehid!!!)")
                Exit Sub
            End If

            ExchangeInputAndOutputReports()


        Catch ex As Exception
            SCS("HID_M - hid_m_06")
            Exit Sub
        End Try

    End Sub


    Private Sub ScrollToBottomOfListBox()

        Try

        Catch ex As Exception
            SCS("HID_M - hid_m_07")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' the SetNumberOfInputBuffers() function call sets the size of the Input report buffer. When HidP_GetInputReportBufferSize is called, the DLL supplies a response based on the previously set value. 
    ''' This value can range from 2 to 512. The default buffer size is 32 in Windows 98, 5 in Windows 2000.
    ''' </summary>
    ''' <param name="size"></param>
    ''' <remarks></remarks>
    Private Sub SetInputReportBufferSize(ByVal size As String)

        Dim inputBuffers As Int32

        Try

            '  Set the number of input buffers.

            inputBuffers = Convert.ToInt32(Val(size))
            ' Val reads the leading number of the text and gives 0 for non-numeric input.
            ' Convert.ToInt32 then rounds a fractional value, so "7.5" becomes 8.
            MyHid.SetNumberOfInputBuffers(hidHandle, inputBuffers)
            ' Reads the count back after setting it.
            GetInputReportBufferSize()


        Catch ex As Exception
            SCS("HID_M - hid_m_08")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Application-defined routine to release resources or perform other cleanup
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Shutdown()

        Try
            '  Close open handles to the device. 
            If hidHandle IsNot Nothing Then If (hidHandle.IsInvalid = False) Then hidHandle.Close()
            If readHandle IsNot Nothing Then If (readHandle.IsInvalid = False) Then readHandle.Close()
            If writeHandle IsNot Nothing Then If (writeHandle.IsInvalid = False) Then writeHandle.Close()

            ' Stop receiving notification about device attach/detach events
            MyDeviceManagement.StopReceivingDeviceNotifications(deviceNotificationHandle)

            Exit Sub

        Catch ex As Exception
            SCS("HID_M - hid_m_09")
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    '''  Use the WndProc procedure to process system broadcast messages
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Public Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Try

            ' If WM_DEVICECHANGE, call OnDeviceChange
            If m.Msg = &H219 Then
                ' The form must pass its messages here for plug and unplug events to be noticed.
                ' Exceptions rethrown by OnDeviceChange stop in this Catch.
                OnDeviceChange(m)

            End If

        Catch ex As Exception
            SCS("HID_M - hid_m_10")
            Exit Sub
        End Try

    End Sub


    ' **************************************************
    '  Debug routines
    ' **************************************************


    ''' <summary>
    ''' Display exception information from try/catch blocks.
    ''' </summary>
    ''' <param name="moduleName"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)

        '  Create an error message.
        Dim message As String = "Eccezione: " & e.Message &
        Constants.vbCrLf & "Modulo: " & moduleName &
        Constants.vbCrLf & "Metodo: " & e.TargetSite.Name

        Dim caption As String = "Exception inaspettata - HID_M visualizza exc"

        Debug.Write(message)                                                                  ' for debug
        SCS("HID_M visualizza exc - " & message)

    End Sub

    ''' <summary>
    ''' In VB the messages can all be accessed through the overridden WndProc() procedure. 
    ''' OnDeviceChange() contains message-processing code for handling WM_DEVICECHANGE messages.
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Friend Sub OnDeviceChange(ByVal m As Message)

        '  Used to track if connected Or disconnected changes occur To the device monitored In this program.
        '  The WParam value identifies which message type has occurred.

        Debug.WriteLine("WM_DEVICECHANGE")                                          ' for debug

        Try

            ' DBT_DEVICEARRIVAL
            If m.WParam.ToInt32 = &H8000 Then
                Debug.WriteLine("A device has been attached.")
                '  Find out if it's the device we're communicating with.

                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then
                    ' Only a message. Arrival neither reopens handles nor sets myDeviceDetected,
                    ' so FindTheHid is still needed after replugging.
                    MsgBox("My device attached.")

                End If

            ' DBT_DEVICEREMOVECOMPLETE
            ElseIf m.WParam.ToInt32 = &H8004 Then
                Debug.WriteLine("A device has been removed.")
                '  Find out if it's the device we're communicating with.
                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then

                    MsgBox("My device removed.")

                    ' Handles are left open. ReadAndWriteToDevice refuses to run until the device
                    ' is found again.
                    myDeviceDetected = False

                End If

            End If

            ScrollToBottomOfListBox()

        Catch ex As Exception
            DisplayException(formx.Name, ex)
            ' The WndProc Catch receives this rethrow.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Perform actions when the form closes.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmMain_Closed()

        '  Perform actions that are also performed when the form is disposed.

        Try
            Shutdown()

        Catch ex As Exception
            SCS("HID_M - hid_m_02")
            Exit Sub
        End Try

    End Sub

End Module
