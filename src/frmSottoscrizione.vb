''' <summary>
''' Lets the user pick a subscription renewal of 2 to 12 months, shows the price and the new expiry
''' date, and opens a PayPal payment page for the shown total. Loading sets the captions and leaves
''' the total blank and the pay button disabled. Choosing a month option fills in the total and the
''' dates. Ticking the acknowledgement box enables payment, and the pay handler reads the total from
''' its label. A separate panel shows the notice text in Italian or English and is placed over the
''' subscription panel.
''' </summary>
Public Class frmSottoscrizione

    Private Sub frmSottoscrizione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 435
        Me.Height = 740
        Me.Text = Variabili.VersioneCompleta & " - " & Variabili.EticSottoscrizione(1)
        CenterToScreen()
        ' Shows the current expiry until a month option is chosen, when the renewal date replaces
        ' it.
        lblDataDiScadenzaDopoRinnovo.Text = Variabili.DataScadenzaSottoscrizione 'Per il momento

        lblTotaleDaPagarePayPal.Text = ""
        btnPagaConPayPal.Enabled = False

        lblCostoMensileSottoscrizione.Text = Format(Variabili.CostoMensileSottoscrizione, "##,##0.00")
        lblCostoAnnualeSottoscrizione.Text = Format(Variabili.CostoAnnualeSottoscrizione, "##,##0.00")

        ETICHETTE_SOTTOSCRIZIONE()

        ' Re-parenting places these labels inside the picture box, so they draw over the image
        ' rather than over the form behind it.
        Label2.Parent = PictureBox1
        Label17.Parent = PictureBox1
        Label4.Parent = PictureBox1

    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click

        ' Gives control back to the setup form, which is expected to have been disabled while this
        ' form was open.
        frmSetup.Enabled = True
        frmSetup.Opacity = 100
        Me.Close()

    End Sub

    Private Sub SceltaMesi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbMesi_02.CheckedChanged, _
rdbMesi_04.CheckedChanged, rdbMesi_06.CheckedChanged, rdbMesi_08.CheckedChanged, rdbMesi_10.CheckedChanged, rdbMesi_12.CheckedChanged

        Dim SenderTesto = DirectCast(sender, Control).Name
        ' The month count is the last two characters of the sender's name, so each radio button's
        ' name must end in two digits. For example, rdbMesi_06 gives "06", which becomes 6.
        Dim MesiScelti As Integer = SenderTesto.Substring(SenderTesto.Length - 2, 2)

        ' Below 12 months the price is the monthly cost times the months, so 6 months at 5.00
        ' gives 30.00. Twelve months uses the separate annual cost and shows the discount label.
        If MesiScelti <> 12 Then
            lblTotaleDaPagarePayPal.Text = Format(Variabili.CostoMensileSottoscrizione * MesiScelti, "##,##0.00")
            lblScontoAnnuale.Visible = False
        Else
            lblTotaleDaPagarePayPal.Text = Format(Variabili.CostoAnnualeSottoscrizione, "##,##0.00")
            lblScontoAnnuale.Visible = True

        End If

        Try

            Dim dateString As Date

            dateString = Variabili.DataScadenzaSottoscrizione

            lblDataScadenzaSottoscrizione.Text = dateString.ToString("d MMMM yyyy", System.Globalization.CultureInfo.CurrentCulture)
            Dim risultato As String

            ' DateAdd moves the date by whole calendar months and clamps to the end of a shorter
            ' month, so day 31 plus 2 months can land on day 30.
            Dim risultatoData As Date = DateAdd(DateInterval.Month, MesiScelti, dateString)

            risultato = risultatoData.ToString("d MMMM yyyy", System.Globalization.CultureInfo.CurrentCulture)

            lblDataDiScadenzaDopoRinnovo.Text = risultato
        Catch ex As Exception
            ' Any failure in the date steps is passed to SCS with a prefix, and the total already
            ' shown stays as it is.
            SCS("Errore frmsottoscrizione : " & ex.Message)
        End Try

    End Sub

    Private Sub chkInformativaSottoscrizione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInformativaSottoscrizione.CheckedChanged
        ' Only the acknowledgement box controls the pay button. Caption 14 is used when it is
        ' ticked, and caption 8, the same as at load, when it is not.
        If chkInformativaSottoscrizione.CheckState = CheckState.Checked Then
            btnPagaConPayPal.Enabled = True
            btnPagaConPayPal.BackColor = Color.Azure
            btnPagaConPayPal.Text = EticSottoscrizione(14)
        Else
            btnPagaConPayPal.Enabled = False
            btnPagaConPayPal.BackColor = Color.NavajoWhite
            btnPagaConPayPal.Text = EticSottoscrizione(8)
        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInformativa.Click

        pnlInformativa.Top = pnlSottoscrizione.Top
        pnlInformativa.Left = pnlSottoscrizione.Left

        txtInformativa_IT.Width = 400
        txtInformativa_IT.Height = 590
        txtInformativa_IT.Left = 5
        txtInformativa_IT.Top = 18

        txtInformativa_EN.Height = txtInformativa_IT.Height
        txtInformativa_EN.Width = txtInformativa_IT.Width
        txtInformativa_EN.Top = txtInformativa_IT.Top
        txtInformativa_EN.Left = txtInformativa_IT.Left

        ' Language 0 shows the Italian notice, and any other value shows the English one.
        If NumeroLinguaggio = 0 Then
            txtInformativa_IT.Visible = True
            txtInformativa_EN.Visible = False
        Else
            txtInformativa_IT.Visible = False
            txtInformativa_EN.Visible = True
        End If

        pnlInformativa.Visible = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pnlInformativa.Visible = False
    End Sub

    Private Sub btnPagaConPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagaConPayPal.Click
        ' The formatted total text is appended as the final path segment, so the amount sent
        ' follows the current culture's number format.
        Dim IndirizzoPayPal As String = "http://www.paypal.me/examplevendor/" & lblTotaleDaPagarePayPal.Text
        APRI_CON_SISTEMA(IndirizzoPayPal)
    End Sub


    ''' <summary>
    ''' Public and called at load; each control takes its caption from a fixed index in
    ''' EticSottoscrizione.
    ''' </summary>
    Public Sub ETICHETTE_SOTTOSCRIZIONE()
        lblCostoMensileTesto.Text = EticSottoscrizione(2)
        lblCostoAnnualeTesto.Text = EticSottoscrizione(20)
        lblScontoAnnuale.Text = EticSottoscrizione(21)
        lblScadenzaAttualeTesto.Text = EticSottoscrizione(3)
        lblScadenzaDopoRinnovoTesto.Text = EticSottoscrizione(4)
        lblCostoTotaleTesto.Text = EticSottoscrizione(5)
        lblHoLettoInformativa.Text = EticSottoscrizione(6)
        btnInformativa.Text = EticSottoscrizione(7)
        btnPagaConPayPal.Text = EticSottoscrizione(8)
        btnEsci.Text = EticSottoscrizione(9)
        lblMesiDiRinnovoTesto.Text = EticSottoscrizione(10)
        Label2.Text = EticSottoscrizione(11)
        Label4.Text = EticSottoscrizione(12)
        Label17.Text = EticSottoscrizione(13)
        Button1.Text = EticSottoscrizione(15)

    End Sub
End Class
