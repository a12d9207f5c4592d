Imports System.Globalization
Imports System.Management
Imports System.IO.Ports
Imports System.Net.Mail
Imports Finisar.SQLite
Imports System.Data.OleDb

Partial Module Routines

#Region "Varie"

    Public Sub SCRIVI_LOG(LogSezione As String, LogTipoMessaggio As String, LogMessaggio As String, LogAltreInfo As String)


        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        'QUESTO LOG LO SCRIVO DIRETTAMENTE NEL DBASE CONF DEL DISCO LOCALE 
        'MENTRE SE TOGLIAMO CONF DALLO SHADOW E ABILITO DI NUOVO QUESTO STESSO
        'CODICE CI SERVE PER SCRIVERE DIRETTAMENTE NEL DBASE CONF NELLA USER FLASH
        'IN QUALCHE MODO DEVO ANCORA TROVARE UN MODO PER QUESTO LOG O AGGIUNTIVO CHE
        'NON SO
        '
        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
        'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX


        'QUESTA SUB TR SCRIVE NELL'ARCHIVIO LOG LE COSE IMPOTANTI
        AdessoPerDbase = Format(Date.Now.ToString(("yyyy-MM-dd HH:mm:ss"), New CultureInfo("en-US")), "")


        ' Every routine here shares the SQ_CON_CONF and SQ_CMD_CONF fields, so these routines must
        ' not run nested or at the same time.
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = ""

            SQ_CMD_CONF.CommandText &= "INSERT INTO LOG ("
            SQ_CMD_CONF.CommandText &= "Log_DataOra, "
            SQ_CMD_CONF.CommandText &= "Log_Sezione, "
            SQ_CMD_CONF.CommandText &= "Log_TipoMessaggio, "
            SQ_CMD_CONF.CommandText &= "Log_Messaggio, "
            SQ_CMD_CONF.CommandText &= "Log_AltreInfo"
            SQ_CMD_CONF.CommandText &= ") VALUES ("
            ' The en-US culture with this pattern gives a fixed text layout whose text order
            ' matches time order.
            SQ_CMD_CONF.CommandText &= "'" & AdessoPerDbase & "',"
            ' Single quotes are doubled so text containing an apostrophe stays inside its SQL
            ' literal.
            SQ_CMD_CONF.CommandText &= "'" & Replace(LogSezione, "'", "''") & "',"
            SQ_CMD_CONF.CommandText &= "'" & Replace(LogTipoMessaggio, "'", "''") & "',"
            SQ_CMD_CONF.CommandText &= "'" & Replace(LogMessaggio, "'", "''") & "',"
            SQ_CMD_CONF.CommandText &= "'" & Replace(LogAltreInfo, "'", "''") & "'"
            SQ_CMD_CONF.CommandText &= ");"

            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            ' A failed log write goes only to SCS and is never thrown, so callers go on as usual.
            SCS("SCRIVI_LOG - " & ex.Message)
        Finally
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

        LogSezione = ""
        LogTipoMessaggio = ""
        LogMessaggio = ""
        LogAltreInfo = ""

    End Sub

    Public Sub VERSIONE_FRAMEWORK()
        'QUESTA SUB TR INDIVIDUA QUALI VERSIONI DEL FRAMEWORK SONO INSTALLATE
        'IL CODICE ARRIVA DA UN RAMO ANOMALO DI MICROSOFT.COM
        Try
            FrameworkInstallato = String.Empty
            ' If the NDP key is absent, OpenSubKey returns Nothing, the loop throws, and the message
            ' box below is shown.
            Using NdpKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\")
                For Each VersioneDotNet As String In NdpKey.GetSubKeyNames()
                    ' Only subkeys whose names start with "v" are read as versions.
                    If (VersioneDotNet.StartsWith("v")) Then
                        Dim currentKey As Microsoft.Win32.RegistryKey = NdpKey.OpenSubKey(VersioneDotNet)
                        ' DirectCast needs a String value. Any other value type throws and ends in
                        ' the message box, skipping the startup lines.
                        Dim VersioneDotNetComplete As String = DirectCast(currentKey.GetValue("Version", ""), String)
                        Dim CodiceSpDaregistro As String = currentKey.GetValue("SP", "").ToString()
                        Dim installa As String = currentKey.GetValue("Install", "").ToString()
                        If (installa = "") Then ' No install info; it must be in a child subkey
                            FrameworkInstallato &= "A-" & VersioneDotNet & " " & VersioneDotNetComplete
                        Else
                            ' At this level, an installed version with no SP value adds nothing.
                            If (CodiceSpDaregistro <> "" AndAlso installa = "1") Then
                                FrameworkInstallato &= "B-" & VersioneDotNet & " " & VersioneDotNetComplete & "  SP" & CodiceSpDaregistro
                            End If
                        End If

                        ' A version key that has its own Version value has its children skipped.
                        ' Only keys without one are searched one level down.
                        If (VersioneDotNetComplete <> "") Then
                            currentKey.Close()
                            Continue For
                        End If

                        For Each SubKeyName As String In currentKey.GetSubKeyNames()
                            Dim SubKey As Microsoft.Win32.RegistryKey = currentKey.OpenSubKey(SubKeyName)
                            ' The child's Version replaces the parent's. SP keeps the parent's
                            ' value when the child has none.
                            VersioneDotNetComplete = DirectCast(SubKey.GetValue("Version", ""), String)
                            If (VersioneDotNetComplete <> "") Then
                                CodiceSpDaregistro = SubKey.GetValue("SP", "").ToString()
                            End If
                            installa = SubKey.GetValue("Install", "").ToString()
                            SubKey.Close()
                            If (installa = "") Then
                                'NO INSTALATION Info; it must be a child subkey
                                FrameworkInstallato &= VersioneDotNet & " " & VersioneDotNetComplete
                            ElseIf (CodiceSpDaregistro <> "" AndAlso installa = "1") Then
                                FrameworkInstallato &= "C-" & SubKeyName & " " & VersioneDotNetComplete & "  SP" & CodiceSpDaregistro
                            ElseIf installa = "1" Then
                                FrameworkInstallato &= "E-" & SubKeyName & " " & VersioneDotNetComplete
                            End If
                        Next
                        currentKey.Close()
                    End If
                Next
            End Using

            ' These lines are reached only if the whole registry scan succeeds. The entries above
            ' are joined with no separator, and the prefix letters tell which branch added each
            ' one.
            SCS("PARTENZA ------------------------------------------------")
            SCS("sistema operativo - " & SysOperativo)
            SCS("numero processori - " & Environment.ProcessorCount)
            SCS("framework installato - " & FrameworkInstallato)
            Debug.Print("sistema operativo a 64 bit - " & Environment.Is64BitOperatingSystem)
            Debug.Print("processo a 64 bit - " & Environment.Is64BitProcess)
        Catch ex As Exception
            MessageBox.Show("Versione Framework " & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "varie novità"

    Public Sub LEGGI_CAMPO_VISUALIZZA_ARRIVO_STRINGA()

        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "Select VisualizzaArrivoStringa FROM CONF;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
            Do While SQ_READ_CONF.Read
                ' The last row read wins. If the table is empty, the variable keeps its previous
                ' value, and a NULL field throws in CInt.
                VisualizzaArrivoStringa = CInt(SQ_READ_CONF.Item("VisualizzaArrivoStringa"))
            Loop

        Catch ex As Exception
            MessageBox.Show("Errore lettura VisualizzaArrivoStringa" & ex.Message)
        Finally
            If IsNothing(SQ_READ_CONF) = False Then
                SQ_READ_CONF.Close()
            End If
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    Public Sub SCRIVI_CAMPO_VISUALIZZA_ARRIVO_STRINGA()

        Try

            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Only row ID 1 is written, while the read takes the last row returned, so the two
            ' agree only if CONF has that single row.
            SQ_CMD_CONF.CommandText = "UPDATE CONF Set VisualizzaArrivoStringa = " & CStr(VisualizzaArrivoStringa) & " WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore lettura VisualizzaArrivoStringa" & ex.Message)
        Finally
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

