' Runs a settings form for inverter alarm notifications. On load it labels each alarm checkbox and
' reads the saved settings. The setup and save buttons run the same steps: normalise and check the
' battery threshold for the system voltage, clear the e-mail alarm when no address is given, store
' the settings, then send them to the cloud. Only the setup button also hands control back to
' frmSetup and closes. Editing the mail address shows the save button and blocks the mail test
' until a save. Both test buttons are disabled while InverterOwner is "unknown user".
Imports VB = Microsoft.VisualBasic
Imports SQLite
Imports System.Globalization
Public Class frmNotifiche


    Private Sub frmNotifiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        Me.Text = VersioneCompleta & " - " & EticNotifiche(1)

        ETICHETTE_NOTIFICHE()
        LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO()
        ' Both test buttons start enabled and are switched off just below when the owner is
        ' "unknown user"; the save handler re-enables them under the same rule.
        cmdTestInvioNotificaApp.Enabled = True
        cmdTestInvioNotificaMail.Enabled = True

        If InverterOwner = "unknown user" Then
            cmdTestInvioNotificaApp.Enabled = False
            cmdTestInvioNotificaMail.Enabled = False
        End If

        ' Hidden after the settings are read, so the form opens with no pending save; it reappears
        ' only when txtMailNormale changes.
        cmdSalvaConfigurazioneNotifiche.Visible = False
        Me.CenterToScreen()
    End Sub
    Private Sub cmdDaNotificheASetup_Click(sender As Object, e As EventArgs) Handles cmdDaNotificheASetup.Click
        'SE L'OPERATORE INSERISCE UNA SOGLIA CON IL PUNTO
        'QUALCHE VOLTA IMPIANTO ITALIANO....
        txtAllarmeQPIWS_54_SogliaBatteria.Text = Replace(txtAllarmeQPIWS_54_SogliaBatteria.Text, ",", ".")
        Dim SogliaBMMSToCheck As Double
        ' The comma was swapped for a dot, so parsing with en-US accepts both "11,5" and "11.5" as
        ' 11.5. The text must be a number, or nothing is saved.
        If Not Double.TryParse(txtAllarmeQPIWS_54_SogliaBatteria.Text, NumberStyles.Float Or NumberStyles.AllowThousands, New CultureInfo("en-US"), SogliaBMMSToCheck) Then
            ' Text that does not parse gets the 48 V message when ImpiantoVoltInverter is 48 and
            ' the other message for any other voltage.
            MsgBox(If(ImpiantoVoltInverter = 48, EticNotifiche(17), EticNotifiche(18)), MsgBoxStyle.OkOnly, EticNotifiche(19))
            Exit Sub
        End If
        ' Each range is lower bound inclusive and upper bound exclusive: at 48 V, 40 and 59.9 pass
        ' but 60 fails. A voltage other than 12, 24 or 48 gets only the parse check.
        If ImpiantoVoltInverter = 48 Then
            If SogliaBMMSToCheck >= 60 Or SogliaBMMSToCheck < 40 Then
                MsgBox(EticNotifiche(17), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If

        If ImpiantoVoltInverter = 24 Then
            If SogliaBMMSToCheck >= 30 Or SogliaBMMSToCheck < 20 Then
                MsgBox(EticNotifiche(18), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If

        If ImpiantoVoltInverter = 12 Then
            If SogliaBMMSToCheck >= 15 Or SogliaBMMSToCheck < 10 Then
                MsgBox(EticNotifiche(18), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If


        ' Without an address the e-mail alarm is unchecked before saving, so the stored settings
        ' never enable mail with an empty address.
        If txtMailNormale.Text = String.Empty Then chkAllarmeQPIWS_Email.Checked = False
        REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO()
        INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO()


        ' frmSetup is enabled again and made opaque before this form closes, which hands control
        ' back to it.
        frmSetup.Enabled = True
        frmSetup.Opacity = 100
        Me.Close()

    End Sub

    Private Sub cmdSalvaConfiguarzioneNotifiche_Click(sender As Object, e As EventArgs) Handles cmdSalvaConfigurazioneNotifiche.Click
        'SE L'OPERATORE INSERISCE UNA SOGLIA CON IL PUNTO
        'QUALCHE VOLTA IMPIANTO ITALIANO....
        txtAllarmeQPIWS_54_SogliaBatteria.Text = Replace(txtAllarmeQPIWS_54_SogliaBatteria.Text, ",", ".")
        Dim SogliaBMMSToCheck As Double
        If Not Double.TryParse(txtAllarmeQPIWS_54_SogliaBatteria.Text, NumberStyles.Float Or NumberStyles.AllowThousands, New CultureInfo("en-US"), SogliaBMMSToCheck) Then
            MsgBox(If(ImpiantoVoltInverter = 48, EticNotifiche(17), EticNotifiche(18)), MsgBoxStyle.OkOnly, EticNotifiche(19))
            Exit Sub
        End If
        ' Same threshold ranges as the setup button. Here the form stays open after a valid save.
        If ImpiantoVoltInverter = 48 Then
            If SogliaBMMSToCheck >= 60 Or SogliaBMMSToCheck < 40 Then
                MsgBox(EticNotifiche(17), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If

        If ImpiantoVoltInverter = 24 Then
            If SogliaBMMSToCheck >= 30 Or SogliaBMMSToCheck < 20 Then
                MsgBox(EticNotifiche(18), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If

        If ImpiantoVoltInverter = 12 Then
            If SogliaBMMSToCheck >= 15 Or SogliaBMMSToCheck < 10 Then
                MsgBox(EticNotifiche(18), MsgBoxStyle.OkOnly, EticNotifiche(19))
                Exit Sub
            End If
        End If

        If txtMailNormale.Text = String.Empty Then chkAllarmeQPIWS_Email.Checked = False
        REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO()
        INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO()
        ' After a save the test buttons come back only for a known owner, matching the rule
        ' applied on load.
        If InverterOwner <> "unknown user" Then
            cmdTestInvioNotificaApp.Enabled = True
            cmdTestInvioNotificaMail.Enabled = True
        End If
        cmdSalvaConfigurazioneNotifiche.Visible = False
    End Sub

    Private Sub cmdTestInvioNotificaMail_Click(sender As Object, e As EventArgs) Handles cmdTestInvioNotificaMail.Click
        ' The language is reloaded first so that EticNotifiche(10) is current when the test
        ' message text is taken from it.
        Call CARICA_LINGUA()
        MessaggioLuciapp = EticNotifiche(10)
        Call LUCIAPP("998", InfoLuciapp, MessaggioLuciapp, e)
    End Sub

    Private Sub cmdTestInvioNotificaApp_Click(sender As Object, e As EventArgs) Handles cmdTestInvioNotificaApp.Click
        Call CARICA_LINGUA()
        MessaggioLuciapp = EticNotifiche(11)
        Call LUCIAPP("999", InfoLuciapp, MessaggioLuciapp, e)
    End Sub


    Private Sub txtMailNormale_LostFocus(sender As Object, e As EventArgs) Handles txtMailNormale.LostFocus

    End Sub

    Private Sub txtMailNormale_TextChanged(sender As Object, e As EventArgs) Handles txtMailNormale.TextChanged
        ' A changed address is not yet saved, so the mail test stays off and the save button shows
        ' until the save handler runs.
        cmdTestInvioNotificaMail.Enabled = False
        cmdSalvaConfigurazioneNotifiche.Visible = True
    End Sub

    Private Sub chkAllarmeQPIWS_Email_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllarmeQPIWS_Email.CheckedChanged
        ' While Provenienza is "MAIN" no check is made.
        If Provenienza = "MAIN" Then Exit Sub
        ' An address that still contains the sample text is rejected. Clearing it fires
        ' TextChanged, and unchecking re-enters this handler, but the empty text then makes InStr
        ' return 0 and it just exits.
        If InStr(txtMailNormale.Text, "mail_normal@mailserver.com") <> 0 Then
            MsgBox(EticNotifiche(20))
            txtMailNormale.Text = String.Empty
            chkAllarmeQPIWS_Email.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub chkAllarmeQPIWS_Luciapp_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllarmeQPIWS_Luciapp.CheckedChanged
        If Provenienza = "MAIN" Then Exit Sub
    End Sub

    ''' <summary>
    ''' Each alarm checkbox is captioned with its two-digit code and the EticAllarme text at that
    ''' same index, so the box for code 13 reads "13 - " plus EticAllarme(13).
    ''' </summary>
    Sub ETICHETTE_NOTIFICHE()
        chkInvioAllarmeQPIWSAbilitato_2.Text = "02 - " + EticAllarme(2)
        chkInvioAllarmeQPIWSAbilitato_6.Text = "06 - " & EticAllarme(6)
        chkInvioAllarmeQPIWSAbilitato_10.Text = "10 - " & EticAllarme(10)
        chkInvioAllarmeQPIWSAbilitato_11.Text = "11 - " & EticAllarme(11)
        chkInvioAllarmeQPIWSAbilitato_12.Text = "12 - " & EticAllarme(12)
        chkInvioAllarmeQPIWSAbilitato_13.Text = "13 - " & EticAllarme(13)
        chkInvioAllarmeQPIWSAbilitato_17.Text = "17 - " & EticAllarme(17)
        chkInvioAllarmeQPIWSAbilitato_50.Text = "50 - " & EticAllarme(50)
        chkInvioAllarmeQPIWSAbilitato_51.Text = "51 - " & EticAllarme(51)
        chkInvioAllarmeQPIWSAbilitato_52.Text = "52 - " & EticAllarme(52)
        chkInvioAllarmeQPIWSAbilitato_53.Text = "53 -" & EticAllarme(53)
        chkInvioAllarmeQPIWSAbilitato_54.Text = "54 -" & EticAllarme(54)
        chkInvioAllarmeQPIWSAbilitato_55.Text = "55 -" & EticAllarme(55)
        chkAllarmeQPIWS_Email.Text = EticNotifiche(13)
        chkAllarmeQPIWS_Luciapp.Text = EticNotifiche(14)
        cmdTestInvioNotificaMail.Text = EticNotifiche(15) + " " + EticNotifiche(13)
        cmdTestInvioNotificaApp.Text = EticNotifiche(15) + " " + EticNotifiche(14)
        cmdSalvaConfigurazioneNotifiche.Text = EticBackup(10)


        ' The group caption is the upper-cased label with one space on each side.
        gpbNotifiche.Text = " " & EticNotifiche(16).ToUpper & " "
    End Sub

End Class
