' Polls a battery management device on the local network every five seconds and shows the pack and
' per-cell readings on this form. A five-second timer calls LITIO_PARTENZA, which starts a worker
' thread running LITIO. On that thread, LITIO_RICHIESTA pings the device, sends a hand-built HTTP
' GET on port 80 and keeps the raw reply in RispostaLITIO. LITIO_DECODIFICA then parses that reply
' into shared fields (total volts, charge percent, cell count, cell voltages, serial text), and
' LITIO_DrawValue moves to the UI thread to paint them. TH_LITIO is the shared handle: DrawValue
' clears it at the end of a cycle so the next tick starts a fresh thread, while a tick that still
' finds it set aborts that thread instead.
Imports System.Globalization
Imports System.Net.Sockets
Public Class frmLitio
    ''' <summary>
    ''' Matches the signature of LITIO_DrawValue so the worker thread can hand the call to the UI
    ''' thread through Me.Invoke.
    ''' </summary>
    Private Delegate Sub LITIO_DrawValueDelegate(ByVal LITIO_Lampadina As Integer)
    ''' <summary>
    ''' Takes its width from frmMain and starts the first poll at once, rather than waiting five
    ''' seconds for the first TimerLITIO_PARTENZA tick.
    ''' </summary>
    Private Sub frmLitio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = frmMain.Width
        Me.Height = 300
        Me.CenterToScreen()
        shpLITIORunningA.FillColor = ViolettoLavanda
        shpLITIORunningA.BorderColor = Viola
        Me.Text = VersioneCompleta & " - " & EticLitio(1) & " - " & WebNome

        ' The battery group stays hidden and the loading label visible until LITIO_DrawValue
        ' finishes its first paint and swaps them.
        gpbLITIO_ContenitoreBatterie.Visible = False
        lblLITIOCaricamentoDati.Visible = True
        LITIO_PARTENZA()
    End Sub

    Private Sub cmdTornaMainDaOrologio_Click(sender As Object, e As EventArgs) Handles cmdTornaMainDaOrologio.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Called from Load and from every TimerLITIO_PARTENZA tick. With no thread outstanding it
    ''' starts one. If TH_LITIO is still set because the previous cycle never reached the end of
    ''' LITIO_DrawValue, that thread is aborted and cleared, and no poll starts on this call; the
    ''' next tick starts it. Resetting the timers on every call also switches off all sixteen cell
    ''' blink timers and the lamp timer.
    ''' </summary>
    Public Sub LITIO_PARTENZA()
        Try
            If TH_LITIO Is Nothing Then
                TH_LITIO = New Threading.Thread(AddressOf LITIO)
                TH_LITIO.Name = "LITIO"
                TH_LITIO.Priority = Threading.ThreadPriority.Highest
                TH_LITIO.Start()
            Else
                TH_LITIO.Abort()
                TH_LITIO = Nothing
                Debug.Print("LITIO - Thread terminato T1")
            End If
            ' Poll period. LampA only turns the status light back to lavender after 200 ms; the
            ' tick handler and LITIO_DrawValue enable it, and it must stay off here.
            TimerLITIO_PARTENZA.Interval = 5 * 1000
            TimerLITIO_PARTENZA.Enabled = True
            TimerLITIO_LampA.Interval = 200
            TimerLITIO_LampA.Enabled = False

            ' Each cell's timer toggles its box every 500 ms. All are disabled at each cycle
            ' start, and only LITIO_DrawValue re-enables those whose new reading is above 3.9 V,
            ' so a cell keeps blinking only while every reading stays high.
            TimerLITIO_Batt_1.Interval = 500
            TimerLITIO_Batt_1.Enabled = False
            TimerLITIO_Batt_2.Interval = 500
            TimerLITIO_Batt_2.Enabled = False
            TimerLITIO_Batt_3.Interval = 500
            TimerLITIO_Batt_3.Enabled = False
            TimerLITIO_Batt_4.Interval = 500
            TimerLITIO_Batt_4.Enabled = False
            TimerLITIO_Batt_5.Interval = 500
            TimerLITIO_Batt_5.Enabled = False
            TimerLITIO_Batt_6.Interval = 500
            TimerLITIO_Batt_6.Enabled = False
            TimerLITIO_Batt_7.Interval = 500
            TimerLITIO_Batt_7.Enabled = False
            TimerLITIO_Batt_8.Interval = 500
            TimerLITIO_Batt_8.Enabled = False
            TimerLITIO_Batt_9.Interval = 500
            TimerLITIO_Batt_9.Enabled = False
            TimerLITIO_Batt_10.Interval = 500
            TimerLITIO_Batt_10.Enabled = False
            TimerLITIO_Batt_11.Interval = 500
            TimerLITIO_Batt_11.Enabled = False
            TimerLITIO_Batt_12.Interval = 500
            TimerLITIO_Batt_12.Enabled = False
            TimerLITIO_Batt_13.Interval = 500
            TimerLITIO_Batt_13.Enabled = False
            TimerLITIO_Batt_14.Interval = 500
            TimerLITIO_Batt_14.Enabled = False
            TimerLITIO_Batt_15.Interval = 500
            TimerLITIO_Batt_15.Enabled = False
            TimerLITIO_Batt_16.Interval = 500
            TimerLITIO_Batt_16.Enabled = False

        Catch ex As Exception
            SCS("Errore PARTENZA_LITIO - " & ex.Message)
            SCS_LITIO("Errore PARTENZA_LITIO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Worker thread body: request, a fixed 200 ms pause, decode, draw. Decode and draw run even
    ''' when the request exits early or throws. In that case they work on RispostaLITIO as an
    ''' earlier cycle left it, so the form repaints the previous values.
    ''' </summary>
    Public Sub LITIO()
        LITIO_RICHIESTA()

        System.Threading.Thread.Sleep(200)
        LITIO_DECODIFICA()
        LITIO_DrawValue(1)
    End Sub

    ''' <summary>
    ''' Does nothing unless the shared network flag is set. LitioLucPing counts consecutive
    ''' failures: a successful ping resets it to 0, and a failed ping or a failed TCP connect adds
    ''' one.
    ''' </summary>
    Public Sub LITIO_RICHIESTA()
        If Not Rete_LOCALE_Disponibile Then Exit Sub
        'ip del raspberry
        Try
            If My.Computer.Network.Ping(LitioLucIP, 1000) Then
                LitioLucPing = 0
                Debug.Print("Ping LitioLuc ---> Presente ")
            Else
                LitioLucPing += 1
                Debug.Print("LitioLucPing ---> ASSENTE " & LitioLucPing & " volte")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print("LITIOLUC - " & ex.Message)
            Exit Sub
        End Try

        Dim tcp As New TcpClient()
        Dim richiesta As String = ""
        Dim RxLen As Integer = 0
        Dim data(1024) As Byte
        Try
            ' The one-second wait bounds the connect time, since BeginConnect alone would keep
            ' trying. The port is given as the string "80" and relies on implicit conversion to
            ' the Integer port.
            Dim asyncz As IAsyncResult = tcp.BeginConnect(LitioLucIP, "80", Nothing, Nothing)
            asyncz.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))
            If Not tcp.Connected Then
                tcp.Close()
                LitioLucPing += 1
                Exit Sub
            End If

            Dim stream As NetworkStream = tcp.GetStream()

            ' The request text is built by hand: a request line and headers, each ending in CR LF,
            ' then an empty line that ends the header block.
            richiesta = "GET /info_litioluc&led_rele=" & "off" & "HTTP/1.1" & vbCrLf
            richiesta &= "Accept: text/ html, application / xhtml + xml, */* " & vbCrLf
            richiesta &= "Accept: text/ html" & vbCrLf
            richiesta &= "User-Agent: Mozilla/ 5.0(Windows NT 6.1; WOW64; Trident/7.0; rv: 11.0) like Gecko" & vbCrLf
            richiesta &= "Accept-Encoding: gzip, deflate" & vbCrLf
            richiesta &= "Accept-Charset: ISO-8859-1,UTF-8,Windows-1252,ISO 8859-2,Extended_ASCII,Windows-1250;q=0.7,*;q=0.7" & vbCrLf
            richiesta &= vbCrLf

            Dim Temp_Byte() As Byte
            ' Encoded with the system's default code page before being written.
            Temp_Byte = System.Text.Encoding.Default.GetBytes(richiesta)
            If stream.CanWrite Then
                ' The request is written asynchronously while Read below waits up to one second on
                ' the same stream for the reply.
                stream.BeginWrite(Temp_Byte, 0, Temp_Byte.Length, AddressOf LitioLucWriteCallBack, stream)
                Debug.Print("richiesta LitioLuc - " & richiesta)
            End If
            stream.ReadTimeout = 1000
            ' A single Read with a one-second timeout fills at most the buffer, which has 1025
            ' bytes because data(1024) declares indexes 0 to 1024. Any part of the reply that
            ' arrives later is not read. A timeout throws, which skips the reset below so
            ' RispostaLITIO keeps the previous cycle's text.
            RxLen = stream.Read(data, 0, data.Length)

            RispostaLITIO = ""
            ' The whole buffer is decoded, not only RxLen bytes, so unused zero bytes become
            ' trailing characters. The parser only reads between its markers, so they do not reach
            ' the decoded fields.
            If RxLen > 0 Then RispostaLITIO = System.Text.Encoding.UTF8.GetString(data)
            Debug.Print("risposta LitioLuc " & RispostaLITIO)
            stream.Close()
        Catch ex As Exception
            tcp.Close()
            Debug.Print("LITIOLUC TX-RX - Uscita generale " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Completes the write begun in LITIO_RICHIESTA; AsyncState is the stream that was passed to
    ''' BeginWrite.
    ''' </summary>
    Private Sub LitioLucWriteCallBack(ByVal ar As IAsyncResult)
        Dim tempStream As NetworkStream = DirectCast(ar.AsyncState, NetworkStream)
        Try
            tempStream.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub

    ''' <summary>
    ''' The reply holds three lists of comma-separated decimal byte values. They sit after
    ''' "risposta_1=&lt;", "risposta_2=&lt;" and "risposta_3=&lt;", and each ends at the next marker
    ''' or at "&gt;&gt;&gt;". A missing marker, a malformed number or a short list throws and lands
    ''' in the catch at the bottom. Fields assigned before the throw keep their new values; later
    ''' ones keep the previous cycle's values.
    ''' </summary>
    Public Sub LITIO_DECODIFICA()
        Try
            Dim iStart As Integer = InStr(RispostaLITIO, "risposta_1=<")
            ' InStr is 1-based and the marker is 12 characters, so adding 11 gives the 0-based
            ' index just past "<". Example: marker at 1 gives iStart 12. If the ">" of the next
            ' marker is at 1-based 16, then iLen = 16 - 12 - 1 = 3 and Substring(12, 3) returns
            ' "1,2".
            iStart += 11
            Dim iLen As Integer = InStr(RispostaLITIO, ">risposta_2=<")
            iLen = iLen - iStart - 1
            Dim Testo1 As String = RispostaLITIO.Substring(iStart, iLen)

            iStart = InStr(RispostaLITIO, "risposta_2=<")
            iStart += 11
            iLen = InStr(RispostaLITIO, ">risposta_3=<")
            iLen = iLen - iStart - 1
            Dim Testo2 As String = RispostaLITIO.Substring(iStart, iLen)

            iStart = InStr(RispostaLITIO, "risposta_3=<")
            iStart += 11
            iLen = InStr(RispostaLITIO, ">>>")
            iLen = iLen - iStart - 1
            Dim Testo3 As String = RispostaLITIO.Substring(iStart, iLen)

            Dim Str1() As String
            Dim Str2() As String
            Dim Str3() As String
            Dim tempString As String = ""
            Dim NumeroBatt1 As String = ""
            Dim NumeroBatt3 As String = ""
            ' Each decimal value becomes uppercase hex, padded to two digits and followed by a
            ' space, e.g. "1,255,16" gives "01 FF 10". Byte k then starts at character 3k, which
            ' is how the fixed offsets below address the fields.
            Str1 = Testo1.Split(",")
            For i As Integer = 0 To UBound(Str1)
                Dim strHex As String = Hex(Str1(i).ToString)
                If strHex.Length = 1 Then
                    tempString &= "0" & strHex & " "
                Else
                    tempString &= strHex & " "
                End If
            Next
            tempString = Trim(tempString)
            LITIO_Stringa_Hex(1) = tempString
            tempString = ""

            Str2 = Testo2.Split(",")
            For i As Integer = 0 To UBound(Str2)
                Dim strHex As String = Hex(Str2(i).ToString)
                If strHex.Length = 1 Then
                    tempString &= "0" & strHex & " "
                Else
                    tempString &= strHex & " "
                End If
                ' The fourth value of the second list (index 3) is kept as unpadded hex; halved
                ' later, it gives the number of cells.
                If i = 3 Then NumeroBatt1 = strHex
            Next
            tempString = Trim(tempString)
            LITIO_Stringa_Hex(2) = tempString
            tempString = ""

            Str3 = Testo3.Split(",")
            For i As Integer = 0 To UBound(Str3)
                ' The third list is character codes: Chr turns each one into a character, building
                ' the serial text.
                NumeroBatt3 &= Chr(Str3(i)).ToString
            Next
            Dim Bit_DA_A As Integer
            Dim Hex_DA_A As String
            Dim Dec_DA_A As String

            'Decodifica stringa Esadecimale se presenti 16 batterie
            LITIO_TotVolt = 0
            ' Offset 12 is byte 4. Substring(12, 5) takes "HH LL" for bytes 4 and 5, and removing
            ' the space joins them as a big-endian 16-bit value. Example: "0A 28" gives "0A28" =
            ' 2600, and dividing by 100 gives 26.00. Shifting by zero leaves the value unchanged.
            Bit_DA_A = 12
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            LITIO_TotVolt = Convert.ToDouble(Dec_DA_A) / 100
            Debug.Print(Hex_DA_A & " - LITIO_TotVolt " & LITIO_TotVolt)

            ' Bytes 6–7, 8–9, 10–11 and 12–13 are decoded the same way, but these four results
            ' only go to the debug output and are not stored.
            Bit_DA_A = 18
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            Dec_DA_A = CDbl(Dec_DA_A) / 100
            Debug.Print(Hex_DA_A & " - LITIO_Ampere " & Dec_DA_A)

            Bit_DA_A = 24
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            Dec_DA_A = CDbl(Dec_DA_A) / 100
            Debug.Print(Hex_DA_A & " - LITIO_ResAmpere " & Dec_DA_A)

            Bit_DA_A = 30
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            Dec_DA_A = CDbl(Dec_DA_A) / 100
            Debug.Print(Hex_DA_A & " - LITIO_NomAmpere " & Dec_DA_A)

            Bit_DA_A = 36
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            Dec_DA_A = CDbl(Dec_DA_A) / 100
            Debug.Print(Hex_DA_A & " - LITIO_Cicli " & Dec_DA_A)

            ' Bytes 14–15 pack three numbers: the low five bits, the next four bits, and the bits
            ' from 9 upward, which are added to 2000. For example, 0x0221 splits into 1, 1 and 1.
            ' The result is only printed.
            Bit_DA_A = 42
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 5)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dim Tempo As Integer
            Tempo = Convert.ToInt32(Hex_DA_A, 16)
            Dim strGG As String = (Tempo And &H1F).ToString()
            Dim strMM As String = ((Tempo >> 5) And &HF).ToString()
            Dim strAA As String = (2000 + (Tempo >> 9)).ToString()
            Dim strDataFAB As String = strGG & "-" & strMM & "-" & strAA
            Debug.Print(Hex_DA_A & " - LITIO_DataCostruzione " & strDataFAB)

            ' Offset 69 is byte 23, and three characters "HH " give a single byte. It becomes
            ' LITIO_PercCarica, which LITIO_DrawValue uses to choose the charge icon.
            Bit_DA_A = 69
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 3)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dec_DA_A = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            LITIO_PercCarica = Convert.ToInt16(Dec_DA_A)
            Debug.Print(Hex_DA_A & " - LITIO_PercCarica " & LITIO_PercCarica)

            ' Offset 78 is byte 26, a single byte that is only printed.
            Bit_DA_A = 78
            Hex_DA_A = LITIO_Stringa_Hex(1).Substring(Bit_DA_A, 3)
            Hex_DA_A = Replace(Hex_DA_A, " ", "")
            Dim LITIO_NumNTC As String
            LITIO_NumNTC = (Convert.ToInt32(Hex_DA_A, 16) >> 0).ToString()
            Debug.Print(Hex_DA_A & " - LITIO_NumNTC " & LITIO_NumNTC)

            'Decodifica stringa Esadecimale (Numero batterie presenti -XX)
            NumeroBatteriePresenti = Convert.ToInt32(NumeroBatt1, 16) / 2
            Debug.Print("Numero batterie presenti " & NumeroBatteriePresenti)
            ' Cell readings start at byte 4 of the second list; each pass reads two bytes and then
            ' moves 6 characters on to the next pair.
            Bit_DA_A = 12
            For i As Integer = 1 To NumeroBatteriePresenti
                Dim strBatt As String = LITIO_Stringa_Hex(2).Substring(Bit_DA_A, 5)
                strBatt = Replace(strBatt, " ", "")
                Dim strBatt_1 As String = (Convert.ToInt32(strBatt, 16) >> 0).ToString()
                ' The reading in decimal is cut to its first three digits and then divided by 100:
                ' 3312 gives "331", which is 3.31 V. A two-digit reading gets a leading "0": 50
                ' gives "050", which is 0.5 V. A one-digit reading makes Substring(0, 2) throw and
                ' ends decoding in the catch.
                If strBatt_1.Length > 2 Then
                    strBatt_1 = strBatt_1.Substring(0, 3)
                Else
                    strBatt_1 = "0" & strBatt_1.Substring(0, 2)
                End If
                LITIO_VoltBatteria(i) = CDbl(strBatt_1) / 100
                Debug.Print("Batteria n. " & i & " --> " & LITIO_VoltBatteria(i) & " V")
                Bit_DA_A += 6
            Next

            ' Drops the first four and last three characters of the serial text, so 20 characters
            ' keep the 13 starting at index 4. Text shorter than seven characters throws.
            NumeroBatt3 = NumeroBatt3.Substring(4, NumeroBatt3.Length - 7)
            Debug.Print("Numero Seriale BMS " & NumeroBatt3)
            LITIO_SerialNumber = NumeroBatt3

            SCS_LITIO("")
            Debug.Print("")

        Catch ex As Exception
            ' After this exit, LITIO still calls LITIO_DrawValue, so the form repaints whatever
            ' the shared fields hold.
            Debug.Print("LITIO -" & ex.Message)
            Debug.Print("RispostaLITIO.length " & RispostaLITIO.Length)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The status light turns red at each cycle start. LampA is enabled only after LITIO_PARTENZA,
    ''' because that call disables it; LampA then restores lavender 200 ms later.
    ''' </summary>
    Private Sub TimerLITIO_PARTENZA_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_PARTENZA.Tick
        Try
            Debug.Print("<----------LITIO " & Now.Second & " ----------->")
            shpLITIORunningA.FillColor = Rosso
            LITIO_PARTENZA()
            TimerLITIO_LampA.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts as a one-shot: the first tick restores the colour, repaints at once and switches the
    ''' timer off.
    ''' </summary>
    Private Sub TimerLITIO_LampA_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_LampA.Tick
        Try
            shpLITIORunningA.FillColor = ViolettoLavanda
            shpLITIORunningA.Refresh()
            TimerLITIO_LampA.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Always called from the worker thread, so the first pass goes through Invoke. Invoke
    ''' re-enters this method on the UI thread with the same argument, and the worker blocks until
    ''' painting ends. The argument itself is not used in the painting.
    ''' </summary>
    Private Sub LITIO_DrawValue(LITIO_Lampadina As Integer)
        Try
            If Me.InvokeRequired Then
                Dim args() As Object = {LITIO_Lampadina}
                Dim d As New LITIO_DrawValueDelegate(AddressOf LITIO_DrawValue)
                Me.Invoke(d, args)
            Else
                Dim iTop As Integer
                Dim iLeft As Integer

                ' Green marks a completed cycle; LampA returns the light to lavender after 200 ms.
                shpLITIORunningA.FillColor = Verde
                TimerLITIO_LampA.Enabled = True

                lblBMS_SerialNumber.Text = LITIO_SerialNumber
                lblOrarioLITIO.Text = Format(Date.Now.ToString("HH:mm", New CultureInfo("it-IT")))

                ' Voltages are formatted with en-US for a dot decimal separator, two decimals per
                ' cell and one decimal for the total.
                For I As Integer = 1 To NumeroBatteriePresenti
                    LITIO_LabelVoltBatt(I).Text = Trim(LITIO_VoltBatteria(I).ToString("F2", New CultureInfo("en-US")))
                Next
                lblLITIO_TotVolt.Text = Trim(LITIO_TotVolt.ToString("F1", New CultureInfo("en-US"))) & " V"
                lblLITIO_PercCarica.Text = Trim(LITIO_PercCarica.ToString) & " %"

                iTop = 28
                iLeft = 614
                ' LITIO_PercCarica holds whole numbers from the decode, so the three cases cover
                ' every value: 49 is red, 50 and 75 are yellow, 76 is green. Only the chosen icon
                ' is moved to 28,614 and shown.
                Select Case LITIO_PercCarica
                    Case Is < 50
                        pctLitioBatt_Rossa.Top = iTop
                        pctLitioBatt_Rossa.Left = iLeft
                        pctLitioBatt_Rossa.Visible = True
                        pctLitioBatt_Verde.Visible = False
                        pctLitioBatt_Gialla.Visible = False
                    Case 50 To 75
                        pctLitioBatt_Gialla.Top = iTop
                        pctLitioBatt_Gialla.Left = iLeft
                        pctLitioBatt_Rossa.Visible = False
                        pctLitioBatt_Verde.Visible = False
                        pctLitioBatt_Gialla.Visible = True
                    Case Is > 75
                        pctLitioBatt_Verde.Top = iTop
                        pctLitioBatt_Verde.Left = iLeft
                        pctLitioBatt_Rossa.Visible = False
                        pctLitioBatt_Verde.Visible = True
                        pctLitioBatt_Gialla.Visible = False
                End Select

                Dim Timer_Batt As Integer = 0
                Timer_Batt = 0
                ' Each cell box gets a colour and a vertical offset from its voltage band; a lower
                ' voltage means a larger Top. For example, 3.0 V gives Top 59 and 3.7 V gives Top
                ' 39. The 3.31–3.5 band sets no Top, so that box stays where it was. Above 3.9 V
                ' the box turns black, and its index is noted so its blink timer starts.
                For I As Integer = 1 To NumeroBatteriePresenti
                    Dim iTopBatt As Integer = 49
                    Select Case LITIO_VoltBatteria(I)
                        Case Is < 2.5
                            LITIO_PictBatt(I).BackColor = LitioViola_1
                            LITIO_PictBatt(I).Top = iTopBatt + 20
                        Case 2.5 To 2.89
                            LITIO_PictBatt(I).BackColor = LitioRosso_2
                            LITIO_PictBatt(I).Top = iTopBatt + 14
                        Case 2.9 To 3.15
                            LITIO_PictBatt(I).BackColor = LitioRosso_1
                            LITIO_PictBatt(I).Top = iTopBatt + 10
                        Case 3.16 To 3.3
                            LITIO_PictBatt(I).BackColor = LitioVerde_1
                            LITIO_PictBatt(I).Top = iTopBatt + 6
                        Case 3.31 To 3.5
                            LITIO_PictBatt(I).BackColor = LitioVerde_2
                        Case 3.51 To 3.65
                            LITIO_PictBatt(I).BackColor = LitioGiallo_1
                            LITIO_PictBatt(I).Top = iTopBatt - 6
                        Case 3.66 To 3.9
                            LITIO_PictBatt(I).BackColor = LitioGiallo_2
                            LITIO_PictBatt(I).Top = iTopBatt - 10
                        Case Is > 3.9
                            LITIO_PictBatt(I).Top = iTopBatt - 16
                            LITIO_PictBatt(I).BackColor = Nero
                            Timer_Batt = I
                    End Select
                    ' Maps the cell index to its own timer. An index above 16 matches no case, so
                    ' such a cell is drawn black without blinking. Resetting Timer_Batt after each
                    ' pass keeps one cell's value from starting another cell's timer.
                    If Timer_Batt <> 0 Then
                        Select Case Timer_Batt
                            Case 1
                                TimerLITIO_Batt_1.Enabled = True
                            Case 2
                                TimerLITIO_Batt_2.Enabled = True
                            Case 3
                                TimerLITIO_Batt_3.Enabled = True
                            Case 4
                                TimerLITIO_Batt_4.Enabled = True
                            Case 5
                                TimerLITIO_Batt_5.Enabled = True
                            Case 6
                                TimerLITIO_Batt_6.Enabled = True
                            Case 7
                                TimerLITIO_Batt_7.Enabled = True
                            Case 8
                                TimerLITIO_Batt_8.Enabled = True
                            Case 9
                                TimerLITIO_Batt_9.Enabled = True
                            Case 10
                                TimerLITIO_Batt_10.Enabled = True
                            Case 11
                                TimerLITIO_Batt_11.Enabled = True
                            Case 12
                                TimerLITIO_Batt_12.Enabled = True
                            Case 13
                                TimerLITIO_Batt_13.Enabled = True
                            Case 14
                                TimerLITIO_Batt_14.Enabled = True
                            Case 15
                                TimerLITIO_Batt_15.Enabled = True
                            Case 16
                                TimerLITIO_Batt_16.Enabled = True
                        End Select
                    End If
                    Timer_Batt = 0
                Next

                ' The first completed paint swaps the loading label for the battery group.
                lblLITIOCaricamentoDati.Visible = False
                gpbLITIO_ContenitoreBatterie.Visible = True

                ' Clearing TH_LITIO marks the cycle finished, so the next LITIO_PARTENZA starts a
                ' new thread instead of aborting. Interrupt targets the worker, which is still
                ' inside Invoke waiting for this method to return.
                If TH_LITIO Is Nothing Then
                    SCS_LITIO("TH_LITIO Nothing")
                    Exit Sub
                Else
                    SCS_LITIO(TH_LITIO.ToString)
                    TH_LITIO.Interrupt()
                    TH_LITIO = Nothing
                    Debug.Print("LITIO - Fine thread regolare ")
                    SCS_LITIO("LITIO - Fine thread regolare ")
                End If
            End If
        Catch ex As Exception
            SCS("LITIO_DrawValue - " & ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the box between Nero and ViolettoLavanda on each 500 ms tick, starting from the
    ''' black that LITIO_DrawValue set. The handlers for cells 2 to 16 repeat this, each on its own
    ''' index.
    ''' </summary>
    Private Sub TimerLITIO_Batt_1_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_1.Tick
        If LITIO_PictBatt(1).BackColor = Nero Then
            LITIO_PictBatt(1).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(1).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_2_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_2.Tick
        If LITIO_PictBatt(2).BackColor = Nero Then
            LITIO_PictBatt(2).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(2).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_3_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_3.Tick
        If LITIO_PictBatt(3).BackColor = Nero Then
            LITIO_PictBatt(3).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(3).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_4_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_4.Tick
        If LITIO_PictBatt(4).BackColor = Nero Then
            LITIO_PictBatt(4).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(4).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_5_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_5.Tick
        If LITIO_PictBatt(5).BackColor = Nero Then
            LITIO_PictBatt(5).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(5).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_6_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_6.Tick
        If LITIO_PictBatt(6).BackColor = Nero Then
            LITIO_PictBatt(6).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(6).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_7_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_7.Tick
        If LITIO_PictBatt(7).BackColor = Nero Then
            LITIO_PictBatt(7).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(7).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_8_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_8.Tick
        If LITIO_PictBatt(8).BackColor = Nero Then
            LITIO_PictBatt(8).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(8).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_9_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_9.Tick
        If LITIO_PictBatt(9).BackColor = Nero Then
            LITIO_PictBatt(9).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(9).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_10_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_10.Tick
        If LITIO_PictBatt(10).BackColor = Nero Then
            LITIO_PictBatt(10).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(10).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_11_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_11.Tick
        If LITIO_PictBatt(11).BackColor = Nero Then
            LITIO_PictBatt(11).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(11).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_12_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_12.Tick
        If LITIO_PictBatt(12).BackColor = Nero Then
            LITIO_PictBatt(12).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(12).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_13_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_13.Tick
        If LITIO_PictBatt(13).BackColor = Nero Then
            LITIO_PictBatt(13).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(13).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_14_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_14.Tick
        If LITIO_PictBatt(14).BackColor = Nero Then
            LITIO_PictBatt(14).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(14).BackColor = Nero
        End If
    End Sub
    Private Sub TimerLITIO_Batt_15_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_15.Tick
        If LITIO_PictBatt(15).BackColor = Nero Then
            LITIO_PictBatt(15).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(15).BackColor = Nero
        End If
    End Sub
    ''' <summary>
    ''' Cell 16 is the highest index with a blink timer; LITIO_PARTENZA disables this timer again at
    ''' the start of each cycle.
    ''' </summary>
    Private Sub TimerLITIO_Batt_16_Tick(sender As Object, e As EventArgs) Handles TimerLITIO_Batt_16.Tick
        If LITIO_PictBatt(16).BackColor = Nero Then
            LITIO_PictBatt(16).BackColor = ViolettoLavanda
        Else
            LITIO_PictBatt(16).BackColor = Nero
        End If
    End Sub

End Class
