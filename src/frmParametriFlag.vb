''' <summary>
''' Shows the inverter's flag settings as nine checkboxes and sends an enable or disable command
''' when the user toggles one. On load, the boxes are cleared and then filled from the flag reply
''' kept in the shared QFLAGperParametriFlag. A user change sends "PE" or "PD" plus the box's letter
''' through frmMain and turns the box red. Replies come back through
''' DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMFLAG: an ACK waits and asks for QFLAG
''' again, a NAK shows an error, and a flag list repaints the boxes in blue. The shared
''' ProvenienzaRoutine stops boxes set by code from sending commands back, and
''' RichiestaQFLAG_PerControllo_ParamFlag controls when an ACK triggers a new read.
''' </summary>
Public Class frmParametriFlag



    Private Sub cmdTornaSetupDaParametri_Click(sender As Object, e As EventArgs) Handles cmdTornaSetupDaParametri.Click
        ' Brings the setup form back to full opacity and lets it accept input again before this
        ' form closes.
        frmSetup.Opacity = 1
        frmSetup.Enabled = True

        'codice aggiunto alla versione 2.8.3.5
        Provenienza = ""
        PassatoPerChiedereQFLAG = False
        'fine codice aggiunto alla versione 2.8.3.5

        Me.Close()
    End Sub

    Private Sub frmPARAMETRI_FLAG_LOAD(sender As Object, e As EventArgs) Handles Me.Load
        Me.CenterToScreen()
        ' The title is the full version text followed by the localized label for this page.
        Me.Text = VersioneCompleta & " - Setup - " & EticParam(19)
        Panel1.Enabled = True
        Provenienza = "PARAMETRI_FLAG_LOAD"
        Call ETICHETTE_PARAMETRI_FLAG()
        lblAttenderePrego.Visible = False
        lblErrore.Visible = False
        ' The boxes are cleared before the reply is applied, so any flag letter missing from the
        ' reply stays unchecked.
        Call AZZERA_VALORI_CHECK()

        ' Uses the last flag reply held in the shared variable, so the boxes show the state most
        ' recently read from the inverter.
        Call METTI_TUTTI_I_VALORI_CHECK(QFLAGperParametriFlag)
    End Sub

    Public Sub ATTENDERE_PREGO_FLAG()
        lblAttenderePrego.BackColor = ViolettoLavanda
        lblAttenderePrego.BorderStyle = BorderStyle.None
        ' The overlay starts 10 px in and is 40 px narrower and 70 px shorter than the form,
        ' covering most of the client area. Refresh paints it at once, because the UI thread may
        ' block right after this call.
        lblAttenderePrego.Top = 10
        lblAttenderePrego.Left = 10
        lblAttenderePrego.Height = Me.Height - 70
        lblAttenderePrego.Width = Me.Width - 40
        lblAttenderePrego.Visible = True
        lblAttenderePrego.Refresh()
    End Sub

    Public Sub ESEGUI_QFLAG()
        ' Only sends the request; the reply arrives later through
        ' DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMFLAG.
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QFLAG")
    End Sub

    ''' <summary>
    ''' Parses the flag reply: letters between "E" and "D" are enabled, letters after "D" are
    ''' disabled. Example "EabDjk": E at 1 and D at 4, so "a" and "b" are checked and "j" and "k"
    ''' unchecked. With no "D", every character after "E" is treated as enabled. Letters that are
    ''' not listed below are ignored.
    ''' </summary>
    Sub METTI_TUTTI_I_VALORI_CHECK(ByVal QFLAGperParametriFlag As String)
        ' InStr is 1-based and returns 0 when the letter is missing. With "Dxy", PosizioneE is 0
        ' and PosizioneD is 1, so the first loop runs from 1 to 0 and does nothing, and the second
        ' loop unchecks "x" and "y".
        Dim PosizioneE As Integer = InStr(QFLAGperParametriFlag, "E")
        Dim PosizioneD As Integer = InStr(QFLAGperParametriFlag, "D")
        ' With no "D", the second loop starts past the end of the string and does nothing.
        If PosizioneD = 0 Then PosizioneD = Len(QFLAGperParametriFlag) + 1


        For i = PosizioneE + 1 To PosizioneD - 1
            ' Each letter and its value are passed through the shared LetteraFlag and ValoreCheck
            ' instead of as arguments.
            LetteraFlag = Mid(QFLAGperParametriFlag, i, 1)
            ' When assigned to CheckState, 1 becomes Checked and 0 becomes Unchecked.
            ValoreCheck = 1
            Call METTI_SINGOLO_VALORE_CHECK()
        Next

        For i = PosizioneD + 1 To Len(QFLAGperParametriFlag)
            LetteraFlag = Mid(QFLAGperParametriFlag, i, 1)
            ValoreCheck = 0
            Call METTI_SINGOLO_VALORE_CHECK()
        Next

        lblErrore.Visible = False
        lblErrore.Refresh()

        ' Every box goes back to dark blue, including boxes whose letter was not in the reply.
        ' This clears the red marking that the click handlers set while a command was pending.
        chkBuzzer.ForeColor = BluScuro
        chkBuzzer.Refresh()

        chkBypass.ForeColor = BluScuro
        chkBypass.Refresh()

        chkBeepSourceInterrupt.ForeColor = BluScuro
        chkBeepSourceInterrupt.Refresh()

        chkOTAutoRestart.ForeColor = BluScuro
        chkOTAutoRestart.Refresh()


        chkAutoRestartOL.ForeColor = BluScuro
        chkAutoRestartOL.Refresh()

        chkFaultCodeRecord.ForeColor = BluScuro
        chkFaultCodeRecord.Refresh()

        chkPowerSaving.ForeColor = BluScuro
        chkPowerSaving.Refresh()

        chkLcdDefault.ForeColor = BluScuro
        chkLcdDefault.Refresh()

        chkLcdLight.ForeColor = BluScuro
        chkLcdLight.Refresh()


        ' Status 2 is set after an ACK has caused a new QFLAG request. Here it drops back to 0 so
        ' no further reload is pending.
        If RichiestaQFLAG_PerControllo_ParamFlag = 2 Then RichiestaQFLAG_PerControllo_ParamFlag = 0
        lblErrore.Visible = False

    End Sub

    Sub METTI_SINGOLO_VALORE_CHECK()
        ' While this marker is set, every CheckedChanged handler returns at once, so setting a box
        ' from the reply does not send a PE or PD command back. The marker is cleared at the end.
        ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK"
        Select Case LetteraFlag
            Case "a"
                chkBuzzer.CheckState = ValoreCheck
                chkBuzzer.ForeColor = BluScuro
                ' Builds a new font from the current one with Regular style.
                chkBuzzer.Font = New Drawing.Font(Me.chkBuzzer.Font, FontStyle.Regular)
                chkBuzzer.Text = EticParam(13)
            Case "b"
                chkBypass.CheckState = ValoreCheck
                chkBypass.ForeColor = BluScuro
                chkBypass.Font = New Drawing.Font(Me.chkBypass.Font, FontStyle.Regular)
                chkBypass.Text = EticParam(14)
            Case "j"
                chkPowerSaving.CheckState = ValoreCheck
                chkPowerSaving.ForeColor = BluScuro
                chkPowerSaving.Font = New Drawing.Font(Me.chkBypass.Font, FontStyle.Regular)
                ' For "j" and "k", the caption is the box's current text in upper case rather than
                ' a localized label. Running it again leaves the text unchanged.
                chkPowerSaving.Text = chkPowerSaving.Text.ToUpper

            Case "k"
                chkLcdDefault.CheckState = ValoreCheck
                chkLcdDefault.ForeColor = BluScuro
                chkLcdDefault.Font = New Drawing.Font(Me.chkBypass.Font, FontStyle.Regular)
                chkLcdDefault.Text = chkLcdDefault.Text.ToUpper

            Case "u"
                chkAutoRestartOL.CheckState = ValoreCheck
                chkAutoRestartOL.ForeColor = BluScuro
                chkAutoRestartOL.Font = New Drawing.Font(Me.chkAutoRestartOL.Font, FontStyle.Regular)
                chkAutoRestartOL.Text = EticParam(17)
            Case "v"
                chkOTAutoRestart.CheckState = ValoreCheck
                chkOTAutoRestart.ForeColor = BluScuro
                chkOTAutoRestart.Font = New Drawing.Font(Me.chkOTAutoRestart.Font, FontStyle.Regular)
                chkOTAutoRestart.Text = EticParam(16)
            Case "x" 'x	    Lcd light on
                chkLcdLight.CheckState = ValoreCheck
                chkLcdLight.ForeColor = BluScuro
                chkLcdLight.Font = New Drawing.Font(Me.chkBypass.Font, FontStyle.Regular)
                chkLcdLight.Text = EticParam(38)
            Case "y"
                chkBeepSourceInterrupt.CheckState = ValoreCheck
                chkBeepSourceInterrupt.ForeColor = BluScuro
                chkBeepSourceInterrupt.Font = New Drawing.Font(Me.chkBeepSourceInterrupt.Font, FontStyle.Regular)
                chkBeepSourceInterrupt.Text = EticParam(15)
            Case "z"
                chkFaultCodeRecord.CheckState = ValoreCheck
                chkFaultCodeRecord.ForeColor = BluScuro
                chkFaultCodeRecord.Font = New Drawing.Font(Me.chkFaultCodeRecord.Font, FontStyle.Regular)
                chkFaultCodeRecord.Text = EticParam(18)
        End Select
        ProvenienzaRoutine = String.Empty

    End Sub

    ''' <summary>
    ''' Only CheckState changes here. Colors and captions are reset later by
    ''' METTI_TUTTI_I_VALORI_CHECK and METTI_SINGOLO_VALORE_CHECK.
    ''' </summary>
    Sub AZZERA_VALORI_CHECK()
        chkBypass.CheckState = CheckState.Unchecked
        chkAutoRestartOL.CheckState = CheckState.Unchecked
        chkOTAutoRestart.CheckState = CheckState.Unchecked
        chkBeepSourceInterrupt.CheckState = CheckState.Unchecked
        chkBuzzer.CheckState = CheckState.Unchecked
        chkFaultCodeRecord.CheckState = CheckState.Unchecked
        chkPowerSaving.CheckState = CheckState.Unchecked
        chkLcdDefault.CheckState = CheckState.Unchecked
        chkLcdLight.CheckState = CheckState.Unchecked

    End Sub

    Private Sub cmdTornaSetupDaParametri_Click()
        frmSetup.Enabled = True
        frmSetup.Visible = True
        Me.Close()

    End Sub

    Public Sub DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMFLAG(ByVal QFLAGperParametriFlag As String)


        ' An ACK while the status is 1 blocks the UI thread for AttesaPerNuovoQPIRI seconds (3
        ' gives 3000 ms) and then asks for the flags again.
        If InStr(QFLAGperParametriFlag, "ACK") And RichiestaQFLAG_PerControllo_ParamFlag = 1 Then

            System.Threading.Thread.Sleep(AttesaPerNuovoQPIRI * 1000)
            ' Emptying the local text makes the length test below false, so the ACK text is never
            ' parsed as a flag list.
            QFLAGperParametriFlag = ""
            ESEGUI_QFLAG()
            RichiestaQFLAG_PerControllo_ParamFlag = 2 'stabilisce che NON è più il caso di fare controlli sulla scadenza
            'della validità di un nuovo QPIRI
        End If

        ' The error label stays on screen for 2 seconds; the UI thread is blocked during that
        ' time.
        If InStr(QFLAGperParametriFlag, "NAK") <> 0 Then '09/06/20121
            lblErrore.Text = EticParam(30)
            lblErrore.Visible = True
            lblErrore.Refresh()
            System.Threading.Thread.Sleep(2000)
            lblErrore.Visible = False
        End If

        If QFLAGperParametriFlag.Length > 0 Then
            ' Only a reply that starts with "E" or "D" is a flag list. Setting the status to 1
            ' means the next ACK, which confirms a PE or PD command, will trigger a fresh read.
            If QFLAGperParametriFlag.Substring(0, 1) = "E" Or QFLAGperParametriFlag.Substring(0, 1) = "D" Then
                RichiestaQFLAG_PerControllo_ParamFlag = 1 'se il testo è uscito, non c'è bisogno di più sollecitazioni pr QFELAG_
                Call METTI_TUTTI_I_VALORI_CHECK(QFLAGperParametriFlag)
                ' Hides the overlay shown by ATTENDERE_PREGO_FLAG.
                lblAttenderePrego.Visible = False
            End If
        End If


    End Sub

    Sub ESEGUI_PE(ByVal ComandoPE As String)
        ' For example, ESEGUI_PE("a") sends "PEa". The click handlers call this when a box becomes
        ' checked.
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PE" & ComandoPE)
    End Sub


    Sub ESEGUI_PD(ByVal ComandoPD As String)
        ' Sends "PD" plus the letter, for example "PDa", when a box becomes unchecked.
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PD" & ComandoPD)
    End Sub

    Sub ACCENDI_MESSAGGIO_ATTESA()
        lblErrore.BackColor = ViolettoLavanda
        lblErrore.ForeColor = Rosso
        ' The message puts the wait time between two localized labels; for example, 5 seconds
        ' gives EticParam(32) & "5" & EticParam(33).
        lblErrore.Text = EticParam(32) & AttesaPerNuovoQPIRI & EticParam(33)
        lblErrore.Visible = True
        lblErrore.Refresh()
    End Sub


    ''' <summary>
    ''' All nine handlers follow the same steps: guard, wait message, red box, then PE or PD with
    ''' the letter that METTI_SINGOLO_VALORE_CHECK maps to this box.
    ''' </summary>
    Private Sub chkBuzzer_Click(sender As Object, e As EventArgs) Handles chkBuzzer.CheckedChanged
        ' Returns when the change came from parsing a reply rather than from the user.
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        ' Moving focus to the back button takes it off the box that was just toggled.
        cmdTornaSetupDaParametri.Focus()

        chkBuzzer.ForeColor = Rosso
        chkBuzzer.Refresh()

        ' Replaces the guard value, so later changes made by the user are handled again.
        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkBuzzer.CheckState = CheckState.Checked Then
            ESEGUI_PE("a")

        Else
            ESEGUI_PD("a")
        End If
        ' Keeps the form enabled while the command is pending.
        Me.Enabled = True

    End Sub

    Private Sub chkBypass_Click(sender As Object, e As EventArgs) Handles chkBypass.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkBypass.ForeColor = Rosso
        chkBypass.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkBypass.CheckState = CheckState.Checked Then
            ' Bypass uses letter "b".
            ESEGUI_PE("b")
        Else
            ESEGUI_PD("b")
        End If
        Me.Enabled = True

    End Sub

    Private Sub chkBeepSourceInterrupt_Click(sender As Object, e As EventArgs) Handles chkBeepSourceInterrupt.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkBeepSourceInterrupt.ForeColor = Rosso
        chkBeepSourceInterrupt.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkBeepSourceInterrupt.CheckState = CheckState.Checked Then
            ' Beep on source interrupt uses letter "y".
            ESEGUI_PE("y")
        Else
            ESEGUI_PD("y")
        End If
        Me.Enabled = True

    End Sub

    Private Sub chkOTAutoRestart_Click(sender As Object, e As EventArgs) Handles chkOTAutoRestart.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkOTAutoRestart.ForeColor = Rosso
        chkOTAutoRestart.Refresh()
        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkOTAutoRestart.CheckState = CheckState.Checked Then
            ' Over-temperature auto restart uses letter "v".
            ESEGUI_PE("v")
        Else
            ESEGUI_PD("v")

        End If
        Me.Enabled = True

    End Sub

    Private Sub chkAutoRestartOL_Click(sender As Object, e As EventArgs) Handles chkAutoRestartOL.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkAutoRestartOL.ForeColor = Rosso
        chkAutoRestartOL.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkAutoRestartOL.CheckState = CheckState.Checked Then
            ' Overload auto restart uses letter "u".
            ESEGUI_PE("u")

        Else
            ESEGUI_PD("u")
        End If
        Me.Enabled = True

    End Sub

    Private Sub chkFaultCodeRecord_Click(sender As Object, e As EventArgs) Handles chkFaultCodeRecord.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkFaultCodeRecord.ForeColor = Rosso
        chkFaultCodeRecord.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkFaultCodeRecord.CheckState = CheckState.Checked Then
            ' Fault code record uses letter "z".
            ESEGUI_PE("z")

        Else
            ESEGUI_PD("z")
        End If
        Me.Enabled = True

    End Sub


    Private Sub chkPowerSaving_Click(sender As Object, e As EventArgs) Handles chkPowerSaving.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkPowerSaving.ForeColor = Rosso
        chkPowerSaving.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkPowerSaving.CheckState = CheckState.Checked Then
            ' Power saving uses letter "j".
            ESEGUI_PE("j")

        Else
            ESEGUI_PD("j")
        End If
        Me.Enabled = True

    End Sub

    Private Sub chkLcdDefault_Click(sender As Object, e As EventArgs) Handles chkLcdDefault.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkLcdDefault.ForeColor = Rosso
        chkLcdDefault.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkLcdDefault.CheckState = CheckState.Checked Then
            ' LCD default uses letter "k".
            ESEGUI_PE("k")

        Else
            ESEGUI_PD("k")
        End If
        Me.Enabled = True


    End Sub



    Private Sub chkLcdLight_Click(sender As Object, e As EventArgs) Handles chkLcdLight.CheckedChanged
        If ProvenienzaRoutine = "METTI_SINGOLO_VALORE_CHECK" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA()
        cmdTornaSetupDaParametri.Focus()

        chkLcdLight.ForeColor = Rosso
        chkLcdLight.Refresh()

        ProvenienzaRoutine = "PARAMETRIFLAG_GO"

        If chkLcdLight.CheckState = CheckState.Checked Then
            ' LCD light uses letter "x".
            ESEGUI_PE("x")

        Else
            ESEGUI_PD("x")
        End If
        Me.Enabled = True


    End Sub

    ''' <summary>
    ''' Sets localized captions for six of the nine boxes. Power saving, LCD default and LCD light
    ''' get their captions only in METTI_SINGOLO_VALORE_CHECK.
    ''' </summary>
    Sub ETICHETTE_PARAMETRI_FLAG()
        chkBuzzer.Text = EticParam(13)
        chkBypass.Text = EticParam(14)
        chkBeepSourceInterrupt.Text = EticParam(15)
        chkOTAutoRestart.Text = EticParam(16)
        chkAutoRestartOL.Text = EticParam(17)
        chkFaultCodeRecord.Text = EticParam(18)

    End Sub


End Class
