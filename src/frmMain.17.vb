' Polls a battery stack over a serial console at 115200 baud and shows its system-wide and
' per-battery readings on frmPYLONTECH. A new port is opened on each call and six commands are
' sent in a fixed order. After each command, reply bytes are collected until a 3E byte arrives;
' they are stored as space-separated hex in Rx_HexData_PYL, and TRASFORMA_IN_TESTO_RX_PYL then
' produces the text in HexToString_PYL that every check and parse reads. Any reply without
' "pylon_debug>" ends the sequence with a two-letter code in lblPYL_ERROR and a black indicator.
' The fifth reply gives state, charge, battery count, voltage and current by searching for labels;
' the sixth gives up to eight battery rows at fixed character offsets. The indicator shape tracks
' progress: red while running, light blue when finished, and yellow with a navy border after any
' exception.
Imports System.Globalization
Imports System.Threading
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole exchange on the calling thread. Every ReadByte can block for up to a second,
    ''' so the caller waits until the last reply arrives or a read times out. Nothing is returned:
    ''' results go to shared fields such as PYL_SYSTEM, PYL_SOC_INT and PYL_PRESENT_NUM, and
    ''' straight into frmPYLONTECH controls.
    ''' </summary>
    Private Sub PYLONTECH_SENZA_THREAD()
        frmPYLONTECH.lblOrarioPYL.Visible = True
        ' Format with an empty format string leaves the text as it is, so the label shows the
        ' start time as 24-hour HH:mm in Italian culture, for example 14:05.
        frmPYLONTECH.lblOrarioPYL.Text = Format(Date.Now.ToString("HH:mm", New CultureInfo("it-IT")), "")
        frmPYLONTECH.shpPYLRunning.FillColor = Rosso
        frmPYLONTECH.shpPYLRunning.BorderColor = Rosso
        ' The error label is cleared first so that a code such as ERROR PS from an earlier failed
        ' run does not stay on screen once this run starts.
        frmPYLONTECH.lblPYL_ERROR.Text = ""
        ' Ascolta la seriale e legge i  dati

        Dim StringaPort As String = ""
        ' A fresh SerialPort is created on each call, and every exit path below closes it,
        ' including the normal end and the Catch.
        Dim PortUtilizzata As New SerialPort

        STARTandGO = True

        StringaPort = String.Empty

        Try
            ' The port has only just been created, so it is closed here and these settings are
            ' applied on each call. Open throws if PYL_NumeroComStringa names a port that is
            ' missing or busy, and that exception lands in the Catch.
            If PortUtilizzata.IsOpen = False Then
                With PortUtilizzata
                    .PortName = PYL_NumeroComStringa
                    .BaudRate = 115200
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One
                    ' This timeout is what bounds every read loop: ReadByte throws
                    ' TimeoutException when no byte arrives within 1000 ms.
                    .ReadTimeout = 1000
                End With
                PortUtilizzata.Open()
                ' PYLSerialepronta is set once the port opens and is not cleared anywhere in this
                ' method, even after the port is closed.
                PYLSerialepronta = True
            End If

            PortUtilizzata.Encoding = System.Text.Encoding.Default

            ' The first exchange sends a single 0A byte and only checks that the reply contains
            ' the prompt text tested below.
            Dim KeyEnter As Byte() = {&HA}
            ' Rx_HexData_PYL is shared and the loop appends to it, so it must be emptied before
            ' each command or two replies would run together.
            Rx_HexData_PYL = String.Empty

            PortUtilizzata.Write(KeyEnter, 0, 1)
            Dim letturaseriale As String

            ' ReadByte waits up to the port's one-second read timeout. This loop, like every read
            ' loop below, ends only when a 3E byte arrives or the port raises an exception, such as
            ' that timeout.
            Do While True
                ' ReadByte returns an Integer that is stored in a String variable; the comparisons
                ' below convert it back to a number.
                letturaseriale = PortUtilizzata.ReadByte()

                ' Hex gives no leading zero, so bytes below 16 are padded to keep every entry at
                ' two digits plus a space. For example, byte 10 becomes "0A " and byte 62 becomes
                ' "3E ".
                If letturaseriale < &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                End If
                If letturaseriale >= &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                End If

                ' The test compares hex text, so it matches only byte value 62. That final byte
                ' has already been appended to Rx_HexData_PYL when the loop exits.
                If Hex(letturaseriale) = "3E" Then Exit Do
            Loop

            Debug.Print(Rx_HexData_PYL)
            ' HexToString_PYL is read right after this call, so the call has to rebuild it from
            ' the current Rx_HexData_PYL.
            TRASFORMA_IN_TESTO_RX_PYL()

            Debug.Print(HexToString_PYL)

            ' A reply passes if "pylon_debug>" appears anywhere in its text. On failure the
            ' indicator turns black, a code names the failed step (HS here), and the method waits
            ' half a second before closing the port and returning.
            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                frmPYLONTECH.shpPYLRunning.FillColor = Nero
                frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                frmPYLONTECH.lblPYL_ERROR.Text = "ERROR HS"
                Thread.Sleep(500)
                PortUtilizzata.Close()
                Exit Sub
            Else
                ' This is a 12-element array, and like every command here it ends in 0A. Write
                ' sends exactly the count it is given, so the count must match the array length.
                Tx_ArrayPYL_LOGINDEBUG = New Byte(11) {&H6C, &H6F, &H67, &H69, &H6E, &H20, &H64, &H65, &H62, &H75, &H67, &HA}
                Rx_HexData_PYL = String.Empty
                PortUtilizzata.Write(Tx_ArrayPYL_LOGINDEBUG, 0, 12)

                ' This is the same collection loop as above, run on the reply to the second
                ' command.
                Do While True
                    letturaseriale = PortUtilizzata.ReadByte()

                    If letturaseriale < &H10 Then
                        Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                    End If
                    If letturaseriale >= &H10 Then
                        Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                    End If

                    If Hex(letturaseriale) = "3E" Then Exit Do
                Loop

                Debug.Print(Rx_HexData_PYL)
                TRASFORMA_IN_TESTO_RX_PYL()

                Debug.Print(HexToString_PYL)

                ' Same prompt check as above; LD marks a failure on the second command.
                If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                    'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                    frmPYLONTECH.shpPYLRunning.FillColor = Nero
                    frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                    frmPYLONTECH.lblPYL_ERROR.Text = "ERROR LD"
                    Thread.Sleep(500)
                    PortUtilizzata.Close()
                    Exit Sub
                End If
            End If

            '-----------------------------------------------------------------------------------
            Dim KeyEnter3 As Byte() = {&H69, &H6E, &H66, &H6F, &HA}
            ' Cleared again so the third reply starts from an empty hex string.
            Rx_HexData_PYL = String.Empty

            ' Five bytes are written, matching KeyEnter3; this reply is only checked for the
            ' prompt and nothing is parsed from it.
            PortUtilizzata.Write(KeyEnter3, 0, 5)

            Do While True
                letturaseriale = PortUtilizzata.ReadByte()

                If letturaseriale < &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                End If
                If letturaseriale >= &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                End If

                If Hex(letturaseriale) = "3E" Then Exit Do
            Loop


            TRASFORMA_IN_TESTO_RX_PYL()

            Debug.Print(HexToString_PYL)

            ' IN marks a failure on the third command.
            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                frmPYLONTECH.shpPYLRunning.FillColor = Nero
                frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                frmPYLONTECH.lblPYL_ERROR.Text = "ERROR IN"
                Thread.Sleep(500)
                PortUtilizzata.Close()
                Exit Sub
            End If

            '-----------------------------------------------------------------------------------
            Dim KeyEnter4 As Byte() = {&H74, &H6F, &H74, &H61, &H6C, &H63, &H6F, &H75, &H6C, &HA}
            Rx_HexData_PYL = String.Empty

            ' Ten bytes are written, matching KeyEnter4; again only the prompt is checked, and TC
            ' marks a failure.
            PortUtilizzata.Write(KeyEnter4, 0, 10)

            Do While True
                letturaseriale = PortUtilizzata.ReadByte()

                If letturaseriale < &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                End If
                If letturaseriale >= &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                End If

                If Hex(letturaseriale) = "3E" Then Exit Do
            Loop

            TRASFORMA_IN_TESTO_RX_PYL()

            Debug.Print(HexToString_PYL)

            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                frmPYLONTECH.shpPYLRunning.FillColor = Nero
                frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                frmPYLONTECH.lblPYL_ERROR.Text = "ERROR TC"
                Thread.Sleep(500)
                PortUtilizzata.Close()
                Exit Sub
            End If


            'attendiamo 3/10 di secondo
            Thread.Sleep(300)

            ' The reply to this seven-byte command is the one the system-wide values are parsed
            ' from. HexToString_PYL must therefore stay unchanged until the parsing below is done.
            Dim Dati2 As Byte() = {&H70, &H77, &H72, &H73, &H79, &H73, &HA}
            Rx_HexData_PYL = String.Empty
            PortUtilizzata.Write(Dati2, 0, 7)


            Do While True
                letturaseriale = PortUtilizzata.ReadByte()

                If letturaseriale < &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                End If
                If letturaseriale >= &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                End If

                If Hex(letturaseriale) = "3E" Then Exit Do
            Loop

            Debug.Print(Rx_HexData_PYL)
            TRASFORMA_IN_TESTO_RX_PYL()
            Debug.Print(HexToString_PYL)

            ' PS marks a failure here; after this check the text is known to hold the prompt but
            ' not necessarily the labels searched next.
            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                frmPYLONTECH.shpPYLRunning.FillColor = Nero
                frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                frmPYLONTECH.lblPYL_ERROR.Text = "ERROR PS"
                Thread.Sleep(500)
                PortUtilizzata.Close()
                Exit Sub
            End If
            '29.08.2018   
            Dim Tsystem As Integer = HexToString_PYL.IndexOf("System is")
            ' Each IndexOf finds where a label starts, and a fixed offset from it reaches the
            ' value. If a label is missing, IndexOf returns -1; the Substring calls below then
            ' read from near the start of the text, or throw into the Catch when the range falls
            ' outside it.
            Dim TsocSTR As Integer = HexToString_PYL.IndexOf("System SOC")
            Dim TNpresent As Integer = HexToString_PYL.IndexOf("Present Num")
            Dim TsystemVolt As Integer = HexToString_PYL.IndexOf("System Volt")
            Dim TsystemCurr As Integer = HexToString_PYL.IndexOf("System Curr")

            ' Four characters starting 10 past "System is" are kept as raw text. Only the three
            ' values compared below are translated; any other text is shown exactly as read, with
            ' the label's previous colour.
            PYL_SYSTEM = HexToString_PYL.Substring(Tsystem + 10, 4)
            PYL_SOC_STR = HexToString_PYL.Substring(TsocSTR + 26, 4)
            ' Int on a string converts it to a number and drops any fraction, for example "  85"
            ' gives 85. PYL_SOC_INT then drives the colour bands below.
            PYL_SOC_INT = Int(HexToString_PYL.Substring(TsocSTR + 26, 4))
            ' Two characters give the battery count, from 0 to 99. The count decides how many
            ' battery panels are shown and how many fixed-offset rows are parsed from the last
            ' reply.
            PYL_PRESENT_NUM = Int(HexToString_PYL.Substring(TNpresent + 26, 2))
            ' Six characters are read and divided by 10 here, and the label divides by a further
            ' 100. The label therefore shows the digits divided by 1000 when PYL_SYSTEM_VOLT keeps
            ' fractions, for example "051234" gives 51234, then 5123.4, then 51.234.
            PYL_SYSTEM_VOLT = Int(HexToString_PYL.Substring(TsystemVolt + 26, 6)) / 10
            frmPYLONTECH.lblPYL_SYSTEMVOLT.Text = (PYL_SYSTEM_VOLT / 100).ToString
            ' Current uses the same scaling. A negative reading keeps its sign, and the sign alone
            ' picks the picture shown below.
            PYL_SYSTEM_CURR = Int(HexToString_PYL.Substring(TsystemCurr + 26, 6)) / 10
            frmPYLONTECH.lblPYL_SYSTEMCURR.Text = (PYL_SYSTEM_CURR / 100).ToString


            ' Only a strictly positive current shows the charging picture. Zero and negative
            ' current both show the discharging picture, and both pictures are placed at left 158,
            ' top 36.
            If PYL_SYSTEM_CURR > 0 Then
                frmPYLONTECH.pcbPYL_CURR_CAR.Top = 36
                frmPYLONTECH.pcbPYL_CURR_CAR.Left = 158
                frmPYLONTECH.pcbPYL_CURR_CAR.Visible = True
                frmPYLONTECH.pcbPYL_CURR_SCAR.Visible = False
            Else
                frmPYLONTECH.pcbPYL_CURR_SCAR.Top = 36
                frmPYLONTECH.pcbPYL_CURR_SCAR.Left = 158
                frmPYLONTECH.pcbPYL_CURR_CAR.Visible = False
                frmPYLONTECH.pcbPYL_CURR_SCAR.Visible = True
            End If
            ' Panels 1 up to the count are made visible and none are hidden here, so a panel shown
            ' by an earlier call stays visible if the count drops. A count of 0 skips the loop.
            For i1 As Integer = 1 To PYL_PRESENT_NUM
                PYL_Batt(i1).Visible = True
            Next
            ' Each test compares against the raw four characters, and the translated texts never
            ' equal another raw value, so at most one of these branches runs per call.
            If PYL_SYSTEM = "disc" Then
                PYL_SYSTEM = "in SCARICA"
                frmPYLONTECH.lblPYL_SYSTEM.ForeColor = Rosso
            End If
            If PYL_SYSTEM = "idle" Then
                PYL_SYSTEM = "INATTIVA"
                frmPYLONTECH.lblPYL_SYSTEM.ForeColor = Giallo
            End If
            If PYL_SYSTEM = "char" Then
                PYL_SYSTEM = "in CARICA"
                frmPYLONTECH.lblPYL_SYSTEM.ForeColor = Verde
            End If

            ' SOC colour bands: below 25 is red, 25 to 49 is MarroneMedio, and 50 and above is
            ' green. For example, 30 selects MarroneMedio.
            If PYL_SOC_INT < 25 Then frmPYLONTECH.lblPYL_SOC.ForeColor = Rosso
            If PYL_SOC_INT >= 25 And PYL_SOC_INT < 50 Then frmPYLONTECH.lblPYL_SOC.ForeColor = MarroneMedio
            If PYL_SOC_INT >= 50 Then frmPYLONTECH.lblPYL_SOC.ForeColor = Verde

            frmPYLONTECH.lblPYL_SYSTEM.Text = PYL_SYSTEM
            frmPYLONTECH.lblPYL_SOC.Text = PYL_SOC_INT

            ' Refresh repaints the form at once, so the enlarged form and the system values are on
            ' screen before the final exchange starts blocking on the port.
            frmPYLONTECH.Height = 655
            frmPYLONTECH.Refresh()
            '-----------------------------------------------
            Dim Dati3 As Byte() = {&H70, &H77, &H72, &HA}
            Rx_HexData_PYL = String.Empty
            ' The reply to this four-byte command holds the per-battery rows, and everything after
            ' its prompt check (failure code PW) is parsed from it.
            PortUtilizzata.Write(Dati3, 0, 4)


            Do While True
                letturaseriale = PortUtilizzata.ReadByte()

                If letturaseriale < &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & "0" & Hex(letturaseriale) & " "
                End If
                If letturaseriale >= &H10 Then
                    Rx_HexData_PYL = Rx_HexData_PYL & Hex(letturaseriale) & " "
                End If

                If Hex(letturaseriale) = "3E" Then Exit Do
            Loop
            Debug.Print(Rx_HexData_PYL)
            TRASFORMA_IN_TESTO_RX_PYL()
            Debug.Print(HexToString_PYL)
            If HexToString_PYL.IndexOf("pylon_debug>") = -1 Then
                'VA IN ERRORE QUALCOSA è ANDATO STORTO ALLORA ESCE
                frmPYLONTECH.shpPYLRunning.FillColor = Nero
                frmPYLONTECH.shpPYLRunning.BorderColor = Nero
                frmPYLONTECH.lblPYL_ERROR.Text = "ERROR PW"
                Thread.Sleep(500)
                PortUtilizzata.Close()
                Exit Sub
            End If

            ' A count of 0 ends the run here with a light blue indicator. Each later battery block
            ' is followed by an exit when the count equals that battery's number. A count of n
            ' therefore parses n blocks, and a count of 8 or more parses all eight before the
            ' final close.
            If PYL_PRESENT_NUM = 0 Then
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue
                Exit Sub
            End If
            ' The previous charge is taken from the label before it is overwritten. Val reads the
            ' leading number and CInt turns it into an Integer, giving 0 when the label holds no
            ' number.
            Dim ToldSoc1 As Integer = CInt(Val(frmPYLONTECH.lblSOC01.Text))
            ' The Nth "%" in the text is the anchor for battery N's charge, and this first search
            ' starts at index 0. Testing for greater than 0 also skips a match at index 0, which
            ' has no three characters before it.
            Dim TsocSOC1 As Integer = HexToString_PYL.IndexOf("%", 0)
            If TsocSOC1 > 0 Then
                ' The three characters before "%" are taken, so charges from 0 to 100 are read.
                Dim SOC_BATT1 As Integer = HexToString_PYL.Substring(TsocSOC1 - 3, 3)

                ' Same colour bands as the system charge: below 25 red, below 50 MarroneMedio,
                ' otherwise green.
                If SOC_BATT1 < 25 Then frmPYLONTECH.lblSOC01.ForeColor = Rosso
                If SOC_BATT1 >= 25 And SOC_BATT1 < 50 Then frmPYLONTECH.lblSOC01.ForeColor = MarroneMedio
                If SOC_BATT1 >= 50 Then frmPYLONTECH.lblSOC01.ForeColor = Verde

                frmPYLONTECH.lblSOC01.Text = SOC_BATT1
                ' lblSOC01_old first shows the value read before this update. GiroOldSoc1 counts
                ' calls on which the charge changed, and on every second change the old label is
                ' set to the new value and the counter restarts. For example, starting from 80,
                ' readings of 81, 81 and 82 leave the old label showing 80, then 81, then 82, with
                ' the counter back at 0.
                frmPYLONTECH.lblSOC01_old.Text = ToldSoc1
                If SOC_BATT1 <> ToldSoc1 Then
                    GiroOldSoc1 += 1
                    If GiroOldSoc1 = 2 Then
                        frmPYLONTECH.lblSOC01_old.Text = SOC_BATT1
                        GiroOldSoc1 = 0
                    End If
                End If

                ' These are fixed character offsets into the reply. Battery n's voltage starts at
                ' 174 + 158 × (n − 1), for example 490 for battery 3; its current is 6 characters
                ' later and its status 49 characters later. The offsets hold only while every row
                ' has the same width.
                Dim TVOLT1 As Integer = 174
                Dim Mid As String = HexToString_PYL.Substring(TVOLT1, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt01 As Integer = HexToString_PYL.Substring(TVOLT1, 4)
                ' Four characters are converted to an Integer and the label shows a hundredth of
                ' it, for example "5123" becomes 51.23.
                frmPYLONTECH.lblVOLT01.Text = (Volt01 / 100).ToString

                'FInE VOLAZIONE TENSIONE
                Dim TAMP1 As Integer = 180
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP1, 5)
                ' Five characters leave room for a sign. The text divided by 10 is assigned to an
                ' Integer, which rounds, and the label shows a hundredth. For example, "-1234"
                ' becomes -123.4, then -123, then -1.23.
                Dim AMP1 As Integer = HexToString_PYL.Substring(TAMP1, 5) / 10
                frmPYLONTECH.lblAMP01.Text = (AMP1 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato1 As Integer = 223
                ' Six characters are read at the status offset. Each later test overwrites the
                ' colour set by an earlier one, and only the colour changes; the label text is not
                ' set here. For this battery "Dischg" must start the six characters, while "Idle"
                ' and "Charge" may appear anywhere in them.
                Dim Mid3 As String = HexToString_PYL.Substring(TStato1, 6)
                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS01.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS01.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS01.ForeColor = Verde
            End If
            '--------------------------------------------------------------------------------------------------------------------
            If PYL_PRESENT_NUM = 1 Then
                ' A count of 1 finishes here. The other count exits below work the same way, with
                ' a short pause either before or after Close.
                PortUtilizzata.Close()
                Thread.Sleep(50)
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue

                Exit Sub
            End If

            ' The search starts just past the previous "%", so the second match belongs to battery
            ' 2.
            Dim TsocSOC2 As Integer = HexToString_PYL.IndexOf("%", TsocSOC1 + 1)
            If TsocSOC2 > 0 Then
                Dim SOC_BATT2 As Integer = HexToString_PYL.Substring(TsocSOC2 - 3, 3)


                If SOC_BATT2 < 25 Then frmPYLONTECH.lblSOC02.ForeColor = Rosso
                If SOC_BATT2 >= 25 And SOC_BATT2 < 50 Then frmPYLONTECH.lblSOC02.ForeColor = MarroneMedio
                If SOC_BATT2 >= 50 Then frmPYLONTECH.lblSOC02.ForeColor = Verde

                frmPYLONTECH.lblSOC02.Text = SOC_BATT2
                ' 332 is 174 + 158, the second row of the fixed layout.
                Dim TVOLT2 As Integer = 332
                Dim Mid As String = HexToString_PYL.Substring(TVOLT2, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt02 As Integer = HexToString_PYL.Substring(TVOLT2, 4)
                frmPYLONTECH.lblVOLT02.Text = (Volt02 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP2 As Integer = 338
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP2, 5)
                Dim AMP2 As Integer = HexToString_PYL.Substring(TAMP2, 5) / 10
                frmPYLONTECH.lblAMP02.Text = (AMP2 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato2 As Integer = 381
                ' Same status colouring as battery 1, with "Dischg" required at the start.
                Dim Mid3 As String = HexToString_PYL.Substring(TStato2, 6)
                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS02.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS02.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS02.ForeColor = Verde

            End If
            If PYL_PRESENT_NUM = 2 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue
                Exit Sub
            End If
            '----------------------------------
            Dim TsocSOC3 As Integer = HexToString_PYL.IndexOf("%", TsocSOC2 + 1)
            ' Battery 3's block begins here; its offsets are 490, 496 and 539 by the same
            ' 158-character step.
            If TsocSOC3 > 0 Then
                Dim SOC_BATT3 As Integer = HexToString_PYL.Substring(TsocSOC3 - 3, 3)
                '---------------------------------------------------------------------
                If SOC_BATT3 < 25 Then frmPYLONTECH.lblSOC03.ForeColor = Rosso
                If SOC_BATT3 >= 25 And SOC_BATT3 < 50 Then frmPYLONTECH.lblSOC03.ForeColor = MarroneMedio
                If SOC_BATT3 >= 50 Then frmPYLONTECH.lblSOC03.ForeColor = Verde

                frmPYLONTECH.lblSOC03.Text = SOC_BATT3
                Dim TVOLT3 As Integer = 490
                Dim Mid As String = HexToString_PYL.Substring(TVOLT3, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt03 As Integer = HexToString_PYL.Substring(TVOLT3, 4)
                frmPYLONTECH.lblVOLT03.Text = (Volt03 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP3 As Integer = 496
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP3, 5)
                Dim AMP3 As Integer = HexToString_PYL.Substring(TAMP3, 5) / 10
                frmPYLONTECH.lblAMP03.Text = (AMP3 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato3 As Integer = 539
                Dim Mid3 As String = HexToString_PYL.Substring(TStato3, 6)
                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS03.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS03.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS03.ForeColor = Verde
            End If

            If PYL_PRESENT_NUM = 3 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue

                Exit Sub
            End If

            '----------------------------------

            Dim TsocSOC4 As Integer = HexToString_PYL.IndexOf("%", TsocSOC3 + 1)
            ' Battery 4 uses offsets 648, 654 and 697.
            If TsocSOC4 > 0 Then
                Dim SOC_BATT4 As Integer = HexToString_PYL.Substring(TsocSOC4 - 3, 3)

                '----------------------------------------------------------------------

                If SOC_BATT4 < 25 Then frmPYLONTECH.lblSOC04.ForeColor = Rosso
                If SOC_BATT4 >= 25 And SOC_BATT4 < 50 Then frmPYLONTECH.lblSOC04.ForeColor = MarroneMedio
                If SOC_BATT4 >= 50 Then frmPYLONTECH.lblSOC04.ForeColor = Verde
                frmPYLONTECH.lblSOC04.Text = SOC_BATT4
                Dim TVOLT4 As Integer = 648
                Dim Mid As String = HexToString_PYL.Substring(TVOLT4, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt04 As Integer = HexToString_PYL.Substring(TVOLT4, 4)
                frmPYLONTECH.lblVOLT04.Text = (Volt04 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP4 As Integer = 654
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP4, 5)
                Dim AMP4 As Integer = HexToString_PYL.Substring(TAMP4, 5) / 10
                frmPYLONTECH.lblAMP04.Text = (AMP4 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato4 As Integer = 697
                Dim Mid3 As String = HexToString_PYL.Substring(TStato4, 6)
                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS04.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS04.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS04.ForeColor = Verde

            End If
            If PYL_PRESENT_NUM = 4 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue

                Exit Sub
            End If
            '----------------------------------

            Dim TsocSOC5 As Integer = HexToString_PYL.IndexOf("%", TsocSOC4 + 1)
            ' Battery 5 uses offsets 806, 812 and 855.
            If TsocSOC5 > 0 Then
                Dim SOC_BATT5 As Integer = HexToString_PYL.Substring(TsocSOC5 - 3, 3)

                '----------------------------------------------------------------------

                If SOC_BATT5 < 25 Then frmPYLONTECH.lblSOC05.ForeColor = Rosso
                If SOC_BATT5 >= 25 And SOC_BATT5 < 50 Then frmPYLONTECH.lblSOC05.ForeColor = MarroneMedio
                If SOC_BATT5 >= 50 Then frmPYLONTECH.lblSOC05.ForeColor = Verde

                frmPYLONTECH.lblSOC05.Text = SOC_BATT5
                Dim TVOLT5 As Integer = 806
                Dim Mid As String = HexToString_PYL.Substring(TVOLT5, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt05 As Integer = HexToString_PYL.Substring(TVOLT5, 4)
                frmPYLONTECH.lblVOLT05.Text = (Volt05 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP5 As Integer = 812
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP5, 5)
                Dim AMP5 As Integer = HexToString_PYL.Substring(TAMP5, 5) / 10
                frmPYLONTECH.lblAMP05.Text = (AMP5 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato5 As Integer = 855
                Dim Mid3 As String = HexToString_PYL.Substring(TStato5, 6)
                ' For this battery "Dischg" is matched anywhere in the six characters, not only at
                ' the start.
                If Mid3.IndexOf("Dischg") >= 0 Then frmPYLONTECH.lbl_STATUS05.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS05.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS05.ForeColor = Verde

            End If

            If PYL_PRESENT_NUM = 5 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue
                Exit Sub
            End If
            '----------------------------------

            Dim TsocSOC6 As Integer = HexToString_PYL.IndexOf("%", TsocSOC5 + 1)
            If TsocSOC6 > 0 Then
                Dim SOC_BATT6 As Integer = HexToString_PYL.Substring(TsocSOC6 - 3, 3)
                '----------------------------------------------------------------------

                If SOC_BATT6 < 25 Then frmPYLONTECH.lblSOC06.ForeColor = Rosso
                If SOC_BATT6 >= 25 And SOC_BATT6 < 50 Then frmPYLONTECH.lblSOC06.ForeColor = MarroneMedio
                If SOC_BATT6 >= 50 Then frmPYLONTECH.lblSOC06.ForeColor = Verde

                frmPYLONTECH.lblSOC06.Text = SOC_BATT6
                ' 964 is 174 + 5 × 158.
                Dim TVOLT6 As Integer = 964
                Dim Mid As String = HexToString_PYL.Substring(TVOLT6, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt06 As Integer = HexToString_PYL.Substring(TVOLT6, 4)
                frmPYLONTECH.lblVOLT06.Text = (Volt06 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP6 As Integer = 970
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP6, 5)
                Dim AMP6 As Integer = HexToString_PYL.Substring(TAMP6, 5) / 10
                frmPYLONTECH.lblAMP06.Text = (AMP6 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato6 As Integer = 1013
                Dim Mid3 As String = HexToString_PYL.Substring(TStato6, 6)
                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS06.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS06.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS06.ForeColor = Verde

            End If
            '------------------------------------------------------------------------------------------
            If PYL_PRESENT_NUM = 6 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue

                Exit Sub
            End If

            Dim TsocSOC7 As Integer = HexToString_PYL.IndexOf("%", TsocSOC6 + 1)

            If TsocSOC7 > 0 Then
                Dim SOC_BATT7 As Integer = HexToString_PYL.Substring(TsocSOC7 - 3, 3)

                '----------------------------------------------------------------------

                If SOC_BATT7 < 25 Then frmPYLONTECH.lblSOC07.ForeColor = Rosso
                If SOC_BATT7 >= 25 And SOC_BATT7 < 50 Then frmPYLONTECH.lblSOC07.ForeColor = MarroneMedio
                If SOC_BATT7 >= 50 Then frmPYLONTECH.lblSOC07.ForeColor = Verde
                '----------------------------------------------------------------------
                frmPYLONTECH.lblSOC07.Text = SOC_BATT7
                ' 1122 is 174 + 6 × 158; its current follows at 1128 and its status at 1171.
                Dim TVOLT7 As Integer = 1122  '15.12.2018 
                Dim Mid As String = HexToString_PYL.Substring(TVOLT7, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt07 As Integer = HexToString_PYL.Substring(TVOLT7, 4)
                frmPYLONTECH.lblVOLT07.Text = (Volt07 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP7 As Integer = 1128
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP7, 5)
                Dim AMP7 As Integer = HexToString_PYL.Substring(TAMP7, 5) / 10
                frmPYLONTECH.lblAMP07.Text = (AMP7 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato7 As Integer = 1171   '15.12.2018
                ' Battery 7 reads seven status characters and adds a SysErr test. A SysErr status
                ' shows white text on a red background; any other status resets the background, so
                ' an earlier error colouring does not stay.
                Dim Mid3 As String = HexToString_PYL.Substring(TStato7, 7)

                If Mid3.IndexOf("Dischg") = 0 Then frmPYLONTECH.lbl_STATUS07.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS07.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS07.ForeColor = Verde
                If Mid3.IndexOf("SysErr") >= 0 Then
                    frmPYLONTECH.lbl_STATUS07.ForeColor = Bianco
                    frmPYLONTECH.lbl_STATUS07.BackColor = Rosso
                Else
                    frmPYLONTECH.lbl_STATUS07.ResetBackColor()
                End If
            End If
            If PYL_PRESENT_NUM = 7 Then
                Thread.Sleep(50)
                PortUtilizzata.Close()
                frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue

                Exit Sub
            End If
            Dim TsocSOC8 As Integer = HexToString_PYL.IndexOf("%", TsocSOC7 + 1)
            If TsocSOC8 > 0 Then
                Dim SOC_BATT8 As Integer = HexToString_PYL.Substring(TsocSOC8 - 3, 3)
                '----------------------------------------------------------------------

                If SOC_BATT8 < 25 Then frmPYLONTECH.lblSOC08.ForeColor = Rosso
                If SOC_BATT8 >= 25 And SOC_BATT8 < 50 Then frmPYLONTECH.lblSOC08.ForeColor = MarroneMedio
                If SOC_BATT8 >= 50 Then frmPYLONTECH.lblSOC08.ForeColor = Verde
                '----------------------------------------------------------------------
                frmPYLONTECH.lblSOC08.Text = SOC_BATT8
                ' 1280 is 174 + 7 × 158, the last row parsed.
                Dim TVOLT8 As Integer = 1280   '15.12.2018
                Dim Mid As String = HexToString_PYL.Substring(TVOLT8, 5)
                'tolto il . dal numero ed aggiunt i centesimi già contenuti, tolgo gli ultimi due che son centesimi
                Dim Volt08 As Integer = HexToString_PYL.Substring(TVOLT8, 4)
                frmPYLONTECH.lblVOLT08.Text = (Volt08 / 100).ToString
                'FInE VOLAZIONE TENSIONE
                Dim TAMP8 As Integer = 1286  '15.12.2018
                Dim Mid2 As String = HexToString_PYL.Substring(TAMP8, 5)
                Dim AMP8 As Integer = HexToString_PYL.Substring(TAMP8, 5) / 10
                frmPYLONTECH.lblAMP08.Text = (AMP8 / 100).ToString
                'FINE CORRENTE
                '----------------------------------------------------------------------

                '-----------------------------------------------------------------------
                '29.08.2018 stato carica scarica
                Dim TStato8 As Integer = 1329 ' 15.12.2018
                Dim Mid3 As String = HexToString_PYL.Substring(TStato8, 7)
                ' Battery 8 also reads seven characters and matches "Dischg" anywhere in them.
                If Mid3.IndexOf("Dischg") >= 0 Then frmPYLONTECH.lbl_STATUS08.ForeColor = Rosso
                If Mid3.IndexOf("Idle") >= 0 Then frmPYLONTECH.lbl_STATUS08.ForeColor = Giallo
                If Mid3.IndexOf("Charge") >= 0 Then frmPYLONTECH.lbl_STATUS08.ForeColor = Verde
            End If

            ' This point is reached only when the count is 8 or more, after all eight rows have
            ' been parsed.
            Thread.Sleep(30)

            PortUtilizzata.Close()
            frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
            frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue
        Catch ex As Exception
            ' Every failure ends here: a read timeout while waiting for the 3E byte, a port that
            ' cannot be opened, a failed number conversion, or a Substring past the end of the
            ' text. The exception text goes only to debug output.
            Debug.Print("PYL_SERIALE() - " & ex.ToString())
            PortUtilizzata.Close()
            ' Yellow fill with a navy border tells an exception apart from the black prompt
            ' failures and the light blue finish.
            frmPYLONTECH.shpPYLRunning.FillColor = Color.Yellow
            frmPYLONTECH.shpPYLRunning.BorderColor = Color.Navy
        End Try
    End Sub


End Class
