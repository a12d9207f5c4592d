' Updates the main form's gauges and turns the inverter's warning-status reply into alarm
' transitions. DECODIFICA_QPIWS fills QPIWS_Byte_ORA from the reply's digits and adds computed
' slots 50, 51, 52 and 54, each written only when it differs from QPIWS_Byte_PRIMA.
' PRINCIPALE_ALL_LAPP, started on a worker thread through GinoStart_ALL_LAPP, then walks slots 1
' to 99 and finds ON and OFF transitions. It copies each new state into QPIWS_Byte_PRIMA, sets
' TimerAllarme_ABILITATO and optionally sends the transition to Luciapp. Decoding must therefore
' come before the alarm pass, and the two share the arrays and the GiroQpiws counter.
Imports System.Globalization
Imports System.Threading
Imports System.IO
Imports Microsoft.VisualBasic.FileSystem
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Management
Imports Microsoft.VisualBasic.Conversion

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "AGGIORNA_GRAFICA_QPIGS2"
    ''' <summary>
    ''' Shows the name, voltage and wattage labels of the second and third charge controllers only
    ''' while their PV voltage reading is strictly above QPIGS_10_INT; an equal reading hides them.
    ''' </summary>
    Public Sub AGGIORNA_GRAFICA_QPIGS2()
        Try
            '###################
            '########### GESTIONE QPIGS2
            '###################
            '########### grafica regolatori 2 e 3
            '###################
            If txtPV2_V_int > QPIGS_10_INT Then
                lblNomeRegolatore_2.Visible = True
                lblPV2_V.Visible = True
                lblPV2_W.Visible = True
            Else
                lblNomeRegolatore_2.Visible = False
                lblPV2_V.Visible = False
                lblPV2_W.Visible = False
            End If
            If txtPV3_V_int > QPIGS_10_INT Then
                lblNomeRegolatore_3.Visible = True
                lblPV3_V.Visible = True
                lblPV3_W.Visible = True
            Else
                lblNomeRegolatore_3.Visible = False
                lblPV3_V.Visible = False
                lblPV3_W.Visible = False
            End If

        Catch ex As Exception

            ' Each routine in this file logs its own name and the exception text through SCS
            ' instead of letting the error reach the caller.
            SCS("AGGIORNA_GRAFICA_QPIGS2 - " & ex.Message)
        End Try
    End Sub
#End Region
#Region "GRAFICA_BARPEPPE_CONSUMO"
    ''' <summary>
    ''' Draws the consumption bar as ten segments, one per tenth of QPIGS_8, and lights at least the
    ''' first segment.
    ''' </summary>
    Public Sub GRAFICA_BARPEPPE_CONSUMO()

        Try
            pnlBarTalvezaConsumo.Visible = True

            ' A reading above 100 is overwritten in the shared field with -10, so Int(-10 / 10)
            ' gives -1 and every segment is hidden; other readers of QPIGS_8 see -10 until it is
            ' refreshed.
            If QPIGS_8 > 100 Then
                QPIGS_8 = -10
            End If

            ' Int floors the tenth: QPIGS_8 = 57 gives 5, lighting segments 1 to 5, while a value
            ' from 0 to 9 gives 0, which the next line raises to 1.
            Dim BarTalvezaConsumoTemp As Integer = Int(QPIGS_8 / 10)
            If BarTalvezaConsumoTemp = 0 Then BarTalvezaConsumoTemp = 1

            ' BarTalvezaConsumo must have entries 1 to 10.
            For indicebarra As Integer = 1 To 10
                If indicebarra <= BarTalvezaConsumoTemp Then
                    BarTalvezaConsumo(indicebarra).Visible = True
                Else
                    BarTalvezaConsumo(indicebarra).Visible = False
                End If

            Next

        Catch ex As Exception

            SCS("GRAFICA_BARPEPPE_CONSUMO - " & ex.Message)
        End Try
    End Sub
