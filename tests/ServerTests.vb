''' <summary>
''' Exercises the program's network routines against Servers.Serventi, started in this process on
''' loopback port 80 the first time the class's shared Cartella field is used, after every host name
''' the program calls has been checked to resolve to loopback. Each test first calls InRete for
''' configuration, language, network flags and a serial, then runs a program routine and checks
''' either the program's shared globals or the last line the servers logged in ricevuti.txt for the
''' requested page. Server state that a test changes (a stop, ScadenzaDiProva) is put back in a
''' Finally block, because every later test shares the same running servers and folder.
''' </summary>
Public Class ServerTests

    ' The servers' stand-in (stubs/Servers) runs in this process on 127.0.0.1:80, once for these
    ' tests: it needs root for port 80 and the hosts entries the README's start command adds.
    Private Shared ReadOnly Cartella As String = AvviaServers()

    ''' <summary>
    ''' Runs once per test run through the shared field initializer and returns the folder the
    ''' servers read their reply files from and log into.
    ''' </summary>
    Private Shared Function AvviaServers() As String
        For Each Nome In {"www.google.com", "www.mivobex.example", "www.stagecloud.example", "www.server.example", "www.subscriptions.example", "www.updates.example"}
            ' Only the first address of each name is checked, and GetHostAddresses throws if a
            ' name does not resolve at all, so the class fails before any request could leave the
            ' machine.
            If Not Net.IPAddress.IsLoopback(Net.Dns.GetHostAddresses(Nome)(0)) Then Throw New InvalidOperationException(Nome & " must resolve to 127.0.0.1")
        Next
        Dim C As String = Path.Combine(Path.GetTempPath(), "mivobex_servers_test")
        ' The folder is emptied recursively so reply files and logged lines from an earlier run
        ' cannot satisfy this run's assertions.
        If Directory.Exists(C) Then Directory.Delete(C, True)
        Servers.Serventi.Avvia(C, 80)
        Return C
    End Function

    ''' <summary>
    ''' Each logged line has tab-separated fields, the page path being one of them and each
    ''' parameter a name=value field, which is why assertions wrap values in tabs; Last throws when
    ''' no line matches, so a request that never arrived fails here.
    ''' </summary>
    Private Shared Function UltimaRiga(Pagina As String) As String
        Return File.ReadAllLines(Path.Combine(Cartella, "ricevuti.txt")).Last(Function(r) r.Contains(vbTab & Pagina & vbTab))
    End Function

    ''' <summary>
    ''' Both network flags are set true so the routines under test go on to make their requests; an
    ''' empty serial is passed where a test needs none.
    ''' </summary>
    Private Shared Sub InRete(Seriale As String)
        CREA_FILE_MIVOBEX_CONF()
        CARICA_LINGUA()
        TipoCom = 2
        Rete_LOCALE_Disponibile = True
        Rete_INTERNET_Disponibile = True
        SerialNumber = Seriale
    End Sub

    ' The internet probe finds the stand-in; with it stopped the internet is missing, although
    ' its name on this machine still answers the ping.
    <Fact>
    Public Sub Sonda_internet_e_mancanza_di_rete()
        InRete("11112222333344")
        ' The flag is cleared first so the assertion proves the probe itself set it.
        Rete_INTERNET_Disponibile = False
        CONTROLLO_RETE_INTERNET_DISPONIBILE()
        Assert.True(Rete_INTERNET_Disponibile)

        ' Name resolution still points at loopback after the stop, so only the missing server
        ' makes the probe fail; the Finally restarts it on the same folder and port even if the
        ' assertion fails.
        Servers.Serventi.Ferma()
        Try
            CONTROLLO_RETE_INTERNET_DISPONIBILE()
            Assert.False(Rete_INTERNET_Disponibile)
        Finally
            Servers.Serventi.Avvia(Cartella, 80)
        End Try
    End Sub

    <Fact>
    Public Sub Invio_al_cloud_arriva_con_le_letture()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        InRete("11112222333344")
        LuciCloudAbilitato = 1
        QPIGS_22 = 1234
        QPIGS_9_Minuto = 567
        ' The ampersand checks that the name arrives as a single parameter: the logged line must
        ' hold it whole as webnome=Casa&Orto.
        WebNome = "Casa&Orto"

        Principale.LUCICLOUD()

        ' The same "passo 5" text has to reach both the reply kept by the program and its cloud
        ' log.
        Assert.Contains("passo 5", RispostaLucicloud)
        Assert.Contains("passo 5", CloudLog)
        Dim Riga As String = UltimaRiga("/lucicloud/index.php")
        Assert.Contains(vbTab & "qid=11112222333344" & vbTab, Riga)
        Assert.Contains(vbTab & "qpigs_9=567" & vbTab, Riga)
        Assert.Contains(vbTab & "qpigs_22=1234" & vbTab, Riga)
        Assert.Contains(vbTab & "webnome=Casa&Orto" & vbTab, Riga)
    End Sub

    <Fact>
    Public Sub Notifica_di_prova_di_frmNotifiche_arriva()
        InRete("11112222333355")
        InverterOwner = "Prova"
        Dim Notifiche As frmNotifiche = Global.mivobex.My.MyProject.Forms.frmNotifiche
        Notifiche.Show()
        Notifiche.cmdTestInvioNotificaApp.PerformClick()
        Notifiche.Close()

        Dim Riga As String = UltimaRiga("/luciapp/notifica.php")
        Assert.Contains(vbTab & "qid=11112222333355" & vbTab, Riga)
        Assert.Contains(vbTab & "code=999" & vbTab, Riga)
        ' The server writes CR and LF inside a logged value as the escapes \r and \n, so the
        ' expected message applies the same replacements to label 11.
        Assert.Contains(vbTab & "messaggio=" & EticNotifiche(11).Replace(vbCr, "\r").Replace(vbLf, "\n") & vbTab, Riga)
    End Sub

    <Fact>
    Public Sub Rifiuto_della_licenza_contato()
        InRete("11112222333344")
        ' The counter is zeroed so the assertion counts exactly the one refusal from this pair of
        ' calls.
        RispostaNegativa_5535 = 0

        CESARE_HD()
        INVIO_5535_HD()

        Assert.Equal(1, RispostaNegativa_5535)
        Assert.Equal(Giallo, pctCesare_COLORE)
    End Sub

    <Fact>
    Public Sub Sottoscrizione_non_pagata_ferma_il_polling()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        InRete("")
        ' Nothing leaves the server on its default expiry reply.
        Servers.Serventi.ScadenzaDiProva = Nothing
        DataScadenzaSottoscrizione = ""
        ' Setup opened before Start, with no serial yet, takes no expiry.
        Global.mivobex.My.MyProject.Forms.frmSetup.SCADENZA_SOTTOSCRIZIONE()
        Assert.Equal("", DataScadenzaSottoscrizione)
        SerialNumber = "11112222333344"
        STARTandGO = True

        Principale.CONTROLLO_SCADENZA_SOTTOSCRIZIONE()

        ' With the serial now set, the unpaid subscription gives -1 days left, clears STARTandGO
        ' and puts the upper-cased labels 18 and 19 on the main window.
        Assert.Equal(-1, GiorniMancantiAllaScadenza)
        Assert.False(STARTandGO)
        Assert.Equal(EticSottoscrizione(18).ToUpper, Principale.lblSottoscrizioneAlarm.Text)
        Assert.Equal(EticSottoscrizione(19).ToUpper, Principale.btnVaiAllaSottoscrizione.Text)
    End Sub

    <Fact>
    Public Sub Nuova_versione_e_banner_segnalati()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        InRete("11112222333344")
        ' Files written into the server folder are what the server returns as the available
        ' version and the banner text.
        File.WriteAllText(Path.Combine(Cartella, "versione_mivobex_disponibile.txt"), "99.1.0")
        File.WriteAllText(Path.Combine(Cartella, "banner1.txt"), "Avviso di prova")
        lblInfoVersioneDaServer_VISIBILE = False
        lblBanner_VISIBILE = False

        Principale.GIORNALE_DA_SERVER()

        Assert.True(lblInfoVersioneDaServer_VISIBILE)
        Assert.Equal("99.1.0", NumeroVersioneRisposta)
        Assert.True(lblBanner_VISIBILE)
        Assert.Equal("Avviso di prova", TestoBanner)
        ' The tray icon and its balloon go before the display does.
        Principale.NotifyIconNewVersion.Visible = False
    End Sub

    <Fact>
    Public Sub Meteo_mostra_i_valori_dell_utente()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        InRete("11112222333344")
        Global.mivobex.My.MyProject.Forms.frmSetup.LEGGI_CONFIGURAZIONE_WEATHER_LOGIN()
        LuciWeatherAbilitato = 1
        QPIGS_21_TOT = 500
        ' Three fetches in a row, as at three program hours: each reply's connection must be freed.
        For Each Temperatura As String In {"19.5", "20.5", "21.5"}
            File.WriteAllLines(Path.Combine(Cartella, "meteo.txt"), {"citta=Roma", "temperatura=" & Temperatura, "umidita=55", "pressione=1013", "codice=800", "icona=01d"})
            ' Resetting the first-pass flag on each iteration makes every call fetch again, so the
            ' labels end on the last file, 21.5.
            PrimoPassaggioLuciWeather = 0
            Principale.LUCIWEATHER()
        Next
        QPIGS_21_TOT = 0
        Principale.AGGIORNA_GRAFICA_ICONA_METEO()

        Assert.Equal("21.5 °", Principale.lblWeatherTemp.Text)
        Assert.Equal("55 %", Principale.lblWeatherHum.Text)
        Assert.Equal("1013 mb", Principale.lblWeatherPress.Text)
        Assert.Equal("Roma", Principale.lblWeatherName.Text)
        ' Code 800 with icon 01d is expected to give icon number 1.
        Assert.Equal(1, WeatherNumIcona)
    End Sub

    ' The subscription's special expiries: 9999-99-99 is VIP with no renewal, 0000-00-00 "not
    ' available" with the renewal button off.
    <Fact>
    Public Sub Scadenze_speciali()
        InRete("11112222333344")
        Try
            Servers.Serventi.ScadenzaDiProva = "9999-99-99"
            Global.mivobex.My.MyProject.Forms.frmSetup.SCADENZA_SOTTOSCRIZIONE()
            ' 9999-99-99 yields label 61 as the expiry text and 999 days left, with renewal
            ' disabled.
            Assert.Equal(EticSetup(61), DataScadenzaSottoscrizione)
            Assert.Equal(999, GiorniMancantiAllaScadenza)
            Assert.False(Global.mivobex.My.MyProject.Forms.frmSetup.btnRinnovoSottoscrizione.Enabled)

            Servers.Serventi.ScadenzaDiProva = "0000-00-00"
            Global.mivobex.My.MyProject.Forms.frmSetup.SCADENZA_SOTTOSCRIZIONE()
            Assert.Equal(EticSetup(62), DataScadenzaSottoscrizione)
            Assert.False(Global.mivobex.My.MyProject.Forms.frmSetup.btnRinnovoSottoscrizione.Enabled)
        Finally
            Servers.Serventi.ScadenzaDiProva = Nothing
        End Try
    End Sub

    ' Malformed replies: a licence reply without "/" is still a refusal; a weather reply without
    ' its icon keeps the values read before it and leaves the first pass to be done again.
    <Fact>
    Public Sub Risposte_malformate()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        ' The empty serial here is the case under test for the licence reply.
        InRete("")
        RispostaNegativa_5535 = 0
        CESARE_HD()
        INVIO_5535_HD()
        Assert.Equal(1, RispostaNegativa_5535)

        ' This reply holds no pressure, code or icon lines; the assertions expect humidity 40 to
        ' be taken, the temperature to keep its preset "-" although 30 is in the file, and the
        ' first-pass flag to stay 0.
        File.WriteAllLines(Path.Combine(Cartella, "meteo.txt"), {"citta=Roma", "temperatura=30", "umidita=40"})
        Global.mivobex.My.MyProject.Forms.frmSetup.LEGGI_CONFIGURAZIONE_WEATHER_LOGIN()
        LuciWeatherAbilitato = 1
        QPIGS_21_TOT = 500
        PrimoPassaggioLuciWeather = 0
        WeatherNameIcona = ""
        WeatherTemperature = "-"
        Principale.LUCIWEATHER()
        QPIGS_21_TOT = 0
        Assert.Equal("40", WeatherHumidity)
        Assert.Equal("-", WeatherTemperature)
        Assert.Equal(0, PrimoPassaggioLuciWeather)
    End Sub

End Class
