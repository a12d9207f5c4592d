Imports System.Threading
Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape

    Private Sub frmIoT_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CenterToScreen()
        Me.Text = VersioneCompleta & " - " & EticIOT(1)

        ' The form is shown before the labels and graphics are set up.
        Me.Show()

        ETICHETTE_IOT()      '........... ( Label 1° parte)

        PREPARAZIONE_IOT()   '........... ( 2° parte)

        cmdTornaMainDaIoT.Focus()

        ' The flash timers are only configured here and left off.
        TimerViatorFlashTX.Interval = 300
        TimerViatorFlashTX.Enabled = False

        TimerSonoffFlashTX.Interval = 300
        TimerSonoffFlashTX.Enabled = False

        Me.Label2.Visible = False
    End Sub

    Public Sub PARTENZA_IOT_DA_MAIN()
        '.................... Partenza dal bottone START del MAIN

        '................................. Resetto le eventuali spie di Connessione rimaste accese in precedenza
        RESET_COMPLETO_SPIE_IOT()
        '......................................................................................................

        '.................... Legge dal FILE la configurazione Sonoff
        LEGGI_CONFIGURAZIONE_SONOFF()

        '.................... Riempimento delle ComboBox di selezione delle Azioni da armare su SONOFF
        RIEMPIMENTO_COMBOBOX_AZIONI_SONOFF_PREDEFINITE()

        ' Marks the caller for the presence tests below. It is cleared right after, so later calls
        ' see an empty value.
        Variabili.Provenienza = "PARTENZA_IOT_DA_MAIN"
        '.................... Test di presenza dell'Hardware IOT su Rete Locale
        For v = 1 To 4

            TEST_PRESENZA_IN_RETE_DI_SONOFF(v)

        Next v
        Variabili.Provenienza = ""

        '.................... Legge dal FILE la configurazione Viator Led
        LEGGI_CONFIGURAZIONE_VIATOR_LED()

        '.................... Legge dal FILE la configurazione Viator Display
        LEGGI_CONFIGURAZIONE_VIATOR_DISPLAY()

        Variabili.Provenienza = "PARTENZA_IOT_DA_MAIN"
        '.................... Test di presenza sulla Rete Locale VIATOR disponibili
        For v = 1 To 3

            TEST_PRESENZA_IN_RETE_DI_VIATOR(v)

        Next v
        Variabili.Provenienza = ""

        '.... Inizia il timer ESEGUI + GRAFICA
        TimerIOT_Esegui.Interval = 1000
        TimerIOT_Esegui.Enabled = True

        TimerIOT_Grafica.Interval = 1000
        TimerIOT_Grafica.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads all three configurations before drawing. VIATOR_InverterMode is cleared before
    ''' VIATOR_GRAFICA runs.
    ''' </summary>
    Public Sub PREPARAZIONE_IOT()

        LEGGI_CONFIGURAZIONE_SONOFF()
        LEGGI_CONFIGURAZIONE_VIATOR_LED()
        LEGGI_CONFIGURAZIONE_VIATOR_DISPLAY()
        ''....................................................................Preparazione grafica
        VIATOR_InverterMode = ""

        ''' 1° Riga Batterie
        VIATOR_GRAFICA()

        SONOFF_GRAFICA()
    End Sub


    ''' <summary>
    ''' Every tick does nothing unless the local network is up and the start from MAIN is enabled.
    ''' </summary>
    Private Sub TimerIOT_Esegui_Tick(sender As Object, e As System.EventArgs) Handles TimerIOT_Esegui.Tick
        Dim SECONDI As Integer


        '....... Se non è disponibile la rete locale esce
        If Not Rete_LOCALE_Disponibile Then
            Exit Sub
        End If

        '........ Se la gestione viator proveniente da MAIN non è abilitata esce
        If Variabili.PartenzaIOTdaMain_Abilitata = 0 Then
            Exit Sub
        End If

        ' Now.Second is 0 to 59, so the schedules below repeat every minute.
        SecondoPerIOT_Esegui = Now.Second  '........ Ultimo secondo di avvenuto cambiamento della lettura del contatore WATT del Viator

        ' The timer ticks about once a second. In high draw a Viator run starts only on even
        ' seconds, so every 2 seconds (0, 2, 4 ... 58). In the eco zone it starts every 10
        ' seconds.
        SECONDI = SecondoPerIOT_Esegui Mod 2

        '......... se Watt è più alto di SogliaWatt (ASSORBIMENTO AL MASSIMO)........... oppure FLAG VIATORDISPLAY2SEC = 1 (SveglioEsco tramite pressione button sulla tastiera)
        If QPIGS_7 + QPGS_1_K >= VIATOR_SogliaWatt Or ViatorDisplay2Sec = 1 Then

            '......................... ESECUZIONE DEL VIATOR (VEDERE PER I SECONDI DI ACCENSIONE)
            If SECONDI = 0 Then
                ' Each run gets a new thread and the field is overwritten; this tick does not wait
                ' for the run to finish.
                TH_IOT_VIATOR = New Thread(New ThreadStart(AddressOf ESEGUI_IOT_VIATOR))

                TH_IOT_VIATOR.Name = "IOT_VIATOR"

                TH_IOT_VIATOR.Priority = ThreadPriority.Highest

                TH_IOT_VIATOR.Start()
            End If
        Else
            '......... se Watt è più basso ... (STO IN ZONA ECO)

            Select Case SecondoPerIOT_Esegui

                ' Eco zone: six Viator runs a minute, 5 seconds apart from the Sonoff runs.
                Case 0, 10, 20, 30, 40, 50
                    TH_IOT_VIATOR = New Thread(New ThreadStart(AddressOf ESEGUI_IOT_VIATOR))
                    TH_IOT_VIATOR.Name = "IOT_VIATOR"
                    TH_IOT_VIATOR.Priority = ThreadPriority.Highest
                    TH_IOT_VIATOR.Start()
            End Select
        End If

        '.............. ESECUZIONE DI SONOFF
        Select Case SecondoPerIOT_Esegui
            '.............. ESECUZIONE DI SONOFF
            Case 5, 15, 25, 35, 45, 55

                TH_IOT_SONOFF = New Thread(New ThreadStart(AddressOf ESEGUI_IOT_SONOFF))
                TH_IOT_SONOFF.Name = "IOT_SONOFF"
                TH_IOT_SONOFF.Priority = ThreadPriority.Highest
                TH_IOT_SONOFF.Start()

        End Select

    End Sub

End Class
