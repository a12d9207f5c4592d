' Writes one row per call into the SQLite data database, then sets or reads the DivisoreConsumo
' setting in the configuration database. The two writers, SCRIVI_TUTTO_SU_DB_DATI_BMV and
' SCRIVI_TUTTO_SU_DB_DATI, read module-level values that other routines fill during the minute.
' They stamp the row with the current time and store it in table BMV or DATI.
' SCRIVI_TUTTO_SU_DB_DATI then zeroes its per-minute fields and reading counters so that the next
' minute starts over. Each routine opens its own connection in shared module fields and closes it
' in Finally, reporting any error through SCS.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO.Ports
Imports System.Management
Imports Finisar.SQLite

Partial Module Routines


    Public Sub SCRIVI_TUTTO_SU_DB_DATI_BMV()

        Try

            ' A minute with no BMV readings writes no row. Exit Sub inside Try still runs the
            ' Finally block before leaving.
            If LettureBmvNelMinuto = 0 Then
                Exit Sub
            End If

            ' The fixed yyyy-MM-dd HH:mm:ss pattern makes the stored text sort in time order when
            ' compared as a string in SQLite.
            AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

            ' The connection string takes the form "Data Source=<path>;Version=3;". It is rebuilt
            ' from FileDbMivobex_DATI_conPath on every call, so a changed path takes effect on the
            ' next write.
            File_DB_DATI = String.Empty
            File_DB_DATI = File_DB_DATI & "Data Source="
            File_DB_DATI = File_DB_DATI & FileDbMivobex_DATI_conPath
            File_DB_DATI = File_DB_DATI & ";Version=3;"

            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()

            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand
            SQ_CMD_DATI.CommandText = ""

            SQ_CMD_DATI.CommandText &= "INSERT INTO BMV ("
            SQ_CMD_DATI.CommandText &= "DataOra, "
            SQ_CMD_DATI.CommandText &= "B1_V_Num_Minuto"

            SQ_CMD_DATI.CommandText &= ") VALUES ("
            SQ_CMD_DATI.CommandText &= "'" & AdessoPerDbase & "',"
            ' The value of B1_V_Num_PiccoMinuto goes into the column named B1_V_Num_Minuto.
            ' Formatting with en-US culture always writes a decimal point, so an Italian-locale
            ' machine does not produce a comma.
            SQ_CMD_DATI.CommandText &= "'" & B1_V_Num_PiccoMinuto.ToString(New CultureInfo("en-US")) & "'"

            SQ_CMD_DATI.CommandText &= ");"

            SQ_CMD_DATI.ExecuteNonQuery()

        Catch ex As Exception
            SCS("SCRIVI_TUTTO_SU_DB_BMV - " & ex.Message)

        Finally
            ' SQ_CON_DATI is a shared field, so this Finally also runs when the early Exit Sub
            ' fired before a new connection was made.
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If

        End Try

    End Sub
    Public Sub SCRIVI_TUTTO_SU_DB_DATI()

        Try

            ' When there were no readings this minute, the routine exits here. The resets after
            ' the Try block are then skipped, so all accumulators keep their values.
            If NumeroDelleLettureQPIGS = 0 Then
                Exit Sub
            End If

            AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

            File_DB_DATI = String.Empty
            File_DB_DATI = File_DB_DATI & "Data Source="
            File_DB_DATI = File_DB_DATI & FileDbMivobex_DATI_conPath
            File_DB_DATI = File_DB_DATI & ";Version=3;"

            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()

            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand
            SQ_CMD_DATI.CommandText = ""

            ' The column list and the VALUES list below are matched by position only. A column
            ' added or removed here needs a value at the same place in the VALUES list.
            SQ_CMD_DATI.CommandText &= "INSERT INTO DATI ("
            SQ_CMD_DATI.CommandText &= "DataOra, "
            SQ_CMD_DATI.CommandText &= "QPIGS_2, "
            SQ_CMD_DATI.CommandText &= "QPIGS_3, "
            SQ_CMD_DATI.CommandText &= "QPIGS_4, "
            SQ_CMD_DATI.CommandText &= "QPIGS_5, "
            SQ_CMD_DATI.CommandText &= "QPIGS_7, "
            SQ_CMD_DATI.CommandText &= "QPIGS_7_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_8_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_9, "
            SQ_CMD_DATI.CommandText &= "QPIGS_10, "
            SQ_CMD_DATI.CommandText &= "QPIGS_10_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_11_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_12_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_13_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_14_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_14_TreRegolatori_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_15_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_17, "
            SQ_CMD_DATI.CommandText &= "QPIGS_17_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_21, "
            SQ_CMD_DATI.CommandText &= "QPIGS_21_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS_21_TOT, "
            SQ_CMD_DATI.CommandText &= "QPIGS_22, "
            SQ_CMD_DATI.CommandText &= "QPIGS2_5_Min, "
            SQ_CMD_DATI.CommandText &= "QPIGS2_12_Min, "
            SQ_CMD_DATI.CommandText &= "QPIRI_18, "
            SQ_CMD_DATI.CommandText &= "QPIRI_19, "
            SQ_CMD_DATI.CommandText &= "Soglia_C, "
            SQ_CMD_DATI.CommandText &= "QMOD, "
            SQ_CMD_DATI.CommandText &= "QCONS_0_Min, "
            SQ_CMD_DATI.CommandText &= "QCONS_1_Min, "
            SQ_CMD_DATI.CommandText &= "QCONS_2_Min, "
            SQ_CMD_DATI.CommandText &= "QCONS_3_Min,"
            SQ_CMD_DATI.CommandText &= "QPIGS_PAR_W_Min,"
            SQ_CMD_DATI.CommandText &= "QPIGS_PAR_V_Min,"
            SQ_CMD_DATI.CommandText &= "QPIGS_PAR_C_Min,"
            SQ_CMD_DATI.CommandText &= "QPIGS_PAR_AC_Min,"

            SQ_CMD_DATI.CommandText &= "QPIGS_PAR_AS_Min,"

            SQ_CMD_DATI.CommandText &= "TipoCom,"


            SQ_CMD_DATI.CommandText &= "Weather_CodNum, "
            SQ_CMD_DATI.CommandText &= "Weather_Ico, "
            SQ_CMD_DATI.CommandText &= "Weather_Upd"

            SQ_CMD_DATI.CommandText &= ") VALUES ("
            ' Every value is quoted and concatenated into the SQL text. Numbers go through en-US
            ' formatting so that they carry a decimal point whatever the system locale.
            SQ_CMD_DATI.CommandText &= "'" & AdessoPerDbase & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_2.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_3.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_4.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_5.ToString(New CultureInfo("en-US")) & "',"

            ' Column QPIGS_7 stores a sum, not QPIGS_7 alone. For example, QPIGS_7 = 1200 and
            ' QPGS_1_K = 300 store '1500'.
            SQ_CMD_DATI.CommandText &= "'" & (QPIGS_7 + QPGS_1_K).ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_7_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_8_Min.ToString(New CultureInfo("en-US")) & "',"
            ' QPIGS_9_Minuto, QPIGS_22, QPIRI_18/19, SogliaC_BatteriaRossa, InverterMode and
            ' TipoCom are concatenated without an explicit culture. Their text therefore follows
            ' their own ToString under the current culture.
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_9_Minuto & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_10.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_10_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_11_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_12_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_13_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_14_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_14_TreRegolatori_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_15_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_17.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_17_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_21.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_21_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_21_TOT.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_22 & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS2_5_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS2_12_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIRI_18 & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIRI_19 & "',"
            SQ_CMD_DATI.CommandText &= "'" & SogliaC_BatteriaRossa & "',"
            SQ_CMD_DATI.CommandText &= "'" & InverterMode & "',"
            SQ_CMD_DATI.CommandText &= "'" & QCONS_0_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QCONS_1_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QCONS_2_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QCONS_3_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_PAR_W_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_PAR_V_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_PAR_C_Min.ToString(New CultureInfo("en-US")) & "',"
            SQ_CMD_DATI.CommandText &= "'" & QPIGS_PAR_AC_Min.ToString(New CultureInfo("en-US")) & "',"

            SQ_CMD_DATI.CommandText &= "'" & QPIGS_PAR_AS_Min.ToString(New CultureInfo("en-US")) & "',"

            SQ_CMD_DATI.CommandText &= "'" & TipoCom & "',"

            ' Weather fields are stored only when QPIGS_21_TOT is above zero and
            ' LuciWeatherAbilitato equals 1. For example, QPIGS_21_TOT = 0 writes the fixed
            ' placeholder values in the Else branch. VB's And evaluates both sides.
            If QPIGS_21_TOT > 0 And LuciWeatherAbilitato = 1 Then
                SQ_CMD_DATI.CommandText &= "'" & WeatherCodNumber & "',"
                SQ_CMD_DATI.CommandText &= "'" & WeatherNameIcona & "',"
                SQ_CMD_DATI.CommandText &= "'" & WeatherUpdate & "'"
            Else
                SQ_CMD_DATI.CommandText &= "'000',"
                SQ_CMD_DATI.CommandText &= "'000',"
                SQ_CMD_DATI.CommandText &= "'0000-00-00000:00:00'"
            End If

            ' The weather branch supplies the last value without a trailing comma, so the
            ' parenthesis closes the VALUES list directly.
            SQ_CMD_DATI.CommandText &= ");"

            SQ_CMD_DATI.ExecuteNonQuery()

        Catch ex As Exception
            SCS("SCRIVI_TUTTO_SU_DB_DATI - " & ex.Message)

        Finally
            ' The connection is closed whether the insert succeeded or threw, so the database file
            ' is released before the next minute's write.
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If

        End Try

        ' This reset runs after the Try block, whether the insert succeeded or failed. A failed
        ' write therefore loses that minute's totals and does not carry them into the next minute.
        ' It also zeroes QPROD_Min and several counters that this routine does not write.
        QPROD_Min = 0
        QPIGS_7_Min = 0
        QPIGS_8_Min = 0
        QPIGS_10_Min = 0
        QPIGS_11_Min = 0
        QPIGS_12_Min = 0
        QPIGS_13_Min = 0
        QPIGS_14_Min = 0
        QPIGS_14_TreRegolatori_Min = 0
        QPIGS_15_Min = 0
        QPIGS_17_Min = 0
        QPIGS_21_Min = 0
        QPIGS2_5_Min = 0
        QPIGS2_12_Min = 0
        QCONS_0_Min = 0
        QCONS_1_Min = 0
        QCONS_2_Min = 0
        QCONS_3_Min = 0
        QPIGS_PAR_W_Min = 0
        QPIGS_PAR_V_Min = 0
        QPIGS_PAR_C_Min = 0
        QPIGS_PAR_AC_Min = 0
        QPIGS_PAR_AS_Min = 0

        ' Zeroing the reading counters, including NumeroDelleLettureQPIGS, makes the next call
        ' exit early unless new readings arrive first. QPIGS_21_TOT and QPIGS_9_Minuto are not
        ' reset here.
        NumeroDelleLettureQPIGS = 0
        NumeroDelleLettureQPIGS2 = 0
        NumeroDelleLettureConsumoBATT = 0
        NumeroDelleLettureConsumoENEL = 0
        NumeroDelleLettureConsumoSOLE = 0
        NumeroDelleLettureConsumoWdE = 0
        NumeroDelleLetturePAR = 0

    End Sub
    ''' <summary>
    ''' Saves the current DivisoreConsumo into the CONF row whose ID is 1. Other rows are left
    ''' untouched. If no row has ID 1, the UPDATE changes nothing and raises no error.
    ''' </summary>
    Public Sub REGISTRA_CAMPO_UNITA_DI_MISURA_KW()

        Try

            ' File_DB_CONF is used as the full connection string here, unlike the data writers,
            ' which assemble theirs from a path.
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' DivisoreConsumo is concatenated unquoted, so the SQL sees it as a number literal in
            ' its default text form.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET DivisoreConsumo = " & DivisoreConsumo & " WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            SCS("Errore scrittura DivisoreConsumo " & ex.Message)

        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Loads DivisoreConsumo from CONF and selects the matching unit option on frmProConTotali.
    ''' </summary>
    Public Sub LEGGI_CAMPO_UNITA_DI_MISURA_KW()
        ' Provenienza is set to this routine's name before any database work.
        Provenienza = "LEGGI_CAMPO_UNITA_DI_MISURA_KW"

        Try

            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' All CONF rows are read, and each one overwrites DivisoreConsumo. The last row
            ' returned therefore wins, and an empty table leaves the previous value in place.
            SQ_CMD_CONF.CommandText = "SELECT * FROM CONF;"

            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()

            While SQ_READ_CONF.Read

                DivisoreConsumo = SQ_READ_CONF("DivisoreConsumo")

            End While
            ' Checking an option below saves through SQ_CON_CONF, so the reader is released first.
            SQ_READ_CONF.Close()

            ' Only 1 and 1000 select an option. Any other value, for example 10, leaves both
            ' options as they were.
            If DivisoreConsumo = 1 Then
                frmProConTotali.rdbWh.Checked = True
            End If

            If DivisoreConsumo = 1000 Then
                frmProConTotali.rdbkWh.Checked = True
            End If

        Catch ex As Exception
            SCS("Errore lettura campo DivisoreConsumo " & ex.Message)

        Finally
            ' The Finally block closes the reader again. This covers an exception thrown before
            ' the explicit Close above, so the connection can then be closed.
            If Not IsNothing(SQ_READ_CONF) Then
                SQ_READ_CONF.Close()
            End If
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If

        End Try

    End Sub

End Module
