''' <summary>
''' Banner that shows local network and internet status, each with a coloured box that is red when
''' unavailable and a matching upper-case label, placed at the bottom-left of frmMain.
''' </summary>
Public Class frmBannerReteMancante
    Private Sub frmBannerReteMancante_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Left = frmMain.Left
        ' Lines the banner's bottom edge up with frmMain's bottom edge.
        Me.Top = frmMain.Top + frmMain.Height - Me.Height

        If Variabili.Rete_LOCALE_Disponibile = False Then

            pctNetworkLocal.BackColor = Variabili.Rosso
            Label1.Text = Variabili.EticMain(78).ToUpper

        Else

            pctNetworkLocal.BackColor = Variabili.VerdeChiaro
            Label1.Text = Variabili.EticMain(82).ToUpper

        End If

        If Variabili.Rete_INTERNET_Disponibile = False Then

            pctNetworkInternet.BackColor = Variabili.Rosso
            Label2.Text = Variabili.EticMain(80).ToUpper

        Else

            ' Internet uses Verde while the local network uses VerdeChiaro when available.
            pctNetworkInternet.BackColor = Variabili.Verde
            Label2.Text = Variabili.EticMain(83).ToUpper

        End If

    End Sub

    Private Sub cmdEsci_Click(sender As Object, e As EventArgs) Handles cmdEsci.Click

        ' Set before the call so it is already in place when CHIUDI_TUTTO_E_GOODBYE runs.
        Variabili.Provenienza = "RETE_ASSENTE"

        frmMain.CHIUDI_TUTTO_E_GOODBYE()

    End Sub

End Class
