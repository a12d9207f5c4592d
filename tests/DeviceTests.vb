Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Forms

' The network jobs against the device stand-in (stubs/Devices), each device on its own 127.0.0.x.
Public Class DeviceTests

    Private Const FileValori As String = "dispositivi_valori.txt"
    Private Const FileStato As String = "dispositivi_stato.txt"

    ' The configuration as the start-up leaves it, the language loaded and the LAN up.
    Private Shared Sub Prepara()
        CREA_FILE_MIVOBEX_CONF()
        AGGIUNGI_TABELLA_TEMPRUM()
        AGGIUNGI_CAMPI_IN_APPEND_VIATOR_DISPLAY()
        AGGIUNGI_CAMPI_IN_APPEND_TEMPERATURA_TEMPRUM_PER_SONOFF()
        AGGIUNGI_TABELLA_EGO()
        AGGIUNGI_CAMPO_IN_APPEND_LED220_VIATOR_DISPLAY()
        AGGIUNGI_CAMPI_IN_APPEND_SOGLIA_SURPLUS_SENZA_FLOAT()
        AGGIUNGI_TABELLA_PLURITEMP()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_ON_SU_ASSORBIMENTO()
        AGGIUNGI_TABELLA_LITIO_CONF()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_ON()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_OFF()
        NumeroLinguaggio = 0
        CARICA_LINGUA()
        Rete_LOCALE_Disponibile = True
        If File.Exists(FileStato) Then File.Delete(FileStato)
    End Sub

    Private Shared Function Avvia(ParamArray Dispositivi() As String) As Dispositivi
        Dim Argomenti As New List(Of String) From {"values=" & FileValori, "state=" & FileStato}
        Argomenti.AddRange(Dispositivi)
        Return Global.Dispositivi.Avvia(Argomenti.ToArray())
    End Function

    ' A setting changed as the user would in the database.
    Private Shared Sub Imposta(Sql As String, ParamArray Valori() As Object)
        Using Con As New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            Con.Open()
            Dim Cmd = Con.CreateCommand()
            Cmd.CommandText = Sql
            For i = 0 To Valori.Length - 1
                Cmd.Parameters.AddWithValue("@p" & i, Valori(i))
            Next
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Raises Click (or another event) as the user does; PerformClick needs a shown form.
    Friend Shared Sub Premi(Controllo As Control, Optional Evento As String = "OnClick")
        GetType(Control).GetMethod(Evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Controllo, {EventArgs.Empty})
    End Sub

    ' The windows whose controls the program's arrays hold (default forms are per thread, and the
    ' arrays were bound on whichever thread first touched Variabili).
    Private Shared Function Iot() As frmIoT
        Return CType(Sonoff_TextIp(1).FindForm(), frmIoT)
    End Function

    ' IoT start: the enabled relay answers the ping and its indicators turn green and yellow.
    <Fact>
    Public Sub Avvio_IoT_accende_le_spie()
        Prepara()
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 1, SONOFF_IP = @p0 WHERE Id = 1", "127.0.0.31")
        SONOFF_RispostaPing(1) = 0
        Iot().chkSONOFF_Abilitato1.Checked = False
        Iot().PARTENZA_IOT_DA_MAIN()

        Assert.Equal(1, SONOFF_RispostaPing(1))
        Assert.Equal(Giallo, Sonoff_ShapeInReteSuMain(1).FillColor)
        Assert.Equal(Verde, Sonoff_ShapeAbilitatoSuMain(1).FillColor)
        Assert.True(Iot().TimerIOT_Esegui.Enabled)
    End Sub

    ' The ON and OFF buttons switch the stand-in's relay and the lamp follows its answer.
    <Fact>
    Public Sub Pulsanti_ON_OFF_commutano_il_rele()
        Prepara()
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 1, SONOFF_IP = @p0, SONOFF_Porta = 8032 WHERE Id = 2", "127.0.0.32")
        Dim Rele = Avvia("sonoff=127.0.0.32:8032")
        Try
            Iot().PARTENZA_IOT_DA_MAIN()
            Premi(Iot().cmdSONOFF_TestON2)
            Assert.Equal("ON", Rele.Stato("sonoff 127.0.0.32:8032"))
            Assert.Equal(1, SONOFF_Stato(2))
            Premi(Iot().cmdSONOFF_TestOFF2)
            Assert.Equal("OFF", Rele.Stato("sonoff 127.0.0.32:8032"))
            Assert.Equal(0, SONOFF_Stato(2))
        Finally
            Rele.Ferma()
        End Try
    End Sub

    ' Ticking the enable box and leaving the address box both test the relay by ping.
    <Fact>
    Public Sub Casella_abilita_e_uscita_da_IP_provano_il_rele()
        Prepara()
        Iot().PARTENZA_IOT_DA_MAIN()
        Iot().txtSONOFF_Ip3.Text = "127.0.0.33"
        Iot().chkSONOFF_Abilitato3.Checked = False
        SONOFF_RispostaPing(3) = 0
        Iot().chkSONOFF_Abilitato3.Checked = True
        Assert.Equal(1, SONOFF_RispostaPing(3))
        Assert.Equal(Verde, Sonoff_ShapeAbilitatoSuMain(3).FillColor)

        Sonoff_ShapeInReteSuMain(3).FillColor = ViolettoLavanda
        Premi(Iot().txtSONOFF_Ip3, "OnLostFocus")
        Assert.Equal(Giallo, Sonoff_ShapeInReteSuMain(3).FillColor)
    End Sub

    ' The SR-201 box fills its preset; saved and read back, the buttons drive an SR-201.
    <Fact>
    Public Sub Preimpostazione_SR201()
        Prepara()
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 1, SONOFF_IP = @p0 WHERE Id = 4", "127.0.0.34")
        Dim Rele = Avvia("sr201=127.0.0.34:6722")
        Try
            Iot().PARTENZA_IOT_DA_MAIN()
            Iot().chkSR201_4.Checked = False
            Iot().chkSR201_4.Checked = True
            Assert.Equal("6722", Iot().txtSONOFF_Porta4.Text)
            Iot().REGISTRA_CONFIGURAZIONE_SONOFF()
            Iot().LEGGI_CONFIGURAZIONE_SONOFF()
            Premi(Iot().cmdSONOFF_TestON4)
            Assert.Equal("10000000", Rele.Stato("sr201 127.0.0.34:6722"))
            Premi(Iot().cmdSONOFF_TestOFF4)
            Assert.Equal("00000000", Rele.Stato("sr201 127.0.0.34:6722"))
        Finally
            Rele.Ferma()
        End Try
    End Sub

    ' A threshold set in frmIOT_Setup: the inverter temperature rule switches the relay on above
    ' it and off below the lower one, every pass.
    <Fact>
    Public Sub Regola_temperatura_con_soglie_da_Setup()
        Prepara()
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 1, SONOFF_IP = @p0, SONOFF_Porta = 8035, SONOFF_Azione = 3 WHERE Id = 1", "127.0.0.35")
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 0 WHERE Id > 1")
        Dim Rele = Avvia("sonoff=127.0.0.35:8035")
        Try
            Iot().PARTENZA_IOT_DA_MAIN()
            Dim Setup = Global.mivobex.My.MyProject.Forms.frmIOT_Setup
            Setup.txtSONOFF_TempON.Text = "60"
            Setup.txtSONOFF_TempOFF.Text = "55"
            Setup.REGISTRA_CONFIGURAZIONE_SOGLIE_SONOFF()
            Iot().LEGGI_CONFIGURAZIONE_SONOFF()

            QPIGS_13 = 61
            Iot().ESEGUI_IOT_SONOFF()
            Assert.Equal("ON", Rele.Stato("sonoff 127.0.0.35:8035"))
            QPIGS_13 = 57
            Iot().ESEGUI_IOT_SONOFF()
            Assert.Equal("ON", Rele.Stato("sonoff 127.0.0.35:8035"))
            QPIGS_13 = 54
            Iot().ESEGUI_IOT_SONOFF()
            Assert.Equal("OFF", Rele.Stato("sonoff 127.0.0.35:8035"))
        Finally
            Rele.Ferma()
        End Try
    End Sub

    ' The other rules on the readings, each switching the relay both ways: battery voltage against
    ' the inverter's own limits, the battery monitor's SOC, twilight on the panels, charge surplus.
    <Fact>
    Public Sub Regole_dalle_letture()
        Prepara()
        Imposta("UPDATE SONOFF SET SONOFF_Abilitato = 1, SONOFF_IP = @p0, SONOFF_Porta = 8036, SONOFF_SR201 = 0, " &
                "SONOFF_Surplus_Isteresi = 0, SONOFF_Crepuscolare_Isteresi = 0, SONOFF_SOC_ON = 800, SONOFF_SOC_OFF = 500 WHERE Id = 1", "127.0.0.36")
        Dim Rele = Avvia("sonoff=127.0.0.36:8036")
        Dim Stato = Function() Rele.Stato("sonoff 127.0.0.36:8036")
        Try
            Iot().LEGGI_CONFIGURAZIONE_SONOFF()
            QPIRI_10_DOU = 46 : QPIRI_24_DOU = 52
            QPIGS_10 = 46.2 : Iot().AZIONE_SONOFF_ON_A_TENSIONE_BATTERIA(1) : Assert.Equal("ON", Stato())
            QPIGS_10 = 53 : Iot().AZIONE_SONOFF_ON_A_TENSIONE_BATTERIA(1) : Assert.Equal("OFF", Stato())

            B1_SOC_Num = 85 : Iot().AZIONE_SONOFF_SOC(1) : Assert.Equal("ON", Stato())
            B1_SOC_Num = 40 : Iot().AZIONE_SONOFF_SOC(1) : Assert.Equal("OFF", Stato())

            txtPV2_V_int = 0 : txtPV3_V_int = 0 : QPIGS_PAR_V = 0
            QPIGS_15_INT = 20 : Iot().AZIONE_SONOFF_CREPUSCOLARE(1) : Assert.Equal("ON", Stato())
            QPIGS_15_INT = 200 : Iot().AZIONE_SONOFF_CREPUSCOLARE(1) : Assert.Equal("OFF", Stato())

            InverterMode = "B" : QPIGS_17 = 20
            QPIGS_22 = 1 : Iot().AZIONE_SONOFF_SURPLUS(1) : Assert.Equal("ON", Stato())
            QPIGS_22 = 0 : Iot().AZIONE_SONOFF_SURPLUS(1) : Assert.Equal("OFF", Stato())
        Finally
            Rele.Ferma()
        End Try
    End Sub

    ' A Viator unit receives the inverter mode doubled and the overload code.
    <Fact>
    Public Sub Viator_riceve_modo_e_sovraccarico()
        Prepara()
        Imposta("UPDATE VIATOR SET VIATOR_Abilitato = 1, VIATOR_Ip = @p0, VIATOR_Porta = 8041 WHERE Id = 1", "127.0.0.41")
        Imposta("UPDATE VIATOR SET VIATOR_Abilitato = 0 WHERE Id > 1")
        Dim Unita = Avvia("viator=127.0.0.41:8041")
        Try
            Iot().PARTENZA_IOT_DA_MAIN()
            InverterMode = "B"
            QPIGS_7 = 100 : QPGS_1_K = 0
            Iot().ESEGUI_IOT_VIATOR()
            Assert.Equal("BBNN", Unita.Stato("viator 127.0.0.41:8041"))
        Finally
            Unita.Ferma()
        End Try
    End Sub

    ' frmEGO's schedule: the hour's relays ticked and its slot enabled are saved, and the send at
    ' second 33 carries that pattern; the board's echo lights the relays on the main window.
    <Fact>
    Public Sub EGO_programma_salvato_e_inviato()
        Prepara()
        Imposta("UPDATE EGO SET EGO_IP = @p0, EGO_Porta = 8050, EGO_AbilTutto = 1, EGO_Ritardo = 0 WHERE Id = 1", "127.0.0.50")
        Dim Scheda = Avvia("ego=127.0.0.50:8050")
        Try
            Dim Ego = CType(EGO_CheckSlot(0).FindForm(), frmEGO)
            Dim OraAttuale = Now.Hour
            Ego.LEGGI_CONFIGURAZIONE_EGO()
            EGO_CheckSlot(OraAttuale).Checked = False
            For Rele = 1 To 8
                EGO_CheckOra(OraAttuale * 8 + Rele).Checked = (Rele Mod 3 = 1)
            Next
            EGO_CheckSlot(OraAttuale).Checked = True

            Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
            EGO_RispostaInvio = ""
            Principale.PRINCIPALE_EGO()
            Assert.Equal("10010010", Scheda.Stato("ego 127.0.0.50:8050"))
            Principale.GRAFICA_EGO_OK_RETTANGOLI_MAIN()
            Assert.Equal(Rosso, Principale.rcsEGO_Rele_4.FillColor)
            Assert.Equal(ViolettoLavanda, Principale.rcsEGO_Rele_5.FillColor)
        Finally
            Scheda.Ferma()
        End Try
    End Sub

    ' btnTemprum and the PluriTemp request fill their groups with the sensors' values.
    <Fact>
    Public Sub Sensori_riempiono_i_gruppi()
        Prepara()
        File.WriteAllLines(FileValori, {"temprum.temperatura=21.5", "temprum.umidita=55", "temprum.pressione=1013",
                           "temprum.segnale=2", "temprum.favilla=000", "pluritemp.1=20.1", "pluritemp.2=-3.5",
                           "pluritemp.3=45.2", "pluritemp.4=18.0", "pluritemp.segnale=4"})
        Imposta("UPDATE TEMPRUM SET TemprumAbilitato = 1, TemprumIP = @p0", "127.0.0.60")
        Imposta("UPDATE PLURITEMP SET PluriTempAbilitato = 1, PluriTempIP = @p0", "127.0.0.61")
        Dim Sensori = Avvia("temprum=127.0.0.60:80", "pluritemp=127.0.0.61:80")
        Try
            Dim Setup As frmSetup = Global.mivobex.My.MyProject.Forms.frmSetup
            Setup.LEGGI_CONFIGURAZIONE_TEMPRUM()
            Setup.LEGGI_CONFIGURAZIONE_PLURITEMP()
            Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
            Premi(Principale.btnTemprum)
            Assert.Equal("21.5", Principale.lblTemprum_Tem.Text)
            Assert.Equal("1013", Principale.lblTemprum_Pre.Text)
            Principale.PLURITEMP_RICHIESTA()
            Principale.PLURITEMP_GRAFICA()
            Assert.Equal("-3.5", Principale.lblPlutiTemp_2.Text)
            Assert.Equal("18.0", Principale.lblPlutiTemp_4.Text)
        Finally
            Sensori.Ferma()
        End Try
    End Sub

    ' The Litio window: the proxy's BMS frames give the cells, the SOC and the serial.
    <Fact>
    Public Sub Litio_riempie_celle_SOC_e_seriale()
        Prepara()
        File.WriteAllLines(FileValori, {"litio.volt=53.30", "litio.ampere=2.5", "litio.residua=80", "litio.nominale=100",
                           "litio.cicli=12", "litio.data=2021-03-15", "litio.soc=80", "litio.celle=3325,3330,3281,3342",
                           "litio.ntc=25.0,24.5", "litio.seriale=JBD-SP04S034"})
        Imposta("UPDATE LITIO SET LITIO_IP = @p0", "127.0.0.70")
        Dim Proxy = Avvia("litio=127.0.0.70:80")
        Try
            Global.mivobex.My.MyProject.Forms.frmSetup.LEGGI_CONFIGURAZIONE_LITIO_COM()
            Dim Litio = CType(LITIO_LabelVoltBatt(1).FindForm(), frmLitio)
            Litio.LITIO()
            Assert.Equal("3.32", LITIO_LabelVoltBatt(1).Text)
            Assert.Equal("3.28", LITIO_LabelVoltBatt(3).Text)
            Assert.Equal("80 %", Litio.lblLITIO_PercCarica.Text)
            Assert.Equal("53.3 V", Litio.lblLITIO_TotVolt.Text)
            Assert.Equal("JBD-SP04S034", Litio.lblBMS_SerialNumber.Text)
        Finally
            Proxy.Ferma()
        End Try
    End Sub

End Class
