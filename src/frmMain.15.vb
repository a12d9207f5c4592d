Imports System.IO
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Partial Public Class frmMain
    Inherits Form

    Public Sub LUCICLOUD()
        Dim client As New System.Net.Sockets.TcpClient()
        Dim server As String = "www.mivobex.example"
        Dim port As Integer = 80

        ' CloudLog is rebuilt from empty on every call, so after a call it holds only that call's
        ' trace: the connect result, the request with the password masked, and then the reply or
        ' the error text.
        CloudLog = String.Empty
        Try
            ' The client is created before these checks so that both early exits (cloud reporting
            ' disabled, or no internet) can close it. No connection is attempted in either case.
            If LuciCloudAbilitato = 0 Then client.Close() : Exit Sub
            If Rete_INTERNET_Disponibile = False Then client.Close() : Exit Sub
            ' A plain TCP connection to port 80 carries a hand-built HTTP request. A connect
            ' failure is logged through SCS and ends the call before anything is sent.
            client.Connect(server, port)
            CloudLog += "Connessione Lucicloud  - " & client.Connected & vbCrLf
        Catch ex As Exception
            CloudLog += "Errore connessione Lucicloud  - " & ex.Message & vbCrLf
            SCS("Errore connessione Lucicloud  - " & ex.Message)
            client.Close()
            Exit Sub
        End Try

        Try
            Dim ns As NetworkStream = client.GetStream()
            Dim stringaCloud As String = ""
            Dim isoDateTime As String

            ' The timestamp uses underscores in place of the usual separators, so it needs no URL
            ' escaping.
            isoDateTime = Date.Now.ToString("yyyy_MM_dd_HH_mm_ss")

            stringaCloud += "GET "
            stringaCloud += "/"
            stringaCloud += "lucicloud"
            stringaCloud += "/"
            stringaCloud += "index.php?"
            stringaCloud += "qid=" & SerialNumber
            stringaCloud += "&pwd_inv=" & Trim(LuciCloudPwd)
            stringaCloud += "&ver_num=" & NumeroVersione
            ' Spaces are replaced with underscores and the result is written back into WebNome
            ' itself. The change therefore persists beyond this call.
            If InStr(WebNome, " ") > 0 Then
                WebNome = Replace(WebNome, " ", "_")
            End If
            ' Appending "" turns a Nothing WebNome into an empty string before escaping.
            ' EscapeDataString then percent-encodes any remaining reserved characters.
            stringaCloud += "&webnome=" & Uri.EscapeDataString(WebNome & "")
            stringaCloud += "&user_time=" & isoDateTime

            stringaCloud += "&qvfw=" & FirmwareMAIN

            ' ToString follows the current culture, which may use a decimal comma. Replacing it
            ' gives the server a dot, e.g. "12,5" becomes "12.5".
            stringaCloud += "&qpigs_2=" & Replace(QPIGS_2.ToString, ",", ".")

            stringaCloud += "&qpigs_3=" & Replace(QPIGS_3.ToString, ",", ".")

            stringaCloud += "&qpigs_4=" & Replace(QPIGS_4.ToString, ",", ".")
            stringaCloud += "&qpigs_5=" & Replace(QPIGS_5.ToString, ",", ".")

            ' In VB, + binds tighter than &, so the two currents are summed before being appended.
            ' For example, 10 and 4 send "14", not "104".
            stringaCloud += "&qpigs_7=" & QPIGS_7 + QPGS_1_K  'Ampere

            ' Only the values 0 and 1 of ImpiantoParallelo add qpigs_8. Any other value leaves the
            ' parameter out of the query.
            If ImpiantoParallelo = 0 Then stringaCloud += "&qpigs_8=" & QPIGS_8   'Volt

            ' For a parallel system the two voltages are averaged. For example, 52.4 and 52.6 give
            ' 52.5, with any decimal comma converted to a dot.
            If ImpiantoParallelo = 1 Then stringaCloud += "&qpigs_8=" & Replace(((QPIGS_8 + QPGS_1_L) / 2).ToString, ",", ".") 'Volt

            stringaCloud += "&qpigs_9=" & QPIGS_9_Minuto 'Potenza PV

            stringaCloud += "&qpigs_10=" & QPIGS_10_Stringa

            ' As at qpigs_7, the sum is computed before it is concatenated.
            stringaCloud += "&qpigs_11=" & QPIGS_11 + QPIGS_PAR_AC

            stringaCloud += "&qpigs_12=" & QPIGS_12   'Sorgente acuisto

            stringaCloud += "&qpigs_13=" & QPIGS_13  'SorgeNEnte carica batteria
            stringaCloud += "&qpigs_14=" & Replace((QPIGS_14_TreRegolatori + QPGS_1_a).ToString, ",", ".")  'Ampere
            stringaCloud += "&qpigs_15=" & QPIGS_15_Stringa
            stringaCloud += "&qpigs_17=" & QPIGS_17   'temperatura inverter

            stringaCloud += "&qpigs_18_luc=" & QPIGS_18_LUC.ToString   'temperatura batteria presa da LuciSystem se disponibile

            stringaCloud += "&qpigs_21=" & QPIGS_21 + QPIGS_PAR_W 'Potenza PV in watt
            stringaCloud += "&qpigs_21_tot=" & QPIGS_21_TOT + QPIGS_PAR_W 'Potenza PV in watt

            stringaCloud += "&qpigs_22=" & QPIGS_22 'Potenza Utenze in watt

            stringaCloud += "&qpigs2_5=" & QPIGS2_5   'Potenza Solare Reg 2
            stringaCloud += "&qpigs2_12=" & QPIGS2_12  'Temperatura Reg 2

            stringaCloud += "&soglia_c=" & SogliaC_BatteriaRossa
            stringaCloud += "&qmod=" & InverterMode

            stringaCloud += "&tipocom=" & Trim(TipoCom.ToString)

            ' The fixed en-US culture forces a dot separator, and "##0.0" keeps exactly one
            ' decimal. For example, 3.456 becomes "3.5" and 0 becomes "0.0". Format with no format
            ' argument returns the string unchanged.
            stringaCloud += "&cons_0=" & Format(QCONS_0_Gio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            stringaCloud += "&cons_1=" & Format(QCONS_1_Gio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            stringaCloud += "&cons_2=" & Format(QCONS_2_Gio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            stringaCloud += "&cons_3=" & Format(QCONS_3_Gio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            stringaCloud += "&cons_tot=" & Format(QCONS_TotGio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            stringaCloud += "&prod_tot=" & Format(QPROD_TotGio.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))

            ' Real weather fields are sent only when an icon number was parsed and weather is
            ' enabled. Otherwise the same six keys are sent with fixed zero-filled values, so the
            ' query always carries them; latitude and longitude are sent in both branches.
            If WeatherNumIcona <> 0 And LuciWeatherAbilitato = 1 Then
                stringaCloud += "&weather_num=" & WeatherCodNumber
                stringaCloud += "&weather_ico=" & WeatherNameIcona
                stringaCloud += "&weather_tem=" & WeatherTemperature
                stringaCloud += "&weather_upd=" & WeatherUpdate
                stringaCloud += "&weather_lat=" & LuciWeatherLat
                stringaCloud += "&weather_lon=" & LuciWeatherLon
            Else
                stringaCloud += "&weather_num=000"
                stringaCloud += "&weather_ico=000"
                stringaCloud += "&weather_tem=00000"
                stringaCloud += "&weather_upd=0000-00-00000:00:00"
                stringaCloud += "&weather_lat=" & LuciWeatherLat
                stringaCloud += "&weather_lon=" & LuciWeatherLon
            End If

            ' The sensor block is added only when the sensor is enabled and the temperature is not
            ' 99.9. When it is skipped, none of the five temprum keys appear in the query.
            If TemprumAbilitato = 1 And Temprum_Tem <> 99.9 Then
                stringaCloud += "&temprum_tem=" & Format(Temprum_Tem.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
                stringaCloud += "&temprum_pre=" & Temprum_Pre.ToString
                stringaCloud += "&temprum_hum=" & Temprum_Hum.ToString
                stringaCloud += "&temprum_fav=" & Temprum_Fav.ToString
                stringaCloud += "&temprum_gas=" & Temprum_Gas.ToString    'in KG per metri cubi
            End If

            stringaCloud += "&piccovolt=" & Format(PiccoVoltMinuto_Reg_1.ToString("##0.0", New System.Globalization.CultureInfo("en-US")))
            ' The peak is cleared right after it is appended, so the next report starts measuring
            ' from zero.
            PiccoVoltMinuto_Reg_1 = 0

            stringaCloud += vbCrLf
            stringaCloud += " HTTP/1.0" & vbCrLf
            stringaCloud += "User-Agent: " & VersioneCompleta & vbCrLf
            stringaCloud += "Host: " & server & vbCrLf
            ' The empty line ends the header block. With HTTP/1.0 the server closes the connection
            ' after replying, and the receive loop below depends on that to finish.
            stringaCloud += vbCrLf

            ' The log copy replaces the password value with asterisks. The bytes actually sent
            ' still contain the real value.
            CloudLog += Replace(stringaCloud, "&pwd_inv=" & Trim(LuciCloudPwd), "&pwd_inv=***")

            ' ASCII encoding is used for the request. Any non-ASCII character left after the
            ' escaping above would be sent as '?'.
            Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(stringaCloud)

            If ns.CanWrite Then
                ns.Write(sendBytes, 0, sendBytes.Length)
            Else
                SCS("impossibile trasmettere")
                CloudLog += "IMPOSSIBILE TRASMETTERE - "

            End If

        Catch e As Exception
            ' A send failure exits before the receive block. In that case QPIGS_9_Minuto is not
            ' reset.
            SCS("LUCICLOUD - trasmetti  - " & e.Message)
            CloudLog += "LUCICLOUD - trasmetti  - " & e.Message
            client.Close()
            Exit Sub
        End Try

        CloudLog += "------- R I S P O S T A -------" & vbCrLf
        Try
            Dim ns As NetworkStream = client.GetStream()
            ' In VB the bound is the upper index, so the array has ReceiveBufferSize + 1 elements.
            ' Each Read fills at most ReceiveBufferSize of them.
            Dim ByteToReceive(client.ReceiveBufferSize) As Byte
            Dim risposta As New StringBuilder()
            ' Read returns 0 only when the server has closed its side. The loop therefore collects
            ' the whole reply, headers included, across however many chunks arrive.
            Dim letti As Integer = ns.Read(ByteToReceive, 0, client.ReceiveBufferSize)
            Do While letti > 0
                risposta.Append(Encoding.ASCII.GetString(ByteToReceive, 0, letti))
                letti = ns.Read(ByteToReceive, 0, client.ReceiveBufferSize)
            Loop

            Dim StringaRicevutaRisposta As String = risposta.ToString()
            ' RispostaLucicloud keeps the raw reply for use elsewhere. It is only updated when the
            ' receive succeeds.
            RispostaLucicloud = StringaRicevutaRisposta
            CloudLog += RispostaLucicloud
        Catch e As Exception
            CloudLog += "LUCICLOUD - ricevi  - " & e.Message
            SCS("LUCICLOUD - ricevi  - " & e.Message)
        End Try

        ' The per-period PV power is cleared after every completed send, whether the reply was
        ' read or not, so the next report accumulates afresh.
        QPIGS_9_Minuto = 0
        client.Close()

    End Sub

    ''' <summary>
    ''' This is a completion callback for an asynchronous write. It expects the NetworkStream as the
    ''' state object and ends the write, discarding any exception.
    ''' </summary>
    Private Sub LuciCloudWriteCallBack(ByVal ar As IAsyncResult)
        Dim ns As NetworkStream = ar.AsyncState
        Try
            ns.EndWrite(ar)
        Catch ex As Exception
            ' The server closed the connection during the write.
        End Try
    End Sub

    Public Sub LUCIWEATHER()
        Dim MyWClient As WebClient
        Dim myData As Stream

        Try
            ' With no PV power total, or with weather disabled, the icon number is zeroed and the
            ' panel flag is cleared. The zeroed icon also makes LUCICLOUD send the placeholder
            ' weather fields.
            If QPIGS_21_TOT = 0 Or LuciWeatherAbilitato = 0 Then
                WeatherNumIcona = 0 'spegne la fi
                gpbMeteo_VISIBILE = False
                Exit Sub
            End If

            'se non c'è internet esce
            If Rete_INTERNET_Disponibile = False Then Exit Sub

            Dim MinuteChar As String
            ' Str puts a leading space before a non-negative number, so Substring(1, 1) is the
            ' first digit. Minute 5 gives "5" and minute 30 gives "3", so the result is "0" only
            ' at minute 0.
            MinuteChar = Str(Minute(Now)).Substring(1, 1)

            If MinuteChar <> "0" Then
                ' After the first successful parse sets PrimoPassaggioLuciWeather, a fetch happens
                ' only during minute 0 of an hour. Before that, every call fetches.
                If PrimoPassaggioLuciWeather = 1 Then Exit Sub
            End If

            IndirizzoRichiestaWeather = ""
            IndirizzoRichiestaWeather += LuciWeatherServer
            IndirizzoRichiestaWeather += "?lat=" & LuciWeatherLat
            IndirizzoRichiestaWeather += "&lon=" & LuciWeatherLon
            IndirizzoRichiestaWeather += "&appid=" & LuciWeatherId
            ' The service is asked for XML in Italian with metric units. The parsing below finds
            ' the values by their attribute names and fixed offsets in that text.
            IndirizzoRichiestaWeather += "&mode=xml&lang=it&units=metric"
            IndirizzoRichiestaWeather += vbCrLf

        Catch ex As Exception
            SCS("LUCIWEATHER 1a parte - " & ex.Message)
        End Try

        MyWClient = New WebClient()

        Try
            ' If the first block failed, the URL built on an earlier call is used. A failure to
            ' open it disposes the client and leaves every weather value as it was.
            myData = MyWClient.OpenRead(IndirizzoRichiestaWeather)
        Catch ex As Exception
            SCS("LUCIWEATHER WeatherClient.OpenRead - " & ex.Message)
            MyWClient.Dispose()
            Exit Sub
        End Try

        Try
            Dim myReader As New StreamReader(myData)

            Dim StringaWeather As String = myReader.ReadToEnd()
            myData.Close()

            Dim StringaPulita As String
            ' These replacements strip HTML markup that may wrap the XML. The offset arithmetic
            ' below counts from the attribute name, so any leftover markup between a name and its
            ' value would shift the results.
            StringaPulita = Replace(StringaWeather, "<SPAN class=t>", "")
            StringaPulita = Replace(StringaPulita, "<SPAN class=m>&lt;", "")
            StringaPulita = Replace(StringaPulita, "<SPAN class=b>&nbsp;</SPAN>", "")
            StringaPulita = Replace(StringaPulita, "<DIV style=" & Chr(34) & "MARGIN-LEFT: 1em; TEXT-INDENT: -2em" & Chr(34) & ">", "")
            StringaPulita = Replace(StringaPulita, "</SPAN>", "")
            StringaPulita = Replace(StringaPulita, "<SPAN class=m>", "")
            StringaPulita = Replace(StringaPulita, "<B>", "")
            StringaPulita = Replace(StringaPulita, "</B>", "")
            StringaPulita = Replace(StringaPulita, " /&gt; </DIV></DIV>", "")
            StringaPulita = Replace(StringaPulita, "<DIV class=e>", "")
            StringaPulita = Replace(StringaPulita, "<DIV> /current&gt;</DIV></DIV></DIV></BODY>", "")

            Dim IndiceSottoStringa As Integer

            'weather number
            IndiceSottoStringa = InStr(StringaPulita, "weather number")
            ' The offset 16 skips the 14-character attribute name plus =" and lands on the value's
            ' first character. Three characters are taken, and humidity below takes two the same
            ' way.
            If IndiceSottoStringa > 0 Then WeatherCodNumber = Mid(StringaPulita, IndiceSottoStringa + 16, 3)

            'humidity value
            IndiceSottoStringa = InStr(StringaPulita, "humidity value")
            If IndiceSottoStringa > 0 Then WeatherHumidity = Mid(StringaPulita, IndiceSottoStringa + 16, 2)

            'pressione
            IndiceSottoStringa = InStr(StringaPulita, "pressure value")
            ' Pressure has no fixed width. The value runs from the same +16 start up to the next
            ' double quote; for example, pressure value="1013" gives the four characters 1013.
            If IndiceSottoStringa > 0 Then WeatherPressure = Mid(StringaPulita, IndiceSottoStringa + 16, InStr(IndiceSottoStringa + 16, StringaPulita, Chr(34)) - IndiceSottoStringa - 16)

            'estrae l'icona
            IndiceSottoStringa = InStr(StringaPulita, "icon")
            ' "icon" plus =" is six characters, so the three-character icon name starts at +6.
            If IndiceSottoStringa > 0 Then WeatherNameIcona = Mid(StringaPulita, IndiceSottoStringa + 6, 3)
            ' The first two characters of the icon name become the number that selects the
            ' picture, e.g. "10d" gives 10 and "01n" gives 1. An icon name shorter than two
            ' characters throws and ends parsing in the Catch.
            WeatherNumIcona = Int(Trim(WeatherNameIcona.Substring(0, 2)))

            IndiceSottoStringa = InStr(StringaPulita, "lastupdate value")
            If IndiceSottoStringa > 0 Then
                ' The update value is taken as 19 characters after =" (offset 18). WeatherTime is
                ' the five characters that start 11 positions into that value.
                WeatherUpdate = Mid(StringaPulita, IndiceSottoStringa + 18, 19)
                WeatherTime = Mid(StringaPulita, IndiceSottoStringa + 29, 5)
            End If

            'estrae il pmeteo.. si spera
            Dim StringaBypass As String
            Dim apice As Integer
            IndiceSottoStringa = InStr(StringaPulita, "name")
            If IndiceSottoStringa > 0 Then
                ' Substring is zero-based, so this 40-character slice starts one character after
                ' the 'n'. For name="Roma"> the '>' is at position 11 of the slice, and Mid from
                ' +6 with length 11 - 7 = 4 yields Roma. Fewer than 40 remaining characters throws
                ' into the Catch.
                StringaBypass = StringaPulita.Substring(IndiceSottoStringa, 40)
                apice = InStr(StringaBypass, ">")
                WeatherName = Mid(StringaPulita, IndiceSottoStringa + 6, apice - 7)
            End If

            'estrae temperatura!
            Dim indice_inizio_temperatura As Integer
            Dim indice_apice As Integer

            IndiceSottoStringa = InStr(StringaPulita, "temperature value=")
            If IndiceSottoStringa > 0 Then
                ' "temperature value=" is 18 characters, so +18 is the opening quote and +19 is
                ' the value's first character.
                indice_inizio_temperatura = IndiceSottoStringa + 19
                indice_apice = InStr(indice_inizio_temperatura, StringaPulita, Chr(34))
                ' A two-character value such as "12" is taken whole. Any other length drops its
                ' last character, so "12.34" becomes "12.3".
                If (indice_apice - indice_inizio_temperatura) = 2 Then
                    'se c'è un solo digit
                    WeatherTemperature = Mid(StringaPulita, indice_inizio_temperatura, indice_apice - indice_inizio_temperatura)
                Else
                    'se ci sono 2 digit
                    WeatherTemperature = Mid(StringaPulita, indice_inizio_temperatura, indice_apice - indice_inizio_temperatura - 1)
                End If
            End If

            ' The flag is set only after the whole parse has run without an exception. From then
            ' on, the minute-0 rule at the top applies.
            PrimoPassaggioLuciWeather = 1

        Catch ex As Exception
            SCS("LUCIWEATHER 2a parte - " & ex.Message)
            Exit Sub
        Finally
            ' This closes the stream a second time on the success path, which Stream tolerates. On
            ' the exception path it is the only close.
            myData.Close()
            MyWClient.Dispose()
        End Try
    End Sub

    Public Sub AGGIORNA_GRAFICA_ICONA_METEO()
        ' Calling this always makes the weather panel visible, regardless of the flag state
        ' LUCIWEATHER may have cleared.
        gpbMeteo_VISIBILE = True
        gpbMeteo.Visible = gpbMeteo_VISIBILE

        Dim MeteoAltezza As Integer = 15
        Dim MeteoLarghezza As Integer = 10

        lblWeatherTemp.Visible = True
        lblWeatherTemp.Text = WeatherTemperature & " °"
        lblWeatherTemp.TextAlign = ContentAlignment.MiddleLeft
        lblWeatherTemp.Top = 17
        lblWeatherTemp.Left = 50

        lblWeatherHum.Visible = True
        lblWeatherHum.Text = WeatherHumidity & " %"
        lblWeatherHum.TextAlign = ContentAlignment.MiddleLeft
        lblWeatherHum.Top = 33
        lblWeatherHum.Left = 50

        lblWeatherPress.Visible = True
        lblWeatherPress.Text = WeatherPressure & " mb"
        lblWeatherPress.TextAlign = ContentAlignment.MiddleLeft
        lblWeatherPress.Top = 17
        lblWeatherPress.Left = 90

        lblWeatherName.Visible = True
        lblWeatherName.Text = WeatherName
        lblWeatherName.TextAlign = ContentAlignment.MiddleLeft
        lblWeatherName.Top = 33
        lblWeatherName.Left = 90

        lblLuciWeatherTime.Visible = True
        lblLuciWeatherTime.Text = " " & WeatherTime & " "

        ' All eleven icon boxes are hidden first, so at most one is visible afterwards. The Select
        ' then positions and shows the one matching WeatherNumIcona.
        pctMeteo01.Visible = False
        pctMeteo02.Visible = False
        pctMeteo03.Visible = False
        pctMeteo04.Visible = False
        pctMeteo05.Visible = False
        pctMeteo09.Visible = False
        pctMeteo10.Visible = False
        pctMeteo11.Visible = False
        pctMeteo13.Visible = False
        pctMeteo50.Visible = False
        pctMeteo99.Visible = False
        Select Case WeatherNumIcona
            Case 1
                pctMeteo01.Top = MeteoAltezza
                pctMeteo01.Left = MeteoLarghezza
                pctMeteo01.Visible = True
            Case 2
                pctMeteo02.Top = MeteoAltezza
                pctMeteo02.Left = MeteoLarghezza
                pctMeteo02.Visible = True
            Case 3
                pctMeteo03.Top = MeteoAltezza
                pctMeteo03.Left = MeteoLarghezza
                pctMeteo03.Visible = True
            Case 4
                pctMeteo04.Top = MeteoAltezza
                pctMeteo04.Left = MeteoLarghezza
                pctMeteo04.Visible = True
            Case 5
                pctMeteo05.Top = MeteoAltezza
                pctMeteo05.Left = MeteoLarghezza
                pctMeteo05.Visible = True

            Case 9
                pctMeteo09.Top = MeteoAltezza
                pctMeteo09.Left = MeteoLarghezza
                pctMeteo09.Visible = True
            Case 10
                pctMeteo10.Top = MeteoAltezza
                pctMeteo10.Left = MeteoLarghezza
                pctMeteo10.Visible = True
            Case 11
                pctMeteo11.Top = MeteoAltezza
                pctMeteo11.Left = MeteoLarghezza
                pctMeteo11.Visible = True
            Case 13
                pctMeteo13.Top = MeteoAltezza
                pctMeteo13.Left = MeteoLarghezza
                pctMeteo13.Visible = True
            Case 50
                pctMeteo50.Top = MeteoAltezza
                pctMeteo50.Left = MeteoLarghezza
                pctMeteo50.Visible = True
            Case 99
                pctMeteo99.Top = MeteoAltezza
                pctMeteo99.Left = MeteoLarghezza
                pctMeteo99.Visible = True
            ' Numbers 6, 7, 8 and 12, and any value not listed, match no picture and leave every
            ' icon hidden.
            Case 6
            Case 7
            Case 8
            Case 12
        End Select

    End Sub

    Private Sub TimerSuonoNoEnel_Tick(sender As Object, e As EventArgs) Handles TimerSuonoNoEnel.Tick
        ' While this timer is enabled the alarm is replayed on each tick. Audio.Play returns
        ' immediately by default and does not wait for the sound to finish.
        SUONO_NO_ENEL()
    End Sub

    Private Sub TimerSuonoOverload_Tick(sender As Object, e As EventArgs) Handles TimerSuonoOverload.Tick
        SUONO_OVERLOAD()
    End Sub

    Public Sub SUONO_NO_ENEL()
        Try
            ' The sound file is looked up next to the executable. A missing or unreadable file is
            ' only logged through SCS.
            My.Computer.Audio.Play(Application.StartupPath & "\alarm_220.wav")
        Catch ex As Exception
            SCS("SUONO_NO_ENEL " & ex.Message & " ---> alarm_220.wav")
        End Try
    End Sub

    Public Sub SUONO_OVERLOAD()
        Try
            My.Computer.Audio.Play(Application.StartupPath & "\alarm_overload.wav")
        Catch ex As Exception
            SCS("SUONO_OVERLOAD " & ex.Message & " ---> alarm_overload.wav")
        End Try
    End Sub

    Public Sub SUONO_SOGLIA_C()
        Try
            My.Computer.Audio.Play(Application.StartupPath & "\alarm_thresholdc.wav")
        Catch ex As Exception
            SCS("SUONO_SOGLIA_C " & ex.Message & " ---> alarm_thresholdc.wav")
        End Try
    End Sub

    Private Sub TimerCountDown_Tick(sender As Object, e As EventArgs) Handles TimerCountDown.Tick
        ' For example, a countdown starting at 3 shows 2, then 1, then reaches 0 on the third tick
        ' and starts automatically.
        SecondiMancantiAlloStartAutomatico = SecondiMancantiAlloStartAutomatico - 1

        ' Exactly one remaining second uses label 23; every other count uses label 24.
        If SecondiMancantiAlloStartAutomatico = 1 Then
            lblCountDown.Text = SecondiMancantiAlloStartAutomatico & EticMain(23)
        Else
            lblCountDown.Text = SecondiMancantiAlloStartAutomatico & EticMain(24)
        End If
        pnlCountDown.Visible = True
        ' Reaching zero hides the panel, stops the timer, re-enables the form and then runs the
        ' Start button's handler as if it had been clicked.
        If SecondiMancantiAlloStartAutomatico <= 0 Then
            pnlCountDown.Visible = False
            TimerCountDown.Enabled = False
            Me.Enabled = True
            cmdStart_Click_1(sender, e)
        End If
    End Sub

    Public Sub ETICHETTE_MAIN()
        ' Every caption is read from the label arrays, so changing the language only needs this
        ' method called again after the arrays are reloaded.
        lblScarica.Text = EticMain(3)
        lblCarica.Text = EticMain(1)
        cmdOrologio.Text = EticMain(12)
        cmdStatistiche.Text = EticMain(13)
        lblParteTra.Text = EticMain(16)
        lblPartenzaWait.Text = EticMain(17)
        lblCaricamentoDati.Text = EticMain(19)
        gpbSitGen.Text = EticMain(22)
        lblAttendi.Text = EticMain(65)
        gpbMeteo.Text = EticMain(67).ToUpper
        cmdEsci.Text = EticGiorno(3)
        lblCarica.Text = EticMain(1)
        lblScarica.Text = EticMain(3)
        lblErrori.Text = EticSetup(15)
        lblEgoDisabilitato.Text = EticEGO(5).ToUpper
    End Sub

    ''' <summary>
    ''' Clicking the panel or any of its labels cancels the automatic start. The Start button is
    ''' shown instead, so the user starts manually.
    ''' </summary>
    Private Sub lblCountDown_Click(sender As Object, e As EventArgs) Handles pnlCountDown.Click, lblPartenzaWait.Click, lblParteTra.Click, lblCountDown.Click
        pnlCountDown.Visible = False
        TimerCountDown.Enabled = False
        Me.Enabled = True
        cmdStart.Visible = True
    End Sub

    Private Sub pcbIconizza_Click(sender As Object, e As EventArgs) Handles pcbIconizza.Click
        ' The main window and the five other forms are minimized together, through their default
        ' instances.
        Me.WindowState = FormWindowState.Minimized
        frmProCon.WindowState = FormWindowState.Minimized
        frmGraDin.WindowState = FormWindowState.Minimized
        frmBMV702.WindowState = FormWindowState.Minimized
        frmLitio.WindowState = FormWindowState.Minimized
        frmPYLONTECH.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        frmThreadTest.Show()
    End Sub

    Private Sub pcbLente_Click(sender As Object, e As EventArgs) Handles pcbLente.Click
        ' Each click toggles the two text boxes and the VisualizzaArrivoStringa flag together. The
        ' flag is set before SCRIVI_CAMPO_VISUALIZZA_ARRIVO_STRINGA is called, so that method sees
        ' the new value.
        If txtDatiInOut.Visible = False Then
            txtComando.Visible = True
            txtDatiInOut.Visible = True
            VisualizzaArrivoStringa = 1

        Else
            txtComando.Visible = False
            txtDatiInOut.Visible = False
            VisualizzaArrivoStringa = 0
        End If
        SCRIVI_CAMPO_VISUALIZZA_ARRIVO_STRINGA()

    End Sub

    Private Sub TimerFlashComando_Tick(sender As Object, e As EventArgs) Handles TimerFlashComando.Tick
        rcsFlashComando.BorderColor = Rosso
        rcsFlashComando.BackColor = Rosso
        rcsFlashComando.FillColor = Rosso
        rcsFlashComando.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        ' Refresh paints the red shape immediately, because the Sleep that follows blocks the UI
        ' thread for 10 ms. Without it the shape would be hidden before it was ever drawn.
        rcsFlashComando.Refresh()
        System.Threading.Thread.Sleep(10)
        rcsFlashComando.Visible = False
        ' Disabling the timer here makes each flash a single tick. Whoever shows the shape must
        ' enable the timer again for the next flash.
        TimerFlashComando.Enabled = False
    End Sub

    Private Sub cmdSetSBU_Click(sender As Object, e As EventArgs) Handles cmdSetSBU.Click
        '' SETSBU comando solare

    End Sub
    Public Sub cmdMancaCorrente_Click(sender As Object, e As EventArgs) Handles cmdMancaCorrente.Click
        'manca corrente
        If BottonePremuto = True Then
            BottonePremuto = False
            cmdMancaCorrente.Text = "SI 220"
            cmdMancaCorrente.BackColor = Verde
        Else
            BottonePremuto = True
            cmdMancaCorrente.Text = "NO 220"
            cmdMancaCorrente.BackColor = Rosso
        End If
    End Sub
    Public Sub cmdVentolaBloccata_Click(sender As Object, e As EventArgs) Handles cmdVentolaBloccata.Click
        ' ventola bloccata
        If BottonePremuto2 = True Then
            BottonePremuto2 = False
            cmdVentolaBloccata.Text = "Ventola gira"
            cmdVentolaBloccata.BackColor = Verde
        Else
            BottonePremuto2 = True
            cmdVentolaBloccata.Text = "Ventola Bloc"
            cmdVentolaBloccata.BackColor = Rosso
        End If
    End Sub

End Class
