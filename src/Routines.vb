' Keeps one row per calendar day in the SQLite PICCHI table and provides a few system and network
' checks used by the rest of the program. For the daily peak values, the existence check creates
' today's zero-filled row, and LEGGI_PICCHI_GIORNALIERI and REGISTRA_PICCHI_GIORNALIERI then copy
' that row to and from module-level peak variables. The flag RecordPicchiDiOggiEsistente is set to
' 1 only after an insert, so while it stays 0 every read or write first repeats the existence
' check. Each database routine opens a new connection into the shared SQ_CON_DATI/SQ_CMD_DATI
' fields and closes it before returning. The remaining routines read the UTC offset, inspect the
' Windows time service settings, open addresses with the system handler, and set the local-network
' and internet availability flags.
Imports Finisar.SQLite
Imports System
Imports System.Net
Imports System.Data
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Globalization
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Threading.WaitHandle

Partial Module Routines

    'IMPORTA A RUNTIME LE DLL NECESSARIE PER GESTIONI SPECIALI

    <System.Runtime.InteropServices.DllImport("gdi32", EntryPoint:="AddFontResource")>
    Public Function AddFontResource(ByVal lpFileName As String) As Integer
    End Function

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage")>
    Public Function SendMessage(ByVal hWnd As Integer, ByVal Msg As UInt32, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function


    <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="WriteProfileString", SetLastError:=True)>
    Public Function WriteProfileString(ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Integer
    End Function

    Public Function GetEncodedText() As String

    End Function


    Public Sub CONTROLLO_ESISTENZA_RECORD_GIORNO_CORRENTE_NEI_PICCHI_GIORNALIERI() 'record del giorno di oggi nella tabella dei Picchi

        'estrapolo la data di oggi per cercare il record del giorno corrente 
        Dim DataOggi As String

        ' The en-US yyyy-MM-dd text is the same key that the read and update routines build, so
        ' all three routines address the same PICCHI row.
        DataOggi = Format(Date.Now.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")

        'INIZIALIZZA IL DB
        SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)

        Dim RecordEsistente As Integer

        Try
            SQ_CON_DATI.Open()

            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand
            ' EXISTS returns 1 or 0 no matter how many rows share the date, so the later
            ' ExecuteScalar result can be compared directly with 0.
            SQ_CMD_DATI.CommandText = "SELECT EXISTS(SELECT * FROM PICCHI WHERE Picchi_Giorno = '" & DataOggi & "')"
            SQ_CMD_DATI.ExecuteNonQuery()

            RecordEsistente = Convert.ToInt32(SQ_CMD_DATI.ExecuteScalar())

            ' When today's row is missing, it is created with every time set to '00:00' and every
            ' value set to 0. Later peak updates then only need UPDATE ... WHERE Picchi_Giorno.
            If RecordEsistente = 0 Then

                Debug.Print("il record dei picchi di oggi non esiste - ne creo uno vuoto")
                SCS("il record dei picchi di oggi non esiste - ne creo uno vuoto")

                'CREO IL NUOVO RECORD BASE 
                SQ_CMD_DATI.CommandText = "INSERT INTO PICCHI ("
                SQ_CMD_DATI.CommandText &= "Picchi_Giorno, "

                SQ_CMD_DATI.CommandText &= "Picchi_1_W_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_1_W_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_1_V_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_1_V_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_2_W_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_2_W_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_2_V_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_2_V_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_3_W_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_3_W_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_3_V_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_3_V_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_P_W_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_P_W_Val, "

                SQ_CMD_DATI.CommandText &= "Picchi_P_V_Ora, "
                SQ_CMD_DATI.CommandText &= "Picchi_P_V_Val "

                ' The column list names the day plus 8 time/value pairs, 17 columns in all. The
                ' four VALUES lines below each supply 2 pairs, giving 8 pairs, so both lists must
                ' change together.
                SQ_CMD_DATI.CommandText &= ") VALUES ("
                SQ_CMD_DATI.CommandText &= "'" & DataOggi & "',"

                SQ_CMD_DATI.CommandText &= "'00:00',0,'00:00',0,"
                SQ_CMD_DATI.CommandText &= "'00:00',0,'00:00',0,"

                SQ_CMD_DATI.CommandText &= "'00:00',0,'00:00',0,"
                SQ_CMD_DATI.CommandText &= "'00:00',0,'00:00',0"

                SQ_CMD_DATI.CommandText &= ");"

                SQ_CMD_DATI.ExecuteNonQuery()

                RecordPicchiDiOggiEsistente = 1

            End If

        Catch ex As Exception
            ' Failures are only logged, so the caller continues without today's row and the flag
            ' stays unchanged.
            SCS("CONTROLLO_ESISTENZA_RECORD_GIORNO_CORRENTE_NEI_PICCHI_GIORNALIERI - " & ex.Message)
        End Try

        If Not IsNothing(SQ_CON_DATI) Then SQ_CON_DATI.Close()

    End Sub

    Public Sub LEGGI_PICCHI_GIORNALIERI()

        'contesto la presenza del record giornaliero 
        If RecordPicchiDiOggiEsistente = 0 Then CONTROLLO_ESISTENZA_RECORD_GIORNO_CORRENTE_NEI_PICCHI_GIORNALIERI()

        'estrapolo la data di oggi per cercare il record del giorno corrente 
        Dim DataOggi As String

        DataOggi = Format(Date.Now.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")

        'INIZIALIZZA IL DB
        SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)

        SQ_CON_DATI.Open()
        ' The date is embedded in the SQL text, so its format must stay identical to the format
        ' used when the row was inserted.
        SQ_CMD_DATI = New SQLiteCommand("SELECT * FROM PICCHI WHERE Picchi_Giorno = '" & DataOggi & "'", SQ_CON_DATI)
        Try
            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()
        Catch
            SQ_CON_DATI.Close()
            ' If the query itself fails, the connection is closed and the exception passes to the
            ' caller instead of being shown.
            Throw
        End Try

        Try
            ' When no row matches, the loop never runs and the peak variables keep their previous
            ' values. If several rows carry the same date, the last row read decides.
            While SQ_READ_DATI.Read

                PiccoGiorno = SQ_READ_DATI.Item("Picchi_Giorno")

                OrarioPiccoWattGiorno_Reg_1 = SQ_READ_DATI.Item("Picchi_1_W_Ora")
                PiccoWattGiorno_Reg_1 = SQ_READ_DATI.Item("Picchi_1_W_Val")

                OrarioPiccoVoltGiorno_Reg_1 = SQ_READ_DATI.Item("Picchi_1_V_Ora")
                PiccoVoltGiorno_Reg_1 = SQ_READ_DATI.Item("Picchi_1_V_Val")

                OrarioPiccoWattGiorno_Reg_2 = SQ_READ_DATI.Item("Picchi_2_W_Ora")
                PiccoWattGiorno_Reg_2 = SQ_READ_DATI.Item("Picchi_2_W_Val")

                OrarioPiccoVoltGiorno_Reg_2 = SQ_READ_DATI.Item("Picchi_2_V_Ora")
                PiccoVoltGiorno_Reg_2 = SQ_READ_DATI.Item("Picchi_2_V_Val")

                OrarioPiccoWattGiorno_Reg_3 = SQ_READ_DATI.Item("Picchi_3_W_Ora")
                PiccoWattGiorno_Reg_3 = SQ_READ_DATI.Item("Picchi_3_W_Val")

                OrarioPiccoVoltGiorno_Reg_3 = SQ_READ_DATI.Item("Picchi_3_V_Ora")
                PiccoVoltGiorno_Reg_3 = SQ_READ_DATI.Item("Picchi_3_V_Val")

                OrarioPiccoWattGiorno_Parallelo = SQ_READ_DATI.Item("Picchi_P_W_Ora")
                PiccoWattGiorno_Parallelo = SQ_READ_DATI.Item("Picchi_P_W_Val")

                OrarioPiccoVoltGiorno_Parallelo = SQ_READ_DATI.Item("Picchi_P_V_Ora")
                PiccoVoltGiorno_Parallelo = SQ_READ_DATI.Item("Picchi_P_V_Val")


            End While
        Catch ex As Exception
            ' Conversion errors while copying columns are shown to the user but not rethrown.
            MessageBox.Show("Errore su LEGGI_PICCHI_GIORNALIERI " & vbCrLf & Now & vbCrLf & ex.Message)
        End Try

        If Not IsNothing(SQ_READ_DATI) Then SQ_READ_DATI.Close()
        If Not IsNothing(SQ_CON_DATI) Then

            SQ_CON_DATI.Close()

        End If



    End Sub

    Public Sub REGISTRA_PICCHI_GIORNALIERI()

        ' For this exact SerialNumber, the routine returns before touching the database.
        If SerialNumber = "92931807100061" Then Exit Sub

        'contesto la presenza del record giornaliero 
        If RecordPicchiDiOggiEsistente = 0 Then CONTROLLO_ESISTENZA_RECORD_GIORNO_CORRENTE_NEI_PICCHI_GIORNALIERI()

        Try

            'estrapolo la data di oggi per cercare il record del giorno corrente 
            Dim DataOggi As String

            DataOggi = Format(Date.Now.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")

            'INIZIALIZZA IL DB
            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            SQ_CON_DATI.Open()
            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand()

            ' Rewrites all 16 peak columns of today's row from the current variables. If no row
            ' has today's date, the UPDATE matches nothing and no error is raised.
            SQ_CMD_DATI.CommandText = "UPDATE PICCHI SET "

            SQ_CMD_DATI.CommandText &= "Picchi_1_W_Ora = '" & OrarioPiccoWattGiorno_Reg_1 & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_1_W_Val = " & PiccoWattGiorno_Reg_1 & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_1_V_Ora = '" & OrarioPiccoVoltGiorno_Reg_1 & "', "
            ' Volt values are formatted with en-US, so a value such as 231.5 is written with a
            ' point. A comma-decimal culture would produce 231,5, which SQL would read as two
            ' items.
            SQ_CMD_DATI.CommandText &= "Picchi_1_V_Val = " & PiccoVoltGiorno_Reg_1.ToString(New System.Globalization.CultureInfo("en-US")) & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_2_W_Ora = '" & OrarioPiccoWattGiorno_Reg_2 & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_2_W_Val = " & PiccoWattGiorno_Reg_2 & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_2_V_Ora = '" & OrarioPiccoVoltGiorno_Reg_2 & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_2_V_Val = " & PiccoVoltGiorno_Reg_2.ToString(New System.Globalization.CultureInfo("en-US")) & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_3_W_Ora = '" & OrarioPiccoWattGiorno_Reg_3 & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_3_W_Val = " & PiccoWattGiorno_Reg_3 & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_3_V_Ora = '" & OrarioPiccoVoltGiorno_Reg_3 & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_3_V_Val = " & PiccoVoltGiorno_Reg_3.ToString(New System.Globalization.CultureInfo("en-US")) & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_P_W_Ora = '" & OrarioPiccoWattGiorno_Parallelo & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_P_W_Val = " & PiccoWattGiorno_Parallelo & ", "

            SQ_CMD_DATI.CommandText &= "Picchi_P_V_Ora = '" & OrarioPiccoVoltGiorno_Parallelo & "', "
            SQ_CMD_DATI.CommandText &= "Picchi_P_V_Val = " & PiccoVoltGiorno_Parallelo.ToString(New System.Globalization.CultureInfo("en-US")) & " "

            SQ_CMD_DATI.CommandText &= "WHERE Picchi_Giorno = '" & DataOggi & "'"
            ' Any exception here, including one from building the text, is logged and the
            ' connection is then closed below.
            SQ_CMD_DATI.ExecuteNonQuery()

        Catch ex As Exception
            SCS("REGISTRA_PICCHI_GIORNALIERI " & ex.Message)
        End Try

        If Not IsNothing(SQ_CON_DATI) Then

            SQ_CON_DATI.Close()

        End If


    End Sub

    Public Sub UTC_OFFSET()
        ' Create a TimeZone object to locate the TimeZone class.
        Dim tz As TimeZone = TimeZone.CurrentTimeZone

        ' Find the time zone of the system and display it.
        Dim dt As DateTime = DateTime.Now
        ' The offset is taken for the current moment, so it already includes daylight saving when
        ' that is in effect.
        Dim utcOffset As TimeSpan = tz.GetUtcOffset(dt)

        Dim offsetH As Integer = utcOffset.Hours
        Dim offsetM As Integer = utcOffset.Minutes

        ' TotalMinutes carries the sign and the whole offset. For example, +2 h gives 120 and -3 h
        ' 30 min gives -210.
        UTC_Offset_TotMin = utcOffset.TotalMinutes

        Debug.Print("Minuti totali di offset UTC : " & UTC_Offset_TotMin)

    End Sub

    Public Sub TZPEPPE()

        Debug.Print("This example of selected TimeZone class elements generates the following " & vbCrLf & _
            "output, which varies depending on the time zone in which it is run." & vbCrLf)

        ' Create a TimeZone object to locate the TimeZone class.
        Dim tz As TimeZone = TimeZone.CurrentTimeZone

        ' Find the time zone of the system and display it.
        Dim dt As DateTime = DateTime.Now
        Dim year As Integer = dt.Year
        ' Writes only diagnostic text to the debug output; no program state is changed.
        Debug.Print("{0,-30}{1}", "Standard time name:", tz.StandardName)
        Debug.Print("{0,-30}{1}", "Daylight saving time name:", tz.DaylightName)
        Debug.Print(vbCrLf & "{0,-30}{1:yyyy-MM-dd HH:mm}", "Current date and time:", dt)
        Debug.Print("{0,-30}{1}", "Daylight saving time?",
            tz.IsDaylightSavingTime(dt))

        Dim utc As DateTime = tz.ToUniversalTime(dt)
        Dim utcOffset As TimeSpan = tz.GetUtcOffset(dt)
        Debug.Print("{0,-30}{1:yyyy-MM-dd HH:mm}", "Coordinated Universal Time:", utc)
        Debug.Print("{0,-30}{1}", "UTC offset:", utcOffset)

        ' Display the daylight saving time values for this year.
        Dim daylightTime As DaylightTime = tz.GetDaylightChanges(year)
        Debug.Print(vbCrLf & "Daylight saving time for year {0}:", year)
        Debug.Print("{0:yyyy-MM-dd HH:mm} to {1:yyyy-MM-dd HH:mm}, delta: {2}",
            daylightTime.Start, daylightTime.End, daylightTime.Delta)



        End

    End Sub

    Public Sub NTP_FLAGGATO()

        ' Starts empty so that, if no Parameters subkey is found, the logged type is blank. In
        ' that case NtpNonConfigurato stays 0 and no prompt appears.
        NTPflaggato = String.Empty
        Dim NtpNonConfigurato As Integer = 0

        ' If the W32time key is absent, OpenSubKey returns Nothing and GetSubKeyNames throws, with
        ' no handler in this routine.
        Using localKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Currentcontrolset\Services\W32time\")

            For Each subKeyName As String In localKey.GetSubKeyNames()

                ' StartsWith is case-sensitive and matches any subkey whose name begins with
                ' Parameters. When more than one matches, the last one read decides.
                If subKeyName.StartsWith("Parameters") Then

                    Dim subKey As RegistryKey = localKey.OpenSubKey(subKeyName)
                    NTPflaggato = subKey.GetValue("Type", "").ToString()
                    subKey.Close()

                    ' Only NoSync and unknown types count as not configured. Nt5DS and NTP both
                    ' count as synchronised.
                    Select Case NTPflaggato
                        Case "NoSync"
                            NTPflaggato = "NoSync - non configurato"
                            NtpNonConfigurato = 1
                        Case "Nt5DS"
                            NTPflaggato = "Nt5DS - configurato in gerarchia"
                            NtpNonConfigurato = 0
                        Case "NTP"
                            NTPflaggato = "NTP - configurato manualmente"
                            NtpNonConfigurato = 0
                        Case Else
                            NTPflaggato = "indefinito"
                            NtpNonConfigurato = 1
                    End Select


                End If


            Next

        End Using

        SCS("tipo di TimeServer :  " & NTPflaggato)

        If NtpNonConfigurato = 1 Then
            ' The message is assembled from EticMain entries 84 to 88. Answering Yes opens the
            ' information page through APRI_CON_SISTEMA.
            Dim answer As DialogResult = MessageBox.Show(EticMain(84) & vbCrLf & vbCrLf & EticMain(85) & vbCrLf & EticMain(86) & vbCrLf & vbCrLf & EticMain(87) & vbCrLf & EticMain(88), VersioneCompleta, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If answer = DialogResult.Yes Then
                APRI_CON_SISTEMA("http://www.produttore.example/infoNTP")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens an address or a file with the system's handler: on Windows through the shell, or with
    ''' ProgrammaWindows when one is given; elsewhere through xdg-open.
    ''' </summary>
    Public Sub APRI_CON_SISTEMA(ByVal Destinazione As String, Optional ByVal ProgrammaWindows As String = "")
        ' The quotes keep a destination containing spaces together as a single argument for
        ' xdg-open.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then
            ' The program's paths use backslashes, which only Windows reads as separators.
            Process.Start("xdg-open", Chr(34) & Destinazione.Replace("\", "/") & Chr(34))
        ElseIf ProgrammaWindows <> "" Then
            ' The destination is passed as the argument of the chosen program rather than opened
            ' by its file association.
            Process.Start(ProgrammaWindows, Destinazione)
        Else
            ' With no program given, the shell picks the handler from the destination itself, such
            ' as a browser for an address.
            Process.Start(Destinazione)
        End If
    End Sub

    Public Sub SYSTEM_DIR()

        ' Shows the Windows system folder path to the user and changes no state.
        Dim systemDirectory As String = Environment.SystemDirectory

        MsgBox("systemDirectory " & systemDirectory)


    End Sub

    Public Sub CONTROLLO_RETE_LOCALE_DISPONIBILE()

        'TELECAMERE IP DEVE TROVARE LA RETE LOCALE !
        If TipoCom = 3 Then
            ' Returns at once without testing the network.
            Rete_LOCALE_Disponibile = True
            Exit Sub
        End If


        ' The flag is reset first, so if the availability query throws, the result stays False.
        Rete_LOCALE_Disponibile = False

        Try
            ' IsAvailable reports whether any network connection is up, which does not prove that
            ' the internet is reachable.
            Rete_LOCALE_Disponibile = My.Computer.Network.IsAvailable
        Catch ex As Exception
            Rete_LOCALE_Disponibile = False
        End Try

    End Sub

    Public Sub CONTROLLO_RETE_INTERNET_DISPONIBILE()

        'TELECAMERE IP DEVE TROVARE LA RETE LOCALE !
        If TipoCom = 3 Then
            ' Skips both tests below and reports the internet as reachable.
            Rete_INTERNET_Disponibile = True
            Exit Sub
        End If

        Try

            Using client = New WebClient()
                ' Test A counts a successfully opened response stream as proof of internet access.
                ' Its content is never read.
                Using stream = client.OpenRead("http://www.google.com")
                    ' The log entry is written only when the state changes from unavailable to
                    ' available. Otherwise a reminder is logged only when the minute is 0 or 30.
                    If Not Rete_INTERNET_Disponibile Then
                        SCS("internet disponibile - TEST_A")
                        Rete_INTERNET_Disponibile = True
                        Exit Sub
                    Else
                        If Now.Minute = 0 Or Now.Minute = 30 Then
                            SCS("check 30 min internet disponibile - TEST_A")
                        End If
                        ' Leaving here skips Test B, which runs only after Test A has failed.
                        Exit Sub
                    End If
                End Using
            End Using

        Catch

            ' The flag is cleared before Test B, so Test B alone decides the final result.
            Rete_INTERNET_Disponibile = False
            SCS("internet NON disponibile - TEST_A : provo TEST_B")

        End Try

        ' This point is reached only through the Catch above, so the flag is always False here.
        If Not Rete_INTERNET_Disponibile Then

            Try
                ' Waits up to 1000 ms. Ping returns False on no reply without throwing; the Catch
                ' handles only errors such as a failed name lookup.
                ' A name pointed at this machine (the servers' stand-in) answers the ping even with
                ' the stand-in stopped, so only the download counts for it.
                Rete_INTERNET_Disponibile = Not IPAddress.IsLoopback(Dns.GetHostAddresses("www.google.com")(0)) AndAlso My.Computer.Network.Ping("www.google.com", 1000)

                ' These log lines are written whatever the ping returned.
                If Now.Minute = 0 Or Now.Minute = 30 Then
                    SCS("check 30 min internet disponibile - TEST_B")
                Else
                    SCS("internet disponibile - TEST_B")
                End If
            Catch ex As Exception
                ' Any lookup or ping exception leaves the internet marked unavailable until the
                ' next call.
                Rete_INTERNET_Disponibile = False
                SCS("internet NON disponibile  TEST_B : definitivo NO INTERNET")
            End Try

        End If


    End Sub

End Module
