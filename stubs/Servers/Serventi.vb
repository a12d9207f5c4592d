' Stand-in for every outside server the program calls, one HTTP server on 127.0.0.1 (port 80
' unless another is given); the code's host names reach it through hosts-file entries.
'   /                            internet probe (www.google.com): answers "online"
'   /lucicloud/index.php         cloud upload (LUCICLOUD); info_sistema.php, config_chk.php,
'   /luciapp/notifica.php        config_webnome.php and the notifications: each request's values
'                                are appended to FOLDER/ricevuti.txt and the reply says so
'   /luciapp/givemeh.php         hash test: hands out its clock fields, then check_hash.php
'                                checks the hash against its own on the same connection
'   /lucicloud/5535_2.php        licence check: always refused
'   /scadenza/<serial>.txt       subscription: "<serial> <expiry> <server date>", unpaid
'                                (expiry the day before the server date); no serial: 404
'   /istruzioni/index.php        help: an HTML page naming the Pagina and Lingua asked
'   /download/<name>             version and banner texts: the file FOLDER/<name>, else 404
'   /weather                     current weather XML from FOLDER/meteo.txt (lines key=value:
'                                citta, temperatura, umidita, pressione, codice, icona)
' A request line without "HTTP/x" (the raw TcpClient requests, whose " HTTP/1.0" comes on the next
' line) gets the bare reply text, no status line, as an HTTP/0.9 server answers.
' Usage: mono Servers.exe FOLDER [PORT]; stop it (kill) for a network outage.

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Module Serventi

    Public Cartella As String
    ' Only a test's own call sets this: the expiry the subscription file then answers.
    Public ScadenzaDiProva As String
    Private Ascoltatore As TcpListener
    Private ReadOnly Blocco As New Object()

    Sub Main(args As String())
        If args.Length < 1 Then
            Console.Error.WriteLine("uso: mono Servers.exe CARTELLA [PORTA]")
            Environment.Exit(2)
        End If
        Avvia(args(0), If(args.Length > 1, Integer.Parse(args(1)), 80))
        Console.WriteLine("Servers in ascolto su 127.0.0.1:" & CType(Ascoltatore.LocalEndpoint, IPEndPoint).Port & ", cartella " & Cartella)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Avvia(CartellaDati As String, Porta As Integer)
        Cartella = Path.GetFullPath(CartellaDati)
        Directory.CreateDirectory(Cartella)
        Ascoltatore = New TcpListener(IPAddress.Loopback, Porta)
        Ascoltatore.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        Ascoltatore.Start()
        Dim Accettazione As New Thread(AddressOf Accetta) With {.IsBackground = True}
        Accettazione.Start(Ascoltatore)
    End Sub

    Public Sub Ferma()
        Ascoltatore.Stop()
    End Sub

    Private Sub Accetta(Stato As Object)
        Dim L = CType(Stato, TcpListener)
        Do
            Dim Client As TcpClient
            Try
                Client = L.AcceptTcpClient()
            Catch
                Exit Sub
            End Try
            Dim Servizio As New Thread(AddressOf Servi) With {.IsBackground = True}
            Servizio.Start(Client)
        Loop
    End Sub

    ' One request after another on the connection; it stays open only after givemeh.
    Private Sub Servi(Stato As Object)
        Dim Client = CType(Stato, TcpClient)
        Dim Ricevuto As New StringBuilder()
        Dim Chiave As String = Nothing
        Try
            Client.ReceiveTimeout = 30000
            Dim Flusso = Client.GetStream()
            Do
                Dim Testa = LeggiTesta(Flusso, Ricevuto)
                If Testa Is Nothing Then Exit Do
                Dim Parole = Testa.Split({vbCrLf}, StringSplitOptions.None)(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                If Parole.Length < 2 Then Exit Do
                Dim Versione = If(Parole.Length > 2 AndAlso Parole(Parole.Length - 1).StartsWith("HTTP/"), Parole(Parole.Length - 1), "")
                Dim Indirizzo = String.Join(" ", Parole, 1, Parole.Length - If(Versione = "", 1, 2))
                Dim Pagina = Indirizzo.Split("?"c)(0).ToLowerInvariant()
                Dim Valori = LeggiValori(If(Indirizzo.Contains("?"), Indirizzo.Substring(Indirizzo.IndexOf("?"c) + 1), ""))
                Dim Codice = 200
                Dim Risposta = Rispondi(Pagina, Valori, Codice, Chiave)
                Dim Corpo = Encoding.UTF8.GetBytes(Risposta)
                If Versione <> "" Then
                    Dim Intestazione = Versione & " " & Codice & If(Codice = 200, " OK", " Not Found") & vbCrLf &
                        "Content-Type: " & If(Pagina = "/weather", "text/xml", If(Pagina = "/istruzioni/index.php", "text/html", "text/plain")) & "; charset=utf-8" & vbCrLf &
                        "Content-Length: " & Corpo.Length & vbCrLf & If(Pagina.EndsWith("givemeh.php"), "", "Connection: close" & vbCrLf) & vbCrLf
                    Corpo = Encoding.ASCII.GetBytes(Intestazione).Concat(Corpo).ToArray()
                End If
                Flusso.Write(Corpo, 0, Corpo.Length)
                If Not Pagina.EndsWith("givemeh.php") Then Exit Do
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine("Servers: " & ex.Message)
        Finally
            Client.Close()
        End Try
    End Sub

    ' Request line and headers, up to the blank line; Nothing when the client is gone.
    Private Function LeggiTesta(Flusso As NetworkStream, Ricevuto As StringBuilder) As String
        Dim Pezzo(4095) As Byte
        Do
            Dim Fine = Ricevuto.ToString().IndexOf(vbCrLf & vbCrLf)
            If Fine >= 0 Then
                Dim Testa = Ricevuto.ToString(0, Fine)
                Ricevuto.Remove(0, Fine + 4)
                Return Testa
            End If
            Dim Letti = Flusso.Read(Pezzo, 0, Pezzo.Length)
            If Letti <= 0 Then Return Nothing
            Ricevuto.Append(Encoding.ASCII.GetString(Pezzo, 0, Letti))
        Loop
    End Function

    Private Function LeggiValori(Query As String) As List(Of KeyValuePair(Of String, String))
        Dim Valori As New List(Of KeyValuePair(Of String, String))
        For Each Coppia In Query.Split({"&"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim Parti = Coppia.Split({"="c}, 2)
            Valori.Add(New KeyValuePair(Of String, String)(Parti(0), If(Parti.Length > 1, Uri.UnescapeDataString(Parti(1)), "")))
        Next
        Return Valori
    End Function

    Private Function Valore(Valori As List(Of KeyValuePair(Of String, String)), Nome As String) As String
        For Each Coppia In Valori
            If Coppia.Key = Nome Then Return Coppia.Value
        Next
        Return ""
    End Function

    Private Function Rispondi(Pagina As String, Valori As List(Of KeyValuePair(Of String, String)), ByRef Codice As Integer, ByRef Chiave As String) As String
        Dim Qid = Valore(Valori, "qid")
        Select Case Pagina
            Case "/"
                Return "online " & Date.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Case "/lucicloud/index.php"
                If Qid = "" Then Return "passo 1: richiesta senza qid"
                Registra(Pagina, Valori)
                Return "passo 1 ricevuto" & vbCrLf & "passo 2 qid " & Qid & vbCrLf & "passo 3 " & Valori.Count & " valori" & vbCrLf &
                    "passo 4 registrati" & vbCrLf & "passo 5 ok"
            Case "/lucicloud/info_sistema.php", "/lucicloud/config_chk.php", "/lucicloud/config_webnome.php", "/luciapp/notifica.php"
                If Qid = "" Then Return "errore: richiesta senza qid"
                Dim Qids = Registra(Pagina, Valori)
                Return "ok " & Pagina & " qid " & Qid & " " & Valori.Count & " valori" & If(Pagina.EndsWith("info_sistema.php"), " qtyusers=" & Qids, "")
            Case "/lucicloud/5535_2.php"
                ' Always refused: the text after "/" carries the refusal number (digits).
                If Qid = "" Then Return "5535 rifiutato: qid mancante"
                Dim Numero As Integer
                Integer.TryParse(Valore(Valori, "ces_no"), Numero)
                Return "5535/rifiuto " & (Numero + 1).ToString("0000") & " qid=" & Qid
            Case "/luciapp/givemeh.php"
                Dim Adesso = Date.Now
                Dim Campi = {Adesso.Year, Adesso.Month, Adesso.Day, Adesso.Hour, Adesso.Minute, Adesso.Second}
                Chiave = "00" & Campi(0) & " 0" & Campi(1) & "0" & Campi(2) & "0" & Campi(3) & " 0" & Campi(4) & ":0" & Campi(5)
                Return "givemeh," & String.Join(",", Campi) & vbCrLf
            Case "/luciapp/check_hash.php"
                If Chiave Is Nothing Then Return "check_hash: prima givemeh"
                Dim Atteso = Impronta(Chiave & Impronta(Valore(Valori, "email")))
                Return If(Valore(Valori, "hash") = Atteso, "check_hash ok " & Valore(Valori, "email"), "check_hash errato, atteso " & Atteso)
            Case "/weather"
                Return Meteo(Valori, Codice)
            Case "/istruzioni/index.php"
                Dim Richiesta = "Pagina: " & WebUtility.HtmlEncode(Valore(Valori, "Pagina")) & " - Lingua: " & WebUtility.HtmlEncode(Valore(Valori, "Lingua"))
                Return "<!DOCTYPE html><html><head><meta charset=""utf-8""><title>" & Richiesta & "</title></head><body><h1>" & Richiesta & "</h1></body></html>"
        End Select
        If Pagina.StartsWith("/scadenza/") AndAlso Pagina.EndsWith(".txt") AndAlso Pagina <> "/scadenza/.txt" Then
            Dim Seriale = Path.GetFileNameWithoutExtension(Pagina)
            Dim Oggi = Date.Today
            Return (Seriale & New String(" "c, 14)).Substring(0, 14) & " " & If(ScadenzaDiProva, Oggi.AddDays(-1).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)) & " " & Oggi.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        End If
        Dim NomeFile = Path.Combine(Cartella, Path.GetFileName(Pagina))
        If Pagina.StartsWith("/download/") AndAlso File.Exists(NomeFile) Then Return File.ReadAllText(NomeFile)
        Codice = 404
        Return "non trovato: " & Pagina
    End Function

    ' Appends the values to ricevuti.txt, one request a line (CR, LF, tab written \r \n \t); returns
    ' how many different qids the file holds.
    Private Function Registra(Pagina As String, Valori As List(Of KeyValuePair(Of String, String))) As Integer
        Dim Riga As New StringBuilder(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & vbTab & Pagina)
        For Each Coppia In Valori
            Riga.Append(vbTab & Coppia.Key & "=" & If(Coppia.Key = "pwd_inv", "***", Coppia.Value.Replace(vbCr, "\r").Replace(vbLf, "\n").Replace(vbTab, "\t")))
        Next
        SyncLock Blocco
            Dim NomeFile = Path.Combine(Cartella, "ricevuti.txt")
            File.AppendAllText(NomeFile, Riga.ToString() & vbLf)
            Return File.ReadAllLines(NomeFile).Select(Function(r) r.Split(ControlChars.Tab).FirstOrDefault(Function(c) c.StartsWith("qid="))).Where(Function(q) q IsNot Nothing).Distinct().Count()
        End SyncLock
    End Function

    ' OpenWeatherMap-style current weather; an element is left out when meteo.txt lacks its value.
    Private Function Meteo(Valori As List(Of KeyValuePair(Of String, String)), ByRef Codice As Integer) As String
        Dim NomeFile = Path.Combine(Cartella, "meteo.txt")
        If Not File.Exists(NomeFile) Then
            Codice = 404
            Return "meteo.txt mancante"
        End If
        Dim Utente As New Dictionary(Of String, String)
        For Each Riga In File.ReadAllLines(NomeFile)
            Dim Parti = Riga.Split({"="c}, 2)
            If Parti.Length = 2 Then Utente(Parti(0).Trim().ToLowerInvariant()) = Parti(1).Trim()
        Next
        Dim Xml As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & "<current>")
        Xml.Append("<city id=""0"" name=""" & If(Utente.ContainsKey("citta"), Utente("citta"), "") & """><coord lon=""" & Valore(Valori, "lon") & """ lat=""" & Valore(Valori, "lat") & """></coord></city>")
        Dim Gradi As Double
        If Utente.ContainsKey("temperatura") AndAlso Double.TryParse(Utente("temperatura").Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, Gradi) Then
            Dim T = Gradi.ToString("0.00", CultureInfo.InvariantCulture)
            Xml.Append("<temperature value=""" & T & """ min=""" & T & """ max=""" & T & """ unit=""metric""></temperature>")
        End If
        If Utente.ContainsKey("umidita") Then Xml.Append("<humidity value=""" & Utente("umidita") & """ unit=""%""></humidity>")
        If Utente.ContainsKey("pressione") Then Xml.Append("<pressure value=""" & Utente("pressione") & """ unit=""hPa""></pressure>")
        If Utente.ContainsKey("codice") OrElse Utente.ContainsKey("icona") Then
            Xml.Append("<weather number=""" & If(Utente.ContainsKey("codice"), Utente("codice"), "") & """ value="""" " &
                If(Utente.ContainsKey("icona"), "icon=""" & Utente("icona") & """", "") & "></weather>")
        End If
        Xml.Append("<lastupdate value=""" & Date.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture) & """></lastupdate></current>")
        Return Xml.ToString()
    End Function

    Private Function Impronta(Testo As String) As String
        Using Calcolo = SHA1.Create()
            Return String.Concat(Calcolo.ComputeHash(Encoding.ASCII.GetBytes(Testo)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

End Module
