' Stand-in for the devices the program reaches on the local network: Sonoff relays
' (HTTP), SR-201 relays (raw TCP), Viator LED/display units, the EGO 8-relay board, the Temprum
' and PluriTemp sensors and the Litio LAN proxy in front of a JBD-style battery BMS.
'
'   mono Devices.exe [values=FILE] [state=FILE] KIND=IP:PORT [KIND=IP:PORT ...]
'   KIND: sonoff, sr201, viator, ego, temprum, pluritemp, litio
'
' Each device listens on its own address and port. Requests are parsed by hand (no Host header,
' stray spaces, no space before HTTP/1.1); every answer goes out in one write, since the program
' makes a single Read.
' - sonoff: GET /<command>; a command ending in ON or OFF switches the relay and is answered
'   "200 OK", any other gets "400 Bad Request" (no "OK" in it).
' - sr201: raw text "1n" closes relay n (1-8), "2n" opens it; any text is answered with the
'   eight relay states, e.g. "10000000".
' - viator: GET /<LED code><display text>; stored as the unit's state, answered "200 OK".
' - ego: GET /EGO<pattern>_<HH:mm>; digit k of the pattern sets relay k (0 off, else on),
'   answered "EGO" + the eight relay states, so an 8-digit pattern comes back as sent.
' - temprum, pluritemp, litio: GET /info_temprum, /info_pluritemp, /info_litioluc&led_rele=...,
'   answered from the values file, read again at every request (lines key=value, # comments):
'     temprum.temperatura, .umidita, .pressione, .gas (optional), .segnale, .favilla
'     pluritemp.1 ... pluritemp.4, pluritemp.segnale
'     litio.volt, .ampere, .residua, .nominale (Ah), .cicli, .data (yyyy-MM-dd), .soc (%),
'     litio.celle (cell mV, comma list), litio.ntc (degrees C, comma list), litio.seriale
'   (stubs/Devices/example_values.txt is a sample.)
'   The Litio proxy wraps them in the BMS frames (DD cmd 00 len data checksum 77) of commands
'   03, 04 and 05 as comma lists of decimal bytes: risposta_1=<..>risposta_2=<..>risposta_3=<..>>>
' Relay states, the Viator codes and the Litio led_rele are kept in the state file (default
' devices_state.txt, lines "KIND IP:PORT STATE"), rewritten at every change and read at start.

Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class Dispositivi

    Private ReadOnly Ascoltatori As New List(Of TcpListener)
    Private ReadOnly Stati As New SortedDictionary(Of String, String)
    Private ReadOnly Gate As New Object
    Private ReadOnly FileValori As String = "devices_values.txt"
    Private ReadOnly FileStato As String = "devices_state.txt"
    Private Shared ReadOnly Invariante As CultureInfo = CultureInfo.InvariantCulture

    Public Shared Sub Main(args() As String)
        If args.Length = 0 Then
            Console.WriteLine("mono Devices.exe [values=FILE] [state=FILE] KIND=IP:PORT ... (KIND: sonoff sr201 viator ego temprum pluritemp litio)")
            Return
        End If
        Avvia(args)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Starts the devices named on the command line and returns at once.</summary>
    Public Shared Function Avvia(args() As String) As Dispositivi
        Return New Dispositivi(args)
    End Function

    Private Sub New(args() As String)
        Dim Dispositivi As New List(Of String())
        For Each a In args
            Dim p = a.IndexOf("="c)
            If p < 0 Then Throw New ArgumentException("expected KIND=IP:PORT, values=FILE or state=FILE: " & a)
            Dim Nome = a.Substring(0, p).ToLowerInvariant(), Valore = a.Substring(p + 1)
            Select Case Nome
                Case "values" : FileValori = Valore
                Case "state" : FileStato = Valore
                Case "sonoff", "sr201", "viator", "ego", "temprum", "pluritemp", "litio"
                    Dim d = Valore.LastIndexOf(":"c)
                    Dispositivi.Add({Nome, Valore.Substring(0, d), Valore.Substring(d + 1)})
                Case Else : Throw New ArgumentException("unknown device kind: " & Nome)
            End Select
        Next
        If File.Exists(FileStato) Then
            For Each Riga In File.ReadAllLines(FileStato)
                Dim c = Riga.Split({" "c}, 3)
                If c.Length = 3 Then Stati(c(0) & " " & c(1)) = c(2)
            Next
        End If
        For Each d In Dispositivi
            Dim Ascolto As New TcpListener(IPAddress.Parse(d(1)), Integer.Parse(d(2), Invariante))
            ' A restart may bind again while the last connections are still in TIME_WAIT.
            Ascolto.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
            Ascolto.Start()
            Ascoltatori.Add(Ascolto)
            Dim Chiave = d(0) & " " & d(1) & ":" & d(2)
            Dim t As New Thread(Sub() Accetta(Ascolto, d(0), Chiave)) With {.IsBackground = True}
            t.Start()
            Console.WriteLine(Chiave & " listening")
        Next
    End Sub

    ''' <summary>Closes every listener.</summary>
    Public Sub Ferma()
        For Each a In Ascoltatori
            a.Stop()
        Next
    End Sub

    ''' <summary>The state kept for "KIND IP:PORT", or "" when none yet.</summary>
    Public Function Stato(Chiave As String) As String
        SyncLock Gate
            Dim s As String = Nothing
            Return If(Stati.TryGetValue(Chiave, s), s, "")
        End SyncLock
    End Function

    Private Sub CambiaStato(Chiave As String, Valore As String)
        SyncLock Gate
            Stati(Chiave) = Valore
            Dim Righe As New List(Of String)
            For Each kv In Stati
                Righe.Add(kv.Key & " " & kv.Value)
            Next
            File.WriteAllLines(FileStato, Righe)
        End SyncLock
        Console.WriteLine(Chiave & " -> " & Valore)
    End Sub

    Private Sub Accetta(Ascolto As TcpListener, Tipo As String, Chiave As String)
        Do
            Dim Client As TcpClient
            Try
                Client = Ascolto.AcceptTcpClient()
            Catch ex As Exception
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub(o) Servi(Client, Tipo, Chiave))
        Loop
    End Sub

    Private Sub Servi(Client As TcpClient, Tipo As String, Chiave As String)
        Try
            Using Client
                Dim s = Client.GetStream()
                s.ReadTimeout = 3000
                Dim Richiesta = LeggiRichiesta(s, Tipo <> "sr201")
                Console.WriteLine(Chiave & " <- " & Richiesta.Split({ControlChars.Cr, ControlChars.Lf})(0))
                Dim Risposta = Encoding.UTF8.GetBytes(Rispondi(Tipo, Chiave, Richiesta))
                s.Write(Risposta, 0, Risposta.Length)
            End Using
        Catch ex As Exception
            Console.WriteLine(Chiave & " error: " & ex.Message)
        End Try
    End Sub

    ' HTTP requests are read up to the blank line; raw SR-201 text is taken as it comes.
    Private Shared Function LeggiRichiesta(s As NetworkStream, Http As Boolean) As String
        Dim Testo As New StringBuilder, Buffer(1023) As Byte
        Do
            Dim n As Integer
            Try
                n = s.Read(Buffer, 0, Buffer.Length)
            Catch ex As IOException
                Exit Do
            End Try
            If n = 0 Then Exit Do
            Testo.Append(Encoding.UTF8.GetString(Buffer, 0, n))
        Loop While Http AndAlso Not Testo.ToString().Contains(vbCrLf & vbCrLf)
        Return Testo.ToString()
    End Function

    ' The path of "GET /path HTTP/1.1", with or without the space before HTTP; Nothing if not a GET.
    Private Shared Function Percorso(Richiesta As String) As String
        Dim Riga = Richiesta.Split({ControlChars.Cr, ControlChars.Lf})(0)
        If Not Riga.StartsWith("GET", StringComparison.Ordinal) Then Return Nothing
        Riga = Riga.Substring(3).Trim()
        Dim Fine = Riga.LastIndexOf("HTTP/1.", StringComparison.Ordinal)
        If Fine >= 0 Then Riga = Riga.Substring(0, Fine).TrimEnd()
        Return Uri.UnescapeDataString(Riga.TrimStart("/"c))
    End Function

    Private Shared Function Http(Codice As String, Corpo As String) As String
        Return "HTTP/1.1 " & Codice & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " &
            Encoding.UTF8.GetByteCount(Corpo).ToString(Invariante) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & Corpo
    End Function

    Private Function Rispondi(Tipo As String, Chiave As String, Richiesta As String) As String
        If Tipo = "sr201" Then Return Sr201(Chiave, Richiesta.Trim())
        Dim p = Percorso(Richiesta)
        If p Is Nothing Then Return Http("400 Bad Request", "bad request")
        Select Case Tipo
            Case "sonoff"
                Dim c = p.ToUpperInvariant()
                If c.EndsWith("OFF", StringComparison.Ordinal) Then
                    CambiaStato(Chiave, "OFF")
                ElseIf c.EndsWith("ON", StringComparison.Ordinal) Then
                    CambiaStato(Chiave, "ON")
                Else
                    Return Http("400 Bad Request", "unknown command " & p)
                End If
                Return Http("200 OK", "RELAY " & Stato(Chiave))
            Case "viator"
                CambiaStato(Chiave, p)
                Return Http("200 OK", "OK")
            Case "ego"
                Return Ego(Chiave, p)
            Case "temprum"
                If Not p.StartsWith("info_temprum", StringComparison.Ordinal) Then Return Http("404 Not Found", "not found")
                Dim v = LeggiValori()
                Dim Corpo As New StringBuilder
                For Each k In {"temperatura", "umidita", "pressione", "gas", "segnale", "favilla"}
                    If v.ContainsKey("temprum." & k) Then Corpo.Append("d1temprum&" & k & "=" & v("temprum." & k))
                Next
                Return Http("200 OK", Corpo.ToString())
            Case "pluritemp"
                If Not p.StartsWith("info_pluritemp", StringComparison.Ordinal) Then Return Http("404 Not Found", "not found")
                Dim v = LeggiValori()
                Dim Corpo As New StringBuilder
                For Each k In {"1", "2", "3", "4", "segnale"}
                    If v.ContainsKey("pluritemp." & k) Then Corpo.Append("pluritemp_" & k & "=" & v("pluritemp." & k))
                Next
                Return Http("200 OK", Corpo.ToString())
            Case Else ' litio
                If Not p.StartsWith("info_litioluc", StringComparison.Ordinal) Then Return Http("404 Not Found", "not found")
                Dim r = p.IndexOf("led_rele=", StringComparison.Ordinal)
                If r >= 0 AndAlso Stato(Chiave) <> p.Substring(r) Then CambiaStato(Chiave, p.Substring(r))
                Return Http("200 OK", Litio(LeggiValori()))
        End Select
    End Function

    Private Function Sr201(Chiave As String, Comando As String) As String
        Dim Rele = Stato(Chiave).PadRight(8, "0"c).ToCharArray()
        If Comando.Length >= 2 AndAlso (Comando(0) = "1"c OrElse Comando(0) = "2"c) AndAlso Comando(1) >= "1"c AndAlso Comando(1) <= "8"c Then
            Rele(AscW(Comando(1)) - AscW("1"c)) = If(Comando(0) = "1"c, "1"c, "0"c)
            CambiaStato(Chiave, New String(Rele))
        End If
        Return New String(Rele)
    End Function

    Private Function Ego(Chiave As String, p As String) As String
        Dim Fine = p.IndexOf("_"c)
        If Not p.StartsWith("EGO", StringComparison.Ordinal) OrElse Fine < 4 OrElse Fine > 11 Then Return Http("400 Bad Request", "bad pattern")
        Dim Rele = Stato(Chiave).PadRight(8, "0"c).ToCharArray()
        For k = 3 To Fine - 1
            If Not Char.IsDigit(p(k)) Then Return Http("400 Bad Request", "bad pattern")
            Rele(k - 3) = If(p(k) = "0"c, "0"c, "1"c)
        Next
        CambiaStato(Chiave, New String(Rele))
        Return Http("200 OK", "EGO" & New String(Rele))
    End Function

    Private Function LeggiValori() As Dictionary(Of String, String)
        Dim v As New Dictionary(Of String, String)
        If Not File.Exists(FileValori) Then Return v
        For Each Riga In File.ReadAllLines(FileValori)
            Dim p = Riga.IndexOf("="c)
            If p > 0 AndAlso Not Riga.TrimStart().StartsWith("#", StringComparison.Ordinal) Then v(Riga.Substring(0, p).Trim()) = Riga.Substring(p + 1).Trim()
        Next
        Return v
    End Function

    ' The three BMS frames: 03 basic information, 04 cell voltages, 05 hardware name (the serial).
    Private Shared Function Litio(v As Dictionary(Of String, String)) As String
        Dim Numero = Function(k As String) As Double
                         Dim s As String = Nothing
                         Return If(v.TryGetValue("litio." & k, s) AndAlso s <> "", Double.Parse(s, Invariante), 0)
                     End Function
        Dim Lista = Function(k As String) As List(Of Double)
                        Dim l As New List(Of Double), s As String = Nothing
                        If v.TryGetValue("litio." & k, s) Then
                            For Each x In s.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                                l.Add(Double.Parse(x.Trim(), Invariante))
                            Next
                        End If
                        Return l
                    End Function
        Dim Celle = Lista("celle"), Ntc = Lista("ntc")
        Dim Data As Date = Date.Today, Testo As String = Nothing
        If v.TryGetValue("litio.data", Testo) Then Data = Date.ParseExact(Testo, "yyyy-MM-dd", Invariante)

        Dim Base As New List(Of Byte)
        Parola(Base, Numero("volt") * 100)
        Parola(Base, Numero("ampere") * 100)
        Parola(Base, Numero("residua") * 100)
        Parola(Base, Numero("nominale") * 100)
        Parola(Base, Numero("cicli"))
        Parola(Base, ((Data.Year - 2000) << 9) Or (Data.Month << 5) Or Data.Day)
        Base.AddRange({0, 0, 0, 0, 0, 0, &H10})
        Base.Add(CByte(Numero("soc")))
        Base.AddRange({3, CByte(Celle.Count), CByte(Ntc.Count)})
        For Each t In Ntc
            Parola(Base, t * 10 + 2731)
        Next
        Dim Tensioni As New List(Of Byte)
        For Each c In Celle
            Parola(Tensioni, c)
        Next
        Dim Nome As New List(Of Byte)
        If v.TryGetValue("litio.seriale", Testo) Then Nome.AddRange(Encoding.ASCII.GetBytes(Testo))

        Return "risposta_1=<" & Trama(3, Base) & ">risposta_2=<" & Trama(4, Tensioni) & ">risposta_3=<" & Trama(5, Nome) & ">>>"
    End Function

    ' Big-endian 16 bits; negative values (discharge current) in two's complement.
    Private Shared Sub Parola(b As List(Of Byte), Valore As Double)
        Dim w = CInt(Math.Round(Valore)) And &HFFFF
        b.Add(CByte(w >> 8))
        b.Add(CByte(w And &HFF))
    End Sub

    ' DD cmd 00 len data, checksum = 0x10000 - sum(status, len, data), 77; as a comma list of bytes.
    Private Shared Function Trama(Comando As Byte, Dati As List(Of Byte)) As String
        Dim b As New List(Of Byte) From {&HDD, Comando, 0, CByte(Dati.Count)}
        b.AddRange(Dati)
        Dim Somma = 0
        For i = 2 To b.Count - 1
            Somma += b(i)
        Next
        Dim Controllo = (&H10000 - Somma) And &HFFFF
        b.Add(CByte(Controllo >> 8))
        b.Add(CByte(Controllo And &HFF))
        b.Add(&H77)
        Return String.Join(",", b)
    End Function

End Class
