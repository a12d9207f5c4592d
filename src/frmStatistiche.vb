' Builds the statistics window's daily chart. Records for the chosen day range are read from the
' SQLite data database into per-minute slots, split into coloured series, written as an RGraph
' page named generale.html, and shown in the embedded WebBrowser through a local HTTP server on
' PortaWeb. Loading the form sets the labels and date limits, starts that server and, if it is
' running, asks for the first chart through the chart button. The button runs three steps in a
' fixed order: GRAPH_DECODIFICA_RICHIESTA turns the radio buttons and date picker into GraphTipo,
' GraphPeriodo and the date range; GRAPH_GIORNALIERO_DATI reads the rows and fills this form's
' series fields, scale and scroll position; GRAPH_GENERALE_GRAFICO_GIORNALIERO_HTML pastes those
' fields into the page. The HTML step only reads the fields, so running it without the data step
' reuses the last series built. Closing through Button1 hands control back to frmMain.
Imports System.IO
Imports System.Net

Public Class frmStatistiche

    ''' <summary>
    ''' The seven series fields hold JavaScript array text of the form "[v1, v2, ...], ".
    ''' GRAPH_GIORNALIERO_DATI builds them and the HTML writer pastes them into the page unchanged,
    ''' where "null" entries become gaps in the line. This one holds the battery values shown in
    ''' orange.
    ''' </summary>
    Dim Data10_Arancione As String
    ''' <summary>
    ''' Battery values shown in green; at each switch between the orange and green states it shares
    ''' three points with the orange series.
    ''' </summary>
    Dim Data10_VerdeScuro As String
    ''' <summary>
    ''' Panel power, shown as the blue line; only minutes with power above zero carry a number.
    ''' </summary>
    Dim Data21tot_Azzurro As String
    ''' <summary>
    ''' Consumption for minutes whose mode stays "B", plus the neighbouring minutes copied in to
    ''' join the segments.
    ''' </summary>
    Dim data7_verdechiaro As String
    ''' <summary>
    ''' Consumption for "L" minutes whose Soglia C value is "0".
    ''' </summary>
    Dim data7_rosso As String
    ''' <summary>
    ''' Consumption for "Z" minutes, and for "B" minutes that have "Z" on both sides.
    ''' </summary>
    Dim data7_giallo As String
    ''' <summary>
    ''' Consumption for "L" minutes whose Soglia C is not "0"; it is drawn as a separate white line.
    ''' </summary>
    Dim data7_bianco As String
    ''' <summary>
    ''' Key text for the panel line: a JavaScript array holding one string, followed by a comma,
    ''' because it is pasted directly as a property value.
    ''' </summary>
    Dim QuantitaDiInsolazione As String = ""
    Dim Picco_QPIGS_7 As String = ""
    ''' <summary>
    ''' Chart full scale in watts, picked from the tiers 1000 to 20000. The page uses it as ymax for
    ''' the consumption and panel lines, and divided by 1000 as the KW scale maximum.
    ''' </summary>
    Dim WattFondoScala As Integer = 0
    ''' <summary>
    ''' Horizontal scroll offset in pixels that the page applies on load; it is derived from the
    ''' minute slot of the last row read.
    ''' </summary>
    Dim PosizioneCursoreGraph As Integer = 0
    ''' <summary>
    ''' Twenty-four JavaScript statements, one per hour, each creating an RGraph image on the 'cvs'
    ''' canvas. They are reset to the blank icon at the start of every data run.
    ''' </summary>
    Dim Ico(23) As String

    ' Viene eseguito alla chiusura    *********************************************************
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Visibilità e Enabled al form principale
        frmMain.Enabled = True
        ' frmMain is re-enabled and made opaque before this form closes, so the main window can be
        ' used again once the statistics view is dismissed.
        frmMain.Opacity = 100

        Me.Close()

    End Sub

    ' PARTENZA GRAFICI
    Private Sub frmStatistiche_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Width = 915
        Me.Height = 520
        Me.CenterToScreen()

        ' The title combines the program's full version string with a label taken from the shared
        ' EticStat array.
        Text = VersioneCompleta & " - " & EticStat(1)

        ' Labels are set before any chart is requested, so the radio button texts are in place
        ' before the user or the automatic first chart reads them.
        ETICHETTE_STATISTICHE()

        REGEDIT_PER_BROWSER()

        ' The picker starts on the current moment and cannot move past it. The earliest selectable
        ' day comes from DataMinimaPerPicker.
        dtpicker.Value = Now()
        dtpicker.MaxDate = Now()
        dtpicker.MinDate = DataMinimaPerPicker

        ' WEB_PARTENZA receives this handler's own sender and arguments. Its outcome is read back
        ' only through WebPartito, which decides between the error text and showing the charts.
        WEB_PARTENZA(sender, e)

        If WebPartito = False Then
            txtInfoGrafico.Text = EticStat(44)
        Else
            ' =============== Visulizzazione ====================

            WebBrowser1.ScriptErrorsSuppressed = True

            ' The status line shows the port the local server listens on; the same PortaWeb value
            ' forms both URLs used below.
            txtInfoGrafico.Text = EticStat(45) & PortaWeb ' Server Avviato su Porta     

            WebBrowser1.ObjectForScripting = True
            WebBrowser1.ScriptErrorsSuppressed = True

            ' Checking Oggi runs rdbPerOggi_CheckedChanged when the state changes, which puts the
            ' picker on today before the first chart is requested.
            rdbPerOggi.Checked = True
            ' index.html is loaded first from the local server. The chart request below then
            ' navigates the same browser to generale.html.
            WebBrowser1.Navigate("http://127.0.0.1:" & PortaWeb & "/index.html")

            ' The first chart goes through the button, so it follows the same path as a user
            ' click.
            btnGrafico.PerformClick()

        End If

    End Sub

    ' Visualizza Grafici
    Private Sub btnGrafico_Click(sender As System.Object, e As System.EventArgs) Handles btnGrafico.Click

        ' Cancella Messaggio
        txtInfoGrafico.Text = EticMain(18)

        ' Decodifica Richiesta
        GRAPH_DECODIFICA_RICHIESTA()

        ' Richiesta : Giornaliera
        If GraphPeriodo = "giornaliero" Then

        End If

        ' Tipo: Generale
        If GraphTipo = "generale" Then

            ' Individua Dati
            GRAPH_GIORNALIERO_DATI()

        End If

        ' Visualizza nel browser
        GRAPH_GENERALE_GRAFICO_GIORNALIERO_HTML()
        ' Only the "generale" type collects fresh data; the giornaliero branch above does nothing.
        ' For the temperature, load-management or production types, the page is rebuilt from
        ' whatever series the fields still hold from the last general run, which is empty text on
        ' first use. generale.html is written to FolderGraph and its writer is closed inside the
        ' call before this navigation asks for it.
        WebBrowser1.Navigate("http://127.0.0.1:" & PortaWeb & "/generale.html")

        ' Cancella Messaggio
        txtInfoGrafico.Text = ""

    End Sub

    ''' <summary>
    ''' Runs both when Oggi becomes checked and when it becomes unchecked. Each time it puts the
    ''' picker back on today's date, without time, inside the full allowed range.
    ''' </summary>
    Private Sub rdbPerOggi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPerOggi.CheckedChanged

        dtpicker.MinDate = DataMinimaPerPicker
        dtpicker.MaxDate = Date.Today()
        dtpicker.Value = Date.Today()

    End Sub

    ''' <summary>
    ''' Uses the same range as Oggi, with the value one day earlier. Both handlers set Value
    ''' whenever their button changes, so the picker ends on the day chosen by whichever handler ran
    ''' last.
    ''' </summary>
    Private Sub rdbPerIeri_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPerIeri.CheckedChanged

        dtpicker.Value = Date.Today().AddDays(-1)
        dtpicker.MinDate = DataMinimaPerPicker
        dtpicker.MaxDate = Date.Today()

    End Sub

    ''' <summary>
    ''' Loads an external RGraph demo page from the internet into the same browser; the local server
    ''' is not involved.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        ' https://www.rgraph.net/demos/line-sheets.html
        WebBrowser1.Navigate("https://www.rgraph.net/demos/line-sheets.html")

    End Sub

    ' Verifica se c'è Internet
    Function ConnectionOn() As Boolean

        ' Returns True only if a request to the Google home page gets a response. Any exception
        ' gives False: no network, name lookup failure, timeout, or an HTTP error status, which
        ' GetResponse raises as a WebException.
        Dim UrlGoogle As New Uri("http://www.google.com/")
        Dim WebResponseGoogle As WebResponse
        Dim WebRequestGoogle As WebRequest = WebRequest.Create(UrlGoogle)
        Try
            WebResponseGoogle = WebRequestGoogle.GetResponse
            ' The response is closed straight away so its connection is released; only the fact
            ' that a response arrived matters.
            WebResponseGoogle.Close()
            WebRequestGoogle = Nothing
            ConnectionOn = True
        Catch ex As Exception
            ' When GetResponse throws, WebResponseGoogle was never assigned and is Nothing, so
            ' this test skips the Close.
            If WebResponseGoogle IsNot Nothing Then WebResponseGoogle.Close()
            WebRequestGoogle = Nothing
            ConnectionOn = False
        End Try

    End Function

    ' Decodifica Richiesta dei grafici
    Public Sub GRAPH_DECODIFICA_RICHIESTA()

        ' Tipo Generale
        If rdbTipoGen.Checked = True Then GraphTipo = "generale"
        ' Each checked button overwrites GraphTipo, so the last checked one in this list wins. If
        ' none is checked, GraphTipo keeps its earlier value.
        If rdbTipoTemp.Checked = True Then GraphTipo = "temperatura"
        If rdbTipoGesCar.Checked = True Then GraphTipo = "gestionecarichi"
        If rdbTipoProd.Checked = True Then GraphTipo = "produzione"

        ' Periodo Giornaliero
        If rdbPerGio.Checked = True Then
            ' rdbPerGio, rdbPerSet and rdbPerMen sit in GroupBox3, while rdbPerOggi and rdbPerIeri
            ' sit in GroupBox2. One of each can be checked at the same time. Oggi and Ieri set
            ' their single day only when neither the weekly nor the monthly period is checked.
            GraphPeriodo = "giornaliero"
            ' Dates are written as yyyy-MM-dd with the en-US culture, so the text has the same
            ' shape as SQLite's DATE() output and the BETWEEN in GRAPH_GIORNALIERO_DATI compares
            ' like with like. A daily request uses the same day for start and end.
            GraphDataRicercaINI = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
            GraphDataRicercaFINE = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
        End If

        ' Periodo Settimanale
        If rdbPerSet.Checked = True Then
            GraphPeriodo = "settimanale"
            ' Weekly range: a picker day D gives start D-7 and end D. BETWEEN includes both ends,
            ' so eight calendar days are read.
            GraphDataRicercaINI = Format(dtpicker.Value.AddDays(-7).ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
            GraphDataRicercaFINE = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
        End If

        ' Periodo Mensile
        If rdbPerMen.Checked = True Then
            GraphPeriodo = "mensile"
            ' Monthly range: D-30 to D inclusive, which is 31 days. All of these days fold onto
            ' the same 1440 minute slots in GRAPH_GIORNALIERO_DATI.
            GraphDataRicercaINI = Format(dtpicker.Value.AddDays(-30).ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
            GraphDataRicercaFINE = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
        End If

        ' Periodo Oggi
        If rdbPerOggi.Checked = True And rdbPerSet.Checked = False And rdbPerMen.Checked = False Then
            ' Oggi and Ieri only rename the period here. Their dates equal the daily case because
            ' their CheckedChanged handlers have already moved the picker to today or yesterday.
            GraphPeriodo = "oggi"
            GraphDataRicercaINI = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
            GraphDataRicercaFINE = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
        End If

        ' Periodo Ieri
        If rdbPerIeri.Checked = True And rdbPerSet.Checked = False And rdbPerMen.Checked = False Then
            GraphPeriodo = "ieri"
            GraphDataRicercaINI = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
            GraphDataRicercaFINE = Format(dtpicker.Value.ToString("yyyy-MM-dd", (New Globalization.CultureInfo("en-US"))), "")
        End If

    End Sub

    ' Grafico giornaliero Rgraf - Estrae i dati e li prepara per il grafico 
    Public Sub GRAPH_GIORNALIERO_DATI()

        ' Each row is placed in a slot by its time of day, hour*60+minute. A correction pass then
        ' splits the values into coloured series, and the series are joined into JavaScript array
        ' text kept in the form fields. The same pass derives the insolation time, the full scale
        ' and the scroll position that the HTML writer reads. Rows are matched by time only, so
        ' with a weekly or monthly range each slot ends up holding the latest row for that minute,
        ' because the query sorts ascending.
        Dim i_Array1440 As Integer
        Dim strOra As String
        Dim Ora As Integer
        Dim Minuti As Integer
        Dim Index As Integer
        Dim ValoreArrotondato As Double
        Dim dataqpigs7 As String
        Dim InsolazioneMinuti As Integer
        Dim Insolazione As Integer
        Dim Posizione As Integer
        Dim PosizioneIcona As String

        ' Apertura database dati
        File_DB_DATI = String.Empty
        File_DB_DATI &= "Data Source="
        File_DB_DATI &= FileDbMivobex_DATI_conPath
        File_DB_DATI &= ";Version=3;"
        ' The connection string points to FileDbMivobex_DATI_conPath in SQLite format 3. The
        ' Finisar wrapper opens it here, and it is closed after the read loop.
        SQ_CON_DATI = New Finisar.SQLite.SQLiteConnection(File_DB_DATI)
        SQ_CON_DATI.Open()

        ' Query dei dati del periodo
        TalvezaQuery = "SELECT "
        TalvezaQuery &= "DataOra, QMOD, QPIGS_7, QPIGS_10, "
        TalvezaQuery &= "QPIGS_17, QPIGS_21, QPIGS_21_TOT, QPIGS_22, "
        TalvezaQuery &= "Soglia_C, Weather_Ico "
        TalvezaQuery &= "FROM DATI "
        TalvezaQuery &= "WHERE DATE(DataOra) "
        ' The two dates come from GRAPH_DECODIFICA_RICHIESTA. DATE(DataOra) drops the time part,
        ' so every row of each day from start to end is included.
        TalvezaQuery = TalvezaQuery & "BETWEEN '" & GraphDataRicercaINI & "' AND '" & GraphDataRicercaFINE & "' "
        TalvezaQuery &= "ORDER BY DataOra ASC "
        SQ_CMD_DATI = New Finisar.SQLite.SQLiteCommand(TalvezaQuery, SQ_CON_DATI)
        SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader()

        ' The arrays have 1441 elements (0 to 1440) while a day has 1440 minutes. The spare top
        ' slot keeps the i+1 lookups in range when the correction loop reaches minute 1439.
        Dim Data7(1440) As String
        Dim Data10_Arancio(1440) As String
        Dim Data10_Verde(1440) As String
        Dim Data10(1440) As String
        Dim Data17(1440) As String
        Dim data21_tot(1440) As String
        Dim data22(1440) As String
        Dim SogliaC(1440) As String          ' caricaconsole leggera
        Dim DataQmod(1440) As String
        Dim data7_rosso_y7(1440) As String
        Dim data7_verdechiaro_y7(1440) As String
        Dim data7_gialla_y7(1440) As String
        Dim data7_bianco_y7(1440) As String
        Dim data22_int_tot As Integer = 0
        Dim MassimoAmperaggio As Integer = 0
        Dim MassimoWatt As Integer = 0
        ' The first weather icon goes at x=112 on the chart canvas, and each icon placed moves the
        ' next one 122 pixels to the right.
        Dim DeltaIco As Integer = 112

        ' Azzera Variabili 
        For i_Array1440 = 0 To 1440 - 1
            ' "N" marks a minute with no row. The "null" strings become JavaScript null in the
            ' series, so RGraph draws a gap there instead of a zero. Data17 and SogliaC start at
            ' "0" because they are only compared, never plotted. data22 is left unset, so empty
            ' minutes match neither "0" nor "1" later.
            DataQmod(i_Array1440) = "N"
            Data10(i_Array1440) = "null"
            Data17(i_Array1440) = "0"
            SogliaC(i_Array1440) = "0"
            Data10_Arancio(i_Array1440) = "null"
            Data10_Verde(i_Array1440) = "null"
            data7_rosso_y7(i_Array1440) = "null"
            data7_verdechiaro_y7(i_Array1440) = "null"
            data7_gialla_y7(i_Array1440) = "null"
            data7_bianco_y7(i_Array1440) = "null"
            data21_tot(i_Array1440) = "null"
            Data7(i_Array1440) = "null"
        Next

        ' Quadratino a vuoto per i meteo che verrà sovrascritto da quello definitivo
        For i As Integer = 0 To 23
            ' A placeholder at x=200, y=40 is set for every hour. A real entry replaces it only
            ' for hours that have a row at minute 01 with a weather code.
            Ico(i) = "new RGraph.Drawing.Image('cvs', 200, 40, 'meteo_ico/vuota.png')"
        Next

        ' Leggo tutti i Dati
        While (SQ_READ_DATI.Read())

            ' Rileva DataOra
            strOra = SQ_READ_DATI("DataOra").ToString.Substring(11, 8) ' es 17:20:53

            ' Rileva Posizione Array
            Ora = Int((strOra.Substring(0, 2)))
            ' Positions 11 to 18 of DataOra hold the time. For example, "17:20:53" gives Ora 17,
            ' Minuti 20 and Index 17*60+20 = 1040. Index keeps the last row's value after the loop
            ' and is reused for the cursor position.
            Minuti = Int((strOra.Substring(3, 2)))
            Index = (Ora * 60) + Minuti

            ' Rileva QMod
            DataQmod(Index) = SQ_READ_DATI("QMOD")

            ' QPIGS_7 is stored as text; it is compared numerically later for the watt maximum.
            Data7(Index) = SQ_READ_DATI("QPIGS_7")

            ' Rileva Ampere di ricarica batteria
            ValoreArrotondato = SQ_READ_DATI("QPIGS_10")

            ' Se supera il valore 1000 allora non va bene, furbate di Axpert V
            If ValoreArrotondato > 1000 Then
                ' Readings above 1000 are scaled down. For example, 5350 becomes 53.5 through
                ' Format "##.#" and is then converted back to Double.
                ValoreArrotondato = Format((ValoreArrotondato / 100), "##.#")
            End If

            ' Double.ToString follows the current culture and may use a comma as the decimal
            ' separator. The replacements turn a comma or colon into a dot so the value stays
            ' valid inside the JavaScript array; for example, "53,5" becomes "53.5".
            dataqpigs7 = ValoreArrotondato.ToString
            Data10(Index) = ValoreArrotondato.ToString
            If InStr(dataqpigs7, ",") > 0 Then Data10(Index) = Replace(ValoreArrotondato.ToString, ",", ".")
            If InStr(dataqpigs7, ":") > 0 Then Data10(Index) = Replace(ValoreArrotondato.ToString, ":", ".")

            ' Rileva Corrente Sole
            Data17(Index) = SQ_READ_DATI("QPIGS_17")

            ' Potenza Pannelli solari
            If Val((SQ_READ_DATI("QPIGS_21_TOT"))) > 0 Then
                ' Zero or negative panel power leaves the slot at "null". That hides it on the
                ' chart and also keeps it out of the insolation count.
                data21_tot(Index) = SQ_READ_DATI("QPIGS_21_TOT")
            End If

            ' Qpigs_22 (pannelli attivo partito)
            data22(Index) = SQ_READ_DATI("QPIGS_22")

            ' Soglia C
            SogliaC(Index) = SQ_READ_DATI("soglia_c")

            ' Icone e meteo
            If strOra.Substring(3, 2) = "01" Then

                ' Only rows at minute 01 set their hour's icon, with Posizione in the range 0 to
                ' 23.
                Posizione = Val(strOra.Substring(0, 2))

                ' An empty weather code leaves that hour's placeholder in place and does not
                ' advance DeltaIco.
                If SQ_READ_DATI("Weather_Ico").ToString.Length > 0 Then

                    ' A code whose third character is "d" loads meteo_ico/<code>.png. Any other
                    ' code gets the blank image but still takes an x position.
                    If SQ_READ_DATI("Weather_Ico").ToString.Substring(2, 1) = "d" Then

                        Ico(Posizione) = "new RGraph.Drawing.Image('cvs', "
                        Ico(Posizione) = Ico(Posizione) & DeltaIco
                        PosizioneIcona = SQ_READ_DATI("Weather_Ico")
                        Ico(Posizione) = Ico(Posizione) & ", 25, 'meteo_ico/" & PosizioneIcona
                        Ico(Posizione) = Ico(Posizione) & ".png');"

                    Else

                        Ico(Posizione) = "new RGraph.Drawing.Image('cvs', "
                        Ico(Posizione) = Ico(Posizione) & DeltaIco
                        Ico(Posizione) = Ico(Posizione) & ", 25, 'meteo_ico/vuota.png');"

                    End If
                    ' DeltaIco grows only when a code is present, so x positions follow the count
                    ' of icons placed so far, not the hour. With multi-day ranges the same hour
                    ' can be set again while the offset keeps growing.
                    DeltaIco = DeltaIco + 122

                End If

            End If

        End While

        ' Chiudi Connessione
        If Not IsNothing(SQ_CON_DATI) Then SQ_CON_DATI.Close()

        ' -------------------- Correzione Errori del Dispositivo  ----------------------
        For i_Array1440 = 1 To 1440 - 1

            ' The correction pass starts at slot 1, so i-1 is never negative. Battery values count
            ' only when above zero: data22 "0" sends the value to the orange series and "1" to the
            ' green one.
            If Val(Data10(i_Array1440)) > 0 Then

                If data22(i_Array1440) = "0" Then

                    Data10_Arancio(i_Array1440) = Data10(i_Array1440)

                    ' At a switch from "0" to "1", the three points around it are also copied into
                    ' green, so the two lines share points and join without a gap. For example,
                    ' data22 values 0, 0, 1 in slots 99 to 101 leave green holding slots 99 to 101
                    ' as well.
                    If (data22(i_Array1440 - 1) = "0") And (data22(i_Array1440 + 1) = "1") = True Then
                        Data10_Verde(i_Array1440 - 1) = Data10(i_Array1440 - 1)
                        Data10_Verde(i_Array1440) = Data10(i_Array1440)
                        Data10_Verde(i_Array1440 + 1) = Data10(i_Array1440 + 1)
                    End If

                End If

                If data22(i_Array1440) = "1" Then

                    Data10_Verde(i_Array1440) = Data10(i_Array1440)

                    ' This is the mirror case: a switch from "1" to "0" copies the three
                    ' surrounding points into orange.
                    If (data22(i_Array1440 - 1) = "1") And (data22(i_Array1440 + 1) = "0") = True Then

                        Data10_Arancio(i_Array1440 - 1) = Data10(i_Array1440 - 1)
                        Data10_Arancio(i_Array1440) = Data10(i_Array1440)
                        Data10_Arancio(i_Array1440 + 1) = Data10(i_Array1440 + 1)

                    End If

                End If

            End If

            ' MinutiDiInsolazione
            If (Val(data21_tot(i_Array1440))) > 0 Then
                ' data22_int_tot counts minutes with positive panel power. MassimoAmperaggio keeps
                ' the highest of those values, rounded to Integer on assignment.
                data22_int_tot = data22_int_tot + 1
                If Val(data21_tot(i_Array1440)) > MassimoAmperaggio Then
                    MassimoAmperaggio = Val(data21_tot(i_Array1440))
                End If
            End If

            ' Punto nero 255 
            If DataQmod(i_Array1440) = "B" And (Val(Data17(i_Array1440))) = 0 Then
                ' A "B" minute with zero sun current in Data17 is relabelled "Z" and plotted
                ' yellow below. The relabel happens as the loop reaches each slot, so the "B" case
                ' sees slot i-1 already relabelled but slot i+1 still as it was read.
                DataQmod(i_Array1440) = "Z"

            End If

            ' Rileva Massimo 7
            If Val((Data7(i_Array1440))) > 0 Then
                ' The text value is compared with the Integer and copied into it through VB's
                ' implicit conversion, so MassimoWatt ends as the highest consumption reading.
                If (Data7(i_Array1440)) > MassimoWatt Then
                    MassimoWatt = (Data7(i_Array1440))
                End If
            End If

            ' The mode picks the series. "L" goes to red when SogliaC is "0" and to white
            ' otherwise. "B" goes to light green together with its neighbours. "Z" goes to yellow.
            ' Any other mode, including "N" for an empty minute, is plotted nowhere.
            Select Case (DataQmod(i_Array1440))

                Case "L"
                    If (SogliaC(i_Array1440)) = "0" Then
                        data7_rosso_y7(i_Array1440) = Data7(i_Array1440)

                    Else
                        data7_bianco_y7(i_Array1440) = Data7(i_Array1440)

                    End If

                Case "B"

                    data7_verdechiaro_y7(i_Array1440) = Data7(i_Array1440)

                    ' A "B" minute with "Z" on both sides is also written to yellow together with
                    ' its neighbours, so the yellow line runs through it.
                    If (DataQmod(i_Array1440 - 1) = "Z") And (DataQmod(i_Array1440 + 1) = "Z") = True Then
                        data7_gialla_y7(i_Array1440) = Data7(i_Array1440)
                        data7_gialla_y7(i_Array1440 - 1) = Data7(i_Array1440 - 1)
                        data7_gialla_y7(i_Array1440 + 1) = Data7(i_Array1440 + 1)
                    End If

                    ' Copying the neighbours joins this segment to the adjacent ones. It also puts
                    ' those neighbours into light green when their own mode differs.
                    data7_verdechiaro_y7(i_Array1440 - 1) = Data7(i_Array1440 - 1)

                    data7_verdechiaro_y7(i_Array1440 + 1) = Data7(i_Array1440 + 1)

                Case "Z"
                    data7_gialla_y7(i_Array1440) = Data7(i_Array1440)

            End Select

        Next

        ' Chiusura Stringhe Dati

        Data10_Arancione = ""
        ' Every series is rebuilt from scratch on each call, so nothing from an earlier period
        ' carries over into the text.
        Data10_VerdeScuro = ""
        Data21tot_Azzurro = ""
        data7_verdechiaro = ""

        ' Riga Amperag batt - arancione
        Data10_Arancione = Data10_Arancione & "["
        Data10_VerdeScuro = Data10_VerdeScuro & "["

        ' Riga Watt pannelli blu
        Data21tot_Azzurro = "["

        ' Riga Watt Verde Chiaro
        data7_verdechiaro = "["
        data7_rosso = "["
        data7_giallo = "["
        data7_bianco = "["

        ' Stringhe DATI
        For i_Array1440 = 1 To (1440 - 1) Step 1
            ' Only slots 1 to 1439 are written, so minute 00:00 and the spare slot 1440 never
            ' reach the page. Values are joined by ", ", with none after the last one.
            Data10_Arancione = Data10_Arancione & Data10_Arancio(i_Array1440)
            Data10_VerdeScuro = Data10_VerdeScuro & Data10_Verde(i_Array1440)
            Data21tot_Azzurro = Data21tot_Azzurro & data21_tot(i_Array1440)
            data7_verdechiaro = data7_verdechiaro & data7_verdechiaro_y7(i_Array1440)
            data7_rosso = data7_rosso & data7_rosso_y7(i_Array1440)
            data7_giallo = data7_giallo & data7_gialla_y7(i_Array1440)
            data7_bianco = data7_bianco & data7_bianco_y7(i_Array1440)
            If i_Array1440 <> 1440 - 1 Then
                Data10_Arancione = Data10_Arancione & ", "
                Data10_VerdeScuro = Data10_VerdeScuro & ", "
                Data21tot_Azzurro = Data21tot_Azzurro & ", "
                data7_verdechiaro = data7_verdechiaro & ", "
                data7_rosso = data7_rosso & ", "
                data7_giallo = data7_giallo & ", "
                data7_bianco = data7_bianco & ", "
            End If
        Next

        ' Each array ends with "], ", so several can be pasted one after another inside an RGraph
        ' data list. The same trailing comma lets the panel series stand alone before the options
        ' property.
        Data10_Arancione = Data10_Arancione & "], "
        Data10_VerdeScuro = Data10_VerdeScuro & "], "
        Data21tot_Azzurro = Data21tot_Azzurro & "], "
        data7_verdechiaro = data7_verdechiaro & "], "
        data7_rosso = data7_rosso & "], "
        data7_giallo = data7_giallo & "], "
        data7_bianco = data7_bianco & "], "

        ' Scrittura insolazione - minuti e ore       

        InsolazioneMinuti = data22_int_tot * 60
        ' Each counted minute is multiplied by 60, then split by 3600 and 60, which turns a count
        ' of minutes into hours and minutes. For example, 125 minutes give 7500, so Insolazione is
        ' 2 and InsolazioneMinutiReali is (7500-7200)/60 = 5.
        Insolazione = 0
        Dim InsolazioneMinutiReali As Integer = 0
        Insolazione = Int(InsolazioneMinuti / 3600)
        InsolazioneMinutiReali = Int((InsolazioneMinuti - (Insolazione * 3600)) / 60)

        If Insolazione + InsolazioneMinutiReali > 0 Then

            ' ChrW(160) adds non-breaking spaces that the browser will not collapse between the
            ' label and the hours text.
            QuantitaDiInsolazione = "['PANNELLI " & ChrW(160) & ChrW(160) & " " & Insolazione & " ore e " & InsolazioneMinutiReali & " minuti di insolazione'],"

        Else

            QuantitaDiInsolazione = "['PANNELLI " & ChrW(160) & ChrW(160) & " '],"

        End If

        ' The scale covers the larger of peak panel power and peak consumption, so both lines fit
        ' under the same ymax.
        Dim MassimoAssoluto As Integer
        MassimoAssoluto = 0

        ' Calcolo massimo Assoluto tra watt e ampere
        If (MassimoAmperaggio > MassimoWatt) Then
            MassimoAssoluto = MassimoAmperaggio
        Else
            MassimoAssoluto = MassimoWatt
        End If

        ' `Decisione dei fondoscala
        If MassimoAssoluto <= 1000 Then WattFondoScala = 1000
        ' Up to 1000 gives 1000, then 2000, 3000, 5000 and 10000, and anything above 10000 gives
        ' 20000. For example, a peak of 2450 gives 3000, and zero or no data gives 1000.
        If MassimoAssoluto > 1000 And MassimoAssoluto <= 2000 Then WattFondoScala = 2000
        If MassimoAssoluto > 2000 And MassimoAssoluto <= 3000 Then WattFondoScala = 3000
        If MassimoAssoluto > 3000 And MassimoAssoluto <= 5000 Then WattFondoScala = 5000
        If MassimoAssoluto > 5000 And MassimoAssoluto <= 10000 Then WattFondoScala = 10000
        If MassimoAssoluto > 10000 Then WattFondoScala = 20000

        ' Calcolo posizione cursore  secondo posizione  - 1000
        If Index < 720 Then
            ' Index is the slot of the last row read. Slots before noon scroll by 1.6 pixels per
            ' minute and later ones by 1.8 on the 3200-pixel canvas; for example, a last row at
            ' 17:20 gives 1040*1.8 = 1872. With no rows Index stays 0 and the page opens at the
            ' left edge.
            PosizioneCursoreGraph = Index * 1.6
        Else
            PosizioneCursoreGraph = Index * 1.8
        End If


    End Sub

    ' Crea grafico Giornaliero Rgraph in formato html
    Public Sub GRAPH_GENERALE_GRAFICO_GIORNALIERO_HTML()

        ' The page is built as one string and replaced on each call. A fixed 220-pixel canvas
        ' 'axes' carries the two left-hand scales over a 3200-pixel scrolling canvas 'cvs', which
        ' holds the four lines, the weather icons and two right-hand scales. Values come from the
        ' form fields set by GRAPH_GIORNALIERO_DATI, plus QPIGS_10_INT for the voltage range.
        Dim header As String = ""
        Dim YminBatt1 As Integer
        Dim YminBatt2 As Integer

        ' fontRGraph sets the text size for scales and hour labels. Keys use one point more and
        ' the panel line two more.
        Dim fontRGraph As Integer
        fontRGraph = 7

        header = ""
        header = header & "<html>" & vbNewLine
        header = header & "<head>" & vbNewLine
        header = header & "    <link rel='stylesheet' href='demos.css' type='text/css' media='screen' />" & vbNewLine
        header = header & "	" & vbNewLine
        ' Scripts and the stylesheet are loaded by relative path, so they are resolved against the
        ' location the page is served from.
        header = header & "    <script src='libraries/RGraph.common.core.js' ></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.line.js' ></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.common.dynamic.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.common.tooltips.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.common.effects.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.common.key.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.drawing.yaxis.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.drawing.xaxis.js'></script>	" & vbNewLine
        header = header & "    <script src='libraries/jquery.min.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.drawing.image.js'></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.bar.js' ></script>" & vbNewLine
        header = header & "    <script src='libraries/RGraph.line.js' ></script>	" & vbNewLine
        header = header & "	" & vbNewLine
        header = header & "       <title> MIVOBEX  - Grafico generale</title>" & vbNewLine
        header = header & "    <meta name='robots' content='noindex,nofollow' />" & vbNewLine
        header = header & "    <meta name='description' content='Mivobex - Qmod giornaliero' />" & vbNewLine
        header = header & "	" & vbNewLine
        header = header & "	" & vbNewLine
        header = header & "</head>" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "<body bgcolor='#E5E5FA'>" & vbNewLine
        header = header & "    <div align='center'>" & vbNewLine
        header = header & "<div style='position: relative'>" & vbNewLine
        ' 'axes' is absolutely positioned with z-index 3, so it stays over the scrolling chart and
        ' the left scales remain in view while scrolling.
        header = header & "    <canvas id='axes' width='220' height='390' style=' position: absolute; top: 0; left: 0; z-index: 3'></canvas>" & vbNewLine
        header = header & "    <div style='width: 100%; overflow: auto'> <div style='height: 100%; overflow: auto'>" & vbNewLine
        header = header & "        <canvas id='cvs' width='3200' height='390' class='scrollthis'></canvas>" & vbNewLine
        header = header & "    </div>" & vbNewLine
        header = header & "</div>" & vbNewLine
        header = header & " <script>" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        ' This widens cvs to 6400 pixels when an element with id 'size' is clicked.
        header = header & " $(function()" & vbNewLine
        header = header & " {" & vbNewLine
        header = header & "	 $('#size').click(function()" & vbNewLine
        header = header & "	 {" & vbNewLine
        header = header & "		 $('#cvs').attr('width','6400');" & vbNewLine
        header = header & "	 });" & vbNewLine
        header = header & "	 " & vbNewLine
        header = header & " });" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine

        For i As Integer = 0 To 23
            ' Each Ico string becomes a global variable ico_0 to ico_23. Filled entries end in
            ' ";", while placeholder entries rely on the line break to end the statement.
            header = header & "   var ico_" & i & " = " & Ico(i) & vbNewLine
        Next

        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "   ico_12.draw(); // basta accenderne una certa e si accendono tutte	" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "	 window.onload = function ()" & vbNewLine
        header = header & "  {      " & vbNewLine
        header = header & "" & vbNewLine
        ' scrollLeft on the chart canvas's parent div applies the offset computed in
        ' GRAPH_GIORNALIERO_DATI once the page has loaded.
        header = header & " var $scroll = $('.scrollthis');" & vbNewLine

        ' La posizione Cursore è data da Posizione * 1000 ($scroll.parent().scrollLeft(1000))
        header = header & " $scroll.parent().scrollLeft(" & PosizioneCursoreGraph & ");" & vbNewLine

        header = header & " " & vbNewLine
        ' The gutters are JavaScript variables shared by every chart and scale, so all plot areas
        ' line up. gutterLeft 135 and gutterRight 150 leave room for the scales.
        header = header & " var gutterTop  = 60    " & vbNewLine
        header = header & " var gutterLeft = 220 - 85     // deve essere uguale o superiore al width del canvas axes ---- vedi su" & vbNewLine
        header = header & " var gutterRight = 235 - 85   " & vbNewLine
        header = header & " var gutterBottom  = 35  " & vbNewLine

        header = header & " var WattFondoScala = " & WattFondoScala & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "		  // BARRE GRADUATE A SINISTRA  ***************************************************" & vbNewLine
        header = header & "		  " & vbNewLine

        ' WATT IMPORTANTE
        header = header & "		  // NERA SX - WATT CONSUMO" & vbNewLine
        header = header & "          var yaxis = new RGraph.Drawing.YAxis(" & vbNewLine
        header = header & "		  {" & vbNewLine
        header = header & "          id:'axes'," & vbNewLine
        header = header & "          x: 70," & vbNewLine ' line.x
        header = header & "          options: {" & vbNewLine
        ' The KW maximum is WattFondoScala/1000, so 3000 W gives 3, matching the watt ymax of the
        ' consumption line. Every tier is a whole thousand, so the number prints without decimals.
        header = header & "          max: " & WattFondoScala / 1000 & ", //line.max," & vbNewLine ' INVERSTA: .max e non .min
        header = header & "          colors: ['black']," & vbNewLine
        header = header & "          textSize: " & fontRGraph & "," & vbNewLine
        header = header & "          textFont: 'Verdana'," & vbNewLine
        header = header & "          gutterTop: gutterTop," & vbNewLine
        header = header & "          gutterBottom: gutterBottom,				 " & vbNewLine
        header = header & " 	     numticks: 20," & vbNewLine
        header = header & "			 numlabels: 10," & vbNewLine
        header = header & "			 scaleDecimals: 1," & vbNewLine
        header = header & "			 unitsPost: ' KW'," & vbNewLine
        header = header & "          }" & vbNewLine
        header = header & "          }).draw();	" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine

        ' BATTERIA IMPORTANTE
        header = header & "		  // MAGENTA SX  - BATTERIA" & vbNewLine
        ' The magenta voltage scale shares the 'axes' canvas and the top and bottom gutters with
        ' the black one, so both scales span the same height as the plot.
        header = header & "		  yaxis3 = new RGraph.Drawing.YAxis(" & vbNewLine
        header = header & "		  {      //ordinata magenta per batteria" & vbNewLine
        header = header & "          id: 'axes'," & vbNewLine
        header = header & "          x: 130," & vbNewLine
        header = header & "          options: {" & vbNewLine
        header = header & "          colors: 'magenta'," & vbNewLine
        header = header & "          textColor: 'magenta'," & vbNewLine
        header = header & "			 unitsPost: ' V'," & vbNewLine
        header = header & "			 textSize: " & fontRGraph & "," & vbNewLine

        ' Valori di Voltaggio
        If QPIGS_10_INT > 30 Or QPIGS_10_INT = 0 Then
            ' QPIGS_10_INT above 30, or equal to zero, selects 42 to 62 V; otherwise the range is
            ' 21 to 31 V. For example, 53 gives 42 to 62 and 26 gives 21 to 31. Both magenta
            ' scales and the battery line use the same pair, so they agree.
            YminBatt1 = 42
            YminBatt2 = 62
        Else
            YminBatt1 = 21
            YminBatt2 = 31
        End If
        header = header & "          min: " & YminBatt1 & ",        // 21 oppure 42 " & vbNewLine
        header = header & "			 max: " & YminBatt2 & ",        // 31 oppure 62  " & vbNewLine

        header = header & "			 numticks:  40," & vbNewLine
        header = header & "			 numlabels: 20," & vbNewLine
        header = header & "           // title: 'BATT'," & vbNewLine                ' nome sotto le ore
        header = header & "           gutterTop: gutterTop,                " & vbNewLine
        header = header & "           gutterLeft: gutterLeft," & vbNewLine
        header = header & "           gutterRight: gutterRight," & vbNewLine
        header = header & "           gutterBottom: gutterBottom,			   " & vbNewLine
        header = header & "           textFont: 'Verdana',		   " & vbNewLine
        header = header & "           textAccessible: true" & vbNewLine
        header = header & "          }" & vbNewLine
        header = header & "          }).draw()		  " & vbNewLine
        header = header & "		  " & vbNewLine
        header = header & "		  " & vbNewLine
        header = header & "			  " & vbNewLine
        header = header & "		  // GRAFICI *****************************************************************" & vbNewLine
        header = header & "		  " & vbNewLine
        header = header & "		  " & vbNewLine
        header = header & "		  // CONSUMO IN WATT - 3 COLORI" & vbNewLine
        header = header & "          var line = new RGraph.Line(      " & vbNewLine
        header = header & "		  {" & vbNewLine
        header = header & "          id:'cvs'," & vbNewLine
        ' The three arrays follow each other with no extra commas because each already ends with
        ' "], ". Their order matches the colours red, light green and yellow.
        header = header & "data: [" & vbNewLine
        header = header & "		  // rosso-verdechiaro-giallo" & vbNewLine
        header = header & data7_rosso & vbNewLine
        header = header & data7_verdechiaro & vbNewLine
        header = header & data7_giallo & vbNewLine
        header = header & "      ]," & vbNewLine
        header = header & "          options: {" & vbNewLine
        header = header & "                    labels: " & vbNewLine
        ' The labels are spread across the data points. Most are empty strings, so only the
        ' half-hour marks show.
        header = header & "                    ['00:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '00:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '01:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '01:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '02:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '02:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '03:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '03:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '04:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '04:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '05:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '05:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '06:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '06:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '07:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '07:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '08:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '08:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '09:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '09:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '10:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '10:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '11:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '11:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '12:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '12:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '13:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '13:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '14:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '14:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '15:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '15:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '16:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '16:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '17:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '17:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '18:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '18:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '19:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '19:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '20:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '20:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '21:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '21:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '22:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '22:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '23:00', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '23:30', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '23:59']," & vbNewLine
        header = header & "                    colors: ['red','#26ff00','#ffff33'],   //#e9e94e     //#E9B34E" & vbNewLine
        header = header & "                    ymax: " & WattFondoScala & "," & vbNewLine
        header = header & "                    textSize: " & fontRGraph & ",          // testo delle ore" & vbNewLine
        header = header & "                    gutterTop: gutterTop,                // distanza dall'alto" & vbNewLine
        header = header & "                    gutterLeft: gutterLeft," & vbNewLine
        header = header & "				       gutterRight: gutterRight," & vbNewLine
        header = header & "				       gutterBottom: gutterBottom ," & vbNewLine
        header = header & "                    backgroundGridAutofitNumhlines: 10,     // numero linee orizzontali" & vbNewLine
        header = header & "                    backgroundGridAutofitNumvlines: 24 ," & vbNewLine
        header = header & "                    backgroundGridVlines: true,             // linee verticali" & vbNewLine
        header = header & "					   backgroundGridHlines: true,             // linee orizzontali" & vbNewLine
        header = header & "                    backgroundGridBorder: true,					" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "                    ylabelsCount: 10,                       // numero dei valori label y" & vbNewLine
        header = header & "                    textFont:                     'Verdana'," & vbNewLine
        header = header & "                    scaleZerostart: true," & vbNewLine
        header = header & "                    linewidth: 2," & vbNewLine
        header = header & "                    shadow: true," & vbNewLine
        header = header & "" & vbNewLine
        header = header & "                    noxaxis: true," & vbNewLine
        header = header & "                    noyaxis: true," & vbNewLine
        header = header & "                    ylabels: false," & vbNewLine
        header = header & "                    scaleThousand : '.'," & vbNewLine
        header = header & "" & vbNewLine
        ' 'CARICHI' in black is a heading entry. The next entries name the three line colours, and
        ' the last names the white Soglia C line drawn separately.
        header = header & "                key: ['CARICHI  ==>    ','RETE       ','BATTERIA     ','SOLE       ','SOGLIA C']," & vbNewLine
        header = header & "                keyColors: ['black','red','#26ff00','yellow','white']," & vbNewLine
        header = header & "                keyPosition: 'gutter'," & vbNewLine
        header = header & "				keyPositionY: 10," & vbNewLine
        header = header & "                keyPositionX:300," & vbNewLine
        header = header & "				keyTextSize : " & fontRGraph + 1 & "," & vbNewLine
        header = header & "                    }" & vbNewLine
        header = header & "            }).draw();" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine

        ' SOGLIA C
        header = header & "		  // SOGLIA C" & vbNewLine
        header = header & "          var line = new RGraph.Line(      " & vbNewLine
        header = header & "		  {" & vbNewLine
        header = header & "          id:'cvs'," & vbNewLine
        header = header & "          data: [" & vbNewLine
        ' The white series uses the same ymax and gutters as the consumption line, so it overlays
        ' it on the same canvas.
        header = header & data7_bianco & vbNewLine
        header = header & "		           ]," & vbNewLine
        header = header & "          options: {" & vbNewLine

        header = header & "                    colors: ['white'],   //#e9e94e     //#E9B34E" & vbNewLine


        header = header & "                    ymax: " & WattFondoScala & " ," & vbNewLine

        header = header & "                    textSize: " & fontRGraph & ",          // testo delle ore" & vbNewLine
        header = header & "                    gutterTop: gutterTop,                // distanza dall'alto" & vbNewLine
        header = header & "                    gutterLeft: gutterLeft," & vbNewLine
        header = header & "				       gutterRight: gutterRight," & vbNewLine
        header = header & "					   gutterBottom: gutterBottom," & vbNewLine
        header = header & "                    backgroundGridVlines: false,             // linee verticali" & vbNewLine
        header = header & "				       backgroundGridHlines: false,             // linee orizzontali					" & vbNewLine
        header = header & "                    ylabelsCount: 10,                       // numero dei valori label y" & vbNewLine
        header = header & "                    textFont:                     'Verdana'," & vbNewLine
        header = header & "                    scaleZerostart: true," & vbNewLine
        header = header & "                    linewidth: 3," & vbNewLine
        header = header & "                    shadow: true," & vbNewLine
        header = header & "					shadowOffsetx : 2," & vbNewLine
        header = header & "					shadowOffsety : 2,					" & vbNewLine
        header = header & "					shadowBlur : 4," & vbNewLine
        header = header & "					shadowColor : 'black'," & vbNewLine
        header = header & "                    backgroundGridBorder: false," & vbNewLine
        header = header & "                    noxaxis: true," & vbNewLine
        header = header & "                    noyaxis: true," & vbNewLine
        header = header & "                    ylabels: false," & vbNewLine
        header = header & "                    scaleThousand : '.'," & vbNewLine
        header = header & "" & vbNewLine
        header = header & "                    }" & vbNewLine
        header = header & "            }).draw();			" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine

        ' BATTERIA VOLT
        header = header & "		  // BATTERIA IN VOLT - ARANCIO VERDE" & vbNewLine
        header = header & "          var line2 = new RGraph.Line(      " & vbNewLine
        header = header & "		  {" & vbNewLine
        header = header & "          id:'cvs'," & vbNewLine
        header = header & "          data: [" & vbNewLine
        ' The orange and green battery series use the voltage range rather than WattFondoScala.
        ' They share the canvas with the watt lines but have their own vertical scale.
        header = header & Data10_Arancione & vbNewLine
        header = header & Data10_VerdeScuro & vbNewLine
        header = header & "		           ]," & vbNewLine
        header = header & "          options: {" & vbNewLine
        header = header & "                    colors: ['orange','green'],   //#e9e94e     //#E9B34E" & vbNewLine
        header = header & "			           ymin: " & YminBatt1 & ",       // 21 oppure 42 " & vbNewLine
        header = header & "					   ymax: " & YminBatt2 & ",       // 31 oppure 62    " & vbNewLine
        header = header & "                    textSize: " & fontRGraph & ",          // testo delle ore" & vbNewLine
        header = header & "                    gutterTop: gutterTop,                // distanza dall'alto" & vbNewLine
        header = header & "                    gutterLeft: gutterLeft," & vbNewLine
        header = header & "					   gutterRight: gutterRight," & vbNewLine
        header = header & "					   gutterBottom: gutterBottom,					" & vbNewLine
        header = header & "					   backgroundGridVlines: false,             // linee verticali" & vbNewLine
        header = header & "					   backgroundGridHlines: false,             // linee orizzontali					" & vbNewLine
        header = header & "                    ylabelsCount: 10,                       // numero dei valori label y" & vbNewLine
        ' Both battery arrays end in "], ", so they become the first two arguments of concat and
        ' the final [] closes the call. The tooltips are the orange values followed by the green
        ' ones, converted to strings.
        header = header & "					   tooltips: [].concat(" & Data10_Arancione & Data10_VerdeScuro & "[]).map(String)," & vbNewLine
        header = header & "                    textFont:                     'Verdana'," & vbNewLine
        header = header & "                    scaleZerostart: true," & vbNewLine
        header = header & "                    " & vbNewLine
        header = header & "                    linewidth: 2," & vbNewLine
        header = header & "                    shadow: true," & vbNewLine
        header = header & "                    backgroundGridBorder: false," & vbNewLine
        header = header & "                    //noaxes: true," & vbNewLine
        header = header & "                    noxaxis: true," & vbNewLine
        header = header & "                    noyaxis: true," & vbNewLine
        header = header & "                    ylabels: false," & vbNewLine
        header = header & "                    scaleThousand : '.'," & vbNewLine
        header = header & "" & vbNewLine
        header = header & "					//$MinutiDiInsolazione" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "                 key: ['BATTERIA BULK       ','BATTERIA FLOAT    ']," & vbNewLine
        ' The object literal names key twice. JavaScript keeps the later property, so the
        ' three-entry key that matches the three keyColors is the one used.
        header = header & "                 key: ['CARICA BATTERIA  ==>    ','BULK       ','FLOAT']," & vbNewLine
        header = header & "                 keyColors: ['magenta','orange','green']," & vbNewLine
        header = header & "                 keyPosition: 'gutter'," & vbNewLine
        header = header & "				    keyPositionY: 10,				 " & vbNewLine
        header = header & "                 keyPositionX:1100," & vbNewLine
        header = header & "				    keyTextSize : " & fontRGraph + 1 & "," & vbNewLine
        header = header & "" & vbNewLine
        header = header & "                    }" & vbNewLine
        header = header & "            }).draw();			" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "            // PANNELLI - BLUE						  " & vbNewLine
        header = header & "			var line3 = new RGraph.Line(" & vbNewLine
        header = header & "			{     " & vbNewLine
        header = header & "			id: 'cvs'," & vbNewLine
        ' The panel array's own trailing ", " supplies the comma before options.
        header = header & "data: " & Data21tot_Azzurro & vbNewLine
        header = header & "			options: {" & vbNewLine
        header = header & "				colors : ['blue']," & vbNewLine
        header = header & "				textAccessible: true," & vbNewLine
        header = header & "				//unitsPost: ' W'," & vbNewLine
        header = header & "				ymin: 0," & vbNewLine
        header = header & "				ymax: " & WattFondoScala & ",      // KW di produzione" & vbNewLine
        header = header & "				linewidth: 2," & vbNewLine
        header = header & "				xlabelsInside: false," & vbNewLine
        header = header & "				gutterRight: gutterRight," & vbNewLine
        header = header & "				gutterLeft: gutterLeft," & vbNewLine
        header = header & "				gutterTop: gutterTop," & vbNewLine
        header = header & "				gutterBottom: gutterBottom,				" & vbNewLine
        header = header & "				shadow: true," & vbNewLine
        header = header & "				textSize: " & fontRGraph + 2 & "," & vbNewLine
        header = header & "             textFont: 'Verdana'," & vbNewLine
        header = header & "				backgroundGridVlines: false," & vbNewLine
        header = header & "				backgroundGridHlines: false,             // linee orizzontali				" & vbNewLine
        header = header & "				backgroundGridBorder: false,			" & vbNewLine
        header = header & "				textAccessible: true," & vbNewLine
        header = header & "				ylabels: false," & vbNewLine
        header = header & "				noaxes: true," & vbNewLine
        ' QuantitaDiInsolazione already carries its closing comma, so none is added here.
        header = header & "				key: " & QuantitaDiInsolazione & vbNewLine
        header = header & "             keyColors: ['blue']," & vbNewLine
        header = header & "             keyPosition: 'gutter'," & vbNewLine
        header = header & "				keyPositionY: 10," & vbNewLine
        header = header & "             keyPositionX:1800," & vbNewLine
        header = header & "				keyTextSize : " & fontRGraph + 1 & "," & vbNewLine
        header = header & "			}" & vbNewLine
        header = header & "            }).draw();" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "		  // MAGENTA DX  - BATTERIA" & vbNewLine
        header = header & "          yaxis8 = new RGraph.Drawing.YAxis(" & vbNewLine
        header = header & "		  {      " & vbNewLine
        header = header & "		  id: 'cvs'," & vbNewLine
        ' The right-hand scales sit near the end of the canvas at 3055 and 3120, just past the
        ' plot area, which stops 150 pixels before 3200.
        header = header & "          x: 3055," & vbNewLine
        header = header & "          options: {" & vbNewLine
        header = header & "            colors: 'magenta'," & vbNewLine
        header = header & "            textColor: 'magenta'," & vbNewLine
        header = header & "			unitsPost: ' V'," & vbNewLine
        header = header & "			textSize: " & fontRGraph & "," & vbNewLine
        header = header & "         min: " & YminBatt1 & ",        // 21 oppure 42 " & vbNewLine
        header = header & "			max: " & YminBatt2 & ",        // 31 oppure 62    " & vbNewLine
        header = header & "            align:  'right'," & vbNewLine
        header = header & "			numticks:  40," & vbNewLine
        header = header & "			numlabels: 20,	" & vbNewLine
        header = header & "            gutterTop: gutterTop,                " & vbNewLine
        header = header & "            gutterLeft: gutterLeft," & vbNewLine
        header = header & "            gutterRight: gutterRight,	" & vbNewLine
        header = header & "            gutterBottom: gutterBottom,			   " & vbNewLine
        header = header & "           // title: ' '," & vbNewLine
        header = header & "           textFont: 'Verdana',		   " & vbNewLine
        header = header & "            textAccessible: true" & vbNewLine
        header = header & "          }" & vbNewLine
        header = header & "          }).draw()			" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "		  // NERO WATT CONSUMO" & vbNewLine
        header = header & "          var yaxis2 = new RGraph.Drawing.YAxis(" & vbNewLine
        header = header & "		  {" & vbNewLine
        header = header & "          id:'cvs'," & vbNewLine
        header = header & "          x: 3120," & vbNewLine
        header = header & "          options: {" & vbNewLine
        ' This uses the same KW maximum as the left black scale, so both ends of the chart read
        ' the same.
        header = header & "             max: " & WattFondoScala / 1000 & " , //line.max," & vbNewLine
        header = header & "             colors: ['black']," & vbNewLine
        header = header & "             textSize: " & fontRGraph & "," & vbNewLine
        header = header & "             textFont: 'Verdana'," & vbNewLine
        header = header & "             gutterTop: gutterTop," & vbNewLine
        header = header & "             gutterBottom: gutterBottom,				 " & vbNewLine
        header = header & "			 //scaleThousand : '.'," & vbNewLine
        header = header & "             align:  'right'," & vbNewLine
        header = header & " 		     numticks: 20," & vbNewLine
        header = header & "			 numlabels: 10,			 " & vbNewLine
        header = header & "			 unitsPost: ' KW'," & vbNewLine
        header = header & " 	 		 scaleDecimals: 1," & vbNewLine
        header = header & "          }" & vbNewLine
        header = header & "          }).draw();" & vbNewLine
        header = header & "			" & vbNewLine
        header = header & "     };" & vbNewLine
        header = header & "	" & vbNewLine
        header = header & "    </script>" & vbNewLine
        header = header & "</body>" & vbNewLine
        header = header & "</html>" & vbNewLine

        ' Write file with subs
        Dim fileGraph As StreamWriter
        ' OpenTextFileWriter with append set to False replaces any earlier generale.html in
        ' FolderGraph. The writer is closed right after the single WriteLine.
        fileGraph = My.Computer.FileSystem.OpenTextFileWriter(FolderGraph & "\generale.html", False)
        fileGraph.WriteLine(header)
        fileGraph.Close()

    End Sub

    ' Grafico Batteria
    Public Sub GRAPH_BATTERIA_GRAFICO()

        ' batt.html is written from fixed text only. The title, date line and bar values are
        ' constants, and nothing read from the database goes into it.
        Dim header As String = ""

        header = ""
        header = header & "<!doctype html>" & vbNewLine
        header = header & "<html>" & vbNewLine
        header = header & "<head>" & vbNewLine
        header = header & "<title>   VOLT BATTERIA  -  Oggi</title>" & vbNewLine
        header = header & "<script src='libraries/RGraph.common.core.js'></script>" & vbNewLine
        header = header & "<script src='libraries/RGraph.common.key.js'></script>" & vbNewLine
        header = header & "<script src='libraries/RGraph.bar.js'></script>" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "</head>" & vbNewLine
        header = header & "" & vbNewLine
        header = header & "<body bgcolor='#E5E5FA'>" & vbNewLine
        header = header & "    <div align='center'>" & vbNewLine
        header = header & "        <table border='0' width='95%' id='table1'>" & vbNewLine
        header = header & "            <tr>" & vbNewLine
        header = header & "                <td>" & vbNewLine
        header = header & "                <h1 style='margin-top: 0; margin-bottom: 0'  align='center'>" & vbNewLine
        header = header & "                <font size='2' face='Verdana'>MIVOBEX MMMIIOOO -     VOLT BATTERIA  -  Oggi</font></h1></td>" & vbNewLine
        header = header & "            </tr>" & vbNewLine
        header = header & "            <tr>" & vbNewLine
        header = header & "                <td>" & vbNewLine
        header = header & "                <p align='center' style='margin-top: 0; margin-bottom: 0'>" & vbNewLine
        header = header & "    <font size='1' face='Verdana'>25/12/2016 &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;11:09:31</td>" & vbNewLine
        header = header & "            </tr>" & vbNewLine
        header = header & "        </table>" & vbNewLine
        header = header & "    </div>" & vbNewLine
        header = header & "    <h1 style='margin-top: 0px; margin-bottom: 0px'  align='center'>" & vbNewLine
        header = header & "    &nbsp;</h1>" & vbNewLine
        header = header & "<div id='container' style='width: 95%;'>" & vbNewLine
        header = header & "<canvas id='cvs' width='900' height='300'>" & vbNewLine
        header = header & "    [No canvas support]" & vbNewLine
        header = header & "</canvas>" & vbNewLine
        header = header & "    <script>" & vbNewLine
        header = header & "        window.onload = function ()" & vbNewLine
        header = header & "        {" & vbNewLine
        header = header & "            var bar = new RGraph.Bar({" & vbNewLine
        header = header & "           id: 'cvs'," & vbNewLine
        ' Empty slots between commas are JavaScript array holes. The 24 commas give 24 slots to
        ' match the 24 hour labels, and only slot 10 holds a value.
        header = header & "           data :[" & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           53.5," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ," & vbNewLine
        header = header & "           ,]," & vbNewLine
        header = header & "                options: {" & vbNewLine
        header = header & "                    labels: ['0','1','2','3','4','5','6','7','8','9','10','11','12','13','14','15','16','17','18','19','20','21','22','23']," & vbNewLine
        header = header & "                    labelsAbove: true," & vbNewLine
        header = header & "                    labelsAboveSize: 8," & vbNewLine
        header = header & "                    labelsAboveDecimals: 1," & vbNewLine
        header = header & "                    shadowOffsetx: 3," & vbNewLine
        ' The range is fixed at 42 to 62, unlike the general page, which picks it from
        ' QPIGS_10_INT.
        header = header & "                    ymin: 42," & vbNewLine
        header = header & "                    ymax: 62," & vbNewLine
        header = header & "                    ylabelsCount: 10," & vbNewLine
        header = header & "                    textSize: 9," & vbNewLine
        header = header & "                    textFont: 'Verdana'," & vbNewLine
        header = header & "                    shadowBlur: 3," & vbNewLine
        header = header & "                    gutterLeft: 55" & vbNewLine
        header = header & "                }" & vbNewLine
        header = header & "            }).draw();" & vbNewLine
        header = header & "        };" & vbNewLine
        header = header & "    </script>" & vbNewLine
        header = header & "</body>" & vbNewLine
        header = header & "</html>" & vbNewLine

        ' Write file with subs
        Dim fileGraph As StreamWriter
        ' This replaces any earlier batt.html in FolderGraph.
        fileGraph = My.Computer.FileSystem.OpenTextFileWriter(FolderGraph & "\batt.html", False)
        fileGraph.WriteLine(header)
        fileGraph.Close()

    End Sub

    ' Etichette Form
    Public Sub ETICHETTE_STATISTICHE()

        ' Control texts come from shared label arrays indexed by number, so the form's language
        ' follows whatever those arrays hold when Load runs.
        rdbTipoGen.Text = EticProcon(3)
        rdbTipoTemp.Text = EticAllarme(10)
        rdbTipoGesCar.Text = EticStat(46)
        rdbTipoProd.Text = EticSetup(20)

        rdbPerGio.Text = EticProcon(5)
        rdbPerSet.Text = EticStat(47)
        rdbPerMen.Text = EticStat(7)
        rdbPerOggi.Text = EticProconTot(31)
        rdbPerIeri.Text = EticProconTot(28)

        btnGrafico.Text = EticStat(48)

        ' The group box texts are padded with a space on each side.
        GroupBox1.Text = " " & EticStat(49) & " "
        GroupBox2.Text = " " & EticStat(50) & " "

    End Sub

    Public Sub test()

    End Sub

End Class
