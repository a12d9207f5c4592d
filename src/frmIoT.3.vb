' Drives IoT outputs from the inverter readings held in form-level fields. ESEGUI_IOT_VIATOR walks
' three VIATOR devices, scores each one on being enabled and answering a ping, and sends a command
' only when the score reaches two. It also re-enables auto-disabled devices once a retry interval
' has passed. Each AZIONE_SONOFF_ sub turns one condition into a relay state through STATO_RELE_ON
' or STATO_RELE_OFF, then reports it with INVIA_WEB_INFO_SONOFF as 1 or 0. The timed subs keep
' start timestamps and "already passed" flags between calls, so they only work when called
' repeatedly by a polling loop.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Net.WebRequestMethods
Imports System.Runtime.Remoting
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Runtime.InteropServices
Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one pass over VIATOR devices 1 to 3 and pauses 250 ms after each, so one call blocks
    ''' the calling thread for at least 750 ms.
    ''' </summary>
    Sub ESEGUI_IOT_VIATOR()

        For NumeroDelDeviceVIATOR As Integer = 1 To 3
            ' The readiness score is rebuilt from zero on every pass. It gets one point for being
            ' enabled at the start of the pass and one for a successful ping, and a command goes
            ' out only at two.
            VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) = 0

            '----------------------------------------------DISABILITATO PER PROCEDURA AUTOMATICA---------------------------------------------------------------------------------------------------------------
            If VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 0 And Viator_ShapeDisabAuto(NumeroDelDeviceVIATOR).Visible = False Then
                ' Marks the device as disabled and not connected only when the failure count
                ' exactly equals the maximum, not when it goes past it.
                If ConteggioVolteViatorNonConnesso(NumeroDelDeviceVIATOR) = MaxVolteViatorNonInLinea Then SHAPE_DISABILITATO_NON_CONNESSO_VIATOR(NumeroDelDeviceVIATOR)
            End If
            '----------------------------------------------ABILITATO-------------------------------------------------------------------------------------------------------------------------------------------------------
            If VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 1 Then
                Colore_Abilitato_Viator_Fill(NumeroDelDeviceVIATOR) = Verde
                Colore_Abilitato_Viator_Border(NumeroDelDeviceVIATOR) = Verde
                VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) = VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) + 1
            End If

            If VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 1 Then
                ' The ping result is read back from VIATOR_RispostaPing right after this call, so
                ' the test must set it before returning.
                TEST_PRESENZA_IN_RETE_DI_VIATOR(NumeroDelDeviceVIATOR)
                If VIATOR_RispostaPing(NumeroDelDeviceVIATOR) = False Then
                    Colore_InRete_Viator_Fill(NumeroDelDeviceVIATOR) = ViolettoLavanda
                    Colore_InRete_Viator_Border(NumeroDelDeviceVIATOR) = Viola
                Else
                    Colore_InRete_Viator_Fill(NumeroDelDeviceVIATOR) = Giallo
                    Colore_InRete_Viator_Border(NumeroDelDeviceVIATOR) = Giallo
                    ' Enabled plus a ping reply gives a score of 2, which is what the send check
                    ' further down requires.
                    VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) = VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) + 1
                End If
            End If
            '----------------------------------------------------------------------------------------------------------------------------------
            If VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 0 And Viator_ShapeDisabAuto(NumeroDelDeviceVIATOR).Visible = True Then
                If TempoRiabilitaIOT > 0 Then
                    ' Minutes since the device was auto-disabled. For example, with
                    ' TempoRiabilitaIOT = 5 and a disable at 10:00, the first retry happens on the
                    ' pass at 10:05 or later.
                    Dim Intervallo As Integer = DateDiff("n", VIATOR_OrarioPartenzaDisabilitato(NumeroDelDeviceVIATOR), Now)
                    If Intervallo >= TempoRiabilitaIOT Then
                        Intervallo = Nothing
                        TEST_PRESENZA_IN_RETE_DI_VIATOR(NumeroDelDeviceVIATOR)
                        If VIATOR_RispostaPing(NumeroDelDeviceVIATOR) = False Then
                            Colore_InRete_Viator_Fill(NumeroDelDeviceVIATOR) = ViolettoLavanda
                            Colore_InRete_Viator_Border(NumeroDelDeviceVIATOR) = Viola
                            ' A failed retry restarts the clock, so the next ping waits a full
                            ' TempoRiabilitaIOT again.
                            VIATOR_OrarioPartenzaDisabilitato(NumeroDelDeviceVIATOR) = Now()
                        Else
                            Colore_InRete_Viator_Fill(NumeroDelDeviceVIATOR) = Giallo
                            Colore_InRete_Viator_Border(NumeroDelDeviceVIATOR) = Giallo
                            Colore_Abilitato_Viator_Fill(NumeroDelDeviceVIATOR) = Verde
                            Colore_Abilitato_Viator_Border(NumeroDelDeviceVIATOR) = Verde
                            Viator_ShapeDisabAuto(NumeroDelDeviceVIATOR).Visible = False
                            VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 1
                            ' A device re-enabled here reaches only 1 point, because the enabled
                            ' bonus was checked before it was re-enabled. So it sends nothing
                            ' until the next call.
                            VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) = VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) + 1
                            VIATOR_OrarioPartenzaDisabilitato(NumeroDelDeviceVIATOR) = ""
                        End If
                    End If
                End If
            End If

            If VIATOR_Abilitato(NumeroDelDeviceVIATOR) = 1 Then
                If VIATOR_ComandoLiberoDiPartire(NumeroDelDeviceVIATOR) >= 2 Then
                    ' The send check only looks at the score. A device that is enabled but does
                    ' not answer the ping stays at 1 and is skipped.
                    VIATOR_InverterMode = InverterMode + InverterMode
                    AZIONE_VIATOR_INVIO(NumeroDelDeviceVIATOR)
                End If
            End If
            ' Gives each device 250 ms before the next one is handled, including disabled devices.
            System.Threading.Thread.Sleep(250)
        Next

    End Sub

    ''' <summary>
    ''' Switches the relay on surplus with time hysteresis. The first two blocks stamp I_I_S when
    ''' surplus rises to the threshold and F_I_S when it falls below it. The paired flags make sure
    ''' each timestamp is taken only on the first call after a crossing.
    ''' </summary>
    Sub AZIONE_SONOFF_SURPLUS(ByVal NumeroDelDevice As Integer)
        '-------------------------------------------------------DELIBERAZIONE DI VOLERE IL DISPOSITIVO ON--------------------------------------------------------------------------------------
        If QPIGS_17 >= SONOFF_SogliaSurplus Then 'QPIGS_17 surplus batteria
            ' The flag pair lets only one timestamp per crossing through. For example, surplus
            ' above the threshold for 10 calls stamps I_I_S once, on the first call.
            If GiaPassatoPerInizioIsteresiSurplus = 0 Then
                I_I_S = Now
                GiaPassatoPerInizioIsteresiSurplus = 1
                GiaPassatoPerFineIsteresiSurplus = 0
            End If
        End If

        If QPIGS_17 < SONOFF_SogliaSurplus Then 'QPIGS_17 surplus batteria
            If GiaPassatoPerFineIsteresiSurplus = 0 Then
                F_I_S = Now
                GiaPassatoPerInizioIsteresiSurplus = 0
                GiaPassatoPerFineIsteresiSurplus = 1
            End If
        End If

        '------------------------------------------------------ACCENSIONE DEL DISPOSITIVO RESPETTANDO ISTERESI--------------------------------------------------------------------------------------
        If QPIGS_22 = 1 Then 'bulk-abs
            If InverterMode <> "L" Then
                If InverterMode <> "E" Then
                    ' The switch-on timing counts from the last upward crossing, and needs
                    ' bulk/absorption (QPIGS_22 = 1) and a mode other than "L" or "E".
                    If DateDiff("s", I_I_S, Now) >= SONOFF_Surplus_Isteresi Then
                        STATO_RELE_ON(NumeroDelDevice)
                        INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
                        ' Clearing the end flag lets the next drop below the threshold take a
                        ' fresh F_I_S.
                        GiaPassatoPerFineIsteresiSurplus = 0
                    End If
                End If
            End If
        End If

        ' Float stage or mode "L"/"E" switches off, but only once the time since F_I_S has reached
        ' SONOFF_Surplus_Isteresi.
        If QPIGS_22 = 0 Or InverterMode = "L" Or InverterMode = "E" Then
            If DateDiff("s", F_I_S, Now) >= SONOFF_Surplus_Isteresi Then
                STATO_RELE_OFF(NumeroDelDevice)
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
                GiaPassatoPerInizioIsteresiSurplus = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Dusk switch: averages the panel voltages that are above zero, turns off in daylight and on
    ''' in darkness, each after SONOFF_Crepuscolare_Isteresi seconds.
    ''' </summary>
    Sub AZIONE_SONOFF_CREPUSCOLARE(ByVal NumeroDelDevice As Integer)
        Dim ConteggioPannelli As Integer = 0
        Dim TotalevoltaggioPannelli As Integer = 0

        If QPIGS_15_INT > 0 Then
            ConteggioPannelli += 1
        End If

        If txtPV2_V_int > 0 Then
            ConteggioPannelli += 1
        End If

        If txtPV3_V_int > 0 Then
            ConteggioPannelli += 1
        End If

        If QPIGS_PAR_V > 0 Then
            ConteggioPannelli += 1
        End If

        If ConteggioPannelli > 0 Then
            ' Averages only the inputs that are above zero. For example, 300, 0, 0 and 100 give a
            ' count of 2 and an average of 200. The "/" result is rounded to Integer, so 200.5
            ' becomes 200 (banker's rounding).
            TotalevoltaggioPannelli = (QPIGS_15_INT + txtPV2_V_int + txtPV3_V_int + QPIGS_PAR_V) / ConteggioPannelli
        Else
            ' With no input above zero the average is 0, which takes the dark branch whenever the
            ' threshold is zero or higher.
            TotalevoltaggioPannelli = 0
        End If

        'VUOL DIRE CHE C'è IL SOLE, IL DISPOSITIVO è OFF
        If TotalevoltaggioPannelli > SONOFF_SogliaCrepuscolare Then
            If GiaPassatoPerFineIsteresiCrepuscolare = 0 Then
                F_I_C = Now
                GiaPassatoPerFineIsteresiCrepuscolare = 1
            End If

            ' After a full hysteresis period in light, the relay goes off. It keeps being resent
            ' on every later daylight call.
            If DateDiff("s", F_I_C, Now) >= SONOFF_Crepuscolare_Isteresi Then
                '----------------------------------------------------------------------------------------------------------
                'azzerando questo valore significa che si potrà riorganizare le variabili che hanno a che fare col conteggio 
                'di giorno/notte come BATTERIA PIENA E CICALINO PER AVVISO BATTERIA PIENA
                ConteggioVolteCrepuscolare = 0
                '----------------------------------------------------------------------------------------------------------
                STATO_RELE_OFF(NumeroDelDevice)
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
                ' Clearing the start flag makes the next dark period stamp a new I_I_C.
                GiaPassatoPerInizioIsteresiCrepuscolare = 0
                ConsumoDuranteLaNotte = 0 'questo è il primo azzeramento
            End If
        End If

        If TotalevoltaggioPannelli <= SONOFF_SogliaCrepuscolare Then
            ' I_I_C is stamped once when darkness begins, mirroring the daylight branch.
            If GiaPassatoPerInizioIsteresiCrepuscolare = 0 Then
                I_I_C = Now
                GiaPassatoPerInizioIsteresiCrepuscolare = 1
            End If

            If DateDiff("s", I_I_C, Now) >= SONOFF_Crepuscolare_Isteresi Then
                '----------------------------------------------------------------------------------------------------------------------------------------------------------------
                'con questa variabile si controlla il momento che è stato dato il comando di spegnimento dell inverter cosi da permetterci di iniziare a conteggiare la capacidata delle
                'batterie quando è notte, per essere sicuri che la batteria sia al 100% dovremmo moltiplicare 4 (o il toplo di questo valore che è l'isteresi dell'apparecchio) per il numero di volte che
                'si vuole essere sicuri, 
                ConteggioVolteCrepuscolare = SogliaConteggioVolteCrepuscolare
                '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
                STATO_RELE_ON(NumeroDelDevice)
                ConsumoDuranteLaNotte = 1 'questa variabile serve per il conteggio della batteria quando siamo di notte, in questo modo possiamo isolare l'utilizzo solo della notte 
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
                ' Clearing the daylight flag makes the next sunrise stamp a new F_I_C.
                GiaPassatoPerFineIsteresiCrepuscolare = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Temperature switch with two thresholds. Above the ON level the relay turns on, below the OFF
    ''' level it turns off, and in between nothing is sent, so the last state is kept.
    ''' </summary>
    Sub AZIONE_SONOFF_TEMPERATURA_INVERTER(ByVal NumeroDelDevice As Integer)
        If QPIGS_13 > SONOFF_SogliaTempInverterON Then 'QPIGS_13 temperatura inverter
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If QPIGS_13 < SONOFF_SogliaTempInverterOFF Then 'QPIGS_13 temperatura inverter
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_BULKFLOAT(ByVal NumeroDelDevice As Integer)
        ' Values other than 1 and 0 leave the relay untouched.
        If QPIGS_22 = 1 Then 'bulk-abs
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If QPIGS_22 = 0 Then 'fluttuazione
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_220(ByVal NumeroDelDevice As Integer)
        ' The relay is on only when the grid voltage reads exactly 0, and off for any other value.
        If QPIGS_2 = 0 Then 'tensione di rete
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If QPIGS_2 <> 0 Then 'tensione di rete
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_CARICO_SU_ENEL(ByVal NumeroDelDevice As Integer)
        ' Modes "L" and "E" turn the relay on; any other mode turns it off.
        If InverterMode = "L" Or InverterMode = "E" Then
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If InverterMode <> "L" Then
            If InverterMode <> "E" Then
                STATO_RELE_OFF(NumeroDelDevice)
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
            End If
        End If

    End Sub

    Sub AZIONE_SONOFF_POP_ROSSO(ByVal NumeroDelDevice As Integer)
        ' When it is not peak hour the relay is on; during peak hour it is off.
        If ValoreOraPOP = 0 Then 'orario di punta , in questo caso vuol dire che non è orario di punta, risposta falsa
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If ValoreOraPOP <> 0 Then 'orario di punta , in questo caso vuol dire che è orario di punta, risposta vera
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_TEMPERATURA_TEMPRUM(ByVal NumeroDelDevice As Integer)
        ' Same ON/OFF band logic as the inverter temperature, using the Temprum reading.
        If Temprum_Tem > SONOFF_SogliaTempTemprumON Then
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If Temprum_Tem < SONOFF_SogliaTempTemprumOFF Then
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    ''' <summary>
    ''' Surplus switch based on QPIGS_21_TOT plus QPIGS_PAR_W. It uses its own timestamps and flags,
    ''' separate from AZIONE_SONOFF_SURPLUS.
    ''' </summary>
    Sub AZIONE_SONOFF_SURPLUS_SENZA_FLOAT(ByVal NumeroDelDevice As Integer)
        '-------------------------------------------------------DELIBERAZIONE DI VOLERE IL DISPOSITIVO ON--------------------------------------------------------------------------------------
        If QPIGS_21_TOT + QPIGS_PAR_W >= SONOFF_SogliaSurplusSenzaFloat Then 'QPIGS_21 corrente del carico
            If GiaPassatoPerInizioIsteresiSurplusSenzaFloat = 0 Then
                I_I_S_S_F = Now
                GiaPassatoPerInizioIsteresiSurplusSenzaFloat = 1
                GiaPassatoPerFineIsteresiSurplusSenzaFloat = 0
            End If
        End If

        If QPIGS_21_TOT + QPIGS_PAR_W < SONOFF_SogliaSurplusSenzaFloat Then 'QPIGS_21 corrente del carico
            If GiaPassatoPerFineIsteresiSurplusSenzaFloat = 0 Then
                F_I_S_S_F = Now
                GiaPassatoPerInizioIsteresiSurplusSenzaFloat = 0
                GiaPassatoPerFineIsteresiSurplusSenzaFloat = 1
            End If
        End If

        Dim differenzainisso As Long
        '------------------------------------------------------ACCENSIONE DEL DISPOSITIVO RESPETTANDO ISTERESI--------------------------------------------------------------------------------------
        If InverterMode <> "L" Then
            If InverterMode <> "E" Then
                If QPIGS_21_TOT + QPIGS_PAR_W >= SONOFF_SogliaSurplusSenzaFloat Then
                    ' Seconds the value has stayed at or above the threshold since the last upward
                    ' stamp.
                    Dim differenza As Long = DateDiff("s", I_I_S_S_F, Now)
                    Debug.Print("aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa " & differenza)

                    If differenza >= SONOFF_Surplus_Isteresi_Senza_Float Then
                        STATO_RELE_ON(NumeroDelDevice)
                        INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
                        GiaPassatoPerFineIsteresiSurplusSenzaFloat = 0
                        ' After switching on, the start time is moved back by one hysteresis
                        ' period. This lets later calls above the threshold resend ON at once.
                        ' F_I_S_S_F is set to now, so switching off needs a full period below the
                        ' threshold.
                        I_I_S_S_F = Now.AddSeconds(-SONOFF_Surplus_Isteresi_Senza_Float)
                        F_I_S_S_F = Now
                    End If

                End If
            End If
        End If

        ' Seconds since the last downward stamp, or since the last switch-on.
        differenzainisso = DateDiff("s", F_I_S_S_F, Now)
        Debug.Print("bbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbb " & differenzainisso)

        ' And binds tighter than Or. So mode "L" or "E" switches off at once, while a low value
        ' switches off only after the hysteresis. For example, with a 60 s hysteresis the value
        ' must stay below the threshold 60 s after F_I_S_S_F.
        If InverterMode = "L" Or InverterMode = "E" Or QPIGS_21_TOT + QPIGS_PAR_W < SONOFF_SogliaSurplusSenzaFloat And differenzainisso >= SONOFF_Surplus_Isteresi_Senza_Float Then
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
            GiaPassatoPerInizioIsteresiSurplusSenzaFloat = 0
            I_I_S_S_F = Now()
            ' Mirror of the switch-on step: backdating the end time keeps OFF resent on each low
            ' call. Clearing the start flag lets the next rise stamp a new I_I_S_S_F.
            F_I_S_S_F = Now.AddSeconds(-SONOFF_Surplus_Isteresi_Senza_Float)
        End If
    End Sub

    ''' <summary>
    ''' Load-triggered timer. When load reaches SONOFF_Su_Assorbimento and no cycle is running, the
    ''' relay turns on for 600 seconds counted from I_O_J.
    ''' </summary>
    Sub AZIONE_SONOFF_ON_SU_ASSORBIMENTO(ByVal NumeroDelDevice As Integer)

        If GiaPassatoPerInizio_On_a_Tempo = 1 Then
            ' While the 600-second window is open, ON is resent on every call, whatever the
            ' current load.
            If DateDiff("s", I_O_J, Now) < 600 Then

                STATO_RELE_ON(NumeroDelDevice)
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
            End If
        End If

        If QPIGS_7 + QPGS_1_K >= SONOFF_Su_Assorbimento Then
            If GiaPassatoPerInizio_On_a_Tempo = 0 Then
                I_O_J = Now
                STATO_RELE_ON(NumeroDelDevice)
                INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
                GiaPassatoPerInizio_On_a_Tempo = 1
            End If
        End If

        ' This check runs on every call, even with no cycle active. Once 600 s have passed, OFF is
        ' resent each time. If the load is still high on a later call, a new cycle starts.
        If DateDiff("s", I_O_J, Now) >= 600 Then
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
            GiaPassatoPerInizio_On_a_Tempo = 0 'questa modifica serve per far ripartire l orologio , altrimenti alla seconda partenza l orologio non si avvierebe prechè vedrebbe già il segnale a 1 e quindi già avviato
        End If
    End Sub

    Sub AZIONE_SONOFF_ON_A_TENSIONE_BATTERIA(ByVal NumeroDelDevice As Integer)
        ' Both thresholds are the inverter setting plus 0.5 V. For example, 48.0 gives a switch-on
        ' at or below 48.5 V.
        Dim ValoreCalcolato_Soglia_Deviator As Double = QPIRI_10_DOU + 0.5
        Dim ValoreCalcolato_Soglia_FineDeviator As Double = QPIRI_24_DOU + 0.5
        ' Does nothing while the ON threshold works out below 20 V.
        If ValoreCalcolato_Soglia_Deviator < 20 Then Exit Sub

        If QPIGS_10 <= ValoreCalcolato_Soglia_Deviator Then
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        ' This runs after the ON check, so if a voltage meets both thresholds the relay ends up
        ' off.
        If QPIGS_10 >= ValoreCalcolato_Soglia_FineDeviator Then
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_EQUALIZZAZIONE(ByVal NumeroDelDevice As Integer)
        ' Does nothing while TDI_Equalizzazione is 0. QBEQI_9 values other than 0 and 1 leave the
        ' relay unchanged.
        If TDI_Equalizzazione = 0 Then Exit Sub
        If QBEQI_9 = 1 Then 'equalizzazione attiva
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If QBEQI_9 = 0 Then 'equalizzazione non attiva
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

    Sub AZIONE_SONOFF_SOC(ByVal NumeroDelDevice As Integer)

        ' State-of-charge band: on at or above SONOFF_SOC_ON, off below SONOFF_SOC_OFF, and
        ' unchanged in between.
        If B1_SOC_Num >= SONOFF_SOC_ON Then 'SOC signifca lo stato di carica della batteria
            STATO_RELE_ON(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 1)
        End If

        If B1_SOC_Num < SONOFF_SOC_OFF Then 'SOC lo stato di carica della batteria
            STATO_RELE_OFF(NumeroDelDevice)
            INVIA_WEB_INFO_SONOFF(NumeroDelDevice, 0)
        End If

    End Sub

End Class
