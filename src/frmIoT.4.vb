' Builds and sends the status of the numbered Viator units and checks the reachability of the
' numbered switch devices. AZIONE_VIATOR_INVIO turns the current power readings into a two-letter
' overload code and a long tagged display string. It passes both to INVIA_WEB_INFO_VIATOR, which
' sends them as the path of a hand-built HTTP GET over TCP, and then to STATO_VIATOR_ON, which
' maps them to LED and label colours. The overload delay depends on the start time I_I_V and the
' flag GiaPassatoPerInizioIsteresiViator, which persist between calls, so the method must be
' called repeatedly for the delay to elapse. The switch routines test enablement, ping or TCP
' reachability and record the results in per-index colour and status arrays.
Imports Microsoft.Win32
Imports System
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Impostazioni.Variabili
Imports Impostazioni.Costanti
Imports System.Management
Imports System.Xml
Imports System.Drawing
Imports System.Text
Imports System.Net.Sockets
Imports Impostazioni.Variabili.SER_Mod
Imports Impostazioni.Variabili.Elaborazione
Imports Impostazioni.Variabili.Lingue
Imports Impostazioni.Variabili.Comandi_108
Imports Impostazioni.Variabili.Comandi_104
Imports Impostazioni.Variabili.Dispositivi_I2C
Imports Impostazioni.Variabili.Termometri
Imports Impostazioni.Variabili.Configurazione_Remoto_Mz
Imports Impostazioni.Variabili.Ripartizioni_Energia
Imports Impostazioni.Variabili.Contatori
Imports Impostazioni.Variabili.Orari
Imports Impostazioni.Variabili.Meteo
Imports Impostazioni.Variabili.Eventi
Imports Impostazioni.Variabili.Sonoff
Imports Impostazioni.Variabili.Sennheiser_07
Imports Impostazioni.Variabili.Btc_Usd
Imports Impostazioni.Variabili.Sds_Lct
Imports Impostazioni.Variabili.Solare
Imports Impostazioni.Variabili.MODUS
Imports Impostazioni.Variabili.Stagioni_anno
Imports Impostazioni.Variabili.Rete_LCT_COMANDI
Imports Impostazioni.Variabili.TCP_UDP
Imports Impostazioni.Variabili.Micro
Imports Impostazioni.Variabili.Colori
Imports Impostazioni.Variabili.Dati_Cliente
Imports Impostazioni.Variabili.Web
Imports Impostazioni.Variabili.Etichette

Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form


