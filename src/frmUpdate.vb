''' <summary>
''' Shows NumeroVersione as the version in use. It then calls frmMain.GIORNALE_DA_SERVER and shows
''' the trimmed NumeroVersioneRisposta as the available version. Closing the form restores frmSetup
''' to full opacity and enabled.
''' </summary>
Public Class frmUpdate

    ' Mostra la versione in uso e chiede al server quella disponibile.
    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = VersioneCompleta & " - Update"
        lblVersioneInUso.Text = NumeroVersione
        frmMain.GIORNALE_DA_SERVER()
        lblVersioneDisponibile.Text = Trim(NumeroVersioneRisposta)
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub frmUpdate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmSetup.Opacity = 1
        frmSetup.Enabled = True
    End Sub

End Class
