Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Math
Imports SQLite
Imports System.Threading
Imports System.Net.Sockets
Imports System.Text
Imports System.IO
Imports System.Management
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.Security.Cryptography.HashAlgorithm
Imports System.Threading.Thread

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub GRAFICA_CARICA()
        QPIGS_18_LUC = 0    'In QPIGS_18_LUC metto il numero che identifica la modalità di carica secondo LUC
        Dim modalita_carica As String = ""

        '-moderna udc dove cazzo è sta carica della parziale mo ve la calcolo
        Dim carica_parziale As Integer = QPIGS2_6_b24 + QPIGS2_6_b25

        modalita_carica = Mid(QPIGS_18, 6, 1) & Mid(QPIGS_18, 7, 1) & Mid(QPIGS_18, 8, 1)
        Dim pctSole_Top As Integer = 225
        Dim ombra_top As Integer = 13

        Dim sole_left As Integer = 200
        Dim sole_top As Integer = 148

        Dim sole_left_lux As Integer = 220
        Dim sole_top_lux As Integer = 40

        If modalita_carica = "000" And carica_parziale = 0 Then
            QPIGS_18_LUC = 1
            pctNoCarica.Left = sole_left
            pctNoCarica.Top = sole_top
            pctNoCarica.Visible = True
            pctSpina.Visible = False
            pctSole.Visible = False
            pctSoleSpina.Visible = False
            pctCarica2e3.Visible = False
            CaricaDaRete = False

            lns220_1.Visible = False
            lns220_2.Visible = False
            lns220_3.Visible = False
            lns220_4.Visible = False
            lns220_5.Visible = False

            frmOrologio.pctNoCarica.Top = sole_top_lux
            frmOrologio.pctNoCarica.Left = sole_left_lux
            frmOrologio.pctNoCarica.Visible = True
            frmOrologio.pctSpina.Visible = False
            frmOrologio.pctSole.Visible = False
            frmOrologio.pctSoleSpina.Visible = False
            frmOrologio.pctCarica2e3.Visible = False

            lnsRegUp_1.Visible = False
            lnsRegDnLe_1.Visible = False
            lnsRegDnLe_2.Visible = False
        End If

        If modalita_carica = "111" Then
            QPIGS_18_LUC = 2
            pctNoCarica.Visible = False
            pctSole.Visible = False
            pctSpina.Visible = False
            pctCarica2e3.Visible = False
            pctSoleSpina.Top = sole_top
            pctSoleSpina.Left = sole_left
            pctSoleSpina.Visible = True

            CaricaDaRete = True

            lns220_1.Visible = True
            lns220_2.Visible = True
            lns220_3.Visible = True
            lns220_4.Visible = True
            lns220_5.Visible = True

            frmOrologio.pctNoCarica.Visible = False
            frmOrologio.pctSole.Visible = False
            frmOrologio.pctSpina.Visible = False
            frmOrologio.pctCarica2e3.Visible = False
            frmOrologio.pctSoleSpina.Top = sole_top_lux
            frmOrologio.pctSoleSpina.Left = sole_left_lux
            frmOrologio.pctSoleSpina.Visible = True
        End If


        If modalita_carica = "110" Then
            QPIGS_18_LUC = 3
            pctNoCarica.Visible = False
            pctSpina.Visible = False
            pctSoleSpina.Visible = False
            pctCarica2e3.Visible = False
            CaricaDaRete = False
            pctSole.Left = sole_left
            pctSole.Top = sole_top
            pctSole.Visible = True
            lns220_1.Visible = False
            lns220_2.Visible = False
            lns220_3.Visible = False
            lns220_4.Visible = False
            lns220_5.Visible = False
            frmOrologio.pctNoCarica.Visible = False
            frmOrologio.pctSpina.Visible = False
            frmOrologio.pctSoleSpina.Visible = False
            frmOrologio.pctCarica2e3.Visible = False
            frmOrologio.pctSole.Top = sole_top_lux
            frmOrologio.pctSole.Left = sole_left_lux
            frmOrologio.pctSole.Visible = True
        End If

        If modalita_carica = "101" Then
            QPIGS_18_LUC = 4
            pctNoCarica.Visible = False
            pctSole.Visible = False
            pctSoleSpina.Visible = False
            pctCarica2e3.Visible = False
            pctSpina.Top = sole_top
            pctSpina.Left = sole_left
            pctSpina.Visible = True
            CaricaDaRete = True

            lns220_1.Visible = True
            lns220_2.Visible = True
            lns220_3.Visible = True
            lns220_4.Visible = True
            lns220_5.Visible = True

            pctAltCon.Visible = True

            frmOrologio.pctNoCarica.Visible = False
            frmOrologio.pctSole.Visible = False
            frmOrologio.pctSoleSpina.Visible = False
            frmOrologio.pctCarica2e3.Visible = False
            frmOrologio.pctSpina.Top = sole_top_lux
            frmOrologio.pctSpina.Left = sole_left_lux
            frmOrologio.pctSpina.Visible = True
        End If

        If modalita_carica = "000" And carica_parziale <> 0 Then
            QPIGS_18_LUC = 5
            pctNoCarica.Visible = False
            pctSole.Visible = False
            pctSpina.Visible = False
            pctSoleSpina.Visible = False
            CaricaDaRete = False
            pctCarica2e3.Top = sole_top
            pctCarica2e3.Left = sole_left
            pctCarica2e3.Visible = True
            lns220_1.Visible = False
            lns220_2.Visible = False
            lns220_3.Visible = False
            lns220_4.Visible = False
            lns220_5.Visible = False
            frmOrologio.pctNoCarica.Visible = False
            frmOrologio.pctSole.Visible = False
            frmOrologio.pctSpina.Visible = False
            frmOrologio.pctSoleSpina.Visible = False
            frmOrologio.pctCarica2e3.Top = sole_top_lux
            frmOrologio.pctCarica2e3.Left = sole_left_lux
            frmOrologio.pctCarica2e3.Visible = True
        End If

    End Sub

    Private Sub cmdStatistiche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatistiche.Click
        frmStatistiche.Show()

    End Sub

    Public Sub PREPARAZIONE_GRAFICO_DINAMICO()
        frmGraDin.Show()
        frmGraDin.Height = Me.Height + frmProCon.Height
        Select Case MinutiGraficoDinamico
            Case 5
                frmGraDin.Width = 390
                frmGraDin.pnl_INTERNO_GrafDin.Width = frmGraDin.Width - 60
                frmGraDin.lblGrafProConTem.Left = 315
                frmGraDin.lblGrafBattCarScar.Left = 315
                frmGraDin.pnl_INTERNO_GrafDin.AutoScrollPosition = New Point(frmGraDin.pnl_INTERNO_GrafDin.Width, 0)
            Case 10
                frmGraDin.Width = 700
                frmGraDin.pnl_INTERNO_GrafDin.Width = 680
                frmGraDin.lblGrafProConTem.Left = 9
                frmGraDin.lblGrafBattCarScar.Left = 9
            Case Else
                frmGraDin.Width = 360
                frmGraDin.pnl_INTERNO_GrafDin.Width = 340
        End Select

        frmGraDin.Top = FormTopGraDin
        frmGraDin.Left = FormLeftGraDin
        frmGraDin.pnl_ESTERNO_GrafDin.Height = Me.Height + frmProCon.Height
        frmGraDin.pnl_ESTERNO_GrafDin.Width = frmGraDin.Width
        frmGraDin.lblGrafProConTem.Text = Trim(EticSetup(20).ToUpper) & " - " & Trim(EticProcon(4).ToUpper) & " - " & Trim(EticMain(10).ToUpper)
        frmGraDin.lblGrafBattCarScar.Text = Trim(EticMain(6).ToUpper) & " - " & Trim(EticMain(1).ToUpper) & " - " & Trim(EticMain(3).ToUpper)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call LUCIAPP("061", InfoLuciapp, MessaggioLuciapp, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call LUCIAPP("060", InfoLuciapp, MessaggioLuciapp, e)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctInfo.Click
        Me.Opacity = 0.7
        Me.Enabled = False
        frmProCon.Opacity = 0.4
        frmGraDin.Opacity = 0.4
        frmBMV702.Opacity = 0.4
        frmLitio.Opacity = 0.4
        frmPYLONTECH.Opacity = 0.4
        frmProCon.Enabled = False
        frmInfo.Show()
    End Sub

    Private Sub CONTROLLO_CAMBIO_PCP()
        'controllo se l'ora attuale coincide con la detta abilitazione PCP. se è così invio il comando 1QPCP0X
        Dim value As String = Hour(Now)
        Dim HourNow = Hour(Now)
        Dim ValoreOraPCP As Integer = PCP_Stato(HourNow)
        If PCP_TipoAbilitazione(HourNow) = 1 Then
            If ValoreOraPCP <> QPIRI_19 Then
                NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP0" & Trim(Str(ValoreOraPCP)))
                Exit Sub
            Else    'se PCP è uguale a 0 e anchè lo stato attuale è 0 allora non faccio niente. DISCORSO: se hour è sicuramente minore del tempo, cioè del secondo qpiri_18 vuole dire che ha mandato un comando POP precedentemente, e quindi se io trovo che POP è uguale a 0 allora inserivo POP00 H per forzare la mano nel caso sole abbia bisogno di Sempre inverter on e in no carica. 
                'NEL CASO IN CUI IL CINQUE MINUTI DEL PCP00 POP00 NON SIANO BASTATI ED il SOLE SIA Ancora abbastanza, SI TROVA A FARE PARTIRE IN INVERTER CON SOLE E RETE PERCHE NON RILEVA il VALORE pop00 PER PIU VOLTE RIPETUTE ANCHE A CAVALLO DEL CAMBIO GIORNI. 
                If ValoreOraPCP = 0 And QPIRI_19 <> 0 Then
                    NEW_PREPARA_INVIO_DATI_A_INVERTER("POP00")
                End If
            End If
        End If

        If PCP_TipoAbilitazione(HourNow) = 2 Then
            'SE ABILITAZIONE = 2, SE LA BATT SOTTO LA SOGLIA INVIA ABILITAZ. SE SOPRA SOGLIA INVIA DISABIL.
            If QPIGS_10 <= PCP_Min_Soglia Then
                If ValoreOraPCP <> QPIRI_19 Then
                    NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP0" & Trim(Str(ValoreOraPCP)))
                    PCPgiaInviato = 0
                    Exit Sub
                Else    'se PCP è uguale a 0 e anchè lo stato attuale è 0 allora non faccio niente. DISCORSO: se hour è sicuramente minore del tempo, cioè del secondo qpiri_18 vuole dire che ha mandato un comando POP precedentemente, e quindi se io trovo che POP è uguale a 0 allora inserivo POP00 H per forzare la mano nel caso sole abbia bisogno di Sempre inverter on e in no carica. 
                    'NEL CASO IN CUI IL CINQUE MINUTI DEL PCP00 POP00 NON SIANO BASTATI ED il SOLE SIA Ancora abbastanza, SI TROVA A FARE PARTIRE IN INVERTER CON SOLE E RETE PERCHE NON RILEVA il VALORE pop00 PER PIU VOLTE RIPETUTE ANCHE A CAVALLO DEL CAMBIO GIORNI. 
                    If ValoreOraPCP = 0 And QPIRI_19 <> 0 Then
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("POP00")
                    End If
                End If
            End If
            'SE ABILITAZIONE = 2, CONTROLLA SE BATT è SOPRA SOGLIA, E SOLO SE SONO SOPRA SOGLIA E SE NON è ABILITATA POP SPEGNI PCP. 
            If QPIGS_10 >= PCP_Max_Soglia And PCPgiaInviato = 0 Then
                NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP03")
                PCPgiaInviato = 1
            End If
        End If
    End Sub

    Private Sub CONTROLLO_CAMBIO_P_PCP()
        If P_PCPgiaInviato = 0 Then
            NEW_PREPARA_INVIO_DATI_A_INVERTER("PPCP103")
        End If
    End Sub

    Private Sub CONTROLLO_CAMBIO_POP()
        'Controllo ogni %POP_Freq_Controllo% minuti se sia in corso il POP, e se d qualunque principio, dopo il POP, è stato inviato il comando 0QPIRI Per stabilire l'ora: il termine
        'se nel segmento di millisecondi di questo controllo ogni %POP_Freq_Controllo% minuti, è in corso un POP e se l'ultimo QPIRI inviato d onde l'orario di inizio invia 0QPIRI
        'eseguo la parte di controllo POP quando ogni 10 minuti per soglia carica al giorno cade l'acquisizione precisa ogni ora del QPIRI che mi serve. questo accade quando il timer10minsogliac non è partito. se invece Timer10Min è partito vuol dire che ho fatto un controllo soglia e fra po' mi arriva il QPIRI e non voglio che qui dentro controlli con certezza sul fatto che QPIRI_18 e quel cazzo che ne so sia aggiornato

        If TempoDentroEnelPerSogliaC < 600 And Timer10MinSogliaC.Enabled = True Then
            'SE IL TIMER QUANDO PARTE IL NUOVO QPIRI resta in coda tra 10 minuti abbiamo già aggiornato
            'SE IL TEMPO DA CUI è PARTITO IL CONTEGGIO è MINORE DI 10 MINUTI, RITORNO
            Exit Sub
        End If
        Dim value As String = Hour(Now)
        Dim HourNow = Hour(Now)
        If POP_Abilitato = 0 Then
            'Non controllo maledetta cippa se non POP è abilitato e cercherò di mandare QPIRI da 5 minuti in 5 minuti se è abilitato 
            Exit Sub
        End If
        ValoreOraPOP = POP_Stato(HourNow)
        'ho il valore attuale che Dovrebbe essere
        If QPIRI_18 = ValoreOraPOP Then
            'Se QPIRI 18 dice esattamente quello che gli voglio far dire esco da qui
            Exit Sub
        End If
        'se non dice quello che dovrebbe secondo POP allora mando lui stesso!!
        NEW_PREPARA_INVIO_DATI_A_INVERTER("POP0" & Trim(Str(ValoreOraPOP)))
    End Sub

    Private Sub cmdTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTool.Click
        Me.Opacity = 0.7
        Me.Enabled = False
        frmTool.Show()

    End Sub

    Private Sub LuciAppWriteCallBack(ByVal ar As IAsyncResult)
        Dim stream As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            stream.EndWrite(ar)
        Catch ex As Exception
            ' The server closed the connection during the write.
        End Try

    End Sub

    Private Sub cmdTestMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestMail.Click
        'ESEMPIO D'URO ESEMPIO d'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO
        'ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO
        'ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO ESEMPIO D'URO
        'VAI AVANTI E RECUPERA LE INFO DAL SERVER AZZERANDO SEMPRE ILMALEDETTO STRING DOVE VAGHEGGIANO I PARAMETRI 
        'DA OTTENERE
        GIVEMEH()
    End Sub

    Public Sub GIVEMEH()
        If Rete_LOCALE_Disponibile = False Then Exit Sub
        If Rete_INTERNET_Disponibile = False Then Exit Sub

        Dim client As New TcpClient()
        Dim RispostaServer As String = ""
        Dim RispostaServerVettore() As String
        Dim ComponenteMessaggio() As String
        Dim MessaggioDaInviare As String

        Dim serverIp As String = "www.server.example"
        Dim serverPort As Integer = 80

        Try
        client.Connect(serverIp, serverPort)

        Dim stream As NetworkStream = client.GetStream()
        MessaggioDaInviare = "GET /luciapp/givemeh.php HTTP/1.1" & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & "User-Agent: " & VersioneCompleta & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & "Host: " & serverIp & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & vbCrLf

        Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(MessaggioDaInviare)
        If stream.CanWrite Then stream.BeginWrite(sendBytes, 0, sendBytes.Length, AddressOf GiveMeWriteCallBack, stream)

        Dim NumeroByteLetti As Int32
        Dim incomingData As Byte() = New Byte(1024) {}
        Do
        NumeroByteLetti = stream.Read(incomingData, 0, incomingData.Length)
        If NumeroByteLetti > 0 Then
            For i = 0 To NumeroByteLetti - 1
                RispostaServer = RispostaServer & Chr(CInt(incomingData(i).ToString))
                Debug.WriteLine(Chr(CInt(incomingData(i).ToString)) & " --" & Asc(Chr(CInt(incomingData(i).ToString))))
            Next
        End If
        Loop While NumeroByteLetti > 0 AndAlso Not RispostaCompleta(RispostaServer)

        RispostaServerVettore = RispostaServer.Split(vbCrLf)
        For i = 0 To RispostaServerVettore.Count - 1
            If RispostaServerVettore(i).Contains("givemeh") Then
                ComponenteMessaggio = RispostaServerVettore(i).Split(",")
            End If
        Next

        If ComponenteMessaggio Is Nothing OrElse ComponenteMessaggio.Length < 7 Then Exit Sub
        Dim strTs As String = ""
        strTs = "00"
        strTs = strTs & ComponenteMessaggio(1)
        strTs = strTs & " 0" & ComponenteMessaggio(2)
        strTs = strTs & "0" & ComponenteMessaggio(3)
        strTs = strTs & "0" & ComponenteMessaggio(4)
        strTs = strTs & " 0" & ComponenteMessaggio(5)
        strTs = strTs & ":0" & ComponenteMessaggio(6)
        Dim HASH As String
        Dim HASH_ESPLICITO As String
        HASH_ESPLICITO = "utente@posta.example"
        HASH_ESPLICITO = SHA(HASH_ESPLICITO)
        HASH = SHA(strTs & HASH_ESPLICITO)
        RispostaServer = ""

        MessaggioDaInviare = ""
        MessaggioDaInviare = "GET /luciapp/check_hash.php?email=utente@posta.example&hash=" & HASH & " HTTP/1.1" & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & "User-Agent: " & VersioneCompleta & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & "Host: " & serverIp & vbCrLf
        MessaggioDaInviare = MessaggioDaInviare & vbCrLf

        sendBytes = Encoding.ASCII.GetBytes(MessaggioDaInviare)
        If stream.CanWrite Then stream.BeginWrite(sendBytes, 0, sendBytes.Length, AddressOf GiveMeWriteCallBack, stream)

        Do
        NumeroByteLetti = stream.Read(incomingData, 0, incomingData.Length)
        If NumeroByteLetti > 0 Then
            For i = 0 To NumeroByteLetti - 1
                RispostaServer = RispostaServer & Chr(CInt(incomingData(i).ToString))
                Debug.WriteLine(Chr(CInt(incomingData(i).ToString)) & " --" & Asc(Chr(CInt(incomingData(i).ToString))))
            Next
        End If
        Loop While NumeroByteLetti > 0 AndAlso Not RispostaCompleta(RispostaServer)

        MsgBox("|||||| " & RispostaServer)
        Catch ex As SocketException
            Debug.WriteLine(ex.Message)
        Catch ex As IOException
            Debug.WriteLine(ex.Message)
        Finally
            client.Close()
        End Try
    End Sub


    Public Function SHA(ByVal TestoDaConvertire As String) As String
        Dim TestoConvertito As String = ""
        TestoConvertito = TestoDaConvertire

        Dim sha1cp As New SHA1CryptoServiceProvider()
        Dim hash As Byte() = Encoding.ASCII.GetBytes(TestoConvertito)
        hash = sha1cp.ComputeHash(hash)
        Dim Risultato As String = ""
        For Each b As Byte In hash
            Risultato += b.ToString("x2")
        Next
        Return Risultato
    End Function

    Private Function RispostaCompleta(ByVal risposta As String) As Boolean
        Dim fineHeader As Integer = risposta.IndexOf(vbCrLf & vbCrLf)
        If fineHeader < 0 Then Return False
        Dim intestazioni As String = risposta.Substring(0, fineHeader).ToLower()
        Dim lunghezzaCorpo As Integer = risposta.Length - fineHeader - 4
        For Each riga As String In intestazioni.Split(New String() {vbCrLf}, StringSplitOptions.None)
            If riga.StartsWith("content-length:") Then
                Return lunghezzaCorpo >= CInt(Val(riga.Substring(15)))
            End If
        Next
        Return False
    End Function

    Private Sub GiveMeWriteCallBack(ByVal ar As IAsyncResult)
        Dim stream As NetworkStream = CType(ar.AsyncState, NetworkStream)
        Try
            stream.EndWrite(ar)
        Catch ex As Exception
            ' The server closed the connection during the write.
        End Try
    End Sub



End Class