#End Region

#Region "dati dentro  variabili di massa prima della scrittura nel DB"

    Public Sub AGGIORNA_DATI_BMV_FINE_MINUTO_PER_SCRITTURA_DB()

        'QUESTA SUB TR FA LA MEDIA DEI DATI DI BMV
        'CONVIENE TENERE QUESTA SUB SEPARATA PERCHE' BMV NON E' SINCRONO CON PRO E CON


        Try

            If LettureBmvNelMinuto = 0 Then Exit Sub

        Catch ex As Exception
            SCS("AGGIORNA_DATI_BMV_FINE_MINUTO_PER_SCRITTURA_DB - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the minute's sums into per-minute values and adds them to the day and running totals.
    ''' The sums are changed in place, so this must run exactly once per minute, before the sums and
    ''' counters start over; a second run on the same sums would divide again.
    ''' </summary>
    Public Sub AGGIORNA_DATI_PRO_E_CON_FINE_MINUTO_PER_SCRITTURA_DB()
        'QUESTA SUB PORTA LE VARIABIL ULTIMO MINUTO A VARIABILI PRONTE PER VIATOR
        'SARA' POI VIATOR A PRENDERE I DATI DALLE VARIABILI DISPLAY

        'QUESTA SUB PRENDE SIA I DATI PRO CHE QUELLI CON

        Try
            ' With no QPIGS reading, everything below is skipped for this minute, including the
            ' consumption buckets and the Virgola format, and the sums stay as they are.
            If NumeroDelleLettureQPIGS = 0 Then
                Exit Sub 'non so perchè QPIGS non risponde per ora esco 
            End If

            '-------------------------------------------------------------------------
            'sono costretto a mettere il formato "Virgola" qui, sennò non sarebbe visualizzato alla partenza
            'perchè partendo non c'è inro-consumo e non si valorizza Divisore diconsumo e geery.wy
            'La variabile virgola è usata in tutto l'addentellato relativo al visualizzo, sta qui perchè è in fase di scrittura ma serve in tr di visualizzazione.
            If DivisoreConsumo = 1 Then
                Virgola = "##,##0"
            End If
            If DivisoreConsumo = 1000 Then
                Virgola = "##,##0.0"
            End If

            '-------------------------------------------------------------------------
            'we_E
            '-------------------------------------------------------------------------
            If NumeroDelleLettureConsumoWdE > 0 Then
                ' Average of the minute's readings, then a sixtieth of it, so one minute adds a
                ' sixtieth of its hourly rate to the day total. For example, 30 readings summing
                ' 36000 average 1200 and add 20.
                QCONS_0_Min = QCONS_0_Min / NumeroDelleLettureConsumoWdE / 60
                QCONS_0_Min = Math.Round(QCONS_0_Min, 1, MidpointRounding.AwayFromZero)
                'aggiorno qui anche QCONS_0_Gio perchè lo faccio solo ogni minuto altrimenti diventano matti i tempi
                QCONS_0_Gio = QCONS_0_Gio + QCONS_0_Min
            End If
            '-------------------------------------------------------------------------
            'con la minima C RETE
            '-------------------------------------------------------------------------
            If NumeroDelleLettureConsumoENEL > 0 Then
                QCONS_1_Min = QCONS_1_Min / NumeroDelleLettureConsumoENEL / 60
                QCONS_1_Min = Math.Round(QCONS_1_Min, 1, MidpointRounding.AwayFromZero)
                'aggiorno qui anche QCONS_1_Gio perchè lo faccio solo ogni minuto altrimenti diventano matti i tempi
                QCONS_1_Gio = QCONS_1_Gio + QCONS_1_Min
            End If
            '-------------------------------------------------------------------------
            'con la minima C BATT
            '-------------------------------------------------------------------------
            If NumeroDelleLettureConsumoBATT > 0 Then
                QCONS_2_Min = QCONS_2_Min / NumeroDelleLettureConsumoBATT / 60
                QCONS_2_Min = Math.Round(QCONS_2_Min, 1, MidpointRounding.AwayFromZero)
                'aggiorno qui anche QCONS_2_Gio perchè lo faccio solo ogni minuto altrimenti diventano matti i tempi
                QCONS_2_Gio = QCONS_2_Gio + QCONS_2_Min
            End If
            '-------------------------------------------------------------------------
            'con la minima C Sole
            '-------------------------------------------------------------------------
            If NumeroDelleLettureConsumoSOLE > 0 Then
                QCONS_3_Min = QCONS_3_Min / NumeroDelleLettureConsumoSOLE / 60
                QCONS_3_Min = Math.Round(QCONS_3_Min, 1, MidpointRounding.AwayFromZero)
                'aggiorno qui anche QCONS_3_Gio perchè lo faccio solo ogni minuto altrimenti diventano matti i tempi
                QCONS_3_Gio = QCONS_3_Gio + QCONS_3_Min
            End If
            '-------------------------------------------------------------------------
            'faccio la sommatoria dei consumi per il display del totale giornaliero
            'ORARIO CON MINUTI E SECONDI totale consumo in alto del giorno
            '-------------------------------------------------------------------------
            QCONS_TotGio = QCONS_0_Gio + QCONS_1_Gio + QCONS_2_Gio + QCONS_3_Gio
            '-------------------------------------------------------------------------
            'ORARIO CON MINUTI E SECONDI  totale FONTI di consumo in al del giorno
            '-------------------------------------------------------------------------
            QCONS_GeneralePerLabel = QCONS_GeneralePerLabel + QCONS_0_Min + QCONS_1_Min + QCONS_2_Min + QCONS_3_Min
            QPIGS_21_Min = QPIGS_21_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_21_Min = Math.Round(QPIGS_21_Min, 1, MidpointRounding.AwayFromZero)

            ' QPIGS2 has its own counter and can have no reading in a minute that had QPIGS
            ' readings. In that case the quotient is NaN, which would spread into QPROD_Min and
            ' both production totals, so it is set to 0.
            If Double.IsNaN(QPIGS2_5_Min / NumeroDelleLettureQPIGS2 / 60) = True Then
                QPIGS2_5_Min = 0
            Else
                QPIGS2_5_Min = QPIGS2_5_Min / NumeroDelleLettureQPIGS2 / 60
            End If
            QPIGS2_5_Min = Math.Round(QPIGS2_5_Min, 1, MidpointRounding.AwayFromZero)

            If Double.IsNaN(QPIGS2_12_Min / NumeroDelleLettureQPIGS2 / 60) = True Then
                QPIGS2_12_Min = 0
            Else
                QPIGS2_12_Min = QPIGS2_12_Min / NumeroDelleLettureQPIGS2 / 60
            End If

            QPIGS2_12_Min = Math.Round(QPIGS2_12_Min, 1, MidpointRounding.AwayFromZero)

            '---------------
            QPROD_Min = QPIGS_21_Min + QPIGS2_5_Min + QPIGS2_12_Min
            ' The three parts are already rounded, but adding them can leave binary noise such as
            ' 0.30000000000000004, so the sum is rounded again.
            QPROD_Min = Math.Round(QPROD_Min, 1, MidpointRounding.AwayFromZero)
            'QUESTO SERVIRA' PER VIATOR
            QPROD_Min_PerViatorDisplay = QPROD_Min
            '---------------
            QPIGS_7_Min = QPIGS_7_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_7_Min = Math.Round(QPIGS_7_Min, 1, MidpointRounding.AwayFromZero)
            QPIGS_7_Min_PerViatorDisplay = CDbl(QPIGS_7_Min.ToString)
            '------------------
            QPIGS_8_Min = QPIGS_8_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_8_Min = Math.Round(QPIGS_8_Min, 1, MidpointRounding.AwayFromZero)
            QPIGS_8_Min_PerViatorDisplay = CDbl(QPIGS_8_Min.ToString)
            '------------------
            QPIGS_10_Min = QPIGS_10_Min / NumeroDelleLettureQPIGS
            QPIGS_10_Min = Math.Round(QPIGS_10_Min, 1, MidpointRounding.AwayFromZero)
            '-------------------
            QPIGS_11_Min = QPIGS_11_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_11_Min = Math.Round(QPIGS_11_Min, 1, MidpointRounding.AwayFromZero)
            QPIGS_11_Min_PerViatorDisplay = QPIGS_11_Min
            '---------------
            QPIGS_12_Min = QPIGS_12_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_12_Min = Math.Round(QPIGS_12_Min, 1, MidpointRounding.AwayFromZero)
            '----------------
            QPIGS_13_Min = QPIGS_13_Min / NumeroDelleLettureQPIGS
            QPIGS_13_Min = Math.Round(QPIGS_13_Min, 1, MidpointRounding.AwayFromZero)

            '-------------------
            QPIGS_14_Min = QPIGS_14_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_14_Min = Math.Round(QPIGS_14_Min, 1, MidpointRounding.AwayFromZero)
            ' This adds up the same QPIGS_14 readings as QPIGS_14_Min, so the two match unless one
            ' is changed elsewhere.
            QPIGS_14_TreRegolatori_Min = QPIGS_14_TreRegolatori_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_14_TreRegolatori_Min = Math.Round(QPIGS_14_TreRegolatori_Min, 1, MidpointRounding.AwayFromZero)

            '----------------
            QPIGS_15_Min = QPIGS_15_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_15_Min = Math.Round(QPIGS_15_Min, 1, MidpointRounding.AwayFromZero)
            '----------------
            QPIGS_17_Min = QPIGS_17_Min / NumeroDelleLettureQPIGS / 60
            QPIGS_17_Min = Math.Round(QPIGS_17_Min, 1, MidpointRounding.AwayFromZero)
            'PER VIATOR
            QPIGS_17_Min_PerViatorDisplay = QPIGS_17_Min
            '---------------

            If NumeroDelleLetturePAR > 0 Then
                ' Only minutes that had parallel readings are averaged.
                QPIGS_PAR_W_Min = QPIGS_PAR_W_Min / NumeroDelleLetturePAR / 60
                QPIGS_PAR_W_Min = Math.Round(QPIGS_PAR_W_Min, 1, MidpointRounding.AwayFromZero)
                QPIGS_PAR_V_Min = QPIGS_PAR_V_Min / NumeroDelleLetturePAR / 60
                QPIGS_PAR_V_Min = Math.Round(QPIGS_PAR_V_Min, 1, MidpointRounding.AwayFromZero)

                QPIGS_PAR_C_Min = QPIGS_PAR_C_Min / NumeroDelleLetturePAR / 60
                QPIGS_PAR_C_Min = Math.Round(QPIGS_PAR_C_Min, 1, MidpointRounding.AwayFromZero)
                QPIGS_PAR_AC_Min = QPIGS_PAR_AC_Min / NumeroDelleLetturePAR / 60
                QPIGS_PAR_AC_Min = Math.Round(QPIGS_PAR_AC_Min, 1, MidpointRounding.AwayFromZero)
                QPIGS_PAR_AS_Min = QPIGS_PAR_AS_Min / NumeroDelleLetturePAR / 60
                QPIGS_PAR_AS_Min = Math.Round(QPIGS_PAR_AS_Min, 1, MidpointRounding.AwayFromZero)
            End If

            ' QPROD_Generale and QPROD_TotGio grow by the same amount each minute. If no parallel
            ' reading came in, the parallel value is added as it stands.
            QPROD_Generale = QPROD_Generale + QPROD_Min + QPIGS_PAR_W_Min
            QPROD_Generale = Math.Round(QPROD_Generale, 1, MidpointRounding.AwayFromZero)
            '-------------------------------------------------------------------------
            'AGGIORNO IL TOTALE DELLA PRODUZIONE GIORNALIERA
            '-------------------------------------------------------------------------
            'ORARIO CON MINUTI E SECONDI produzione globale in alto del giorno
            '-------------------------------------------------------------------------
            QPROD_TotGio = QPROD_TotGio + QPROD_Min + QPIGS_PAR_W_Min
            QPROD_TotGio = Math.Round(QPROD_TotGio, 1, MidpointRounding.AwayFromZero)

            'QUESTE VARIABILI PER IL LAVORO NOTTURNO DELL'INVERTER
            If ConsumoDuranteLaNotte = 1 Then
                'ATTENZIONE QCONS_0_Gio E QCONS_1_Gio SONO TEMPI CHE SONO CONVERTIRI IN DECIMALI
                'ATTENZIONE QCONS_0_Min E QCONS_1_Min TEMPI CHE SONO CONVERTIRI IN DECIMALI
                QCONS_Notte = QCONS_Notte + QCONS_0_Min + QCONS_1_Min + QCONS_2_Min + QCONS_3_Min
                Dim ConsumoVoltAmpereMinuti As Double = QCONS_0_Min + QCONS_1_Min + QCONS_2_Min + QCONS_3_Min
                ' For example, minute consumptions of 20, 0, 5 and 0 with a QPIGS_10 average of 50
                ' add 0.5 to QAMP_Notte.
                Dim ConsumoAmpereMinuti As Double = ConsumoVoltAmpereMinuti / QPIGS_10_Min
                QAMP_Notte = QAMP_Notte + ConsumoAmpereMinuti
            End If

        Catch ex As Exception
            SCS("AGGIORNA_DATI_PRO_E_CON_FINE_MINUTO_PER_SCRITTURA_DB - " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Barili is a divisor while CO2 and Alberi are multipliers. For example, QPROD_Generale 1000
    ''' with a factor of 0.5 gives 500 for CO2_Tot.
    ''' </summary>
    Public Sub AGGIORNA_DATI_GENERALI_ECOSOSTENIBILITA()

        'RISPARMIO CO2, ALBERI E BARILI
        'QPROD_Generale sono i watt di produzione is, non è kw

        Try
            CO2_Tot = QPROD_Generale * CO2
            Barili_Tot = QPROD_Generale / Barili
            Alberi_Tot = QPROD_Generale * Alberi

        Catch ex As Exception
            SCS("AGGIORNA_DATI_GENERALI_ECOSOSTENIBILITA - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Called once per parallel reading. It adds the raw values to the minute sums that are
    ''' averaged at the end of the minute.
    ''' </summary>
    Public Sub PARALLELO_SOMMATORIE_AD_OGNI_LETTURA()
        '-------------------------------------------------------------------------
        'Sommatorie AD OGNI LETTURA 
        '-------------------------------------------------------------------------
        NumeroDelleLetturePAR = NumeroDelleLetturePAR + 1
        QPIGS_PAR_W_Min = QPIGS_PAR_W_Min + QPIGS_PAR_W
        QPIGS_PAR_V_Min = QPIGS_PAR_V_Min + QPIGS_PAR_V
        QPIGS_PAR_C_Min = QPIGS_PAR_C_Min + QPIGS_PAR_C
        QPIGS_PAR_AC_Min = QPIGS_PAR_AC_Min + QPIGS_PAR_AC
        QPIGS_PAR_AS_Min = QPIGS_PAR_AS_Min + QPIGS_PAR_AS

        ' Only a strictly higher value is a new peak, so a later equal value keeps the earlier
        ' time. If watts and volts both rise in the same reading, the peaks are recorded twice.
        If QPIGS_PAR_W > PiccoWattGiorno_Parallelo Then
            PiccoWattGiorno_Parallelo = QPIGS_PAR_W
            OrarioPiccoWattGiorno_Parallelo = Format(DateAndTime.Now, "HH:mm")
            'SCRIVI PICCO WATT in TMPLOGC
            REGISTRA_PICCHI_GIORNALIERI()
        End If
        If QPIGS_PAR_V > PiccoVoltGiorno_Parallelo Then
            PiccoVoltGiorno_Parallelo = QPIGS_PAR_V
            OrarioPiccoVoltGiorno_Parallelo = Format(DateAndTime.Now, "HH:mm")
            'SCRIVI PICCO VOLT in TMPLOGC
            REGISTRA_PICCHI_GIORNALIERI()
        End If

    End Sub

    Public Sub QPIGS_SOMMATORIE_AD_OGNI_LETTURA()
        'QUESTA SUB TR FA LA MEDIA DEI DATI DI PRO
        '-------------------------------------------------------------------------
        NumeroDelleLettureQPIGS = NumeroDelleLettureQPIGS + 1

        '--------------------------------------------------------------------------
        'SOMMATORIA Q_CONSUMI PER TUTTI AD OGNI CICLO
        '--------------------------------------------------------------------------
        Dim ConsumiExtraAtmp As Double = 0
        'il consumo aggiuntivo è strettametne dipendente dal carico, 
        'MA SO CHE PER POVERI BISOGNA METTERE ANCHE UN VALORE 
        'CHE SIA FISSO INDEPPENTEMENTE DA QUELL'IMPONDERABILE CHE SONO I CARICHI 
        'COLLEGATI ALL'INVERTER
        ConsumiExtraAtmp = QPIGS_7 + QPGS_1_K + (QPIGS_7 + QPGS_1_K) / 100 * FineTuning

        'SE CARICA DALLA RETE
        Dim ConsumoCaricaDaReteLettura As Double = 0

        If CaricaDaRete = True Then
            'Offset di consumo di corrente di carica da rete
            Dim ConsumoCaricaDaReteTmp As Double = 0
            ' The extra consumption above is the base load raised by FineTuning percent. For
            ' example, 300 + 20 = 320, and with FineTuning 5 it becomes 336.
            Dim ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp As Double = 0
            'consumo di corrente volt amper
            ConsumoCaricaDaReteTmp = QPIGS_10 * QPIGS_11 * 1.123 'percento(kw per fattore potenza) lo metto qui o anche nelle altre tr 
            'qui sotto aggiungo consumoagg per standby + agg dovuto a carich appiccicati all'inverter (i carichi li considero standby)
            ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp = ConsumoCaricaDaReteTmp + (ConsumoCaricaDaReteTmp / 100 * FineTuning)
            ' Math.Round without a mode rounds halves to even, unlike the AwayFromZero calls used
            ' elsewhere. For example, 50 * 10 * 1.123 = 561.5, plus FineTuning 5 percent gives
            ' 589.575, which rounds to 589.6.
            ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp = Math.Round(ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp, 1)
            'e poi sommo all'amper del consumo degli alri dispositivi dell'impianto
            QCONS_0_Min = QCONS_0_Min + ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp
            ConsumoCaricaDaReteLettura = ConsumoCaricaDaReteMoltiplicatoPerBatterieTmp
            ' This counter grows only while charging from the grid, so the QCONS_0 average covers
            ' only those readings.
            NumeroDelleLettureConsumoWdE = NumeroDelleLettureConsumoWdE + 1
        Else
            'qui per R sono tutti zero capo
            QCONS_0_Min = QCONS_0_Min + 0
        End If

        'SE SIAMO ALLO STAND BY SENZA PANNELLAGGIO NON HA CONSUMI EXTRA 
        If InverterMode = "L" Or InverterMode = "E" Then
            ' Only modes L and E go to bucket 1, B to bucket 2 and Z to bucket 3. Any other mode
            ' adds to no bucket and counts nothing.
            QCONS_1_Min = QCONS_1_Min + ConsumiExtraAtmp
            NumeroDelleLettureConsumoENEL = NumeroDelleLettureConsumoENEL + 1
        End If
        If InverterMode = "B" Then
            QCONS_2_Min = QCONS_2_Min + ConsumiExtraAtmp
            NumeroDelleLettureConsumoBATT = NumeroDelleLettureConsumoBATT + 1
        End If
        If InverterMode = "Z" Then
            QCONS_3_Min = QCONS_3_Min + ConsumiExtraAtmp
            NumeroDelleLettureConsumoSOLE = NumeroDelleLettureConsumoSOLE + 1
        End If

        '-------------------------------------------------------------------------
        'Sommatorie AD OGNI LETTURA QPIGS
        '-------------------------------------------------------------------------

        QPIGS_7_Min += QPIGS_7 + QPGS_1_K + ConsumoCaricaDaReteLettura

        QPIGS_8_Min = QPIGS_8_Min + QPIGS_8

        QPIGS_10_Min = QPIGS_10_Min + QPIGS_10

        QPIGS_11_Min = QPIGS_11_Min + QPIGS_11

        QPIGS_12_Min = QPIGS_12_Min + QPIGS_12

        QPIGS_13_Min = QPIGS_13_Min + QPIGS_13

        QPIGS_14_Min = QPIGS_14_Min + QPIGS_14
        QPIGS_14_TreRegolatori_Min = QPIGS_14_TreRegolatori_Min + QPIGS_14

        QPIGS_15_Min = QPIGS_15_Min + QPIGS_15

        QPIGS_17_Min = QPIGS_17_Min + QPIGS_17

        QPIGS_21_Min = QPIGS_21_Min + QPIGS_21

    End Sub

    ''' <summary>
    ''' Adds up the two extra production readings, counted apart from QPIGS, for the per-minute
    ''' average.
    ''' </summary>
    Public Sub QPIGS_2_SOMMATORIE_AD_OGNI_LETTURA()

        'ad ogni lettura
        NumeroDelleLettureQPIGS2 = NumeroDelleLettureQPIGS2 + 1

        QPIGS2_5_Min = QPIGS2_5_Min + QPIGS2_5
        QPIGS2_12_Min = QPIGS2_12_Min + QPIGS2_12

    End Sub

    ''' <summary>
    ''' Debug.Print calls are compiled only into debug builds, so this prints nothing in a release
    ''' build.
    ''' </summary>
    Public Sub DEBUG_PRINT_DI_SERVIZIO_SCRITTURA_DB()

        Debug.Print("SECONDO-----------------  " & Second(DateAndTime.Now))

        Debug.Print("NumeroDelleLettureConsumoWdE ---- " & CStr(NumeroDelleLettureConsumoWdE))
        Debug.Print("QCONS_0_Min REC   --------------- " & CStr(QCONS_0_Min))

        Debug.Print("NumeroDelleLettureConsumoENEL --- " & CStr(NumeroDelleLettureConsumoENEL))
        Debug.Print("QCONS_1_Min REC   --------------- " & CStr(QCONS_1_Min))

        Debug.Print("NumeroDelleLettureConsumoBATT --- " & CStr(NumeroDelleLettureConsumoBATT))
        Debug.Print("QCONS_2_Min REC   --------------- " & CStr(QCONS_2_Min))

        Debug.Print("NumeroDelleLettureConsumoSOLE --- " & CStr(NumeroDelleLettureConsumoSOLE))
        Debug.Print("QCONS_3_Min REC   --------------- " & CStr(QCONS_3_Min))

    End Sub

#End Region

#Region "Server web locale, browser e info sistema"

    '*** Server dei grafici (frmStatistiche): uno solo per tutto il programma
    Private WebAscoltatore As System.Net.HttpListener

    ''' <summary>
    ''' Avvia una sola volta (frmStatistiche la chiama a ogni apertura) il server HTTP su
    ''' 127.0.0.1:PortaWeb che serve i file di FolderGraph. WebPartito resta False se l'avvio fallisce.
    ''' </summary>
    Public Sub WEB_PARTENZA(sender As Object, e As EventArgs)
        If WebPartito = True Then Exit Sub
        Try
            WebAscoltatore = New System.Net.HttpListener()
            WebAscoltatore.Prefixes.Add("http://127.0.0.1:" & PortaWeb & "/")
            WebAscoltatore.Start()
            Dim Filo As New System.Threading.Thread(AddressOf WEB_ASCOLTA)
            Filo.IsBackground = True
            Filo.Start()
            WebPartito = True
        Catch ex As Exception
            SCS("WEB_PARTENZA - " & ex.Message)
        End Try
    End Sub

    ' Thread del server: una richiesta alla volta, il file chiesto sotto FolderGraph o 404
    Private Sub WEB_ASCOLTA()
        Do
            Dim Contesto As System.Net.HttpListenerContext = WebAscoltatore.GetContext()
            Try
                Dim NomeFile As String = FolderGraph & Contesto.Request.Url.AbsolutePath.Replace("/", "\")
                If System.IO.File.Exists(NomeFile) Then
                    Select Case LCase(System.IO.Path.GetExtension(NomeFile))
                        Case ".html" : Contesto.Response.ContentType = "text/html; charset=utf-8"
                        Case ".css" : Contesto.Response.ContentType = "text/css"
                        Case ".js" : Contesto.Response.ContentType = "application/javascript"
                        Case ".png" : Contesto.Response.ContentType = "image/png"
                    End Select
                    Dim Dati As Byte() = System.IO.File.ReadAllBytes(NomeFile)
                    Contesto.Response.OutputStream.Write(Dati, 0, Dati.Length)
                Else
                    Contesto.Response.StatusCode = 404
                End If
                Contesto.Response.Close()
            Catch
                ' Browser chiuso a meta' risposta: il server continua (SCS no da questo thread)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Solo Windows: il WebBrowser di frmStatistiche usa il motore IE11 (11001) per questo exe.
    ''' Sotto Mono non fa nulla.
    ''' </summary>
    Public Sub REGEDIT_PER_BROWSER()
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        Try
            Using Chiave As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION")
                Chiave.SetValue(System.IO.Path.GetFileName(Application.ExecutablePath), 11001, Microsoft.Win32.RegistryValueKind.DWord)
            End Using
        Catch ex As Exception
            SCS("REGEDIT_PER_BROWSER - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Per frmInfo: versione tecnica del SO, nome del processore e SysOperativo di base
    ''' (frmInfo poi aggiunge il service pack).
    ''' </summary>
    Public Sub POPOLA_INFO_SISTEMA()

        SysOperativo = Trim(My.Computer.Info.OSFullName)
        NumTecnicoSO = Environment.OSVersion.VersionString
        InfoProcessore = Environment.ProcessorCount & " CPU"

        'PROCESSORE: WMI su Windows, /proc/cpuinfo altrove
        Try
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                For Each Processore As ManagementObject In New ManagementObjectSearcher("SELECT Name FROM Win32_Processor").Get()
                    InfoProcessore = Trim(CStr(Processore("Name")))
                    Exit For
                Next
            ElseIf System.IO.File.Exists("/proc/cpuinfo") Then
                For Each Riga As String In System.IO.File.ReadAllLines("/proc/cpuinfo")
                    If Riga.StartsWith("model name") Then
                        InfoProcessore = Trim(Mid(Riga, InStr(Riga, ":") + 1))
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            SCS("POPOLA_INFO_SISTEMA - " & ex.Message)
        End Try

    End Sub

#End Region

End Module