#Region "Azioni Viator"

    ''' <summary>
    ''' Called once per cycle for one unit. The overload code ends as "NN" when the load is below
    ''' the threshold or the delay has not elapsed. It is "OO" when the load has been at or above
    ''' the threshold for VIATOR_Isteresi seconds, and "PP" when it has also reached 500 above the
    ''' threshold.
    ''' </summary>
    Sub AZIONE_VIATOR_INVIO(ByVal NumeroViatorDaComandare As Integer)

        ' The load compared everywhere in this method is the sum QPIGS_7 + QPGS_1_K.
        If (QPIGS_7 + QPGS_1_K >= VIATOR_SogliaWatt) Then

            ' Only the first pass above the threshold records the start time; later passes keep
            ' it, so the elapsed time grows across calls.
            If GiaPassatoPerInizioIsteresiViator = 0 Then
                I_I_V = Now
                GiaPassatoPerInizioIsteresiViator = 1
            End If

            ' Example: with VIATOR_Isteresi = 10, a call 4 s after I_I_V still gives "NN", and
            ' calls from 10 s on give "OO" or "PP".
            If (DateDiff("s", I_I_V, Now) >= VIATOR_Isteresi) Then

                VIATOR_Sovraccarico = "OO"
                ' Example: with a threshold of 3000, a load of 3400 gives "OO", and a load of 3500
                ' or more gives "PP".
                If Not (QPIGS_7 + QPGS_1_K < VIATOR_SogliaWatt + 500) Then
                    VIATOR_Sovraccarico = "PP"
                End If

                ColoreLabelViatorSogliaWatt_Back = Rosso
                ColoreLabelViatorSogliaWatt_Fore = Bianco

            Else

                VIATOR_Sovraccarico = "NN"
                ColoreLabelViatorSogliaWatt_Back = Bianco
                ColoreLabelViatorSogliaWatt_Fore = Nero

            End If

        End If

        ' Dropping below the threshold clears the flag, so the next excursion restarts the delay
        ' from zero.
        If QPIGS_7 + QPGS_1_K < VIATOR_SogliaWatt Then
            VIATOR_Sovraccarico = "NN"
            ColoreLabelViatorSogliaWatt_Back = Bianco
            ColoreLabelViatorSogliaWatt_Fore = Nero
            GiaPassatoPerInizioIsteresiViator = 0
        End If

        ' The overload test button forces "OO" after the threshold logic, overriding whatever that
        ' logic set.
        If Provenienza = "PULSANTE_TEST_OVERLOAD_VIATOR" Then
            VIATOR_Sovraccarico = "OO"
            ColoreLabelViatorSogliaWatt_Back = Rosso
            ColoreLabelViatorSogliaWatt_Fore = Bianco
        End If


        VIATOR_Stringa_LED = String.Empty
        VIATOR_Stringa_DISPLAY = String.Empty

        ' Each display field is a fixed tag followed by its value. Format pads with zeros but
        ' never truncates, so 123456 with mask "00000" stays six digits and lengthens the string.
        If QPIGS_22 = 1 Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "FF1"
        Else
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "FF0"
        End If

        ' Example: a load of 1234 is sent as "CC01234".
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "CC" & Format((QPIGS_7 + QPGS_1_K), "00000")
        ' With ImpiantoParallelo 0 the DD field is QPIGS_8 alone; with 1 it is the mean of QPIGS_8
        ' and QPGS_1_L. Any other value omits DD entirely.
        If ImpiantoParallelo = 0 Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "DD" & Format((QPIGS_8), "000")
        End If
        If ImpiantoParallelo = 1 Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "DD" & Format(((QPIGS_8 + QPGS_1_L) / 2), "000")
        End If
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "HH" & Format((QPIGS_15_INT), "000")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "II" & Format((QPIGS_21_TOT + QPIGS_PAR_W), "00000")
        ' ================================================================================================================
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "JJ" & Format(((QPIGS_14_TreRegolatori + QPGS_1_a) * 10), "000")
        ' ================================================================================================================
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "TT" & Format((QPIGS_13), "000")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "XX" & Format((QPIGS_11 + QPIGS_PAR_AC), "00")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "YY" & Format((QPIGS_17), "00")
        ' VV joins a two-digit integer part and a one-digit decimal part, e.g. 52 and 4 give
        ' "VV524".
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "VV" & Format((QPIGS_10_INT), "00") & Format((QPIGS_10_DEC), "0")


        If Rete_INTERNET_Disponibile = True Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "WW1"
        Else
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "WW0"
        End If

        'ViatorDisplayEn

        If TraliccioNero_VISIBILE = True Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "EN1"
        Else
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "EN0"
        End If

        ' Padding with 20 spaces first lets Substring(0, 12) succeed when WebNome is shorter than
        ' 12 characters; longer names are cut to 12.
        Dim SerialeInverterSuMain As String = WebNome & StrDup(20, " ")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "KK" & String.Format("{0,-12}", SerialeInverterSuMain.Substring(0, 12))

        Dim SerialeInverterSuMainLibero As String

        ' ================================================================================================
        If SogliaC_BatteriaRossa = 1 Then

            ' The label is right-aligned in 12 characters by prefixing spaces, e.g. a 5-character
            ' label gets 7 leading spaces.
            SerialeInverterSuMainLibero = StrDup(12 - Len(EticSetup(32)), " ") & EticSetup(32)
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "SS" & String.Format("{0,-12}", SerialeInverterSuMainLibero.Substring(0, 12))

        Else

            ' Otherwise SS carries TipoDiCaricoPerViatorDisplay unpadded, at whatever length it
            ' has.
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "SS" & TipoDiCaricoPerViatorDisplay

        End If
        ' ================================================================================================

        Dim GioArabo As String = ""
        ' Day and month names follow the current culture. The day name is cut to three letters and
        ' capitalised, giving a field shaped like "GG" + day + " " + dd + " " + month + " - " +
        ' HH:mm.
        GioArabo = Format(Now, "dddd")
        GioArabo = GioArabo.Substring(0, 3)
        GioArabo = StrConv(GioArabo, vbProperCase)
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "GG" & GioArabo & " "

        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & Format(Now, "dd")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & " "

        Dim NomeMese As String = ""
        NomeMese = StrConv(Format(Now, "MMM"), vbProperCase)
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & NomeMese


        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & " - "
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & Format(Now, "HH:mm")

        ' Display settings follow, each as a tag and a one- or two-digit value.
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "LUM" & Format(ViatorDisplayLum, "0")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "OIN" & Format(ViatorDisplayOin, "00")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "OFI" & Format(ViatorDisplayOfi, "00")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "LED" & Format(ViatorDisplayLed, "0")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "ROT" & Format(ViatorDisplayRot, "0")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "BUZ" & Format(ViatorDisplayBuz, "0")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "FLE" & Format(ViatorDisplayFloatLed, "0")
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "L22" & Format(ViatorDisplayLed220, "0")

        Dim ProduzioneGiornaliera As String
        Dim AssorbimentoDaReteGiornaliero As String
        Dim AssorbimentoDaReteMensile As String
        Dim AssorbimentoDaReteAnnuale As String
        Dim AssorbimentoDaRetePluriennale As String
        Dim AssorbimentoDaBatteriaUtility As String

        Dim stringFormat As String
        stringFormat = "0000000000"
        ' Each energy total is multiplied by 10 and truncated by Int to keep one decimal, then
        ' padded to ten digits. For example, 12.37 becomes 123 and is sent as "0000000123".
        ProduzioneGiornaliera = Int(QPROD_TotGio * 10).ToString(stringFormat)
        AssorbimentoDaReteGiornaliero = Int(QCONS_TotGio * 10).ToString(stringFormat)
        AssorbimentoDaReteMensile = Int(QCONS_1_Gio * 10).ToString(stringFormat)
        AssorbimentoDaReteAnnuale = Int(QCONS_2_Gio * 10).ToString(stringFormat)
        AssorbimentoDaRetePluriennale = Int(QCONS_3_Gio * 10).ToString(stringFormat)
        AssorbimentoDaBatteriaUtility = Int(QCONS_0_Gio * 10).ToString(stringFormat)

        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCA" & ProduzioneGiornaliera
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCB" & AssorbimentoDaReteGiornaliero
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCC" & AssorbimentoDaReteMensile
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCD" & AssorbimentoDaReteAnnuale
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCE" & AssorbimentoDaRetePluriennale
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "PCF" & AssorbimentoDaBatteriaUtility

        ' TP1 folds one decimal of the temperature into the integer, e.g. 21.5 is sent as
        ' "TP1215".
        VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "TP1" & Format((Temprum_Tem * 10), "000")

        ViatorDisplaySonoff = String.Empty
        ' The four switch states are concatenated as digits, e.g. "0100". Parsing gives 100, which
        ' only tests that some digit is non-zero; the original four-character text is what gets
        ' appended. A non-numeric state makes Int32.Parse throw, and this method does not catch
        ' it.
        For IndexS As Integer = 1 To 4
            ViatorDisplaySonoff = ViatorDisplaySonoff & Trim(SONOFF_Stato(IndexS)).ToString
        Next
        Dim ValoreBinario As Integer
        ValoreBinario = Int32.Parse(ViatorDisplaySonoff)
        If ValoreBinario > 0 Then
            VIATOR_Stringa_DISPLAY = VIATOR_Stringa_DISPLAY & "SON" & ViatorDisplaySonoff
        End If

        ' VERIFICO QUALI VIATOR SONO ABILITATI AL DISPLAY
        If ViatorDisplayUtenteAbilitato.Length > 0 Then
            ' The unit number is searched as text inside the enabled list; if it is absent, or the
            ' list is empty, the display string is cleared and only the LED code is sent. The
            ' search is a plain substring match, so a list "13" also matches units 1 and 3.
            Dim PosizioneTrovata As Integer = InStr(ViatorDisplayUtenteAbilitato, Trim(Str(NumeroViatorDaComandare)))

            If PosizioneTrovata = 0 Then
                VIATOR_Stringa_DISPLAY = ""
            End If
        Else
            VIATOR_Stringa_DISPLAY = ""
        End If

        ' The LED part is the mode text followed by the two-letter overload code, and it precedes
        ' the display string in the request path.
        VIATOR_Stringa_LED = VIATOR_InverterMode & VIATOR_Sovraccarico
        INVIA_WEB_INFO_VIATOR(NumeroViatorDaComandare, VIATOR_Stringa_LED, VIATOR_Stringa_DISPLAY)

        ' STATO_VIATOR_ON runs after the send whether or not the unit answered.
        STATO_VIATOR_ON(VIATOR_InverterMode, VIATOR_Sovraccarico)

    End Sub

    ''' <summary>
    ''' Sends both strings to the IP and port typed for this unit. A unit that does not accept the
    ''' connection within one second is coloured purple/lavender as offline.
    ''' </summary>
    Sub INVIA_WEB_INFO_VIATOR(ByVal NumeroViatorDaComandare As Integer, ByVal Stringa_Viator_Led As String, ByVal Stringa_Viator_Display As String)

        ' Without a local network nothing is attempted and the unit's colours are left as they
        ' were.
        If Not Rete_LOCALE_Disponibile Then Exit Sub

        Threading.Thread.Sleep(50)

        Dim clientc As New TcpClient()
        Dim ClientStreamc As NetworkStream
        Dim cmd_inviato As String

        Dim answer As String = ""
        Dim bytesRead As Int32
        ' VB array bounds are inclusive, so this buffer holds 1025 bytes, the most a single Read
        ' below can take.
        Dim Buffer(1024) As Byte

        Const crlf1 As String = vbCr & vbLf

        Try

            ' Commands stay disabled while connecting. Each exit path re-enables them exactly
            ' once, because the Exit Sub inside Try skips the call after End Try.
            SPEGNE_COMANDI_DURANTE_DI_CONNESSIONE()

            Dim asincrounC As IAsyncResult = clientc.BeginConnect(Viator_TextIp(NumeroViatorDaComandare).Text, CInt(Viator_TextPorta(NumeroViatorDaComandare).Text), Nothing, Nothing)
            ' WaitOne returns after at most one second even if the connect is still pending, so
            ' Connected is tested rather than the wait result.
            asincrounC.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))


            If clientc.Connected = False Then
                clientc.Close()
                Colore_InRete_Viator_Border(NumeroViatorDaComandare) = Viola
                Colore_InRete_Viator_Fill(NumeroViatorDaComandare) = ViolettoLavanda
                RIACCENDE_COMANDI_DOPO_CONNESSIONE()
                Exit Sub
            End If

            ClientStreamc = clientc.GetStream()

            ' The LED and display parts are joined with no separator, so the receiver must split
            ' them by their fixed tags; the final blank line ends the headers.
            cmd_inviato = "GET /" & Stringa_Viator_Led & Stringa_Viator_Display & " HTTP/1.1" & crlf1
            cmd_inviato = cmd_inviato & "Accept: text/html, application/xhtml+xml, */*" & crlf1
            cmd_inviato = cmd_inviato & "Accept: text/html" & crlf1
            cmd_inviato = cmd_inviato & "User-Agent: Mozilla/5.0 (Windows NT 6.1; WOW64; Trident/7.0; rv:11.0) like Gecko" & crlf1
            cmd_inviato = cmd_inviato & "Accept-Encoding: gzip, deflate" & crlf1
            cmd_inviato = cmd_inviato & "Accept-Charset: ISO-8859-1,UTF-8,Windows-1252,ISO 8859-2,Extended_ASCII,Windows-1250;q=0.7,*;q=0.7" & crlf1
            cmd_inviato = cmd_inviato & crlf1

            ' Encoding.Default is the system ANSI code page, so any non-ASCII label characters are
            ' sent in that code page.
            Dim msg1 As Byte() = System.Text.Encoding.Default.GetBytes(cmd_inviato)

            If ClientStreamc.CanWrite Then
                ' The write is started asynchronously with the stream as callback state, and the
                ' read below begins without waiting for the write to finish.
                ClientStreamc.BeginWrite(msg1, 0, msg1.Length, New AsyncCallback(AddressOf ViatorWriteCallBack), ClientStreamc)
            End If

            ' Read waits up to one second for the device to send data or close the connection.
            ClientStreamc.ReadTimeout = 1000
            bytesRead = ClientStreamc.Read(Buffer, 0, Buffer.Length)

            If bytesRead > 0 Then
                For X As Integer = 0 To bytesRead - 1
                    ' Each received byte becomes one character, with no text decoding step.
                    answer = answer & Chr(Buffer(X).ToString)
                Next
            End If

            ClientStreamc.Close()


        Catch ex As Exception
            ' Connect, write and read errors, including the read timeout, are only logged through
            ' SCS. The client is closed in Finally, and commands are re-enabled after the block.
            SCS("INVIA_WEB_INFO_VIATOR - " & ex.Message)
        Finally
            clientc.Close()
        End Try

        RIACCENDE_COMANDI_DOPO_CONNESSIONE()

    End Sub

    ''' <summary>
    ''' The parameter VIATOR_Sovraccarico shadows the field of the same name, so this reads the
    ''' value passed in. The first block changes the controls directly, but only for calls from a
    ''' test button. The second block always sets the _VISIBILE flags and label colour variables
    ''' that describe the same state.
    ''' </summary>
    Sub STATO_VIATOR_ON(ByVal ColoreDelLed As String, ByVal VIATOR_Sovraccarico As String)


        Try

            If (Provenienza = "PULSANTE_TEST_VIATOR") Or (Provenienza = "PULSANTE_TEST_OVERLOAD_VIATOR") Then

                pctLedViatorGrigio.Visible = False

                ' Only a code containing "O" lights the white LED and turns the threshold box red:
                ' "OO" does, while "NN" and "PP" do not.
                If InStr(VIATOR_Sovraccarico, "O") > 0 Then
                    pctLedViatorBianco.Visible = True
                    txtViatorSogliaWatt.ForeColor = Bianco
                    txtViatorSogliaWatt.BackColor = Rosso
                Else
                    pctLedViatorBianco.Visible = False
                    txtViatorSogliaWatt.ForeColor = Nero
                    txtViatorSogliaWatt.BackColor = Bianco
                End If


                If ColoreDelLed.Length > 0 Then

                    ' The first character of the mode picks the LED: "L" red, "B" green, "Z"
                    ' yellow. Any other character shows the grey LED and leaves the three coloured
                    ' ones as they were. An empty mode changes none of them and leaves grey
                    ' hidden.
                    Select Case ColoreDelLed.Substring(0, 1)
                        Case "L"
                            pctLedViatorRosso.Visible = True
                            pctLedViatorVerde.Visible = False
                            pctLedViatorGiallo.Visible = False

                        Case "B"
                            pctLedViatorRosso.Visible = False
                            pctLedViatorVerde.Visible = True
                            pctLedViatorGiallo.Visible = False

                        Case "Z"
                            pctLedViatorRosso.Visible = False
                            pctLedViatorVerde.Visible = False
                            pctLedViatorGiallo.Visible = True

                        Case Else
                            pctLedViatorGrigio.Visible = True

                    End Select

                End If

            End If

        Catch ex As Exception
            SCS("GRAFICA DA PULSANTI - STATO_VIATOR_ON - " & ex.Message)
        End Try

        Try

            pctLedViatorGrigio_VISIBILE = False

            If InStr(VIATOR_Sovraccarico, "O") > 0 Then
                pctLedViatorBianco_VISIBILE = True
                ColoreLabelViatorSogliaWatt_Fore = Bianco
                ColoreLabelViatorSogliaWatt_Back = Rosso
            Else
                pctLedViatorBianco_VISIBILE = False
                ColoreLabelViatorSogliaWatt_Fore = Nero
                ColoreLabelViatorSogliaWatt_Back = Bianco
            End If


            ' Same mapping as above, applied to the visibility flags instead of the controls.
            If ColoreDelLed.Length > 0 Then

                Select Case ColoreDelLed.Substring(0, 1)
                    Case "L"
                        pctLedViatorRosso_VISIBILE = True
                        pctLedViatorVerde_VISIBILE = False
                        pctLedViatorGiallo_VISIBILE = False

                    Case "B"
                        pctLedViatorRosso_VISIBILE = False
                        pctLedViatorVerde_VISIBILE = True
                        pctLedViatorGiallo_VISIBILE = False

                    Case "Z"
                        pctLedViatorRosso_VISIBILE = False
                        pctLedViatorVerde_VISIBILE = False
                        pctLedViatorGiallo_VISIBILE = True

                    Case Else
                        pctLedViatorGrigio_VISIBILE = True
                End Select
            End If


        Catch ex As Exception
            SCS("GRAFICA DA COMANDO - STATO_VIATOR_ON - " & ex.Message)
        End Try

    End Sub


