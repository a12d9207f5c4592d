' Polls two networked sensor devices and shows their readings, tests a serial exchange with a BMV
' device, and converts hex text to characters. For each device, a RICHIESTA routine pings it,
' sends a hand-built HTTP GET on port 80 and parses key=value pairs from one read into shared
' fields: readings, indicator colours and a time label. The matching GRAFICA routine then copies
' those fields into panels, labels and signal bars. GRAFICA must therefore run after RICHIESTA, as
' btnTemprum_Click does. Readings reset to sentinel values before each parse, and GRAFICA hides
' any panel whose reading still holds its sentinel.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Globalization
Imports System.Threading
Imports VB = Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Management
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on the shared Rx_HexData_PYL. It strips the spaces from that field, then
    ''' turns each two-digit hex pair into one character in HexToString_PYL. For example, "48 69"
    ''' becomes "4869", then Chr(&amp;H48) &amp; Chr(&amp;H69), that is Chr(72) &amp; Chr(105).
    ''' </summary>
    Private Sub TRASFORMA_IN_TESTO_RX_PYL()
        ' InStr gives 0 when no space is left, and Nothing compares as 0 for a number, so the loop
        ' ends once every space is gone.
        Do While InStr(Rx_HexData_PYL, " ") <> Nothing
            Rx_HexData_PYL = Replace(Rx_HexData_PYL, " ", Nothing)
        Loop
        ' An odd count of digits leaves an incomplete pair, so the result is cleared to Nothing.
        ' The input field still keeps its spaces removed.
        If Len(Rx_HexData_PYL) Mod 2 <> 0 Then '"lunghezza pari" 
            HexToString_PYL = Nothing
            Exit Sub
        End If
        'From hex pairs on
        Dim rn As Long
        Dim strReturn As String = Nothing
        ' Mid is 1-based, so rn runs 1, 3, 5 and so on. With 4 digits the upper bound is 3, giving
        ' exactly two pairs. A pair that is not valid hex makes CInt throw, and this method does
        ' not catch it.
        For rn = 1 To Len(Rx_HexData_PYL) - 1 Step 2
            ' strReturn starts as Nothing, and VB string concatenation treats Nothing as an empty
            ' string.
            strReturn = strReturn + Chr(CInt("&H" + Mid(Rx_HexData_PYL, rn, 2)))
        Next
        HexToString_PYL = strReturn
    End Sub


#Region "TEST BMV"
    ' ------------ ------------------ ----------------- 
    ' TEST BMV ----------------------- sperimentazione
    ' ------------ ------------------ ---------------
    Private Sub btnBMV_Click(sender As Object, e As EventArgs) Handles btnBMV.Click
        ' Shows the default instance of that form, or brings it forward if it is already shown.
        frmBMV702.Show()
    End Sub

    ''' <summary>
    ''' Opens a new port at 19200 baud, 8 data bits, no parity, 1 stop bit. It sends one command
    ''' line and reads up to seven reply lines until one contains ":". It then decodes a 4-digit
    ''' little-endian hex field as a value in hundredths. The result only goes to Debug output; the
    ''' raw line stays in BMV_Incoming.
    ''' </summary>
    Private Sub btnTestInvioBMV_Click(sender As Object, e As EventArgs) Handles btnTestInvioBMV.Click
        Dim ComandoBMV As String = ""
        ' A new SerialPort is made on every click, so the IsOpen test below is always False and
        ' the port is configured and opened here. It is closed again at the end.
        Dim BMV As New SerialPort
        Const pAcapo As String = ControlChars.CrLf
        STARTandGO = True

        Dim volte As Integer

        ComandoBMV = String.Empty
        Try
            If BMV.IsOpen = False Then
                With BMV
                    .PortName = BMV_NumeroComStringa
                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One
                    .ReadTimeout = 1000
                End With
                BMV.Open()
                BMVSerialepronta = True
            End If
            BMV.Encoding = Encoding.Default
            ' ComandoBMV is empty here, so this write sends no bytes. A failure from Open lands in
            ' the catch, which counts it in BMVErroriSerialeNonPronta. This method never resets
            ' that counter, so past 10 every later failure shows the message box.
            BMV.Write(ComandoBMV)
        Catch ex As Exception
            BMVSerialepronta = False
            BMVErroriSerialeNonPronta = BMVErroriSerialeNonPronta + 1
            If BMVErroriSerialeNonPronta > 10 Then
                MsgBox("BMV SERIALE NON PRONTA")
            End If
        End Try

        volte = 0
        ' Each assignment replaces the one before it, so only the last command line is actually
        ' sent.
        ComandoDaInviareConCRC = ":70010003E" & pAcapo
        ComandoDaInviareConCRC = ":70010003E" & pAcapo
        ComandoDaInviareConCRC = ":700044A" & pAcapo

        ComandoDaInviareConCRC = ":800040148" & pAcapo
        ComandoDaInviareConCRC = ":7FEEE0062" & pAcapo
        ComandoDaInviareConCRC = ":78DED00D4" & pAcapo

        ' Reached when Open failed in the catch above. The port was never opened, so there is
        ' nothing to close.
        If BMV.IsOpen = False Then Exit Sub
        BMV.Encoding = Encoding.Default
        BMV.Write(ComandoDaInviareConCRC)
        ' The 30 ms pause lets the device start answering before ReadLine begins waiting.
        System.Threading.Thread.Sleep(30)

        Try
            ' volte counts lines read, 0 through 6. After a line is decoded it is set to 10, and
            ' the increment below takes it to 11, which ends the loop.
            While volte <= 6
                ' ReadLine waits for a newline only up to the read timeout set above, so a silent
                ' monitor makes it throw into the catch. A line shorter than six characters makes
                ' Substring throw, which the catch logs before leaving the loop.
                BMV_Incoming = BMV.ReadLine
                Debug.Print("BMV -------------- " & BMV_Incoming)
                If BMV_Incoming.Contains(":") = True Then
                    ' Takes the four characters that start six places from the end of the line.
                    ' For a line ending "...E80312", that gives "E803".
                    Dim estr_Voltage As String = BMV_Incoming.Substring(BMV_Incoming.Length - 6, 4)
                    Debug.Print("valore che ci interessa = " & estr_Voltage)
                    ' Swaps the two byte pairs so the high byte comes first. Continuing the
                    ' example, "E803" becomes "03E8".
                    Dim SWAP As String = estr_Voltage.Substring(2, 2) & estr_Voltage.Substring(0, 2)
                    Debug.Print("swappato -------------- = " & SWAP)
                    ' "03E8" parses as hex to 1000, and dividing by 100 gives 10. A field that is
                    ' not hex throws into the catch below.
                    Dim numero As Double = Integer.Parse(SWAP, System.Globalization.NumberStyles.HexNumber)
                    numero = numero / 100
                    Debug.Print("finale ---------------- = " & numero)
                    volte = 10
                End If
                volte = volte + 1
            End While
        Catch ex As Exception
            SCS("BMV_SERIALE - " & ex.ToString)
            Debug.Print("BMV_SERIALE() - " & ex.ToString)
        End Try

        ' Both ways out of the read loop, a decoded value or any exception, come back here, so an
        ' opened port is always released.
        BMV.Close()
        ' Clears the shared command so later code does not see this test command.
        ComandoDaInviareConCRC = String.Empty
    End Sub
#End Region

#Region "PLURITEMP TRASMISSIONE E RICEZIONE"

    ' ------------ ------------------ ----------------- 
    ' PLURITEMP ----------------------- TRASMISSIONE E RICEZIONE
    ' ------------ ------------------ ---------------
    Public Sub PLURITEMP_RICHIESTA()
        ' Does nothing when the local network flag is off. Otherwise it pings the device, opens
        ' TCP port 80, sends one HTTP GET and parses temperatures 1 to 4 and a signal digit from a
        ' single read into shared fields. Controls are not touched here.
        If Not Rete_LOCALE_Disponibile Then Exit Sub
        Try
            ' Ping waits up to 1000 ms. Success resets the failure counter. Failure bumps it,
            ' turns the indicator fields yellow and exits before the sentinels are reset, so
            ' PLURITEMP_GRAFICA keeps showing the previous readings.
            If My.Computer.Network.Ping(PluriTempIP, 1000) Then
                PluriTempPing = 0
                Debug.Print("Ping PluriTemp ---> Presente ")
                SCS_PLURITEMP("Ping PluriTemp ---> Presente ")
            Else
                PluriTempPing = PluriTempPing + 1
                shpPluriTempTX_FILLCOLOR = Giallo
                shpPluriTempTX_BORDERCOLOR = Giallo
                Debug.Print("PluriTempPing ---> ASSENTE " & PluriTempPing & " volte")
                SCS_PLURITEMP("PluriTempPing ---> ASSENTE " & PluriTempPing & " volte")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print("PLURITEMP - " & ex.Message)
            SCS_PLURITEMP("PLURITEMP PING errore catch - " & ex.Message)
            Exit Sub
        End Try

        Dim CIO As New TcpClient
        Dim command As String = ""
        ' VB array bounds are inclusive, so this buffer holds 1025 bytes.
        Dim bytes As Integer = Nothing
        Dim data(1024) As Byte

        Try
            ' Waits at most one second for the connection. WaitOne's return value is ignored, and
            ' Connected decides the outcome instead.
            Dim result As IAsyncResult = CIO.BeginConnect(PluriTempIP, 80, Nothing, Nothing)
            result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))

            ' A failed connection counts in the same counter as a failed ping.
            If Not CIO.Connected Then
                CIO.Close()
                PluriTempPing = PluriTempPing + 1
                SCS_PLURITEMP("PluriTempTcpClient - non è in rete")
                Exit Sub
            End If

            Dim stream As NetworkStream = CIO.GetStream()

            Dim ComandoCompleto As String
            ' The request is built by hand; the blank line added at the end marks the end of the
            ' headers.
            command = "GET /info_pluritemp HTTP/1.1" & vbCrLf
            command = command & "Accept: text/ html, application / xhtml + xml, */* " & vbCrLf
            command = command & "Accept: text/ html" & vbCrLf
            command = command & "User-Agent: Mozilla/ 5.0(Windows NT 6.1; WOW64; Trident/7.0; rv: 11.0) like Gecko" & vbCrLf
            command = command & "Accept-Encoding: gzip, deflate" & vbCrLf
            command = command & "Accept-Charset: ISO-8859-1,UTF-8,Windows-1252,ISO 8859-2,Extended_ASCII,Windows-1250;q=0.7,*;q=0.7" & vbCrLf
            command = command & vbCrLf ' fine stringa ----------------------------
            ComandoCompleto = command
            Dim bufferGET As Byte() = Encoding.Default.GetBytes(ComandoCompleto)

            If stream.CanWrite Then
                ' The write is asynchronous. PluriTempWriteCallBack completes it, and it tolerates
                ' the stream being closed by then.
                stream.BeginWrite(bufferGET, 0, bufferGET.Length, AddressOf PluriTempWriteCallBack, stream)
                Debug.Print("richiesta PluriTemp - " & ComandoCompleto)
                SCS_PLURITEMP("richiesta PluriTemp")
            End If
            ' The 50 ms pause gives the device time to send its reply before the single Read
            ' below.
            System.Threading.Thread.Sleep(50)
            ' Only a single Read is made, so anything the device sends after the first chunk is
            ' never parsed and those fields keep their sentinels. NetworkStream.Read waits up to
            ' one second for data to arrive or the connection to close.
            stream.ReadTimeout = 1000
            bytes = stream.Read(data, 0, data.Length)
            Dim response2 As String = String.Empty
            If bytes > 0 Then
                Dim asciiEncoding = System.Text.Encoding.UTF8
                ' Decodes the whole buffer as UTF-8, not just the first 'bytes' bytes. Unused
                ' buffer space therefore becomes NUL characters at the end of response2.
                response2 = asciiEncoding.GetString(data)
            End If
            Debug.Print("risposta PluriTemp " & response2)
            SCS_PLURITEMP("PluriTempRisposta - " & response2 & vbCrLf)

            gpbPluriTemp_VISIBILE = True

            ' Red marks a completed exchange. It is set even when the read returned no bytes.
            shpPluriTempTX_FILLCOLOR = Rosso
            shpPluriTempTX_BORDERCOLOR = Rosso
            lblOrarioPluriTemp_TEXT = Format(DateTime.Now.ToString("HH:mm", New CultureInfo("it-IT")), "")   '--- ora attuale ---- 
            Dim PluriTemp_1_P As Integer
            Dim PluriTemp_2_P As Integer
            Dim PluriTemp_3_P As Integer
            Dim PluriTemp_4_P As Integer
            Dim PluriTemp_Segnale_P As Integer
            Dim PluriTemp_1_S As String = "pluritemp_1="
            Dim PluriTemp_2_S As String = "pluritemp_2="
            Dim PluriTemp_3_S As String = "pluritemp_3="
            Dim PluriTemp_4_S As String = "pluritemp_4="
            Dim PluriTemp_Segnale_S As String = "pluritemp_segnale="

            ' InStr gives 1-based positions, or 0 when a key is missing.
            PluriTemp_1_P = InStr(response2, PluriTemp_1_S)
            PluriTemp_2_P = InStr(response2, PluriTemp_2_S)
            PluriTemp_3_P = InStr(response2, PluriTemp_3_S)
            PluriTemp_4_P = InStr(response2, PluriTemp_4_S)
            PluriTemp_Segnale_P = InStr(response2, PluriTemp_Segnale_S)

            ' These sentinels mean "not received", and PLURITEMP_GRAFICA hides any panel whose
            ' value still holds one.
            PluriTemp_1 = 99.9
            PluriTemp_2 = 99.9
            PluriTemp_3 = 99.9
            PluriTemp_4 = 99.9
            PluriTemp_Segnale = 9
            Dim PunteggiatoreNumero As Integer
            Dim LunghezzaVariabileNumerica As Integer
            If PluriTemp_1_P > 0 Then
                ' Subtracting 1 converts the 1-based InStr position to the 0-based index Substring
                ' needs. With the key at position 1 (12 characters long), the value starts at
                ' index 12.
                PunteggiatoreNumero = PluriTemp_1_P + PluriTemp_1_S.Length() - 1
                ' The value runs up to the character just before the next key. If pluritemp_2= is
                ' at position 17, the length is 17-12-1 = 4. Any separator between a value and the
                ' next key is included and makes Double.Parse throw. A missing next key gives a
                ' negative length, so Substring throws into the catch.
                LunghezzaVariabileNumerica = PluriTemp_2_P - PunteggiatoreNumero - 1
                ' en-US parsing expects a dot as the decimal mark, whatever the machine culture.
                PluriTemp_1 = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If PluriTemp_2_P > 0 Then
                PunteggiatoreNumero = PluriTemp_2_P + PluriTemp_2_S.Length() - 1
                LunghezzaVariabileNumerica = PluriTemp_3_P - PunteggiatoreNumero - 1
                PluriTemp_2 = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If PluriTemp_3_P > 0 Then
                PunteggiatoreNumero = PluriTemp_3_P + PluriTemp_3_S.Length() - 1
                LunghezzaVariabileNumerica = PluriTemp_4_P - PunteggiatoreNumero - 1
                PluriTemp_3 = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If PluriTemp_4_P > 0 Then
                PunteggiatoreNumero = PluriTemp_4_P + PluriTemp_4_S.Length() - 1
                LunghezzaVariabileNumerica = PluriTemp_Segnale_P - PunteggiatoreNumero - 1
                PluriTemp_4 = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If PluriTemp_Segnale_P > 0 Then
                ' Reads exactly one character after the key, so the signal level must be a single
                ' digit.
                PluriTemp_Segnale = Double.Parse(response2.Substring(PluriTemp_Segnale_P + PluriTemp_Segnale_S.Length() - 1, 1), New CultureInfo("en-US"))
            End If

            ' Closed only on this path; the catch closes the client instead.
            stream.Close()
        Catch ex As Exception
            CIO.Close()
            SCS_TEMPRUM("PLURITEMP TX_RX - Uscita generale " & ex.Message)
            Debug.Print("PLURITEMP TX-RX - Uscita generale " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the fields set by PLURITEMP_RICHIESTA onto the controls. A probe panel is hidden when
    ''' its value is the 99.9 sentinel, exactly 0, or below -50.
    ''' </summary>
    Public Sub PLURITEMP_GRAFICA()

        If PluriTemp_1 = 99.9 Or PluriTemp_1 = 0.0 Or PluriTemp_1 < -50 Then
            pnlPluriTemp_1.Visible = False
        Else
            pnlPluriTemp_1.Visible = True
            ' F1 with en-US gives one decimal with a dot, so 21.46 shows as "21.5".
            lblPlutiTemp_1.Text = Trim(PluriTemp_1.ToString("F1", New CultureInfo("en-US")))
        End If

        If PluriTemp_2 = 99.9 Or PluriTemp_2 = 0.0 Or PluriTemp_2 < -50 Then
            pnlPluriTemp_2.Visible = False
        Else
            pnlPluriTemp_2.Visible = True
            lblPlutiTemp_2.Text = Trim(PluriTemp_2.ToString("F1", New CultureInfo("en-US")))
        End If

        If PluriTemp_3 = 99.9 Or PluriTemp_3 = 0.0 Or PluriTemp_3 < -50 Then
            pnlPluriTemp_3.Visible = False
        Else
            pnlPluriTemp_3.Visible = True
            lblPlutiTemp_3.Text = Trim(PluriTemp_3.ToString("F1", New CultureInfo("en-US")))
        End If

        If PluriTemp_4 = 99.9 Or PluriTemp_4 = 0.0 Or PluriTemp_4 < -50 Then
            pnlPluriTemp_4.Visible = False
        Else
            pnlPluriTemp_4.Visible = True
            lblPlutiTemp_4.Text = Trim(PluriTemp_4.ToString("F1", New CultureInfo("en-US")))
        End If

        PLURITEMP_BARRE_SEGNALE()

        ' Applies the indicator colours and time chosen in PLURITEMP_RICHIESTA: yellow after a
        ' failed ping, red after a completed exchange.
        shpPluriTempTX.FillColor = shpPluriTempTX_FILLCOLOR
        shpPluriTempTX.BorderColor = shpPluriTempTX_BORDERCOLOR
        lblOrarioPluriTemp.Text = lblOrarioPluriTemp_TEXT

    End Sub

#End Region

#Region "TEMPRUM TRASMISSIONE E RICEZIONE"

    ''' <summary>
    ''' Runs synchronously on the UI thread, so the form can freeze for about three seconds: ping,
    ''' connect and read each wait up to one second.
    ''' </summary>
    Private Sub btnTemprum_Click(sender As Object, e As EventArgs) Handles btnTemprum.Click
        TEMPRUM_RICHIESTA()
        TEMPRUM_GRAFICA()
    End Sub
    ' ------------ ------------------ ----------------- 
    ' TEMPRUM ----------------------- TRASMISSIONE E RICEZIONE
    ' ------------ ------------------ ---------------
    Public Sub TEMPRUM_RICHIESTA()
        ' Follows the same ping, connect, GET and single-read steps as PLURITEMP_RICHIESTA, with
        ' its own counter and colours. It parses temperature, humidity, pressure, an optional gas
        ' value, a signal digit and a favilla value.
        If Not Rete_LOCALE_Disponibile Then Exit Sub
        Try
            If My.Computer.Network.Ping(TemprumIP, 1000) Then
                TemprumPing = 0
                Debug.Print("Ping Temprum ---> Presente ")
                SCS_TEMPRUM("Ping Temprum ---> Presente ")
            Else
                TemprumPing = TemprumPing + 1
                shpTemprumTX_FILLCOLOR = Giallo
                shpTemprumTX_BORDERCOLOR = Giallo
                Debug.Print("TemprumPing ---> ASSENTE " & TemprumPing & " volte")
                SCS_TEMPRUM("TemprumPing ---> ASSENTE " & TemprumPing & " volte")
                Exit Sub
            End If
        Catch ex As Exception
            Debug.Print("TEMPRUM - " & ex.Message)
            SCS_TEMPRUM("TEMPRUM PING errore catch - " & ex.Message)
            Exit Sub
        End Try

        Dim CIO As New TcpClient
        Dim command As String = ""
        Dim bytes As Integer = Nothing
        Dim data(1024) As Byte

        Try
            Dim result As IAsyncResult = CIO.BeginConnect(TemprumIP, 80, Nothing, Nothing)
            result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))

            If Not CIO.Connected Then
                CIO.Close()
                TemprumPing = TemprumPing + 1
                SCS_TEMPRUM("TemprumTcpClient - non è in rete")
                Exit Sub
            End If

            Dim stream As NetworkStream = CIO.GetStream()

            Dim ComandoCompleto As String
            command = "GET /info_temprum HTTP/1.1" & vbCrLf
            command = command & "Accept: text/ html, application / xhtml + xml, */* " & vbCrLf
            command = command & "Accept: text/ html" & vbCrLf
            command = command & "User-Agent: Mozilla/ 5.0(Windows NT 6.1; WOW64; Trident/7.0; rv: 11.0) like Gecko" & vbCrLf
            command = command & "Accept-Encoding: gzip, deflate" & vbCrLf
            command = command & "Accept-Charset: ISO-8859-1,UTF-8,Windows-1252,ISO 8859-2,Extended_ASCII,Windows-1250;q=0.7,*;q=0.7" & vbCrLf
            command = command & vbCrLf ' fine stringa ----------------------------
            ComandoCompleto = command
            Dim bufferGET As Byte() = Encoding.Default.GetBytes(ComandoCompleto)

            If stream.CanWrite Then
                stream.BeginWrite(bufferGET, 0, bufferGET.Length, AddressOf TemprumWriteCallBack, stream)
                Debug.Print("richiesta Temprum - " & ComandoCompleto)
                SCS_TEMPRUM("richiesta Temprum")
            End If

            System.Threading.Thread.Sleep(50)
            stream.ReadTimeout = 1000
            bytes = stream.Read(data, 0, data.Length)
            Dim response2 As String = String.Empty
            If bytes > 0 Then
                Dim asciiEncoding = System.Text.Encoding.UTF8
                response2 = asciiEncoding.GetString(data)
            End If
            Debug.Print("risposta Temprum " & response2)
            SCS_TEMPRUM("TemprumRisposta - " & response2 & vbCrLf)

            gpbTemprum_VISIBILE = True

            shpTemprumTX_FILLCOLOR = Rosso
            shpTemprumTX_BORDERCOLOR = Rosso
            lblOrarioTemprum_TEXT = Format(DateTime.Now.ToString("HH:mm", New CultureInfo("it-IT")), "")   '--- ora attuale ---- 

            Dim Temprum_T_posizione As Integer
            Dim Temprum_U_posizione As Integer
            Dim Temprum_P_posizione As Integer
            Dim Temprum_F_posizione As Integer
            Dim Temprum_G_posizione As Integer
            Dim Temprum_S_posizione As Integer
            Dim Temprum_V_stringa As String = "d1temprum&temperatura="
            Dim Temprum_U_stringa As String = "d1temprum&umidita="
            Dim Temprum_P_stringa As String = "d1temprum&pressione="
            Dim Temprum_S_stringa As String = "d1temprum&segnale="
            Dim Temprum_G_stringa As String = "d1temprum&gas="  '  "d1temprum&AGAO2=24=80&gas=24"
            Dim Temprum_F_stringa As String = "d1temprum&favilla="

            Temprum_T_posizione = InStr(response2, Temprum_V_stringa)
            Temprum_U_posizione = InStr(response2, Temprum_U_stringa)
            Temprum_P_posizione = InStr(response2, Temprum_P_stringa)
            Temprum_G_posizione = InStr(response2, Temprum_G_stringa)
            Temprum_S_posizione = InStr(response2, Temprum_S_stringa)
            Temprum_F_posizione = InStr(response2, Temprum_F_stringa)
            ' Each reading has its own sentinel, and TEMPRUM_GRAFICA compares against exactly
            ' these values.
            Temprum_Tem = 99.9
            Temprum_Hum = 99
            Temprum_Pre = 9999
            Temprum_Gas = 99
            Temprum_Segnale = 9
            Temprum_Fav = 999
            Dim PunteggiatoreNumero As Integer
            Dim LunghezzaVariabileNumerica As Integer
            If Temprum_T_posizione > 0 Then
                PunteggiatoreNumero = Temprum_T_posizione + Temprum_V_stringa.Length() - 1
                ' As with PluriTemp, each value ends just before the next key, here the humidity
                ' key. With temperature at position 1, the value starts at index 22; if umidita is
                ' at 27, the length is 27-22-1 = 4.
                LunghezzaVariabileNumerica = Temprum_U_posizione - PunteggiatoreNumero - 1
                Temprum_Tem = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If Temprum_U_posizione > 0 Then
                PunteggiatoreNumero = Temprum_U_posizione + Temprum_U_stringa.Length() - 1
                LunghezzaVariabileNumerica = Temprum_P_posizione - PunteggiatoreNumero - 1
                Temprum_Hum = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If Temprum_P_posizione > 0 Then
                PunteggiatoreNumero = Temprum_P_posizione + Temprum_P_stringa.Length() - 1
                ' Gas is optional. When it is absent, pressure runs up to the signal key instead.
                If Temprum_G_posizione > 0 Then
                    LunghezzaVariabileNumerica = Temprum_G_posizione - PunteggiatoreNumero - 1
                Else
                    LunghezzaVariabileNumerica = Temprum_S_posizione - PunteggiatoreNumero - 1
                End If
                Temprum_Pre = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If Temprum_G_posizione > 0 Then
                PunteggiatoreNumero = Temprum_G_posizione + Temprum_G_stringa.Length() - 1
                LunghezzaVariabileNumerica = Temprum_S_posizione - PunteggiatoreNumero - 1
                Temprum_Gas = Double.Parse(response2.Substring(PunteggiatoreNumero, LunghezzaVariabileNumerica), New CultureInfo("en-US"))
            End If
            If Temprum_S_posizione > 0 Then
                ' Reads exactly one character, so the signal must be a single digit.
                Temprum_Segnale = Double.Parse(response2.Substring(Temprum_S_posizione + Temprum_S_stringa.Length() - 1, 1), New CultureInfo("en-US"))
            End If
            If Temprum_F_posizione > 0 Then
                PunteggiatoreNumero = Temprum_F_posizione + Temprum_F_stringa.Length() - 1
                LunghezzaVariabileNumerica = response2.Length() - PunteggiatoreNumero - 1
                ' Reads a fixed three characters after the key, so the value must be exactly three
                ' digits: "012" parses as 12.
                Temprum_Fav = Double.Parse(response2.Substring(Temprum_F_posizione + Temprum_F_stringa.Length() - 1, 3), New CultureInfo("en-US"))
            End If
            stream.Close()
        Catch ex As Exception
            CIO.Close()
            SCS_TEMPRUM("TEMPRUM TX_RX - Uscita generale " & ex.Message)
            Debug.Print("TEMPRUM TX-RX - Uscita generale " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows each reading unless it still equals its sentinel from TEMPRUM_TEMPRUM_RICHIESTA. The
    ''' Fia and Fum panels are always hidden here.
    ''' </summary>
    Public Sub TEMPRUM_GRAFICA()

        If Temprum_Tem = 99.9 Then
            pnlTemprumTem.Visible = False
        Else
            pnlTemprumTem.Visible = True
            lblTemprum_Tem.Text = Trim(Temprum_Tem.ToString("F1", New CultureInfo("en-US")))
        End If

        If Temprum_Hum = 99 Then
            pnlTemprumHum.Visible = False
        Else
            pnlTemprumHum.Visible = True
            lblTemprum_Hum.Text = Temprum_Hum.ToString()
        End If

        If Temprum_Pre = 9999 Then
            pnlTemprumPre.Visible = False
        Else
            pnlTemprumPre.Visible = True
            lblTemprum_Pre.Text = Temprum_Pre.ToString()
        End If

        If Temprum_Gas = 99 Then
            pnlTemprumGas.Visible = False
        Else
            pnlTemprumGas.Visible = True
            lblTemprum_Gas.Text = Temprum_Gas.ToString()
        End If

        If Temprum_Fav = 999 Then
            pnlTemprumFav.Visible = False
        Else
            pnlTemprumFav.Visible = True
            lblTemprum_Fav.Text = Temprum_Fav.ToString()
        End If

        pnlTemprumFia.Visible = False
        pnlTemprumFum.Visible = False
        TEMPRUM_BARRE_SEGNALE()

        shpTemprumTX.FillColor = shpTemprumTX_FILLCOLOR
        shpTemprumTX.BorderColor = shpTemprumTX_BORDERCOLOR
        lblOrarioTemprum.Text = lblOrarioTemprum_TEXT
    End Sub

    ''' <summary>
    ''' All four bars start violet, and a lower Temprum_Segnale turns more bars yellow. For example,
    ''' 2 colours bars 1 and 2, and 0 colours all four. The sentinel 9, or any value above 4,
    ''' matches no case and leaves all bars violet.
    ''' </summary>
    Public Sub TEMPRUM_BARRE_SEGNALE()
        pcbTemprumSegnale_1.BackColor = Viola
        pcbTemprumSegnale_2.BackColor = pcbTemprumSegnale_1.BackColor
        pcbTemprumSegnale_3.BackColor = pcbTemprumSegnale_1.BackColor
        pcbTemprumSegnale_4.BackColor = pcbTemprumSegnale_1.BackColor

        Dim GiallinoBarre As Color = Giallo
        Select Case Temprum_Segnale
            Case Is = 4
            Case Is = 3
                pcbTemprumSegnale_1.BackColor = GiallinoBarre
            Case Is = 2
                pcbTemprumSegnale_1.BackColor = GiallinoBarre
                pcbTemprumSegnale_2.BackColor = GiallinoBarre
            Case Is = 1
                pcbTemprumSegnale_1.BackColor = GiallinoBarre
                pcbTemprumSegnale_2.BackColor = GiallinoBarre
                pcbTemprumSegnale_3.BackColor = GiallinoBarre
            Case Is = 0
                pcbTemprumSegnale_1.BackColor = GiallinoBarre
                pcbTemprumSegnale_2.BackColor = GiallinoBarre
                pcbTemprumSegnale_3.BackColor = GiallinoBarre
                pcbTemprumSegnale_4.BackColor = GiallinoBarre
        End Select
        pnlTemprumSegnale.Visible = True
    End Sub

    ''' <summary>
    ''' EndWrite finishes the write started in TEMPRUM_RICHIESTA, which passed the stream as the
    ''' async state. This runs on a thread-pool thread, where an unhandled exception would end the
    ''' process, so these two expected failures are swallowed.
    ''' </summary>
    Private Sub TemprumWriteCallBack(ByVal ar As IAsyncResult)
        Dim stream As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            stream.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub

#End Region

#Region "PLURITEMP TRASMISSIONE E RICEZIONE"

    ''' <summary>
    ''' The scale runs opposite to Temprum's: 1 turns bar 1 red, 2 turns it yellow, and each step up
    ''' to 5 adds a yellow bar. The sentinel 9, 0, or any other value leaves all four bars violet.
    ''' </summary>
    Public Sub PLURITEMP_BARRE_SEGNALE()
        pcbPluriTempSegnale_1.BackColor = Viola
        pcbPluriTempSegnale_2.BackColor = pcbPluriTempSegnale_1.BackColor
        pcbPluriTempSegnale_3.BackColor = pcbPluriTempSegnale_1.BackColor
        pcbPluriTempSegnale_4.BackColor = pcbPluriTempSegnale_1.BackColor

        Dim GiallinoBarre As Color = Giallo
        Select Case PluriTemp_Segnale
            Case Is = 1
                pcbPluriTempSegnale_1.BackColor = Rosso
            Case Is = 2
                pcbPluriTempSegnale_1.BackColor = GiallinoBarre
            Case Is = 3
                pcbPluriTempSegnale_1.BackColor = GiallinoBarre
                pcbPluriTempSegnale_2.BackColor = GiallinoBarre
            Case Is = 4
                pcbPluriTempSegnale_1.BackColor = GiallinoBarre
                pcbPluriTempSegnale_2.BackColor = GiallinoBarre
                pcbPluriTempSegnale_3.BackColor = GiallinoBarre
            Case Is = 5
                pcbPluriTempSegnale_1.BackColor = GiallinoBarre
                pcbPluriTempSegnale_2.BackColor = GiallinoBarre
                pcbPluriTempSegnale_3.BackColor = GiallinoBarre
                pcbPluriTempSegnale_4.BackColor = GiallinoBarre
        End Select
        pnlPluriTempSegnale.Visible = True
    End Sub

    ''' <summary>
    ''' Completes the write from PLURITEMP_RICHIESTA on a thread-pool thread. It swallows the
    ''' failures that occur when the stream has already been closed or dropped.
    ''' </summary>
    Private Sub PluriTempWriteCallBack(ByVal ar As IAsyncResult)
        Dim stream As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            stream.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub

#End Region

    Private Sub btnVaiAllaSottoscrizione_Click(sender As Object, e As EventArgs) Handles btnVaiAllaSottoscrizione.Click
        ' Shows the default instance of the subscription form.
        frmSottoscrizione.Show()
    End Sub

    Private Sub btnNoSottoscrizione_Click(sender As Object, e As EventArgs) Handles btnNoSottoscrizione.Click
        SCS("uscita da pollice rosso")
        ' Logs the exit reason, then runs whatever handler the exit button has, as if it had been
        ' clicked.
        cmdEsci.PerformClick()
    End Sub

    Private Sub CesareAncora_Click(sender As Object, e As EventArgs) Handles CesareAncora.Click
        Dim SegnoInEscìre As String
        ' The local passed here is still Nothing at the call.
        CESARE_VIATOR_DISPLAY_CRYPT(SegnoInEscìre)

    End Sub

End Class
