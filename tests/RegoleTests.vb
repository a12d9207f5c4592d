Public Class RegoleTests

    ' Decoding and drawing rules: the 12 V battery marks, the partial-charge flag,
    ' the per-minute parallel averages and the alarm flag text.
    <Fact>
    Public Sub Regole_di_decodifica_e_grafica()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        CREA_FILE_MIVOBEX_CONF()
        CREA_FILE_MIVOBEX_DATI()

        ' 12 V at 12 V is one mark on the 48 V scale (48), not "low".
        ImpiantoVoltInverter = 12
        QPIGS_10_INT = 12
        SogliaC_BatteriaRossa = 0
        Principale.pctBatt_1.Top = 0
        Principale.pctBatt_Low.Top = 0
        Principale.GRAFICA_TACCHE_BATTERIA()
        Assert.Equal(144, Principale.pctBatt_1.Top)
        Assert.Equal(0, Principale.pctBatt_Low.Top)

        ' The second partial-charge flag alone still means a partial charge.
        QPIGS_18 = "00000000"
        QPIGS2_6_b24 = 0
        QPIGS2_6_b25 = 1
        Principale.GRAFICA_CARICA()
        Assert.Equal(5, QPIGS_18_LUC)

        ' After the minute's write the parallel currents start again from zero.
        NumeroDelleLettureQPIGS = 1
        QPIGS_PAR_C_Min = 7 : QPIGS_PAR_AC_Min = 8 : QPIGS_PAR_AS_Min = 9
        SCRIVI_TUTTO_SU_DB_DATI()
        Assert.Equal(0.0, QPIGS_PAR_C_Min + QPIGS_PAR_AC_Min + QPIGS_PAR_AS_Min)

        ' Alarm 99's setting reaches character 99 of the flag text.
        InvioAllarmeQPIWSAbilitato(99) = 1
        PREPARA_STRINGA_FLAG_PER_LUCIAPP()
        Assert.Equal("1", FlagAllarmiTesto.Substring(98, 1))
    End Sub

    ' Reply rules: a pressure under 1000 hPa is read up to its closing quote; a refused
    ' POP00 in threshold C ends the threshold request, counted once, and a refused QID counts
    ' towards the serial-number error.
    <Fact>
    Public Sub Regole_delle_risposte()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        Dim Meteo As String = Path.Combine(Path.GetTempPath(), "mivobex_meteo.xml")
        File.WriteAllText(Meteo, "<current><pressure value=""998"" unit=""hPa""></pressure><weather number=""800"" icon=""01d""></weather></current>")
        LuciWeatherServer = New Uri(Meteo).AbsoluteUri
        LuciWeatherAbilitato = 1
        QPIGS_21_TOT = 500
        Rete_INTERNET_Disponibile = True
        PrimoPassaggioLuciWeather = 0
        Principale.LUCIWEATHER()
        Assert.Equal("998", WeatherPressure)

        ErroriNAK = 0
        Provenienza = "RICHIESTA_SOGLIA_C"
        SogliaC_BatteriaRossa = 1
        ComandoDaInviare = "POP00"
        txtDatiInOut_VARIABILE = "NAK"
        Principale.NEW_DECODIFICA_MESSAGGIO()
        Assert.Equal("", Provenienza)
        Assert.Equal(0, SogliaC_BatteriaRossa)
        Assert.Equal(1, ErroriNAK)

        PassatoPerChiedereSerialNumber = 0
        ComandoDaInviare = "QID"
        txtDatiInOut_VARIABILE = "NAK"
        Principale.NEW_DECODIFICA_MESSAGGIO()
        Assert.Equal(1, PassatoPerChiedereSerialNumber)
    End Sub

End Class
