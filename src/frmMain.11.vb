' Redraws the main form's inverter diagram from status values already held in form fields, so it
' does no device I/O itself. AGGIORNA_GRAFICA_QPIGS is the main pass: it writes readings into
' labels, colours alarm icons, picks the solar branch and then hands off to the GRAFICA_* helpers.
' The order of those calls matters, because several helpers toggle the same lines and labels and
' the last write wins. AGGIORNA_GRAFICA_TRIFASE and AGGIORNA_GRAFICA_PARALLELO are separate entry
' points for the phase badge and the parallel unit. Visibility comes from shared *_VISIBILE flags
' and mode fields, and caught exceptions go to SCS with a routine name in front.
Imports System.Globalization
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Management
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the labels of the status diagram from the current QPIGS-family fields and then runs
    ''' the detail renderers. A failure anywhere is logged through SCS and skips the rest of the
    ''' pass, leaving the remaining controls as the previous pass left them.
    ''' </summary>
    Sub AGGIORNA_GRAFICA_QPIGS()
        ' The timestamp uses the en-US culture so that its separators stay fixed whatever the
        ' machine's regional settings are. It is kept in AdessoPerDbase.
        AdessoPerDbase = Format(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")
        Try
            gpbSitGen.Visible = True
            pctLampadina.Visible = True
            lnsCarico_1.Visible = True
            lnsCarico_2.Visible = True
            lnsCarico_3.Visible = True
            lnsCarico_4.Visible = True
            ' The red tower image is placed exactly over the black one, so the two visibility
            ' flags decide which tower the user sees at that spot.
            pctTraliccioNero.Left = 13
            pctTraliccioNero.Top = 27
            pctTraliccioRosso.Top = pctTraliccioNero.Top
            pctTraliccioRosso.Left = pctTraliccioNero.Left
            pctTraliccioNero.Visible = TraliccioNero_VISIBILE
            pctTraliccioRosso.Visible = TraliccioRosso_VISIBILE

            lblQPIGS_2.Visible = True

            ' Format follows the current culture, so any comma is swapped for a dot: 230 becomes
            ' "230,0" under an Italian locale and is shown as "230.0".
            lblQPIGS_2.Text = Replace(Format(QPIGS_2, "###0.0").ToString, ",", ".")
            lblQPIGS_2_V.Left = 83
            lblQPIGS_2_V.Top = 28
            lblQPIGS_2_V.Visible = True

            lblQPIGS_3.Visible = True
            lblQPIGS_3.Text = Replace(Format(QPIGS_3, "###0.0").ToString, ",", ".")
            lblQPIGS_3_Hz.Left = 77
            lblQPIGS_3_Hz.Top = 40
            lblQPIGS_3_Hz.Visible = True

            lblQPIGS_4.Visible = True
            lblQPIGS_4.Text = Replace(Format(QPIGS_4, "###0.0").ToString, ",", ".")
            lblQPIGS_4_V.Left = 397
            lblQPIGS_4_V.Top = 80
            lblQPIGS_4_V.Visible = True

            lblQPIGS_5.Visible = True
            lblQPIGS_5.Text = Replace(Format(QPIGS_5, "###0.0").ToString, ",", ".")
            lblQPIGS_5_Hz.Left = 391
            lblQPIGS_5_Hz.Top = 92
            lblQPIGS_5_Hz.Visible = True

            lblQPIGS_7_bis.Visible = True
            ' Str puts a leading space before non-negative numbers, and Trim removes it. The shown
            ' value adds QPGS_1_K to QPIGS_7, so 500 + 300 gives "800".
            lblQPIGS_7_bis.Text = Trim(Str(QPIGS_7 + QPGS_1_K))

            lblQPIGS_8_bis.Visible = True
            ' With a parallel plant the two units' percentages are averaged, so 40 and 50 give "45
            ' %". Any ImpiantoParallelo value other than 0 or 1 leaves the previous text in place.
            If ImpiantoParallelo = 0 Then lblQPIGS_8_bis.Text = Trim(Str(QPIGS_8)) & " %"
            If ImpiantoParallelo = 1 Then lblQPIGS_8_bis.Text = Trim(Str((QPIGS_8 + QPGS_1_L) / 2)) & " %"


            lblQPIGS_9.Visible = True
            lblQPIGS_9.Text = Trim(QPIGS_9.ToString)

            ' Above 485 the bus reading turns red and BusAlert becomes 1. The normal-colour branch
            ' below runs only while BusAlert is 0, so once set the red styling stays on later
            ' passes until BusAlert is reset.
            If QPIGS_9 > 485 Then
                lblQPIGS_9.ForeColor = Rosso
                lblVoltBus.ForeColor = Rosso
                pctBusRed.Top = 66
                pctBusRed.Left = 228
                pctBusRed.Visible = True
                pctBusNorm.Visible = False
                BusAlert = 1
            End If

            If BusAlert = 0 Then
                lblQPIGS_9.ForeColor = BluScuro
                lblVoltBus.ForeColor = ViolaScritte
                pctBusNorm.Top = 66
                pctBusNorm.Left = 228
                pctBusNorm.Visible = True
                pctBusRed.Visible = False
            End If
            ' A positive Q1_Tsx selects the extended temperature set: the two extra probes are
            ' shown and Q1_Tmb feeds the thermometer. Otherwise QPIGS_13 feeds it. Both paths turn
            ' red above 60 degrees.
            If Q1_Tsx > 0 Then
                lblQPIGS_13.Visible = False
                pctQ1_Tsx.Visible = True
                pctQ1_Tdx.Visible = True
                lblQ1_Tsx.Visible = True
                lblQ1_Tdx.Visible = True

                pctQ1_Tsx.Top = 66
                pctQ1_Tsx.Left = 275
                pctQ1_Tdx.Top = 66
                pctQ1_Tdx.Left = 295

                lblQ1_Tsx.Top = 86
                lblQ1_Tdx.Top = 86
                lblQ1_Tsx.Left = 275
                lblQ1_Tdx.Left = 295

                lblQ1_Tsx.Text = Trim(Q1_Tsx.ToString) & "°"
                lblQ1_Tdx.Text = Trim(Q1_Tdx.ToString) & "°"


                lblQPIGS_13.Visible = True
                lblQPIGS_13.Text = Trim(Q1_Tmb.ToString) & "°"

                If Q1_Tmb > 60 Then
                    lblQPIGS_13.ForeColor = Rosso
                    pctTermometroRed.Top = 66
                    pctTermometroRed.Left = 255
                    pctTermometroRed.Visible = True
                    pctTermometroNorm.Visible = False
                Else
                    lblQPIGS_13.ForeColor = BluScuro
                    pctTermometroNorm.Top = 66
                    pctTermometroNorm.Left = 255
                    pctTermometroNorm.Visible = True
                    pctTermometroRed.Visible = False

                End If
            Else
                pctQ1_Tsx.Visible = False
                pctQ1_Tdx.Visible = False
                lblQ1_Tsx.Visible = False
                lblQ1_Tdx.Visible = False

                lblQPIGS_13.Visible = True
                lblQPIGS_13.Text = Trim(QPIGS_13.ToString) & "°"

                If QPIGS_13 > 60 Then
                    lblQPIGS_13.ForeColor = Rosso
                    pctTermometroRed.Top = 66
                    pctTermometroRed.Left = 255
                    pctTermometroRed.Visible = True
                    pctTermometroNorm.Visible = False
                Else
                    lblQPIGS_13.ForeColor = BluScuro
                    pctTermometroNorm.Top = 66
                    pctTermometroNorm.Left = 255
                    pctTermometroNorm.Visible = True
                    pctTermometroRed.Visible = False

                End If
            End If

            ' The fan icon and its percentage appear only for a positive Q1_Fan. Zero or a
            ' negative value hides both.
            If Q1_Fan > 0 Then
                pctQ1_Fan.Visible = True
                lblQ1_Fan.Visible = True
                pctQ1_Fan.Top = 66
                pctQ1_Fan.Left = 322
                lblQ1_Fan.Top = 86
                lblQ1_Fan.Left = 320
                lblQ1_Fan.Text = Trim(Q1_Fan.ToString) & "%"
            Else
                pctQ1_Fan.Visible = False
                lblQ1_Fan.Visible = False
            End If

            lblQPIGS_12_bis.Visible = True
            lblQPIGS_12_bis.Text = Trim(Str(QPIGS_12)) & " %"

            lblQPIGS_12_PYL.Visible = True
            lblQPIGS_12_PYL.Text = Trim(Str(QPIGS_12_PYL)) & " %"

            lblQPIGS_10_bis.Visible = True
            lblQPIGS_10_bis.Text = QPIGS_10_Stringa & " V"

            lblQPIGS_11_bis.Visible = lblQPIGS_11_bis_VISIBILE
            lblCarica.Visible = lblQPIGS_11_bis_VISIBILE
            lblCaricaA.Visible = lblQPIGS_11_bis_VISIBILE
            ' The charge current shown includes the parallel unit, so QPIGS_11 = 20 and
            ' QPIGS_PAR_AC = 15 show "35".
            lblQPIGS_11_bis.Text = Trim(Str(QPIGS_11 + QPIGS_PAR_AC))

            Label14.Visible = lblQPIGS_11_bis_VISIBILE
            Label15.Visible = lblQPIGS_11_bis_VISIBILE
            Label17.Visible = lblQPIGS_11_bis_VISIBILE
            Label18.Visible = lblQPIGS_11_bis_VISIBILE
            ' Label18 is forced hidden here even when the flag is set. GRAFICA_REGOLATORI_ACCESI,
            ' called further down when there is solar power, and AGGIORNA_GRAFICA_PARALLELO can
            ' both show it again, so its final state depends on which of them ran last.
            Label18.Visible = False
            lblQPIGS_QPIGS_11_per_par.Visible = lblQPIGS_11_bis_VISIBILE
            lblQPIGS_PAR_AC.Visible = lblQPIGS_11_bis_VISIBILE
            lblQPIGS_12_RELE.Visible = lblQPIGS_12_RELE_VISIBILE
            lblQPIGS_15.Visible = lblQPIGS_15_VISIBILE
            ' CInt rounds to the nearest integer and sends halves to the even neighbour, so 2.5
            ' shows "2" and 3.5 shows "4".
            lblQPIGS_15.Text = Trim(Str(CInt(QPIGS_15)))
            lblQPIGS_17_bis.Visible = lblQPIGS_17_bis_VISIBILE
            lblScarica.Visible = lblQPIGS_17_bis_VISIBILE
            lblScaricaA.Visible = lblQPIGS_17_bis_VISIBILE

            lblQPIGS_17_bis.Text = Trim(Str(QPIGS_17))
            lblQPIGS_21.Visible = lblQPIGS_21_VISIBILE
            lblQPIGS_21.Text = Trim(Str(QPIGS_21))

            lblPV_WTOT.Visible = lblPV_WTOT_VISIBILE
            ' The total PV power adds the main input, the two extra PV inputs and the parallel
            ' unit. The same sum drives the regulator on/off branch below.
            lblPV_WTOT.Text = Trim(Str(QPIGS_21 + QPIGS2_5 + QPIGS2_12 + QPIGS_PAR_W))

            lblSurplus_bis.Visible = lblSurplus_bis_VISIBILE
            lblSurplus_bis.ForeColor = lblSurplus_bis_FORECOLOR
            lblSurplus_bis.Text = Str(Surplus)
            lblPV2_W.Text = Trim(Str(QPIGS2_5))
            lblPV3_W.Text = Trim(Str(QPIGS2_12))
            lblPV2_V.Text = Trim(Str(txtPV2_V_int))
            ' Refresh repaints the label at once instead of waiting for the message loop.
            lblPV2_V.Refresh()

            ' The PV3 voltage is held as an integer part and a decimal string. A "0" decimal is
            ' dropped, so 120 with "5" shows "120.5" while 120 with "0" shows "120".
            If txtPV3_V_dec = "0" Then
                lblPV3_V.Text = Trim(Str(txtPV3_V_int))
            Else
                lblPV3_V.Text = Trim(Str(txtPV3_V_int)) & "." & txtPV3_V_dec
            End If

            lblPV3_V.Refresh()

            lblQPIGS_21.Visible = lblQPIGS_21_VISIBILE
            lblS1_W.Visible = lblS1_W_VISIBILE
            lblS1_V.Visible = lblS1_V_VISIBILE
            lblS2_W.Visible = lblS2_W_VISIBILE
            lblS2_V.Visible = lblS2_V_VISIBILE

            lblS1_W.Left = 85
            lblS1_V.Left = 85
            lblS2_W.Left = 120
            lblS2_V.Left = 120

            ' Slave power is current times voltage, rounded by CInt, so 8.5 A × 100.2 V = 851.7
            ' shows "852".
            lblS1_W.Text = Trim(Str(CInt(QPGS_SLAVE_PV1_A * QPGS_SLAVE_PV1_V)))
            lblS1_V.Text = Trim(Str(CInt(QPGS_SLAVE_PV1_V)))
            lblS2_W.Text = Trim(Str(CInt(QPGS_SLAVE_PV2_A * QPGS_SLAVE_PV2_V)))
            lblS2_V.Text = Trim(Str(CInt(QPGS_SLAVE_PV2_V)))

            ' Any positive total turns on the regulator graphics and the production bar. A zero or
            ' negative sum hides the whole solar side, together with the production bar and its
            ' percentage.
            If QPIGS_21 + QPIGS2_5 + QPIGS2_12 + QPIGS_PAR_W > 0 Then
                GRAFICA_REGOLATORI_ACCESI()
                GRAFICA_BARPEPPE_PRODUZIONE()
            Else
                GRAFICA_REGOLATORI_SPENTI()
                pnlBarTalvezaProduzione.Visible = False
                lblPercentoProduzione.Visible = False
            End If

            ' When both battery thresholds are zero, the float icon is raised above the controls
            ' it overlaps; otherwise it is pushed behind them. Its visibility is set separately,
            ' from its own flag.
            If SogliaC_BatteriaGialla = 0 And SogliaC_BatteriaRossa = 0 Then
                pctFloat1.BringToFront()
            Else
                pctFloat1.SendToBack()
            End If

            pctFloat1.Visible = pctFloat1_VISIBILE

            ' The bypass renderer must run after the regulator helpers and the labels above. In
            ' line or economy mode it hides lines and labels, such as lnsRegUp_1, lblPV_WTOT and
            ' lblSurplus_bis, that were just shown.
            GRAFICA_EQUALIZZAZIONE()
            GRAFICA_TACCHE_BATTERIA()
            GRAFICA_CARICA()
            GRAFICA_CARICHI_A_BATTERIA_O_A_SOLE()
            GRAFICA_SITUAZIONE_BYPASS()
            GRAFICA_BARPEPPE_CONSUMO()

        Catch ex As Exception
            SCS("AGGIORNA_GRAFICA_QPIGS - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the phase badge according to pctPann_Tri_VISIBILE. Only when ImpiantoTrifase is
    ''' nonzero is the text replaced by TipoDiFase and repainted at once, so a zero setting keeps
    ''' whatever text the label already had.
    ''' </summary>
    Sub AGGIORNA_GRAFICA_TRIFASE()

        Try
            If ImpiantoTrifase = 0 Then
                pctTrifase.Visible = pctPann_Tri_VISIBILE
                lblTrifase.Visible = pctPann_Tri_VISIBILE
            Else
                pctTrifase.Visible = pctPann_Tri_VISIBILE
                lblTrifase.Visible = pctPann_Tri_VISIBILE
                lblTrifase.Text = TipoDiFase
                lblTrifase.Refresh()

            End If
        Catch ex As Exception
            SCS("AGGIORNA_GRAFICA_TRIFASE - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the parallel-plant icon and the per-unit breakdown labels, then the parallel PV panel
    ''' with its readings.
    ''' </summary>
    Sub AGGIORNA_GRAFICA_PARALLELO()

        Try
            If ImpiantoParallelo = 1 Then
                pctParalleloIcona.Visible = True
            Else
                pctParalleloIcona.Visible = False
            End If

            ' The per-unit breakdown needs both a parallel plant and the charge-current group
            ' flag. If either is missing, all nine labels are hidden.
            If (ImpiantoParallelo = 1) And lblQPIGS_11_bis_VISIBILE Then
                lblQPGS_1_K.Visible = True
                lblQPIGS_QPIGS_11_per_par.Visible = True
                lblQPIGS_PAR_AC.Visible = True
                lblQPGS_1_a.Visible = True
                lblQPGS_1_a_per_par.Visible = True
                Label14.Visible = True
                Label15.Visible = True
                Label17.Visible = True
                Label18.Visible = True
            Else
                lblQPGS_1_K.Visible = False
                lblQPIGS_QPIGS_11_per_par.Visible = False
                lblQPIGS_PAR_AC.Visible = False
                lblQPGS_1_a.Visible = False
                lblQPGS_1_a_per_par.Visible = False
                Label14.Visible = False
                Label15.Visible = False
                Label17.Visible = False
                Label18.Visible = False
            End If

            ' Zero parallel watts hide the panel and return before the texts below are written, so
            ' those labels keep their last values. A negative reading changes no visibility but
            ' still updates the texts.
            If QPIGS_PAR_W = 0 Then
                lblPar_W.Visible = False
                lblPar_V.Visible = False
                pctPann_Par.Visible = False
                lnsPar1_1.Visible = False
                lnsPar1_2.Visible = False
                lblNomeParallelo.Visible = False
                Exit Sub
            ElseIf QPIGS_PAR_W > 0 Then
                lblPar_W.Visible = pctPann_Par_VISIBILE
                lblPar_V.Visible = pctPann_Par_VISIBILE
                pctPann_Par.Visible = pctPann_Par_VISIBILE
                lnsPar1_1.Visible = pctPann_Par_VISIBILE
                lnsPar1_2.Visible = pctPann_Par_VISIBILE
                lblNomeParallelo.Visible = pctPann_Par_VISIBILE
            End If

            lblPar_W.Text = Trim(Str(QPIGS_PAR_W))
            lblPar_V.Text = Trim(Str(QPIGS_PAR_V))
            ' The parallel unit's figure is shown in brackets, so 300 becomes "(300)".
            lblQPGS_1_K.Text = "(" & QPGS_1_K & ")"
            lblQPGS_1_a.Text = QPGS_1_a
            lblQPIGS_PAR_AC.Text = QPIGS_PAR_AC
            lblQPIGS_QPIGS_11_per_par.Text = QPIGS_11
            lblQPGS_1_a_per_par.Text = QPIGS_14_TreRegolatori.ToString

        Catch ex As Exception
            SCS("AGGIORNA_GRAFICA_parallelo - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' In line ("L") or economy ("E") mode, draws the bypass path and hides the inverter output,
    ''' the load lines and the solar totals. The economy label is shown only for "E".
    ''' </summary>
    Sub GRAFICA_SITUAZIONE_BYPASS()

        Try

            If InverterMode = "L" Or InverterMode = "E" Then

                lnsByp1_1.Visible = True
                lnsByp1_2.Visible = True
                lblBypass.Visible = True
                lnsCarico_2.Visible = False
                pctConAlt.Visible = False
                lblQPIGS_4.Visible = False
                lblQPIGS_5.Visible = False
                lblQPIGS_4_V.Visible = False
                lblQPIGS_5_Hz.Visible = False
                lnsCarico_1.Visible = False
                lnsCarico_2.Visible = False
                lnsRegUp_1.Visible = False
                lnsRegDnRi_1.Visible = False
                lnsRegDnRi_2.Visible = False
                ' Even in bypass, the left regulator lines stay lit while QPIGS_21_TOT is
                ' positive.
                If QPIGS_21_TOT > 0 Then
                    lnsRegDnLe_1.Visible = True
                    lnsRegDnLe_2.Visible = True
                Else
                    lnsRegDnLe_1.Visible = False
                    lnsRegDnLe_2.Visible = False

                End If


                lnsWattSolare.Visible = False
                lblPV_WTOT.Visible = False
                lblSurplus_bis.Visible = False

            End If

            If InverterMode = "E" Then
                lblEconomy.Visible = True
            Else
                lblEconomy.Visible = False
            End If

        Catch ex As Exception
            ' The log prefix reads AGGIORNA_GRAFICA_BYPASS, not this routine's name, so search the
            ' log for that text.
            SCS("AGGIORNA_GRAFICA_BYPASS - " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Battery mode ("B") restores the inverter output and the full load path and hides the bypass
    ''' items. Mode "Z" only hides the bypass items, and any other mode leaves everything as it was.
    ''' </summary>
    Sub GRAFICA_CARICHI_A_BATTERIA_O_A_SOLE()

        Try
            If InverterMode = "B" Then
                lnsRegDnRi_1.Visible = True
                lnsRegDnRi_2.Visible = True
                pctConAlt.Visible = True
                pctLampadina.Visible = True
                lnsCarico_1.Visible = True
                lnsCarico_2.Visible = True
                lnsCarico_3.Visible = True
                lnsCarico_4.Visible = True

                lnsByp1_1.Visible = False
                lnsByp1_2.Visible = False
                lblBypass.Visible = False
                lblMinSecAllaFineSogliaC.Visible = False
            End If
            If InverterMode = "Z" Then
                lnsByp1_1.Visible = False
                lnsByp1_2.Visible = False
                lblBypass.Visible = False
                lblMinSecAllaFineSogliaC.Visible = False
            End If

        Catch ex As Exception
            SCS("GRAFICA_CARICHI_A_BATTERIA_O_A_SOLE - " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Hides every solar panel, regulator line, name and current label, including the parallel
    ''' panel whatever pctPann_Par_VISIBILE says. There is no Try here, so an exception propagates
    ''' to the handler in AGGIORNA_GRAFICA_QPIGS.
    ''' </summary>
    Sub GRAFICA_REGOLATORI_SPENTI()

        lnsWattSolare.Visible = False
        pctPann_1.Visible = False
        pctPann_2.Visible = False
        pctPann_3.Visible = False
        pctPann_Par.Visible = False
        pctPann_S1.Visible = False
        pctPann_S2.Visible = False
        lnsPar1_1.Visible = False
        lnsPar1_2.Visible = False
        pctAltCon.Visible = False
        lnsReg1_1.Visible = False
        lnsReg1_2.Visible = False
        lnsReg2_1.Visible = False
        lnsReg2_2.Visible = False
        lnsReg3_1.Visible = False
        lnsReg3_2.Visible = False
        lblNomeRegolatore_1.Visible = False
        lblNomeRegolatore_2.Visible = False
        lblNomeRegolatore_3.Visible = False
        lblNomeParallelo.Visible = False
        lblNomeRegolatore_S1.Visible = False
        lblNomeRegolatore_S2.Visible = False
        lblVdiVolt.Visible = False
        lblWdiWatt.Visible = False
        lblQPIGS_14_TreRegolatori.Visible = False
        lblQPIGS_14_TreRegolatoriA.Visible = False
        Label18.Visible = False
        Label17.Visible = False
        lblQPGS_1_a_per_par.Visible = False
        lblQPGS_1_a.Visible = False
        lblSurplus_bis.Visible = False

    End Sub

    ''' <summary>
    ''' Only shows, never hides. Panels accumulate with QtyRegolatori: 1 shows panel 1, and 3 shows
    ''' panels 1 to 3. A lower count leaves panels shown earlier still visible unless
    ''' GRAFICA_REGOLATORI_SPENTI ran in between. Any other count shows only the shared lines and
    ''' labels.
    ''' </summary>
    Sub GRAFICA_REGOLATORI_ACCESI()

        Try
            lnsWattSolare.Visible = True

            If QtyRegolatori = 1 Then
                pctPann_1.Visible = True
                lnsReg1_1.Visible = True
                lnsReg1_2.Visible = True
                lblNomeRegolatore_1.Visible = True
            End If

            If QtyRegolatori = 2 Then
                pctPann_1.Visible = True
                lnsReg1_1.Visible = True
                lnsReg1_2.Visible = True
                lblNomeRegolatore_1.Visible = True

                lnsReg2_1.Visible = True
                lnsReg2_2.Visible = True
                pctPann_2.Visible = True
                lblNomeRegolatore_2.Visible = True
            End If

            If QtyRegolatori = 3 Then
                pctPann_1.Visible = True
                lnsReg1_1.Visible = True
                lnsReg1_2.Visible = True
                pctPann_2.Visible = True
                lnsReg2_1.Visible = True
                lnsReg2_2.Visible = True
                pctPann_3.Visible = True
                lnsReg3_1.Visible = True
                lnsReg3_2.Visible = True
                lblNomeRegolatore_1.Visible = True
                lblNomeRegolatore_2.Visible = True
                lblNomeRegolatore_3.Visible = True
            End If

            ' The parallel panel here follows ImpiantoParallelo alone, whereas
            ' AGGIORNA_GRAFICA_PARALLELO also checks pctPann_Par_VISIBILE.
            If ImpiantoParallelo = 1 Then
                pctPann_Par.Visible = True
                lnsPar1_1.Visible = True
                lnsPar1_2.Visible = True
                lblNomeParallelo.Visible = True
            End If

            pctAltCon.Visible = True
            pctConAlt.Visible = True
            lnsRegUp_1.Visible = True
            lnsRegDnLe_1.Visible = True
            lnsRegDnLe_2.Visible = True
            lnsRegDnRi_1.Visible = True
            lnsRegDnRi_2.Visible = True
            lblVdiVolt.Visible = True
            lblWdiWatt.Visible = True

            lblQPIGS_14_TreRegolatori.Visible = True
            ' The total charge current adds the parallel unit's share and uses a dot as the
            ' decimal separator, so 12.5 + 3 shows "15.5".
            lblQPIGS_14_TreRegolatori.Text = Replace((QPIGS_14_TreRegolatori + QPGS_1_a).ToString, ",", ".")

            lblQPIGS_14_TreRegolatoriA.Visible = True
            Label18.Visible = True
            Label17.Visible = True
            lblQPGS_1_a_per_par.Visible = True
            lblQPGS_1_a.Visible = True

        Catch ex As Exception
            SCS("GRAFICA_REGOLATORI_ACCESI - " & ex.Message)

        End Try

    End Sub

End Class
