''' <summary>
''' Shows daily peak watts and volts, with the time of each, for up to three regulators and the
''' parallel installation, plus the night consumption and current. On load it sets captions and
''' regulator names from shared tables, shows covering panels over the rows of regulators beyond
''' QtyRegolatori and over the parallel row when ImpiantoParallelo is 0, docks beside frmMain, then
''' fills labels from shared values.
''' </summary>
Public Class frmPicchi
    Private Sub frmPicchi_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ETICHETTE_PICCHI()
        SPEGNE_REGOLATORI_NON_PRESENTI()

        'Posizione form picchi
        Me.Width = 125
        Me.Height = 450

        ' Width and Height must already be set, since both placements use them; the bottom edge
        ' lines up with frmMain's and the right edge touches its left, e.g. frmMain.Left 500 gives
        ' Left 375.
        Me.Top = frmMain.Top + frmMain.Height - Me.Height
        Me.Left = frmMain.Left - Me.Width

        lblPWG1.Text = Trim(PiccoWattGiorno_Reg_1).ToString + " W"
        lblOWG1.Text = OrarioPiccoWattGiorno_Reg_1

        lblPVG1.Text = Trim(PiccoVoltGiorno_Reg_1).ToString + " V"
        lblOVG1.Text = OrarioPiccoVoltGiorno_Reg_1

        lblPWG2.Text = Trim(PiccoWattGiorno_Reg_2).ToString + " W"
        lblOWG2.Text = OrarioPiccoWattGiorno_Reg_2

        lblPVG2.Text = Trim(PiccoVoltGiorno_Reg_2).ToString + " V"
        lblOVG2.Text = OrarioPiccoVoltGiorno_Reg_2

        lblPWG3.Text = Trim(PiccoWattGiorno_Reg_3).ToString + " W"
        lblOWG3.Text = OrarioPiccoWattGiorno_Reg_3

        lblPVG3.Text = Trim(PiccoVoltGiorno_Reg_3).ToString + " V"
        lblOVG3.Text = OrarioPiccoVoltGiorno_Reg_3

        lblPWGP.Text = Trim(PiccoWattGiorno_Parallelo).ToString + " W"
        lblOWGP.Text = OrarioPiccoWattGiorno_Parallelo

        lblPVGP.Text = Trim(PiccoVoltGiorno_Parallelo).ToString + " V"
        lblOVGP.Text = OrarioPiccoVoltGiorno_Parallelo

        ' CInt rounds each night value to a whole number (2.5 becomes 2, 3.5 becomes 4) and stores
        ' it back into the shared variable, not only into the label.
        QCONS_Notte = CInt(QCONS_Notte)
        QAMP_Notte = CInt(QAMP_Notte)
        lblConsNott.Text = Trim(QCONS_Notte).ToString + " W"
        lblAmpNott.Text = Trim(QAMP_Notte).ToString + " A"

    End Sub


    Sub ETICHETTE_PICCHI()

        Me.Text = EticMain(94)

        cmdPicchiChiudi.Text = EticProconTot(10)
        lblNomeRegolatore_1.Text = NomeRegolatore_1
        lblNomeRegolatore_2.Text = NomeRegolatore_2
        lblNomeRegolatore_3.Text = NomeRegolatore_3

    End Sub

    Sub SPEGNE_REGOLATORI_NON_PRESENTI()


        ' All panels are first hidden at fixed slots, so a count of 3, or any value other than 1
        ' or 2, leaves every regulator row uncovered.
        pnlAssente_Reg1.Top = 17
        pnlAssente_Reg1.Left = 6
        pnlAssente_Reg1.Visible = False

        pnlAssente_Reg2.Top = 92
        pnlAssente_Reg2.Left = 6
        pnlAssente_Reg2.Visible = False

        pnlAssente_Reg3.Top = 168
        pnlAssente_Reg3.Left = 6
        pnlAssente_Reg3.Visible = False

        If QtyRegolatori = 1 Then
            pnlAssente_Reg2.Visible = True
            pnlAssente_Reg3.Visible = True

        End If
        If QtyRegolatori = 2 Then
            pnlAssente_Reg3.Visible = True
        End If


        pnlAssentePar.Top = 243
        pnlAssentePar.Left = 6
        pnlAssentePar.Visible = False
        If ImpiantoParallelo = 0 Then
            pnlAssentePar.Visible = True
        End If


    End Sub

    Private Sub cmdPicchiChiudi_Click(sender As Object, e As EventArgs) Handles cmdPicchiChiudi.Click
        Me.Close()
    End Sub
End Class
