''' <summary>
''' Puts the EticProconTot captions on the form, its group boxes, labels and close button, then
''' redraws through AGGIORNA_GRAFICA_PROCOM_DA_CAMBIO_UNITA_DI_MISURA. The Wh/kWh radio buttons set
''' DivisoreConsumo, save it and redraw. Closing the form brings frmMain and frmProCon back to full
''' opacity and enabled.
''' </summary>
Public Class frmProConTotali

    Private Sub frmProConTotali_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = VersioneCompleta & " - " & EticProconTot(1)
        gpbConsumi.Text = EticProconTot(3)
        gpbProduzione.Text = EticProconTot(5)
        Label4.Text = EticProconTot(6)
        Label5.Text = EticProconTot(7)
        Label6.Text = EticProconTot(8)
        Label8.Text = EticProconTot(4)
        Label15.Text = EticProconTot(36)
        Label16.Text = EticProconTot(37)
        cmdChiudi.Text = EticProconTot(10)
        AGGIORNA_GRAFICA_PROCOM_DA_CAMBIO_UNITA_DI_MISURA()
    End Sub

    ' Wh o kWh: il divisore scelto viene salvato in CONF e i totali ridisegnati.
    Private Sub rdbWh_CheckedChanged(sender As Object, e As EventArgs) Handles rdbWh.CheckedChanged, rdbkWh.CheckedChanged
        ' A switch raises CheckedChanged on both buttons, once for the unchecked one. Skipping
        ' that sender keeps the save and redraw to one run per switch.
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        ' For example, checking kWh makes DivisoreConsumo 1000.
        If rdbWh.Checked Then DivisoreConsumo = 1 Else DivisoreConsumo = 1000
        REGISTRA_CAMPO_UNITA_DI_MISURA_KW()
        AGGIORNA_GRAFICA_PROCOM_DA_CAMBIO_UNITA_DI_MISURA()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ' frmProCon e frmMain erano stati oscurati e disabilitati all'apertura.
    Private Sub frmProConTotali_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Opacity = 1
        frmMain.Enabled = True
        frmProCon.Opacity = 1
        frmProCon.Enabled = True
    End Sub

End Class
