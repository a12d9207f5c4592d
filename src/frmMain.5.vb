' Frames text commands for an inverter, sends them over a serial port or a HID exchange, and
' routes each reply to a decoder chosen by the command and by the window that asked for it.
' NEW_PREPARA_INVIO_DATI_A_INVERTER computes a table-driven 16-bit CRC over the command
' characters, appends its two bytes and a CR, opens the port if needed and writes the frame, then
' calls NEW_DECODIFICA_MESSAGGIO. Serial replies arrive on the port's event thread and are
' marshalled to the UI thread by RECEIVED_TEXT. They are collected in Variabili.txtDatiInOut_SER
' until a CR shows up, then stripped of framing into Variabili.txtDatiInOut_VARIABILE. The methods
' share state through fields of Variabili rather than parameters: Provenienza (which window
' asked), ProvenienzaRoutine (which step it is in), ComandoDaInviare and the error counters.
' Repeated open failures or empty replies close the link and call RESTART_AUTOMATICO.
Option Explicit On
Imports System.IO.Ports
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices
Imports SQLite

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PROCEDURA PER PREPARARE L'INVIO DATI PER L'UTILIZZATORE PROGRAMMA MIVOBEX 2017
    ''' </summary>
    Public Sub NEW_PREPARA_INVIO_DATI_A_INVERTER(Comando As String)
        Try
            Dim Appoggio = ""
            Dim StringaCDC_valore_01 As Integer
            Dim StringaCDC_valore_02 As Integer
            Dim temp As String
            Dim AppoggioPerLalenzaEsadecimale = ""
            ' The command is kept in a shared field rather than passed on, because the send,
            ' receive and decode methods all read it from there.
            Variabili.ComandoDaInviare = Comando
            If InStr(Variabili.ComandoDaInviare, ".") <> 0 Then
            End If
            Variabili.ComandoDaInviareConCRC = String.Empty
            Dim Lunghezza_appoggio As Long
            Dim x As Long
            Dim Funzione_appoggio As Long
            Dim result As Integer
            Dim sres As Long
            'string di appoggio per la verifica della lunghezza
            Dim AppoggioPerSoloVerificaInvio As String = ""

            ' Only the tool source echoes the outgoing command. Its reply is added to the same
            ' list box by NEW_DECODIFICA_MESSAGGIO, so the list shows timestamped request and
            ' reply pairs.
            If Variabili.Provenienza = "TOOL" Then
                frmTool.ListBox1.Items.Add(Now() & " - " & ComandoDaInviare)
            ElseIf Variabili.Provenienza = "PARAMETRI_VOLT_LOAD" Then
            ElseIf Variabili.Provenienza = "PARAMETRI_FLAG_LOAD" Then
            Else
            End If
            'essendo la prima cosa che faccio posso sempre pulire a prescindere dalla modalita
            Variabili.CRC_01 = ""
            Variabili.CRC_02 = ""
            Dim StringaCDC_valore_01_Convertita_Esadecimale As String
            Dim StringaCDC_valore_02_Convertita_Esadecimale As String
            StringaCDC_valore_01 = 0
            StringaCDC_valore_02 = 0
            StringaCDC_valore_01_Convertita_Esadecimale = ""
            StringaCDC_valore_02_Convertita_Esadecimale = ""
            VUM(ComandoDaInviare)
            If VerboseAbilitato = 1 Then VERBOSE(ComandoDaInviare)
            ' The delay comes from the txtRitardoSeriale1 text box. A value that is not an integer
            ' makes CInt throw, and the Catch logs it through SCS, so nothing is sent.
            Thread.Sleep(CInt(txtRitardoSeriale1.Text))
            'in AppoggioPerSoloVerificaInvio ci metto il tutto esadecimale
            For x = 1 To Len(ComandoDaInviare)
                ' Each character becomes its Asc code in hex; for example "QID" gives "514944",
                ' which the next steps read back two digits at a time.
                AppoggioPerLalenzaEsadecimale = AppoggioPerLalenzaEsadecimale & Hex(Asc(Mid(ComandoDaInviare, x, 1)))
                AppoggioPerSoloVerificaInvio = AppoggioPerSoloVerificaInvio & Hex(Asc(Mid(ComandoDaInviare, x, 1)))
            Next x
            ' Each character gives two hex digits, so the last index is half the length minus one.
            ' "514944" has 6 digits, giving 2 and a three-element DataByte. An empty command gives
            ' -1, an empty array and a CRC of zero.
            Lunghezza_appoggio = Len(AppoggioPerLalenzaEsadecimale) / 2 - 1
            ReDim DataByte(Lunghezza_appoggio)
            Funzione_appoggio = 1
            For x = 0 To Lunghezza_appoggio
                ' The "&h" prefix makes the implicit conversion read the pair as hexadecimal, so
                ' "51" yields the value 81.
                DataByte(x) = "&h" & Mid(AppoggioPerLalenzaEsadecimale, Funzione_appoggio, 2)
                Funzione_appoggio = Funzione_appoggio + 2
            Next x
            ' The string "&H0000" converts to 0, the starting value of the CRC register.
            sres = "&H0000"
            For x = 0 To Lunghezza_appoggio
                ' Each step takes the high byte of the 16-bit register and XORs it with the next
                ' data byte to index CRCtab. It then shifts the register left by eight bits, masks
                ' it back to 16 bits and XORs in the table entry. This is the usual byte-wise,
                ' most-significant-bit-first table CRC.
                result = ((sres \ &H100) Xor DataByte(x))
                sres = ((sres * &H100) And &HFFFF) Xor CRCtab(result)
            Next x
            ' Hex drops leading zeros, so four zeros are prepended and the last four digits kept:
            ' a register of &H3A5 gives "00003A5" and then "03A5".
            temp = "0000" & Hex(sres)
            temp = temp.Substring(temp.Length - 4)
            'caso particolare dei 2 comandi il 3.0 richiede il FORCE della modalita ch
            'va gestita cosi la prossima versione di CRC
            If Variabili.ComandoDaInviare = "POP02" Then temp = "E20B"
            If Variabili.ComandoDaInviare = "PCVV57.0" Then temp = "29EB"

            ' The first two digits are the high CRC byte and the last two the low byte. So "03A5"
            ' becomes "03" and "A5", which are converted to 3 and 165 and also saved in CRC_01 and
            ' CRC_02.
            StringaCDC_valore_01_Convertita_Esadecimale = temp.Substring(0, 2)
            StringaCDC_valore_02_Convertita_Esadecimale = temp.Substring(temp.Length - 2)
            'procedura classica che mi manca in VB6 perche convertiva anche senza 0x
            StringaCDC_valore_01 = CInt(Val("&H" & StringaCDC_valore_01_Convertita_Esadecimale))
            StringaCDC_valore_02 = CInt(Val("&H" & StringaCDC_valore_02_Convertita_Esadecimale))
            Variabili.CRC_01 = StringaCDC_valore_01_Convertita_Esadecimale
            Variabili.CRC_02 = StringaCDC_valore_02_Convertita_Esadecimale
            ' The frame on the wire is the command text, the high CRC byte, the low CRC byte and a
            ' carriage return; for "QID" that is six characters.
            Variabili.ComandoDaInviareConCRC = Variabili.ComandoDaInviare & Chr(StringaCDC_valore_01) & Chr(StringaCDC_valore_02) & vbCr
            ' With TipoCom 1 the serial port is opened if closed and the frame written. If opening
            ' failed, the method waits briefly and returns without decoding, so no reply is read
            ' for this command.
            If Variabili.TipoCom = 1 Then
                SERIALE_APRI()
                If Variabili.SerialePronta = True Then
                    SERIALE_INVIO()
                Else
                    Thread.Sleep(100)
                    Exit Sub
                End If
            End If
            ' With TipoCom 2 the report exchange is done by hidmodule. In both modes the decoder
            ' then runs on whatever reply the shared fields hold at that moment.
            If Variabili.TipoCom = 2 Then hidmodule.ExchangeInputAndOutputReports()
            NEW_DECODIFICA_MESSAGGIO()

            Thread.Sleep(100)
        Catch ex As Exception
            SCS("NEW_PREPARA_INVIO_DATI_A_INVERTER - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PROCEDURA PER L'APERTURA DELLA PORTA SERIALE , tramite impostazione dei parametri definiti in variabilie
    ''' </summary>
    Private Sub SERIALE_APRI()
        Try
            ' The port is configured and opened only when closed. An already open port keeps its
            ' settings, and SerialePronta keeps its previous value.
            If Not MSComm1.IsOpen Then
                With MSComm1
                    .PortName = Variabili.NumeroComStringa
                    ' Line settings are fixed at 2400 baud, 8 data bits, no parity and one stop
                    ' bit; only the port name comes from Variabili.NumeroComStringa.
                    .BaudRate = 2400
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One
                End With
                MSComm1.Open()
                Variabili.SerialePronta = True
            End If
        Catch ex As Exception
            ' Each failed open adds to ErroriSerialeNonPronta, which this method never resets. So
            ' from the eleventh failure on, every further failure stops polling, force-closes the
            ' port and calls RESTART_AUTOMATICO.
            Variabili.SerialePronta = False
            Variabili.ErroriSerialeNonPronta = Variabili.ErroriSerialeNonPronta + 1
            If Variabili.ErroriSerialeNonPronta > 10 Then
                SCS("SERIALE_APRI - ErroriSerialeNonPronta > 10")
                Variabili.STARTandGO = False
                Thread.Sleep(2000)
                FORZA_CHIUSURA_SERIALE()
                SCS("SERIALE_APRI - dopo la chiusura della seriale tento il restart")
                RESTART_AUTOMATICO()
            End If
            ' If the failure happens while the exit button is being handled, the error is logged
            ' and End terminates the process at once.
            If Variabili.Provenienza = "CMDESCI" Then
                SCS("USCITA per premuta pulsante esci - SERIALE_APRI - " & ex.Message)
                End
            End If
        End Try

    End Sub

    Public Sub SERIALE_INVIO()
        ' The serial accumulation buffer is emptied so that RECEIVED_TEXT collects the reply to
        ' this command from nothing.
        Variabili.txtDatiInOut_SER = String.Empty
        ' The three sources that decode from RECEIVED_TEXT keep it: their reply arrives there after this send returns.
        If Variabili.Provenienza <> "PARAMETRI_VOLT_LOAD" And Variabili.Provenienza <> "PARAMETRI_FLAG_LOAD" And Variabili.Provenienza <> "TOOL" Then Variabili.txtDatiInOut_VARIABILE = String.Empty
        ' SerialPort's default ASCII encoding would turn every character above 127 into '?',
        ' corrupting CRC bytes such as 165. Encoding.Default is set before writing so these
        ' characters are not passed through ASCII.
        MSComm1.Encoding = System.Text.Encoding.Default
        ' Write does not wait for a reply. The method sleeps 800 ms afterwards so the DataReceived
        ' handler has time to collect it.
        MSComm1.Write(ComandoDaInviareConCRC)
        Dim L As Integer
        L = Variabili.ComandoDaInviareConCRC.Length - 3  'carattere <  tolto in fase di rx
        'qui non attendo la risposta , al ricezione viene gestita in handlering 
        Thread.Sleep(800)
    End Sub

    'creato manualmente l'handlering 
    Private Sub MSComm1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles MSComm1.DataReceived
        ' Perform operations here that read the serial port and write to the GUI. I call this READ 
        RECEIVED_TEXT(MSComm1.ReadExisting())
    End Sub

    ''' <summary>
    ''' This delegate matches the signature of RECEIVED_TEXT and is used to re-enter it on the UI
    ''' thread.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal [text] As String)

    ''' <summary>
    ''' Called from the port's DataReceived event, which SerialPort raises on a worker thread, with
    ''' each chunk read by ReadExisting. One reply can arrive split over several calls.
    ''' </summary>
    Private Sub RECEIVED_TEXT(ByVal [text] As [String])
        Try
            ' Se l'invoke richiesto è true , lo facciamo , perchè siamo in un thread differente . E' uno schema sincrone (Application.Current.Dispatcher.Invoke)

            If txtDatiInOut.InvokeRequired Then
                ' Me.Invoke runs RECEIVED_TEXT again on the UI thread and blocks the serial event
                ' thread until it finishes. This way the shared buffer and the form fields are
                ' touched only from the UI thread.
                Dim d As New SetTextCallback(AddressOf RECEIVED_TEXT)
                Me.Invoke(d, New Object() {[text]})

            Else
                ' Chunks are appended until one contains a CR. When ProvaStringa0 is True, the
                ' buffer is emptied on every chunk instead.
                Variabili.txtDatiInOut_SER = Variabili.txtDatiInOut_SER + [text]
                If ProvaStringa0 = True Then Variabili.txtDatiInOut_SER = ""
                ' The CR test looks only at the newest chunk, not the whole buffer, so the reply
                ' is completed on the chunk that carries the terminator.
                If InStr([text], vbCr) > 0 Then
                    Variabili.txtDatiInOut_VARIABILE = String.Empty
                    Variabili.StringaRispostaPerParamFlag = String.Empty
                    Variabili.StringaRispostaPerTool = String.Empty
                    Dim lunghezza As Integer
                    ' A reply is framed as a leading character, the payload, two CRC bytes and a
                    ' CR, so four characters are removed. For example, "(ACK" plus 2 CRC bytes
                    ' plus CR is 7 long, giving 3, and Substring(1, 3) returns "ACK". A buffer
                    ' shorter than four characters makes Substring throw, and the Catch logs it.
                    lunghezza = Variabili.txtDatiInOut_SER.Length - 4   'CR  + 3 CRC
                    Variabili.txtDatiInOut_SER = Variabili.txtDatiInOut_SER.Substring(1, lunghezza) 'tolgo ()
                    ' The stripped payload goes both to the parameter-flag field and to
                    ' txtDatiInOut_VARIABILE, which is what NEW_DECODIFICA_MESSAGGIO reads.
                    ' StringaRispostaPerTool stays empty.
                    Variabili.StringaRispostaPerParamFlag = Variabili.txtDatiInOut_SER
                    Variabili.txtDatiInOut_VARIABILE = Variabili.txtDatiInOut_SER
                    Debug.Print("RX seriale ------------------------  " & GiroDiEsegui)
                    Debug.Print("RX seriale ------------------------  " & ComandoDaInviare)
                    Debug.Print("RX seriale ------------------------  " & Variabili.txtDatiInOut_VARIABILE)
                    Variabili.rcsFlashComando_VISIBILE = True
                    If Variabili.Provenienza = "PARAMETRI_VOLT_LOAD" Or Variabili.Provenienza = "PARAMETRI_FLAG_LOAD" _
                        Or Variabili.Provenienza = "TOOL" Then
                        NEW_DECODIFICA_MESSAGGIO()
                    End If
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            SCS("RECEIVED_TEXT - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PROCEDURA PER DECODIFICARE IL MESSAGGIO RICEVUTO DA USB/SERIALE COM
    ''' </summary>
    Public Sub NEW_DECODIFICA_MESSAGGIO()
        Try
            ' Both raw buffers are cleared first, so a decoder only ever sees the stripped reply
            ' in txtDatiInOut_VARIABILE.
            Variabili.txtDatiInOut_USB = ""
            Variabili.txtDatiInOut_SER = ""
            Debug.Print("Provenienza ------------------ " & Variabili.Provenienza)
            ' A reply containing "NAK" anywhere counts as a rejection and stops before the command
            ' decoders, but for QID and POP, whose decoders handle the refusal.
            If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") <> 0 Then
                If Variabili.Provenienza = "RiconoscimentoInverterEqualizzazione" Then
                    Variabili.TDI_Equalizzazione = 0
                    Variabili.PassatoPerChiedereQBEQI = False
                End If
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Variabili.lblErroriNAK_VISIBILE = True
                SCS("errore NAK su comando : COM --> " & ComandoDaInviare & " ||||| USB --> " & ControlloDelComandoInviato)
                ' The tool, EQ and parameter windows handle the NAK in their own branches below.
                If Variabili.Provenienza <> "TOOL" And Variabili.Provenienza <> "EQ" And Variabili.Provenienza <> "PARAMETRI_VOLT_LOAD" And Variabili.Provenienza <> "PARAMETRI_FLAG_LOAD" And Variabili.ComandoDaInviare <> "QID" And Mid(Variabili.ComandoDaInviare, 1, 3) <> "POP" Then Exit Sub
            End If
            ' An empty reply is counted as a "string 0" error. The method always returns inside
            ' this block, so no decoder below ever receives an empty string.
            If Variabili.txtDatiInOut_VARIABILE.Length = 0 Then
                Variabili.ErroriStringa0 = Variabili.ErroriStringa0 + 1
                Variabili.ErroriStringa0perLabel = Variabili.ErroriStringa0
                Variabili.lblErroriStringa0_VISIBILE = True
                SCS("NEW_DECODIFICA_MESSAGGIO - STRINGA0 su comando : COM --> " & ComandoDaInviare & " ||||| USB --> " & ControlloDelComandoInviato)
                ' At start-up an empty reply stops the graphics timer, shows a message and ends
                ' the program after CHIUDI_TUTTO_E_GOODBYE.
                If Variabili.Provenienza = "START" Then
                    Me.TimerGraficaMain.Enabled = False
                    MsgBox(EticUSB(1), MsgBoxStyle.OkOnly, VersioneCompleta)
                    Variabili.STARTandGO = False
                    Thread.Sleep(2000)
                    CHIUDI_TUTTO_E_GOODBYE()
                    End
                End If
                ' The counter is not reset here, so from the fifth empty reply on, each one stops
                ' polling and calls RESTART_AUTOMATICO. In serial mode the port is force-closed
                ' first.
                If Variabili.ErroriStringa0 >= 5 Then
                    SCS("NEW_DECODIFICA_MESSAGGIO - errori stringa 0 superiori a 5")
                    If TipoCom = 1 Then
                        Variabili.STARTandGO = False
                        Thread.Sleep(2000)
                        FORZA_CHIUSURA_SERIALE()
                        SCS("NEW_DECODIFICA_MESSAGGIO - dopo la chiusura della seriale tento il restart")
                        RESTART_AUTOMATICO()
                    End If
                    If TipoCom = 2 Then
                        Variabili.STARTandGO = False
                        Thread.Sleep(2000)
                        SCS("NEW_DECODIFICA_MESSAGGIO - sono in usb e tento immediatamente il restart")
                        RESTART_AUTOMATICO()
                    End If
                End If
                Exit Sub
            End If
            ' For the EQ source in step EQ_GO, an ACK or NAK only moves ProvenienzaRoutine to its
            ' next step and returns. Any other reply falls through to the general decoder below.
            If Variabili.Provenienza = "EQ" Then
                If Variabili.ProvenienzaRoutine = "EQ_GO" Then
                    Debug.Print("PARAMETRI EQ ------ ")
                    Debug.Print("richiesta  ---------- " & Variabili.ComandoDaInviare)
                    Debug.Print("risposta  ----------- " & Variabili.txtDatiInOut_VARIABILE)
                    If InStr(Variabili.txtDatiInOut_VARIABILE, "ACK") <> 0 Then
                        'il run continuo sul flag fote
                        Variabili.ProvenienzaRoutine = "QBEQI_POPOLA_FORM"
                        Exit Sub
                    End If
                    If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") <> 0 Then
                        'il run continuo sul flag fote
                        Variabili.ProvenienzaRoutine = "QBEQI_CHECK_ERROR"
                        Exit Sub
                    End If
                End If
            End If

            ' The tool source always returns here. In step TOOL_GO a reply is added to the tool's
            ' list box and scrolled into view, so tool replies never reach the command dispatch.
            If Variabili.Provenienza = "TOOL" Then
                If Variabili.ProvenienzaRoutine = "TOOL_GO" Then
                    Debug.Print("TOOL ------ ")
                    Debug.Print("TOOL richiesta  ---------- " & Variabili.ComandoDaInviare)
                    Debug.Print("TOOL risposta  ----------- " & Variabili.txtDatiInOut_VARIABILE)
                    If Variabili.txtDatiInOut_VARIABILE.Length > 0 Then
                        frmTool.ListBox1.Items.Add(Now() & " - " & Variabili.txtDatiInOut_VARIABILE)
                        frmTool.ListBox1.TopIndex = frmTool.ListBox1.Items.Count - 1
                        Exit Sub
                    ElseIf Variabili.txtDatiInOut_VARIABILE.Length = 0 Then
                        Exit Sub
                    End If
                End If
                Debug.Print("fermo in attesa di comando TOOL ------ ")
                Exit Sub
            End If

            If Variabili.Provenienza = "PARAMETRI_FLAG_LOAD" Then
                If Variabili.ProvenienzaRoutine = "PARAMETRIFLAG_GO" Then
                    Debug.Print("PARAMETRI FLAG ------ ")
                    Debug.Print("richiesta  ---------- " & Variabili.ComandoDaInviare)
                    Debug.Print("risposta  ----------- " & Variabili.txtDatiInOut_VARIABILE)
                    ' Here ACK is accepted anywhere in the reply, while the voltage branch below
                    ' requires the reply to equal "ACK" exactly.
                    If InStr(Variabili.txtDatiInOut_VARIABILE, "ACK") <> 0 Then
                        'il run continuo sul flag fote
                        Variabili.ProvenienzaRoutine = String.Empty
                        ' After an accepted write, the step is cleared and QFLAG is sent to read
                        ' the flags back. That nested call decodes its reply in the QFLAG branch
                        ' below, because ProvenienzaRoutine is then empty.
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QFLAG")
                        Exit Sub
                    End If
                    If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") <> 0 Then
                        'il run continuo sul flag fote
                        frmParametriFlag.lblErrore.Text = EticParam(30)
                        frmParametriFlag.lblErrore.Visible = True
                        frmParametriFlag.lblErrore.Refresh()
                        Thread.Sleep(2000)
                        frmParametriFlag.lblErrore.Visible = False
                        Exit Sub
                    End If
                End If
                If Variabili.ComandoDaInviare = "QFLAG" Then
                    ' The empty-reply check above guarantees at least one character, so
                    ' Substring(0, 1) cannot fail. Only a reply starting with E or D is treated as
                    ' a flag list.
                    If Variabili.txtDatiInOut_VARIABILE.Substring(0, 1) = "E" Or Variabili.txtDatiInOut_VARIABILE.Substring(0, 1) = "D" Then
                        frmParametriFlag.METTI_TUTTI_I_VALORI_CHECK(Variabili.txtDatiInOut_VARIABILE)
                        frmParametriFlag.lblAttenderePrego.Visible = False
                    End If
                End If
                Debug.Print("fermo in attesa di comando PARAMETRIFLAG ------ ")
                Exit Sub
            End If
            If Variabili.Provenienza = "PARAMETRI_VOLT_LOAD" Then
                If Variabili.ProvenienzaRoutine = "PARAMETRIVOLT_GO" Then
                    Debug.Print("PARAMETRI VOLT ------ ")
                    Debug.Print("richiesta  ---------- " & Variabili.ComandoDaInviare)
                    Debug.Print("risposta  ----------- " & Variabili.txtDatiInOut_VARIABILE)
                    If Variabili.txtDatiInOut_VARIABILE = "ACK" Then
                        'il run continuo sul flag fote
                        Variabili.ProvenienzaRoutine = String.Empty
                        ' This follows the same read-back pattern as the flags: the step is
                        ' cleared and QPIRI is sent, and its reply is decoded by the QPIRI branch
                        ' below.
                        NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIRI")
                        Exit Sub
                    End If
                    If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") <> 0 Then
                        'il run continuo sul flag fote
                        frmParametriVolt.lblErrore.Text = EticParam(30)
                        frmParametriVolt.lblErrore.Visible = True
                        frmParametriVolt.lblErrore.Refresh()
                        ' On NAK the edited text box, chosen by ProvenienzaCombo, is put back to
                        ' the value saved before the change, so the window does not keep the
                        ' rejected value.
                        Variabili.txtQPIRI(Variabili.ProvenienzaCombo).Text = Variabili.TestoQPIRI_PrimaDelCambio
                        Thread.Sleep(2000)
                        frmParametriVolt.lblErrore.Visible = False
                        Exit Sub
                    End If
                End If
                ' A QPIRI reply is first passed through CORREZIONE_QPIRI and then drawn on the
                ' voltage window.
                If Variabili.ComandoDaInviare = "QPIRI" Then
                    CORREZIONE_QPIRI(Variabili.txtDatiInOut_VARIABILE)
                    frmParametriVolt.GRAFICA_QPIRI(Variabili.txtDatiInOut_VARIABILE)
                    frmParametriVolt.lblAttenderePrego.Visible = False
                End If
                Debug.Print("fermo in attesa di comando PARAMETRIVOLT ------ ")
                Exit Sub
            End If

            ' Tool and parameter sources have all returned above, so from here on only the
            ' remaining sources are logged and dispatched by command.
            VUM(Variabili.txtDatiInOut_VARIABILE)
            If VerboseAbilitato = 1 Then VERBOSE(Variabili.txtDatiInOut_VARIABILE)
            ' Serial mode waits an extra 100 ms before decoding.
            If Variabili.TipoCom = 1 Then Thread.Sleep(100)
            txtDatiInOut_FORECOLOR = Color.Navy
            txtDatiInOut.ForeColor = txtDatiInOut_FORECOLOR
            'gestisco il problema delle chiamate fto con indice per il controllo della risposta
            'dovrei togliere l'indice
            'nella variabile contenuta in ControlloDelComandoInviato
            If Variabili.ComandoDaInviare.Length > 2 Then
                ' POP and PCP commands carry an argument, as in POP02, and cutting them to three
                ' characters lets one Case match every value. This overwrites ComandoDaInviare
                ' itself. The length guard keeps Substring(0, 3) from failing on shorter commands
                ' such as Q1.
                If Variabili.ComandoDaInviare.Substring(0, 3) = "POP" Or Variabili.ComandoDaInviare.Substring(0, 3) = "PCP" Then Variabili.ComandoDaInviare = Variabili.ComandoDaInviare.Substring(0, 3)
            End If
            ' The trimmed name is also kept in ControlloDelComandoInviato, which the NAK and
            ' empty-reply log messages print.
            Variabili.ControlloDelComandoInviato = Variabili.ComandoDaInviare
            Select Case ControlloDelComandoInviato

                Case "QID"
                    DECODIFICA_QID()
                Case "QPIGS"
                    DECODIFICA_QPIGS()
                Case "QPIGS2"
                    DECODIFICA_QPIGS2()
                Case "QVFW"
                    DECODIFICA_QVFW()
                Case "QVFW2", "QVFW3"
                    DECODIFICA_QVFW2()
                Case "QPIRI"
                    DECODIFICA_QPIRI()
                Case "QPGS1", "QPGS2"
                    DECODIFICA_QPGS1()
                Case "QP2GS1"
                    DECODIFICA_QP2GS1()
                Case "QMOD"
                    DECODIFICA_QMOD()
                Case "QPIWS"
                    DECODIFICA_QPIWS()
                Case "POP"
                    DECODIFICA_POP()
                Case "PCP"
                    DECODIFICA_PCP()
                Case "PPCP103"
                    DECODIFICA_P_PCP()
                Case "QFLAG"
                    DECODIFICA_QFLAG()
                Case "QBEQI"
                    DECODIFICA_QBEQI()
                Case "PBEQA1"
                    DECODIFICA_PBEQA1()
                Case "PBEQA0"
                    DECODIFICA_PBEQA0()
                Case "PBEQE1"
                    DECODIFICA_PBEQE1()
                Case "PBEQE0"
                    DECODIFICA_PBEQE0()
                Case "Q1"
                    DECODIFICA_Q1()
                Case Else
                    ' A command with no decoder shows a message, and End terminates the program.
                    MsgBox(EticMain(75) & ComandoDaInviare & vbCrLf & vbCrLf & EticMain(55))
                    End
            End Select

        Catch ex As Exception
            ' During start-up or exit, an exception stops the graphics timer and polling and ends
            ' the program without logging. Other sources only log the error.
            If Variabili.Provenienza = "START" Or Variabili.Provenienza = "CMDESCI" Then
                Me.TimerGraficaMain.Enabled = False
                Variabili.STARTandGO = False
                Thread.Sleep(2000)
                End
            End If
            SCS("NEW_DECODIFICA_MESSAGGIO - " & ex.Message)
        End Try
    End Sub

End Class
