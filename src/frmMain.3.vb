' Refreshes the main window once per timer tick. It samples the process memory and the clock,
' checks local and internet reachability, and, while either is down, greys out and disables the
' main and secondary forms behind a modal banner that shows how long the outage has lasted. When
' both networks are up it restores the forms and runs a set of jobs picked by the current hour,
' minute and second: per-minute status and cloud starts, hourly and midnight work, report threads
' and a scheduled restart. It also copies many shared flags and values, which other code sets,
' into labels, timers and shapes. One-shot work is guarded by "Passato..." latches, which hold
' until reset, and by "...Precedente" fields, which store the last hour or minute already handled
' so a job fires once per period even though the timer ticks many times within it.
Option Explicit On
Imports System.Threading
Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.IO.Ports
Imports System.Management

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Each tick runs in a fixed order. It updates memory and clock, refreshes the network flags,
    ''' paints their indicators, then either handles an outage or runs the schedule. Because the
    ''' outage branch opens a modal dialog, later ticks can re-enter this handler while an earlier
    ''' call is still waiting inside ShowDialog, so every outage step is guarded by
    ''' PassatoDaBannerMancanzaRete.
    ''' </summary>
    Private Sub TimerGraficaMain_Tick(sender As Object, e As EventArgs) Handles TimerGraficaMain.Tick

        '''''''''' RAM

        Dim processes As System.Diagnostics.Process
        ' WorkingSet is in bytes, so dividing by 1024 gives kilobytes, and CInt rounds the result.
        ' For example, 52,428,800 bytes shows as 51200.
        processes = System.Diagnostics.Process.GetCurrentProcess()
        CurProcMem = 0
        CurProcMem = CInt(processes.WorkingSet / 1024)
        lblRRM.Text = CurProcMem.ToString

        ''''''''''


        TimerGraficaMain.Enabled = STARTandGO

        txtDataOra.TextAlign = HorizontalAlignment.Center
        ' The "F" pattern uses the current culture's full date and long time. The next line
        ' assumes the string ends with an eight-character time after a one-character separator. It
        ' keeps everything before those nine characters, then " - ", then the last eight
        ' characters, so text ending in " 14:05:09" becomes "<date> - 14:05:09".
        TempoReale = Now.ToString("F")
        txtDataOra.Text = TempoReale.Substring(0, TempoReale.Length - 9) & " - " & TempoReale.Substring(TempoReale.Length - 8, 8)
        ' Each part is read from Now once per tick and stored in shared fields. The schedule
        ' checks below compare these snapshots, while the "...Precedente" guards store fresh Now
        ' values.
        Anno = Now.Year
        Giorno = Now.Day
        Mese = Now.Month
        Ora = Now.Hour
        Minuto = Now.Minute
        Secondo = Now.Second

        ' This runs on every tick and comes before any of the availability flags are read below.
        CONTROLLO_RETE_LOCALE_DISPONIBILE()

        ''----------------------------------------------------------------- PING PER INTERNET -----------------------------------
        If Secondo = 59 And STARTandGO = True Then
            ' The internet check runs once per minute, at second 59, while STARTandGO is set. It
            ' runs more often only during an outage (see below).
            CONTROLLO_RETE_INTERNET_DISPONIBILE()
        End If

        If Rete_LOCALE_Disponibile = True Then
            ' While an outage banner is up, the internet check repeats on every tick that local
            ' access exists, so a returning connection is noticed within a tick instead of waiting
            ' for second 59.
            If PassatoDaBannerMancanzaRete = 1 Then CONTROLLO_RETE_INTERNET_DISPONIBILE()
        End If
        ''------------------------------------------------------------------------------------------------------------------------

        ''-------------------------------------------------------------- NO RETE LOCALE ----------------------------------------------------------------
        If Rete_LOCALE_Disponibile = False Then
            ' SE SONO IN QUESTA PARTE DI PROGRAMMA C'E' SOLO IL DOWNLOAD DATI IN LOCALE 
            ' E NON E' COINVOLTA NESSUNA ATTIVITA IOT

            cmdIOT.Visible = False
            ' The group box text doubles as a state marker. It is compared with the exact string "
            ' IoT ", so the missing-network suffix is appended once, and a later tick that finds
            ' it changed restores the plain text.
            If gpbIoT.Text = " IoT " Then gpbIoT.Text = " IoT - " & EticSetup(51)
            pctNetworkLocal.BackColor = Rosso
            ' Losing the local network forces the internet flag to False. The next block then
            ' paints the internet indicators red as well.
            Rete_INTERNET_Disponibile = False
        Else
            cmdIOT.Visible = True
            If gpbIoT.Text <> " IoT " Then gpbIoT.Text = " IoT "
            pctNetworkLocal.BackColor = VerdeChiaro
        End If

        '' ritorna false se non c'e rete locale o se la rete locale c'e ma manca quella INTERNET
        If Rete_INTERNET_Disponibile = True Then
            cmdIOT.Visible = True
            If gpbIoT.Text <> " IoT " Then gpbIoT.Text = " IoT "

            pctNetworkInternet.BackColor = VerdeChiaro
        Else
            cmdIOT.Visible = False
            If gpbIoT.Text = " IoT " Then gpbIoT.Text = " IoT - " & EticSetup(51)

            pctNetworkInternet.BackColor = Rosso
            ' The banner form's own internet indicator is only ever set red here. Its recovery
            ' colour is never painted by this handler.
            frmBannerReteMancante.pctNetworkInternet.BackColor = Rosso
        End If

        If Rete_LOCALE_Disponibile = False Then

            ' This latch makes the outage set-up (log lines, start time, dimming, dialog) run once
            ' per outage. It is set to 1 before ShowDialog because ticks keep arriving while the
            ' dialog is open. Those re-entrant calls must skip straight to the elapsed-time
            ' display below.
            If PassatoDaBannerMancanzaRete = 0 Then
                PassatoDaBannerMancanzaRete = 1
                SCS("Case7 - " & EticMain(78))
                ' ReteLocaleMancata and ReteInternetMancata record which losses were logged. On
                ' recovery, only the matching "restored" messages are written.
                ReteLocaleMancata = True
                SCS("Case7 - " & EticMain(80))
                ReteInternetMancata = True

                DataInizioPerBannerMancanzaRete = Now
                ' The start time is shown with the Italian culture's general pattern, which is
                ' short date plus long time, regardless of the machine's culture.
                frmBannerReteMancante.lblOraMancanzaRete.Text = Format(DataInizioPerBannerMancanzaRete.ToString("G", New System.Globalization.CultureInfo("it-IT")), "")
                Me.Opacity = 0.7
                Me.Enabled = False
                frmProCon.Enabled = False
                frmProCon.Opacity = 0.7
                ' Control stays inside this call until the restore branch closes the dialog on a
                ' later, re-entrant tick.
                frmBannerReteMancante.ShowDialog()
            End If

            ' Elapsed time is split into units with Int, which truncates. Each smaller unit is the
            ' total in that unit minus the truncated larger unit. For 3,725 s, TotalMinutes is
            ' 62.08, so the hour case gives 1 h, 62−60 = 2 m and 3725−62·60 = 5 s, shown as "1 h 2
            ' m 5 s". Exactly 1,440 minutes still falls in the hour case and shows "24 h 0 m 0 s".
            Dim ts As TimeSpan = New TimeSpan
            ts = DateTime.Now - DataInizioPerBannerMancanzaRete
            Select Case True
                Case ts.TotalMinutes < 1
                    frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalSeconds) & " s"
                Case ts.TotalMinutes >= 1 And ts.TotalMinutes < 60
                    frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalMinutes) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
                Case ts.TotalMinutes >= 60 And ts.TotalMinutes <= 1440
                    frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalHours) & " h " & Int(ts.TotalMinutes) - (Int(ts.TotalHours) * 60) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
                Case ts.TotalMinutes > 1440
                    frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalDays) & " days " & Int(ts.TotalHours) - (Int(ts.TotalDays) * 24) & " h " & Int(ts.TotalMinutes) - (Int(ts.TotalHours) * 60) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
            End Select
        Else
            ' Local access is present but the internet is not. Only the internet loss is logged,
            ' so ReteLocaleMancata keeps its value and recovery writes only the internet message.
            If Rete_LOCALE_Disponibile = True And Rete_INTERNET_Disponibile = False Then

                If PassatoDaBannerMancanzaRete = 0 Then
                    PassatoDaBannerMancanzaRete = 1
                    SCS("Case7 - " & EticMain(80))
                    ReteInternetMancata = True

                    DataInizioPerBannerMancanzaRete = Now
                    frmBannerReteMancante.lblOraMancanzaRete.Text = Format(DataInizioPerBannerMancanzaRete.ToString("G", New System.Globalization.CultureInfo("it-IT")), "")
                    Me.Opacity = 0.7
                    Me.Enabled = False
                    frmProCon.Enabled = False
                    frmProCon.Opacity = 0.7
                    frmBannerReteMancante.ShowDialog()
                End If

                ' This uses the same unit split as the local-outage branch. For example, 90 s
                ' gives "1 m 30 s".
                Dim ts As TimeSpan = New TimeSpan
                ts = DateTime.Now - DataInizioPerBannerMancanzaRete
                Select Case True
                    Case ts.TotalMinutes < 1
                        frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalSeconds) & " s"
                    Case ts.TotalMinutes >= 1 And ts.TotalMinutes < 60
                        frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalMinutes) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
                    Case ts.TotalMinutes >= 60 And ts.TotalMinutes <= 1440
                        frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalHours) & " h " & Int(ts.TotalMinutes) - (Int(ts.TotalHours) * 60) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
                    Case ts.TotalMinutes > 1440
                        frmBannerReteMancante.lblTotaleOreMancanzaRete.Text = Int(ts.TotalDays) & " days " & Int(ts.TotalHours) - (Int(ts.TotalDays) * 24) & " h " & Int(ts.TotalMinutes) - (Int(ts.TotalHours) * 60) & " m " & Int(ts.TotalSeconds) - (Int(ts.TotalMinutes) * 60) & " s"
                End Select
            Else
                If Rete_LOCALE_Disponibile = True Then
                    ' The internet is re-checked here so that a connection restored during the
                    ' banner is seen in the same tick, and the restore test just below can succeed
                    ' at once.
                    If PassatoDaBannerMancanzaRete = 1 Then CONTROLLO_RETE_INTERNET_DISPONIBILE()
                End If
                If Rete_LOCALE_Disponibile = True And Rete_INTERNET_Disponibile = True Then
                    ' Recovery runs once: clearing the latch is what lets the next outage show a
                    ' new banner. Closing the dialog returns the earlier tick that is still
                    ' waiting in ShowDialog.
                    If PassatoDaBannerMancanzaRete = 1 Then
                        PassatoDaBannerMancanzaRete = 0

                        Me.Enabled = True
                        Me.Opacity = 100
                        frmProCon.Enabled = True
                        frmProCon.Opacity = 100
                        frmBannerReteMancante.Close()
                        ' Each "restored" message is logged only if the matching loss was logged,
                        ' and its flag is cleared so it is not written twice.
                        If ReteLocaleMancata = True Then
                            SCS("Case7 - " & EticMain(79))
                            ReteLocaleMancata = False
                        End If
                        If ReteInternetMancata = True Then
                            SCS("Case7 - " & EticMain(81))
                            ReteInternetMancata = False
                        End If
                        ' This call is made once per recovery, after the forms are re-enabled.
                        ORARIO_PRIMO_CONTROLLO_CESARE(2)
                    End If
                End If

                ' Per-minute jobs fire on the first tick of a new minute. MinutoPrecedente changes
                ' only while STARTandGO is set, so if STARTandGO was off, the first tick after it
                ' turns on runs them immediately.
                If Minuto <> MinutoPrecedente Then
                    If STARTandGO = True Then
                        MinutoPrecedente = Now.Minute
                        STATO_DEI_THREADS()
                        GinoStart_PROCON_CLOUD()
                        If WeatherTemperature <> "" Then AGGIORNA_GRAFICA_ICONA_METEO()
                        ' The empty-string error count is reset each minute. The label further
                        ' down shows the separate ErroriStringa0perLabel counter.
                        ErroriStringa0 = 0
                    End If
                End If

                ' The hourly pre-read fires on the first tick of a new hour. The hour is recorded
                ' before the read, so a read that throws is logged once and not retried on every
                ' tick. A failure in the log call before it leaves the hour unrecorded, so that
                ' case is retried.
                If Ora <> OraPrecedenteEGO_Prelettura Then
                    Try
                        SCS_EGO("prelettura cambio ora")
                        OraPrecedenteEGO_Prelettura = Now.Hour
                        frmEGO.LEGGI_EGO_PER_INVIO_D1MINI()

                    Catch ex As Exception
                        SCS("prelettura LEGGI_EGO_PER_INVIO_D1MINI - " & ex.Message)
                        SCS_EGO("prelettura LEGGI_EGO_PER_INVIO_D1MINI - " & ex.Message)
                    End Try

                End If

                ' This section paints the EGO exchange result. A pending request in
                ' EGO_Stringa_D1mini is judged against EGO_RispostaInvio, and both are filled by
                ' other code.
                If EGO_AbilTutto = 1 Then

                    shpEGO_TX.FillColor = ViolettoLavanda
                    shpEGO_TX.BorderColor = Viola

                    ' EGO_AbilSlot is indexed by the hour (0–23), and Val of the entry must be 1
                    ' for that hour to be active.
                    If Val(EGO_AbilSlot(Ora)) = 1 Then

                        ' Clearing this latch lets the "disabled" label be laid out and logged
                        ' again the next time an inactive hour begins.
                        PassatoDaEGO_Orario = 0
                        lblEgoDisabilitato.Visible = False

                        If EGO_Stringa_D1mini.Length > 0 Then

                            SCS_EGO("main - richiesta > 0 : " & EGO_Stringa_D1mini)

                            ' There are three outcomes. An empty reply paints black. A reply
                            ' containing the request paints success and clears both strings. Any
                            ' other reply paints yellow. The request and reply are kept in the
                            ' last two cases, so the same result is repainted every tick until
                            ' other code replaces them.
                            Select Case EGO_RispostaInvio.Length

                                Case Is > 0

                                    SCS_EGO("main - risposta > 0 : " & EGO_RispostaInvio)

                                    ' The match is case-sensitive and only needs the request to
                                    ' appear somewhere in the reply. Request "AB12" matches reply
                                    ' "xxAB12yy" at position 3 and takes the success branch.
                                    Select Case InStr(EGO_RispostaInvio, EGO_Stringa_D1mini, vbBinaryCompare)

                                        Case Is > 0
                                            SCS_EGO("Main - risposta uguale alla richiesta " & vbCrLf)
                                            shpEGO_TX.FillColor = Colore_Risposta_EGO_TX_Fill
                                            shpEGO_TX.BorderColor = Colore_Risposta_EGO_TX_Border
                                            GRAFICA_EGO_OK_RETTANGOLI_MAIN()
                                            pnlEgoMain.Visible = True
                                            EGO_RispostaInvio = ""
                                            EGO_Stringa_D1mini = ""

                                        Case 0
                                            If InStr(EGO_RispostaInvio, EGO_Stringa_D1mini, vbBinaryCompare) = 0 Then
                                                SCS_EGO("Main - risposta differente alla richiesta" & vbCrLf)
                                                GRAFICA_EGO_RETTANGOLI_GIALLI_MAIN()
                                            End If
                                    End Select

                                Case 0
                                    SCS_EGO("Main - nessuna risposta ricevuta" & vbCrLf)
                                    GRAFICA_EGO_RETTANGOLI_NERI_MAIN()
                            End Select

                            shpEGO_InRete.BorderColor = Colore_InRete_EGO_Border
                            shpEGO_InRete.FillColor = Colore_InRete_EGO_Fill

                        End If

                    End If

                    ' The "disabled" label is placed and logged once for each run of inactive
                    ' hours. The PassatoDaEGO_Orario latch blocks repeats until an active hour
                    ' clears it.
                    If Val(EGO_AbilSlot(Ora)) = 0 And PassatoDaEGO_Orario = 0 Then
                        SCS_EGO("Main - slot ora disabilitato" & vbCrLf)
                        pnlEgoMain.Visible = False
                        lblEgoDisabilitato.Top = 80
                        lblEgoDisabilitato.Left = 48
                        lblEgoDisabilitato.Height = 22
                        lblEgoDisabilitato.Width = 99
                        lblEgoDisabilitato.Visible = True
                        PassatoDaEGO_Orario = 1
                    End If
                End If

                ' The midnight job fires between 00:01:21 and 00:01:59. MinutoPrecedente2 is set
                ' to 1 on the first qualifying tick, so only one MEZZANOTTE thread starts in that
                ' window.
                If Ora = 0 And Minuto = 1 And Secondo > 20 Then

                    If Minuto <> MinutoPrecedente2 Then
                        MinutoPrecedente2 = Now.Minute

                        ' The equalisation indicator is re-armed only when the last run is from an
                        ' earlier day and the finished flag is 1. It then resets that flag to 0,
                        ' so this runs once until the flag is set again.
                        If EqUltimaFatta.Date <> Now.Date Then
                            If EqCefaluTerminata = 1 Then
                                EqCefaluTerminata = 0
                                shpEqualizzazione.Visible = True
                                shpEqualizzazione.FillColor = Viola
                            End If
                        End If

                        ' A fresh thread is created for each trigger and started without waiting.
                        ' The shared TH_MEZZANOTTE field is overwritten with the new instance.
                        TH_MEZZANOTTE = New Thread(AddressOf MEZZANOTTE)
                        TH_MEZZANOTTE.Name = "MEZZANOTTE"
                        TH_MEZZANOTTE.Priority = ThreadPriority.Highest
                        TH_MEZZANOTTE.Start()

                    End If

                End If
                ' Resetting to 0 during 00:02 lets the next night's minute-1 check pass the guard
                ' again.
                If Ora = 0 And Minuto = 2 Then
                    MinutoPrecedente2 = 0
                End If

                ' This flag is cleared on every tick during 00:03. That is done after the midnight
                ' thread has had the previous minute to run.
                If Ora = 0 And Minuto = 3 Then
                    EqPassatoPerResetMezzanotte = 0
                End If

                If RRM_Abilitato = 1 Then
                    ' OrarioRestartRilascioMemoria must be in H:MM or HH:MM form. The hour is
                    ' everything except the last three characters, and the minute is the last two.
                    ' "3:45" gives 3 and 45. A shorter or non-numeric value makes Substring or
                    ' CInt throw.
                    OraRRM = CInt(OrarioRestartRilascioMemoria.Substring(0, OrarioRestartRilascioMemoria.Length - 3))
                    MinRRM = CInt(OrarioRestartRilascioMemoria.Substring(OrarioRestartRilascioMemoria.Length - 2, 2))
                    If Ora = OraRRM And Minuto = MinRRM Then
                        ' During the restart minute the clock text turns red as a warning. The
                        ' restart itself waits for seconds 51–59 and pauses the timer thread for
                        ' two seconds before calling RESTART_AUTOMATICO.
                        txtDataOra.ForeColor = Rosso
                        If Secondo > 50 Then

                            SCS("Restart per RILASCIO MEMORIA DA ORARIO PRESTABILITO")
                            Threading.Thread.Sleep(2000)
                            RESTART_AUTOMATICO()
                        End If

                    End If
                End If

                If (Ora = 15 And Minuto = 0 And Secondo > 20) Then
                    ' Both night totals are zeroed on every tick from 15:00:21 to 15:00:59.
                    ' Repeating this is harmless because it only assigns zero.
                    QCONS_Notte = 0 : QAMP_Notte = 0
                End If

                ' The report thread runs at minute 5 of hours 0, 8, 10, 12, 18 and 20.
                ' OraPrecedente, which is separate from the EGO pre-read hour, limits it to one
                ' start per listed hour.
                If (Ora = 0 Or Ora = 8 Or Ora = 10 Or Ora = 12 Or Ora = 18 Or Ora = 20) Then
                    If Minuto = 5 Then
                        If Ora <> OraPrecedente Then
                            OraPrecedente = Now.Hour

                            TH_GIORNALE = New Thread(AddressOf GIORNALE)
                            TH_GIORNALE.Name = "GIORNALE"
                            TH_GIORNALE.Priority = ThreadPriority.Highest
                            TH_GIORNALE.Start()

                        End If
                    End If
                End If

                ' The label is rebuilt only when the flag and the current visibility disagree, so
                ' the text and colours are not reassigned on every tick.
                If lblInfoVersioneDaServer_VISIBILE = True Then
                    If lblInfoVersioneDaServer.Visible = False Then
                        lblInfoVersioneDaServer.ForeColor = Giallo
                        lblInfoVersioneDaServer.BackColor = MarroneLogo
                        lblInfoVersioneDaServer.BorderStyle = BorderStyle.None
                        lblInfoVersioneDaServer.Text = " Ver. " & NumeroVersioneRisposta & " " & EticMain(77)
                        lblInfoVersioneDaServer.Visible = True
                    End If
                End If

                If lblInfoVersioneDaServer_VISIBILE = False Then
                    If lblInfoVersioneDaServer.Visible = True Then
                        lblInfoVersioneDaServer.Visible = False
                    End If
                End If

                If lblBanner_VISIBILE = True Then
                    ' The corner banner is configured and shown only while it is hidden. Its text
                    ' font is then scaled by message length: 1–120 characters use size 10, 121–225
                    ' use 9, and longer use 8. A 200-character message gets size 9, and an empty
                    ' one keeps the size 10 set just above.
                    If frmBannerRightDown.Visible = False Then
                        frmBannerRightDown.lblTitolo.Text = EticBannerRD(1).ToUpper
                        frmBannerRightDown.lblTesto.Text = TestoBanner
                        frmBannerRightDown.lblTitolo.Font = New Drawing.Font("Raleway Light", 10, FontStyle.Bold)
                        frmBannerRightDown.lblTitolo.ForeColor = Rosso
                        frmBannerRightDown.lblTitolo.TextAlign = ContentAlignment.MiddleCenter
                        frmBannerRightDown.lblTesto.Font = New Drawing.Font("Raleway Light", 10)
                        frmBannerRightDown.lblTesto.ForeColor = Color.Navy
                        frmBannerRightDown.lblTesto.TextAlign = ContentAlignment.MiddleLeft
                        Select Case TestoBanner.Length
                            Case 1 To 120
                                frmBannerRightDown.lblTesto.Font = New Drawing.Font("Raleway Light", 10)
                            Case 121 To 225
                                frmBannerRightDown.lblTesto.Font = New Drawing.Font("Raleway Light", 9)
                            Case Is > 225
                                frmBannerRightDown.lblTesto.Font = New Drawing.Font("Raleway Light", 8)
                        End Select
                        frmBannerRightDown.Show()
                    End If
                End If

                If lblBanner_VISIBILE = False Then
                    ' Hiding works on lblBanner, not on the corner banner form above, and TimerTS
                    ' is stopped with it.
                    If lblBanner.Visible = True Then
                        lblBanner.Visible = False
                        TimerTS.Enabled = False
                    End If

                End If

                ' The command box shows the outgoing command for modes 1 and 3, and the
                ' sent-command check for mode 2.
                If TipoCom = 1 Or TipoCom = 3 Then
                    txtComando.Text = ComandoDaInviare
                End If
                If TipoCom = 2 Then
                    txtComando.Text = ControlloDelComandoInviato
                End If
                txtDatiInOut.Text = txtDatiInOut_VARIABILE ' Entra in gioco dopo la prima lettura qpigs
                ' A reply has arrived since the last tick: the command lamp flashes once.
                If rcsFlashComando_VISIBILE Then rcsFlashComando_VISIBILE = False : rcsFlashComando.Visible = True : TimerFlashComando.Enabled = True

                ' The inverter graphics are redrawn only after both the first qpigs and the first
                ' qmod readings have been processed. Until then the tool buttons stay as they
                ' were, and PartenzaIOTdaMain_Abilitata remains unset here.
                If PassatoDaQpigs = 1 Then
                    If PassatoDaQmod = 1 Then

                        txtDatiInOut.ForeColor = txtDatiInOut_FORECOLOR
                        AGGIORNA_GRAFICA_QPIGS()

                        AGGIORNA_GRAFICA_QMOD()
                        AGGIORNA_GRAFICA_QPIGS2()

                        AGGIORNA_GRAFICA_PARALLELO()
                        AGGIORNA_GRAFICA_TRIFASE()
                        ' The info panel also needs both firmware strings to be non-empty before
                        ' it is drawn.
                        If FirmwareMAIN.Length <> 0 And FirmwareSEC.Length <> 0 Then
                            AGGIORNA_GRAFICA_INFO()
                        End If

                        PartenzaIOTdaMain_Abilitata = 1

                        cmdOrologio.Visible = True
                        cmdIOT.Visible = True
                        cmdStatistiche.Visible = True
                        cmdTool.Visible = True

                        TextBox1.Text = countPOP.ToString & " - " & countPCP.ToString

                    End If
                End If

                If UserTribu = 1 Then

                    ' For UserTribu 1 the owner and cloud labels are filled while no qmod reading
                    ' has been processed yet.
                    If PassatoDaQmod = 0 Then
                        lblOwner.Text = UCase(EticMain(64) & InverterOwner & " !!")
                        lblInverterCloud.Visible = True
                        lblInverterCloud.Text = InverterCloud
                    End If

                End If


                'utenza di test !!
                If UserTribu = 2 Then
                    ' The timer is stopped before the message box, so no further tick can run
                    ' while it is open. End then closes the whole process.
                    TimerGraficaMain.Enabled = False
                    MsgBox("ID " & SerialNumberPRE & vbCrLf & EticMain(63), vbOKOnly, VersioneCompleta)
                    End
                End If


                If PassatoDaQmod = 1 Then
                    pnlCaricamentoDati.Visible = False
                End If

                ' The error caption is light when the three error counters add up to zero, and
                ' navy as soon as any counter is non-zero.
                If (ErroriStringaErrata + ErroriStringa0perLabel + ErroriNAK) = 0 Then
                    lblErrori.ForeColor = Color.LightSteelBlue
                Else
                    lblErrori.ForeColor = Color.Navy
                End If
                lblErroriStringaErrata.Visible = lblErroriStringaErrata_VISIBILE
                lblErroriStringaErrata.Text = "s_E " & ErroriStringaErrata.ToString

                lblErroriStringa0.Visible = lblErroriStringa0_VISIBILE
                lblErroriStringa0.Text = "s_0 " & ErroriStringa0perLabel.ToString

                lblErroriNAK.Visible = lblErroriNAK_VISIBILE
                lblErroriNAK.Text = "nak " & ErroriNAK.ToString
                lblQuanteVolteInSogliaC.Visible = lblQuanteVolteInSogliaC_VISIBILE
                lblQuanteVolteInSogliaC.Text = QuanteVolteInSogliaC

                ' These timers and visuals mirror flags that other code sets. Copying them on each
                ' tick keeps the controls in step with those flags.
                TimerSuonoNoEnel.Enabled = TimerSuonoNoEnel_ABILITATO
                TimerSuonoOverload.Enabled = TimerSuonoOverload_ABILITATO
                lblQPIGS_7_bis.ForeColor = lblQPIGS_7_bis_COLORE
                pctOverload.Visible = pctOverload_VISIBILE
                TimerAllarme.Enabled = TimerAllarme_ABILITATO
                If TimerAllarme_ABILITATO = False Then
                    pctAllarme.Visible = False
                End If

                ' Turning the pre-threshold warning off also hides its countdown and yellow
                ' battery image, so neither is left showing.
                If TimerGialloPrimaDiSogliaC_ABILITATO = True Then
                    TimerGialloPrimaDiSogliaC.Enabled = True
                Else
                    TimerGialloPrimaDiSogliaC.Enabled = False
                    lblCountDownGialloSogliaC.Visible = False
                    pctBattSogliaCGialla.Visible = False
                End If

                ' The red-battery state shows the remaining-time label at a fixed position, starts
                ' the ten-minute timer and clears pctFloat1_VISIBILE. These stay set until other
                ' code changes them.
                If SogliaC_BatteriaRossa = 1 Then
                    lblMinSecAllaFineSogliaC.Visible = True
                    lblMinSecAllaFineSogliaC.Top = 179
                    lblMinSecAllaFineSogliaC.Left = 301
                    lblMinSecAllaFineSogliaC.Text = MinSecAllaFineSogliaC

                    Timer10MinSogliaC.Enabled = True

                    pctFloat1_VISIBILE = False
                End If

                lblGiroDiEsegui.Text = GiroDiEsegui

                ' The flag is consumed before the two calls. If either call throws, the work is
                ' not repeated on the next tick.
                If (Controllo_5535 = True) Then
                    Controllo_5535 = False
                    CESARE_HD()
                    INVIO_5535_HD()
                End If

                btnCesare.Visible = btnCesare_VISIBILE
                pctCesare.BackColor = pctCesare_COLORE

                'AGGIORNAMENTO SISTEMA 
                If Ora = 2 Or Ora = 12 Then
                    ' At 02 and 12, during minute MinutoPerInviareSysInfo, the system info is sent
                    ' at seconds 10, 30 and 50, so up to three sends. Clearing
                    ' DataScadenzaSottoscrizione makes the subscription-expiry check run again on
                    ' the next tick in non-3 modes.
                    If Minuto = MinutoPerInviareSysInfo Then
                        If Secondo = 10 Or Secondo = 30 Or Secondo = 50 Then
                            INVIA_AL_CLOUD_INFO_SISTEMA()
                            DataScadenzaSottoscrizione = ""
                        End If
                    End If
                End If

                'ROUTINE PER BURRACO DECORATIVO
                If Mese = 12 Then
                    ' The decorative picture follows the date. December 15–24 and January 2–6 show
                    ' the pre-holiday image, December 25–31 shows the main holiday image, and
                    ' January 1 shows the new-year image. Each image is moved onto PictureBox5's
                    ' position, and other days in these two months restore PictureBox5.
                    Select Case Giorno
                        Case 15 To 24
                            PictureBox5.Visible = False
                            PictureBox5_Capodanno.Visible = False
                            PictureBox5_Natale.Visible = False
                            PictureBox5_PreNatale.Left = PictureBox5.Left
                            PictureBox5_PreNatale.Top = PictureBox5.Top
                            PictureBox5_PreNatale.Visible = True

                        Case 25 To 31
                            PictureBox5.Visible = False
                            PictureBox5_Capodanno.Visible = False
                            PictureBox5_PreNatale.Visible = False
                            PictureBox5_Natale.Left = PictureBox5.Left
                            PictureBox5_Natale.Top = PictureBox5.Top
                            PictureBox5_Natale.Visible = True
                        Case Else
                            PictureBox5.Visible = True
                            PictureBox5_Capodanno.Visible = False
                            PictureBox5_Natale.Visible = False
                            PictureBox5_PreNatale.Visible = False
                    End Select
                End If

                ' January has its own set of cases. From the 7th onward the default picture
                ' returns and the seasonal images are hidden.
                If Mese = 1 Then
                    Select Case Giorno
                        Case 1
                            PictureBox5.Visible = False
                            PictureBox5_Natale.Visible = False
                            PictureBox5_PreNatale.Visible = False
                            PictureBox5_Capodanno.Left = PictureBox5.Left
                            PictureBox5_Capodanno.Top = PictureBox5.Top
                            PictureBox5_Capodanno.Visible = True
                        Case 2 To 6
                            PictureBox5.Visible = False
                            PictureBox5_Capodanno.Visible = False
                            PictureBox5_Natale.Visible = False
                            PictureBox5_PreNatale.Left = PictureBox5.Left
                            PictureBox5_PreNatale.Top = PictureBox5.Top
                            PictureBox5_PreNatale.Visible = True
                        Case Else
                            PictureBox5.Visible = True
                            PictureBox5_Capodanno.Visible = False
                            PictureBox5_Natale.Visible = False
                            PictureBox5_PreNatale.Visible = False
                    End Select
                End If

                ' The dynamic graph is prepared once, on the first tick after it starts. The latch
                ' is set even when MinutiGraficoDinamico is 0, so a zero setting skips preparation
                ' for good until the latch is reset.
                If GraficoDinamicoPartito = True Then
                    If PassatoDaGraficoDinamicoPartito = False Then
                        PassatoDaGraficoDinamicoPartito = True
                        If MinutiGraficoDinamico <> 0 Then
                            PREPARAZIONE_GRAFICO_DINAMICO()
                        End If
                    End If
                End If
                ' The QBEQI values are shown only while the equalisation form is visible. If it is
                ' hidden, the data waits until it is opened.
                If Var_QBEQI_Disponibili = True Then
                    If frmEQ.Visible = True Then
                        frmEQ.VISUALIZZA_INFO_QBEQI()
                        Debug.Print("------ QBEQI_1 " & QBEQI_1)
                        Debug.Print("-------QBEQI_5 " & QBEQI_5)
                        Debug.Print("-------QBEQI_9 " & QBEQI_5)
                    End If
                End If

                ' Each optional device form is shown at most once per start flag: the "PassatoDa"
                ' latch is set whether or not the device is enabled.
                If PYL_Partito = True Then
                    If PassatoDaPYLPartito = False Then
                        PassatoDaPYLPartito = True
                        If PYL_Abilitato <> 0 Then
                            frmPYLONTECH.shpPYLRunning.FillColor = Color.LightBlue
                            frmPYLONTECH.shpPYLRunning.BorderColor = Color.LightBlue
                            frmPYLONTECH.lblOrarioPYL.Visible = False
                            frmPYLONTECH.Show()
                        End If
                    End If
                End If

                If BMV_Partito = True Then
                    If PassatoDaBMVPartito = False Then
                        PassatoDaBMVPartito = True
                        If BMV_Abilitato <> 0 Then
                            frmBMV702.Show()
                        End If
                    End If
                End If


                If LITIO_Partito = True Then
                    If PassatoDaLITIOPartito = False Then
                        PassatoDaLITIOPartito = True
                        If LITIO_Abilitato <> 0 Then frmLitio.Show()
                    End If
                End If

                Try
                    ' If the counter fails, N.A. is shown and the same total is tried again on the
                    ' next tick.
                    pb_CPU.Value = pc_CPU.NextValue()
                    ' NextValue is rounded into the bar's integer Value. A reading outside the
                    ' bar's range throws, and the Catch below handles it.
                    If pb_CPU.Value > 100 Then
                        Debugger.Break()
                    End If
                    lbl_cpu.Text = pb_CPU.Value & "%"
                Catch ex As Exception
                    lbl_cpu.Text = "N.A."
                End Try

                Try
                    pb_LUC.Value = pc_LUC.NextValue()
                    If pb_LUC.Value > 100 Then
                        Debugger.Break()
                    End If
                    lbl_luc.Text = pb_LUC.Value & "%"
                Catch ex As Exception

                    lbl_luc.Text = "N.A."

                    ' When the reading fails, the counter's instance name switches between the two
                    ' process instance names it uses, so the next tick tries the other one.
                    If pc_LUC.InstanceName = "mivobex.vshost" Then
                        pc_LUC.InstanceName = "mivobex"
                    Else
                        pc_LUC.InstanceName = "mivobex.vshost"
                    End If
                End Try

                ' Jobs are spread across the minute by the second value. Each case runs on every
                ' tick that falls in that second.
                Select Case Secondo
                    Case 1
                        If LuciCloudAbilitato = 1 Then
                            frmCloud.rctCloudLog.Text = String.Empty
                            frmCloud.rctCloudLog.Text = CloudLog
                            ' A cloud reply containing "passo 5" turns the lamp yellow, and any
                            ' other reply turns it red. At second 5, yellow becomes green, while
                            ' red stays until second 1 of a later minute.
                            If InStr(RispostaLucicloud, "passo 5") > 0 Then
                                pctCloud.BackColor = Giallo
                            Else
                                pctCloud.BackColor = Rosso
                            End If
                        End If

                    Case 5
                        If LuciCloudAbilitato = 0 Then
                            pctCloud.BackColor = ViolettoLavanda
                        End If

                        If LuciCloudAbilitato = 1 Then
                            If pctCloud.BackColor = Giallo Then
                                pctCloud.BackColor = VerdeChiaro
                            End If
                        End If
                        Try
                            Dim Cp As Boolean = False
                            ' Positions are saved only when a form has moved on both axes to
                            ' positive coordinates. A move along just one axis, or to a zero or
                            ' negative position, is not saved. Any exception from the check or the
                            ' save is discarded.
                            If Me.Left <> FormLeft And Me.Top <> FormTop Then
                                If Me.Left > 0 And Me.Top > 0 Then
                                    Cp = True
                                End If
                            End If
                            If frmProCon.Left <> FormLeftProCon And frmProCon.Top <> FormTopProCon Then
                                If frmProCon.Left > 0 And frmProCon.Top > 0 Then
                                    Cp = True
                                End If
                            End If
                            If frmGraDin.Left <> FormLeftGraDin And frmGraDin.Top <> FormTopGraDin Then
                                If frmGraDin.Left > 0 And frmGraDin.Top > 0 Then
                                    Cp = True
                                End If
                            End If
                            If frmBMV702.Left <> FormLeftBMV And frmBMV702.Top <> FormTopBMV Then
                                If frmBMV702.Left > 0 And frmBMV702.Top > 0 Then
                                    Cp = True
                                End If
                            End If
                            If frmPYLONTECH.Left <> FormLeftPYLONTECH And frmPYLONTECH.Top <> FormTopPYLONTECH Then
                                If frmPYLONTECH.Left > 0 And frmPYLONTECH.Top > 0 Then
                                    Cp = True
                                End If
                            End If
                            If Cp = True Then
                                REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
                            End If
                        Catch ex As Exception
                        End Try


                    Case 10
                        ' Temprum and PluriTemp requests start a new thread at seconds 10 and 11
                        ' when enabled and the local network is up. Their results are drawn at
                        ' seconds 14 and 15.
                        If TemprumAbilitato = 0 Then
                            gpbTemprum.Visible = False
                            pnlTemprumOrario.Visible = False
                        End If

                        If TemprumAbilitato = 1 Then
                            If Rete_LOCALE_Disponibile = True Then
                                SCS_TEMPRUM("Main 12  - parte thread TEMPRUM")
                                TH_TEMPRUM_RICHIESTA = New Thread(AddressOf TEMPRUM_RICHIESTA)
                                TH_TEMPRUM_RICHIESTA.Name = "TEMPRUM_RICHIESTA"
                                TH_TEMPRUM_RICHIESTA.Priority = ThreadPriority.Highest
                                TH_TEMPRUM_RICHIESTA.Start()
                            Else
                                SCS_TEMPRUM("Temprum - manca rete locale")
                            End If
                        End If

                    Case 11
                        If PluriTempAbilitato = 0 Then
                            gpbPluriTemp.Visible = False
                            pnlPluriTempOrario.Visible = False
                        End If

                        If PluriTempAbilitato = 1 Then
                            If Rete_LOCALE_Disponibile = True Then
                                SCS_PLURITEMP("Main 13  - parte thread PLURITEMP")
                                TH_PLURITEMP_RICHIESTA = New Thread(AddressOf PLURITEMP_RICHIESTA)
                                TH_PLURITEMP_RICHIESTA.Name = "PLURITEMP_RICHIESTA"
                                TH_PLURITEMP_RICHIESTA.Priority = ThreadPriority.Highest
                                TH_PLURITEMP_RICHIESTA.Start()
                            Else
                                SCS_PLURITEMP("PluriTemp - manca rete locale")
                            End If
                        End If

                    Case 14
                        ' The cloud log and its text box are cleared at seconds 14 and 15, before
                        ' the copy at second 1 of the next minute.
                        frmCloud.rctCloudLog.Text = String.Empty
                        CloudLog = String.Empty
                        If TemprumAbilitato = 1 Then

                            ' A sensor group is shown only while its ping count is below 4. At 4
                            ' or more the group and its time panel are hidden.
                            If TemprumPing < 4 Then
                                TEMPRUM_GRAFICA()
                                gpbTemprum.Visible = True
                                pnlTemprumOrario.Visible = True
                            Else
                                gpbTemprum.Visible = False
                                pnlTemprumOrario.Visible = False
                            End If
                        End If

                    Case 15
                        frmCloud.rctCloudLog.Text = String.Empty
                        CloudLog = String.Empty
                        If PluriTempAbilitato = 1 Then
                            If PluriTempPing < 4 Then
                                PLURITEMP_GRAFICA()
                                gpbPluriTemp.Visible = True
                                pnlPluriTempOrario.Visible = True
                            Else
                                gpbPluriTemp.Visible = False
                                pnlPluriTempOrario.Visible = False
                            End If
                        End If

                    Case 17
                        ' The transmit shapes go back to idle colours at second 17 unless their
                        ' saved fill is yellow.
                        If shpTemprumTX_FILLCOLOR <> Giallo Then
                            shpTemprumTX.BorderColor = Viola
                            shpTemprumTX.FillColor = ViolettoLavanda
                        End If

                        If shpPluriTempTX_FILLCOLOR <> Giallo Then
                            shpPluriTempTX.BorderColor = Viola
                            shpPluriTempTX.FillColor = ViolettoLavanda
                        End If

                    Case 20, 50
                        ' This start runs twice a minute, at seconds 20 and 50.
                        GinoStart_ALL_LAPP()

                    Case 33
                        shpEGO_Abiltutto.BorderColor = Colore_AbilTutto_EGO_Border
                        shpEGO_Abiltutto.FillColor = Colore_AbilTutto_EGO_Fill
                        shpEGO_Abiltutto.Refresh()

                        shpEGO_InRete.BorderColor = Colore_InRete_EGO_Border
                        shpEGO_InRete.FillColor = Colore_InRete_EGO_Fill
                        shpEGO_InRete.Refresh()

                        If EGO_AbilTutto = 1 Then
                            If Val(EGO_AbilSlot(Ora)) = 1 Then
                                SCS_EGO("Main 3-33  - parte thread EGO")
                                pnlEgoMain.Visible = True
                                GinoStart_EGO()
                            End If
                        End If

                        If EGO_AbilTutto = 0 Then
                            pnlEgoMain.Visible = False
                            lblEgoDisabilitato.Visible = False
                        End If


                End Select

                ' Mode 3 shows the TxRx text instead of the subscription status, with a fixed
                ' days-left value of 300.
                If TipoCom = 3 Then
                    GiorniMancantiAllaScadenza = 300
                    pctSottoscrizione.Visible = False
                    lblGiorniMancantiAllaScadenza.Visible = False
                    ColoreScadenza = Color.Navy
                    lblTrial.Visible = True
                    lblTrial.Text = TxRx
                    lblTrial.ForeColor = VerdeScuro
                Else
                    ' An empty expiry date means it has not been read yet or was cleared by the
                    ' system-info send. The check then runs again before the blinking display is
                    ' updated.
                    If DataScadenzaSottoscrizione.Length = 0 Then
                        CONTROLLO_SCADENZA_SOTTOSCRIZIONE()
                        LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE()
                    Else
                        LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE()
                    End If
                    If Anno = 2028 Then
                        If Mese > 5 Then
                            SCS("quit check 1")
                            End
                        End If
                    End If
                    If Anno < 2022 Or Anno > 2028 Then
                        SCS("quit check 2")
                        End
                    End If
                End If

            End If
        End If

    End Sub

End Class
