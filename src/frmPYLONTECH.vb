''' <summary>
''' Polls a battery stack over a serial line and shows its readings on this form. PARTENZA_PYL
''' starts a background thread that sends a fixed series of console commands and reads each reply up
''' to a prompt byte. It turns the hex-collected bytes back into text and parses totals and
''' per-battery values into shared variables. The thread sets PYL_AggiornaDatiConsentito to 0 while
''' a cycle runs and back to 1 once the PWR reply is stored in PYL_TestoPWR; it sets PylError
''' instead when a reply lacks the "pylon_debug&gt;" marker. On the UI thread,
''' TimerPYL_AGGIORNA_GRAFICA flashes the lamp shape and calls PYL_DrawValue, which redraws only
''' when fresh data or an error is present and cuts the stored text at fixed offsets for up to four
''' batteries.
''' </summary>
Public Class frmPYLONTECH

    ''' <summary>
    ''' Lets PYL_DrawValue call itself again through Me.Invoke when it is entered from a thread that
    ''' does not own the form's controls.
    ''' </summary>
    Private Delegate Sub PYL_DrawValueDelegate(ByVal PYL_Lampadina As Integer)

    ''' <summary>
    ''' Last complete reply to the PWR command, copied in by the serial worker at the end of a cycle
    ''' and cut up by PYL_DrawValue at fixed character offsets; it stays empty until the first full
    ''' cycle.
    ''' </summary>
    Private PYL_TestoPWR As String = ""

    ''' <summary>
    ''' Returns the running lamp to its idle LightBlue fill and border; the worker posts this
    ''' through BeginInvoke because it runs off the UI thread.
    ''' </summary>
    Private Sub PYL_LampadinaSpenta()
        shpPYLRunning.FillColor = Color.LightBlue
        shpPYLRunning.BorderColor = Color.LightBlue
    End Sub


    Private Sub frmPYLONTECH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = VersioneCompleta & " - PYLONTECH - " & WebNome

        ' Full expanded size; the form is shown at this size and then collapsed below until
        ' PYL_DrawValue has data to show.
        Me.Width = 381
        Me.Height = 655

        Me.Top = FormTopPYLONTECH
        Me.Left = FormLeftPYLONTECH

        ' Any saved coordinate that is negative or beyond the primary screen's width or height
        ' puts the form back in the centre, and the centred position is then stored again so the
        ' next start opens on screen.
        If FormLeftPYLONTECH > Screen.PrimaryScreen.Bounds.Width Or FormTopPYLONTECH > Screen.PrimaryScreen.Bounds.Height Or FormLeftPYLONTECH < 0 Or FormTopPYLONTECH < 0 Then
            Me.CenterToScreen()
            Threading.Thread.Sleep(200)
            REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
        End If

        ' Shows the current time as 24-hour HH:mm; PYL_DrawValue refreshes this label on every
        ' redraw, so it tells when the display last updated.
        lblOrarioPYL.Text = Format(Date.Now.ToString("HH:mm", New Globalization.CultureInfo("it-IT")), "")
        lblOrarioPYL.Visible = True

        Me.Show()

        ' Collapsed to a strip until PYL_DrawValue restores the 655 height after its first
        ' successful draw.
        Me.Height = 85

        PARTENZA_PYL()


    End Sub


    ''' <summary>
    ''' Acts as a toggle: the first call starts the serial worker, and a call while a worker exists
    ''' aborts it and clears the reference. Both paths then arm the redraw timer and leave the lamp
    ''' timer off, with its interval ready for TimerPYL_AGGIORNA_GRAFICA_Tick to enable.
    ''' </summary>
    Public Sub PARTENZA_PYL()

        If TH_PYL_SERIALE Is Nothing Then

            SCS("parte thread PYLONTECH")

            TH_PYL_SERIALE = New Threading.Thread(AddressOf PYL_SERIALE)
            TH_PYL_SERIALE.Name = "PYL_SERIALE"
            TH_PYL_SERIALE.Priority = Threading.ThreadPriority.Highest
            TH_PYL_SERIALE.Start()


        Else

            TH_PYL_SERIALE.Abort()
            TH_PYL_SERIALE = Nothing
            SCS("PYL - Thread terminato T1")

        End If

        ' The redraw timer runs independently of the worker; PYL_DrawValue skips its work until
        ' the worker signals complete data or an error.
        TimerPYL_AGGIORNA_GRAFICA.Interval = PYL_Delay_Aggiorna_Grafica

        TimerPYL_AGGIORNA_GRAFICA.Enabled = True


        ' Sets how long the red lamp stays lit once TimerPYL_Lamp is enabled: one tick later
        ' TimerPYL_Lamp_Tick clears it and turns itself off.
        TimerPYL_Lamp.Interval = 1000
        TimerPYL_Lamp.Enabled = False


    End Sub


    ''' <summary>
    ''' Runs one polling cycle per pass: handshake, login, info, totalcoul, PWRSYS and PWR, in that
    ''' order. Each command is written whole, and its reply is read byte by byte until byte 3E
    ''' arrives. The reply is converted to text by PYL_TRASFORMA_IN_TESTO_RX and checked for
    ''' "pylon_debug&gt;"; a missing marker sets a PylError code naming the step and ends the loop.
    ''' </summary>
    Public Sub PYL_SERIALE()
        Dim PYL_StringTryError As String = ""
        Dim _SerialPortPYL As New System.IO.Ports.SerialPort
        Dim arrByte As String

        ' The polling loop runs only while STARTandGO stays True; setting it here means each new
        ' worker starts in the running state.
        STARTandGO = True
        PYL_StringTryError = String.Empty

        Try
            If Not _SerialPortPYL.IsOpen Then
                With _SerialPortPYL
                    .PortName = PYL_NumeroComStringa
                    ' Line settings are fixed at 115200 baud, 8 data bits, no parity and one stop
                    ' bit; the one-second ReadTimeout bounds every ReadByte call below.
                    .BaudRate = 115200
                    .DataBits = 8
                    .Parity = IO.Ports.Parity.None
                    .StopBits = IO.Ports.StopBits.One
                    .ReadTimeout = 1000
                End With
                ' PYLSerialepronta is set only after Open succeeds. An open failure is
                ' printed and the worker ends.
                _SerialPortPYL.Open()
                PYLSerialepronta = True
            End If
            _SerialPortPYL.Encoding = System.Text.Encoding.Default

        Catch ex As Exception
            Debug.Print("PYL_SERIALE() - " & ex.ToString)
            Exit Sub
        End Try

        ' Cleared after a successful open so an earlier error code does not stop PYL_DrawValue
        ' from showing fresh data.
        PylError = ""

        ' A battery that stops answering ends the worker at the read timeout.
        Try
        While STARTandGO
            ' Wait between cycles; PYL_Delay_LetturaDati sets the polling rate.
            Threading.Thread.Sleep(PYL_Delay_LetturaDati)


            ' Marks the shared values as being rewritten, so PYL_DrawValue, which exits while this
            ' is 0 and PylError is empty, does not draw a half-updated set.
            PYL_AggiornaDatiConsentito = 0
            '-----------------------------------------------------------------------------------------------------' HANDSHAKING
            Tx_ArrayPYL_HANDSHAKING = {10}


            ' Each reply is collected as space-separated two-digit hex pairs, cleared before every
            ' command.
            Rx_HexData_PYL = String.Empty
            _SerialPortPYL.Write(Tx_ArrayPYL_HANDSHAKING, 0, 1)
            '-----------------------------------------------------------------------------------------------------'
            Do
                ' Bytes are collected until one whose hex form is 3E; if that byte never comes,
                ' the read ends by timeout instead.
                arrByte = _SerialPortPYL.ReadByte()


                ' Values below 16 get a leading zero so every byte yields exactly two hex digits,
                ' which PYL_TRASFORMA_IN_TESTO_RX needs to pair them. Example: byte 10 gives "0A
                ' ", byte 62 gives "3E ".
                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop

            Debug.Print(Rx_HexData_PYL)
            PYL_TRASFORMA_IN_TESTO_RX()
            Debug.Print(HexToString_PYL)

            ' IndexOf returns -1 only when the marker is absent from the whole reply, so extra
            ' text before or after it is accepted.
            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR HS"
                Exit While
            End If

            '-----------------------------------------------------------------------------------------------------' LOGIN
            Tx_ArrayPYL_LOGINDEBUG = {108, 111, 103, 105, 110, 32, 100, 101, 98, 117, 103, 10}  'login debug

            Rx_HexData_PYL = String.Empty
            ' The count passed to Write equals the array length, twelve bytes here; a smaller
            ' count would send only part of the command.
            _SerialPortPYL.Write(Tx_ArrayPYL_LOGINDEBUG, 0, 12)
            '-----------------------------------------------------------------------------------------------------'
            Do
                arrByte = _SerialPortPYL.ReadByte()


                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop

            Debug.Print(Rx_HexData_PYL)

            PYL_TRASFORMA_IN_TESTO_RX()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR LD"
                Exit While
            End If

            '-----------------------------------------------------------------------------------------------------' INFO
            Tx_ArrayPYL_INFO = {105, 110, 102, 111, 10}  'info

            Rx_HexData_PYL = String.Empty
            _SerialPortPYL.Write(Tx_ArrayPYL_INFO, 0, 5)
            '-----------------------------------------------------------------------------------------------------'
            Do
                arrByte = _SerialPortPYL.ReadByte()


                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop

            ' The info and totalcoul replies are only checked for the marker; none of their
            ' content is kept.
            PYL_TRASFORMA_IN_TESTO_RX()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR IN"
                Exit While
            End If
            '-----------------------------------------------------------------------------------------------------' TOTAL-CAPACITY
            Tx_ArrayPYL_TOTALCOUL = {116, 111, 116, 97, 108, 99, 111, 117, 108, 10}  'totalcoul

            Rx_HexData_PYL = String.Empty
            _SerialPortPYL.Write(Tx_ArrayPYL_TOTALCOUL, 0, 10)
            '-----------------------------------------------------------------------------------------------------'
            Do
                arrByte = _SerialPortPYL.ReadByte()


                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop

            PYL_TRASFORMA_IN_TESTO_RX()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR TC"
                Exit While
            End If

            '-----------------------------------------------------------------------------------------------------' PWRSYS
            Threading.Thread.Sleep(300)
            ' The fixed 300 ms pause comes before PWRSYS only; the other commands follow their
            ' previous prompt at once.
            Tx_ArrayPYL_PWRSYS = {112, 119, 114, 115, 121, 115, 10}

            Rx_HexData_PYL = String.Empty
            _SerialPortPYL.Write(Tx_ArrayPYL_PWRSYS, 0, 7)
            '-----------------------------------------------------------------------------------------------------'
            Do
                arrByte = _SerialPortPYL.ReadByte()


                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop


            Debug.Print(Rx_HexData_PYL)

            PYL_TRASFORMA_IN_TESTO_RX()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR PS"
                Exit While
            End If

            ' Each field is found by the first occurrence of its label and then read at a fixed
            ' distance past it, so these reads depend on the reply keeping the same column layout.
            FirstSYSTEM = HexToString_PYL.IndexOf("System is")
            FirstSOC = HexToString_PYL.IndexOf("System SOC")
            FirstPRESENTNUM = HexToString_PYL.IndexOf("Present Num")
            FirstSYSTEMVOLT = HexToString_PYL.IndexOf("System Volt")
            FirstSYSTEMCURR = HexToString_PYL.IndexOf("System Curr")

            ' The four characters after "System is" and its space hold the state word that
            ' PYL_DrawValue maps; only "disc", "idle" and "char" are translated there.
            PYL_SYSTEM = HexToString_PYL.Substring(FirstSYSTEM + 10, 4)
            PYL_SOC_STR = HexToString_PYL.Substring(FirstSOC + 26, 4)
            ' Example: if the four characters at offset 26 are "  87", Int gives 87, which then
            ' selects the SOC colour band in PYL_DrawValue.
            PYL_SOC_INT = Int(HexToString_PYL.Substring(FirstSOC + 26, 4))
            PYL_PRESENT_NUM = Int(HexToString_PYL.Substring(FirstPRESENTNUM + 26, 2))

            ' Voltage and current are divided by 10 here and by 100 again for display, so a field
            ' holding 51234 is stored as 5123.4 and shown as 51.234.
            PYL_SYSTEM_VOLT = Int(HexToString_PYL.Substring(FirstSYSTEMVOLT + 26, 6)) / 10
            PYL_SYSTEM_CURR = Int(HexToString_PYL.Substring(FirstSYSTEMCURR + 26, 6)) / 10

            '-----------------------------------------------------------------------------------------------------' PWR
            Tx_ArrayPYL_PWR = {112, 119, 114, 10}

            Rx_HexData_PYL = String.Empty
            _SerialPortPYL.Write(Tx_ArrayPYL_PWR, 0, 4)
            '-----------------------------------------------------------------------------------------------------'
            Do
                arrByte = _SerialPortPYL.ReadByte()


                If arrByte < 16 Then
                    Rx_HexData_PYL &= Chr(48) & Hex(arrByte) & " "
                End If

                If arrByte >= 16 Then
                    Rx_HexData_PYL &= Hex(arrByte) & " "
                End If

                If Hex(arrByte) = "3E" Then
                    Exit Do
                End If

            Loop

            Debug.Print(Rx_HexData_PYL)

            PYL_TRASFORMA_IN_TESTO_RX()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                PylError = "ERROR PW"
                Exit While
            End If
            '-----------------------------------------------------------------------------------------------------' PWR

            If PYL_PRESENT_NUM = 0 Then
                _SerialPortPYL.Close()
                Me.BeginInvoke(New MethodInvoker(AddressOf PYL_LampadinaSpenta))
                Exit Sub
            End If

            ' Per-battery SOC comes from the first four "%" signs in the PWR reply, three
            ' characters before each; a "%" at index 120 gives the text at 117 to 119. Each search
            ' starts one past the previous hit, so a missing sign (-1) restarts the next search at
            ' 0, and a value that is not found keeps the previous cycle's text.
            SOC01pos = HexToString_PYL.IndexOf("%", 0)
            If SOC01pos > 0 Then
                SOC01val = HexToString_PYL.Substring(SOC01pos - 3, 3)
            End If
            SOC02pos = HexToString_PYL.IndexOf("%", SOC01pos + 1)
            If SOC02pos > 0 Then
                SOC02val = HexToString_PYL.Substring(SOC02pos - 3, 3)
            End If
            SOC03pos = HexToString_PYL.IndexOf("%", SOC02pos + 1)
            If SOC03pos > 0 Then
                SOC03val = HexToString_PYL.Substring(SOC03pos - 3, 3)
            End If
            SOC04pos = HexToString_PYL.IndexOf("%", SOC03pos + 1)
            If SOC04pos > 0 Then
                SOC04val = HexToString_PYL.Substring(SOC04pos - 3, 3)
            End If

            ' Copied only after every step passed its prompt check, so PYL_DrawValue cuts up a
            ' reply from a finished cycle.
            PYL_TestoPWR = HexToString_PYL
            PYL_AggiornaDatiConsentito = 1

        End While
        Catch ex As Exception
            Debug.Print("PYL_SERIALE() - " & ex.ToString)
        End Try

        ' Reached after an error code, a read timeout or STARTandGO turning False; the port is
        ' closed in each of these cases.
        _SerialPortPYL.Close()

    End Sub
    ''' <summary>
    ''' Each tick lights the lamp in Rosso and arms TimerPYL_Lamp when PYL_AbilitaLedFlash allows
    ''' it, so the light goes out a second later. It then asks PYL_DrawValue for a redraw.
    ''' </summary>
    Private Sub TimerPYL_AGGIORNA_GRAFICA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPYL_AGGIORNA_GRAFICA.Tick
        Try

            shpPYLRunning.FillColor = Rosso
            TimerPYL_Lamp.Enabled = PYL_AbilitaLedFlash

        Catch ex As Exception

        End Try

        PYL_DrawValue(1)

    End Sub
    ''' <summary>
    ''' Ends one flash: it restores the LightBlue fill, repaints the shape at once and disables
    ''' itself, so the next redraw tick must enable it again.
    ''' </summary>
    Public Sub TimerPYL_Lamp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPYL_Lamp.Tick
        Try

            shpPYLRunning.FillColor = Color.LightBlue
            shpPYLRunning.Refresh()
            TimerPYL_Lamp.Enabled = False

        Catch ex As Exception

        End Try

    End Sub
    Public Sub DECOPEP_PYL()

    End Sub
    ''' <summary>
    ''' Redraws all readings from the shared values. It does nothing while the worker is mid-cycle
    ''' with no error. When called off the UI thread, it re-enters itself through Invoke and waits
    ''' for that call to finish.
    ''' </summary>
    Public Sub PYL_DrawValue(ByVal PYL_Lampadina As Integer)
        If PYL_AggiornaDatiConsentito = 0 And PylError = "" Then
            Exit Sub

        End If

        Try
            If Me.InvokeRequired Then
                Dim d As New PYL_DrawValueDelegate(AddressOf PYL_DrawValue)
                Me.Invoke(d, New Object() {PYL_Lampadina})
            Else
                Dim PYL_Testo As String = PYL_TestoPWR

                lblOrarioPYL.Text = Format(Date.Now.ToString("HH:mm", New Globalization.CultureInfo("it-IT")), "")

                lblPYL_ERROR.Text = PylError

                ' An error code is shown in lblPYL_ERROR and logged, and the form keeps the height
                ' it had, 85 before any successful draw.
                If PylError <> "" Then
                    SCS("PYL_error - " & PylError)
                    Exit Sub
                End If

                ' Full height is restored only on a pass with data and no error.
                Me.Height = 655

                '-------------
                For I = 1 To PYL_PRESENT_NUM
                    PYL_Batt(I).Visible = True
                Next

                ' Stored values were already divided by 10, so each label shows the raw field
                ' divided by 1000.
                lblPYL_SYSTEMVOLT.Text = (PYL_SYSTEM_VOLT / 100).ToString
                lblPYL_SYSTEMCURR.Text = (PYL_SYSTEM_CURR / 100).ToString

                ' A positive current shows pcbPYL_CURR_CAR and hides pcbPYL_CURR_SCAR; zero or
                ' negative current does the reverse, with both placed at the same spot.
                If PYL_SYSTEM_CURR > 0 Then
                    pcbPYL_CURR_CAR.Top = 36
                    pcbPYL_CURR_CAR.Left = 158
                    pcbPYL_CURR_CAR.Visible = True
                    pcbPYL_CURR_SCAR.Visible = False
                Else
                    pcbPYL_CURR_SCAR.Top = 36
                    pcbPYL_CURR_SCAR.Left = 158
                    pcbPYL_CURR_CAR.Visible = False
                    pcbPYL_CURR_SCAR.Visible = True
                End If

                For I = 1 To PYL_PRESENT_NUM
                    PYL_Batt(I).Visible = True
                Next

                ' PYL_SYSTEM is overwritten with its display text, so these checks match only the
                ' four-letter value fresh from the worker; any other value is shown as received,
                ' with the label's previous colour.
                If PYL_SYSTEM = "disc" Then
                    PYL_SYSTEM = "in SCARICA"
                    lblPYL_SYSTEM.ForeColor = Rosso
                End If
                If PYL_SYSTEM = "idle" Then

                    PYL_SYSTEM = "INATTIVA"
                    lblPYL_SYSTEM.ForeColor = Giallo

                End If
                If PYL_SYSTEM = "char" Then

                    PYL_SYSTEM = "in CARICA"
                    lblPYL_SYSTEM.ForeColor = Verde

                End If

                ' SOC bands are below 25 Rosso, 25 to 49 MarroneMedio, and 50 and above Verde;
                ' each battery's SOC label below uses the same bands.
                If PYL_SOC_INT < 25 Then
                    lblPYL_SOC.ForeColor = Rosso
                End If

                If PYL_SOC_INT >= 25 And PYL_SOC_INT < 50 Then
                    lblPYL_SOC.ForeColor = MarroneMedio
                End If

                If PYL_SOC_INT >= 50 Then
                    lblPYL_SOC.ForeColor = Verde
                End If

                lblPYL_SYSTEM.Text = PYL_SYSTEM
                lblPYL_SOC.Text = PYL_SOC_INT

                Me.Height = 655


                Me.Refresh()

                If SOC01val < 25 Then
                    lblSOC01.ForeColor = Rosso
                End If
                If SOC01val >= 25 And SOC01val < 50 Then
                    lblSOC01.ForeColor = MarroneMedio
                End If
                If SOC01val >= 50 Then
                    lblSOC01.ForeColor = Verde
                End If
                ' Reads the value shown before this redraw, so lblSOC01_old shows the previous
                ' SOC. When the new value differs, GiroOldSoc1 counts the change; on the second
                ' change the old label is set to the current value and the count restarts.
                SOC01val_old = CInt(Val(lblSOC01.Text))
                lblSOC01.Text = SOC01val
                lblSOC01_old.Text = SOC01val_old

                If SOC01val <> SOC01val_old Then
                    GiroOldSoc1 = GiroOldSoc1 + 1
                    If GiroOldSoc1 = 2 Then
                        lblSOC01_old.Text = SOC01val
                        GiroOldSoc1 = 0

                    End If
                End If

                ' Battery 1 fields sit at fixed character positions in the PWR text: voltage at
                ' 174, current at 180 and status at 223. Each later battery is 158 characters
                ' further on, so battery 2 starts at 332, battery 3 at 490 and battery 4 at 648.
                VOLT01pos = 174
                VOLT01str = PYL_Testo.Substring(VOLT01pos, 5)
                ' Four characters are read for the voltage and divided by 100; for example, "5012"
                ' shows as 50.12.
                VOLT01val = PYL_Testo.Substring(VOLT01pos, 4)
                lblVOLT01.Text = (VOLT01val / 100).ToString
                AMP01pos = 180
                AMP01str = PYL_Testo.Substring(AMP01pos, 5)
                ' Current is divided by 10 here and by 100 for display, so a field reading 12345
                ' becomes 1234.5 and shows as 12.345.
                AMP01val = PYL_Testo.Substring(AMP01pos, 5) / 10
                lblAMP01.Text = (AMP01val / 100).ToString

                STATUS01pos = 223
                STATUS01str = PYL_Testo.Substring(STATUS01pos, 6)
                ' "Dischg" must start the six-character slice, while "Idle" and "Charge" may
                ' appear anywhere in it; a slice matching none of them leaves the previous colour.
                If STATUS01str.IndexOf("Dischg") = 0 Then
                    lbl_STATUS01.ForeColor = Rosso

                End If
                If STATUS01str.IndexOf("Idle") >= 0 Then

                    lbl_STATUS01.ForeColor = Giallo
                End If
                If STATUS01str.IndexOf("Charge") >= 0 Then

                    lbl_STATUS01.ForeColor = Verde
                End If

                ' Each battery block ends with a check against PYL_PRESENT_NUM, so only as many
                ' blocks run as batteries were reported; reaching the count also turns the lamp
                ' back to LightBlue.
                If PYL_PRESENT_NUM = 1 Then
                    MSCommPYL.Close()
                    Threading.Thread.Sleep(50)
                    shpPYLRunning.FillColor = Color.LightBlue
                    shpPYLRunning.BorderColor = Color.LightBlue

                    Exit Sub
                End If
                ' Battery 2 follows the same steps as battery 1 with offsets 158 higher, but
                ' without the old-value tracking.
                If SOC02val < 25 Then
                    lblSOC02.ForeColor = Rosso
                End If
                If SOC02val >= 25 And SOC02val < 50 Then
                    lblSOC02.ForeColor = MarroneMedio
                End If
                If SOC02val >= 50 Then
                    lblSOC02.ForeColor = Verde
                End If
                lblSOC02.Text = SOC02val

                VOLT02pos = 332
                VOLT02str = PYL_Testo.Substring(VOLT02pos, 5)
                VOLT02val = PYL_Testo.Substring(VOLT02pos, 4)
                lblVOLT02.Text = (VOLT02val / 100).ToString
                AMP02pos = 338
                AMP02str = PYL_Testo.Substring(AMP02pos, 5)
                AMP02val = PYL_Testo.Substring(AMP02pos, 5) / 10
                lblAMP02.Text = (AMP02val / 100).ToString

                STATUS02pos = 381
                STATUS02str = PYL_Testo.Substring(STATUS02pos, 6)
                If STATUS02str.IndexOf("Dischg") = 0 Then
                    lbl_STATUS02.ForeColor = Rosso

                End If
                If STATUS02str.IndexOf("Idle") >= 0 Then

                    lbl_STATUS02.ForeColor = Giallo
                End If
                If STATUS02str.IndexOf("Charge") >= 0 Then

                    lbl_STATUS02.ForeColor = Verde
                End If
                If PYL_PRESENT_NUM = 2 Then
                    MSCommPYL.Close()
                    Threading.Thread.Sleep(50)
                    shpPYLRunning.FillColor = Color.LightBlue
                    shpPYLRunning.BorderColor = Color.LightBlue

                    Exit Sub
                End If
                ' Battery 3 uses offsets 490, 496 and 539.
                If SOC03val < 25 Then
                    lblSOC03.ForeColor = Rosso
                End If
                If SOC03val >= 25 And SOC03val < 50 Then
                    lblSOC03.ForeColor = MarroneMedio
                End If
                If SOC03val >= 50 Then
                    lblSOC03.ForeColor = Verde
                End If
                lblSOC03.Text = SOC03val

                VOLT03pos = 490
                VOLT03str = PYL_Testo.Substring(VOLT03pos, 5)
                VOLT03val = PYL_Testo.Substring(VOLT03pos, 4)
                lblVOLT03.Text = (VOLT03val / 100).ToString
                AMP03pos = 496
                AMP03str = PYL_Testo.Substring(AMP03pos, 5)
                AMP03val = PYL_Testo.Substring(AMP03pos, 5) / 10
                lblAMP03.Text = (AMP03val / 100).ToString

                STATUS03pos = 539
                STATUS03str = PYL_Testo.Substring(STATUS03pos, 6)
                If STATUS03str.IndexOf("Dischg") = 0 Then
                    lbl_STATUS03.ForeColor = Rosso

                End If
                If STATUS03str.IndexOf("Idle") >= 0 Then

                    lbl_STATUS03.ForeColor = Giallo
                End If
                If STATUS03str.IndexOf("Charge") >= 0 Then

                    lbl_STATUS03.ForeColor = Verde
                End If
                If PYL_PRESENT_NUM = 3 Then
                    MSCommPYL.Close()
                    Threading.Thread.Sleep(50)
                    shpPYLRunning.FillColor = Color.LightBlue
                    shpPYLRunning.BorderColor = Color.LightBlue
                    Exit Sub
                End If
                ' Battery 4 uses offsets 648, 654 and 697 and is the last block on the form.
                If SOC04val < 25 Then
                    lblSOC04.ForeColor = Rosso
                End If
                If SOC04val >= 25 And SOC04val < 50 Then
                    lblSOC04.ForeColor = MarroneMedio
                End If
                If SOC04val >= 50 Then
                    lblSOC04.ForeColor = Verde
                End If
                lblSOC04.Text = SOC04val

                VOLT04pos = 648
                VOLT04str = PYL_Testo.Substring(VOLT04pos, 5)
                VOLT04val = PYL_Testo.Substring(VOLT04pos, 4)
                lblVOLT04.Text = (VOLT04val / 100).ToString
                AMP04pos = 654
                AMP04str = PYL_Testo.Substring(AMP04pos, 5)
                AMP04val = PYL_Testo.Substring(AMP04pos, 5) / 10
                lblAMP04.Text = (AMP04val / 100).ToString

                STATUS04pos = 697
                STATUS04str = PYL_Testo.Substring(STATUS04pos, 6)
                If STATUS04str.IndexOf("Dischg") = 0 Then
                    lbl_STATUS04.ForeColor = Rosso

                End If
                If STATUS04str.IndexOf("Idle") >= 0 Then

                    lbl_STATUS04.ForeColor = Giallo
                End If
                If STATUS04str.IndexOf("Charge") >= 0 Then

                    lbl_STATUS04.ForeColor = Verde
                End If
                If PYL_PRESENT_NUM = 4 Then
                    MSCommPYL.Close()
                    Threading.Thread.Sleep(50)
                    shpPYLRunning.FillColor = Color.LightBlue
                    shpPYLRunning.BorderColor = Color.LightBlue
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Any failure, such as an offset past the end of a short reply, is logged through SCS
            ' and leaves the rest of the form as it was.
            SCS("PYL_DrawValue - " & ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Turns the hex text in Rx_HexData_PYL back into characters and stores them in
    ''' HexToString_PYL. Example: "41 42 " loses its spaces to "4142" and becomes the two characters
    ''' with codes 41 and 42 hex.
    ''' </summary>
    Private Sub PYL_TRASFORMA_IN_TESTO_RX()
        Dim PYL_TrasformazioneStringa As Long
        Dim HexString As String

        ' One Replace removes every space; the loop only repeats the check.
        While InStr(Rx_HexData_PYL, " ") <> 0
            Rx_HexData_PYL = Replace(Rx_HexData_PYL, " ", "")
        End While
        ' Each reader pads bytes to two digits, so an odd count means the text is not a whole
        ' reply; the result is then vbNullString rather than a partial conversion.
        If Len(Rx_HexData_PYL) Mod 2 <> 0 Then
            HexToString_PYL = vbNullString
            Exit Sub
        End If

        ' Mid is 1-based, so pairs start at positions 1, 3, 5 and so on up to the last pair.
        For PYL_TrasformazioneStringa = 1 To Len(Rx_HexData_PYL) - 1 Step 2
            HexString = HexString & Chr(CInt("&H" & Mid(Rx_HexData_PYL, PYL_TrasformazioneStringa, 2)))
        Next
        HexToString_PYL = HexString
    End Sub
    Public Sub PYL_HANDSHAKING_OLD()


    End Sub
End Class
