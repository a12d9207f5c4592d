' Reads energy totals from the DATI table of the SQLite data database, rounds them, and shows them
' on frmProCon and frmProConTotali. It also sets LunghezzaQPIWS from the firmware string and
' writes log lines to text files and to the log database. LEGGO_PROCON_GENERALE fills the
' module-level _PerLabel and Generale values, and LEGGO_PROCON_GIORNALIERO fills the _Gio and
' TotGio values. AGGIORNA_GRAFICA_PROCOM_DA_CAMBIO_UNITA_DI_MISURA only formats whatever those two
' readers last stored, so the readers must run first for the labels to be current. Both readers
' share the module-level SQ_CON_DATI, SQ_CMD_DATI and SQ_READ_DATI objects, and both send their
' errors to SCS.
Imports System.IO.Ports
Imports System.Management
Imports Finisar.SQLite
Imports System.IO.File
Imports System.Security.Cryptography
Imports System.Globalization

Partial Module Routines

    ''' <summary>
    ''' Redraws every total after the unit choice changes by dividing each stored value by
    ''' DivisoreConsumo and formatting it with Virgola in the current culture. For example,
    ''' QCONS_1_PerLabel = 12345.6 shows as "12,345.6" with divisor 1 and as "12.3" with divisor
    ''' 1000.
    ''' </summary>
    Public Sub AGGIORNA_GRAFICA_PROCOM_DA_CAMBIO_UNITA_DI_MISURA()
        ' Only the two unit branches below assign Grandezza, and it is used only for the four
        ' production labels.
        Dim Grandezza As Font

        ' A divisor of 1 shows the stored values as Wh with 8-point text, and a divisor of 1000
        ' shows them as kWh with 10-point text. Both branches use the same one-decimal pattern.
        If DivisoreConsumo = 1 Then ' W
            Virgola = "##,##0.0"
            frmProCon.lblScalaW.Text = "Wh"
            Grandezza = New Font("Arial", 8, FontStyle.Bold)
        End If


        If DivisoreConsumo = 1000 Then ' kW
            Virgola = "##,##0.0"
            frmProCon.lblScalaW.Text = "kWh"
            Grandezza = New Font("Arial", 10, FontStyle.Bold)
        End If


        frmProCon.lblQCONS_3.Text = Format(QCONS_3_Gio / DivisoreConsumo, Virgola)
        frmProConTotali.lblConGeneraleSOLE.Text = Format(QCONS_3_PerLabel / DivisoreConsumo, Virgola)

        frmProCon.lblQCONS_2.Text = Format(QCONS_2_Gio / DivisoreConsumo, Virgola)
        frmProConTotali.lblConGeneraleBATT.Text = Format(QCONS_2_PerLabel / DivisoreConsumo, Virgola)

        frmProCon.lblQCONS_1.Text = Format(QCONS_1_Gio / DivisoreConsumo, Virgola)
        frmProConTotali.lblConGeneraleENEL.Text = Format(QCONS_1_PerLabel / DivisoreConsumo, Virgola)

        frmProCon.lblQCONS_0.Text = Format(QCONS_0_Gio / DivisoreConsumo, Virgola)
        frmProConTotali.lblConGeneraleWdE.Text = Format(QCONS_0_PerLabel / DivisoreConsumo, Virgola)

        frmProCon.lblQCONS_Somma.Text = Format(QCONS_TotGio / DivisoreConsumo, Virgola)

        ' The general totals are rebuilt by parsing the label text back with Convert.ToDecimal.
        ' They therefore add the already rounded one-decimal figures shown on screen, and the
        ' current culture must parse the group separators that Format wrote. For example, labels
        ' 1.2, 3.4, 0.0 and 5.0 add up to 9.6.
        Dim Tot As Decimal = 0
        Tot += Convert.ToDecimal(frmProConTotali.lblConGeneraleWdE.Text)
        Tot += Convert.ToDecimal(frmProConTotali.lblConGeneraleENEL.Text)
        Tot += Convert.ToDecimal(frmProConTotali.lblConGeneraleBATT.Text)
        Tot += Convert.ToDecimal(frmProConTotali.lblConGeneraleSOLE.Text)

        frmProConTotali.lblConGenerale.Text = Tot.ToString
        frmProCon.lblQCONS_Generale.Text = Tot.ToString


        Dim Tot1 = frmProConTotali.lblConGeneraleENEL.Text


        ' The inverter total adds only the BATT and SOLE labels, leaving out WdE and ENEL.
        Dim Tot2 As Decimal = 0
        Tot2 += Convert.ToDecimal(frmProConTotali.lblConGeneraleBATT.Text)
        Tot2 += Convert.ToDecimal(frmProConTotali.lblConGeneraleSOLE.Text)

        frmProConTotali.lblConGeneraleInverter.Text = Tot2.ToString


        Tot1 = frmProConTotali.lblConGeneraleBATT.Text

        frmProConTotali.lblPro_1.Font = Grandezza
        frmProConTotali.lblPro_1.Text = Format(QPROD_1_PerLabel / DivisoreConsumo, Virgola)

        frmProConTotali.lblPro_2.Font = Grandezza
        frmProConTotali.lblPro_2.Text = Format(QPROD_2_PerLabel / DivisoreConsumo, Virgola)

        frmProConTotali.lblPro_3.Font = Grandezza
        frmProConTotali.lblPro_3.Text = Format(QPROD_3_PerLabel / DivisoreConsumo, Virgola)

        frmProConTotali.lblPro_Par.Font = Grandezza
        frmProConTotali.lblPro_Par.Text = Format(QPROD_Par_PerLabel / DivisoreConsumo, Virgola)

        ' The production total is parsed back from the four lblPro labels, just as the consumption
        ' total is, so it is also built from the rounded displayed values.
        Dim Tot3 As Decimal = 0
        frmProConTotali.lblPro_1.Refresh()
        Tot3 += Convert.ToDecimal(frmProConTotali.lblPro_1.Text)
        Tot3 += Convert.ToDecimal(frmProConTotali.lblPro_2.Text)
        Tot3 += Convert.ToDecimal(frmProConTotali.lblPro_3.Text)

        Tot3 += Convert.ToDecimal(frmProConTotali.lblPro_Par.Text)

        frmProConTotali.lblProGenerale.Text = Tot3.ToString
        frmProCon.lblQPROD_Generale.Text = Tot3.ToString

        Tot1 = frmProConTotali.lblPro_1.Text

        frmProCon.lblQPROD_Giornaliera.Text = Format(QPROD_TotGio / DivisoreConsumo, Virgola)


        ' CO2, barrels and trees use the raw QPROD_Generale without DivisoreConsumo, so these
        ' three labels do not change when the unit changes. CO2 and Alberi multiply the value and
        ' Barili divides it, for example 1000 / 2 = 500.0.
        Dim PROVACO2 As Double = QPROD_Generale * CO2

        frmProConTotali.lblCO2.Text = Format(PROVACO2, "##,##0.0")

        ' BARILI
        Dim CompBarili As Double = QPROD_Generale / Barili

        frmProConTotali.lblBarili.Text = Format(CompBarili, "##,##0.0")

        ' ALBERI
        Dim CompAlberi As Double = QPROD_Generale * Alberi

        frmProConTotali.lblAlberi.Text = Format(CompAlberi, "##,##0.0")

    End Sub

    ''' <summary>
    ''' Sets LunghezzaQPIWS by exact match on the FirmwareMAIN string. Any string not listed,
    ''' including an empty one, falls to Case Else and gets 32.
    ''' </summary>
    Public Sub CONTROLLO_LUNGHEZZA_QPIWS()
        Select Case FirmwareMAIN
            Case "00075.00"
                LunghezzaQPIWS = 38

            Case "00075.10"
                LunghezzaQPIWS = 38

            Case "00075.20"
                LunghezzaQPIWS = 38

            Case "00076.10"
                LunghezzaQPIWS = 38

            Case "00076.20"
                LunghezzaQPIWS = 38

            Case "00075.21"
                LunghezzaQPIWS = 38

            Case "00075.31"
                LunghezzaQPIWS = 38

            Case "00076.30"
                LunghezzaQPIWS = 38

            ' This one Case lists every version that shares length 36. The later "00082.01" case
            ' also gives 36.
            Case "00020.58", "00020.65", "00030.66",
                    "00041.01", "00041.03", "00041.14", "00041.15",
                    "00046.04", "00046.05", "00071.61", "00071.80", "00071.86", "00071.90", "00071.92", "00072.02",
                    "00082.02", "00082.04", "00091.20"

                LunghezzaQPIWS = 36

            Case "00006.23", "00045.04", "00045.06"
                LunghezzaQPIWS = 35

            Case "00082.01"
                LunghezzaQPIWS = 36

            Case Else
                LunghezzaQPIWS = 32

        End Select
    End Sub

    ''' <summary>
    ''' Sums the per-minute columns of every row from the chosen start date into overall production
    ''' and consumption totals, then publishes them in the _PerLabel globals for the display
    ''' routine. When no row matches, it exits and the globals keep their previous values.
    ''' </summary>
    Public Sub LEGGO_PROCON_GENERALE()

        Dim DataIV As String
        Dim QCONS_0 As Double
        Dim QCONS_1 As Double
        Dim QCONS_2 As Double
        Dim QCONS_3 As Double

        Dim QPROD_1 As Double
        Dim QPROD_2 As Double
        Dim QPROD_3 As Double
        Dim QPROD_Par As Double

        Try
            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()


            ' SceltaDataGeneraleDbInizioFile picks the start date: 0 uses the first available
            ' record and 1 uses the date the user chose. The date is compared as text with "
            ' 00:00:00" appended, so it follows time order only while both sides use the same
            ' fixed-width, year-first layout.
            If SceltaDataGeneraleDbInizioFile = 0 Then
                DataIV = DataPrimoRecordDisponibilePerDBase
            End If

            If SceltaDataGeneraleDbInizioFile = 1 Then
                DataIV = DataInizioDbSceltaDaUtente
            End If

            SQ_CMD_DATI = New SQLiteCommand("SELECT COUNT(*) FROM DATI WHERE DataOra >= '" & DataIV & " 00:00:00'", SQ_CON_DATI)


            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()
            SQ_READ_DATI.Close()

            ' The row count comes from ExecuteScalar. A zero count stops here, before any summing,
            ' so no global is touched.
            RecCount = SQ_CMD_DATI.ExecuteScalar

            If RecCount = 0 Then
                SQ_CON_DATI.Close()
                Exit Sub
            End If

            SQ_CON_DATI.Close()

            ' The sum query runs on a freshly opened connection.
            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()


            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand
            TalvezaQuery = ""

            TalvezaQuery = "SELECT "


            ' Column mapping: QPIGS_21_Min goes to QPROD_1, QPIGS2_5_Min to QPROD_2, QPIGS2_12_Min
            ' to QPROD_3 and QPIGS_PAR_W_Min to QPROD_Par. The four QCONS_n_Min columns go to
            ' QCONS_n.
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS_21_Min) as ComodoQPROD_1, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS2_5_Min) as ComodoQPROD_2, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS2_12_Min) as ComodoQPROD_3, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS_PAR_W_Min) as ComodoQPROD_Par, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_0_Min) as ComodoQCONS_0, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_1_Min) as ComodoQCONS_1, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_2_Min) as ComodoQCONS_2, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_3_Min) as ComodoQCONS_3 "
            TalvezaQuery = TalvezaQuery & "FROM DATI "
            TalvezaQuery = TalvezaQuery & "WHERE DataOra >= '" & DataIV & " 00:00:00'"


            SQ_CMD_DATI.CommandText = TalvezaQuery
            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()

            RecCount = 0
            RecCount = SQ_CMD_DATI.ExecuteScalar


            ' An aggregate with no GROUP BY returns exactly one row, so this body runs once. If
            ' SUM yields NULL, converting DBNull to Double throws, and the Catch below logs it.
            Do While SQ_READ_DATI.Read


                QPROD_1 = SQ_READ_DATI("ComodoQPROD_1")
                QPROD_2 = SQ_READ_DATI("ComodoQPROD_2")
                QPROD_3 = SQ_READ_DATI("ComodoQPROD_3")
                QPROD_Par = SQ_READ_DATI("ComodoQPROD_Par")

                QCONS_0 = SQ_READ_DATI("ComodoQCONS_0")
                QCONS_1 = SQ_READ_DATI("ComodoQCONS_1")
                QCONS_2 = SQ_READ_DATI("ComodoQCONS_2")
                QCONS_3 = SQ_READ_DATI("ComodoQCONS_3")

            Loop

            ' Each part is rounded to one decimal with midpoints away from zero, so 12.25 becomes
            ' 12.3. The sums are then rounded again so floating-point residue such as 0.1 + 0.2
            ' does not reach the labels.
            QPROD_1 = Math.Round(QPROD_1, 1, MidpointRounding.AwayFromZero)
            QPROD_2 = Math.Round(QPROD_2, 1, MidpointRounding.AwayFromZero)
            QPROD_3 = Math.Round(QPROD_3, 1, MidpointRounding.AwayFromZero)
            QPROD_Par = Math.Round(QPROD_Par, 1, MidpointRounding.AwayFromZero)

            QCONS_0 = Math.Round(QCONS_0, 1, MidpointRounding.AwayFromZero)
            QCONS_1 = Math.Round(QCONS_1, 1, MidpointRounding.AwayFromZero)
            QCONS_2 = Math.Round(QCONS_2, 1, MidpointRounding.AwayFromZero)
            QCONS_3 = Math.Round(QCONS_3, 1, MidpointRounding.AwayFromZero)

            QPROD_Generale = QPROD_1 + QPROD_2 + QPROD_3 + QPROD_Par

            QPROD_Generale = Math.Round(QPROD_Generale, 1, MidpointRounding.AwayFromZero)
            QCONS_Generale = QCONS_0 + QCONS_1 + QCONS_2 + QCONS_3

            QCONS_Generale = Math.Round(QCONS_Generale, 1, MidpointRounding.AwayFromZero)


            ' The _PerLabel copies are written only after every read and rounding has succeeded,
            ' so a failed read leaves the previous display values in place.
            QCONS_GeneralePerLabel = QCONS_Generale
            QCONS_0_PerLabel = QCONS_0
            QCONS_1_PerLabel = QCONS_1
            QCONS_2_PerLabel = QCONS_2
            QCONS_3_PerLabel = QCONS_3

            QPROD_Generale_PerLabel = QPROD_Generale
            QPROD_1_PerLabel = QPROD_1
            QPROD_2_PerLabel = QPROD_2
            QPROD_3_PerLabel = QPROD_3
            QPROD_Par_PerLabel = QPROD_Par

        Catch ex As Exception
            ' Errors are not rethrown. The caller carries on and the failure appears only in
            ' scs.txt.
            SCS("Errore lettura LEGGO_PROCOM_GENERALE " & ex.Message)
        Finally
            ' Finally also runs after the early Exit Sub, so the shared reader and connection are
            ' closed on every path.
            If Not IsNothing(SQ_READ_DATI) Then
                SQ_READ_DATI.Close()
            End If
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the general reader, limited to rows whose DATE(DataOra) is today. It writes
    ''' QCONS_n_Gio directly plus the QPROD_TotGio and QCONS_TotGio sums.
    ''' </summary>
    Public Sub LEGGO_PROCON_GIORNALIERO()

        Dim DataIV As String

        Dim QCONS_0 As Double
        Dim QCONS_1 As Double
        Dim QCONS_2 As Double
        Dim QCONS_3 As Double

        Dim QPROD_0 As Double
        Dim QPROD_1 As Double
        Dim QPROD_2 As Double
        Dim QPROD_3 As Double


        ' The en-US culture keeps today's date as Gregorian yyyy-MM-dd digits to match DATE()
        ' output. Format with an empty pattern returns the string unchanged.
        DataIV = Format(DateTime.Now.ToString("yyyy-MM-dd", New CultureInfo("en-US")), "")

        Try

            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()

            SQ_CMD_DATI = New SQLiteCommand("SELECT COUNT(*) FROM DATI WHERE DATE(DataOra) = '" & DataIV & "'", SQ_CON_DATI)


            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()
            SQ_READ_DATI.Close()

            RecCount = SQ_CMD_DATI.ExecuteScalar

            ' With no rows today, the day totals are reset to zero so the display shows zeros
            ' rather than an earlier day's figures.
            If RecCount = 0 Then
                QCONS_0_Gio = 0
                QCONS_1_Gio = 0
                QCONS_2_Gio = 0
                QCONS_3_Gio = 0
                QCONS_TotGio = 0
                QPROD_TotGio = 0
                SQ_CON_DATI.Close()
                Exit Sub
            End If

            SQ_CON_DATI.Close()

            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()


            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand


            TalvezaQuery = "Select "

            ' Here the aliases are numbered from 0. QPIGS_21_Min goes to QPROD_0, QPIGS2_5_Min to
            ' QPROD_1 and QPIGS2_12_Min to QPROD_2, and ComodoQPROD_Par is read into QPROD_3.
            ' QPROD_TotGio therefore sums the same four columns as the general total.
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS_21_Min) as ComodoQPROD_0, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS2_5_Min) as ComodoQPROD_1, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS2_12_Min) as ComodoQPROD_2, "
            TalvezaQuery = TalvezaQuery & "SUM(QPIGS_PAR_W_Min) as ComodoQPROD_Par, "


            TalvezaQuery = TalvezaQuery & "SUM(QCONS_0_Min) as ComodoQCONS_0, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_1_Min) as ComodoQCONS_1, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_2_Min) as ComodoQCONS_2, "
            TalvezaQuery = TalvezaQuery & "SUM(QCONS_3_Min) as ComodoQCONS_3 "
            TalvezaQuery = TalvezaQuery & "FROM DATI "
            TalvezaQuery = TalvezaQuery & "WHERE DATE(DataOra) = '" & DataIV & "' ;"
            SQ_CMD_DATI.CommandText = TalvezaQuery
            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()

            Do While SQ_READ_DATI.Read

                QPROD_0 = SQ_READ_DATI("ComodoQPROD_0")

                QPROD_1 = SQ_READ_DATI("ComodoQPROD_1")
                QPROD_2 = SQ_READ_DATI("ComodoQPROD_2")
                QPROD_3 = SQ_READ_DATI("ComodoQPROD_Par")

                QCONS_0_Gio = SQ_READ_DATI("ComodoQCONS_0")
                QCONS_1_Gio = SQ_READ_DATI("ComodoQCONS_1")
                QCONS_2_Gio = SQ_READ_DATI("ComodoQCONS_2")
                QCONS_3_Gio = SQ_READ_DATI("ComodoQCONS_3")

            Loop


            QPROD_1 = Math.Round(QPROD_1, 1, MidpointRounding.AwayFromZero)
            QPROD_2 = Math.Round(QPROD_2, 1, MidpointRounding.AwayFromZero)
            QPROD_3 = Math.Round(QPROD_3, 1, MidpointRounding.AwayFromZero)


            QCONS_0_Gio = Math.Round(QCONS_0_Gio, 1, MidpointRounding.AwayFromZero)
            QCONS_1_Gio = Math.Round(QCONS_1_Gio, 1, MidpointRounding.AwayFromZero)
            QCONS_2_Gio = Math.Round(QCONS_2_Gio, 1, MidpointRounding.AwayFromZero)
            QCONS_3_Gio = Math.Round(QCONS_3_Gio, 1, MidpointRounding.AwayFromZero)

            ' The daily production total is the plain sum of the four parts, rounded once more to
            ' one decimal.
            QPROD_TotGio = QPROD_0 + QPROD_1 + QPROD_2 + QPROD_3

            QPROD_TotGio = Math.Round(QPROD_TotGio, 1, MidpointRounding.AwayFromZero)


            QCONS_TotGio = QCONS_0_Gio + QCONS_1_Gio + QCONS_2_Gio + QCONS_3_Gio


            QCONS_TotGio = Math.Round(QCONS_TotGio, 1, MidpointRounding.AwayFromZero)

            Dim NumeriGiornalieri As String = ""

            NumeriGiornalieri = NumeriGiornalieri & "TOTALI" & vbNewLine & vbNewLine
            NumeriGiornalieri = NumeriGiornalieri & QCONS_0_Gio & vbNewLine
            NumeriGiornalieri = NumeriGiornalieri & QCONS_1_Gio & vbNewLine
            NumeriGiornalieri = NumeriGiornalieri & QCONS_2_Gio & vbNewLine
            NumeriGiornalieri = NumeriGiornalieri & QCONS_3_Gio & vbNewLine

        Catch ex As Exception
            SCS("Errore lettura LEGGO_PROCON_GIORNALIERO " & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_DATI) Then
                SQ_READ_DATI.Close()
            End If
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Appends a timestamped line to scs.txt in FolderDb and does nothing when TipoCom = 3. It uses
    ''' file number 1, so it must not run while another FileOpen holds that number. WriteLine puts
    ''' quotation marks around the string it writes.
    ''' </summary>
    Public Sub SCS(Testo As String)

        If TipoCom = 3 Then Exit Sub

        Dim DataS As String = ""
        ' The it-IT culture with "G" gives a day-first date followed by a 24-hour time.
        DataS = Format(Now().ToString("G", New CultureInfo("it-IT")), "")

        FileOpen(1, FolderDb & "scs.txt", OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        WriteLine(1, DataS & " - " & Testo)
        FileClose(1)

    End Sub

    ' Log dei sottosistemi: come SCS, un file per ciascuno in FolderDb; non usa il file #1 perche'
    ' e' chiamato anche dai thread di lavoro, e non solleva mai errori.
    Private ReadOnly BloccoLogSottosistemi As New Object

    ''' <summary>
    ''' Shared writer for the per-subsystem logs. The lock serializes appends from several threads,
    ''' AppendAllText creates the file if it is missing, and every exception is swallowed. Like SCS,
    ''' it is skipped when TipoCom = 3.
    ''' </summary>
    Private Sub SCS_SU_FILE(NomeFile As String, Testo As String)
        If TipoCom = 3 Then Exit Sub
        Try
            SyncLock BloccoLogSottosistemi
                System.IO.File.AppendAllText(FolderDb & NomeFile, Now().ToString("G", New CultureInfo("it-IT")) & " - " & Testo & vbCrLf)
            End SyncLock
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each wrapper below only chooses a fixed file name in FolderDb and passes the text to
    ''' SCS_SU_FILE.
    ''' </summary>
    Public Sub SCS_EGO(Testo As String)
        SCS_SU_FILE("scs_ego.txt", Testo)
    End Sub

    Public Sub SCS_EQ(Testo As String)
        SCS_SU_FILE("scs_eq.txt", Testo)
    End Sub

    Public Sub SCS_TEMPRUM(Testo As String)
        SCS_SU_FILE("scs_temprum.txt", Testo)
    End Sub

    Public Sub SCS_PLURITEMP(Testo As String)
        SCS_SU_FILE("scs_pluritemp.txt", Testo)
    End Sub

    Public Sub SCS_BMV(Testo As String)
        SCS_SU_FILE("scs_bmv.txt", Testo)
    End Sub

    Public Sub SCS_LITIO(Testo As String)
        SCS_SU_FILE("scs_litio.txt", Testo)
    End Sub

    ' Comandi e risposte del minuto in corso; CANCELLA_VUM svuota il file ogni minuto.
    Public Sub VUM(Testo As String)
        SCS_SU_FILE("vum.txt", Testo)
    End Sub

    ' Con VerboseAbilitato = 1 registra comandi e risposte nella tabella VERBOSE del database di log.
    Public Sub VERBOSE(Testo As String)
        ' Inserts one row per call on a connection opened and closed inside the call, after first
        ' calling CREA_FILE_MIVOBEX_LOG. The values go in as parameters, so quotes in the text
        ' need no escaping. Any failure is sent to SCS instead of the caller.
        Dim Connessione As SQLiteConnection = Nothing
        Try
            CREA_FILE_MIVOBEX_LOG()
            Connessione = New SQLiteConnection(File_DB_LOG)
            Connessione.Open()
            Dim Comando As SQLiteCommand = Connessione.CreateCommand
            Comando.CommandText = "INSERT INTO VERBOSE (Verbose_DataOra, Verbose_Testo) VALUES (@DataOra, @Testo);"
            ' The timestamp uses yyyy-MM-dd HH:mm:ss with en-US, so rows sort by time as text.
            Comando.Parameters.AddWithValue("@DataOra", Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")))
            ' Strings.Left keeps at most the first 200 characters and leaves shorter text
            ' unchanged.
            Comando.Parameters.AddWithValue("@Testo", Strings.Left(Testo, 200))
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            SCS("VERBOSE - " & ex.Message)
        Finally
            If Not IsNothing(Connessione) Then Connessione.Close()
        End Try
    End Sub

End Module
