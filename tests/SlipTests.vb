Public Class SlipTests

    ' Decoding and drawing rules mended in place: the 12 V battery marks, the partial-charge flag,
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

End Class
