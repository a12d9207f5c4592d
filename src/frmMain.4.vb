' Runs the form's timed background work: sending to the EGO relay, the end-of-minute saving to the
' database, the midnight reset, a daily refresh of the info label, and the main loop that polls
' the inverter. Each background job starts from an Async Sub that wraps its work in Task.Run, so
' it runs off the graphics thread. Where the task is kept in a field, STATO_DEI_THREADS can log
' its status. The polling loop first steps through an identification sequence, one command per
' pass, gated by the PassatoPerChiedere* flags. It then cycles the GiroDiEsegui counter through
' fixed slots, and each slot chooses the next inverter command. All jobs share form-level fields
' such as Ora, Minuto, Provenienza and STARTandGO.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.String
Imports System.Math

Imports System.Threading.Thread

Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports System.Threading
Imports System.Convert
Imports System.Net.Mail
Imports System.Timers
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub TimerGraficaMain_bis_Tick(sender As Object, e As EventArgs) Handles TimerGraficaMain_Bis.Tick
        ' The timer keeps running only while STARTandGO is true; once polling stops, the next tick
        ' switches the timer off.
        TimerGraficaMain_Bis.Enabled = STARTandGO
    End Sub

    Private Async Sub GinoStart_EGO()
        ' The task is kept in TASK_RELE_EGO so STATO_DEI_THREADS can report its status.
        ' PRINCIPALE_EGO catches its own exceptions, so the Await normally completes without
        ' throwing.
        TASK_RELE_EGO = Gino_Async_EGO()
        Await TASK_RELE_EGO
    End Sub

    Private Function Gino_Async_EGO() As Task(Of String)

        ' Task.Run moves the work to a thread-pool thread, and the returned Task(Of String)
        ' carries PRINCIPALE_EGO's return value.
        Return Task.Run(Function() GinoBB_EGO())

    End Function

    Private Function GinoBB_EGO() As String

        Return PRINCIPALE_EGO()

    End Function

    ''' <summary>
    ''' Works in three phases. Phase one sends an all-zero string at the start of each hour. Phase
    ''' two builds the normal string and blanks it when the current hour's slot is disabled. Phase
    ''' three pings EGO and sends the string. A failure in phase one calls RESTART_AUTOMATICO and
    ''' still goes on. A failure in phase two skips the send. The result is whatever MemUsata holds;
    ''' it is not computed here.
    ''' </summary>
    Public Function PRINCIPALE_EGO() As String

        Try

            ' OraPrecedenteEGO changes only after a successful ping and send. If EGO does not
            ' answer at minute 0, the hourly reset is tried again on the next call in that same
            ' minute. Example: at 14:00 OraPrecedenteEGO is 13, so the reset runs and stores 14;
            ' later calls during 14:00 skip it.
            If Ora <> OraPrecedenteEGO Then
                If Minuto = 0 Then
                    If EGO_Ritardo > 0 Then
                        ' The cap is written back into the field, so the limit lasts. Example: 45
                        ' becomes 20, and the pause below becomes 20000 ms.
                        If EGO_Ritardo > 20 Then EGO_Ritardo = 20
                        EGO_Stringa_D1mini = "00000000"
                        SCS_EGO("main thread EGO - presenza in rete NUOVA ORA")
                        frmEGO.TEST_PRESENZA_IN_RETE_DI_EGO()
                        If EGO_RispostaPing Then
                            SCS_EGO("main thread EGO - invio 000000000")
                            frmEGO.AZIONE_EGO_INVIO()
                            OraPrecedenteEGO = Now.Hour
                            ' This blocks the current thread for EGO_Ritardo seconds (1 to 20)
                            ' between the all-zero send and the send in phase three.
                            System.Threading.Thread.Sleep(1000 * EGO_Ritardo)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            SCS("RELE_EGO FASE 1 - Esco : " & ex.Message)
            SCS_EGO("RELE_EGO FASE 1 - Esco : " & ex.Message)
            SCS("Restart da RELE_EGO FASE 1")
            ' If RESTART_AUTOMATICO returns, execution falls through into phase two, because this
            ' Catch does not leave the function.
            RESTART_AUTOMATICO()
        End Try

        Try
            frmEGO.LEGGI_EGO_PER_INVIO_D1MINI()
            Debug.Print("Stringa di invio verso EGO --> " & EGO_Stringa_D1mini)
            ' EGO_AbilSlot is indexed by the current hour. A value of 0 overwrites whatever
            ' LEGGI_EGO_PER_INVIO_D1MINI built with all zeros.
            If EGO_AbilSlot(Ora) = 0 Then EGO_Stringa_D1mini = "00000000"
            SCS_EGO("main thread EGO - Stringa di invio verso EGO --> " & EGO_Stringa_D1mini)
        Catch ex As Exception
            SCS("RELE_EGO FASE 2 - Esco : " & ex.Message)
            SCS_EGO("RELE_EGO FASE 2 - Esco : " & ex.Message)
            ' Returning here skips phase three, so a string that was only partly built is never
            ' sent.
            Return MemUsata
        End Try

        Try
            frmEGO.TEST_PRESENZA_IN_RETE_DI_EGO()
            If EGO_RispostaPing Then
                SCS_EGO("main thread EGO - parte azione invio")
                frmEGO.AZIONE_EGO_INVIO()
            End If

        Catch ex As Exception
            SCS("RELE_EGO FASE 3 - Esco : " & ex.Message)
            SCS_EGO("RELE_EGO FASE 3 - Esco : " & ex.Message)
        End Try

        Return MemUsata

    End Function

    ''' <summary>
    ''' Runs the same three phases as PRINCIPALE_EGO, but on the caller's thread, so the hourly
    ''' pause of up to 20 s blocks the caller. A failure in phase one or two leaves the sub at once
    ''' with no restart. Phase two logs only to the general log.
    ''' </summary>
    Public Sub RELE_EGO()

        Try

            If Ora <> OraPrecedenteEGO Then
                If Minuto = 0 Then
                    If EGO_Ritardo > 0 Then
                        If EGO_Ritardo > 20 Then EGO_Ritardo = 20
                        EGO_Stringa_D1mini = "00000000"
                        SCS_EGO("main thread EGO - presenza in rete NUOVA ORA")
                        frmEGO.TEST_PRESENZA_IN_RETE_DI_EGO()
                        If EGO_RispostaPing Then
                            SCS_EGO("main thread EGO - invio 000000000")
                            frmEGO.AZIONE_EGO_INVIO()
                            OraPrecedenteEGO = Now.Hour
                            System.Threading.Thread.Sleep(1000 * EGO_Ritardo)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            SCS("RELE_EGO FASE 1 - Esco : " & ex.Message)
            SCS_EGO("RELE_EGO FASE 1 - Esco : " & ex.Message)
            Exit Sub
        End Try

        Try
            frmEGO.LEGGI_EGO_PER_INVIO_D1MINI()
            Debug.Print("Stringa di invio verso EGO --> " & EGO_Stringa_D1mini)
            If EGO_AbilSlot(Ora) = 0 Then EGO_Stringa_D1mini = "00000000"
            SCS_EGO("main thread EGO - Stringa di invio verso EGO --> " & EGO_Stringa_D1mini)
        Catch ex As Exception
            SCS("RELE_EGO FASE 2 - Esco : " & ex.Message)
            Exit Sub
        End Try

        Try
            frmEGO.TEST_PRESENZA_IN_RETE_DI_EGO()
            If EGO_RispostaPing Then
                SCS_EGO("main thread EGO - parte azione invio")
                frmEGO.AZIONE_EGO_INVIO()
            End If

        Catch ex As Exception
            SCS("RELE_EGO FASE 3 - Esco : " & ex.Message)
            SCS_EGO("RELE_EGO FASE 3 - Esco : " & ex.Message)
        End Try

        ' This forces a full collection, and it runs only when neither phase one nor phase two
        ' left early.
        GC.Collect()

    End Sub

    ''' <summary>
    ''' The task is not stored in a field, so STATO_DEI_THREADS has no entry for this job.
    ''' </summary>
    Private Async Sub GinoStart_PROCON_CLOUD()
        Await Gino_Async_PROCON_CLOUD()
    End Sub

    Private Function Gino_Async_PROCON_CLOUD() As Task(Of String)

        Return Task.Run(Function() GinoBB_PROCON_CLOUD())

    End Function

    Private Function GinoBB_PROCON_CLOUD() As String

        Return PRINCIPALE_PROCON_CLOUD()

    End Function

    ''' <summary>
    ''' The order matters: each group of data is updated before it is written to the database, and
    ''' the per-minute BMV counters are cleared only after the BMV write. An exception stops every
    ''' step after it, including the counter reset and the removal of vum.txt.
    ''' </summary>
    Public Function PRINCIPALE_PROCON_CLOUD() As String

        Try

            AGGIORNA_DATI_PRO_E_CON_FINE_MINUTO_PER_SCRITTURA_DB()
            AGGIORNA_DATI_GENERALI_ECOSOSTENIBILITA()
            SCRIVI_TUTTO_SU_DB_DATI()
            LUCIWEATHER()
            LUCICLOUD()
            AGGIORNA_DATI_BMV_FINE_MINUTO_PER_SCRITTURA_DB()
            SCRIVI_TUTTO_SU_DB_DATI_BMV()

            ' These counters are cleared after the BMV write so the next minute starts from zero.
            ' If an earlier step throws, the old values carry over into the next minute.
            B1_V_Num_PiccoMinuto = 0
            LettureBmvNelMinuto = 0

            CANCELLA_VUM()

        Catch ex As Exception
            SCS("PROCON_CLOUD - " & ex.Message)
        End Try

    End Function

    Public Sub CANCELLA_VUM()

        ' FolderDb is joined directly to the file name, so it must already end with a path
        ' separator.
        Dim FileName As String = FolderDb & "vum.txt"

        Try
            If File.Exists(FileName) Then
                My.Computer.FileSystem.DeleteFile(FileName)
            End If

        Catch ex As Exception
            ' A failed delete is only logged, and the file stays for the next attempt.
            SCS("impossibile eseguire cancellazione di " & FileName)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the daily error counters and hides their labels through the *_VISIBILE flags. It then
    ''' resets the day's voltage and power peaks, with their times, for each regulator and for the
    ''' parallel total, and zeroes the daily consumption and production totals. After that it checks
    ''' the subscription, picks the minute for sending SysInfo, checks for today's peak record and
    ''' backs up the database.
    ''' </summary>
    Public Sub MEZZANOTTE()

        Dim TMPRndsec As Integer

        ErroriNAK = 0
        lblErroriNAK_VISIBILE = False

        ErroriStringa0perLabel = 0
        lblErroriStringa0_VISIBILE = False

        ErroriStringaErrata = 0
        lblErroriStringaErrata_VISIBILE = False

        QuanteVolteInSogliaC = 0
        lblQuanteVolteInSogliaC_VISIBILE = False

        pctPicchi_VISIBILE = False

        PiccoVoltGiorno_Reg_1 = 0
        PiccoVoltGiorno_Reg_2 = 0
        PiccoVoltGiorno_Reg_3 = 0
        PiccoVoltGiorno_Parallelo = 0
        OrarioPiccoVoltGiorno_Reg_1 = ""
        OrarioPiccoVoltGiorno_Reg_2 = ""
        OrarioPiccoVoltGiorno_Reg_3 = ""
        OrarioPiccoVoltGiorno_Parallelo = ""

        PiccoWattGiorno_Reg_1 = 0
        PiccoWattGiorno_Reg_2 = 0
        PiccoWattGiorno_Reg_3 = 0
        PiccoWattGiorno_Parallelo = 0
        OrarioPiccoWattGiorno_Reg_1 = ""
        OrarioPiccoWattGiorno_Reg_2 = ""
        OrarioPiccoWattGiorno_Reg_3 = ""
        OrarioPiccoWattGiorno_Parallelo = ""

        ' Unlike the *_VISIBILE flags, this line sets a control property directly.
        lblErrori.ForeColor = Color.LightSteelBlue

        QCONS_0_Gio = 0
        QCONS_1_Gio = 0
        QCONS_2_Gio = 0
        QCONS_3_Gio = 0
        QCONS_TotGio = 0
        QPROD_TotGio = 0

        frmSetup.SCADENZA_SOTTOSCRIZIONE()

        ' Now.Second gives 0 to 59, and 0 is moved to 1, so the SysInfo minute is always between 1
        ' and 59. Example: second 0 gives 1, and second 37 gives 37.
        TMPRndsec = Now.Second
        If TMPRndsec = 0 Then
            TMPRndsec = 1
        End If

        MinutoPerInviareSysInfo = TMPRndsec

        ' The flag is cleared before the check, so the check starts from "record not found".
        RecordPicchiDiOggiEsistente = 0
        CONTROLLO_ESISTENZA_RECORD_GIORNO_CORRENTE_NEI_PICCHI_GIORNALIERI()

        BACKUP_DBASE()

        SCS("----------------------------------------------------------------")

    End Sub

    ''' <summary>
    ''' At hour 12 the info label is refreshed only when both firmware strings are known.
    ''' GIORNALE_DA_SERVER runs on every call.
    ''' </summary>
    Public Sub GIORNALE()

        If Ora = 12 Then
            If FirmwareMAIN.Length <> 0 And FirmwareSEC.Length <> 0 Then AGGIORNA_GRAFICA_INFO()
        End If

        GIORNALE_DA_SERVER()

    End Sub

    Public Sub AGGIORNA_GRAFICA_INFO()

        Try
            ' The serial number is split into 4, 6 and 4 characters. Example: "12345678901234"
            ' gives " 1234 567890 1234  -  ". A serial shorter than 14 characters throws, and the
            ' Catch logs the raw values.
            lblInfo.Text = " " & SerialNumber.Substring(0, 4) & " " & SerialNumber.Substring(4, 6) & " " + SerialNumber.Substring(10, 4) & "  -  "
            ' Int and then Str turn the first five characters into a number, which drops leading
            ' zeros; Trim removes the space that Str adds. The last two characters follow a dot.
            ' Example: "00072.20" gives "72.20".
            lblInfo.Text &= Strings.Trim(Str(Int(FirmwareMAIN.Substring(0, 5)))) & "." & FirmwareMAIN.Substring(FirmwareMAIN.Length - 2) & " - "
            lblInfo.Text &= Strings.Trim(Str(Int(FirmwareSEC.Substring(0, 5)))) & "." & FirmwareSEC.Substring(FirmwareSEC.Length - 2) & "  -  "
            lblInfo.Text &= TxRx & " "
            lblInfo.Visible = True
        Catch ex As Exception
            SCS("AGGIORNA_GRAFICA_INFO - " & SerialNumber & " - " & FirmwareMAIN & " - " & FirmwareSEC)
            SCS("AGGIORNA_GRAFICA_INFO - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Replays a recorded session from demo.txt through file number 1, which stays open between
    ''' calls because of the flag. On every line the first 11 characters are skipped. When character
    ''' 11 is "Q", the rest of that line becomes the command, and the next line becomes the received
    ''' data. Any other line is read and ignored. A line shorter than 12 characters, or a read past
    ''' the end of the file, throws, and the polling loop's outer Catch then ends the loop.
    ''' </summary>
    Public Sub ROUTINE_DEMO()

        '   attivato solo a fine di demo

        Dim TmpStrInput As String

        If Not FileDemoDaLeggereGiaAperto Then
            FileOpen(1, "demo.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            FileDemoDaLeggereGiaAperto = True
        End If

        TmpStrInput = LineInput(1)

        ' Example: a line with an 11-character prefix followed by "QPIGS" sets ComandoDaInviare to
        ' "QPIGS".
        If TmpStrInput.Substring(11, 1) = "Q" Then
            ComandoDaInviare = TmpStrInput.Substring(11, TmpStrInput.Length - 11)
            TmpStrInput = LineInput(1)
            Threading.Thread.Sleep(10)
            txtDatiInOut_VARIABILE = TmpStrInput.Substring(11, Len(TmpStrInput) - 11)
        End If

    End Sub

    ' Avvia il ciclo di interrogazione dell'inverter e torna subito al thread della grafica.
    Private Async Sub GinoStart_ESEGUI()
        ' TASK_AskESEGUI keeps the task so STATO_DEI_THREADS can report it.
        TASK_AskESEGUI = Gino_Async_ESEGUI()
        Await TASK_AskESEGUI
    End Sub

    ' Scrive nel log lo stato dei thread e dei task avviati dal programma.
    Public Sub STATO_DEI_THREADS()
        Dim Stato As String = ""
        ' Each entry pairs a name with a Thread or Task field. Nothing is shown as "--", a Thread
        ' shows its ThreadState, and anything else is cast to Task to show its Status. Example:
        ' "ESEGUI=Running EGO=-- ".
        For Each Voce In New Object()() {New Object() {"ESEGUI", TASK_AskESEGUI}, New Object() {"EGO", TASK_RELE_EGO}, New Object() {"MEZZANOTTE", TH_MEZZANOTTE}, New Object() {"GIORNALE", TH_GIORNALE}, New Object() {"TEMPRUM", TH_TEMPRUM_RICHIESTA}, New Object() {"PLURITEMP", TH_PLURITEMP_RICHIESTA}, New Object() {"LITIO", TH_LITIO}, New Object() {"BMV", TH_BMV_SERIALE}, New Object() {"PYL", TH_PYL_SERIALE}, New Object() {"IOT_SONOFF", TH_IOT_SONOFF}, New Object() {"IOT_VIATOR", TH_IOT_VIATOR}}
            If Voce(1) Is Nothing Then
                Stato &= Voce(0) & "=-- "
            ElseIf TypeOf Voce(1) Is Thread Then
                Stato &= Voce(0) & "=" & CType(Voce(1), Thread).ThreadState.ToString & " "
            Else
                Stato &= Voce(0) & "=" & CType(Voce(1), Task).Status.ToString & " "
            End If
        Next
        SCS("Stato thread: " & Stato)
    End Sub

    Private Function Gino_Async_ESEGUI() As Task(Of String)

        Return Task.Run(Function() GinoBB_ESEGUI())

    End Function

    Private Function GinoBB_ESEGUI() As String

        Return PRINCIPALE_ESEGUI()

    End Function

    ''' <summary>
    ''' STARTandGO is tested only at the top of each pass. Any exception ends the whole loop after
    ''' it is logged, and polling does not restart here. Some slots send two commands in one pass,
    ''' and others send none.
    ''' </summary>
    Public Function PRINCIPALE_ESEGUI() As String

        Try

            While STARTandGO

                ' When either network is missing, the pass jumps to loop2 and the loop checks
                ' again at once, without a pause.
                If Not Rete_LOCALE_Disponibile Or Not Rete_INTERNET_Disponibile Then
                    GoTo loop2
                End If

                ' While Provenienza holds one of these values, no command is sent and the loop
                ' checks again at once.
                If Provenienza = "PARAMETRI_VOLT_LOAD" Or Provenienza = "PARAMETRI_FLAG_LOAD" Or Provenienza = "TOOL" Then
                    Continue While
                End If

                ' In this mode the only command is POP00, and it is sent only while
                ' SogliaC_BatteriaRossa is 0, after a 300 ms pause. Normal polling is suspended.
                If Provenienza = "RICHIESTA_SOGLIA_C" Then
                    If SogliaC_BatteriaRossa = 0 Then
                        SCS("chiedo POP00 per passaggio In soglia C")
                        System.Threading.Thread.Sleep(300)
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("POP00")
                    End If

                Else

                    ' The counter grows on every pass for a serial with this prefix and is never
                    ' reset here. Pass 101 ends the whole application through End.
                    If SerialNumber.StartsWith("55355535") Then
                        VoltePassateDa5535Intero += 1

                        If VoltePassateDa5535Intero > 100 Then
                            Debug.Print("esegui errore bianco")
                            SCS("esegui errore bianco")
                            End
                        End If
                    End If

                    ' TipoCom 3 replaces the serial exchange with the demo replay, then decodes
                    ' the reply and ends the pass.
                    Select Case TipoCom

                        Case 3
                            '   PER DEMO
                            ROUTINE_DEMO()
                            NEW_DECODIFICA_MESSAGGIO()
                            GoTo loop2

                    End Select

                    ' Identification sequence: each step sends one command and ends the pass. The
                    ' next step runs only once the earlier flag is set. Most of these flags and
                    ' counters are only read here, so each step repeats until its flag changes.
                    ' The counter that gates QID is not increased here.
                    If PassatoPerChiedereSerialNumber <= 3 Then
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QID")
                        GoTo loop2
                    End If

                    If Not PassatoPerChiedereFirmwareMAIN Then
                        FirmwareMAIN = ""
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW")
                        GoTo loop2
                    End If

                    If Not PassatoPerChiedereFirmwareSEC Then
                        FirmwareSEC = ""
                        If TDI_Ibrido = 1 Then
                            ' The loop runs on a thread-pool thread, so the control change is
                            ' passed to the graphics thread with BeginInvoke.
                            Me.BeginInvoke(New Action(Sub() pctTDI_Ibrido.Visible = True))
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW3")
                        Else
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW2")
                        End If
                        ' Unlike the main firmware step, this flag is set here, so the secondary
                        ' firmware is asked for only once whatever the reply.
                        PassatoPerChiedereFirmwareSEC = True
                        GoTo loop2
                    End If

                    If Not PassatoPerChiedereQtyRegolatori Then
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIRI")

                        ContoDeiQpiriAndatiMale += 1
                        ' The counter grows on each QPIRI attempt. The sixth attempt without
                        ' PassatoPerChiedereQtyRegolatori set shows the message and ends the
                        ' application.
                        If ContoDeiQpiriAndatiMale > 5 Then
                            MsgBox(EticMain(60) & FirmwareMAIN, , "Qty Reg - Firmware Error")
                            End
                        End If

                        GoTo loop2
                    End If

                    If Not PassatoPerChiedereQFLAG Then
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QFLAG")
                        GoTo loop2
                    End If

                    If Not PassatoPerChiedereQBEQI Then
                        ' Provenienza holds this value only while QBEQI is sent. The flag is set
                        ' whatever the reply, so this step runs once.
                        Provenienza = "RiconoscimentoInverterEqualizzazione"
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QBEQI")
                        Provenienza = ""
                        PassatoPerChiedereQBEQI = True
                        GoTo loop2
                    Else
                        GiroDiEsegui += 1
                    End If

                    ' Values 61 to 70 wrap to 0, and 0 to 60 stay as they are, so the normal cycle
                    ' has 61 slots. Values above 70, such as 100 and 101, are left alone. Example:
                    ' slot 60 goes to Case Else; the next pass makes it 61, which wraps to 0 and
                    ' sends QPIGS.
                    Select Case GiroDiEsegui
                        Case 0 To 60
                        Case 61 To 70
                            GiroDiEsegui = 0
                    End Select

                    Select Case GiroDiEsegui

                        Case 0
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

                        Case 1
                            ' In minutes 7, 8 and 9 of each hour, slot 1 asks again for the ID,
                            ' the main firmware and the secondary firmware; at every other minute
                            ' it sends QPIGS.
                            If Minuto = 7 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QID")
                            ElseIf Minuto = 8 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW")
                            ElseIf Minuto = 9 Then
                                If TDI_Ibrido = 1 Then
                                    NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW3")
                                Else
                                    NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW2")
                                End If
                            Else
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                            End If

                        ' The PCP configuration is always read. With a red battery and threshold C
                        ' enabled, QPIGS is sent; otherwise the POP configuration is read instead.
                        Case 2, 32
                            frmOrologio.LEGGI_CONFIGURAZIONE_PCP()
                            If SogliaC_BatteriaRossa = 1 And SogliaC_Abilitata = 1 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                            Else
                                frmOrologio.LEGGI_CONFIGURAZIONE_POP()
                            End If

                        Case 3, 33
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIRI")

                        Case 4
                            If TDI_Equalizzazione = 0 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                            Else
                                ' The current slot is saved in GiroDiEseguiMemorizzato before
                                ' QBEQI is sent, and QPIGS follows in either case.
                                If QBEQI_1 = 1 Or EqPassatoPerResetMezzanotte = 1 Then
                                    GiroDiEseguiMemorizzato = GiroDiEsegui
                                    NEW_PREPARA_INVIO_DATI_A_INVERTER("QBEQI")
                                End If
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                            End If

                        Case 5, 35
                            CONTROLLO_CAMBIO_POP()
                            CONTROLLO_CAMBIO_PCP()
                            If ImpiantoParallelo = 1 Then CONTROLLO_CAMBIO_P_PCP()

                        Case 6, 16, 26, 36, 46, 56
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")

                        Case 7
                            ' Once Controllo_5535 is true it is not cleared here, so from then on
                            ' slot 7 sends nothing.
                            If RispostaNegativa_5535 = 100 Then Controllo_5535 = True
                            If Ch5535 = Now.Hour And Cm5535 = Now.Minute Then Controllo_5535 = True
                            If Not Controllo_5535 Then NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

                        Case 8, 38
                            If Provenienza = "RICHIESTA_SOGLIA_C" Then
                                Threading.Thread.Sleep(500)
                            Else
                                '       NOP
                            End If

                        Case 9, 39
                            ' The hour is read from the clock and used as an index into POP_Stato.
                            ' Example: a stored value of 2 builds "POP02".
                            Dim OraCorrente As Integer = Hour(Now)

                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

                            If SogliaC_Abilitata = 1 And POP_Abilitato = 1 Then
                                ' The hour's POP setting is restored in two cases: the battery is
                                ' not red and TempoDentroEnelPerSogliaC is exactly 600, or the
                                ' battery is red, the time is below 600 and the 10-minute timer is
                                ' not running.
                                If SogliaC_BatteriaRossa = 0 And TempoDentroEnelPerSogliaC = 600 Then
                                    ValoreOraPOP = POP_Stato(OraCorrente)
                                    NEW_PREPARA_INVIO_DATI_A_INVERTER("POP0" & Strings.Trim(Str(ValoreOraPOP)))
                                End If

                                If SogliaC_BatteriaRossa = 1 And TempoDentroEnelPerSogliaC < 600 Then
                                    If Not Timer10MinSogliaC.Enabled Then
                                        ValoreOraPOP = POP_Stato(OraCorrente)
                                        NEW_PREPARA_INVIO_DATI_A_INVERTER("POP0" & Strings.Trim(Str(ValoreOraPOP)))
                                    End If
                                End If

                            End If

                        Case 12
                            If TDI_Equalizzazione = 0 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

                            Else

                                ' The equalisation steps below are tried in order. The first one
                                ' that matches sends its command and leaves the Select, so QPIGS
                                ' is skipped on that pass. In the first two minutes after
                                ' midnight, PBEQE1 is sent once, and EqPassatoPerResetMezzanotte
                                ' stops it from repeating.
                                If Ora = 0 Then
                                    If Minuto < 2 Then
                                        If EqGestione = 1 Then
                                            If QBEQI_1 = 0 Then
                                                If EqPassatoPerResetMezzanotte = 0 Then
                                                    NEW_PREPARA_INVIO_DATI_A_INVERTER("PBEQE1")
                                                    Debug.Print("RIATTIVO EQUALIZZAZIONE A MEZZANOTTE")
                                                    SCS_EQ("RIATTIVO EQUALIZZAZIONE A MEZZANOTTE - inviato PBEQE1")
                                                    EqPassatoPerResetMezzanotte = 1
                                                    Exit Select
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                                ' Equalisation starts only when all five conditions hold. The
                                ' started flag then moves the next slot-12 pass on to the stop
                                ' check.
                                If EqGestione = 1 Then
                                    If EqCefaluPartita = 0 Then
                                        If QPIGS_22 = 1 Then
                                            If QBEQI_1 = 1 Then
                                                If QBEQI_5 = 0 Then
                                                    If QBEQI_9 = 0 Then
                                                        NEW_PREPARA_INVIO_DATI_A_INVERTER("PBEQA1")
                                                        Debug.Print("PARTE EQUALIZZAZIONE CON FLOAT")
                                                        SCS_EQ("PARTE EQUALIZZAZIONE CON FLOAT - inviato PBEQA1")
                                                        EqCefaluPartita = 1
                                                        EqCefaluTerminata = 0
                                                        Exit Select
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                                ' Once started, equalisation is stopped with PBEQE0 when QBEQI_9
                                ' is 0, and the end time is saved in EqUltimaFatta.
                                If EqGestione = 1 Then
                                    If EqCefaluPartita = 1 Then
                                        If QBEQI_9 = 0 Then
                                            NEW_PREPARA_INVIO_DATI_A_INVERTER("PBEQE0")
                                            Debug.Print("TERMINA EQUALIZZAZIONE CON FLOAT")
                                            SCS_EQ("TERMINA EQUALIZZAZIONE CON FLOAT - inviato PBEQE0")
                                            SCS_EQ("-----------------------------------------")
                                            EqCefaluPartita = 0
                                            EqCefaluTerminata = 1
                                            EqUltimaFatta = Now()
                                            Exit Select
                                        End If
                                    End If
                                End If

                                NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

                            End If

                        Case 15, 45
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIWS")

                        Case 17
                            ' After more than five Q1 errors, Q1 is no longer sent and its two
                            ' values are zeroed. Q1_Errori is not reset here.
                            If Q1_Errori <= 5 Then
                                NEW_PREPARA_INVIO_DATI_A_INVERTER("Q1")
                            Else
                                Q1_Tsx = 0
                                Q1_Fan = 0
                            End If

                        ' Slots 100 and 101 lie outside the wrap range. Slot 101 sets 99, so the
                        ' next pass's increment lands on 100, and the write command is followed by
                        ' a QBEQI read.
                        Case 100
                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QBEQI")
                            ProvenienzaRoutine = "QBEQI_POPOLA_FORM"

                        Case 101
                            Dim GiroDiEseguiTMP As Integer = GiroDiEsegui
                            NEW_PREPARA_INVIO_DATI_A_INVERTER(ComandoScritturaQBEQI)
                            GiroDiEsegui = 99

                        Case Else

                            ' Every slot without its own Case alternates between queue 1 and queue
                            ' 2. Example: in a parallel plant with two regulators and
                            ' AlternaCodaParallelo set to 1, the sends go QPGS1, QPIGS2, QPIGS,
                            ' QPIGS2, and then repeat. With a regulator count other than 1, 2 or
                            ' 3, queue 2 sends nothing.
                            Select Case CodaDiInvio

                                Case 1

                                    If ImpiantoParallelo = 1 And AlternaCodaParallelo = 1 Then

                                        If SerialNumber = "92932006108777" Then
                                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPGS2")
                                            AlternaCodaParallelo = 0
                                        Else
                                            NEW_PREPARA_INVIO_DATI_A_INVERTER("QPGS1")
                                            AlternaCodaParallelo = 0
                                        End If

                                    Else
                                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                                        AlternaCodaParallelo = 1
                                    End If
                                    CodaDiInvio = 2

                                Case 2
                                    If QtyRegolatori = 1 Then
                                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
                                    End If

                                    If QtyRegolatori = 2 Or QtyRegolatori = 3 Then
                                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS2")
                                    End If

                                    CodaDiInvio = 1

                            End Select

                    End Select

                End If  '   if rete disponible

' Every GoTo loop2 lands here at the end of the While body, so STARTandGO is tested again before
' the next pass.
loop2:

            End While

        Catch ex As Exception
            ' After this Catch the function returns Nothing, and the task started by
            ' GinoStart_ESEGUI completes.
            SCS("ESEGUI - " & ex.Message)
        End Try

    End Function

End Class