#End Region
#Region "GRAFICA_BARPEPPE_PRODUZIONE"
    ''' <summary>
    ''' Draws the production bar and its percentage label from the summed power of QPIGS_21,
    ''' QPIGS2_5, QPIGS2_12 and QPIGS_PAR_W, scaled against ImpiantoTotWattPannelli.
    ''' </summary>
    Public Sub GRAFICA_BARPEPPE_PRODUZIONE()

        Try

            ' CInt rounds the sum to the nearest whole number before it is compared and scaled.
            Dim BarTalvezaProduzioneTemp As Integer = CInt((QPIGS_21 + QPIGS2_5 + QPIGS2_12 + QPIGS_PAR_W))
            pnlBarTalvezaProduzione.Visible = True

            lblPercentoProduzione.Visible = True

            ' Clamping to the installed wattage keeps the bar at no more than ten segments and the
            ' label at no more than 100 %.
            If BarTalvezaProduzioneTemp > ImpiantoTotWattPannelli Then BarTalvezaProduzioneTemp = ImpiantoTotWattPannelli

            Dim BarTalvezaProduzioneTotale As Integer = Int(ImpiantoTotWattPannelli / 10)
            ' Worked example: with 3000 installed and 1250 produced, the total per segment is 300
            ' and the ratio is about 4.17, so segments 1 to 4 are lit.
            Dim BarTalvezaProduzioneDaVisualizzare As Double = BarTalvezaProduzioneTemp / BarTalvezaProduzioneTotale
            ' Zero production is raised to 1 so the first segment stays lit, while the percentage
            ' label still shows 0 %.
            If BarTalvezaProduzioneDaVisualizzare = 0 Then BarTalvezaProduzioneDaVisualizzare = 1

            For indicebarra As Integer = 1 To 10
                If indicebarra <= BarTalvezaProduzioneDaVisualizzare Then

                    BarTalvezaProduzione(indicebarra).Visible = True
                Else
                    BarTalvezaProduzione(indicebarra).Visible = False
                End If

            Next

            ' Uses the clamped value, so 1250 of 3000 gives Int(125000 / 3000) = 41 %.
            lblPercentoProduzione.Text = Int((BarTalvezaProduzioneTemp * 100) / ImpiantoTotWattPannelli) & " %"


        Catch ex As Exception

            SCS("GRAFICA_BARPEPPE_PRODUZIONE - " & ex.Message)
        End Try
    End Sub
#End Region
#Region "AGGIORNA_GRAFICA_QMOD"
    ''' <summary>
    ''' Refreshes the warning lamp colour and shows the economy label only while InverterMode is
    ''' "E".
    ''' </summary>
    Public Sub AGGIORNA_GRAFICA_QMOD()
        '#############################################################################################################
        '############
        '############ siccome la luce avvisante deve essere attivata anche se non visibile aggiorno
        '############ il colore indipendentemente l'opzione di visualizzazine
        '############ più sopra della luce avvisante (potrebbe non essere visibile) ho messo SOLO l'aggiorno
        '############ del colore
        pctLampadina.BackColor = LampadinaColore
        '############
        If InverterMode = "E" Then
            lblEconomy.Visible = True
        Else
            lblEconomy.Visible = False
        End If


    End Sub
