' Startup and start-button handling for the main window. On load it shows a start dialog, then
' sizes and places the window and reads settings through other forms. It sets the timer intervals,
' chooses which labels are shown, maps the connection type to TxRx text, and either arms the
' autorun countdown or, when Autorun is 2, hands control to the setup form. It then restores a
' stored window position, checks the local and internet connections and schedules the first CESARE
' time two minutes ahead. Window messages reach hidmodule before the base form. The start click
' turns on the main graphics timer, checks for the USB device when TipoCom is 2, and calls
' GinoStart_ESEGUI.
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Passa i messaggi della finestra al modulo HID, che vede inserimento e rimozione dell'inverter USB.
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' hidmodule sees each message first; the base call afterwards keeps normal form processing
        ' intact.
        hidmodule.WndProc(m)
        MyBase.WndProc(m)
    End Sub

    Public Sub SUB_DI_COMODO()



    End Sub

    Public Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ShowDialog blocks until frmStart closes, so nothing below runs before that.
        frmStart.ShowDialog()

        Me.Width = 685
        Me.Height = 535
        Me.CenterToScreen()
        Me.Top = Me.Top + 90

        lblProgramma.Text = "Ver. " & NumeroVersione
        Me.Text = VersioneCompleta & " - Main"

        frmSetup.LEGGI_CONFIGURAZIONE_CLOUD_LOGIN()
        frmSetup.LEGGI_CONFIGURAZIONE_WEATHER_LOGIN()

        'legge i dati dell'edizione più recente del giornale e print() a video!
        frmSetup.CERCA_PRIMO_RECORD_DATI_DB()

        PictureBox5_Natale.Visible = False : PictureBox5_Natale.SendToBack()
        PictureBox5_Capodanno.Visible = False : PictureBox5_Capodanno.SendToBack()
        PictureBox5_PreNatale.Visible = False : PictureBox5_PreNatale.SendToBack()

        frmIoT.PARTENZA_IOT_DA_MAIN()

        CodaDiInvio = 1

        'carica array per il calcolo del codice di controllo
        CARICA_CRCTAB()

        'in funzione delle dimensioni e del colori imposta la gaficia del FORM
        GRAFICA_INIZIALE()

        'imposta attributi TIMER MAIN
        SETUP_TIMERS_MAIN()

        'provvede a controllare che sia stata impostata l'unità di misura DEL PREZZO DELL'ENERGIA ELETTRICA al kw e/o kwh
        LEGGI_CAMPO_UNITA_DI_MISURA_KW()
        frmOrologio.COMBO_SOGLIA()

        ' Provenienza holds "MAIN" only for the duration of this read and is emptied right after,
        ' so later code that reads it does not see a stale value.
        Provenienza = "MAIN"
        LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO()
        Provenienza = String.Empty 'R E S E T !

        LEGGI_CAMPO_VISUALIZZA_ARRIVO_STRINGA()
        If VisualizzaArrivoStringa = 1 Then
            txtComando.Visible = True : txtDatiInOut.Visible = True
        Else
            txtComando.Visible = False : txtDatiInOut.Visible = False
        End If

        ETICHETTE_MAIN()

        ' TipoCom 1, 2 and 3 give the COM port name, "USB" or "DEMO"; any other value leaves TxRx
        ' unchanged.
        If TipoCom = 1 Then TxRx = NumeroComStringa
        If TipoCom = 2 Then TxRx = "USB"
        If TipoCom = 3 Then TxRx = "DEMO"

        frmProCon.Show()

        If Autorun = 1 Then
            cmdStart.Visible = False

            ' Integer division centres the panel in its parent, e.g. a parent 500 high and a panel
            ' 100 high give Top = 250 - 50 = 200; the panel stays hidden here and only the timer
            ' is started.
            pnlCountDown.Top = (pnlCountDown.Parent.Height \ 2) - (pnlCountDown.Height \ 2)
            pnlCountDown.Left = (pnlCountDown.Parent.Width \ 2) - (pnlCountDown.Width \ 2)
            pnlCountDown.Visible = False
            TimerCountDown.Enabled = True
            Me.Visible = True
            ' SETUP_TIMERS_MAIN has already set the seconds to 5, so the label first reads "5
            ' secondi".
            lblCountDown.Text = CStr(SecondiMancantiAlloStartAutomatico) & " secondi"
        End If

        ' With Autorun 2 the autorun box on the setup form is unchecked and the main and ProCon
        ' forms are hidden; any other value just moves focus to cmdGhost.
        If Autorun = 2 Then
            MsgBox(EticMain(58), MsgBoxStyle.Information, EticMain(59))
            frmSetup.chkAutorun.CheckState = CheckState.Unchecked
            Me.Visible = False
            frmProCon.Visible = False
            frmSetup.Visible = True
        Else
            cmdGhost.Focus()
        End If

        If LuciCloudAbilitato = 0 Then
            pctCloud.BackColor = ViolettoLavanda
        Else
            pctCloud.BackColor = GrigioChiaro
        End If

        LEGGO_PROCON_GENERALE()
        AGGIORNA_DATI_GENERALI_ECOSOSTENIBILITA()
        LEGGO_PROCON_GIORNALIERO()
        frmProCon.AGGIORNA_GRAFICA_PROCON()

        If MemorizzaPosizioneForm = 1 Then
            ' Both coordinates zero, or either one outside the primary screen, makes the window
            ' recentre and its position be recorded; the stored FormLeft and FormTop are applied
            ' afterwards in every case.
            If FormLeft = 0 And FormTop = 0 Then
                Me.CenterToScreen()
                Me.Top = Me.Top
                Thread.Sleep(200)
                REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
            End If
            If FormLeft > Screen.PrimaryScreen.Bounds.Width Or FormTop > Screen.PrimaryScreen.Bounds.Height Or FormLeft < 0 Or FormTop < 0 Then
                Me.CenterToScreen()
                Me.Top = Me.Top + 90
                Thread.Sleep(200)
                REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
            End If
            Me.Left = FormLeft
            Me.Top = FormTop
        End If

        ' Only indexes 1 to 100 are set; index 0 is left as it was.
        For I = 1 To 100    'inizializza timer visualizzazione messaggio di allarme
            AllarmeLampeggiaAncora(I) = 1
        Next

        'VERIFICA CONNESSIONE RETE LOCALE E INTERNET--------------
        CONTROLLO_RETE_LOCALE_DISPONIBILE()
        CONTROLLO_RETE_INTERNET_DISPONIBILE()

        ORARIO_PRIMO_CONTROLLO_CESARE(2)

        lblTrial.Visible = Variabili.Trial

        CONTROLLO_ESISTENZA_FILE_COCOMERO5()

        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Adds the delay to the current time, e.g. 10:59 plus 2 minutes gives "11:1", because minutes
    ''' are not zero-padded; btnCesare text is appended to, so each call adds another time.
    ''' </summary>
    Public Sub ORARIO_PRIMO_CONTROLLO_CESARE(ByVal MinutiDiRitardo As Integer)
        'LICENZA
        Dim dtmCesare As DateTime = Now.AddMinutes(MinutiDiRitardo)

        Ch5535 = dtmCesare.Hour()
        Cm5535 = dtmCesare.Minute()
        btnCesare.Text = btnCesare.Text & " alle " & Ch5535 & ":" & Cm5535
        lblCesare.Text = "Primo " & Ch5535 & ":" & Cm5535
    End Sub

    ''' <summary>
    ''' Only intervals are set here and every timer is left disabled; the countdown seconds are
    ''' reset to 5.
    ''' </summary>
    Public Sub SETUP_TIMERS_MAIN()

        'SETUP TIMERS MAIN----------------------------------------------------------------------
        TimerCountDown.Interval = 1000 : TimerCountDown.Enabled = False    'inibito l'auto start del programma
        SecondiMancantiAlloStartAutomatico = 5

        TimerGraficaMain.Interval = 1000 : TimerGraficaMain.Enabled = False
        TimerFlashComando.Interval = 100 : TimerFlashComando.Enabled = False
        TimerDataOra.Interval = 1000 : TimerDataOra.Enabled = False
        TimerSuonoNoEnel.Interval = 15000 : TimerSuonoNoEnel.Enabled = False
        TimerSuonoOverload.Interval = 5000 : TimerSuonoOverload.Enabled = False

        TimerRec.Interval = 1000 : TimerRec.Enabled = False
        TimerAllarme.Interval = 1000 : TimerAllarme.Enabled = False

        TimerConsumo.Interval = 1000 : TimerConsumo.Enabled = False
        Timer10MinSogliaC.Interval = 1000 : Timer10MinSogliaC.Enabled = False

    End Sub

    ' La routine gestisce il comando start agendo sulle pictureBox
    ' visibile e colori per lo start-abilitato
    Public Sub cmdStart_Click_1(sender As Object, e As EventArgs) Handles cmdStart.Click

        cmdStart.Visible = False
        STARTandGO = True
        TimerGraficaMain.Enabled = STARTandGO

        txtDatiInOut_VARIABILE = String.Empty
        StringaRispostaPerParamFlag = String.Empty
        StringaRispostaPerTool = String.Empty
        pnlCaricamentoDati.Visible = True


        If TipoCom = 1 Then
            Provenienza = "START"
            pctCOM.Top = pctUSB.Top : pctCOM.Left = pctUSB.Left
            pctUSB.Visible = False : pctCOM.Visible = True
        End If

        ' The USB search runs only while PassatoDaCheckInverterUSB is False; on failure both
        ' graphics timers stop, a message shows, and after a 2 second pause End terminates the
        ' whole application.
        If TipoCom = 2 Then
            If PassatoDaCheckInverterUSB = False Then
                Call FindTheHid(Me)
                If FindTheHid(Me) = True Then
                    InverterPresente = True
                    PassatoDaCheckInverterUSB = True
                    Debug.Print("inverter USB trovato da main")
                    pctUSB.Visible = True : pctCOM.Visible = False
                Else
                    TimerGraficaMain.Enabled = False : TimerGraficaMain_Bis.Enabled = False
                    MsgBox(4 & " - " & EticUSB(2), vbOKOnly, VersioneCompleta)
                    STARTandGO = False
                    Thread.Sleep(2000)
                    End
                End If
            End If
        End If


        ' Reached for COM, DEMO and a found USB device alike.
        GinoStart_ESEGUI()

    End Sub
End Class
