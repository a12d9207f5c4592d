' Drives a form's network checks and relay commands, and the repainting of its indicators. Up to
' three Viator devices are tested by ping, and up to four Sonoff/SR201 relays get on/off commands
' over TCP. Each method stores its result in shared per-device arrays: flags, colours and lamp
' states. TimerIOT_Grafica_Tick later copies those arrays to the shapes and labels through
' VIATOR_GRAFICA and SONOFF_GRAFICA. The shared string Provenienza decides whether a method also
' repaints at once, so callers set it before the call and clear it afterwards. Ping, connect and
' read each wait up to one second on the calling thread, which for the click handlers is the UI
' thread.
Imports System.Threading
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pings the Viator at the given index (1 to 3 from the callers shown) and records the outcome
    ''' in VIATOR_RispostaPing and ViatorInRete, along with the border and fill colours for its
    ''' network indicator.
    ''' </summary>
    Public Sub TEST_PRESENZA_IN_RETE_DI_VIATOR(NumeroViatorDaComandare As Integer)

        ' With no local network, the yellow indicators are reset and the stored ping flags keep
        ' their previous values.
        If Rete_LOCALE_Disponibile = False Then
            RESET_SPIE_GIALLE_VIATOR()
            Exit Sub
        End If

        ' A fixed 50 ms pause before each ping, so a test button with three enabled Viators spends
        ' at least 150 ms here before any ping time.
        Thread.Sleep(50)

        Try

            ' Address and port come from the stored arrays, not from text boxes as in the Sonoff
            ' path; the ping itself does not use the port.
            IndirizzoViator = VIATOR_Ip(NumeroViatorDaComandare)
            PortaViator = VIATOR_Porta(NumeroViatorDaComandare)

            SPEGNE_COMANDI_DURANTE_DI_CONNESSIONE()

            ' Blocks the calling thread for up to 1000 ms when the device does not answer.
            Dim pingOK As Boolean = My.Computer.Network.Ping(IndirizzoViator, 1000)

            If pingOK = False Then

                System.Diagnostics.Debug.Print("VIATOR " & NumeroViatorDaComandare & " ping FALLITO")

                ' A violet border with a lavender fill marks a device that did not answer; yellow
                ' on both marks one that did.
                Colore_InRete_Viator_Border(NumeroViatorDaComandare) = Viola
                Colore_InRete_Viator_Fill(NumeroViatorDaComandare) = ViolettoLavanda

                VIATOR_RispostaPing(NumeroViatorDaComandare) = False
                ViatorInRete(NumeroViatorDaComandare) = False

            Else

                System.Diagnostics.Debug.Print("VIATOR " & NumeroViatorDaComandare & " ping OK")

                Colore_InRete_Viator_Border(NumeroViatorDaComandare) = Giallo
                Colore_InRete_Viator_Fill(NumeroViatorDaComandare) = Giallo

                VIATOR_RispostaPing(NumeroViatorDaComandare) = True
                ViatorInRete(NumeroViatorDaComandare) = True

            End If

        Catch ex As Exception

            ' An exception, such as an address that cannot be resolved, counts as not in the
            ' network, but the indicator colours keep whatever values they had before.
            VIATOR_RispostaPing(NumeroViatorDaComandare) = False
            ViatorInRete(NumeroViatorDaComandare) = False
            SCS("TEST_PRESENZA_IN_RETE_DI_VIATOR - " & NumeroViatorDaComandare & " - " & ex.Message)

            RIACCENDE_COMANDI_DOPO_CONNESSIONE()
            Exit Sub

        End Try

        Try
            ' Other callers, such as the test buttons with "PULSANTE_TEST_VIATOR", skip this
            ' immediate repaint and rely on the timer to redraw from the colour arrays.
            If Provenienza = "PARTENZA_IOT_DA_MAIN" Or Provenienza = "LOSTFOCUS_IP" Then
                ' The same element is cast to Shape for BorderColor and Refresh and to SimpleShape
                ' for FillColor, because FillColor belongs to SimpleShape.
                CType(Viator_ShapeInReteSuMain(NumeroViatorDaComandare), Shape).BorderColor = Colore_InRete_Viator_Border(NumeroViatorDaComandare)
                CType(Viator_ShapeInReteSuMain(NumeroViatorDaComandare), SimpleShape).FillColor = Colore_InRete_Viator_Fill(NumeroViatorDaComandare)
                CType(Viator_ShapeInReteSuMain(NumeroViatorDaComandare), Shape).Refresh()

                CType(Viator_ShapeInRete(NumeroViatorDaComandare), Shape).BorderColor = Colore_InRete_Viator_Border(NumeroViatorDaComandare)
                CType(Viator_ShapeInRete(NumeroViatorDaComandare), SimpleShape).FillColor = Colore_InRete_Viator_Fill(NumeroViatorDaComandare)
                CType(Viator_ShapeInRete(NumeroViatorDaComandare), Shape).Refresh()

                ' Repaints the whole form now, so the change shows while the calling handler is
                ' still running.
                Me.Refresh()

            End If

        Catch ex As Exception

            Exit Sub

        End Try

        RIACCENDE_COMANDI_DOPO_CONNESSIONE()

    End Sub

    ''' <summary>
    ''' Completes an asynchronous write that was started with this stream as its state. The two
    ''' catches cover a write that ends after the stream was closed and a peer that drops the
    ''' connection; other exception types are not caught here.
    ''' </summary>
    Private Sub ViatorWriteCallBack(ByVal ar As IAsyncResult)
        Dim n As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            n.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub
    ''' <summary>
    ''' Sends an on command (AccesoSpento = 1) or an off command (any other value) to relay Index4.
    ''' It sets SONOFF_RispostaComando(Index4) to 1 only when the reply counts as success, and
    ''' callers read that flag right after the call. Host and port are read from the text boxes at
    ''' call time.
    ''' </summary>
    Public Sub INVIA_WEB_INFO_SONOFF(Index4 As Integer, AccesoSpento As Integer)

        If Rete_LOCALE_Disponibile = False Then Exit Sub

        Thread.Sleep(50)

        Dim cmdSonoff As String = ""

        Dim SonoffClient As New TcpClient()

        SPEGNE_COMANDI_DURANTE_DI_CONNESSIONE()

        ' Cleared before connecting, so a failed attempt cannot leave an earlier success for the
        ' caller to read.
        SONOFF_RispostaComando(Index4) = 0

        Try

            ' BeginConnect plus a one-second wait acts as a connect timeout. The port text is
            ' converted implicitly to a number, so a non-numeric port raises an exception that the
            ' Catch below handles.
            Dim result As IAsyncResult = SonoffClient.BeginConnect(Sonoff_TextIp(Index4).Text, Sonoff_PTextPorta(Index4).Text, Nothing, Nothing)
            result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))

            ' Connected is false both when the device refused and when the second ran out. Either
            ' way the indicator turns violet and lavender, and the flag stays 0.
            If SonoffClient.Connected = False Then
                SonoffClient.Close()

                Colore_InRete_Sonoff_Border(Index4) = Viola
                Colore_InRete_Sonoff_Fill(Index4) = ViolettoLavanda

                RIACCENDE_COMANDI_DOPO_CONNESSIONE()

                Exit Sub
            End If

            Dim serverStream As NetworkStream = SonoffClient.GetStream()

            ' In HTTP mode (SONOFF_SR201 = 0) the command becomes the path of a GET request; with
            ' "RELAY=ON" the first line is "GET /RELAY=ON HTTP/1.1". In SR201 mode (= 1) the
            ' command text is sent raw, with no line ending.
            If (AccesoSpento = 1) Then

                If SONOFF_SR201(Index4) = 0 Then
                    cmdSonoff = "GET /" & SONOFF_ComandoON(Index4) & " HTTP/1.1" & vbCrLf
                    cmdSonoff = cmdSonoff & "Accept: text/html, application/xhtml+xml, */*" & vbCrLf
                    cmdSonoff = cmdSonoff & "Accept: text/html" & vbCrLf

                    cmdSonoff = cmdSonoff & "User-Agent: Mozilla/5.0 (Windows NT 6.1; WOW64; Trident/7.0; rv:11.0) like Gecko" & vbCrLf    'TEST
                    cmdSonoff = cmdSonoff & "Accept-Encoding: gzip, deflate" & vbCrLf   'TEST

                    cmdSonoff = cmdSonoff & "Accept-Charset: ISO-8859-1,utf-8;q=0.7,*;q=0.7" & vbCrLf   'TEST
                    ' The empty line ends the request headers, as HTTP requires.
                    cmdSonoff = cmdSonoff & vbCrLf
                End If

                If SONOFF_SR201(Index4) = 1 Then
                    cmdSonoff = SONOFF_ComandoON(Index4)
                End If

                ' ASCII encoding replaces any non-ASCII character with '?'.
                Dim xx2 As Byte() = System.Text.UTF8Encoding.ASCII.GetBytes(cmdSonoff)
                If serverStream.CanWrite Then
                    ' The write is asynchronous, so the Read below can start before it finishes;
                    ' SonoffWriteCallBack completes it.
                    serverStream.BeginWrite(xx2, 0, xx2.Length, New AsyncCallback(AddressOf SonoffWriteCallBack), serverStream)
                End If

            Else

                ' The off request leaves out the Accept-Charset header that the on request
                ' carries.
                If SONOFF_SR201(Index4) = 0 Then
                    cmdSonoff = "GET /" & SONOFF_ComandoOFF(Index4) & " HTTP/1.1" & vbCrLf
                    cmdSonoff = cmdSonoff & "Accept: text/html, application/xhtml+xml, */*" & vbCrLf
                    cmdSonoff = cmdSonoff & "Accept: text/html" & vbCrLf
                    cmdSonoff = cmdSonoff & "User-Agent: Mozilla/5.0 (Windows NT 6.1; WOW64; Trident/7.0; rv:11.0) like Gecko" & vbCrLf    'TEST
                    cmdSonoff = cmdSonoff & "Accept-Encoding: gzip, deflate" & vbCrLf   'TEST
                    cmdSonoff = cmdSonoff & vbCrLf
                End If


                If SONOFF_SR201(Index4) = 1 Then
                    cmdSonoff = SONOFF_ComandoOFF(Index4)
                End If

                Dim xx2 As Byte() = System.Text.UTF8Encoding.ASCII.GetBytes(cmdSonoff)
                If serverStream.CanWrite Then
                    serverStream.BeginWrite(xx2, 0, xx2.Length, New AsyncCallback(AddressOf SonoffWriteCallBack), serverStream)
                End If

            End If

            Dim returndata As String = ""

            ' The upper bound is 1024, so the array holds 1025 bytes. One Read takes at most that
            ' many, and any later part of the reply is left unread.
            Dim receiveBytes(1024) As Byte

            ' Read waits up to one second for the device to send at least one byte or close the
            ' connection. Any exception is caught below and passed to SCS.
            serverStream.ReadTimeout = 1000
            Dim bytesRead As Integer = serverStream.Read(receiveBytes, 0, receiveBytes.Length)

            If bytesRead > 0 Then
                For i As Integer = 0 To bytesRead - 1
                    ' Each byte becomes one character from its numeric value, so the text mirrors
                    ' the raw bytes.
                    returndata = returndata & Chr(receiveBytes(i).ToString)
                Next

            End If

            SONOFF_RispostaComando(Index4) = 0

            Dim PosizioneOK As Integer

            ' HTTP mode succeeds only if "OK" appears anywhere in the reply; InStr gives its
            ' 1-based position, or 0 if absent. SR201 mode succeeds on any non-empty reply,
            ' because the length is then above 0.
            If SONOFF_SR201(Index4) = 0 Then
                PosizioneOK = InStr(returndata, "OK")
            Else
                PosizioneOK = returndata.Length
            End If

            Dim TipoSonoffSr201 As String

            If SONOFF_SR201(Index4) = 0 Then
                TipoSonoffSr201 = "SONOFF "
            Else
                TipoSonoffSr201 = "SR201 "
            End If

            ' Example: the reply "HTTP/1.1 200 OK" gives PosizioneOK = 14, so the flag becomes 1
            ' and the indicator yellow. A failed reply leaves the indicator colours unchanged.
            If PosizioneOK > 0 Then
                SONOFF_RispostaComando(Index4) = 1
                System.Diagnostics.Debug.Print(TipoSonoffSr201 & Index4 & " OK - Risposta : " & returndata)
                Colore_InRete_Sonoff_Border(Index4) = Giallo
                Colore_InRete_Sonoff_Fill(Index4) = Giallo
            Else
                SONOFF_RispostaComando(Index4) = 0
                System.Diagnostics.Debug.Print(TipoSonoffSr201 & Index4 & " FALLITO - Risposta : " & returndata)
            End If

            serverStream.Close()

        Catch ex As Exception
            SonoffClient.Close()
            SCS("INVIA_WEB_INFO_SONOFF - " & ex.Message)
        End Try

        ' Reached after success and after a caught exception; the early return for a failed
        ' connection has already made this call.
        RIACCENDE_COMANDI_DOPO_CONNESSIONE()

    End Sub

    Private Sub SonoffWriteCallBack(ByVal ar As IAsyncResult)
        Dim n As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            n.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub
    ''' <summary>
    ''' Records relay Index5 as on: state 1, yellow lamp, and a red label with white text. The
    ''' visible controls change at once only when Provenienza is "BUTTON", which is then cleared.
    ''' Otherwise only the arrays change, and SONOFF_GRAFICA shows them on its next run.
    ''' </summary>
    Public Sub STATO_RELE_ON(ByVal Index5 As Integer)
        Try

            If Provenienza = "BUTTON" Then

                Sonoff_PictureLampOff(Index5).Visible = False

                Sonoff_PictureLampOn(Index5).Visible = True

                Sonoff_labelNumeroSuMain(Index5).BackColor = Rosso
                Sonoff_labelNumeroSuMain(Index5).ForeColor = Bianco

                Sonoff_labelNumeroSuMain(Index5).Refresh()

                Provenienza = ""

            End If

            SONOFF_Stato(Index5) = 1

            StatoLampadina_Sonoff_Grigia(Index5) = False
            StatoLampadina_Sonoff_Gialla(Index5) = True

            ColoreLabelNumero_Sonoff_Back(Index5) = Rosso
            ColoreLabelNumero_Sonoff_Fore(Index5) = Bianco

        Catch ex As Exception
            SCS("STATO_RELE_ON - " & Index5 & " - " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The off counterpart of STATO_RELE_ON: state 0, grey lamp, and a lavender label with black
    ''' text, under the same Provenienza rule.
    ''' </summary>
    Public Sub STATO_RELE_OFF(ByVal Index6 As Integer)
        Try

            If Provenienza = "BUTTON" Then

                Sonoff_PictureLampOff(Index6).Visible = True

                Sonoff_PictureLampOn(Index6).Visible = False

                Sonoff_labelNumeroSuMain(Index6).BackColor = ViolettoLavanda
                Sonoff_labelNumeroSuMain(Index6).ForeColor = Nero

                Sonoff_labelNumeroSuMain(Index6).Refresh()

                Provenienza = ""

            End If

            SONOFF_Stato(Index6) = 0

            StatoLampadina_Sonoff_Grigia(Index6) = True
            StatoLampadina_Sonoff_Gialla(Index6) = False

            ColoreLabelNumero_Sonoff_Back(Index6) = ViolettoLavanda
            ColoreLabelNumero_Sonoff_Fore(Index6) = Nero

        Catch ex As Exception
            SCS("STATO_RELE_OFF - " & Index6 & " - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called before each connection attempt and paired with RIACCENDE_COMANDI_DOPO_CONNESSIONE
    ''' after it. Both bodies are empty, so the calls change nothing as written.
    ''' </summary>
    Public Sub SPEGNE_COMANDI_DURANTE_DI_CONNESSIONE()

    End Sub

    Public Sub RIACCENDE_COMANDI_DOPO_CONNESSIONE()

    End Sub

    ''' <summary>
    ''' Handles the four on buttons. The index is the last character of the button name, so
    ''' cmdSONOFF_TestON3 gives 3. Nothing is sent when the relay is disabled or did not answer its
    ''' ping, and the relay state changes only after a confirmed reply.
    ''' </summary>
    Private Sub Sonoff_ON(sender As Object, e As EventArgs) Handles cmdSONOFF_TestON1.Click, cmdSONOFF_TestON2.Click, cmdSONOFF_TestON3.Click, cmdSONOFF_TestON4.Click

        Dim Index7 As Integer = CInt(sender.name.ToString.Substring(sender.name.ToString.Length - 1))

        Try

            If SONOFF_Abilitato(Index7) = 0 Or SONOFF_RispostaPing(Index7) = 0 Then Exit Sub

            INVIA_WEB_INFO_SONOFF(Index7, 1)

            If SONOFF_RispostaComando(Index7) = 1 Then
                ' "BUTTON" makes STATO_RELE_ON repaint the lamp and label at once and then clear
                ' Provenienza.
                Provenienza = "BUTTON"
                STATO_RELE_ON(Index7)
            End If

        Catch ex As Exception
            SCS("Sonoff_ON - " & Index7 & " - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as Sonoff_ON, sending the off command and calling STATO_RELE_OFF.
    ''' </summary>
    Private Sub Sonoff_OFF(sender As Object, e As EventArgs) Handles cmdSONOFF_TestOFF1.Click, cmdSONOFF_TestOFF2.Click, cmdSONOFF_TestOFF3.Click, cmdSONOFF_TestOFF4.Click

        Dim Index8 As Integer = CInt(sender.name.ToString.Substring(sender.name.ToString.Length - 1))

        Try

            If SONOFF_Abilitato(Index8) = 0 Or SONOFF_RispostaPing(Index8) = 0 Then Exit Sub

            INVIA_WEB_INFO_SONOFF(Index8, 0)

            If SONOFF_RispostaComando(Index8) = 1 Then
                Provenienza = "BUTTON"
                STATO_RELE_OFF(Index8)
            End If

        Catch ex As Exception
            SCS("Sonoff_OFF - " & Index8 & " - " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' One-shot timer: it sets the main form's Sonoff TX indicator back to violet and lavender,
    ''' then disables itself. The red flash set in TimerIOT_Grafica_Tick therefore lasts one
    ''' interval of TimerSonoffFlashTX.
    ''' </summary>
    Private Sub TimerSonoffTXAll_Tick(sender As Object, e As EventArgs) Handles TimerSonoffFlashTX.Tick
        Try

            CType(frmMain.shpSonoffTX, Shape).BorderColor = Viola
            CType(frmMain.shpSonoffTX, SimpleShape).FillColor = ViolettoLavanda
            CType(frmMain.shpSonoffTX, Shape).Refresh()

            TimerSonoffFlashTX.Enabled = False

        Catch ex As Exception
            SCS("TimerSonoffTXAll - " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fills in the defaults for the slot named by the last character of the checkbox. Checked
    ''' selects port 6722 with the raw commands "11" and "21"; unchecked selects port 80 with
    ''' "RELAY=ON" and "RELAY=OFF". Anything typed in those boxes is overwritten.
    ''' </summary>
    Private Sub chkSR201_4_CheckedChanged(sender As Object, e As EventArgs) Handles chkSR201_4.CheckedChanged, chkSR201_1.CheckedChanged, chkSR201_2.CheckedChanged, chkSR201_3.CheckedChanged

        Dim Index As Integer = CInt(sender.name.ToString.Substring(sender.name.ToString.Length - 1))
        If Sonoff_PCheckSR201(Index).CheckState = CheckState.Checked Then
            Sonoff_PTextPorta(Index).Text = "6722"
            Sonoff_PTextComandoON(Index).Text = "11"
            Sonoff_PTextComandoOFF(Index).Text = "21"
        Else
            Sonoff_PTextPorta(Index).Text = "80"
            Sonoff_PTextComandoON(Index).Text = "RELAY=ON"
            Sonoff_PTextComandoOFF(Index).Text = "RELAY=OFF"
        End If

    End Sub

    Private Sub cmdViatorTestEnel_Click(sender As Object, e As EventArgs) Handles cmdViatorTestEnel.Click

        ' This value does not match the repaint condition in TEST_PRESENZA_IN_RETE_DI_VIATOR, so
        ' the indicators update only on the timer.
        Provenienza = "PULSANTE_TEST_VIATOR"

        ' The mode string stays set after the loop; only Provenienza is cleared.
        VIATOR_InverterMode = "LLAA"

        ' Each enabled Viator is pinged and is sent to only if that ping just succeeded. Disabled
        ' ones are skipped without a ping.
        For i As Integer = 1 To 3
            If VIATOR_Abilitato(i) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(i)
                If VIATOR_RispostaPing(i) = True Then AZIONE_VIATOR_INVIO(i)
            End If
        Next

        Provenienza = ""

    End Sub

    ''' <summary>
    ''' Same flow as cmdViatorTestEnel_Click, with mode "ZZAA".
    ''' </summary>
    Private Sub cmdViatorTestSole_Click(sender As Object, e As EventArgs) Handles cmdViatorTestSole.Click

        Provenienza = "PULSANTE_TEST_VIATOR"

        VIATOR_InverterMode = "ZZAA"

        For i As Integer = 1 To 3
            If VIATOR_Abilitato(i) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(i)
                If VIATOR_RispostaPing(i) = True Then AZIONE_VIATOR_INVIO(i)
            End If
        Next

        Provenienza = ""

    End Sub

    ''' <summary>
    ''' Same flow as cmdViatorTestEnel_Click, with mode "BBAA".
    ''' </summary>
    Private Sub cmdViatorTestBatteria_Click(sender As Object, e As EventArgs) Handles cmdViatorTestBatteria.Click

        Provenienza = "PULSANTE_TEST_VIATOR"

        VIATOR_InverterMode = "BBAA"

        For i As Integer = 1 To 3
            If VIATOR_Abilitato(i) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(i)
                If VIATOR_RispostaPing(i) = True Then AZIONE_VIATOR_INVIO(i)
            End If
        Next

        Provenienza = ""

    End Sub

    ''' <summary>
    ''' Unlike the other three test buttons, this one leaves VIATOR_InverterMode at its last value
    ''' and uses its own Provenienza value.
    ''' </summary>
    Private Sub cmdViatorTestOverLoad_Click(sender As Object, e As EventArgs) Handles cmdViatorTestOverLoad.Click

        Provenienza = "PULSANTE_TEST_OVERLOAD_VIATOR"

        For i As Integer = 1 To 3
            If VIATOR_Abilitato(i) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(i)
                If VIATOR_RispostaPing(i) = True Then AZIONE_VIATOR_INVIO(i)
            End If
        Next

        Provenienza = ""

    End Sub

    ''' <summary>
    ''' Repaints the indicators from the stored arrays, Viator and Sonoff on separate seconds of the
    ''' minute. Without a local network it resets the yellow indicators and returns.
    ''' </summary>
    Private Sub TimerIOT_Grafica_Tick(sender As Object, e As EventArgs) Handles TimerIOT_Grafica.Tick

        Try

            If Rete_LOCALE_Disponibile = False Then
                RESET_SPIE_GIALLE_SONOFF()
                RESET_SPIE_GIALLE_VIATOR()
                Exit Sub
            End If

            ' Dots on both sides make each entry match only as a whole number, so ".5." is found
            ' only for 5 and never inside ".15.".
            Dim StringaConConNominoSecondiVIATOR As String = ".0.10.20.30.40.50."
            Dim StringaConConNominoSecondiSONOFF As String = ".5.15.25.35.45.55."

            If PartenzaIOTdaMain_Abilitata = 0 Then Exit Sub

            ' 1.ToString gives "1", and subtracting that string converts it back to a number,
            ' giving Second - 1. At second 11 the result is ".10.", which is in the Viator list.
            ' At second 16 it is ".15.", in the Sonoff list. At second 0 it is ".-1.", which
            ' matches neither list.
            Dim secondi1 As String = "." & Now.Second - 1.ToString & "."

            If AlmenoUnViatorAbilitato = True Then
                CHECK_ALMENO_UN_VIATOR_IN_RETE()
                If AlmenoUnViatorInRete = True Then
                    If InStr(StringaConConNominoSecondiVIATOR, secondi1) > 0 Then
                        Debug.Print("Secondo per Grafica VIATOR " & secondi1)
                        Debug.Print("ESEGUO VIATOR_GRAFICA")

                        ' Turns the main-form TX indicator red and starts TimerViatorFlashTX
                        ' before the repaint.
                        CType(frmMain.shpViatorTX, SimpleShape).FillColor = Rosso
                        CType(frmMain.shpViatorTX, Shape).BorderColor = Rosso
                        CType(frmMain.shpViatorTX, Shape).Refresh()
                        TimerViatorFlashTX.Enabled = True

                        VIATOR_GRAFICA()
                    End If
                End If
            End If

            If AlmenoUnSonoffAbilitato = True Then
                CHECK_ALMENO_UN_SONOFF_IN_RETE()
                If AlmenoUnSonoffInRete = True Then
                    If InStr(StringaConConNominoSecondiSONOFF, secondi1) > 0 Then
                        Debug.Print("Secondo per Grafica SONOFF " & secondi1)
                        Debug.Print("ESEGUO SONOFF_GRAFICA")

                        ' Red flash for Sonoff; TimerSonoffTXAll_Tick clears it on the next tick
                        ' of TimerSonoffFlashTX.
                        CType(frmMain.shpSonoffTX, SimpleShape).FillColor = Rosso
                        CType(frmMain.shpSonoffTX, Shape).BorderColor = Rosso
                        CType(frmMain.shpSonoffTX, Shape).Refresh()
                        TimerSonoffFlashTX.Enabled = True

                        SONOFF_GRAFICA()
                    End If
                End If
            End If

        Catch ex As Exception
            SCS("TimerIOT_Grafica - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the stored colours for all three Viators onto both network-shape sets and the enabled
    ''' shapes. It then applies the LED visibility flags and the threshold box colours. It only
    ''' reads the arrays.
    ''' </summary>
    Public Sub VIATOR_GRAFICA()
        Try

            For i As Integer = 1 To 3
                CType(Viator_ShapeInReteSuMain(i), Shape).BorderColor = Colore_InRete_Viator_Border(i)
                CType(Viator_ShapeInReteSuMain(i), SimpleShape).FillColor = Colore_InRete_Viator_Fill(i)
                CType(Viator_ShapeInReteSuMain(i), Shape).Refresh()

                CType(Viator_ShapeInRete(i), Shape).BorderColor = Colore_InRete_Viator_Border(i)
                CType(Viator_ShapeInRete(i), SimpleShape).FillColor = Colore_InRete_Viator_Fill(i)
                CType(Viator_ShapeInRete(i), Shape).Refresh()
            Next

            For i As Integer = 1 To 3

                CType(Viator_ShapeAbilitatoSuMain(i), Shape).BorderColor = Colore_Abilitato_Viator_Border(i)
                CType(Viator_ShapeAbilitatoSuMain(i), SimpleShape).FillColor = Colore_Abilitato_Viator_Fill(i)
                CType(Viator_ShapeAbilitatoSuMain(i), Shape).Refresh()

            Next

            pctLedViatorRosso.Visible = pctLedViatorRosso_VISIBILE
            pctLedViatorGiallo.Visible = pctLedViatorGiallo_VISIBILE
            pctLedViatorVerde.Visible = pctLedViatorVerde_VISIBILE
            pctLedViatorBianco.Visible = pctLedViatorBianco_VISIBILE
            pctLedViatorGrigio.Visible = pctLedViatorGrigio_VISIBILE

            txtViatorSogliaWatt.ForeColor = ColoreLabelViatorSogliaWatt_Fore
            txtViatorSogliaWatt.BackColor = ColoreLabelViatorSogliaWatt_Back

        Catch ex As Exception
            SCS("VIATOR_GRAFICA - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the stored colours for all four Sonoff slots onto both network-shape sets, the
    ''' enabled shapes, and the number labels. It then shows the lamp pictures that STATO_RELE_ON
    ''' and STATO_RELE_OFF recorded.
    ''' </summary>
    Public Sub SONOFF_GRAFICA()
        Try
            For i As Integer = 1 To 4
                CType(Sonoff_ShapeInReteSuMain(i), Shape).BorderColor = Colore_InRete_Sonoff_Border(i)
                CType(Sonoff_ShapeInReteSuMain(i), SimpleShape).FillColor = Colore_InRete_Sonoff_Fill(i)
                CType(Sonoff_ShapeInReteSuMain(i), Shape).Refresh()

                CType(Sonoff_ShapeInRete(i), Shape).BorderColor = Colore_InRete_Sonoff_Border(i)
                CType(Sonoff_ShapeInRete(i), SimpleShape).FillColor = Colore_InRete_Sonoff_Fill(i)
                CType(Sonoff_ShapeInRete(i), Shape).Refresh()
            Next

            For i As Integer = 1 To 4

                CType(Sonoff_ShapeAbilitatoSuMain(i), Shape).BorderColor = Colore_Abilitato_Sonoff_Border(i)
                CType(Sonoff_ShapeAbilitatoSuMain(i), SimpleShape).FillColor = Colore_Abilitato_Sonoff_Fill(i)
                CType(Sonoff_ShapeAbilitatoSuMain(i), Shape).Refresh()

            Next

            For i As Integer = 1 To 4
                Sonoff_labelNumeroSuMain(i).BackColor = ColoreLabelNumero_Sonoff_Back(i)
                Sonoff_labelNumeroSuMain(i).ForeColor = ColoreLabelNumero_Sonoff_Fore(i)
                Sonoff_labelNumeroSuMain(i).Refresh()
            Next

            For i As Integer = 1 To 4
                Sonoff_PictureLampOff(i).Visible = StatoLampadina_Sonoff_Grigia(i)
                Sonoff_PictureLampOn(i).Visible = StatoLampadina_Sonoff_Gialla(i)
                Sonoff_labelNumeroSuMain(i).Refresh()
            Next

        Catch ex As Exception
            SCS("SONOFF_GRAFICA - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts true and turns false only when all three ViatorInRete flags are false, so one
    ''' answering device is enough.
    ''' </summary>
    Public Sub CHECK_ALMENO_UN_VIATOR_IN_RETE()

        Try

            AlmenoUnViatorInRete = True

            If ViatorInRete(1) = False And ViatorInRete(2) = False And ViatorInRete(3) = False Then
                AlmenoUnViatorInRete = False
            End If

        Catch ex As Exception
            SCS("CHECK_ALMENO_UN_VIATOR_IN_RETE - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same rule applied to the four SonoffInRete flags.
    ''' </summary>
    Public Sub CHECK_ALMENO_UN_SONOFF_IN_RETE()

        Try
            AlmenoUnSonoffInRete = True

            If SonoffInRete(1) = False And SonoffInRete(2) = False And SonoffInRete(3) = False And SonoffInRete(4) = False Then
                AlmenoUnSonoffInRete = False
            End If

        Catch ex As Exception
            SCS("CHECK_ALMENO_UN_SONOFF_IN_RETE - " & ex.Message)
        End Try

    End Sub

End Class