#End Region
#Region "DECODIFICA_QPIWS"
    ''' <summary>
    ''' Converts the warning-status reply into one 0/1 flag per slot in QPIWS_Byte_ORA and leaves
    ''' QPIWS_Byte_PRIMA, which holds the last reported state, for PRINCIPALE_ALL_LAPP to update.
    ''' </summary>
    Public Sub DECODIFICA_QPIWS()
        '############################################################################################################################
        '########### decodifica di QPIWS adattata ai firmware 21323 e 21324
        '########### se il firmware non è in lista salvo la stringa QPIWS in info_<firmware>.txt e chiudo il programma
        '############################################################################################################################
        If FirmwareInLista = 0 Then
            Dim DataORAAdesso As String = Now.ToString("G", New CultureInfo("it-IT"))
            DataORAAdesso = Format(DataORAAdesso, "")
            ' salvo la stringa QPIWS nel file info del firmware
            FileOpen(2, "info_" & FirmwareMAIN & ".txt", OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
            WriteLine(2, DataORAAdesso & " - " & "QPIWS " & txtDatiInOut_VARIABILE & " <<<--- lunghezza " & txtDatiInOut_VARIABILE.Length)
            FileClose(2)
            MsgBox(EticMain(60) & FirmwareMAIN, MsgBoxStyle.OkOnly, "Firm Not Present - Firmware Error")
            End
        End If

        '###################################################################################################################
        CONTROLLO_LUNGHEZZA_QPIWS()
        ' The reply must have exactly the length set up by CONTROLLO_LUNGHEZZA_QPIWS. Otherwise
        ' the decode is skipped, both arrays keep their previous contents, and the Substring calls
        ' below never run on a short reply.
        If txtDatiInOut_VARIABILE.Length <> LunghezzaQPIWS Then
            Exit Sub
        End If
        '#########################################################################
        ' decompressione dei valori da decodificare 
        '#########################################################################
        Try
#Region "DECOMPRESSIONE valori da txtDatiInOut_VARIABILE -> QPIWS_Byte_ORA"

            ' InfoLuciapp is reset on every decode; only the battery-threshold slot puts a value
            ' in it, and the alarm pass sends whatever value is current with every alarm.
            InfoLuciapp = "0"
            MessaggioLuciapp = String.Empty

            '########### inzializzo 0 e 1 tanto sono inutili
            QPIWS_Byte_ORA(1) = 0
            QPIWS_Byte_PRIMA(1) = 0
            ' Slot n takes the character at index n - 1, so index 0 of the reply is skipped. Each
            ' character must be a digit, or CType throws and the catch abandons the rest of the
            ' decode.
            For GiroQpiws = 2 To 32
                '#########################################
                QPIWS_Byte_ORA(GiroQpiws) = CType(txtDatiInOut_VARIABILE.Substring(GiroQpiws - 1, 1), Integer)

            Next
            ' Slots 33 to 49 are zeroed in both arrays on every decode, so the alarm pass never
            ' sees a transition for them.
            For GiroQpiws = 33 To 49
                '#########################################
                QPIWS_Byte_ORA(GiroQpiws) = 0
                QPIWS_Byte_PRIMA(GiroQpiws) = 0

            Next
#End Region

#Region "batteria rossa"
            ' Slots 50 and 51 are computed only while SbloccoPerLeggereBypass is 1; otherwise they
            ' keep their last values.
            If SbloccoPerLeggereBypass = 1 Then
                ValoreByteQPIWS = 0

                If InverterMode = "L" Or InverterMode = "E" Then

                    If SogliaC_BatteriaRossa = 0 Then


                        ' ORA is written only when PRIMA still holds the opposite state, which
                        ' marks one pending transition; PRIMA itself is flipped later by
                        ' PRINCIPALE_ALL_LAPP.
                        If QPIWS_Byte_PRIMA(50) = 0 Then
                            '#################################################################
                            '########### default
                            QPIWS_Byte_ORA(50) = 1

                            TimerGialloPrimaDiSogliaC_ABILITATO = False
                            SogliaC_BatteriaRossa = 0
                            PassatoDaSogliaC_PerAllarme = 0
                        End If

                    End If

                End If

                ' In mode "B" slot 50 is cleared only if it had been reported as on.
                If InverterMode = "B" Then

                    If SogliaC_BatteriaRossa = 0 Then

                        If QPIWS_Byte_PRIMA(50) = 1 Then
                            '#################################################################
                            QPIWS_Byte_ORA(50) = 0

                            TimerGialloPrimaDiSogliaC_ABILITATO = False
                            PassatoDaSogliaC_PerAllarme = 0
                        End If

                    End If

                End If
                '############################################################################################################################
                '########### dimensiona timer
                '############################################################################################################################
                If InverterMode = "L" Or InverterMode = "E" Then
                    ' Because the slot-50 branch above resets PassatoDaSogliaC_PerAllarme to 0,
                    ' slot 51 cannot be raised in the same call in which that branch ran.
                    If PassatoDaSogliaC_PerAllarme = 1 Then
                        GiroQpiws = 51
                        If QPIWS_Byte_PRIMA(51) = 0 Then
                            QPIWS_Byte_ORA(51) = 1


                        End If

                    End If

                End If

                If InverterMode = "B" Then
                    If PassatoDaSogliaC_PerAllarme = 1 Then
                        GiroQpiws = 51
                        ' Clearing slot 51 in mode "B" also resets the threshold-passed flag and
                        ' SogliaC_BatteriaRossa, so the sequence starts over.
                        If QPIWS_Byte_PRIMA(51) = 1 Then
                            QPIWS_Byte_ORA(51) = 0


                            PassatoDaSogliaC_PerAllarme = 0
                            SogliaC_BatteriaRossa = 0
                        End If

                    End If

                End If


                ' Mode "Z" resets the three state fields but leaves slots 50 and 51 at their last
                ' ORA values.
                If InverterMode = "Z" Then
                    TimerGialloPrimaDiSogliaC_ABILITATO = False
                    SogliaC_BatteriaRossa = 0
                    PassatoDaSogliaC_PerAllarme = 0
                End If
            End If
#End Region

#Region "pctFloat1 --> QPIWS 52"
            '############################################################################################################################
            '########### X(53-1)
            '############################################################################################################################
            If pctFloat1_VISIBILE = True Then
                'x(34 -1)
                GiroQpiws = 52
                ' Slot 52 follows pctFloat1_VISIBILE, and is written only when it differs from the
                ' last reported state.
                If QPIWS_Byte_PRIMA(52) = 0 Then
                    QPIWS_Byte_ORA(52) = 1

                End If
            End If
            If pctFloat1_VISIBILE = False Then
                'X(34 - 1)
                GiroQpiws = 52
                If QPIWS_Byte_PRIMA(52) = 1 Then
                    QPIWS_Byte_ORA(52) = 0

                End If
            End If
#End Region

#Region "soglia batteria --> QPIWS 54"
            '############################################################################################################################
            '########### X(3-1) siccome è batteria bassssssa
            '############################################################################################################################
            QPIWS_Byte_ORA(53) = 0
            ' Slot 53 is zeroed in both arrays, so it never produces a transition. The message set
            ' here is replaced by EticAllarme of each slot before every send.
            QPIWS_Byte_PRIMA(53) = 0
            MessaggioLuciapp = EticAllarme(53)
            ' vedo le INFO
            GiroQpiws = 53

            ' A zero battery reading leaves slot 54 unchanged. With a threshold of 48, a reading
            ' of 46.5 raises the slot if it was reported off, and a later reading of 48 clears it
            ' if it was reported on.
            If QPIGS_10 <> 0 Then
                If QPIGS_10 < InvioAllarmeQPIWS_54_SogliaBatteria Then
                    If QPIWS_Byte_PRIMA(54) = 0 Then
                        QPIWS_Byte_ORA(54) = 1
                        InfoLuciapp = InvioAllarmeQPIWS_54_SogliaBatteria.ToString
                    End If
                End If
                If QPIGS_10 >= InvioAllarmeQPIWS_54_SogliaBatteria Then
                    GiroQpiws = 54
                    If QPIWS_Byte_PRIMA(54) = 1 Then
                        QPIWS_Byte_ORA(54) = 0
                        InfoLuciapp = InvioAllarmeQPIWS_54_SogliaBatteria.ToString
                    End If
                End If
            End If
#End Region

            ' Slots 56 to 99 are cleared in both arrays; slot 55 is not written by this method.
            For GiroQpiws = 56 To 99

                QPIWS_Byte_ORA(GiroQpiws) = 0
                QPIWS_Byte_PRIMA(GiroQpiws) = 0
            Next

#Region "log risultati in txtQPIWS_Adesso e txtQPIWS_Prima"
            ' Both text boxes are rebuilt with one character per slot while values are single
            ' digits, giving 99 characters with slot 1 first.
            txtQPIWS_Prima.Text = String.Empty
            txtQPIWS_Adesso.Text = String.Empty

            For GiroQpiws = 1 To 99
                txtQPIWS_Prima.Text &= QPIWS_Byte_PRIMA(GiroQpiws).ToString
                txtQPIWS_Adesso.Text &= QPIWS_Byte_ORA(GiroQpiws).ToString

            Next
#End Region



        Catch ex As Exception
            SCS("DECODIFICA_QPIWS - " & ex.Message)
        End Try
    End Sub
#End Region
#Region "ALLARMI_QPIWS_EVENTUALE_INVIO_LUCIAPP"
    ''' <summary>
    ''' Async Sub, so the caller does not wait. Task.Run moves the alarm pass onto a thread-pool
    ''' thread, which means LUCIAPP and SCS are called off the UI thread.
    ''' </summary>
    Private Async Sub GinoStart_ALL_LAPP()
        Await Gino_Async_ALL_LAPP()
    End Sub

    Private Function Gino_Async_ALL_LAPP() As Task(Of String)
        Return Task.Run(Function() GinoBB_ALL_LAPP())
    End Function
    Private Function GinoBB_ALL_LAPP() As String
        Return PRINCIPALE_ALL_LAPP()
    End Function
    ''' <summary>
    ''' Walks every slot and compares QPIWS_Byte_ORA with QPIWS_Byte_PRIMA. A slot that is 0 in both
    ''' is skipped; the other cases are a new alarm, an alarm still on, or an alarm that has ended.
    ''' </summary>
    Public Function PRINCIPALE_ALL_LAPP() As String
        Dim argsLuciapp As EventArgs
        Try
            ' GiroQpiws is not a local; it is the same member DECODIFICA_QPIWS loops over, so this
            ' pass relies on no decode running at the same time.
            For GiroQpiws = 1 To 99
                '##################################################################################################
                Dim sNumeradorefinto As String = String.Empty
                '###################################################
                'se 0 o 1 = entrambi lo stesso risultato allora 
                '####################################################
                If QPIWS_Byte_ORA(GiroQpiws) = 0 And QPIWS_Byte_PRIMA(GiroQpiws) = 0 Then
                    'siccome NON è cambiato lo stato dell'allarme non lo invio a Luciapp
                Else
                    'se lo stato è 1 ( ricordando il PLC invia 1 appena l'allarme è attivo e 0 appena suisrta)
                    '#### verifico l'allarme
                    Dim ok_invio_I_host_lappara As Boolean
                    ' On a rising edge PRIMA is set to 1 at once, so the slot reports ON only once
                    ' until it falls again.
                    If QPIWS_Byte_ORA(GiroQpiws) = 1 And QPIWS_Byte_PRIMA(GiroQpiws) = 0 Then
                        QPIWS_Byte_PRIMA(GiroQpiws) = 1
                        '##################################################################################################
                        'la batteria rossa timer ON OFF
                        ok_invio_I_host_lappara = True
                        ' Only slots 6, 50, 51, 52 and 54 can have blinking switched off through
                        ' InvioAllarmeQPIWSAbilitato_Triangolo; every other slot enables it.
                        If GiroQpiws = 6 Then
                            If InvioAllarmeQPIWSAbilitato_Triangolo(6) = 0 Then ok_invio_I_host_lappara = False
                        End If
                        If GiroQpiws = 50 Then
                            If InvioAllarmeQPIWSAbilitato_Triangolo(50) = 0 Then ok_invio_I_host_lappara = False
                        End If
                        If GiroQpiws = 51 Then
                            If InvioAllarmeQPIWSAbilitato_Triangolo(51) = 0 Then ok_invio_I_host_lappara = False
                        End If
                        If GiroQpiws = 52 Then
                            If InvioAllarmeQPIWSAbilitato_Triangolo(52) = 0 Then
                                ok_invio_I_host_lappara = False
                            Else
                                ok_invio_I_host_lappara = True
                            End If
                        End If
                        If GiroQpiws = 54 Then
                            If InvioAllarmeQPIWSAbilitato_Triangolo(54) = 0 Then ok_invio_I_host_lappara = False
                        End If

                        ' The flag is overwritten by every slot that is active or changing, so
                        ' after the loop it holds the result of the last such slot in slot order.
                        TimerAllarme_ABILITATO = ok_invio_I_host_lappara
                        '##########################


                        If InvioAllarmeQPIWSAbilitato(GiroQpiws) = 1 Then

                            ' A send needs both the per-slot flag and the global Luciapp flag to
                            ' be 1.
                            If InvioAllarmeQPIWS_Luciapp = 1 Then
                                'preparazione variabili da inviare a Luciapp
                                '#####################################################################
                                '############## array
                                If GiroQpiws < 10 Then
                                    '#########
                                    '######### la variabile allarme è 06 ma deve diventare 61 percè ogni allarme ha la sua variabile su Luciapp
                                    '######### partendo ad X1 e salendo di 10 in 10

                                    sNumeradorefinto = "0" & (GiroQpiws * 10 + 1).ToString
                                Else
                                    '##################################################################
                                    sNumeradorefinto = (GiroQpiws * 10 + 1).ToString
                                End If
                                '#####################################################################
                                '############## messaggio
                                MessaggioLuciapp = EticAllarme(GiroQpiws)

                                ' The variable id is slot × 10 + 1, padded to three digits below
                                ' slot 10: slot 6 gives "061" and slot 54 gives "541".
                                LUCIAPP(sNumeradorefinto, InfoLuciapp, MessaggioLuciapp & " ON", argsLuciapp)
                                SCS("Inviato a LUCIAPP " & EticAllarme(44) & EticMain(46) & GiroQpiws & " ON")

                            End If



                        End If
                        ' NumeroAllarmeInCorso records the latest slot that changed, whether or
                        ' not anything was sent.
                        NumeroAllarmeInCorso = GiroQpiws
                        SCS("Routine alert " & EticAllarme(44) & EticMain(46) & GiroQpiws & " ON")
                    Else
                        '###################################################
                        If QPIWS_Byte_ORA(GiroQpiws) = 1 And QPIWS_Byte_PRIMA(GiroQpiws) = 1 Then
                            '#### verifico l'allarme
                            'la batteria rossa timer ON OFF
                            If AllarmeLampeggiaAncora(GiroQpiws) = 1 Then
                                ' While an alarm stays on, blinking is recomputed only if
                                ' AllarmeLampeggiaAncora for that slot is 1; a value of 0 forces
                                ' it off below.
                                ok_invio_I_host_lappara = True
                                If GiroQpiws = 6 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(6) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 50 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(50) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 51 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(51) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 52 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(52) = 0 Then
                                        ok_invio_I_host_lappara = False
                                    Else
                                        ok_invio_I_host_lappara = True
                                    End If
                                End If
                                If GiroQpiws = 54 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(54) = 0 Then ok_invio_I_host_lappara = False
                                End If
                            End If
                            If AllarmeLampeggiaAncora(GiroQpiws) = 0 Then
                                ok_invio_I_host_lappara = False
                            End If
                            TimerAllarme_ABILITATO = ok_invio_I_host_lappara
                        Else
                            '###################################################
                            '#### verifico l'allarme
                            If QPIWS_Byte_ORA(GiroQpiws) = 0 And QPIWS_Byte_PRIMA(GiroQpiws) = 1 Then
                                ' On a falling edge PRIMA is reset to 0, and
                                ' AllarmeLampeggiaAncora is set to 1 so the slot blinks again the
                                ' next time it turns on.
                                QPIWS_Byte_PRIMA(GiroQpiws) = 0

                                ok_invio_I_host_lappara = True
                                If GiroQpiws = 6 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(6) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 50 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(50) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 51 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(51) = 0 Then ok_invio_I_host_lappara = False
                                End If
                                If GiroQpiws = 52 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(52) = 0 Then
                                        ok_invio_I_host_lappara = False
                                    Else
                                        ok_invio_I_host_lappara = True
                                    End If
                                End If

                                If GiroQpiws = 54 Then
                                    If InvioAllarmeQPIWSAbilitato_Triangolo(54) = 0 Then ok_invio_I_host_lappara = False
                                End If

                                TimerAllarme_ABILITATO = ok_invio_I_host_lappara
                                NumeroAllarmeInCorso = GiroQpiws
                                'essendo allarme SPENTO deve RIA-lampeggiare
                                AllarmeLampeggiaAncora(GiroQpiws) = 1

                                If InvioAllarmeQPIWSAbilitato(GiroQpiws) = 1 Then
                                    If InvioAllarmeQPIWS_Luciapp = 1 Then
                                        'preparazione variabili da inviare a Luciapp
                                        '#####################################################################
                                        '############## array
                                        If GiroQpiws < 10 Then
                                            '#########
                                            '######### la variabile allarme è 06 ma deve diventare 61 percè ogni allarme ha la sua variabile su Luciapp
                                            '######### partendo ad X1 e salendo di 10 in 10

                                            sNumeradorefinto = "0" & (GiroQpiws * 10 + 1).ToString
                                        Else
                                            '##################################################################
                                            sNumeradorefinto = (GiroQpiws * 10 + 1).ToString
                                        End If

                                        '#####################################################################
                                        '############## messaggio
                                        MessaggioLuciapp = EticAllarme(GiroQpiws)

                                        ' The OFF message uses the same variable id as the
                                        ' matching ON message, for example "061" for slot 6.
                                        LUCIAPP(sNumeradorefinto, InfoLuciapp, MessaggioLuciapp & " OFF", argsLuciapp)

                                        SCS("Inviato a LUCIAPP " & EticAllarme(44) & EticMain(46) & GiroQpiws & " OFF")


                                    End If

                                End If

                                SCS("Routine alert " & EticAllarme(44) & EticMain(46) & GiroQpiws & " OFF")
                            End If
                        End If
                    End If

                End If

            Next
        Catch ex As Exception
            SCS("ALLARMI_QPIWS_EVENTUALE_INVIO_LUCIAPP - " & ex.Message)
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Toggling visibility on every tick makes the alarm icon blink; when the timer stops, the icon
    ''' keeps whichever state it had last.
    ''' </summary>
    Private Sub TimerAllarme_Tick(sender As Object, e As EventArgs) Handles TimerAllarme.Tick
        '##########################
        '########################## lampeggio icona allarme
        '##########################
        If pctAllarme.Visible = True Then
            pctAllarme.Visible = False
        Else
            pctAllarme.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the icon dims the form to 70 % and disables it, then shows frmAllarme modally;
    ''' ShowDialog blocks here until that dialog closes.
    ''' </summary>
    Private Sub pctAllarme_Click(sender As Object, e As EventArgs) Handles pctAllarme.Click

        With Me
            .Opacity = 0.7
            .Enabled = False
            frmAllarme.ShowDialog()
        End With

    End Sub

End Class
