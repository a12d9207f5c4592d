''' <summary>
''' Shows consumption and production figures in a fixed-height strip as wide as frmMain, placed at
''' saved coordinates. On load it recenters and calls REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM if
''' those coordinates are off the primary screen, sets captions, picks the start-date label, and
''' starts a one-second timer. On each tick, AGGIORNA_GRAFICA_PROCON redraws the value labels from
''' shared globals, but only when both network flags are set and the clock second is 2. The totals
''' button dims and disables this form and frmMain, then shows frmProConTotali.
''' </summary>
Public Class frmProCon

#Region "FORM PROCON"

    Private Sub frmProCon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = frmMain.Width
        Me.Height = 120
        Me.Top = FormTopProCon                                       'tolto perche non soddisfatto postazione procom e reinserita
        Me.Left = FormLeftProCon                                     'tolto perche non soddisfatto postazione procom e reinserita

        Me.Text = VersioneCompleta & " - " & EticProcon(1) & " - " & WebNome


        pnlProCon.Top = 0
        pnlProCon.Left = 0
        pnlProCon.Height = Me.Height - 40
        pnlProCon.Width = 700


        ' Only the top-left corner is checked against the primary screen, so a saved left of 2000
        ' on a 1920-wide screen gets recentered, as would a form saved on a secondary monitor.
        If FormLeftProCon > Screen.PrimaryScreen.Bounds.Width Or _
                FormTopProCon > Screen.PrimaryScreen.Bounds.Height Or _
                FormLeftProCon < 0 Or _
                FormTopProCon < 0 Then
            Me.CenterToScreen()
            System.Threading.Thread.Sleep(200)
            REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
        End If


        ETICHETTE_PROCON()

        '--------------------------------------------------------------------------------------------------------
        ' messo  in globale la variabile  DataPrimoRecordDisponibilePerLabelProcomTot   MODIFICA 23/01/2011

        Select Case SceltaDataGeneraleDbInizioFile
            ' Case 0 uses the first available record date and Case 1 the user-chosen start date;
            ' any other value leaves Label14 and DataPrimoRecordDisponibilePerLabelProcomTot
            ' unchanged.
            Case 0
                Label14.Text = DataPrimoRecordDisponibilePerLabelProcom
                DataPrimoRecordDisponibilePerLabelProcomTot = DataPrimoRecordDisponibile
            Case 1
                Label14.Text = DataInizioDbSceltaDaUtentePerLabelProcom
                DataPrimoRecordDisponibilePerLabelProcomTot = DataInizioDbSceltaDaUtente

        End Select
        '-------------------------------------------------------------------------------------------------------

        TimerAggiornaProcom.Interval = 1000
        TimerAggiornaProcom.Enabled = True


    End Sub


#End Region    'CARICAMENTO FORM PROCON

#Region "MOSTRATOTALIPROCON"

    Private Sub cmdTotaliPROCON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTotaliPROCON.Click

        ' Both forms stay dimmed to 0.7 and disabled until something re-enables them, so input
        ' goes only to the totals form.
        Opacity = 0.7
        Enabled = False
        frmMain.Opacity = 0.7                       'modificabile  --- 
        frmMain.Enabled = False
        frmProConTotali.Show()


    End Sub

#End Region     'CLICK FUNZIONE CMD MOSTRA TOTALI PROCON

#Region "TIMER AGGIORNA PROCOM"

    Private Sub TimerAggiornaProcom_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAggiornaProcom.Tick
        Dim Secondi As Integer

        ' The labels stop updating while either the local network or the internet flag is false.
        If Not Rete_LOCALE_Disponibile Or Not Rete_INTERNET_Disponibile Then
            Exit Sub
        End If

        Secondi = Second(Now)

        ' With a 1000 ms interval, the redraw happens roughly once per minute, on the tick that
        ' lands on second 2.
        If Secondi <> 2 Then
            Exit Sub
        End If

        AGGIORNA_GRAFICA_PROCON()

    End Sub

    Sub AGGIORNA_GRAFICA_PROCON()

        Virgola = "##,##0.0"

        ' Each value is rounded to one decimal before dividing, then formatted again to one
        ' decimal. For example, 1234.56 becomes 1234.6, and with a divisor of 1000 it shows as 1.2
        ' (the separators depend on the culture).
        lblQCONS_0.Text = Format(((Math.Round(QCONS_0_Gio, 1, MidpointRounding.AwayFromZero)) / DivisoreConsumo), Virgola)
        lblQCONS_1.Text = Format(((Math.Round(QCONS_1_Gio, 1, MidpointRounding.AwayFromZero)) / DivisoreConsumo), Virgola)
        lblQCONS_2.Text = Format(((Math.Round(QCONS_2_Gio, 1, MidpointRounding.AwayFromZero)) / DivisoreConsumo), Virgola)
        lblQCONS_3.Text = Format(((Math.Round(QCONS_3_Gio, 1, MidpointRounding.AwayFromZero)) / DivisoreConsumo), Virgola)
        ' The daily totals and QPROD_Generale are divided without the earlier rounding step, so
        ' only Format rounds them.
        lblQCONS_Somma.Text = Format(((QCONS_TotGio) / DivisoreConsumo), Virgola)
        lblQPROD_Giornaliera.Text = Format(((QPROD_TotGio) / DivisoreConsumo), Virgola)

        'MODIFICA 23/01/2011 
        'SPOSTARE LA VARIABILE SOPRA    ASSEGNATA DATA RECORD INIZIALE AL CARICAMENTO FORM
        'NEL CLICK DELLO SCORRIMENTO DATE AGGIORNA QCONS_GENERALEPERLABEL (QCONS_0_GEN + QCONS_1_GEN + QCONS_2_GEN + QCONS_3_GEN)
        '------------------------------------------------------------------------------------------------------------------------

        lblQCONS_Generale.Text = Format(((Math.Round(QCONS_GeneralePerLabel, 1, MidpointRounding.AwayFromZero)) / DivisoreConsumo), Virgola)

        lblQPROD_Generale.Text = Format(((QPROD_Generale) / DivisoreConsumo), Virgola)
        lblBarili_Generale.Text = Format(Barili_Tot, Virgola)
        lblCO2_Generale.Text = Format(CO2_Tot, Virgola)
        lblAlberi_Generale.Text = Format(Alberi_Tot, Virgola)


        ' Refresh repaints each label immediately, without waiting for the next paint message.
        lblQCONS_0.Refresh()
        lblQCONS_1.Refresh()
        lblQCONS_2.Refresh()
        lblQCONS_3.Refresh()
        lblQCONS_Somma.Refresh()
        lblQPROD_Giornaliera.Refresh()
        lblQCONS_Generale.Refresh()
        lblQPROD_Generale.Refresh()

        lblBarili_Generale.Refresh()
        lblCO2_Generale.Refresh()
        lblAlberi_Generale.Refresh()

    End Sub

    ''' <summary>
    ''' Sets only captions that never change, taken from fixed indexes of EticProcon.
    ''' </summary>
    Sub ETICHETTE_PROCON()

        lblPro.Text = EticProcon(2)
        lblBar.Text = EticProcon(11)
        lblAlb.Text = EticProcon(12)

        Label14_bis.Text = EticProcon(4) & " " & EticProcon(9)
        lblGio.Text = EticProcon(5)

    End Sub

#End Region    'TIMER AGGIORNAMENTO PROCOM

End Class
