Imports System.Collections.Generic
Imports System.Linq
Imports System.Threading
Imports Finisar.SQLite

' The tests share the program's module globals and forms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InverterTests

    ' Risposte di un inverter standard: firmware 00074.20, un regolatore.
    Private Const RispostaQPIRI As String = "230.0 21.7 230.0 50.0 21.7 5000 4000 48.0 46.0 42.0 56.4 54.0 0 10 010 1 2 3 9 01 0 0 54.0 0 1"
    Private Const RispostaQPIGS As String = "230.0 50.0 230.0 50.0 0575 0500 011 368 52.10 005 100 0036 0002 120.0 51.90 00000 00110110 00 00 00140 010"
    Private Const RispostaQBEQI As String = "1 060 030 120 030 58.40 224 030 0 0234"

    ' Accanto ai test, non nella cartella temporanea comune: altre copie del progetto possono girare insieme.
    Private Shared ReadOnly FileRisposte As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "hid_risposte.txt")
    Private Shared ReadOnly FileLog As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "hid_log.txt")

    Private Shared Function Standard(ParamArray Altre() As String) As String()
        ' Lo stand-in usa la prima riga del comando: le altre risposte date vanno prima.
        Dim Righe As New List(Of String)(Altre)
        Righe.AddRange({"QID" & vbTab & "12345678901234", "QVFW" & vbTab & "VERFW:00074.20",
            "QVFW2" & vbTab & "VERFW2:00000.59", "QPIRI" & vbTab & RispostaQPIRI, "QFLAG" & vbTab & "EakxyzDbjuv",
            "QBEQI" & vbTab & RispostaQBEQI, "QPIGS" & vbTab & RispostaQPIGS, "QMOD" & vbTab & "B", "QPIWS" & vbTab & New String("0"c, 32)})
        Return Righe.ToArray()
    End Function

    ' L'inverter USB (stand-in) risponde con le righe date; la configurazione, la tabella CRC e la
    ' lingua sono caricate come all'avvio del programma, e il firmware letto e' 00074.20.
    Private Shared Function Collega(Righe() As String) As frmMain
        File.WriteAllLines(FileRisposte, Righe)
        File.Delete(FileLog)
        Environment.SetEnvironmentVariable("HID_REPLY_FILE", FileRisposte)
        Environment.SetEnvironmentVariable("HID_LOG_FILE", FileLog)
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        Principale.TimerGraficaMain.Enabled = False
        CREA_FILE_MIVOBEX_CONF()
        CREA_FILE_MIVOBEX_DATI()
        CARICA_CRCTAB()
        CARICA_LINGUA()
        TipoCom = 2
        STARTandGO = False
        Provenienza = ""
        ProvenienzaRoutine = ""
        FirmwareMAIN = "00074.20"
        FirmwareInLista = 1
        ImpiantoVoltInverter = "48"
        Assert.True(FindTheHid(Principale))
        Return Principale
    End Function

    ' Lo stato dopo la sequenza di avvio (QID ... QBEQI gia' letti).
    Private Shared Sub AvvioFatto()
        PassatoPerChiedereSerialNumber = 4
        PassatoPerChiedereFirmwareMAIN = True
        PassatoPerChiedereFirmwareSEC = True
        PassatoPerChiedereQtyRegolatori = True
        PassatoPerChiedereQFLAG = True
        PassatoPerChiedereQBEQI = True
        QtyRegolatori = 1
        TDI_Equalizzazione = 0
    End Sub

    ' I comandi che l'inverter ha ricevuto, in ordine (dal log dello stand-in).
    Private Shared Function Comandi() As List(Of String)
        Dim Elenco As New List(Of String)
        If Not File.Exists(FileLog) Then Return Elenco
        Using Lettore As New StreamReader(New FileStream(FileLog, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            While Not Lettore.EndOfStream
                Dim Campi() As String = Lettore.ReadLine().Split(ControlChars.Tab)
                If Campi.Length > 1 Then Elenco.Add(Campi(1))
            End While
        End Using
        Return Elenco
    End Function

    ' Attende (al massimo 20 s) che i comandi ricevuti soddisfino la condizione.
    Private Shared Sub Attendi(Condizione As Func(Of List(Of String), Boolean))
        Dim Limite As Date = Now.AddSeconds(20)
        While Not Condizione(Comandi()) AndAlso Now < Limite
            Thread.Sleep(50)
        End While
    End Sub

    ' Il ciclo di interrogazione gira, con la rete disponibile come dopo i controlli del programma,
    ' finche' l'inverter non ha ricevuto quanto atteso.
    Private Shared Sub Interroga(Principale As frmMain, Condizione As Func(Of List(Of String), Boolean))
        Rete_LOCALE_Disponibile = True
        Rete_INTERNET_Disponibile = True
        STARTandGO = True
        Dim Ciclo As New Thread(Sub() Principale.PRINCIPALE_ESEGUI())
        Ciclo.Start()
        Attendi(Condizione)
        STARTandGO = False
        Ciclo.Join()
    End Sub

    ' Lascia lavorare le finestre (messaggi e timer) finche' la condizione non vale, al massimo 10 s.
    Private Shared Sub Lavora(Condizione As Func(Of Boolean))
        Dim Limite As Date = Now.AddSeconds(10)
        While Not Condizione() AndAlso Now < Limite
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ' USB mode: a QMOD command goes through the HID stand-in and its reply reaches the decoder.
    <Fact>
    Public Sub QMOD_via_USB_arriva_al_decoder()
        File.WriteAllText(FileRisposte, "QMOD" & vbTab & "B" & vbLf)
        Environment.SetEnvironmentVariable("HID_REPLY_FILE", FileRisposte)

        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        CREA_FILE_MIVOBEX_CONF()
        CARICA_CRCTAB()
        TipoCom = 2
        Assert.True(FindTheHid(Principale))
        InverterMode = ""
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")

        Assert.Equal("B", InverterMode)
    End Sub

    ' Start in USB mode: without a reply file there is no inverter; with one, Start finds it and the
    ' poll loop runs the start-up sequence, reads the serial and firmware for the info line, then
    ' polls the slots.
    <Fact>
    Public Sub Start_USB_esegue_la_sequenza_di_avvio()
        Dim Principale As frmMain = Collega(Standard())
        Environment.SetEnvironmentVariable("HID_REPLY_FILE", Nothing)
        Assert.False(FindTheHid(Principale))
        Environment.SetEnvironmentVariable("HID_REPLY_FILE", FileRisposte)

        PassatoDaCheckInverterUSB = False
        PassatoPerChiedereSerialNumber = 0
        PassatoPerChiedereFirmwareMAIN = False
        PassatoPerChiedereFirmwareSEC = False
        PassatoPerChiedereQtyRegolatori = False
        PassatoPerChiedereQFLAG = False
        PassatoPerChiedereQBEQI = False
        ContoDeiQpiriAndatiMale = 0
        SerialNumber = ""
        FirmwareMAIN = ""
        FirmwareSEC = ""
        TDI_Equalizzazione = 0
        GiroDiEsegui = -1
        Rete_LOCALE_Disponibile = True
        Rete_INTERNET_Disponibile = True

        Principale.cmdStart_Click_1(Principale.cmdStart, EventArgs.Empty)
        Principale.TimerGraficaMain.Enabled = False
        Attendi(Function(c) c.Contains("QMOD"))
        STARTandGO = False
        TASK_AskESEGUI.Wait(10000)

        Assert.True(PassatoDaCheckInverterUSB)
        Assert.Equal({"QID", "QVFW", "QVFW2", "QPIRI", "QFLAG", "QBEQI"}, Comandi().Take(6).ToArray())
        Assert.Contains("QPIGS", Comandi().Skip(6))
        Assert.Equal("12345678901234", SerialNumber)
        Assert.Equal("00074.20", FirmwareMAIN)
        Assert.Equal("00000.59", FirmwareSEC)
        Assert.Equal(1, QtyRegolatori)
        Assert.Equal(1, TDI_Equalizzazione)
        Principale.AGGIORNA_GRAFICA_INFO()
        Assert.StartsWith(" 1234 567890 1234  -  74.20 - 0.59", Principale.lblInfo.Text)
    End Sub

    ' Demo mode: the poll loop plays the demo.txt shipped beside the program through the decoders.
    <Fact>
    Public Sub Demo_riproduce_il_file_demo()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        CREA_FILE_MIVOBEX_CONF()
        CREA_FILE_MIVOBEX_DATI()
        CARICA_CRCTAB()
        CARICA_LINGUA()
        Dim Cartella As String = Environment.CurrentDirectory
        Try
            TipoCom = 3
            Provenienza = ""
            Environment.CurrentDirectory = System.Windows.Forms.Application.StartupPath
            FileDemoDaLeggereGiaAperto = False
            CONTROLLO_RETE_LOCALE_DISPONIBILE()
            CONTROLLO_RETE_INTERNET_DISPONIBILE()
            STARTandGO = True
            Principale.PRINCIPALE_ESEGUI()

            Assert.Equal("12345678901234", SerialNumber)
            Assert.Equal("00074.20", FirmwareMAIN)
            Assert.Equal(52.4, QPIGS_10)
            Assert.Equal(730.0, QPIGS_21)
            Assert.Equal("B", InverterMode)
        Finally
            ' The program keeps demo.txt open as file #1, which SCS also uses outside demo mode.
            GetType(Microsoft.VisualBasic.FileSystem).GetMethod("CloseAllFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static,
                Nothing, {GetType(Reflection.Assembly)}, Nothing).Invoke(Nothing, {GetType(frmMain).Assembly})
            FileDemoDaLeggereGiaAperto = False
            STARTandGO = False
            TipoCom = 2
            Environment.CurrentDirectory = Cartella
        End Try
    End Sub

    ' A QPIGS and a QMOD reply from the inverter reach what the main window draws after them
    ' (the main tick draws once both have arrived).
    <Fact>
    Public Sub QPIGS_e_QMOD_arrivano_alla_finestra_principale()
        Dim Principale As frmMain = Collega(Standard())
        PassatoDaQpigs = 0
        PassatoDaQmod = 0
        Q1_Tsx = 0

        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")
        Assert.Equal(1, PassatoDaQpigs)
        Assert.Equal(1, PassatoDaQmod)
        Principale.AGGIORNA_GRAFICA_QPIGS()
        Principale.AGGIORNA_GRAFICA_QMOD()

        Assert.Equal("230.0", Principale.lblQPIGS_2.Text)
        Assert.Equal("500", Principale.lblQPIGS_7_bis.Text)
        Assert.Equal("52.1 V", Principale.lblQPIGS_10_bis.Text)
        Assert.Equal("36°", Principale.lblQPIGS_13.Text)
        Assert.Equal("140", Principale.lblPV_WTOT.Text)
        Assert.Equal(3, QPIGS_18_LUC)
        Assert.Equal(VerdeChiaro, Principale.pctLampadina.BackColor)
    End Sub

    ' The windows fed by the readings: the minute's DATI row and today's peaks (PICCHI, frmPicchi),
    ' the day's production in frmProCon with frmProConTotali's Wh/kWh switch, and the dynamic chart.
    <Fact>
    Public Sub Le_letture_arrivano_a_dati_picchi_totali_e_grafico()
        Dim Principale As frmMain = Collega(Standard())
        AGGIUNGI_TABELLA_PICCHI_GIORNALIERI()
        RecordPicchiDiOggiEsistente = 0
        PiccoWattGiorno_Reg_1 = 0
        QPROD_TotGio = 0
        Dim Connessione As New SQLiteConnection(File_DB_DATI)
        Connessione.Open()
        Dim Righe As Long = New SQLiteCommand("SELECT COUNT(*) FROM DATI", Connessione).ExecuteScalar()

        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")
        Principale.PRINCIPALE_PROCON_CLOUD()

        Assert.Equal(Righe + 1, New SQLiteCommand("SELECT COUNT(*) FROM DATI", Connessione).ExecuteScalar())
        Assert.Equal(52.1, CDbl(New SQLiteCommand("SELECT QPIGS_10 FROM DATI ORDER BY rowid DESC LIMIT 1", Connessione).ExecuteScalar()))
        Dim Oggi As New SQLiteCommand("SELECT Picchi_1_W_Val FROM PICCHI WHERE Picchi_Giorno = @giorno", Connessione)
        Oggi.Parameters.AddWithValue("@giorno", Now.ToString("yyyy-MM-dd"))
        Assert.Equal(140.0, CDbl(Oggi.ExecuteScalar()))
        Connessione.Close()

        Dim Picchi As New frmPicchi
        Picchi.Show()
        Assert.Equal("140 W", Picchi.lblPWG1.Text)
        Picchi.Close()

        Dim Totali As frmProConTotali = Global.mivobex.My.MyProject.Forms.frmProConTotali
        Dim ProCon As frmProCon = Global.mivobex.My.MyProject.Forms.frmProCon
        Totali.Show()
        Totali.rdbkWh.Checked = True
        Assert.Equal("kWh", ProCon.lblScalaW.Text)
        Assert.Equal("0.0", ProCon.lblQPROD_Giornaliera.Text)
        Totali.rdbWh.Checked = True
        Assert.Equal("Wh", ProCon.lblScalaW.Text)
        Assert.Equal("2.3", ProCon.lblQPROD_Giornaliera.Text)
        Totali.Close()

        ' With no QPIRI reading yet the chart runs without the battery marker, and once stopped it
        ' leaves no thread behind, so its next start starts it again.
        Dim Grafico As frmGraDin = Global.mivobex.My.MyProject.Forms.frmGraDin
        Dim Qpiri10 As String = QPIRI_10
        QPIRI_10 = ""
        TH_GRAF_DIN = Nothing
        MinutiGraficoDinamico = 5
        STARTandGO = True
        Principale.PREPARAZIONE_GRAFICO_DINAMICO()
        Lavora(Function() Grafico.lblValoreGraficoConsumo.Text = "500 W")
        STARTandGO = False
        Lavora(Function() TH_GRAF_DIN Is Nothing)
        QPIRI_10 = Qpiri10
        Grafico.Close()
        Assert.Equal("500 W", Grafico.lblValoreGraficoConsumo.Text)
        Assert.Null(TH_GRAF_DIN)

        ' Charging from the grid, each reading adds its own charge power once: two readings of
        ' 500 W plus 52.1 V x 5 A x 1.123 = 292.5 W average 792.5 W, stored per second as 13.2.
        CaricaDaRete = True
        FineTuning = 0
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Principale.PRINCIPALE_PROCON_CLOUD()
        CaricaDaRete = False
        Connessione.Open()
        Assert.Equal(13.2, CDbl(New SQLiteCommand("SELECT QPIGS_7_Min FROM DATI ORDER BY rowid DESC LIMIT 1", Connessione).ExecuteScalar()))
        Connessione.Close()
    End Sub

    ' A QPIWS flag raises the alarm: the flag is decoded, the alarm round (seconds 20 and 50 of the
    ' main tick) turns on the blinking icon's timer, and frmAllarme describes that alarm.
    <Fact>
    Public Sub Un_flag_QPIWS_accende_l_allarme()
        Dim Principale As frmMain = Collega(Standard("QPIWS" & vbTab & "01" & New String("0"c, 30)))
        Array.Clear(QPIWS_Byte_ORA, 0, QPIWS_Byte_ORA.Length)
        Array.Clear(QPIWS_Byte_PRIMA, 0, QPIWS_Byte_PRIMA.Length)
        AllarmeLampeggiaAncora(2) = 1
        InvioAllarmeQPIWS_Luciapp = 0
        TimerAllarme_ABILITATO = False
        SbloccoPerLeggereBypass = 0
        pctFloat1_VISIBILE = False
        QPIGS_10 = 0
        Try
            Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIWS")
            Assert.Equal(1, QPIWS_Byte_ORA(2))

            Principale.PRINCIPALE_ALL_LAPP()
            Assert.True(TimerAllarme_ABILITATO)
            Assert.Equal(2, NumeroAllarmeInCorso)
            Using Allarme As New frmAllarme
                Allarme.Show()
                Assert.Contains(EticAllarme(2), Allarme.lblDescrizioneAllarme.Text)
            End Using
        Finally
            Array.Clear(QPIWS_Byte_ORA, 0, QPIWS_Byte_ORA.Length)
            Array.Clear(QPIWS_Byte_PRIMA, 0, QPIWS_Byte_PRIMA.Length)
            TimerAllarme_ABILITATO = False
        End Try
    End Sub

    ' Threshold C: a discharge current over the threshold starts the yellow countdown; when it has run
    ' out the next QPIGS asks for threshold C, the poll loop sends POP00 and its ACK starts the red
    ' countdown of the stay on the grid.
    <Fact>
    Public Sub Soglia_C_conto_alla_rovescia_e_POP00()
        Dim Scarica As String = RispostaQPIGS.Substring(0, 76) & "00030" & RispostaQPIGS.Substring(81)
        Dim Principale As frmMain = Collega(Standard("QPIGS" & vbTab & Scarica, "POP00" & vbTab & "ACK"))
        AvvioFatto()
        SogliaC_Abilitata = 1
        SogliaC_Ampere = 20
        SogliaC_BatteriaRossa = 0
        TempoDelTimerGialloSogliaC = 2
        TempoDentroEnelPerSogliaC = 600
        Try
            Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
            Assert.True(TimerGialloPrimaDiSogliaC_ABILITATO)
            Evento(Principale, "TimerGialloPrimaDiSogliaC_Tick", Principale.TimerGialloPrimaDiSogliaC)
            Assert.Equal("1 sec", Principale.lblCountDownGialloSogliaC.Text)
            Evento(Principale, "TimerGialloPrimaDiSogliaC_Tick", Principale.TimerGialloPrimaDiSogliaC)
            Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
            Assert.Equal("RICHIESTA_SOGLIA_C", Provenienza)

            Interroga(Principale, Function(c) c.Contains("POP00"))
            Assert.Equal(1, SogliaC_BatteriaRossa)
            Evento(Principale, "Timer10minSogliaC_Tick", Principale.Timer10MinSogliaC)
            Assert.Matches("^(9|10) m \d+ s$", MinSecAllaFineSogliaC)
        Finally
            SogliaC_Abilitata = 0
            SogliaC_BatteriaRossa = 0
            TimerGialloPrimaDiSogliaC_ABILITATO = False
            Provenienza = ""
        End Try
    End Sub

    ' frmTool's console: a typed command goes to the inverter and its reply is listed, a NAK too.
    <Fact>
    Public Sub Tool_invia_un_comando_e_mostra_la_risposta()
        Collega(Standard())
        Dim Tool As frmTool = Global.mivobex.My.MyProject.Forms.frmTool
        Tool.Show()
        Try
            Tool.ListBox1.Items.Clear()
            Tool.txtComandoDiretto.Text = "QMOD"
            Tool.cmdInviaDiretto.PerformClick()
            Tool.txtComandoDiretto.Text = "QXYZ"
            Tool.cmdInviaDiretto.PerformClick()

            Dim Console = Tool.ListBox1.Items.Cast(Of Object).Select(Function(r) r.ToString.Substring(r.ToString.IndexOf(" - ") + 3))
            Assert.Equal({"QMOD", "B", "QXYZ", "NAK"}, Console.ToArray())
        Finally
            Provenienza = ""
            Tool.Close()
        End Try
    End Sub

    ' frmParametriVolt: GO on a new value sends its set command; on ACK the window re-reads QPIRI
    ' and redraws, clearing the red "sent" marking.
    <Fact>
    Public Sub ParametriVolt_invia_il_valore_e_rilegge_QPIRI()
        Collega(Standard("PBCV48.0" & vbTab & "ACK", "QPIRI" & vbTab & RispostaQPIRI.Substring(0, 42) & "48.0" & RispostaQPIRI.Substring(46)))
        QPIRIperParamentriVolt = RispostaQPIRI
        Dim Volt As frmParametriVolt = Global.mivobex.My.MyProject.Forms.frmParametriVolt
        Volt.Show()
        Try
            Assert.Equal("46", Volt.txtQPIRI_10.Text)
            Evento(Volt, "txtQPIRI_PREMUTO", Volt.txtQPIRI_10)
            Volt.cmbQPIRI_10.SelectedIndex = 4
            Evento(Volt, "lblGo_Click", Volt.lblGo)

            Assert.Equal({"PBCV48.0", "QPIRI"}, Comandi())
            Assert.Equal("48", Volt.txtQPIRI_10.Text)
            Assert.Equal(Bianco, Volt.txtQPIRI_10.BackColor)
        Finally
            Provenienza = ""
            Volt.Close()
        End Try
    End Sub

    ' Un evento (clic su etichetta o casella, tick di un timer) passato al gestore privato della finestra.
    Private Shared Sub Evento(Finestra As Object, Gestore As String, Mittente As Object)
        Finestra.GetType().GetMethod(Gestore, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Finestra, {Mittente, EventArgs.Empty})
    End Sub

    ' frmParametriFlag: ticking a flag sends PE<x>; on ACK the window re-reads QFLAG and sets every
    ' box from the reply.
    <Fact>
    Public Sub ParametriFlag_abilita_un_flag_e_rilegge_QFLAG()
        Collega(Standard("PEa" & vbTab & "ACK", "QFLAG" & vbTab & "EabkxyzDjuv"))
        QFLAGperParametriFlag = "EkxyzDabjuv"
        Dim Flag As frmParametriFlag = Global.mivobex.My.MyProject.Forms.frmParametriFlag
        Flag.Show()
        Try
            Assert.False(Flag.chkBuzzer.Checked)
            Assert.False(Flag.chkBypass.Checked)
            Flag.chkBuzzer.Checked = True

            Assert.Equal({"PEa", "QFLAG"}, Comandi())
            Assert.True(Flag.chkBypass.Checked)
            Assert.Equal(BluScuro, Flag.chkBuzzer.ForeColor)
        Finally
            Provenienza = ""
            Flag.Close()
        End Try

        ' With every flag enabled the reply has no "D" part, and every flag shows ticked.
        QFLAGperParametriFlag = "Eabjkuvxyz"
        Flag = Global.mivobex.My.MyProject.Forms.frmParametriFlag
        Flag.Show()
        Try
            Assert.True(Flag.chkBuzzer.Checked)
            Assert.True(Flag.chkBypass.Checked)
        Finally
            Provenienza = ""
            Flag.Close()
        End Try
    End Sub

    ' frmEQ: opening it makes the poll loop read QBEQI for the window; ticking "equalise now" makes
    ' it send PBEQA1 (slot 101), and on ACK read QBEQI again, which the window then shows.
    <Fact>
    Public Sub EQ_legge_QBEQI_e_invia_PBEQA1()
        Dim Principale As frmMain = Collega(Standard())
        AvvioFatto()
        GiroDiEsegui = 9
        Dim EQ As frmEQ = Global.mivobex.My.MyProject.Forms.frmEQ
        EQ.Show()
        Try
            Interroga(Principale, Function(c) c.Contains("QBEQI"))
            EQ.VISUALIZZA_INFO_QBEQI()
            Assert.Equal("60", EQ.txtQBEQI_2.Text)
            Assert.False(EQ.chkQBEQI_9.Checked)
            Assert.Equal(9, GiroDiEsegui)

            File.WriteAllLines(FileRisposte, Standard("PBEQA1" & vbTab & "ACK", "QBEQI" & vbTab & RispostaQBEQI.Substring(0, 32) & "1" & RispostaQBEQI.Substring(33)))
            File.Delete(FileLog)
            EQ.chkQBEQI_9.Checked = True
            Interroga(Principale, Function(c) c.Contains("QBEQI"))

            Assert.Equal({"PBEQA1", "QBEQI"}, Comandi().Take(2).ToArray())
            EQ.VISUALIZZA_INFO_QBEQI()
            Assert.True(EQ.chkQBEQI_9.Checked)
        Finally
            Provenienza = ""
            EQ.Close()
        End Try
    End Sub

    ' The hourly scheduler: with POP enabled and this hour set to solar in frmOrologio's table, the
    ' poll loop reads the table (slot 2), QPIRI (slot 3) and, the inverter being on SBU, sends POP01
    ' (slot 5).
    <Fact>
    Public Sub Ora_POP_nella_tabella_fa_inviare_POP01()
        Dim Principale As frmMain = Collega(Standard("POP01" & vbTab & "ACK"))
        AvvioFatto()
        Dim Ora As Integer = Now.Hour
        ScriviPOP(1, Ora, 1)
        Try
            GiroDiEsegui = 1
            Interroga(Principale, Function(c) c.Contains("POP01"))
            Assert.Equal({"QPIRI", "QPIGS", "POP01"}, Comandi().Take(3).ToArray())
        Finally
            ScriviPOP(0, Ora, 0)
            POP_Abilitato = 0
        End Try
    End Sub

    ' POP_CONF: l'abilitazione (riga 1) e lo stato dell'ora (riga 24 per la mezzanotte).
    Private Shared Sub ScriviPOP(Abilitato As Integer, Ora As Integer, Stato As Integer)
        Dim Connessione As New SQLiteConnection(File_DB_CONF)
        Connessione.Open()
        Dim Comando As New SQLiteCommand("UPDATE POP_CONF SET POP_Abilitato = @abilitato WHERE Id = 1", Connessione)
        Comando.Parameters.AddWithValue("@abilitato", Abilitato)
        Comando.ExecuteNonQuery()
        Comando = New SQLiteCommand("UPDATE POP_CONF SET POP_Stato = @stato WHERE Id = @id", Connessione)
        Comando.Parameters.AddWithValue("@stato", Stato)
        Comando.Parameters.AddWithValue("@id", If(Ora = 0, 24, Ora))
        Comando.ExecuteNonQuery()
        Connessione.Close()
    End Sub

    ' frmThreadTest finds the USB inverter when it opens, and its reader shows the values decoded
    ' from the inverter's reply.
    <Fact>
    Public Sub ThreadTest_trova_l_inverter_e_mostra_i_valori()
        Dim Principale As frmMain = Collega(Standard())
        PassatoDaCheckInverterUSB = False
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QID")
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        QPIGS_2 = 0
        Dim Prova As New frmThreadTest
        Prova.Show()
        Try
            Assert.True(PassatoDaCheckInverterUSB)
            Prova.btnStart.PerformClick()
            Lavora(Function() Prova.TextBox2.Text = "230 V")
            Assert.Equal("230 V", Prova.TextBox2.Text)
            Assert.Equal("12345678901234", Prova.TextBox4.Text)
        Finally
            Prova.btnStopThread.PerformClick()
            Thread.Sleep(300)
            Prova.Close()
        End Try
    End Sub

    ' Reply rules: lengths and firmware layouts. A 13-char serial is refused; a QVFW2 reply without
    ' its tag gives 00009.99; a QPIGS under 70 chars is a wrong string; firmware 00015.52's shorter
    ' QPIGS is padded to the standard layout; a 2-char QMOD is a wrong string; firmware 00075.00 takes
    ' only 38-char QPIWS replies.
    <Fact>
    Public Sub Regole_di_lunghezza_e_di_firmware()
        Dim Principale As frmMain = Collega(Standard("QID" & vbTab & "1234567890123", "QVFW2" & vbTab & "VERSION",
            "QMOD" & vbTab & "BB", "QPIWS" & vbTab & "01" & New String("0"c, 30)))
        PassatoPerChiedereSerialNumber = 0
        SerialNumber = "12345678901234"
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QID")
        Assert.Equal(1, PassatoPerChiedereSerialNumber)
        Assert.Equal("12345678901234", SerialNumber)

        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW2")
        Assert.Equal("00009.99", FirmwareSEC)

        Dim Errate As Integer = ErroriStringaErrata
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")
        Assert.Equal(Errate + 1, ErroriStringaErrata)

        File.WriteAllLines(FileRisposte, {"QPIGS" & vbTab & RispostaQPIGS.Substring(0, 69)})
        QPIGS_10 = 0
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Assert.Equal(Errate + 2, ErroriStringaErrata)
        Assert.Equal(0.0, QPIGS_10)

        FirmwareMAIN = "00015.52"
        File.WriteAllLines(FileRisposte, {"QPIGS" & vbTab & RispostaQPIGS.Substring(0, 45) & " " & RispostaQPIGS.Substring(47, 49)})
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Assert.Equal(Errate + 2, ErroriStringaErrata)
        Assert.Equal(52.1, QPIGS_10)
        Assert.Equal(104.0, QPIGS_21)

        FirmwareMAIN = "00075.00"
        Array.Clear(QPIWS_Byte_ORA, 0, QPIWS_Byte_ORA.Length)
        File.WriteAllLines(FileRisposte, {"QPIWS" & vbTab & "01" & New String("0"c, 30)})
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIWS")
        Assert.Equal(0, QPIWS_Byte_ORA(2))
        File.WriteAllLines(FileRisposte, {"QPIWS" & vbTab & "01" & New String("0"c, 36)})
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIWS")
        Assert.Equal(1, QPIWS_Byte_ORA(2))
        Array.Clear(QPIWS_Byte_ORA, 0, QPIWS_Byte_ORA.Length)
    End Sub

    ' NAK and empty replies: a NAK is counted and reaches no decoder, except for the windows that
    ' handle it (frmParametriVolt puts the refused value back); a NAK to QBEQI at start-up means no
    ' equalisation; an empty reply is counted and decodes nothing.
    <Fact>
    Public Sub Regole_di_NAK_e_di_risposte_vuote()
        Dim Principale As frmMain = Collega(Standard("QMOD" & vbTab))
        Dim NAK As Integer = ErroriNAK
        Dim Errate As Integer = ErroriStringaErrata
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        File.WriteAllLines(FileRisposte, {"QMOD" & vbTab})
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")
        Assert.Equal(NAK + 1, ErroriNAK)
        Assert.Equal(Errate, ErroriStringaErrata)
        Assert.Equal(52.1, QPIGS_10)

        TDI_Equalizzazione = 1
        Provenienza = "RiconoscimentoInverterEqualizzazione"
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QBEQI")
        Provenienza = ""
        Assert.Equal(0, TDI_Equalizzazione)

        ErroriStringa0 = 0
        InverterMode = "L"
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")
        Assert.Equal(1, ErroriStringa0)
        Assert.Equal("L", InverterMode)

        File.WriteAllLines(FileRisposte, Standard())
        QPIRIperParamentriVolt = RispostaQPIRI
        Dim Volt As frmParametriVolt = Global.mivobex.My.MyProject.Forms.frmParametriVolt
        Volt.Show()
        Try
            Evento(Volt, "txtQPIRI_PREMUTO", Volt.txtQPIRI_10)
            Volt.cmbQPIRI_10.SelectedIndex = 4
            Evento(Volt, "lblGo_Click", Volt.lblGo)
            Assert.Equal("46", Volt.txtQPIRI_10.Text)
        Finally
            Provenienza = ""
            Volt.Close()
        End Try
    End Sub

End Class
