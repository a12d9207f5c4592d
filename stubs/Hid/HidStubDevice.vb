' Stand-in for the USB inverter itself (VID 0665, PID 5161) as seen through HID reports.
' There is no HID or Windows API here: the "device" exists only while the environment
' variable HID_REPLY_FILE names an existing text file of lines "COMMAND<TAB>REPLY", where
' REPLY is the bare payload (no "(", CRC or CR), e.g. "QMOD<TAB>B". The file is read again
' at every command, so it can be edited while the program runs. Optional: HID_LOG_FILE names
' a file to which every command received is appended.
'
' Output side: each output report is byte 0 = report ID 0 plus data bytes; zero bytes are
' padding. Bytes are gathered into a frame until the first CR (0x0D); the rest of that
' report is ignored (the program's second report keeps the first report's tail after the
' CR). Frame = command + CRC-hi + CRC-lo + CR. The CRC is not checked, only logged.
' Input side: the answer "(" + reply + CRC-16/XMODEM + CR, or "(NAK" + CRC + CR for a
' command missing from the file, is queued and handed out 8 bytes per input report.
' All state is Shared and guarded by one lock, since the program makes several objects.

Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Microsoft.Win32.SafeHandles

Public NotInheritable Class HidStubDevice

    Public Const DevicePath As String = "hid-stub:0665:5161"
    Public Const VendorID As Int16 = &H665S
    Public Const ProductID As Int16 = &H5161S
    Public Const VersionNumber As Int16 = &H100S
    ''' <summary>Input and output report length, report ID byte included.</summary>
    Public Const ReportByteLength As Int16 = 9S
    Public Const ReplyFileVariable As String = "HID_REPLY_FILE"
    Public Const LogFileVariable As String = "HID_LOG_FILE"

    ' Raw value of every handle the stand-in CreateFile opens on the device path.
    Friend Shared ReadOnly HandleValue As New IntPtr(&H5161)

    Private Const MaxFrameLength As Integer = 512
    Private Const CR As Byte = &HD

    Private Shared ReadOnly Gate As New Object
    Private Shared ReadOnly Frame As New List(Of Byte)
    Private Shared ReadOnly Pending As New Queue(Of Byte)
    Private Shared inputBuffers As Int32 = 32
    Private Shared lastResult As String = "The operation completed successfully."

    Private Sub New()
    End Sub

    ''' <summary>True while HID_REPLY_FILE names an existing file.</summary>
    Public Shared Function IsPresent() As Boolean
        Dim path As String = Environment.GetEnvironmentVariable(ReplyFileVariable)
        Return Not String.IsNullOrEmpty(path) AndAlso File.Exists(path)
    End Function

    ''' <summary>CRC-16/XMODEM: poly 0x1021, init 0, MSB first, no final XOR.</summary>
    Public Shared Function Crc16(ByVal data() As Byte) As Integer
        Dim crc As Integer = 0
        For Each b As Byte In data
            crc = crc Xor (CInt(b) << 8)
            For bit As Integer = 1 To 8
                If (crc And &H8000) <> 0 Then
                    crc = ((crc << 1) Xor &H1021) And &HFFFF
                Else
                    crc = (crc << 1) And &HFFFF
                End If
            Next
        Next
        Return crc
    End Function

    ''' <summary>CRC-16/XMODEM of a text taken one char = one byte (Latin-1).</summary>
    Public Shared Function Crc16(ByVal text As String) As Integer
        Return Crc16(ToBytes(text))
    End Function

    ''' <summary>The bytes the device sends for a payload: "(" + payload + CRC hi, lo + CR.</summary>
    Public Shared Function BuildReply(ByVal payload As String) As Byte()
        Dim body() As Byte = ToBytes("(" & payload)
        Dim crc As Integer = Crc16(body)
        Dim result(body.Length + 2) As Byte
        Array.Copy(body, result, body.Length)
        result(body.Length) = CByte(crc >> 8)
        result(body.Length + 1) = CByte(crc And &HFF)
        result(body.Length + 2) = CR
        Return result
    End Function

    ''' <summary>Empties the device's input queue and any half-received frame.</summary>
    Public Shared Sub Reset()
        SyncLock Gate
            Frame.Clear()
            Pending.Clear()
        End SyncLock
    End Sub

    ' ---- used by the HID stand-in classes ----

    Friend Shared Function IsDeviceHandle(ByVal handle As SafeFileHandle) As Boolean
        Return handle IsNot Nothing AndAlso Not handle.IsInvalid AndAlso Not handle.IsClosed _
            AndAlso handle.DangerousGetHandle() = HandleValue AndAlso IsPresent()
    End Function

    Friend Shared Property LastApiResult As String
        Get
            SyncLock Gate
                Return lastResult
            End SyncLock
        End Get
        Set(ByVal value As String)
            SyncLock Gate
                lastResult = value
            End SyncLock
        End Set
    End Property

    Friend Shared Property NumberOfInputBuffers As Int32
        Get
            SyncLock Gate
                Return inputBuffers
            End SyncLock
        End Get
        Set(ByVal value As Int32)
            SyncLock Gate
                inputBuffers = value
            End SyncLock
        End Set
    End Property

    ''' <summary>Discards the bytes waiting to be read (HidD_FlushQueue).</summary>
    Friend Shared Sub FlushInput()
        SyncLock Gate
            Pending.Clear()
        End SyncLock
    End Sub

    ''' <summary>Takes one output report; answers each frame completed by a CR.</summary>
    Friend Shared Sub ReceiveReport(ByVal report() As Byte)
        SyncLock Gate
            For index As Integer = 1 To report.Length - 1
                Dim b As Byte = report(index)
                If b = 0 Then Continue For              ' padding
                If b = CR Then
                    Dim received() As Byte = Frame.ToArray()
                    Frame.Clear()
                    Answer(received)
                    Exit For                           ' the rest of the report is stale
                End If
                If Frame.Count >= MaxFrameLength Then Frame.Clear()
                Frame.Add(b)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Up to maxCount queued bytes; waits up to timeoutMs for the first one and returns an
    ''' empty array if none came.
    ''' </summary>
    Friend Shared Function TakeInput(ByVal maxCount As Integer, ByVal timeoutMs As Integer) As Byte()
        Dim deadline As DateTime = DateTime.UtcNow.AddMilliseconds(timeoutMs)
        SyncLock Gate
            Do While Pending.Count = 0
                Dim remaining As Integer = CInt((deadline - DateTime.UtcNow).TotalMilliseconds)
                If remaining <= 0 Then Return New Byte() {}
                Monitor.Wait(Gate, remaining)
            Loop
            Dim count As Integer = Math.Min(maxCount, Pending.Count)
            Dim result(count - 1) As Byte
            For i As Integer = 0 To count - 1
                result(i) = Pending.Dequeue()
            Next
            Return result
        End SyncLock
    End Function

    ' ---- private ----

    ' Called with Gate held. frameBytes = command + 2 CRC bytes (CR already removed).
    Private Shared Sub Answer(ByVal frameBytes() As Byte)
        Dim command As String
        Dim sentCrc As Integer = -1
        If frameBytes.Length >= 2 Then
            command = ToText(frameBytes, 0, frameBytes.Length - 2)
            sentCrc = (CInt(frameBytes(frameBytes.Length - 2)) << 8) Or frameBytes(frameBytes.Length - 1)
        Else
            command = ToText(frameBytes, 0, frameBytes.Length)
        End If

        Dim payload As String = LookUp(command)
        Dim reply() As Byte = BuildReply(If(payload, "NAK"))
        For Each b As Byte In reply
            Pending.Enqueue(b)
        Next
        Monitor.PulseAll(Gate)

        Log(command, sentCrc, reply, payload Is Nothing)
    End Sub

    ' The reply payload for a command, or Nothing when the file has no line for it.
    Private Shared Function LookUp(ByVal command As String) As String
        Dim path As String = Environment.GetEnvironmentVariable(ReplyFileVariable)
        If String.IsNullOrEmpty(path) Then Return Nothing
        Dim lines() As String
        Try
            lines = File.ReadAllLines(path)
        Catch ex As IOException
            Return Nothing
        Catch ex As UnauthorizedAccessException
            Return Nothing
        End Try
        For Each line As String In lines
            Dim tab As Integer = line.IndexOf(ControlChars.Tab)
            If tab > 0 AndAlso String.Equals(line.Substring(0, tab), command, StringComparison.Ordinal) Then
                Return line.Substring(tab + 1)
            End If
        Next
        Return Nothing
    End Function

    Private Shared Sub Log(ByVal command As String, ByVal sentCrc As Integer, ByVal reply() As Byte, ByVal nak As Boolean)
        Dim path As String = Environment.GetEnvironmentVariable(LogFileVariable)
        If String.IsNullOrEmpty(path) Then Return
        Dim expected As Integer = Crc16(command)
        Dim crcText As String
        If sentCrc < 0 Then
            crcText = "no CRC"
        ElseIf sentCrc = expected Then
            crcText = "CRC " & sentCrc.ToString("X4")
        Else
            crcText = "CRC " & sentCrc.ToString("X4") & " (computed " & expected.ToString("X4") & ")"
        End If
        Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & vbTab & Printable(command) _
            & vbTab & crcText & vbTab & If(nak, "NAK (not in reply file)", "-> " & Printable(ToText(reply, 0, reply.Length)))
        Try
            File.AppendAllText(path, line & Environment.NewLine)
        Catch ex As IOException
        Catch ex As UnauthorizedAccessException
        End Try
    End Sub

    Private Shared Function Printable(ByVal text As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In text
            If AscW(c) < 32 OrElse AscW(c) > 126 Then
                sb.Append("<" & AscW(c).ToString("X2") & ">")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ' One char = one byte (Latin-1); chars above 255 become "?".
    Private Shared Function ToBytes(ByVal text As String) As Byte()
        Dim result(text.Length - 1) As Byte
        For i As Integer = 0 To text.Length - 1
            Dim code As Integer = AscW(text(i))
            result(i) = If(code <= 255, CByte(code), CByte(AscW("?"c)))
        Next
        Return result
    End Function

    Private Shared Function ToText(ByVal data() As Byte, ByVal start As Integer, ByVal count As Integer) As String
        Dim chars(count - 1) As Char
        For i As Integer = 0 To count - 1
            chars(i) = ChrW(data(start + i))
        Next
        Return New String(chars)
    End Function

End Class