#End Region

#Region "Azioni Sonoff"

    ''' <summary>
    ''' Only a value of exactly 1 counts as enabled (green); any other value shows purple/lavender.
    ''' </summary>
    Public Sub TEST_ABILITAZIONE_SONOFF(ByVal Index2 As Integer)

        If SONOFF_Abilitato(Index2) = 1 Then
            Colore_Abilitato_Sonoff_Border(Index2) = Verde
            Colore_Abilitato_Sonoff_Fill(Index2) = Verde
        Else
            Colore_Abilitato_Sonoff_Border(Index2) = Viola
            Colore_Abilitato_Sonoff_Fill(Index2) = ViolettoLavanda
        End If

    End Sub

#End Region

#Region "Comuni a Viator e Sonoff"

    ''' <summary>
    ''' Makes a blocking TCP connect to port 80 of the typed address, whatever port is configured,
    ''' and reports the outcome in a message box. DoEvents first lets pending UI messages run,
    ''' because Connect can block until the system timeout.
    ''' </summary>
    Public Sub NEW_TEST_PRESENZA_IN_RETE_DI_SONOFF(ByVal Index3 As Integer)

        Dim clientc As New TcpClient()
        Dim ClientStreamc As NetworkStream

        Try
            Application.DoEvents()
            clientc.Connect(Sonoff_TextIp(Index3).Text, 80)

        Catch ex As Exception
            ' On failure only this box appears, since Connected is then false and the success
            ' branch is skipped.
            MsgBox(Index3.ToString & " " & EticIOT(54), vbCritical, "Error")
        End Try

        If clientc.Connected = True Then
            MsgBox(Index3.ToString & " " & EticIOT(55), vbInformation, "Info")
            ' The connection is opened only as a reachability test; no data is sent and the client
            ' is closed at once.
            ClientStreamc = clientc.GetStream()
            clientc.Close()
            Exit Sub

        End If
        clientc.Close()

    End Sub

    ''' <summary>
    ''' Pings the unit's address with a one-second timeout. The result is recorded as
    ''' SONOFF_RispostaPing 1/0, SonoffInRete, and the yellow or purple/lavender colours.
    ''' </summary>
    Public Sub TEST_PRESENZA_IN_RETE_DI_SONOFF(ByVal NumeroSonoffDaComandare As Integer)

        ' ======================================================================================================================
        ' Spengo sempre lo sonoff in rete e, se rispodnde al ping e non mi da' il timeout
        ' lo metto ON i semaforo giallo
        ' ======================================================================================================================
        Dim SonoffOrSR201 As String

        ' Without a local network the yellow indicators are reset and no ping is made.
        If Not Rete_LOCALE_Disponibile Then
            RESET_SPIE_GIALLE_SONOFF()
            Exit Sub
        End If

        Threading.Thread.Sleep(50)

        Try

            ' Only indexes 1 to 4 set the address and port; any other index keeps the values from
            ' the previous call. If the port box is not a number, CInt throws after the address is
            ' already updated; the error is shown and logged, and the ping still uses that
            ' address.
            Select Case NumeroSonoffDaComandare
                Case 1
                    IndirizzoSonoff = txtSONOFF_Ip1.Text
                    PortaSonoff = CInt(txtSONOFF_Porta1.Text)
                Case 2
                    IndirizzoSonoff = txtSONOFF_Ip2.Text
                    PortaSonoff = CInt(txtSONOFF_Porta2.Text)
                Case 3
                    IndirizzoSonoff = txtSONOFF_Ip3.Text
                    PortaSonoff = CInt(txtSONOFF_Porta3.Text)
                Case 4
                    IndirizzoSonoff = txtSONOFF_Ip4.Text
                    PortaSonoff = CInt(txtSONOFF_Porta4.Text)
            End Select

        Catch ex As Exception
            MsgBox("TEST PRESENZA IN RETE DI SONOFF - BLOCCO - " & ex.Message)
            SCS("TEST PRESENZA IN RETE DI SONOFF - BLOCCO - " & ex.Message)
        End Try


        SPEGNE_COMANDI_DURANTE_DI_CONNESSIONE()

        ' This label is used only in the debug output below.
        If SONOFF_SR201(NumeroSonoffDaComandare) = 0 Then
            SonoffOrSR201 = "SONOFF "
        Else
            SonoffOrSR201 = "SR201 "
        End If

        Try
            ' An empty or invalid address makes Ping throw. The Catch marks the unit offline
            ' without changing its colours, re-enables commands and returns.
            If My.Computer.Network.Ping(IndirizzoSonoff, 1000) = False Then
                Debug.Print(SonoffOrSR201 & CStr(NumeroSonoffDaComandare) & " ping FALLITO")
                Colore_InRete_Sonoff_Border(NumeroSonoffDaComandare) = Viola
                Colore_InRete_Sonoff_Fill(NumeroSonoffDaComandare) = ViolettoLavanda
                SONOFF_RispostaPing(NumeroSonoffDaComandare) = 0
                SonoffInRete(NumeroSonoffDaComandare) = False
            Else
                Debug.Print(SonoffOrSR201 & CStr(NumeroSonoffDaComandare) & " ping OK")
                Colore_InRete_Sonoff_Border(NumeroSonoffDaComandare) = Giallo
                Colore_InRete_Sonoff_Fill(NumeroSonoffDaComandare) = Giallo
                SONOFF_RispostaPing(NumeroSonoffDaComandare) = 1
                SonoffInRete(NumeroSonoffDaComandare) = True
            End If
        Catch ex As Exception
            SONOFF_RispostaPing(NumeroSonoffDaComandare) = 0
            SonoffInRete(NumeroSonoffDaComandare) = False
            RIACCENDE_COMANDI_DOPO_CONNESSIONE()
            Exit Sub
        End Try

        ' SE E' IL MAIN CHE APRE LA FINESTRA LO COLORO SUBITO
        Try

            ' Colours are painted at once on both the main-window shape and this form's shape only
            ' at startup from main or when an IP box loses focus. Other callers only update the
            ' colour arrays, and painting errors are ignored.
            If (Provenienza = "PARTENZA_IOT_DA_MAIN") Or (Provenienza = "LOSTFOCUS_IP") Then
                CType(Sonoff_ShapeInReteSuMain(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.Shape).BorderColor = Colore_InRete_Sonoff_Border(NumeroSonoffDaComandare)
                CType(Sonoff_ShapeInReteSuMain(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = Colore_InRete_Sonoff_Fill(NumeroSonoffDaComandare)
                CType(Sonoff_ShapeInReteSuMain(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.Shape).Refresh()

                CType(Sonoff_ShapeInRete(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.Shape).BorderColor = Colore_InRete_Sonoff_Border(NumeroSonoffDaComandare)
                CType(Sonoff_ShapeInRete(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = Colore_InRete_Sonoff_Fill(NumeroSonoffDaComandare)
                CType(Sonoff_ShapeInRete(NumeroSonoffDaComandare), Microsoft.VisualBasic.PowerPacks.Shape).Refresh()
            End If

        Catch ex As Exception
        End Try

        RIACCENDE_COMANDI_DOPO_CONNESSIONE()

    End Sub


#End Region


End Class
