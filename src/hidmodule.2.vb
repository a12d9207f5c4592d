Option Strict On
Option Explicit On

Imports System.GC
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Module hidmodule

    '  Fill an exchange packet and exchange reports with the HID.

    ''' <summary>
    ''' Sends ComandoDaInviareConCRC in 8-byte output reports (each report keeps the previous one's
    ''' tail after the frame's end) and reads input reports until the reply's CR or 3 seconds.
    ''' The reply is left in txtDatiInOut_USB_ConIlCRC, and without "(", CRC and CR in
    ''' txtDatiInOut_VARIABILE; no reply leaves it empty.
    ''' </summary>
    Public Sub ExchangeInputAndOutputReports()

        Dim Risposta As String = ""
        txtDatiInOut_USB = ""
        txtDatiInOut_VARIABILE = ""

        Try
            Dim outputReportBuffer(MyHid.Capabilities.OutputReportByteLength - 1) As Byte
            Dim Ho As New Hid.OutputReportViaInterruptTransfer
            For Inizio As Int32 = 0 To ComandoDaInviareConCRC.Length - 1 Step 8
                For index As Int32 = 0 To 7
                    If Inizio + index < ComandoDaInviareConCRC.Length Then outputReportBuffer(index + 1) = CByte(Asc(ComandoDaInviareConCRC.Chars(Inizio + index)))
                Next
                If Not Ho.Write(outputReportBuffer, writeHandle) Then
                    SCS("HID_M - ExchangeInputAndOutputReports - report non inviato : " & ComandoDaInviare)
                    Exit Sub
                End If
            Next

            Dim Hi As New Hid.InputReportViaInterruptTransfer
            Dim Scadenza As Date = Now.AddSeconds(3)
            Do
                Dim inputReportBuffer(MyHid.Capabilities.InputReportByteLength - 1) As Byte
                Hi.Read(hidHandle, readHandle, writeHandle, myDeviceDetected, inputReportBuffer, success)
                For index As Int32 = 1 To UBound(inputReportBuffer)
                    If inputReportBuffer(index) <> 0 Then Risposta &= Chr(inputReportBuffer(index))
                Next
            Loop Until InStr(Risposta, vbCr) > 0 Or Now > Scadenza

            txtDatiInOut_USB_ConIlCRC = Risposta
            If InStr(Risposta, vbCr) > 4 Then
                txtDatiInOut_USB = Risposta.Substring(0, InStr(Risposta, vbCr) - 1)
                txtDatiInOut_VARIABILE = txtDatiInOut_USB.Substring(1, txtDatiInOut_USB.Length - 3)
            End If

        Catch ex As Exception
            SCS("HID_M - ExchangeInputAndOutputReports - " & ex.Message)
        End Try

    End Sub

    Public Sub ExchangeInputAndOutputReports2(ByVal t As Thread)


    End Sub

    Public Sub REFRESCIA_TXTDATIINOT()
        ' Touches a form control, so call it on the UI thread. The read callback only fills
        ' txtDatiInOut_USB, and this copies it to the screen.
        frmMain.txtDatiInOut.Text = txtDatiInOut_USB
    End Sub

    Public Sub ROUTINE_PER_QPIGS2()

        Try

            ' Only the exact text "QPIGS2" sends anything. Any other command returns without
            ' writing.
            If ComandoDaInviare = "QPIGS2" Then


                Dim outputReportBuffer() As Byte = Nothing  ' Contains the output report data.
                Dim index As Int32          '  Counter

                success = False

                '  Resize the report buffers based on the maximum report lengths for the HID.

                '  Store the report lengths in class members to avoid having to call
                '  GetDeviceCapabilities for every read or write.


                Array.Resize(outputReportBuffer, MyHid.Capabilities.OutputReportByteLength)

                ' The buffer must hold at least 9 bytes, since indices 1 to 8 are set below. A
                ' shorter OutputReportByteLength throws IndexOutOfRangeException, which the outer
                ' Catch logs.
                For index = 1 To MyHid.Capabilities.OutputReportByteLength - 1

                    outputReportBuffer(index) = Convert.ToByte("00")

                Next

                outputReportBuffer(0) = 0                                                               '  The first byte of the array must contain the report ID.
                ' These strings are parsed as decimal, not hex, so "13" gives 13 and "104" gives
                ' 104.
                outputReportBuffer(1) = Convert.ToByte("13")                                            ' storia no 08
                outputReportBuffer(2) = Convert.ToByte("80")                                            ' storia no 52
                outputReportBuffer(3) = Convert.ToByte("73")                                            ' storia no 31
                outputReportBuffer(4) = Convert.ToByte("71")
                outputReportBuffer(5) = Convert.ToByte("83")                                            ' storia no 02
                outputReportBuffer(6) = Convert.ToByte("50")
                outputReportBuffer(7) = Convert.ToByte("104")                                           ' storia no 20
                outputReportBuffer(8) = Convert.ToByte("45")                                            ' storia no 36

                success = False

                ' Write the Output report. The HID will receive the report after all lower priority reports.

                Dim Ho As New Hid.OutputReportViaInterruptTransfer

                ' writeHandle must already be open from FindTheHid. A failed write is only logged
                ' and not retried.
                success = Ho.Write(outputReportBuffer, writeHandle)


                If success = True Then
                    '  The write succeeded.

                Else
                    SCS("HID_M - ROUTINE_PER_QPIGS2 - secondo gruppo di 8 Bytes NON inviato")

                End If

            End If

        Catch ex As Exception
            SCS("HID_M - ROUTINE_PER_QPIGS2" & ex.Message)
        End Try

    End Sub

    Public Sub ROUTINE_PER_COMANDI_DI_CARICA_ETC()


        Dim ComandoDaMandare As Integer = 0
        ' A command shorter than three characters throws ArgumentOutOfRangeException here. With no
        ' Try in this routine, it reaches the caller. Unknown prefixes send nothing.
        Dim RR As String = ComandoDaInviare.Substring(0, 3)

        Select Case RR
            Case "PBC", "PBD", "PSD", "PCV", "PBF"
                ComandoDaMandare = 1
            Case "MUC"
                ComandoDaMandare = 2
            Case "MCH"
                ComandoDaMandare = 1
            Case "MNC"
                ComandoDaMandare = 3
            Case "QMU"
                ComandoDaMandare = 1
            Case "QMS"
                ComandoDaMandare = 1
            Case "QMC"
                ComandoDaMandare = 1
            Case Else
                Exit Sub
        End Select


        Dim outputReportBuffer() As Byte = Nothing  ' Contains the output report data.
        Dim index As Int32          '  Counter

        success = False

        '  Resize the report buffers based on the maximum report lengths for the HID.

        '  Store the report lengths in class members to avoid having to call
        '  GetDeviceCapabilities for every read or write.


        Array.Resize(outputReportBuffer, MyHid.Capabilities.OutputReportByteLength)

        ' Array.Resize leaves byte 0 at 0, and that byte serves as the report ID. At least 9 bytes
        ' are needed for indices 1 to 8.
        For index = 1 To MyHid.Capabilities.OutputReportByteLength - 1

            outputReportBuffer(index) = Convert.ToByte("00")

        Next

        '  PBCx12.6xDADx52
        '  PBDx13.5xD2Dx31
        '  PSDx12.5xD2Dx25
        '  PCVx12.0xCB0x45
        '  PBFx13.5xDADx36

        '  MUCx050xC1A0x2D
        '  MUCx110xE1D0x0D

        '  MCHx005x0A1BxAC
        '  MNCx02 
        '  QMUxDC2F
        '  QMSx98BF
        '  QMCx8A87

        If ComandoDaMandare = 1 Then

            ' Layout 1 puts the two checksum bytes first, then the fixed value 0D hex, then
            ' characters 4 to 8 of the command. Mid is 1-based, so for "ABCDEFGH" bytes 4 to 8
            ' hold D to H. CRC_01 and CRC_02 must already hold hex text no larger than FF, or
            ' Convert.ToByte throws OverflowException. A command shorter than 8 characters makes
            ' Mid return an empty string, and Asc then throws.
            outputReportBuffer(1) = Convert.ToByte(Convert.ToInt16(CRC_01, 16))  ' storia no 08
            outputReportBuffer(2) = Convert.ToByte(Convert.ToInt16(CRC_02, 16))  ' storia no 52
            outputReportBuffer(3) = Convert.ToByte(Convert.ToInt16("0D", 16))     ' storia no 31
            outputReportBuffer(4) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 4, 1)))
            outputReportBuffer(5) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 5, 1)))                                          ' storia no 02
            outputReportBuffer(6) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 6, 1)))
            outputReportBuffer(7) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 7, 1)))        ' storia no 20
            outputReportBuffer(8) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 8, 1)))

        End If


        If ComandoDaMandare = 2 Then

            ' Layout 2 puts character 9 first, then the checksum, 0D, and characters 5 to 8, so
            ' the command needs at least 9 characters.
            outputReportBuffer(1) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 9, 1)))
            outputReportBuffer(2) = Convert.ToByte(Convert.ToInt16(CRC_01, 16))                  ' storia no 55
            outputReportBuffer(3) = Convert.ToByte(Convert.ToInt16(CRC_02, 16))
            outputReportBuffer(4) = Convert.ToByte(Convert.ToInt16("0D", 16))
            outputReportBuffer(5) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 5, 1)))
            outputReportBuffer(6) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 6, 1)))
            outputReportBuffer(7) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 7, 1)))
            outputReportBuffer(8) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 8, 1)))

        End If


        If ComandoDaMandare = 3 Then

            ' Layout 3 puts characters 9 and 10 first, then the checksum, 0D, and three fixed
            ' bytes, so the command needs at least 10 characters.
            outputReportBuffer(1) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 9, 1)))
            outputReportBuffer(2) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 10, 1)))
            outputReportBuffer(3) = Convert.ToByte(Convert.ToInt16(CRC_01, 16))  ' qua i due crc
            outputReportBuffer(4) = Convert.ToByte(Convert.ToInt16(CRC_02, 16))
            outputReportBuffer(5) = Convert.ToByte(Convert.ToInt16("0D", 16))
            outputReportBuffer(6) = Convert.ToByte(Convert.ToInt16("43", 16))
            outputReportBuffer(7) = Convert.ToByte(Convert.ToInt16("30", 16))
            outputReportBuffer(8) = Convert.ToByte(Convert.ToInt16("30", 16))


        End If

        '   asc is an interger and chr a character

        If ComandoDaMandare = 4 Then
            outputReportBuffer(1) = Convert.ToByte(Convert.ToInt16(CRC_02, 16))  ' storia no 08
            outputReportBuffer(2) = Convert.ToByte(Convert.ToInt16("0D", 16))  ' storia no 52
            outputReportBuffer(3) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 3, 1)))   ' storia no 31
            outputReportBuffer(4) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 4, 1)))
            outputReportBuffer(5) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 5, 1)))    ' storia no 02
            outputReportBuffer(6) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 6, 1)))
            outputReportBuffer(7) = Convert.ToByte(Asc(Mid(ComandoDaInviare, 7, 1)))        ' storia no 20
            outputReportBuffer(8) = Convert.ToByte(Convert.ToInt16(CRC_01, 16))
        End If

        ' Logs bytes 1 to 8 as decimal values.
        Debug.Print("secondo gruppo di 8 Bytes = 1 - " & CStr(outputReportBuffer(1)))
        Debug.Print("secondo gruppo di 8 Bytes = 2 - " & CStr(outputReportBuffer(2)))
        Debug.Print("secondo gruppo di 8 Bytes = 3 - " & CStr(outputReportBuffer(3)))
        Debug.Print("secondo gruppo di 8 Bytes = 4 - " & CStr(outputReportBuffer(4)))
        Debug.Print("secondo gruppo di 8 Bytes = 5 - " & CStr(outputReportBuffer(5)))
        Debug.Print("secondo gruppo di 8 Bytes = 6 - " & CStr(outputReportBuffer(6)))
        Debug.Print("secondo gruppo di 8 Bytes = 7 - " & CStr(outputReportBuffer(7)))
        Debug.Print("secondo gruppo di 8 Bytes = 8 - " & CStr(outputReportBuffer(8)))


        success = False

        ' Write the Output report. The HID will receive the report after all lower priority reports.

        Dim Ho As New Hid.OutputReportViaInterruptTransfer

        ' A failed write is logged and not retried. Any exception thrown while building or writing
        ' the report is not caught in this routine.
        success = Ho.Write(outputReportBuffer, writeHandle)


        If (success) Then


        Else
            Debug.Print("HID_M - secondo gruppo di 8 Bytes COMANDI_DI_CARICA non inviato")

            SCS("HID_M - secondo gruppo di 8 Bytes COMANDI_DI_CARICA non inviato")
        End If

    End Sub


    Public Sub ROUTINE_PER_QP2GS1()

        Try

            ' Only the exact text "QP2GS1" sends anything.
            If ComandoDaInviare = "QP2GS1" Then


                Dim outputReportBuffer() As Byte = Nothing  ' Contains the output report data.
                Dim index As Int32          '  Counter

                success = False

                '  Resize the report buffers based on the maximum report lengths for the HID.

                '  Store the report lengths in class members to avoid having to call
                '  GetDeviceCapabilities for every read or write.


                Array.Resize(outputReportBuffer, MyHid.Capabilities.OutputReportByteLength)

                For index = 1 To MyHid.Capabilities.OutputReportByteLength - 1

                    outputReportBuffer(index) = Convert.ToByte("00")

                Next

                outputReportBuffer(0) = 0                                                               '  The first byte of the array must contain the report ID.
                ' These strings are parsed as decimal, not hex. The buffer needs at least 9 bytes,
                ' or the outer Catch logs the IndexOutOfRangeException.
                outputReportBuffer(1) = Convert.ToByte("13")                                            ' storia no 08
                outputReportBuffer(2) = Convert.ToByte("80")                                            ' storia no 52
                outputReportBuffer(3) = Convert.ToByte("50")                                            ' storia no 31
                outputReportBuffer(4) = Convert.ToByte("71")
                outputReportBuffer(5) = Convert.ToByte("83")                                            ' storia no 02
                outputReportBuffer(6) = Convert.ToByte("49")
                outputReportBuffer(7) = Convert.ToByte("4")                                           ' storia no 20
                outputReportBuffer(8) = Convert.ToByte("36")                                            ' storia no 36

                success = False

                ' Write the Output report. The HID will receive the report after all lower priority reports.

                Dim Ho As New Hid.OutputReportViaInterruptTransfer

                success = Ho.Write(outputReportBuffer, writeHandle)


                If success = True Then
                    '  The write succeeded.

                Else
                    SCS("HID_M - QP2GS1 - secondo gruppo di 8 Bytes NON inviato")

                End If

            End If

        Catch ex As Exception
            SCS("HID_M - QP2GS1 - " & ex.Message)
        End Try

    End Sub

    Public Sub ROUTINE_PER_Q1()

        Try

            ' Only the exact text "Q1" sends anything.
            If ComandoDaInviare = "Q1" Then


                Dim outputReportBuffer() As Byte = Nothing  ' Contains the output report data.
                Dim index As Int32          '  Counter

                success = False

                '  Resize the report buffers based on the maximum report lengths for the HID.

                '  Store the report lengths in class members to avoid having to call
                '  GetDeviceCapabilities for every read or write.


                Array.Resize(outputReportBuffer, MyHid.Capabilities.OutputReportByteLength)

                For index = 1 To MyHid.Capabilities.OutputReportByteLength - 1

                    outputReportBuffer(index) = Convert.ToByte("00")

                Next


                outputReportBuffer(0) = 0                                                               '  The first byte of the array must contain the report ID.
                outputReportBuffer(1) = Convert.ToByte("13")                                            ' storia no 08
                outputReportBuffer(2) = Convert.ToByte("80")                                            ' storia no 52
                outputReportBuffer(3) = Convert.ToByte("73")                                            ' storia no 31
                outputReportBuffer(4) = Convert.ToByte("71")
                outputReportBuffer(5) = Convert.ToByte("83")                                            ' storia no 02
                outputReportBuffer(6) = Convert.ToByte("50")
                outputReportBuffer(7) = Convert.ToByte("104")                                           ' storia no 20
                outputReportBuffer(8) = Convert.ToByte("45")                                            ' storia no 36

                success = False

                ' Write the Output report. The HID will receive the report after all lower priority reports.

                Dim Ho As New Hid.OutputReportViaInterruptTransfer

                ' writeHandle must already be open from FindTheHid. A failed write is only logged.
                success = Ho.Write(outputReportBuffer, writeHandle)


                If (success) Then
                    '  The write succeeded.

                Else
                    SCS("HID_M - ROUTINE_PER_QPIGS2 - secondo gruppo di 8 Bytes NON inviato")

                End If

            End If

        Catch ex As Exception
            SCS("HID_M - ROUTINE_PER_QPIGS2" & ex.Message)
        End Try

    End Sub

End Module
