' Stops the serial link and restarts the application, checks an update server for a version string
' and banner text, scrolls that banner, and runs two countdowns for the battery threshold state.
' FORZA_CHIUSURA_SERIALE clears STARTandGO and calls RESTART_AUTOMATICO, which ends the process
' with End. Only when that call returns without ending does it retry closing MSComm1 itself.
' GIORNALE_DA_SERVER fills TestoBanner and the visibility flags; BANNER_SCORREVOLE places
' lblBanner from them, and TimerTS then moves it. The threshold timers share their counters and
' flags with the rest of the form.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub FORZA_CHIUSURA_SERIALE()
        ' Catch ex below reuses this variable rather than declaring a new one, so after the Try it
        ' still holds the caught exception, or Nothing if the restart call threw nothing.
        Dim ex As Exception
        Dim j As Integer

        ' Cleared before the waits so any code that checks STARTandGO sees the stop while the port
        ' is shut down.
        STARTandGO = False

        System.Threading.Thread.Sleep(1000)
        Try
            SCS("FORZA_CHIUSURA_SERIALE - step 3d")
            RESTART_AUTOMATICO()

        Catch ex
            SCS("FORZA_CHIUSURA_SERIALE - exception " & ex.Message)
        End Try
        System.Threading.Thread.Sleep(2000)
        If MSComm1.IsOpen = False Then
            SCS("FORZA_CHIUSURA_SERIALE - la porta è stata chiusa al primo comando di chiusura")
            Exit Sub
        End If

        If MSComm1.IsOpen = True Then

            ' InStr compares with binary comparison here, so only the exact casing "does Not
            ' exist" matches; that case shows a message and ends the program instead of looping.
            If ex IsNot Nothing Then
                SCS(ex.Message)
                If InStr(ex.Message, "does Not exist") > 0 Then
                    MsgBox(EticMain(21) & " " & NumeroComStringa & " " & EticMain(73))
                    SCS("FORZA_CHIUSURA_SERIALE - does not exist")
                    End
                End If
            End If
            SCS("FORZA_CHIUSURA_SERIALE - esiste ma non si è chiusa - cerco di chiuderla in modo forzato")
            j = 0

            ' j starts at 0 and is tested before it is incremented, so the pass where j is 11 ends
            ' the program: at most 12 close attempts, each taking about 1.5 seconds of sleeps.
            While MSComm1.IsOpen = True
                STARTandGO = False
                System.Threading.Thread.Sleep(1200)
                MSComm1.DiscardInBuffer()
                System.Threading.Thread.Sleep(100)
                MSComm1.DiscardOutBuffer()
                System.Threading.Thread.Sleep(100)
                ' Both Dispose and Close run on every pass; the loop exits as soon as IsOpen
                ' reports False.
                MSComm1.Dispose()
                System.Threading.Thread.Sleep(100)
                MSComm1.Close()
                SCS("FORZA_CHIUSURA_SERIALE - stato della seriale all'interno del loop : " & MSComm1.IsOpen.ToString)
                If j > 10 Then
                    SCS("FORZA_CHIUSURA_SERIALE - porta seriale ingestibile dopo " & j & " tentativi di chiusura non andati a buon fine! - esco - ")
                    End
                End If
                j = j + 1
            End While
            SCS("FORZA_CHIUSURA_SERIALE - stato della seriale fuori dal loop dopo " & j & " tentativi di chiusura - " & MSComm1.IsOpen.ToString)

        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hidden first so the button cannot be pressed again while the two-second restart wait
        ' runs.
        Button1.Visible = False
        RESTART_AUTOMATICO()
    End Sub

    Sub RESTART_AUTOMATICO()

        Try
            STARTandGO = False
            System.Threading.Thread.Sleep(2000)

            SCS("RESTART_AUTOMATICO " & VersioneCompleta)

            ' Application.Exit only asks the message loops to close and returns, so the new
            ' instance is still started and End then terminates this one; an exception anywhere is
            ' logged and the method returns normally.
            Application.Exit()
            Process.Start(Application.ExecutablePath)
            SCS("RESTART_AUTOMATICO - step 3")
            End

        Catch ex As Exception

            SCS("RESTART_AUTOMATICO - step 4 - exception " & ex.Message)
        End Try

    End Sub

    Sub GIORNALE_DA_SERVER()
        Try
            Dim xx As String = "http://www.updates.example/download/versione_mivobex_disponibile.txt" & vbCrLf
            Using InfoClient As New WebClient()
            Using InfoStream As Stream = InfoClient.OpenRead(xx)
            Using InfoReader As New StreamReader(InfoStream)
            NumeroVersioneRisposta = InfoReader.ReadToEnd()
            SCS("NumeroVersioneRisposta - " & Trim(NumeroVersioneRisposta))
            SCS("NumeroVersione         - " & NumeroVersione)
            ' Both sides are compared as text and any difference raises the notice, not only a
            ' higher number: a reply of "1.2.3" followed by a line break trims to "1.2.3" and
            ' counts as no update when NumeroVersione is "1.2.3".
            If Trim(NumeroVersioneRisposta) <> NumeroVersione Then
                lblInfoVersioneDaServer_VISIBILE = True
                NotifyIconNewVersion.Visible = True
                NotifyIconNewVersion.BalloonTipTitle = EticMain(89) & " " & NumeroVersioneRisposta
                NotifyIconNewVersion.BalloonTipText = EticMain(90)
                NotifyIconNewVersion.Text = VersioneCompleta & " - " & WebNome

                ' The timeout argument is in milliseconds, so 60000 asks for a 60-second balloon.
                NotifyIconNewVersion.ShowBalloonTip(60000)
                SCS("GIORNALE DA SERVER - Nuova versione disponibile :" & NumeroVersioneRisposta)
            Else
                lblInfoVersioneDaServer_VISIBILE = False
                SCS("GIORNALE DA SERVER - Nessun update")
            End If
            InfoStream.Close()
            End Using
            End Using
            End Using
        Catch ex2 As Exception
            lblInfoVersioneDaServer_VISIBILE = False
            ' Every failure hides the version label; the "404" text in the message only decides
            ' which log line is written.
            If InStr(ex2.Message, "404") <> 0 Then
                Debug.Print("file versione_mivobex_disponibile.txt non presente")
                SCS("file versione_mivobex_disponibile.txt non presente")
                lblInfoVersioneDaServer_VISIBILE = False
            Else
                Debug.Print("GIORNALE DA SERVER InfoClient.OpenRead - VERSIONE " & ex2.Message)
                SCS("GIORNALE DA SERVER InfoClient.OpenRead - VERSIONE " & ex2.Message)
            End If
        End Try
        ' A separate Try, so the banner is still fetched when the version check failed.
        Try
            Dim xx As String = "http://www.updates.example/download/banner1.txt" & vbCrLf

            Using InfoClient As New WebClient()
            Using InfoStream As Stream = InfoClient.OpenRead(xx)
            Using InfoReader As New StreamReader(InfoStream)
            Dim TestoBannerRisposta As String = InfoReader.ReadToEnd()
            ' A reply of only spaces or line breaks counts as no banner and also stops the scroll
            ' timer.
            If Trim(TestoBannerRisposta).Length <> 0 Then
                TestoBanner = TestoBannerRisposta
                lblBanner_VISIBILE = True
                SCS("GIORNALE DA SERVER - Nuovo Banner disponibile :" & TestoBannerRisposta)
            Else
                lblBanner_VISIBILE = False
                TimerTS.Enabled = False
                SCS("GIORNALE DA SERVER - Nessun banner")
            End If
            InfoStream.Close()
            End Using
            End Using
            End Using
        Catch ex2 As Exception
            lblBanner_VISIBILE = False
            TimerTS.Enabled = False
            If InStr(ex2.Message, "404") <> 0 Then
                Debug.Print("file banner1.txt non presente")
                SCS("file banner non presente")
                lblBanner_VISIBILE = False
                TimerTS.Enabled = False

            Else
                Debug.Print("GIORNALE DA SERVER InfoClient.OpenRead - BANNER " & ex2.Message)
                SCS("GIORNALE DA SERVER InfoClient.OpenRead - BANNER " & ex2.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Width is estimated at 7 pixels per character: 50 characters give 350 pixels. The label is
    ''' placed at the previous BannerStartLeft, which is then set to -350, and BannerStopLeft
    ''' becomes the form width.
    ''' </summary>
    Public Sub BANNER_SCORREVOLE()

        Me.DoubleBuffered = True
        lblBanner.Location = New Point(BannerStartLeft, 410)
        lblBanner.Width = TestoBanner.Length * 7
        lblBanner.Text = TestoBanner
        BannerStartLeft = 0 - lblBanner.Width
        BannerStopLeft = Me.Width

    End Sub

    Private Sub TimerTS_Tick(sender As Object, e As EventArgs) Handles TimerTS.Tick

        ' Moves one pixel left per tick. With BannerStartLeft at -350 and a width of 350, the
        ' label wraps back to the right edge once Left reaches -700.
        lblBanner.Left += -1

        If lblBanner.Left <= (BannerStartLeft - lblBanner.Width) Then lblBanner.Left = BannerStopLeft

    End Sub

    Private Sub TimerGialloPrimaDiSogliaC_Tick(sender As Object, e As EventArgs) Handles TimerGialloPrimaDiSogliaC.Tick

        ' Counts down one second per tick while above 1. Starting from 60, the first tick shows
        ' "59 sec", and the sound plays when 58, 43, 28, 13 and 3 are reached.
        If TempoDelTimerGialloSogliaC > 1 Then
            TempoDelTimerGialloSogliaC = TempoDelTimerGialloSogliaC - 1
            lblCountDownGialloSogliaC.Text = TempoDelTimerGialloSogliaC.ToString & " sec"
            SogliaC_BatteriaGialla = 1

            Select Case TempoDelTimerGialloSogliaC
                Case 3, 13, 28, 43, 58
                    SUONO_SOGLIA_C()
            End Select

        Else
            ' Reaching 1 or less stops the timer, hides the label and resets the yellow flag and
            ' the counter to 0.
            TimerGialloPrimaDiSogliaC_ABILITATO = False
            TimerGialloPrimaDiSogliaC.Stop()
            lblCountDownGialloSogliaC.Visible = False
            SogliaC_BatteriaGialla = 0
            TempoDelTimerGialloSogliaC = 0
        End If

    End Sub

    Private Sub Timer10minSogliaC_Tick(sender As Object, e As EventArgs) Handles Timer10MinSogliaC.Tick

        Dim TotMinSec As Double
        Dim DeltaTempo As Double
        Dim DeltaTempoMin As Double
        Dim DeltaTempoSec As Integer

        ' Remaining seconds are the allowed time minus the seconds elapsed since entry: with 600
        ' allowed and 125 elapsed, 475 seconds are left, 7.9167 minutes, shown as "7 m 55 s".
        TotMinSec = TempoDentroEnelPerSogliaC - DateDiff("s", TempoDiIngressoInSogliaC, Now)
        DeltaTempo = (TotMinSec) / 60.0
        DeltaTempoMin = (DeltaTempo - Int(DeltaTempo))
        ' The Double is converted to Integer by rounding, not by truncation, because Option Strict
        ' is off.
        DeltaTempoSec = DeltaTempoMin * 60
        ' Once the time has run out, the display is pinned at zero, the timer stops and the red
        ' flag is cleared.
        If DeltaTempo < 0 Or DeltaTempoSec < 0 Then
            MinSecAllaFineSogliaC = "0 m 0 s"
            Timer10MinSogliaC.Enabled = False
            SogliaC_BatteriaRossa = 0
        Else
            MinSecAllaFineSogliaC = Int(DeltaTempo).ToString & " m " & DeltaTempoSec.ToString & " s"
        End If

    End Sub

    Private Sub btnCesare_Click(sender As Object, e As EventArgs) Handles btnCesare.Click

        ' Runs CESARE_HD first and INVIO_5535_HD after it, in that order.
        CESARE_HD()
        INVIO_5535_HD()

    End Sub

    Public Sub chkS_0_CheckedChanged(sender As Object, e As EventArgs) Handles chkS_0.CheckedChanged
        ' Copies the checkbox state into ProvaStringa0 each time it changes.
        ProvaStringa0 = chkS_0.Checked
    End Sub

    Private Sub cmdGraficoDinamico_Click(sender As Object, e As EventArgs) Handles cmdGraficoDinamico.Click

        PREPARAZIONE_GRAFICO_DINAMICO()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GRAFICA_BARPEPPE_CONSUMO()
    End Sub

    Private Sub btnTestInvioPYL_Click(sender As Object, e As EventArgs) Handles btnTestInvioPYL.Click

        PYLONTECH_SENZA_THREAD()

    End Sub

End Class
