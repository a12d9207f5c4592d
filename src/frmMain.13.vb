' Holds the main window's start-up visual reset, its shutdown sequence, the battery and
' equalization indicator logic, the tray notification icons, and the buttons that open secondary
' forms. GRAFICA_INIZIALE hides nearly every indicator, marks status shapes violet, and lays out
' two ten-segment bars. Later routines reveal only what the shared fields call for.
' GRAFICA_TACCHE_BATTERIA and GRAFICA_EQUALIZZAZIONE read fields filled elsewhere (threshold
' flags, QPIGS_10_INT, QBEQI_*) and are meant to be called repeatedly, since the orange
' equalization blink advances one step per call. CHIUDI_TUTTO_E_GOODBYE uses Provenienza, set by
' its caller, to choose its final log message.
Imports SQLite.NET
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Management
Imports System.Drawing


Partial Public Class frmMain
    Inherits Form

    ' ***************************************** Inizio routines di secondaria importanza

    Public Sub GRAFICA_INIZIALE()

        ' Resets the form to a neutral start state by hiding status pictures, labels and
        ' connection lines. Only what later routines switch on from live data will then appear;
        ' nothing in this routine reads device data.
        lblInfo.Visible = False

        lblNomeRegolatore_1.Visible = False
        lblNomeRegolatore_2.Visible = False
        lblPV2_V.Visible = False
        lblPV2_W.Visible = False
        lblNomeRegolatore_3.Visible = False
        lblPV3_V.Visible = False
        lblPV3_W.Visible = False
        lblNomeRegolatore_S1.Visible = False
        lblNomeRegolatore_S2.Visible = False

        pctFloat1.Visible = False
        lblSurplus_bis.Visible = False
        pctSole.Visible = False
        pctNoCarica.Visible = False
        pctSpina.Visible = False
        pctSoleSpina.Visible = False
        pctCarica2e3.Visible = False

        gpbSitGen.Visible = False

        pctTraliccioRosso.Visible = False
        pctTraliccioNero.Visible = False

        pctPann_1.Visible = False
        pctPann_2.Visible = False
        pctPann_3.Visible = False
        pctPann_S1.Visible = False
        pctPann_S2.Visible = False

        lblQPIGS_4.Visible = False
        lblQPIGS_5.Visible = False
        lblQPIGS_4_V.Visible = False
        lblQPIGS_5_Hz.Visible = False

        lblQPIGS_2.Visible = False
        lblQPIGS_3.Visible = False
        lblQPIGS_2_V.Visible = False
        lblQPIGS_3_Hz.Visible = False

        pctLampadina.Visible = False
        lnsCarico_1.Visible = False
        lnsCarico_2.Visible = False
        lnsCarico_3.Visible = False
        lnsCarico_4.Visible = False

        pctBatt_Low.Visible = False
        pctBatt_0.Visible = False
        pctBatt_1.Visible = False
        pctBatt_2.Visible = False
        pctBatt_3.Visible = False
        pctBatt_4.Visible = False

        pctAltCon.Visible = False
        pctConAlt.Visible = False


        lblInfoPostaInviata.Visible = False
        lblNumeroMailInviate.Visible = False
        pctPosta.Visible = False

        pctAllarme.Visible = False

        pctValoriDefault.Visible = False
        pctScudoSogliaC.Visible = False
        lblQuanteVolteInSogliaC.Visible = False
        lblMinSecAllaFineSogliaC.Visible = False

        lblBypass.Visible = False

        lblQPIGS_10_bis.Visible = False
        lblQPIGS_12_bis.Visible = False
        lblQPIGS_12_PYL.Visible = False

        lblQPIGS_7_bis.Visible = False
        lblQPIGS_8_bis.Visible = False

        lblPar_W.Visible = False
        lblPar_V.Visible = False
        pctPann_Par.Visible = False
        lblNomeParallelo.Visible = False

        lnsPar1_1.Visible = False
        lnsPar1_2.Visible = False


        gpbMeteo.Visible = False


        lblErroriStringaErrata.Visible = False
        lblErroriNAK.Visible = False
        lblErroriStringa0.Visible = False

        lnsByp1_1.Visible = False  ' *** BYPASS
        lnsByp1_2.Visible = False

        lnsRegUp_1.Visible = False ' *** Ramo Regolatore 1
        lnsRegDnLe_1.Visible = False
        lnsRegDnLe_2.Visible = False
        lnsRegDnRi_1.Visible = False
        lnsRegDnRi_2.Visible = False

        lnsCarico_1.Visible = False ' *** Ramo di mezzo con carichi a, b, c

        lnsCarico_2.Visible = False ' *** Ramo di mezzo con carichi a, b, c


        lnsReg1_1.Visible = False ' ***  Ramo Regolatore 2
        lnsReg1_2.Visible = False
        lnsReg2_1.Visible = False ' ***  Ramo Regolatore 3
        lnsReg2_2.Visible = False
        lnsReg3_1.Visible = False ' ***  Ramo Regolatore 4
        lnsReg3_2.Visible = False


        lnsPar1_1.Visible = False
        lnsPar1_2.Visible = False


        ' pctFloat1 is pinned near the battery position used by GRAFICA_TACCHE_BATTERIA (251,144),
        ' so the float picture and the battery icons share the same area.
        pctFloat1.Left = 262
        pctFloat1.Top = 160

        Dim x As Integer
        Dim y As Integer

        ' The clock form's charging-source pictures are hidden as well, so it starts in the same
        ' neutral state. Referencing the default form instance creates that form if it does not
        ' exist yet.
        frmOrologio.pctNoCarica.Visible = False
        frmOrologio.pctSpina.Visible = False
        frmOrologio.pctSoleSpina.Visible = False
        frmOrologio.pctSole.Visible = False
        frmOrologio.pctCarica2e3.Visible = False

        ' Nuova gestione del colore e dello stato delle linee

        pctUSB.Visible = False                   ' *** Folder USB
        pctCOM.Visible = False                   ' *** Folder COM

        ' ******************************************* Questo va messo sotto perchè si allaga la grafica durante inizializzazione della Diaria

        x = (Me.Width - pnlCaricamentoDati.Width) / 2
        y = (Me.Height - pnlCaricamentoDati.Height) / 2
        pnlCaricamentoDati.Top = y
        pnlCaricamentoDati.Left = x

        pnlCaricamentoDati.Visible = False

        ' Violet border with lavender fill marks a device whose state is not known yet. The colour
        ' arrays for four Sonoff and three Viator devices are filled from index 1, and index 0 is
        ' left untouched.
        shpViatorTX.BorderColor = Viola
        shpViatorTX.FillColor = ViolettoLavanda

        For i As Integer = 1 To 4
            Colore_InRete_Sonoff_Border(i) = Viola
            Colore_InRete_Sonoff_Fill(i) = ViolettoLavanda
        Next i

        For i As Integer = 1 To 3
            Colore_InRete_Viator_Border(i) = Viola
            Colore_InRete_Viator_Fill(i) = ViolettoLavanda
        Next i


        shpSONOFF_InRete1.BorderColor = Viola
        shpSONOFF_InRete1.FillColor = ViolettoLavanda

        shpSONOFF_InRete2.BorderColor = Viola
        shpSONOFF_InRete2.FillColor = ViolettoLavanda

        shpSONOFF_InRete3.BorderColor = Viola
        shpSONOFF_InRete3.FillColor = ViolettoLavanda

        shpSONOFF_InRete4.BorderColor = Viola
        shpSONOFF_InRete4.FillColor = ViolettoLavanda

        cmdOrologio.Visible = False

        lblBanner.Visible = False


        txtInfoVersioneDaServer.Visible = False
        lblInfoVersioneDaServer.Visible = False

        lns220_1.Visible = False ' ***  Scorre ramo sinistro stallo 
        lns220_2.Visible = False
        lns220_3.Visible = False
        lns220_4.Visible = False
        lns220_5.Visible = False

        pctAltCon.Visible = False

        pctNetworkLocal.BackColor = GrigioChiaro
        pctNetworkInternet.BackColor = GrigioChiaro

        lblCountDownGialloSogliaC.Visible = False

        pctOverload.Visible = False

        lblQPIGS_14_TreRegolatori.Visible = False    ' *** Practical Rule Gennaio 2022

        lblQPIGS_14_TreRegolatoriA.Visible = False

        Label18.Visible = False                 ' *** Test QPGS_1
        Label17.Visible = False                 ' *** Test QPGS_1
        lblQPGS_1_a_per_par.Visible = False
        lblQPGS_1_a.Visible = False

        btnCesare.Visible = False
        lblCesare.Visible = False
        ' Only the colour field is set here; the picture itself is not recoloured in this routine.
        pctCesare_COLORE = GrigioChiaro


        ' *** BARRA CONSUMI
        Dim BarraLeft As Integer
        ' Ten 7x8 segments are placed side by side: segment i gets Left = 7*(i-1), so segment 10
        ' spans 63 to 70, matching the panel width 7*10 = 70. The segments stay visible while the
        ' panel is hidden, so showing the panel alone reveals the whole bar.
        BarraLeft = 0
        For i As Integer = 1 To 10
            BarTalvezaConsumo(i).Width = 7
            BarTalvezaConsumo(i).Height = 8
            BarTalvezaConsumo(i).Top = 0
            BarTalvezaConsumo(i).Left = BarraLeft
            BarTalvezaConsumo(i).Visible = True
            BarraLeft = BarraLeft + BarTalvezaConsumo(i).Width

        Next i
        pnlBarTalvezaConsumo.Width = BarTalvezaConsumo(1).Width * 10
        pnlBarTalvezaConsumo.Height = BarTalvezaConsumo(1).Height
        ' The position is an offset from gpbSitGen, so the bar follows the group box if it moves.
        ' BarTalvezaConsumo(1) through (10) must already hold controls, or these loops fail.
        pnlBarTalvezaConsumo.Location = New Point(gpbSitGen.Location.X + 325, gpbSitGen.Location.Y + 262)
        pnlBarTalvezaConsumo.Visible = False


        ' *** BARRA PRODUZIONE
        BarraLeft = 0
        For i As Integer = 1 To 10
            BarTalvezaProduzione(i).Width = 7
            BarTalvezaProduzione(i).Height = 8
            BarTalvezaProduzione(i).Top = 0
            BarTalvezaProduzione(i).Left = BarraLeft
            BarTalvezaProduzione(i).Visible = True
            BarraLeft = BarraLeft + BarTalvezaProduzione(i).Width

        Next i
        pnlBarTalvezaProduzione.Width = BarTalvezaProduzione(1).Width * 10
        pnlBarTalvezaProduzione.Height = BarTalvezaProduzione(1).Height
        pnlBarTalvezaProduzione.Location = New Point(gpbSitGen.Location.X + 125, gpbSitGen.Location.Y + 88)
        pnlBarTalvezaProduzione.Visible = False

        lblPercentoProduzione.Visible = False

        gpbTemprum.Visible = False
        pnlTemprumOrario.Visible = False
        lblOrarioTemprum.Text = ""

        shpTemprumTX.BorderColor = Viola
        shpTemprumTX.FillColor = ViolettoLavanda


        gpbPluriTemp.Visible = False
        pnlPluriTempOrario.Visible = False
        lblOrarioPluriTemp.Text = ""

        shpPluriTempTX.BorderColor = Viola
        shpPluriTempTX.FillColor = ViolettoLavanda

        lblGiorniMancantiAllaScadenza.Visible = False
        lblDataScadenzaSottoscrizione.Visible = False

        ' *** Inizialmente li metto Viola: in 10 secondi al massimo ritorneanno al colore pieno o spento
        shpEGO_TX.BorderColor = Viola
        shpEGO_TX.FillColor = ViolettoLavanda


        ' The Colore_* fields hold the colours that are then copied onto the shapes, so the fields
        ' and the shapes start out matching.
        Colore_AbilTutto_EGO_Border = Viola
        Colore_AbilTutto_EGO_Fill = ViolettoLavanda

        Colore_InRete_EGO_Border = Viola
        Colore_InRete_EGO_Fill = ViolettoLavanda

        shpEGO_Abiltutto.BorderColor = Colore_AbilTutto_EGO_Border
        shpEGO_Abiltutto.FillColor = Colore_AbilTutto_EGO_Fill

        shpEGO_InRete.BorderColor = Colore_InRete_EGO_Border
        shpEGO_InRete.FillColor = Colore_InRete_EGO_Fill


        pnlEgoMain.Visible = False
        lblEgoDisabilitato.Visible = False

        pctQ1_Tsx.Visible = False
        pctQ1_Tdx.Visible = False
        lblQ1_Tsx.Visible = False
        lblQ1_Tdx.Visible = False
        pctQ1_Fan.Visible = False
        lblQ1_Fan.Visible = False

        shpBumpRele.Visible = False

        pctTDI_Ibrido.Visible = False

        pnlEqualizzazione.Visible = False

        pctTDI_Equalizzazione.Visible = False

        lblEconomy.Visible = False

        lblInverterCloud.Visible = False


        ' FINE DEL CODICE ******************************************************************


    End Sub

    ' *************************************** FINE routines di secondaria importanza

    Private Sub cmdEsci_Click_1(sender As Object, e As EventArgs) Handles cmdEsci.Click

        ' Provenienza tells CHIUDI_TUTTO_E_GOODBYE which end message to log: "CMDESCI" and
        ' "RETE_ASSENTE" get their own messages, and any other value gets a generic one.
        Provenienza = "CMDESCI"
        CHIUDI_TUTTO_E_GOODBYE()

    End Sub


    Public Sub CHIUDI_TUTTO_E_GOODBYE()

        ' Shutdown order: show the stop icon, clear STARTandGO, pause, remove the start icon,
        ' close both database connections, fade the forms, close frmCloud, pause again, remove the
        ' stop icon, log, then exit.
        cmdEsci.Visible = False

        CREA_NOTIFYICON_STOP()

        STARTandGO = False

        Thread.Sleep(2000)

        cmdEsci.Visible = False

        NotifyIconStart.Dispose()


        ' Close errors are swallowed so that a connection that is already closed, or fails to
        ' close, cannot interrupt the exit.
        Try
            SQ_CON_CONF.Close()
        Catch ex As Exception

        End Try

        Try
            SQ_CON_DATI.Close()
        Catch ex As Exception

        End Try

        ' The fade starts at 1 and drops by 0.01 every 10 ms, so it takes about 100 steps, roughly
        ' a second plus sleep granularity. The loop ends once the value falls below zero, and all
        ' six forms fade together.
        Dim JSV As Double

        JSV = 1

        Do Until JSV < 0
            Thread.Sleep(10)
            Me.Opacity = JSV
            frmProCon.Opacity = JSV
            frmGraDin.Opacity = JSV
            frmBMV702.Opacity = JSV
            frmLitio.Opacity = JSV
            frmPYLONTECH.Opacity = JSV

            JSV = JSV - 0.01
        Loop

        frmCloud.Close()

        Thread.Sleep(2000)

        ' The stop icon, shown at the very start of this routine, stays in the tray through both
        ' pauses and the fade before it is disposed.
        NotifyIconStop.Dispose()


        If Provenienza = "RETE_ASSENTE" Then
            SCS("*END* da button RETE ASSENTE " & VersioneCompleta)
        ElseIf Provenienza = "CMDESCI" Then
            SCS("*END* da button diretto - " & VersioneCompleta)
        Else
            SCS("*END* da CHIUDI_TUTTO_E_GOODBYE")
        End If

        ' Application.Exit returns to this code, so Shutdown and the later log markers still run.
        ' The C_1 to C_3 markers record how far the sequence got, and the final End stops the
        ' process outright.
        SCS("C_1")
        Windows.Forms.Application.Exit()
        SCS("C_2")

        Shutdown()
        SCS("C_3")

        End

    End Sub

    ''' <summary>
    ''' Picks one battery picture at the fixed point (251,144), with this precedence: red threshold
    ''' state first, then yellow, then the charge-segment icons. In the segment case, the float flag
    ''' can override the icon, and the threshold shield is shown or hidden.
    ''' </summary>
    Sub GRAFICA_TACCHE_BATTERIA()

        Dim x As Integer
        Dim y As Integer

        y = 144
        x = 251


        ' QPIGS 10 / 12 BATTERIE
        lblQPIGS_10_bis.Visible = True
        lblQPIGS_12_bis.Visible = True
        lblQPIGS_12_PYL.Visible = True

        ' Both battery labels sit at fixed offsets under the icon, 10 pixels apart vertically.
        lblQPIGS_10_bis.Top = y + 47
        lblQPIGS_10_bis.Left = x + 5

        lblQPIGS_12_bis.Top = y + 57
        lblQPIGS_12_bis.Left = x + 5


        lblQuanteVolteInSogliaC.Top = y + 16
        lblQuanteVolteInSogliaC.Left = x + 72


        If SogliaC_BatteriaRossa = 1 Then

            ' In the red state every segment icon is hidden and the shield is shown.
            ' lblValoreSogliaC is not touched in this branch, so it keeps whatever state it had
            ' before.
            pctBattSogliaCRossa.Top = y
            pctBattSogliaCRossa.Left = x
            pctBattSogliaCRossa.Visible = True


            pctBattSogliaCGialla.Visible = False

            lblCountDownGialloSogliaC.Visible = False

            pctBatt_1.Visible = False
            pctBatt_2.Visible = False
            pctBatt_3.Visible = False
            pctBatt_4.Visible = False
            pctBatt_0.Visible = False
            pctBatt_Low.Visible = False

            pctScudoSogliaC.Top = y + 10
            pctScudoSogliaC.Left = x + 47
            pctScudoSogliaC.Visible = True


        Else

            If SogliaC_BatteriaGialla = 1 Then

                ' In the yellow state the countdown label is placed over the icon and the segment
                ' icons are hidden. The shield's visibility is left unchanged here.
                pctBattSogliaCGialla.Top = y
                pctBattSogliaCGialla.Left = x

                pctBattSogliaCRossa.Visible = False
                pctBattSogliaCGialla.Visible = True



                lblCountDownGialloSogliaC.Visible = True
                lblCountDownGialloSogliaC.Top = y + 35
                lblCountDownGialloSogliaC.Left = x + 48

                pctBatt_1.Visible = False
                pctBatt_2.Visible = False
                pctBatt_3.Visible = False
                pctBatt_4.Visible = False
                pctBatt_0.Visible = False
                pctBatt_Low.Visible = False

            Else


                '  ***  SE NON è GIALLA NON è ROSSA e SE LA SoglaC è Attiva
                ' *** Faccio apparire le batterie

                Dim xINT As Integer


                ' The reading is scaled to a 48 V basis so one set of thresholds fits all systems.
                ' A 12 V system reading 12 becomes 48 (one segment), and a 24 V system reading 25
                ' becomes 50 (three segments). Other voltages are used as read.
                xINT = QPIGS_10_INT

                If ImpiantoVoltInverter = 24 Then
                    xINT = xINT * 2
                End If

                If ImpiantoVoltInverter = 12 Then
                    xINT = xINT * 4
                End If

                ' ******************************************  Visualizzazione Tacche

                Select Case xINT

                    ' The mapping is: below 48 shows low, 48 shows one segment, 49 shows two, 50
                    ' shows three, and above 50 shows four. Because xINT is an Integer, every
                    ' value falls into exactly one case.
                    Case Is < 48
                        ' *** Batteria Down Low
                        pctBatt_Low.Top = y
                        pctBatt_Low.Left = x
                        pctBatt_Low.Visible = True

                        pctBatt_0.Visible = False
                        pctBatt_1.Visible = False
                        pctBatt_2.Visible = False
                        pctBatt_3.Visible = False
                        pctBatt_4.Visible = False

                        '  *** Senza questo dava errore se brevemente 1900 diventa 1850 Watt durante l'accensione (anche minore di un secondo)
                        pctBattSogliaCRossa.Visible = False
                        pctBattSogliaCGialla.Visible = False

                    Case 48     ' ***  1 tacca
                        pctBatt_1.Top = y
                        pctBatt_1.Left = x
                        pctBatt_1.Visible = True

                        pctBatt_Low.Visible = False
                        pctBatt_0.Visible = False
                        pctBatt_2.Visible = False
                        pctBatt_3.Visible = False
                        pctBatt_4.Visible = False
                        pctBattSogliaCRossa.Visible = False
                        pctBattSogliaCGialla.Visible = False

                    Case 49     ' ***  2 Tacce

                        pctBatt_2.Top = y
                        pctBatt_2.Left = x
                        pctBatt_2.Visible = True

                        pctBatt_Low.Visible = False
                        pctBatt_1.Visible = False
                        pctBatt_0.Visible = False
                        pctBatt_3.Visible = False
                        pctBatt_4.Visible = False
                        pctBattSogliaCRossa.Visible = False
                        pctBattSogliaCGialla.Visible = False

                    Case 50     ' ***  3 tacce

                        pctBatt_3.Top = y
                        pctBatt_3.Left = x
                        pctBatt_3.Visible = True

                        pctBatt_Low.Visible = False
                        pctBatt_1.Visible = False
                        pctBatt_2.Visible = False
                        pctBatt_0.Visible = False
                        pctBatt_4.Visible = False
                        pctBattSogliaCRossa.Visible = False
                        pctBattSogliaCGialla.Visible = False

                    Case Is > 50    ' ***  tre e mezzo o più

                        pctBatt_4.Top = y
                        pctBatt_4.Left = x
                        pctBatt_4.Visible = True

                        pctBatt_Low.Visible = False
                        pctBatt_1.Visible = False
                        pctBatt_2.Visible = False
                        pctBatt_3.Visible = False
                        pctBatt_0.Visible = False

                        pctBattSogliaCRossa.Visible = False
                        pctBattSogliaCGialla.Visible = False

                End Select


                ' *** GRAFICA BATTERIA A PEZZI SU PCTFLOAT

                If pctFloat1_VISIBILE = True Then

                    ' This check runs after the Select, so when the float flag is set the empty
                    ' battery picture replaces whichever segment icon was just chosen.
                    pctBatt_0.Top = y
                    pctBatt_0.Left = x
                    pctBatt_0.Visible = True

                    pctBatt_Low.Visible = False
                    pctBatt_1.Visible = False
                    pctBatt_2.Visible = False
                    pctBatt_3.Visible = False
                    pctBatt_4.Visible = False

                    pctBattSogliaCRossa.Visible = False
                    pctBattSogliaCGialla.Visible = False

                End If

                ' *** LAMPADINA SOGLIA C

                If SogliaC_Abilitata = 1 Then

                    ' The threshold value label is reparented onto the shield with a transparent
                    ' background. Its location (2,4) is therefore relative to the shield picture,
                    ' not the form.
                    pctScudoSogliaC.Top = y + 10
                    pctScudoSogliaC.Left = x + 47
                    pctScudoSogliaC.Visible = True

                    lblValoreSogliaC.Visible = True
                    lblValoreSogliaC.BackColor = Color.Transparent
                    lblValoreSogliaC.Parent = pctScudoSogliaC
                    lblValoreSogliaC.Location = New Point(2, 4)
                    lblValoreSogliaC.Text = SogliaC_Ampere.ToString

                    ' The visibility flag is only raised here when the count is above zero; in
                    ' this branch it is not lowered when the count is zero.
                    If QuanteVolteInSogliaC > 0 Then
                        lblQuanteVolteInSogliaC_VISIBILE = True
                    End If

                Else
                    pctScudoSogliaC.Visible = False
                    lblQuanteVolteInSogliaC_VISIBILE = False
                    lblValoreSogliaC.Visible = False
                End If

            End If

        End If


        ' FINE DEL CODICE *********************************************************************

    End Sub

    ''' <summary>
    ''' The If blocks below are not exclusive: each later block can overwrite the fill colour and
    ''' visibility set by an earlier one in the same call. For example, with QBEQI_1=1, QBEQI_5=30
    ''' and QBEQI_9=1, violet is set first, then orange wins and the countdown label is hidden.
    ''' </summary>
    Sub GRAFICA_EQUALIZZAZIONE()

        ' *** Cefalù Equalizzazione

        If TDI_Equalizzazione = 1 Then
            ' The TDI picture depends only on TDI_Equalizzazione and is independent of the panel
            ' logic below.
            pctTDI_Equalizzazione.Visible = True
        Else
            pctTDI_Equalizzazione.Visible = False
        End If


        If QBEQI_1 = 1 Then

            pnlEqualizzazione.Visible = True

            ' *** Conto esteso ti mancano X minuti
            If QBEQI_5 <> 0 And EqCefaluTerminata = 0 Then    '  *** Quanto ti manca al Completamento 
                ' The remaining amount is shown only while equalization has not been marked
                ' finished. The numeric field is converted implicitly to text.
                lblQBEQI_5_Cefalu.Visible = True
                lblQBEQI_5_Cefalu.Text = QBEQI_5
            End If


            ' *** Cefalù In Equalizzazione in attesa parte ***  finchè non comincia il countdown 60 - 0
            If QBEQI_1 = 1 And QBEQI_5 <> 0 Then

                ' Violet marks "waiting to start": QBEQI_1 is set and QBEQI_5 still holds a
                ' remaining amount.
                shpEqualizzazione.Visible = True
                lblQBEQI_5_Cefalu.Visible = True

                shpEqualizzazione.FillColor = Viola

                lblQBEQI_5_Cefalu.Visible = True

            End If


            ' *** Cefalù In Equalizzazione Falso allarme QBEQI_1 e poi QBEQI_9 e basta  ( 1, 0 , 1 ,0>
            If QBEQI_1 = 1 And QBEQI_5 = 0 And QBEQI_9 = 0 Then

                ' Yellow marks the false-alarm pattern where only QBEQI_1 is set. The label is
                ' made visible and then hidden, so the net result is hidden.
                shpEqualizzazione.Visible = True

                lblQBEQI_5_Cefalu.Visible = True

                shpEqualizzazione.FillColor = Giallo

                lblQBEQI_5_Cefalu.Visible = False

            End If


            ' *** Cefalù in Equalizzazione ARANCIO Lampeggiante COUNT DOWN
            If QBEQI_9 = 1 Then

                ' *** Cefalù in Equalizzazione SFONDO ARANCIO COUNT DOWN
                shpEqualizzazione.FillColor = Arancio

                ' While QBEQI_9 is 1, each call flips the shape's visibility, so the blink rate is
                ' exactly the rate at which this routine is called.
                lblQBEQI_5_Cefalu.Visible = False

                ' *** Cefalù in Equalizzazione ARANCIO LAMPEGGIANTE

                If shpEqualizzazione.Visible Then
                    shpEqualizzazione.Visible = False
                Else
                    shpEqualizzazione.Visible = True
                End If

            End If


            ' *** Cefalù Fine Equalizzazione TUTTO VERDE
            ' *** QBEQI_9 va a zero prima che QBEQI_1

            If QBEQI_9 = 0 And EqCefaluTerminata = 1 Then
                ' The finished state sets green last, overriding any colour set earlier in the
                ' same call, because QBEQI_9 drops to zero before QBEQI_1 does.
                lblQBEQI_5_Cefalu.Visible = True
                shpEqualizzazione.Visible = True
                shpEqualizzazione.FillColor = Verde

            End If

        End If


        ' *** Se QBEQUI_1 = 0 sempre e se EqCefalùTerminata = 0 Spengo tutto

        If QBEQI_1 = 0 Then
            ' *** Non vogliamo che Equilizzazione Terminata = 1  quando si lancia l'inizio,
            If EqCefaluTerminata = 0 Then
                ' When QBEQI_1 is 0, the panel hides only if equalization was not marked finished.
                ' A finished panel keeps its last look, since the green block runs only while
                ' QBEQI_1 is 1.
                pnlEqualizzazione.Visible = False
            End If
        Else
            pnlEqualizzazione.Visible = True
        End If

        ' FINE DEL CODICE ***************************************************************

    End Sub

    Public Sub CREA_NOTIFYICON_BEGIN()

    End Sub

    Public Sub CREA_NOTIFYICON_START()

        ' The title, text and tooltip combine localized labels with WebNome, and the start is
        ' logged through SCS.
        NotifyIconStart.Visible = True

        NotifyIconStart.BalloonTipTitle = EticMain(71) & "- " & WebNome
        NotifyIconStart.BalloonTipText = EticMain(72)
        NotifyIconStart.Text = VersioneCompleta & " - " & WebNome

        NotifyIconStart.ShowBalloonTip(0)

        SCS("*START* - " & VersioneCompleta)

    End Sub

    Public Sub CREA_NOTIFYICON_STOP()

        ' This balloon is requested for 10000 ms. CHIUDI_TUTTO_E_GOODBYE calls this routine first,
        ' and its pauses and fade keep the icon in place for several seconds.
        NotifyIconStop.Visible = True


        NotifyIconStop.BalloonTipTitle = EticExit(3) & " Mivobex " & NumeroVersione & " - " & WebNome & " "
        NotifyIconStop.BalloonTipText = EticExit(4)


        NotifyIconStop.Text = VersioneCompleta & " - " & WebNome

        NotifyIconStop.ShowBalloonTip(10000)

    End Sub

    Public Sub CreateContextMenu()

        ' The single "Esci" item is attached to the start icon, so the menu disappears when
        ' CHIUDI_TUTTO_E_GOODBYE disposes that icon.
        Dim contextMenu As New ContextMenu
        Dim menuItem As New MenuItem("Esci")

        contextMenu.MenuItems.Add(menuItem)

        NotifyIconStart.ContextMenu = contextMenu

        AddHandler menuItem.Click, AddressOf menuItem_Click

    End Sub

    Private Sub menuItem_Click(sender As Object, e As EventArgs)

        MsgBox("menuItem_Click")
        Stop

    End Sub

    Private Sub cmdIOT_Click(sender As Object, e As EventArgs) Handles cmdIOT.Click

        ' The main form is dimmed and disabled before the dialog opens. ShowDialog blocks until
        ' frmIoT closes, and nothing here restores opacity or Enabled afterwards.
        Me.Opacity = 0.7
        Me.Enabled = False
        frmIoT.ShowDialog()

    End Sub

    Private Sub cmdOrologio_Click(sender As Object, e As EventArgs) Handles cmdOrologio.Click
        ' Show returns at once, so the main form stays dimmed and disabled after this handler
        ' ends; this handler never re-enables it.
        Me.Opacity = 0.7
        Me.Enabled = False
        frmOrologio.Show()

    End Sub

    Private Sub pctSetup_Click(sender As Object, e As EventArgs) Handles pctSetup.Click
        ' Same pattern as the clock button: the non-modal setup form opens while the main form is
        ' dimmed and disabled, and nothing here re-enables it.
        Me.Opacity = 0.7
        Me.Enabled = False
        frmSetup.Show()
    End Sub

End Class
