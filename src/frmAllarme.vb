''' <summary>
''' Shows the alarm number held in NumeroAllarmeInCorso with a timestamp and its label, and lets the
''' user choose whether it keeps flashing. On load it centres itself, sets the title and checkbox
''' caption, then fills the description and checkbox from the per-alarm arrays in Variabili.
''' </summary>
Public Class frmAllarme
    Private Sub frmAllarme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CenterToScreen()

        Me.Text = Variabili.VersioneCompleta + " - " + Variabili.EticAllarme(1)

        ETICHETTE_ALLARME()

        DECODIFICA_QPIWS()

    End Sub

    Private Sub frmDaAllarmeAMain_Click(sender As Object, e As EventArgs) Handles frmDaAllarmeAMain.Click

        ' CheckState is stored as a number, and the alarm timer is switched off only when the box
        ' is unchecked (0), so checked or indeterminate keep it enabled.
        Variabili.AllarmeLampeggiaAncora(NumeroAllarmeInCorso) = chkAllarmeLampeggiaAncora.CheckState

        If Variabili.AllarmeLampeggiaAncora(NumeroAllarmeInCorso) = 0 Then
            Variabili.TimerAllarme_ABILITATO = False
        Else
            Variabili.TimerAllarme_ABILITATO = True
        End If

        frmMain.Enabled = True
        frmMain.Opacity = 100

        Me.Close()

    End Sub

    Public Sub DECODIFICA_QPIWS()

        lblDescrizioneAllarme.Text = Now() & " - " & Variabili.EticAllarme(NumeroAllarmeInCorso)

        ' Alarm 54 also shows the battery threshold typed in frmNotifiche, in volts.
        If Variabili.NumeroAllarmeInCorso = 54 Then

            Me.lblDescrizioneAllarme.Text &= "   " & frmNotifiche.txtAllarmeQPIWS_54_SogliaBatteria.Text & " Volt"

        End If

        chkAllarmeLampeggiaAncora.CheckState = Variabili.AllarmeLampeggiaAncora(NumeroAllarmeInCorso)


    End Sub

    Public Sub ETICHETTE_ALLARME()
        chkAllarmeLampeggiaAncora.Text = Variabili.EticNotifiche(12)
    End Sub

End Class
