' Sends commands to a networked unit as HTTP-style requests over raw TCP, and keeps its 24 hourly
' schedule slots and general settings in step with the form. Each send path stores a command code
' in the shared Variabili module, runs the ping test, and calls the send routine only if the test
' set EGO_RispostaPing to True. The checkbox handlers for the hourly groups recolour controls,
' then save and reload the configuration. State passes through Variabili: Provenienza tells
' handlers who started a change, and the colour fields record the connection and enable status.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Net.Sockets

Partial Public Class frmEGO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The three buttons differ only in the four-character code put into EGO_Stringa_D1mini.
    ''' Provenienza holds "PULSANTE_EGO" only while the ping and send run, and is cleared
    ''' afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Variabili.Provenienza = "PULSANTE_EGO"

        Variabili.EGO_Stringa_D1mini = "0100"


        TEST_PRESENZA_IN_RETE_DI_EGO()
        ' The ping result comes from a shared flag, not a return value, so the test must run
        ' first. If the local network is flagged unavailable, both routines exit at once and
        ' nothing is sent.
        If Variabili.EGO_RispostaPing Then AZIONE_EGO_INVIO()
        Variabili.Provenienza = ""
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Variabili.Provenienza = "PULSANTE_EGO"
        Variabili.EGO_Stringa_D1mini = "0010"

        TEST_PRESENZA_IN_RETE_DI_EGO()
        If Variabili.EGO_RispostaPing Then AZIONE_EGO_INVIO()
        Variabili.Provenienza = ""
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Variabili.Provenienza = "PULSANTE_EGO"
        Variabili.EGO_Stringa_D1mini = "0001"

        TEST_PRESENZA_IN_RETE_DI_EGO()
        If Variabili.EGO_RispostaPing Then AZIONE_EGO_INVIO()
        Variabili.Provenienza = ""
    End Sub

    ''' <summary>
    ''' Pings EGO_IP and records the result in EGO_RispostaPing, EGOInRete and the network status
    ''' colours: violet and lavender on failure, yellow on success.
    ''' </summary>
    Public Sub TEST_PRESENZA_IN_RETE_DI_EGO()

        ' With no local network, the flags and colours keep whatever values they already had.
        If Variabili.Rete_LOCALE_Disponibile = False Then Exit Sub

        Try
            ' The timeout is 1000 ms. If Ping throws instead of returning False, the catch below
            ' clears the flags, leaves the colours unchanged and logs it.
            If My.Computer.Network.Ping(Variabili.EGO_IP, 1000) = False Then
                Debug.Print("EGO ping FALLITO")
                Variabili.Colore_InRete_EGO_Border = Variabili.Viola
                Variabili.Colore_InRete_EGO_Fill = Variabili.ViolettoLavanda

                Variabili.EGO_RispostaPing = False


                Variabili.EGOInRete = False


            Else

                Debug.Print("EGO ping OK")
                Variabili.Colore_InRete_EGO_Border = Variabili.Giallo
                Variabili.Colore_InRete_EGO_Fill = Variabili.Giallo

                Variabili.EGO_RispostaPing = True


                Variabili.EGOInRete = True

            End If
        Catch ex As Exception
            Variabili.EGO_RispostaPing = False
            Variabili.EGOInRete = False
            SCS("Manca la rete . non posso eseguire il TEST_PRESENZA_IN_RETE_DI_EGO")
            SCS_EGO("Manca la rete . non posso eseguire il TEST_PRESENZA_IN_RETE_DI_EGO")
            Exit Sub
        End Try

        Try
            If Variabili.Provenienza = "PARTENZA_EGO_DA_MAIN" Or
                    Variabili.Provenienza = "LOSTFOCUS_IP" Then

            End If
        Catch ex As Exception
            SCS("TEST_PRESENZA_IN_RETE_DI_EGO - " & ex.Message)
            SCS_EGO("TEST_PRESENZA_IN_RETE_DI_EGO - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Connects with a one-second limit, sends one GET request and adds the first chunk of the
    ''' reply to EGO_RispostaInvio.
    ''' </summary>
    Public Sub AZIONE_EGO_INVIO()
        If Variabili.Rete_LOCALE_Disponibile = False Then Exit Sub

        Dim Stringa_Inviata As String = ""
        Dim Client As New TcpClient() 'instantiate tcpclient class for purpose of connecting
        Dim Stream As NetworkStream
        Dim index As Integer = 0
        Dim len As Integer = 0

        Dim Buffer(1024) As Byte 'every time availed data added to this variable
        Try
            Dim Connessione_TC As IAsyncResult = Client.BeginConnect(Variabili.EGO_IP, Variabili.EGO_Porta, Nothing, Nothing)
            ' WaitOne returns after at most one second whether or not the connection finished, so
            ' Client.Connected decides the outcome.
            Connessione_TC.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(1))

            ' A failed connection sets the same violet and lavender colours as a failed ping. The
            ' Finally block still runs after this Exit Sub.
            If Not Client.Connected Then
                Client.Close()
                Variabili.Colore_InRete_EGO_Border = Variabili.Viola
                Variabili.Colore_InRete_EGO_Fill = Variabili.ViolettoLavanda
                Exit Sub
            End If

            Stream = Client.GetStream()


            ' HH gives a 24-hour clock. For command "0100" at 14:05 the request line becomes "GET
            ' /EGO0100_14:05 HTTP/1.1".
            Dim Ora_Minuto As String = DateTime.Now.ToString("HH:mm")

            'PER IL SONOFF EGO

            Stringa_Inviata = "GET /EGO" & Variabili.EGO_Stringa_D1mini & "_" & Ora_Minuto & " HTTP/1.1"
            SCS_EGO("frmEGO - inviata stringa " & Stringa_Inviata)

            Stringa_Inviata += vbCrLf
            Stringa_Inviata += "Accept: text/html, application/xhtml+xml, */*" & vbCrLf
            Stringa_Inviata += "Accept: text/html" & vbCrLf
            Stringa_Inviata += "User-Agent: Mozilla/5.0 (Windows NT 6.1; WOW64; Trident/7.0; rv:11.0) like Gecko" & vbCrLf
            Stringa_Inviata += "Accept-Encoding: gzip, deflate" & vbCrLf
            Stringa_Inviata += "Accept-Charset: ISO-8859-1,UTF-8,Windows-1252,ISO 8859-2,Extended_ASCII,Windows-1250;q=0.7,*;q=0.7" & vbCrLf
            Stringa_Inviata += vbCrLf '<-- HTTP DEFINES THAT A BLANK LINE MEANS THE END OF A REQUEST

            ' Encoding.Default is used, so the bytes sent follow the platform's default encoding.
            Dim Rho_ As Byte() = Encoding.Default.GetBytes(Stringa_Inviata)
            If Stream.CanWrite Then
                ' The write runs asynchronously. The stream is passed as state so that
                ' EGOWriteCallBack can end it.
                Stream.BeginWrite(Rho_, 0, Rho_.Length, AddressOf EGOWriteCallBack, Stream)
            End If

            ' A short pause before the blocking read.
            System.Threading.Thread.Sleep(50)

            ' Read waits up to one second for the unit to send data or close the connection, and
            ' returns 0 when it closes. Only the first chunk is read, at most the 1025 bytes of Buffer.
            Stream.ReadTimeout = 1000
            len = Stream.Read(Buffer, 0, Buffer.Length)


            ' Any reply at all sets the transmit colours to red. The content of the reply is not
            ' checked.
            If len > 0 Then

                Variabili.Colore_Risposta_EGO_TX_Fill = Variabili.Rosso
                Variabili.Colore_Risposta_EGO_TX_Border = Variabili.Rosso


                ' Each byte's decimal text is converted back to a number by Chr, so each byte
                ' becomes one character. EGO_RispostaInvio is never cleared here, so replies pile
                ' up across calls.
                For index = 0 To len - 1 Step +1
                    Variabili.EGO_RispostaInvio += Chr(Buffer(index).ToString)
                Next index
                SCS_EGO("frmEGO - ricevura risposta " & Variabili.EGO_RispostaInvio)

            End If

            Stream.Close() 'closes stream which reference to socket automatically closed

        Catch ex As Exception
            SCS("INVIA_WEB_INFO_EGO - " & ex.Message)
            SCS_EGO("frmEGO -  INVIA_WEB_INFO_EGO - " & ex.Message)
        Finally
            ' Closes the client on every path, including the early exit after a failed connection.
            Client.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Completes the asynchronous write started in AZIONE_EGO_INVIO. It gets the stream back from
    ''' AsyncState.
    ''' </summary>
    Private Sub EGOWriteCallBack(ByVal ar As IAsyncResult)
        Dim Stream As NetworkStream = DirectCast(ar.AsyncState, NetworkStream)
        Try
            Stream.EndWrite(ar)
        Catch ex As ObjectDisposedException
            ' The reply was already read and the stream closed.
        Catch ex As IO.IOException
            ' The device closed the connection during the write.
        End Try
    End Sub
    ''' <summary>
    ''' Saves the configuration before closing and re-enables frmIoT.
    ''' </summary>
    Private Sub btnEnd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        REGISTRA_CONFIGURAZIONE_EGO()
        frmIoT.Enabled = True
        frmIoT.Opacity = 100
        Me.Close()
    End Sub
    ''' <summary>
    ''' Adds the shared CheckedChanged handler to every CheckBox in the 24 groups of EGO_GroupOra
    ''' (indices 0 to 23). Each call adds it again, so calling twice makes every change run the
    ''' handler twice.
    ''' </summary>
    Public Sub DEFINISCE_HANDLER_PER_RELE()

        Try
            For R = 0 To 23
                For Each ctl As Control In Variabili.EGO_GroupOra(R).Controls
                    If TypeOf ctl Is CheckBox Then
                        AddHandler DirectCast(ctl, CheckBox).CheckedChanged, AddressOf Tutti_i_Rele_CheckedChanged
                    End If
                Next ctl
            Next R
        Catch ex As Exception
            SCS("DEFINISCE_HANDLER_PER_RELE - " & ex.Message)
            SCS_EGO("frmEGO -  DEFINISCE_HANDLER_PER_RELE - " & ex.Message)
        End Try

    End Sub
    Private Sub Tutti_i_Rele_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim nm = DirectCast(sender, Control).Name


            Dim slot As Integer = nm.Substring(nm.Length - 1, 1)

            ' sender is used late-bound, which depends on Option Strict being off. Checked sets
            ' the text to red and unchecked sets it to navy.
            If sender.Checked = True Then
                sender.forecolor = Variabili.Rosso


            Else
                sender.forecolor = System.Drawing.Color.Navy


            End If

            ' Save then reload, so the form shows the stored state after each change.
            REGISTRA_CONFIGURAZIONE_EGO()
            LEGGI_CONFIGURAZIONE_EGO()
        Catch ex As Exception
            SCS("frmEGO Tutti_i_Rele_CheckedChanged - " & ex.Message)
            SCS_EGO("frmEGO -  Tutti_i_Rele_CheckedChanged - " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all 24 hour-enable checkboxes. It picks the slot from the control name.
    ''' </summary>
    Private Sub chkOraAbil_6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOraAbil_0.CheckedChanged, chkOraAbil_1.CheckedChanged, chkOraAbil_2.CheckedChanged, chkOraAbil_5.CheckedChanged, chkOraAbil_4.CheckedChanged, chkOraAbil_3.CheckedChanged, chkOraAbil_8.CheckedChanged, chkOraAbil_7.CheckedChanged, chkOraAbil_6.CheckedChanged, chkOraAbil_9.CheckedChanged, chkOraAbil_11.CheckedChanged, chkOraAbil_10.CheckedChanged, chkOraAbil_23.CheckedChanged, chkOraAbil_22.CheckedChanged, chkOraAbil_21.CheckedChanged, chkOraAbil_20.CheckedChanged, chkOraAbil_19.CheckedChanged, chkOraAbil_18.CheckedChanged, chkOraAbil_17.CheckedChanged, chkOraAbil_16.CheckedChanged, chkOraAbil_15.CheckedChanged, chkOraAbil_14.CheckedChanged, chkOraAbil_13.CheckedChanged, chkOraAbil_12.CheckedChanged
        Try
            ' Does nothing while Provenienza is "LEGGI_CONFIGURAZIONE_EGO". Checkboxes changed
            ' while that value is set then cause no further save and reload.
            If Variabili.Provenienza = "LEGGI_CONFIGURAZIONE_EGO" Then Exit Sub
            Dim nm = DirectCast(sender, Control).Name

            ' Takes the text after the last underscore, so chkOraAbil_17 gives slot 17. The same
            ' number indexes EGO_CheckSlot and EGO_GroupOra.
            Dim slot As Integer = nm.Substring(nm.LastIndexOf("_") + 1)

            Dim Stato As Boolean

            ' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate
            ' gives True.
            Stato = Variabili.EGO_CheckSlot(slot).CheckState

            If Stato = True Then
                Variabili.EGO_GroupOra(slot).BackColor = Variabili.Viola

            End If
            If Stato = False Then
                Variabili.EGO_GroupOra(slot).BackColor = Variabili.ViolettoLavanda

            End If

            REGISTRA_CONFIGURAZIONE_EGO()
            LEGGI_CONFIGURAZIONE_EGO()

            ' Clears Provenienza whatever value it held before.
            Variabili.Provenienza = ""
        Catch ex As Exception
            SCS("frmEGO chkOraAbil_6_CheckedChanged - " & ex.Message)
            SCS_EGO("frmEGO -  chkOraAbil_6_CheckedChanged - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' LEGGI_EGO_PER_INVIO_D1MINI builds the command. If the slot for the current hour
    ''' (EGO_AbilSlot(Ora)) is 0, the command is replaced by "00000000". Provenienza is not set on
    ''' this path.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Try
            LEGGI_EGO_PER_INVIO_D1MINI()

            If Variabili.EGO_AbilSlot(Variabili.Ora) = 0 Then
                Variabili.EGO_Stringa_D1mini = "00000000"
            End If
            TEST_PRESENZA_IN_RETE_DI_EGO()
            If Variabili.EGO_RispostaPing Then AZIONE_EGO_INVIO()

        Catch ex As Exception
            SCS("frmEGO Button5_Click - " & ex.Message)
            SCS_EGO("frmEGO -  Button5_Click - " & ex.Message)
        End Try

    End Sub
    Private Sub EGO_ckbAbilTutto_CheckedChanged(sender As Object, e As EventArgs) Handles EGO_ckbAbilTutto.CheckedChanged
        GRAFICA_EGOABILTUTTO()
    End Sub

    ''' <summary>
    ''' Unchecked shows lsp1 to lsp4, sets the upper-case label EticEGO(3), sets violet colours and
    ''' stores EGO_AbilTutto = 0. Checked or Indeterminate hides them, sets EticEGO(2), sets green
    ''' and stores 1.
    ''' </summary>
    Public Sub GRAFICA_EGOABILTUTTO()
        Try

            If EGO_ckbAbilTutto.CheckState = CheckState.Unchecked Then

                lsp1.Visible = True
                lsp2.Visible = True
                lsp3.Visible = True
                lsp4.Visible = True

                EGO_ckbAbilTutto.ForeColor = Variabili.Rosso
                EGO_ckbAbilTutto.Text = Variabili.EticEGO(3).ToUpper

                Variabili.Colore_AbilTutto_EGO_Border = Variabili.Viola
                Variabili.Colore_AbilTutto_EGO_Fill = Variabili.ViolettoLavanda
                Variabili.Colore_InRete_EGO_Border = Variabili.Viola
                Variabili.Colore_InRete_EGO_Fill = Variabili.ViolettoLavanda

                Variabili.EGO_AbilTutto = 0

            Else
                lsp1.Visible = False
                lsp2.Visible = False
                lsp3.Visible = False
                lsp4.Visible = False

                EGO_ckbAbilTutto.ForeColor = System.Drawing.Color.Navy
                EGO_ckbAbilTutto.Text = Variabili.EticEGO(2)

                Variabili.Colore_AbilTutto_EGO_Border = Variabili.Verde
                Variabili.Colore_AbilTutto_EGO_Fill = Variabili.Verde


                Variabili.EGO_AbilTutto = 1

            End If
        Catch ex As Exception
            SCS("GRAFICA_EGOABILTUTTO - " & ex.Message)
            SCS_EGO("GRAFICA_EGOABILTUTTO - " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets only the colour fields from the stored EGO_AbilTutto and leaves the controls alone. A
    ''' value of 0 changes the network colours, and any other value changes the enable colours.
    ''' </summary>
    Public Sub GRAFICA_EGOABILTUTTO_D1_MINI()
        Try

            If Variabili.EGO_AbilTutto = 0 Then

                Variabili.Colore_InRete_EGO_Border = Variabili.Viola
                Variabili.Colore_InRete_EGO_Fill = Variabili.ViolettoLavanda

            Else

                Variabili.Colore_AbilTutto_EGO_Border = Variabili.Verde
                Variabili.Colore_AbilTutto_EGO_Fill = Variabili.Verde

            End If
        Catch ex As Exception
            SCS("GRAFICA_EGOABILTUTTO_D1_MINI - " & ex.Message)
            SCS_EGO("GRAFICA_EGOABILTUTTO_D1_MINI - " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the list with 0, 5, 10, 15 and 20, and selects the entry for EGO_Ritardo. For example,
    ''' 15 / 5 gives index 3. A value above 20 gives an index out of range, which is caught and
    ''' logged.
    ''' </summary>
    Public Sub POPOLA_COMBO_RITARDO()
        Try
            cmbEGO_Ritardo.Items.Clear()

            For x = 0 To 20 Step 5
                cmbEGO_Ritardo.Items.Add(x)
            Next
            ' The list was just cleared, so setting the index raises SelectedIndexChanged, which
            ' writes EGO_Ritardo back from the selected text.
            cmbEGO_Ritardo.SelectedIndex = Variabili.EGO_Ritardo / 5
        Catch ex As Exception
            SCS("POPOLA_COMBO_RITARDO - " & ex.Message)
            SCS_EGO("POPOLA_COMBO_RITARDO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the group box caption from EticEGO(1) in upper case, with a space on each side, and the
    ''' delay label from EticEGO(4).
    ''' </summary>
    Public Sub ETICHETTE_EGO()

        gpbImpostazioni.Text = " " & Variabili.EticEGO(1).ToUpper & " "
        lblEGO_Ritardo.Text = Variabili.EticEGO(4)

    End Sub
    Private Sub cmbEGO_Ritardo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEGO_Ritardo.SelectedIndexChanged
        ' The selected text is converted implicitly to the type of EGO_Ritardo.
        Variabili.EGO_Ritardo = cmbEGO_Ritardo.Text
    End Sub


End Class
