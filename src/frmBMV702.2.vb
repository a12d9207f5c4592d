' Form that reads text lines from a serial device on a background thread and shows the decoded
' values with flashing status lamps. Load sizes and places the form, resets the indicators, then
' calls PARTENZA_BMV, which starts the reader thread and the timers. The thread stores each
' received line in the shared BMV_Incoming and passes it to DECOPEP_BMV. Every 2 seconds the
' decode timer colours the two lamps, arms their one-shot blink timers and calls BMV_DrawValue.
' Each blink timer restores the lamp colour 200 ms later and clears its arrival flag.
Partial Public Class frmBMV702
    Inherits System.Windows.Forms.Form

    Private WithEvents LineShape15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape16 As Microsoft.VisualBasic.PowerPacks.LineShape


    Private Sub frmBMV702_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = VersioneCompleta & " - BMV-702 - " & WebNome

        Me.Width = 260
        Me.Height = 655
        Me.Top = FormTopBMV
        Me.Left = FormLeftBMV
        ' If the saved position lies off the primary screen on either axis, the form is centred
        ' and the new position is saved. For example, FormLeftBMV = -40 triggers this.
        If FormLeftBMV > Screen.PrimaryScreen.Bounds.Width Or FormTopBMV > Screen.PrimaryScreen.Bounds.Height Or FormLeftBMV < 0 Or FormTopBMV < 0 Then
            Me.CenterToScreen()
            System.Threading.Thread.Sleep(200)
            REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
        End If
        Me.shpBMVRunningA.FillColor = ViolettoLavanda
        Me.shpBMVRunningA.BorderColor = Viola
        Me.shpBMVRunningB.FillColor = ViolettoLavanda
        Me.shpBMVRunningB.BorderColor = Viola
        Me.pctB1_I_Zero.Visible = False
        Me.pctB1_I_Carica.Visible = False
        Me.pctB1_I_Scarica.Visible = False
        Me.lblB1_I_bis.Visible = False
        Me.lblB1_BMV.Text = ""
        Me.lblB1_FW.Text = ""
        Me.pcbSocVerde.Visible = False
        Me.pcbSocGiallo.Visible = False
        Me.pcbSocRosso.Visible = False
        Me.pcbSocBlue.Visible = False
        Me.lblSpiaAllarmeAvvenutoBMV.Visible = False

        Me.btnBMV_Num_Graf.Text = EticBMV(54)

        ETICHETTE_BMV()

        NUMERI_O_GRAFICA()

        pnlBMV_Graf.Visible = False
        pnlBMV_Num.Visible = False


        ' With Height 655, the top is 327.5 - 163.75 = 163.75, which rounds to 164 when assigned.
        lblAttendere.Top = (Me.Height / 2) - (Me.Height / 4)
        lblAttendere.Left = (Me.Width / 2) - (lblAttendere.Width / 2)
        ' The form is shown before PARTENZA_BMV, so it is already visible when the reader thread
        ' and the timers start.
        Me.Show()


        PARTENZA_BMV()


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PARTENZA_BMV()
    End Sub


    ''' <summary>
    ''' Each call toggles the reader. The first call creates and starts the thread, and the next one
    ''' (for example from Button1) aborts it and clears it. The timers are set up in both cases, so
    ''' decoding and drawing go on even while the reader is stopped.
    ''' </summary>
    Public Sub PARTENZA_BMV()

        If TH_BMV_SERIALE Is Nothing Then
            TH_BMV_SERIALE = New Threading.Thread(AddressOf BMV_SERIALE)
            TH_BMV_SERIALE.Name = "BMV_SERIALE"
            TH_BMV_SERIALE.Priority = System.Threading.ThreadPriority.Highest
            TH_BMV_SERIALE.Start()
        Else
            TH_BMV_SERIALE.Abort()
            TH_BMV_SERIALE = Nothing
            SCS("BMV - Thread terminato T1")
        End If

        TimerBMV_DECODIFICA.Interval = 2000
        TimerBMV_DECODIFICA.Enabled = True
        TimerBMV_LampA.Interval = 200
        TimerBMV_LampA.Enabled = False
        TimerBMV_LampB.Interval = 200
        TimerBMV_LampB.Enabled = False

    End Sub

    Private Sub BMV_SERIALE()
        ComandoDaInviareBMV = vbCrLf


        Try
            ' The port is opened only if it is closed, at 19200 baud, 8 data bits, no parity and
            ' one stop bit, with DTR and RTS raised. The encoding is set and the CRLF is written
            ' on every start.
            If MSCommBMV.IsOpen = False Then

                With MSCommBMV
                    .PortName = BMV_NumeroComStringa
                    .BaudRate = 19200

                    .DataBits = 8
                    .Parity = IO.Ports.Parity.None
                    .StopBits = IO.Ports.StopBits.One
                    .DtrEnable = True
                    .RtsEnable = True
                End With
                MSCommBMV.Open()
                BMVSerialepronta = True
            End If
            MSCommBMV.Encoding = System.Text.Encoding.Default
            MSCommBMV.Write(ComandoDaInviareBMV)

        Catch ex As Exception
            ' The message box appears on the eleventh failure and on each failure after it,
            ' because the counter is never reset here. After a failure, execution still goes on
            ' into the read loop.
            BMVSerialepronta = False
            BMVErroriSerialeNonPronta += 1
            If BMVErroriSerialeNonPronta > 10 Then MsgBox("BMV SERIALE NON PRONTA")
        End Try

        Dim intChar As Integer = 0

        Try

            ' ReadLine blocks until a newline arrives, and DECOPEP_BMV decodes the line on this
            ' thread. Any exception, including the abort from PARTENZA_BMV, ends the loop and is
            ' logged.
            Do While STARTandGO

                BMV_Incoming = MSCommBMV.ReadLine

                DECOPEP_BMV()
            Loop
        Catch ex As Exception
            SCS("BMV_SERIALE - " & ex.ToString)
            Debug.Print("BMV_SERIALE() - " & ex.ToString)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Stores a command string and an eight-byte frame in shared fields. This handler sends
        ' nothing itself.
        ComandoDaInviareBMV = "80010005802E3"

        bytes(0) = &H80
        bytes(1) = &H1
        bytes(2) = &H0
        bytes(3) = &H0
        bytes(4) = &H0
        bytes(5) = &H58
        bytes(6) = &H2
        bytes(7) = &HE3

    End Sub


    Private Sub TimerBMV_DECODIFICA_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBMV_DECODIFICA.Tick
        Try

            ' A lamp turns green when B1_I_Num is positive and red when it is zero or negative
            ' (for example, -1.2 gives red). Errors are swallowed, so BMV_DrawValue(1) always
            ' runs.
            If BMV_AbilitaLedFlashA Then
                If B1_I_Num > 0 Then
                    Me.shpBMVRunningA.FillColor = Verde
                Else
                    Me.shpBMVRunningA.FillColor = Rosso
                End If

                Me.TimerBMV_LampA.Enabled = BMV_AbilitaLedFlashA
            End If

            If BMV_AbilitaLedFlashB Then
                If B1_I_Num > 0 Then
                    Me.shpBMVRunningB.FillColor = Verde
                Else
                    Me.shpBMVRunningB.FillColor = Rosso
                End If
                Me.TimerBMV_LampB.Enabled = BMV_AbilitaLedFlashB
            End If

        Catch ex As Exception

        End Try

        BMV_DrawValue(1)

    End Sub

    Private Sub TimerBMV_LampA_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBMV_LampA.Tick
        Try
            Me.shpBMVRunningA.FillColor = ViolettoLavanda
            Me.shpBMVRunningA.Refresh()

            ' The blink timer disables itself, so each arming gives exactly one 200 ms flash.
            TimerBMV_LampA.Enabled = False
            BMV_StringaArrivataA = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TimerBMV_LampB_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBMV_LampB.Tick
        Try
            Me.shpBMVRunningB.FillColor = ViolettoLavanda
            Me.shpBMVRunningB.Refresh()

            ' Same one-shot reset for lamp B and its arrival flag.
            TimerBMV_LampB.Enabled = False
            BMV_StringaArrivataB = False

        Catch ex As Exception

        End Try
    End Sub

End Class
