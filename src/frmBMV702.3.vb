' Copies battery-monitor readings held in form-level fields into the labels and picture boxes of
' two alternative panels, pnlBMV_Num and pnlBMV_Graf, and keeps a flag, BMV_GraNum, that decides
' which panel is shown. BMV_DrawValue moves itself onto the UI thread, refreshes both panels, and
' detects alarm edges through PassatoDaAllarmeAvvenutoBMV so that SCS_BMV runs once per change
' rather than on every refresh. ETICHETTE_BMV fills the fixed captions from the EticBMV and
' EticMain tables. The button handler and NUMERI_O_GRAFICA apply BMV_GraNum, and the tail of
' BMV_DrawValue does too, so all three must agree that 1 means pnlBMV_Graf and 0 means pnlBMV_Num.
Partial Public Class frmBMV702
    Inherits System.Windows.Forms.Form

    Private Sub BMV_DrawValue(BMV_Lampadina As Integer)
        Try
            ' From a non-UI thread the method calls itself again through Invoke with the same
            ' argument and returns, so every control access below runs on the UI thread.
            ' Exceptions in that UI-thread pass are caught inside it, so Invoke returns normally
            ' to the worker.
            If Me.InvokeRequired Then
                Dim args() As Object = {BMV_Lampadina}
                Dim i As New BMV_DrawValueDelegate(AddressOf BMV_DrawValue)
                Me.Invoke(i, args)
                Exit Sub
            Else
                ' Shows only hours and minutes in the it-IT culture, for example 14:05.
                lblOrarioBMV.Text = Format(DateTime.Now.ToString("HH:mm", New System.Globalization.CultureInfo("it-IT")), "")
                lblBMV_Com.Text = BMV_NumeroComStringa
                lblB1_V.Text = B1_V_Num
                lblB1_VM.Text = B1_VM_Num
                lblB1_P.Text = B1_P_Num
                lblB1_I.Text = B1_I_Num
                lblB1_CE.Text = B1_CE_Num
                lblB1_SOC.Text = B1_SOC_Num
                ' Time-to-go is shown as days and hours joined by a colon. Minutes are not shown
                ' in this label.
                lblB1_TTG.Text = B1_TTG_TimeElapsed_d + ":" + B1_TTG_TimeElapsed_h
                lblB1_DM.Text = B1_DM_Num
                lblVmenoVM.Text = VmenoVM
                lblDMV.Text = DMV
                ' Only the exact text "ON" counts as an active alarm. Any other value takes the
                ' OFF branch.
                If B1_Alarm = "ON" Then
                    lblB1_Alarm.ForeColor = Rosso
                    lblB1_Alarm.Text = "ON"
                    ' The ON and OFF pictures are stacked at the same point, so switching Visible
                    ' swaps the image in place without moving it. The relay block below does the
                    ' same at Left 174.
                    pcbB1_AlarmON.Left = 11
                    pcbB1_AlarmON.Top = 425
                    pcbB1_AlarmOFF.Left = pcbB1_AlarmON.Left
                    pcbB1_AlarmOFF.Top = pcbB1_AlarmON.Top
                    pcbB1_AlarmON.Visible = True
                    pcbB1_AlarmOFF.Visible = False
                    ' This indicator is not hidden in the OFF branch, so it stays up after the
                    ' alarm clears.
                    lblSpiaAllarmeAvvenutoBMV.Visible = True
                    ' Edge detection: the flag moves from 0 to 1 on the first refresh that sees
                    ' the alarm on. The time stamp, the SCS_BMV call and CREA_TOOLTIP_EGO
                    ' therefore run once per alarm, not on every refresh.
                    If PassatoDaAllarmeAvvenutoBMV = 0 Then
                        OrarioAllarmeBMV = Format(Now.ToString("G", New System.Globalization.CultureInfo("it-IT")), "")
                        SCS_BMV("Allarme ON")
                        CREA_TOOLTIP_EGO()
                        PassatoDaAllarmeAvvenutoBMV = 1
                    End If
                Else
                    lblB1_Alarm.ForeColor = Verde
                    lblB1_Alarm.Text = "OFF"
                    pcbB1_AlarmON.Left = 11
                    pcbB1_AlarmON.Top = 425
                    pcbB1_AlarmOFF.Left = pcbB1_AlarmON.Left
                    pcbB1_AlarmOFF.Top = pcbB1_AlarmON.Top
                    pcbB1_AlarmON.Visible = False
                    pcbB1_AlarmOFF.Visible = True
                    ' This is the matching falling edge. It runs only if a rising edge was
                    ' recorded, then rearms the flag for the next alarm.
                    If PassatoDaAllarmeAvvenutoBMV = 1 Then
                        OrarioAllarmeBMV = Format(Now.ToString("G", New System.Globalization.CultureInfo("it-IT")), "")
                        SCS_BMV("Allarme OFF" + vbCrLf)
                        PassatoDaAllarmeAvvenutoBMV = 0
                    End If
                End If
                If B1_Relay = "ON" Then
                    lblB1_Relay.ForeColor = Rosso
                    lblB1_Relay.Text = "ON"
                    pcbB1_RelayON.Left = 174
                    pcbB1_RelayON.Top = 425
                    pcbB1_RelayOFF.Left = pcbB1_RelayON.Left
                    pcbB1_RelayOFF.Top = pcbB1_RelayON.Top
                    pcbB1_RelayON.Visible = True
                    pcbB1_RelayOFF.Visible = False
                Else
                    lblB1_Relay.ForeColor = Verde
                    lblB1_Relay.Text = "OFF"
                    pcbB1_RelayON.Left = 174
                    pcbB1_RelayON.Top = 425
                    pcbB1_RelayOFF.Left = pcbB1_RelayON.Left
                    pcbB1_RelayOFF.Top = pcbB1_RelayON.Top
                    pcbB1_RelayON.Visible = False
                    pcbB1_RelayOFF.Visible = True
                End If

                lblB1_BMV.Text = "BMV " + Trim(B1_BMV)
                lblB1_FW.Text = "Ver. " + Trim(B1_FW)
                lblB2_H1.Text = B2_H1_Num
                lblB2_H2.Text = B2_H2_Num
                lblB2_H3.Text = B2_H3_Num
                lblB2_H4.Text = B2_H4
                lblB2_H5.Text = B2_H5
                lblB2_H6.Text = B2_H6_Num
                lblB2_H7.Text = B2_H7_Num
                lblB2_H8.Text = B2_H8_Num
                ' The format is chosen by the day count. For 0 days the label shows h:m with
                ' caption EticBMV(60) at Left 198. For 1 or more days it shows d:h:m with caption
                ' EticBMV(61), shifted to Left 194 to make room. A negative day count matches
                ' neither test, so the label keeps its previous text.
                If B2_H9_TimeElapsed_d = 0 Then
                    lblB2_H9.Text = B2_H9_TimeElapsed_h + ":" + B2_H9_TimeElapsed_m
                    lblB2_H9_Unit.Text = EticBMV(60)
                    lblB2_H9_Unit.Left = 198
                End If
                If B2_H9_TimeElapsed_d > 0 Then
                    lblB2_H9.Text = B2_H9_TimeElapsed_d + ":" + B2_H9_TimeElapsed_h + ":" + B2_H9_TimeElapsed_m
                    lblB2_H9_Unit.Text = EticBMV(61)
                    lblB2_H9_Unit.Left = 194
                End If
                lblB2_H10.Text = B2_H10
                lblB2_H11.Text = B2_H11
                lblB2_H12.Text = B2_H12
                lblB2_H17.Text = B2_H17_Num
                lblB2_H18.Text = B2_H18_Num

                'Numeri 702 bis
                'Tensione
                lblB1_V_bis.Text = B1_V_Num.ToString()
                lblVmenoVM_bis.Text = VmenoVM.ToString()
                lblB1_VM_bis.Text = B1_VM_Num.ToString()
                lblDMV_bis.Text = DMV & " V"
                lblB1_DM_bis.Text = B1_DM_Num & " %"
                'Corrente
                pctB1_I_Carica.Top = 195
                pctB1_I_Carica.Left = 10
                pctB1_I_Scarica.Top = pctB1_I_Carica.Top
                pctB1_I_Scarica.Left = pctB1_I_Carica.Left
                pctB1_I_Zero.Top = pctB1_I_Carica.Top
                pctB1_I_Zero.Left = pctB1_I_Carica.Left
                lblB1_I_bis.Visible = True
                ' The sign of the current also sets the TimerBMV_DECODIFICA interval: 500 ms when
                ' positive and 2000 ms when negative. When the current is zero, the last interval
                ' set stays unchanged.
                If B1_I_Num = 0 Then
                    pctB1_I_Zero.Visible = True
                    pctB1_I_Scarica.Visible = False
                    pctB1_I_Carica.Visible = False
                End If
                If B1_I_Num > 0 Then
                    pctB1_I_Zero.Visible = False
                    pctB1_I_Carica.Visible = True
                    pctB1_I_Scarica.Visible = False
                    TimerBMV_DECODIFICA.Interval = 500
                End If
                If B1_I_Num < 0 Then
                    pctB1_I_Zero.Visible = False
                    pctB1_I_Scarica.Visible = True
                    pctB1_I_Carica.Visible = False
                    TimerBMV_DECODIFICA.Interval = 2000
                End If
                ' Only the magnitude is printed, and the sign is shown by the picture. For
                ' example, -3.2 gives "3.2 A" next to pctB1_I_Scarica.
                lblB1_I_bis.Text = Math.Abs(B1_I_Num) & " A"
                'P
                lblB1_P_bis.Text = Math.Abs(B1_P_Num) & " W"
                'SOC
                lblB1_SOC_bis.Text = B1_SOC_Num.ToString() + " %"
                pcbSocVerde.Top = 195
                pcbSocVerde.Left = 159
                pcbSocRosso.Left = pcbSocVerde.Left
                pcbSocRosso.Top = pcbSocVerde.Top
                pcbSocGiallo.Left = pcbSocVerde.Left
                pcbSocGiallo.Top = pcbSocVerde.Top
                pcbSocBlue.Left = pcbSocVerde.Left
                pcbSocBlue.Top = pcbSocVerde.Top
                ' The first matching case wins, which splits the SOC into four bands: up to 50
                ' shows pcbSocRosso, above 50 up to 75 shows pcbSocGiallo, above 75 up to 99.9
                ' shows pcbSocVerde, and above 99.9 shows pcbSocBlue. For example, 80 fails the
                ' first two tests and lands on pcbSocVerde.
                Select Case B1_SOC_Num
                    Case Is <= 50
                        pcbSocBlue.Visible = False
                        pcbSocVerde.Visible = False
                        pcbSocGiallo.Visible = False
                        pcbSocRosso.Visible = True
                    Case Is <= 75
                        pcbSocBlue.Visible = False
                        pcbSocVerde.Visible = False
                        pcbSocGiallo.Visible = True
                        pcbSocRosso.Visible = False
                    Case Is <= 99.9
                        pcbSocBlue.Visible = False
                        pcbSocVerde.Visible = True
                        pcbSocGiallo.Visible = False
                        pcbSocRosso.Visible = False
                    Case Is > 99.9
                        pcbSocBlue.Visible = True
                        pcbSocVerde.Visible = False
                        pcbSocGiallo.Visible = False
                        pcbSocRosso.Visible = False
                End Select

                'H9
                If B2_H9_TimeElapsed_d > 0 Then
                    lblB2_H9_bis_d.Visible = True
                    lblB2_H9_bis_d_label.Visible = True
                    lblB2_H9_bis_d.Left = 0
                    lblB2_H9_bis_d_label.Left = 17
                    lblB2_H9_bis_h.Left = 25
                    lblB2_H9_bis_h_label.Left = 42
                    lblB2_H9_bis_m.Left = 50
                    lblB2_H9_bis_m_label.Left = 69
                    lblB2_H9_bis_d.Text = B2_H9_TimeElapsed_d
                    lblB2_H9_bis_h.Text = B2_H9_TimeElapsed_h
                    lblB2_H9_bis_m.Text = B2_H9_TimeElapsed_m
                End If
                ' With zero days, the day field is hidden and the hour and minute fields move left
                ' to close the gap. A negative day count leaves the layout from the previous
                ' refresh.
                If B2_H9_TimeElapsed_d = 0 Then
                    lblB2_H9_bis_d.Visible = False
                    lblB2_H9_bis_d_label.Visible = False
                    lblB2_H9_bis_h.Left = 12
                    lblB2_H9_bis_h_label.Left = 29
                    lblB2_H9_bis_m.Left = 37
                    lblB2_H9_bis_m_label.Left = 56
                    lblB2_H9_bis_h.Text = B2_H9_TimeElapsed_h
                    lblB2_H9_bis_m.Text = B2_H9_TimeElapsed_m
                End If
                'K
                lblB2_H2_bis.Text = B2_H2_Num & " Ah"
                lblB1_CE_bis.Text = B1_CE_Num & " Ah"
                'TTG
                lblB1_TTG_bis_d.Text = B1_TTG_TimeElapsed_d
                lblB1_TTG_bis_h.Text = B1_TTG_TimeElapsed_h
            End If
        Catch ex As Exception
            ' The method name is added as a prefix so the logged message shows where it came from.
            SCS("BMV_DrawValue - " + ex.Message)
            ' On a worker thread the exception came from Invoke itself, so the method returns
            ' before the panel code below touches any control.
            If Me.InvokeRequired Then Exit Sub
        End Try
        ' On the UI thread this runs even when the refresh above threw. The wait label is always cleared and the
        ' panel matching BMV_GraNum is shown, so a failed refresh does not leave the wait message
        ' up.
        lblAttendere.Visible = False
        If BMV_GraNum = 1 Then
            pnlBMV_Graf.Visible = True
            pnlBMV_Num.Visible = False
        Else
            pnlBMV_Graf.Visible = False
            pnlBMV_Num.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Sets the language-dependent captions from fixed indexes in EticBMV. Group-box titles are
    ''' upper-cased and padded with a space on each side.
    ''' </summary>
    Public Sub ETICHETTE_BMV()
        gpbGenerale.Text = " " + EticBMV(17).ToUpper + " "
        gpbBatteriaScarica.Text = " " + EticBMV(18).ToUpper + " "
        gpbBatteriaCarica.Text = " " + EticBMV(46).ToUpper + " "
        gpbAllarmiTensione.Text = " " + EticBMV(19).ToUpper + " "
        gpbAltreStatistiche.Text = " " + EticBMV(20).ToUpper + " "
        gpbDMV.Text = " " + EticBMV(45).ToUpper + " "

        gpbBatteriaEnergia.Text = " " + EticBMV(47).ToUpper + " "
        gpbBatteriaTensione.Text = " " + EticBMV(48).ToUpper + " "

        lblB1_V_Text.Text = EticBMV(21)
        lblB1_VM_Text.Text = EticBMV(22)
        lblB1_I_Text.Text = EticBMV(23)
        lblB1_CE_Text.Text = EticBMV(24)
        lblB1_SOC_Text.Text = EticBMV(25)
        lblB1_TTG_Text.Text = EticBMV(26)
        lblB1_DM_Text.Text = EticBMV(50)
        lblB1_P_Text.Text = EticBMV(51)
        lblB1_TTG_Text.Text = EticBMV(52)
        lblVmenoVM_Text.Text = EticBMV(49)

        lblB2_H1_Text.Text = EticBMV(27)
        lblB2_H2_Text.Text = EticBMV(28)
        lblB2_H3_Text.Text = EticBMV(29)
        lblB2_H4_Text.Text = EticBMV(30)
        lblB2_H5_Text.Text = EticBMV(31)
        lblB2_H6_Text.Text = EticBMV(32)
        lblB2_H7_Text.Text = EticBMV(33)
        lblB2_H8_Text.Text = EticBMV(34)
        lblB2_H9_Text.Text = EticBMV(35)
        lblB2_H9_Text_bis.Text = EticBMV(35)
        lblB2_H10_Text.Text = EticBMV(36)
        lblB2_H11_Text.Text = EticBMV(37)
        lblB2_H12_Text.Text = EticBMV(38)
        lblB2_H13_Text.Text = EticBMV(39)
        lblB2_H14_Text.Text = EticBMV(40)
        lblB2_H15_Text.Text = EticBMV(41)
        lblB2_H16_Text.Text = EticBMV(42)
        ' These two rows reuse the captions of the discharged-battery and charged-battery group
        ' boxes, indexes 18 and 46.
        lblB2_H17_Text.Text = EticBMV(18)
        lblB2_H18_Text.Text = EticBMV(46)

        lblB1_Alarm_Text.Text = EticBMV(43)
        lblB1_Relay_Text.Text = EticBMV(44)

        lblB2_H9_Unit.Text = EticBMV(60)
        lblB1_TTG_Unit.Text = EticBMV(58)
        lblB1_TTG_bis_d_Unit.Text = EticBMV(59)
        lblB2_H2_Text_bis.Text = EticBMV(28)
        lblB1_CE_Text_bis.Text = EticBMV(24)
        lblB1_AlarmON_Text_bis.Text = EticBMV(43)
        lblAutonomia_Text_bis.Text = EticBMV(52)
        lblB1_I_Scarica_Text_bis.Text = EticBMV(23)

        ' The wait message is built from two EticMain entries placed on separate lines.
        lblAttendere.Text = EticMain(18) + vbCrLf + EticMain(19)

    End Sub


    ''' <summary>
    ''' The switch is decided by which panel is currently visible, not by BMV_GraNum. The button
    ''' then shows EticBMV(53) while the graph panel is up and EticBMV(54) while the numeric panel
    ''' is up.
    ''' </summary>
    Private Sub btnBMV_Num_Graf_Click(sender As Object, e As EventArgs) Handles btnBMV_Num_Graf.Click
        If pnlBMV_Num.Visible Then
            btnBMV_Num_Graf.Text = EticBMV(53)
            pnlBMV_Num.Visible = False
            ' The graph panel is moved to 3,35 each time it is shown. The numeric panel keeps its
            ' designer position.
            pnlBMV_Graf.Left = 3
            pnlBMV_Graf.Top = 35
            pnlBMV_Graf.Visible = True
            BMV_GraNum = 1
        Else
            btnBMV_Num_Graf.Text = EticBMV(54)
            pnlBMV_Num.Visible = True
            pnlBMV_Graf.Visible = False
            BMV_GraNum = 0
        End If
        ' This call comes after BMV_GraNum is updated, so anything it reads from that field sees
        ' the new choice.
        frmSetup.REGISTRA_CONFIGURAZIONE_BMV_SERIALE()
    End Sub


    ''' <summary>
    ''' Applies BMV_GraNum without toggling, using the same texts and position as the button
    ''' handler. A value other than 0 or 1 leaves both panels and the button text as they are.
    ''' </summary>
    Public Sub NUMERI_O_GRAFICA()
        If BMV_GraNum = 0 Then
            btnBMV_Num_Graf.Text = EticBMV(54)
            pnlBMV_Num.Visible = True
            pnlBMV_Graf.Visible = False
        End If

        If BMV_GraNum = 1 Then
            btnBMV_Num_Graf.Text = EticBMV(53)
            pnlBMV_Num.Visible = False
            pnlBMV_Graf.Left = 3
            pnlBMV_Graf.Top = 35
            pnlBMV_Graf.Visible = True
        End If
    End Sub

End Class
