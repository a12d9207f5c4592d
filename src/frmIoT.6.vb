' Drives the status indicators and captions of the IoT settings form and of frmMain. The flash
' timers put the Sonoff and Viator transmit shapes on frmMain back to the idle violet border and
' lavender fill, then switch themselves off. The LostFocus handlers on the IP boxes set the shared
' Variabili.Provenienza to "LOSTFOCUS_IP" only while the presence test runs. The reset routines
' return every Sonoff or Viator indicator to the same idle colors. ETICHETTE_IOT fills captions
' from the EticIOT and EticMain tables, and the help button dims this form before showing frmEGO
' modally.
Option Strict On
Imports System.Threading              ' NECESSARIO PER Thread
Imports System.Net                    ' NECESSARIO PER LA LETTURA IP RETE
Imports System.Net.Sockets            ' NECESSARIO PER IPADDRESS


Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

#Region "***************************** OGNI 3 SECONDI *****************************"

    ''' <summary>
    ''' Ends a Viator transmit flash by repainting shpViatorTX in the idle colors; any exception is
    ''' passed to SCS with the handler name as a prefix.
    ''' </summary>
    Private Sub TimerViatorFlashTX_Tick(sender As System.Object, e As System.EventArgs) Handles TimerViatorFlashTX.Tick
        Try
            frmMain.shpViatorTX.BorderColor = Variabili.Viola
            frmMain.shpViatorTX.FillColor = Variabili.ViolettoLavanda
            frmMain.shpViatorTX.Refresh()
            ' Turning the timer off here makes it fire once per flash, so whatever starts a flash
            ' has to enable it again.
            TimerViatorFlashTX.Enabled = False
        Catch ex As Exception
            SCS("TimerViatorFlashTX - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ends a Sonoff transmit flash in the same one-shot way, for shpSonoffTX.
    ''' </summary>
    Private Sub TimerSonoffFlashTX_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSonoffFlashTX.Tick
        Try
            frmMain.shpSonoffTX.BorderColor = Variabili.Viola
            frmMain.shpSonoffTX.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSonoffTX.Refresh()
            ' One-shot, like the Viator timer: the timer stays off until it is enabled again.
            TimerSonoffFlashTX.Enabled = False
        Catch ex As Exception
            SCS("TimerSonoffFlashTX - " & ex.Message)
        End Try
    End Sub

    '************************************************************************************************
    '*               FOCUS DEGLI IP PER TESTARE LA RELATIVA PRESENZA IN RETE (SONOFF)               *
    '************************************************************************************************
    Private Sub txtSONOFF_Ip1_LostFocus(sender As Object, e As System.EventArgs) Handles txtSONOFF_Ip1.LostFocus
        ' Provenienza is shared state that marks the origin of the call for the length of the
        ' test, and it is cleared straight after the test so that later callers do not see the old
        ' value.
        Variabili.Provenienza = "LOSTFOCUS_IP"
        ' The argument is the Sonoff slot, 1 to 4, and matches the number of the text box.
        Call TEST_PRESENZA_IN_RETE_DI_SONOFF(1)
        Variabili.Provenienza = ""
    End Sub
    Private Sub txtSONOFF_Ip2_LostFocus(sender As Object, e As System.EventArgs) Handles txtSONOFF_Ip2.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        Call TEST_PRESENZA_IN_RETE_DI_SONOFF(2)
        Variabili.Provenienza = ""
    End Sub
    Private Sub txtSONOFF_Ip3_LostFocus(sender As Object, e As System.EventArgs) Handles txtSONOFF_Ip3.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        Call TEST_PRESENZA_IN_RETE_DI_SONOFF(3)
        Variabili.Provenienza = ""
    End Sub
    Private Sub txtSONOFF_Ip4_LostFocus(sender As Object, e As System.EventArgs) Handles txtSONOFF_Ip4.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        Call TEST_PRESENZA_IN_RETE_DI_SONOFF(4)
        Variabili.Provenienza = ""
    End Sub

    '************************************************************************************************
    '*               FOCUS DEGLI IP PER TESTARE LA RELATIVA PRESENZA IN RETE (VIATOR)               *
    '************************************************************************************************
    Private Sub txtViator_Ip1_LostFocus(sender As Object, e As System.EventArgs) Handles txtViator_Ip1.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        ' Viator has three slots, so the argument here runs from 1 to 3.
        Call TEST_PRESENZA_IN_RETE_DI_VIATOR(1)
        Variabili.Provenienza = ""
    End Sub
    Private Sub txtViator_Ip2_LostFocus(sender As Object, e As System.EventArgs) Handles txtViator_Ip2.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        Call TEST_PRESENZA_IN_RETE_DI_VIATOR(2)
        Variabili.Provenienza = ""
    End Sub
    Private Sub txtViator_Ip3_LostFocus(sender As Object, e As System.EventArgs) Handles txtViator_Ip3.LostFocus
        Variabili.Provenienza = "LOSTFOCUS_IP"
        Call TEST_PRESENZA_IN_RETE_DI_VIATOR(3)
        Variabili.Provenienza = ""
    End Sub


#End Region


#Region "RESET_SPIE_GIALLE_SONOFF"
    ''' <summary>
    ''' Resets the Sonoff transmit shape and the four online shapes to idle colors. Only shpSonoffTX
    ''' gets an explicit Refresh, so it repaints at once.
    ''' </summary>
    Public Sub RESET_SPIE_GIALLE_SONOFF()
        Try
            ' SONOFF CHE TRASMETTONO
            frmMain.shpSonoffTX.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSonoffTX.BorderColor = Variabili.Viola
            frmMain.shpSonoffTX.Refresh()
            ' SONOFF IN LINEA
            frmMain.shpSONOFF_InRete1.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSONOFF_InRete1.BorderColor = Variabili.Viola
            frmMain.shpSONOFF_InRete2.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSONOFF_InRete2.BorderColor = Variabili.Viola
            frmMain.shpSONOFF_InRete3.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSONOFF_InRete3.BorderColor = Variabili.Viola
            frmMain.shpSONOFF_InRete4.FillColor = Variabili.ViolettoLavanda
            frmMain.shpSONOFF_InRete4.BorderColor = Variabili.Viola
        Catch ex As Exception
            SCS("RESET_SPIE_GIALLE_SONOFF - " & ex.Message)
        End Try
    End Sub
#End Region

#Region "RESET_SPIE_GIALLE_VIATOR"
    ''' <summary>
    ''' Same reset for Viator, which has one transmit shape and three online shapes. Only
    ''' shpViatorTX is refreshed explicitly.
    ''' </summary>
    Public Sub RESET_SPIE_GIALLE_VIATOR()
        Try
            ' VIATOR CHE TRASMETTONO
            frmMain.shpViatorTX.FillColor = Variabili.ViolettoLavanda
            frmMain.shpViatorTX.BorderColor = Variabili.Viola
            frmMain.shpViatorTX.Refresh()
            ' VIATOR IN LINEA
            frmMain.shpVIATOR_InRete1.FillColor = Variabili.ViolettoLavanda
            frmMain.shpVIATOR_InRete1.BorderColor = Variabili.Viola
            frmMain.shpVIATOR_InRete2.FillColor = Variabili.ViolettoLavanda
            frmMain.shpVIATOR_InRete2.BorderColor = Variabili.Viola
            frmMain.shpVIATOR_InRete3.FillColor = Variabili.ViolettoLavanda
            frmMain.shpVIATOR_InRete3.BorderColor = Variabili.Viola
        Catch ex As Exception
            SCS("RESET_SPIE_GIALLE_VIATOR - " & ex.Message)
        End Try
    End Sub
#End Region

#Region "ETICHETTE"
    ''' <summary>
    ''' Sets captions by index from the EticIOT and EticMain tables, and repeated slots reuse one
    ''' entry; for example, EticIOT(12) labels all four Sonoff connections and the Viator one.
    ''' lblSec takes the first three characters of the trimmed EticMain(23), so that entry needs at
    ''' least three characters after trimming, because Substring throws otherwise and this routine
    ''' has no Try.
    ''' </summary>
    Public Sub ETICHETTE_IOT()
        lblSONOFF_Connessione1.Text = EticIOT(12)       'Testo = "Connessione: *"
        lblSONOFF_Connessione2.Text = EticIOT(12)      'Testo = "Connessione: *"
        lblSONOFF_Connessione3.Text = EticIOT(12)      'Testo = "Connessione: *"
        lblSONOFF_Connessione4.Text = EticIOT(12)      'Testo = "Connessione: *"
        lblVIATOR_Connessione.Text = EticIOT(12)      'Testo = "Connessione: *
        lblIOTPorta1.Text = EticMain(21)             'Testo = "Porta: *"
        lblIOTPorta2.Text = EticMain(21)             'Testo = "Porta: *"
        lblIOTPorta3.Text = EticMain(21)             'Testo = "Porta: *"
        lblIOTPorta4.Text = EticMain(21)             'Testo = "Porta: *"
        lblViatorPorta.Text = EticMain(21)             'Testo = "Porta: *"
        lblViatorSoglia.Text = EticIOT(27)            'Testo = "Soglia - * *"
        lblSONOFFAzione1.Text = EticIOT(3)            'Testo = "AZIONI"
        lblSONOFFAzione2.Text = EticIOT(3)            'Testo = "AZIONI"
        lblSONOFFAzione3.Text = EticIOT(3)            'Testo = "AZIONI"
        lblSONOFFAzione4.Text = EticIOT(3)            'Testo = "AZIONI"
        lblIsteresi.Text = EticIOT(46)
        ' **************************************************************
        '*                       LETTURA VIATOR - INIZIO               *
        ' **************************************************************
        lblSec.Text = Trim(EticMain(23)).Substring(0, 3)
        ' Button captions are trimmed, so padding in the table entries does not show on the
        ' buttons.
        cmdViatorTestSole.Text = Trim(EticIOT(32))
        cmdViatorTestEnel.Text = Trim(EticIOT(30))
        lblViatorDisplayOin.Text = EticIOT(60)
        lblViatorDisplayOfi.Text = EticIOT(61)
        chkVIATOR_Lum.Text = EticIOT(62)
        lblViatorDisplayRot.Text = EticIOT(63)
        ' **************************************************************
        '*                       LETTURA VIATOR - FINE                 *
        ' **************************************************************
    End Sub
#End Region

    ''' <summary>
    ''' The handler is empty, so entering the group box does nothing.
    ''' </summary>
    Private Sub gpbViatorDisplay_Enter(sender As System.Object, e As System.EventArgs) Handles gpbViatorDisplay.Enter

    End Sub

    ''' <summary>
    ''' Sets this form to 70% opacity and disables it, then opens frmEGO as a modal dialog. This
    ''' handler does not restore Opacity or Enabled after the dialog closes.
    ''' </summary>
    Private Sub btnEGO_Click(sender As System.Object, e As System.EventArgs) Handles btnEGO.Click
        ' HELP RIEPILOGO
        Opacity = 0.7
        Enabled = False
        ' ShowDialog blocks until frmEGO closes, and the user cannot interact with this form while
        ' it is dimmed.
        frmEGO.ShowDialog()
    End Sub

End Class
