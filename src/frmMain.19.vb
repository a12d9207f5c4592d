' Drives the main form's status visuals and icon actions: the subscription-expiry indicator, the
' eight relay rectangles of the EGO panel, a threshold marker, and the right-click help entry
' points. CONTROLLO_SCADENZA_SOTTOSCRIZIONE reads the days left and picks ColoreScadenza. When
' that count is zero or below and internet is available, it also swaps the status group for the
' expiry alarm. LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE reuses the colour chosen there to blink the
' picture. The EGO methods repaint all eight rectangles, either in one flat colour or per digit of
' the reply held in Variabili.EGO_RispostaInvio. Most event handlers set
' Variabili.PaginaIstruzioni and open frmIstruzioni modally, or open another form or an address
' through APRI_CON_SISTEMA.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging


Partial Public Class frmMain
    Inherits Form


#Region "SOTTOSCRIZIONE"

    ''' <summary>
    ''' Sets up the subscription indicator from SerialNumber, DataScadenzaSottoscrizione and
    ''' GiorniMancantiAllaScadenza, and stores in ColoreScadenza the colour that
    ''' LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE later blinks with. Nothing at all happens when the serial
    ''' number is empty.
    ''' </summary>
    Public Sub CONTROLLO_SCADENZA_SOTTOSCRIZIONE()


            If SerialNumber.Length > 0 Then

                ' When the expiry date is still empty, frmSetup.SCADENZA_SOTTOSCRIZIONE is called
                ' before the labels below read the date and days-left values.
                If DataScadenzaSottoscrizione.Length = 0 Then frmSetup.SCADENZA_SOTTOSCRIZIONE()

                lblDataScadenzaSottoscrizione.Visible = True
                lblDataScadenzaSottoscrizione.Text = DataScadenzaSottoscrizione
                lblGiorniMancantiAllaScadenza.Text = GiorniMancantiAllaScadenza

                ' A value of 999 is displayed as "VIP" in green with the date label hidden; it
                ' still passes through the Select below and lands in Case Else.
                If GiorniMancantiAllaScadenza = 999 Then
                    lblGiorniMancantiAllaScadenza.Text = "VIP"
                    lblGiorniMancantiAllaScadenza.ForeColor = Verde
                    lblDataScadenzaSottoscrizione.Visible = False
                End If

                ' Bands by days left: 0 or less is expiry, 1 gives Nero, 2 to 3 Rosso, 4 to 15
                ' Giallo, 16 to 30 ViolaMedio, and anything higher VerdeChiaro. For example 10
                ' days gives Giallo, which LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE then flashes.
                Select Case GiorniMancantiAllaScadenza
                    ' The alarm layout is built only when internet is reachable; without it this
                    ' branch changes nothing, and ColoreScadenza keeps whatever value it already
                    ' held.
                    Case Is = 0, Is < 0
                        'internet
                        If Rete_INTERNET_Disponibile Then
                            ' STARTandGO is cleared, and the loading panel and gpbSitGen are
                            ' hidden, so the alarm label, the two buttons and the timeout picture
                            ' take the group box's place.
                            STARTandGO = False

                            pnlCaricamentoDati.Visible = False
                            ' Positions are relative to gpbSitGen: with the group at Top 100, Left
                            ' 10 the label goes to 120/10, the subscribe button to 200/260, the
                            ' other button to 320/260 and the timeout picture to 190/45.
                            lblSottoscrizioneAlarm.Top = gpbSitGen.Top + 20
                            lblSottoscrizioneAlarm.Left = gpbSitGen.Left
                            lblSottoscrizioneAlarm.ForeColor = Rosso
                            lblSottoscrizioneAlarm.Text = EticSottoscrizione(18).ToUpper
                            lblSottoscrizioneAlarm.Visible = True

                            btnVaiAllaSottoscrizione.Top = lblSottoscrizioneAlarm.Top + 80
                            btnVaiAllaSottoscrizione.Left = lblSottoscrizioneAlarm.Left + 250
                            btnVaiAllaSottoscrizione.Text = EticSottoscrizione(19).ToUpper

                            btnNoSottoscrizione.Top = lblSottoscrizioneAlarm.Top + 200
                            btnNoSottoscrizione.Left = lblSottoscrizioneAlarm.Left + 250

                            pcbSottoscrizioneTimeOut.Top = lblSottoscrizioneAlarm.Top + 70
                            pcbSottoscrizioneTimeOut.Left = lblSottoscrizioneAlarm.Left + 35
                            pcbSottoscrizioneTimeOut.Visible = True

                            gpbSitGen.Visible = False

                        End If
                    ' These bands only show the picture and the days label and choose the colour;
                    ' the picture's back colour is painted by the blinking routine.
                    Case Is = 1
                        pctSottoscrizione.Visible = True
                        lblGiorniMancantiAllaScadenza.Visible = True
                        ColoreScadenza = Nero
                    Case 2 To 3
                        pctSottoscrizione.Visible = True
                        lblGiorniMancantiAllaScadenza.Visible = True
                        ColoreScadenza = Rosso
                    Case 4 To 15
                        pctSottoscrizione.Visible = True
                        lblGiorniMancantiAllaScadenza.Visible = True
                        ColoreScadenza = Giallo
                    Case 16 To 30
                        pctSottoscrizione.Visible = True
                        lblGiorniMancantiAllaScadenza.Visible = True
                        ColoreScadenza = ViolaMedio
                    Case Else
                        pctSottoscrizione.Visible = True
                        lblGiorniMancantiAllaScadenza.Visible = True
                        ColoreScadenza = VerdeChiaro
                        ' Only this band paints the back colour immediately, because
                        ' LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE does nothing from 30 days up.
                        pctSottoscrizione.BackColor = ColoreScadenza
                End Select

                ' Keeps the VIP value painted VerdeChiaro after the Select.
                If GiorniMancantiAllaScadenza = "999" Then pctSottoscrizione.BackColor = VerdeChiaro

            End If


    End Sub

    ''' <summary>
    ''' Blinks the subscription picture in the ColoreScadenza chosen by
    ''' CONTROLLO_SCADENZA_SOTTOSCRIZIONE. Each call draws one phase, picked by whether Secondo is
    ''' even or odd, so repeated calls as Secondo advances make it flash.
    ''' </summary>
    Public Sub LAMPEGGIO_SCADENZA_SOTTOSCRIZIONE()


            ' From 30 days up nothing is changed here, so the picture keeps whatever back colour
            ' it already had.
            If GiorniMancantiAllaScadenza < 30 Then
                ' Even values of Secondo paint the band colour and odd values paint Silver; for
                ' example Secondo 14 shows Giallo and 15 shows Silver.
                If Secondo Mod 2 = 0 Then
                    pctSottoscrizione.BackColor = ColoreScadenza
                    ' The 2-to-3-day band also shows the alarm label just below gpbSitGen, with
                    ' label text entry 16 on light blue.
                    If ColoreScadenza = Rosso Then
                        lblSottoscrizioneAlarm.Top = gpbSitGen.Top + gpbSitGen.Height
                        lblSottoscrizioneAlarm.Left = gpbSitGen.Left
                        lblSottoscrizioneAlarm.ForeColor = Rosso
                        lblSottoscrizioneAlarm.BackColor = Color.LightBlue
                        lblSottoscrizioneAlarm.Text = EticSottoscrizione(16).ToUpper
                        lblSottoscrizioneAlarm.Visible = True

                    End If
                    ' The one-day band shows label text entry 17, red on Nero, in the same place.
                    If ColoreScadenza = Nero Then
                        lblSottoscrizioneAlarm.Top = gpbSitGen.Top + gpbSitGen.Height
                        lblSottoscrizioneAlarm.Left = gpbSitGen.Left
                        lblSottoscrizioneAlarm.ForeColor = Rosso
                        lblSottoscrizioneAlarm.BackColor = Nero
                        lblSottoscrizioneAlarm.Text = EticSottoscrizione(17).ToUpper
                        lblSottoscrizioneAlarm.Visible = True
                    End If
                Else
                    pctSottoscrizione.BackColor = Color.Silver
                    ' On odd phases the alarm label is hidden again for these two bands only, so
                    ' it flashes in step with the picture.
                    If ColoreScadenza = Rosso Or ColoreScadenza = Nero Then
                        lblSottoscrizioneAlarm.Visible = False
                    End If
                End If
            End If


    End Sub

#End Region

#Region "EGO"

    ''' <summary>
    ''' Paints all eight relay rectangles, fill and border, in Variabili.Giallo regardless of any
    ''' relay state.
    ''' </summary>
    Public Sub GRAFICA_EGO_RETTANGOLI_GIALLI_MAIN()
        Try
            rcsEGO_Rele_1.FillColor = Variabili.Giallo
            rcsEGO_Rele_1.BorderColor = Variabili.Giallo
            rcsEGO_Rele_2.FillColor = Variabili.Giallo
            rcsEGO_Rele_2.BorderColor = Variabili.Giallo
            rcsEGO_Rele_3.FillColor = Variabili.Giallo
            rcsEGO_Rele_3.BorderColor = Variabili.Giallo
            rcsEGO_Rele_4.FillColor = Variabili.Giallo
            rcsEGO_Rele_4.BorderColor = Variabili.Giallo
            '
            rcsEGO_Rele_5.FillColor = Variabili.Giallo
            rcsEGO_Rele_5.BorderColor = Variabili.Giallo
            rcsEGO_Rele_6.FillColor = Variabili.Giallo
            rcsEGO_Rele_6.BorderColor = Variabili.Giallo
            rcsEGO_Rele_7.FillColor = Variabili.Giallo
            rcsEGO_Rele_7.BorderColor = Variabili.Giallo
            rcsEGO_Rele_8.FillColor = Variabili.Giallo
            rcsEGO_Rele_8.BorderColor = Variabili.Giallo
        Catch ex As Exception
            ' An exception is passed with a text tag to both SCS and SCS_EGO and is not rethrown.
            SCS("POPOLA_COMBO_RITARDO - " & ex.Message)
            SCS_EGO("POPOLA_COMBO_RITARDO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Colours each of the eight relay rectangles and its number label from one digit of the EGO
    ''' reply. A 0 gives a lavender fill with Viola border and label. Any other digit gives a Rosso
    ''' fill and border with a Navy label.
    ''' </summary>
    Public Sub GRAFICA_EGO_OK_RETTANGOLI_MAIN()
        Try
            'EGO001012345678...00000000...

            Dim Variabile84 As String = Variabili.EGO_RispostaInvio
            Dim TmpPosIniVar84 As Integer, StringaFinale As String
            ' InStr is 1-based, so Substring at that position plus 2 starts on the character right
            ' after "EGO". For example in "xEGO10000001" InStr returns 2 and Substring(4, 8) gives
            ' "10000001".
            TmpPosIniVar84 = InStr(Variabile84, "EGO")
            StringaFinale = Variabile84.Substring(TmpPosIniVar84 + 2, 8)

            ' Each character is converted to Integer implicitly. A non-digit, or fewer than eight
            ' characters after the marker, throws here before any rectangle is recoloured, so all
            ' keep their previous colours and the Catch reports the message.
            Dim LSTOvr84(0 To 7) As Integer
            LSTOvr84(0) = StringaFinale.Substring(0, 1)
            LSTOvr84(1) = StringaFinale.Substring(1, 1)
            LSTOvr84(2) = StringaFinale.Substring(2, 1)
            LSTOvr84(3) = StringaFinale.Substring(3, 1)
            LSTOvr84(4) = StringaFinale.Substring(4, 1)
            LSTOvr84(5) = StringaFinale.Substring(5, 1)
            LSTOvr84(6) = StringaFinale.Substring(6, 1)
            LSTOvr84(7) = StringaFinale.Substring(7, 1)

            ' Position 0 drives relay 1 and position 7 drives relay 8; with "10000001" relays 1
            ' and 8 turn red and the other six lavender.
            If LSTOvr84(0) = 0 Then
                rcsEGO_Rele_1.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_1.BorderColor = Variabili.Viola
                lblEGO_Num1.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_1.FillColor = Variabili.Rosso
                rcsEGO_Rele_1.BorderColor = Variabili.Rosso
                lblEGO_Num1.ForeColor = Color.Navy
            End If
            If LSTOvr84(1) = 0 Then
                rcsEGO_Rele_2.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_2.BorderColor = Variabili.Viola
                lblEGO_Num2.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_2.FillColor = Variabili.Rosso
                rcsEGO_Rele_2.BorderColor = Variabili.Rosso
                lblEGO_Num2.ForeColor = Color.Navy
            End If
            If LSTOvr84(2) = 0 Then
                rcsEGO_Rele_3.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_3.BorderColor = Variabili.Viola
                lblEGO_Num3.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_3.FillColor = Variabili.Rosso
                rcsEGO_Rele_3.BorderColor = Variabili.Rosso
                lblEGO_Num3.ForeColor = Color.Navy
            End If
            If LSTOvr84(3) = 0 Then
                rcsEGO_Rele_4.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_4.BorderColor = Variabili.Viola
                lblEGO_Num4.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_4.FillColor = Variabili.Rosso
                rcsEGO_Rele_4.BorderColor = Variabili.Rosso
                lblEGO_Num4.ForeColor = Color.Navy
            End If
            '
            If LSTOvr84(4) = 0 Then
                rcsEGO_Rele_5.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_5.BorderColor = Variabili.Viola
                lblEGO_Num5.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_5.FillColor = Variabili.Rosso
                rcsEGO_Rele_5.BorderColor = Variabili.Rosso
                lblEGO_Num5.ForeColor = Color.Navy
            End If
            If LSTOvr84(5) = 0 Then
                rcsEGO_Rele_6.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_6.BorderColor = Variabili.Viola
                lblEGO_Num6.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_6.FillColor = Variabili.Rosso
                rcsEGO_Rele_6.BorderColor = Variabili.Rosso
                lblEGO_Num6.ForeColor = Color.Navy
            End If
            If LSTOvr84(6) = 0 Then
                rcsEGO_Rele_7.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_7.BorderColor = Variabili.Viola
                lblEGO_Num7.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_7.FillColor = Variabili.Rosso
                rcsEGO_Rele_7.BorderColor = Variabili.Rosso
                lblEGO_Num7.ForeColor = Color.Navy
            End If
            If LSTOvr84(7) = 0 Then
                rcsEGO_Rele_8.FillColor = Variabili.ViolettoLavanda
                rcsEGO_Rele_8.BorderColor = Variabili.Viola
                lblEGO_Num8.ForeColor = Variabili.Viola
            Else
                rcsEGO_Rele_8.FillColor = Variabili.Rosso
                rcsEGO_Rele_8.BorderColor = Variabili.Rosso
                lblEGO_Num8.ForeColor = Color.Navy
            End If

        Catch ex As Exception
            SCS("GRAFICA_EGO_OK_RETTANGOLI_MAIN - " & ex.Message)
            SCS_EGO("GRAFICA_EGO_OK_RETTANGOLI_MAIN - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints all eight relay rectangles, fill and border, in Color.DarkGray regardless of relay
    ''' state, with the same exception reporting as the other two.
    ''' </summary>
    Public Sub GRAFICA_EGO_RETTANGOLI_NERI_MAIN()
        Try
            rcsEGO_Rele_1.FillColor = Color.DarkGray
            rcsEGO_Rele_1.BorderColor = Color.DarkGray
            rcsEGO_Rele_2.FillColor = Color.DarkGray
            rcsEGO_Rele_2.BorderColor = Color.DarkGray
            rcsEGO_Rele_3.FillColor = Color.DarkGray
            rcsEGO_Rele_3.BorderColor = Color.DarkGray
            rcsEGO_Rele_4.FillColor = Color.DarkGray
            rcsEGO_Rele_4.BorderColor = Color.DarkGray
            '
            rcsEGO_Rele_5.FillColor = Color.DarkGray
            rcsEGO_Rele_5.BorderColor = Color.DarkGray
            rcsEGO_Rele_6.FillColor = Color.DarkGray
            rcsEGO_Rele_6.BorderColor = Color.DarkGray
            rcsEGO_Rele_7.FillColor = Color.DarkGray
            rcsEGO_Rele_7.BorderColor = Color.DarkGray
            rcsEGO_Rele_8.FillColor = Color.DarkGray
            rcsEGO_Rele_8.BorderColor = Color.DarkGray
        Catch ex As Exception
            SCS("GRAFICA_EGO_RETTANGOLI_NERI_MAIN - " & ex.Message)
            SCS_EGO("GRAFICA_EGO_RETTANGOLI_NERI_MAIN - " & ex.Message)
        End Try
    End Sub

#End Region

#Region "APRE FORM"

    ''' <summary>
    ''' Clicking the new-version balloon opens a forum page in the system's default handler through
    ''' APRI_CON_SISTEMA.
    ''' </summary>
    Private Sub NotifyIconNewVersion_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIconNewVersion.BalloonTipClicked
        APRI_CON_SISTEMA("http://www.solar-monitor.example/forum")
    End Sub

    ''' <summary>
    ''' Wired to pctPicchi, not to a PictureBox4, and opens frmPicchi non-modally; right-clicks on
    ''' the same picture go to pctPicchi_MouseDown.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctPicchi.Click
        frmPicchi.Show()
    End Sub

    ''' <summary>
    ''' The right-click handlers here share one pattern: set Variabili.PaginaIstruzioni to a key,
    ''' then open frmIstruzioni modally; other mouse buttons are ignored.
    ''' </summary>
    Private Sub cmdIOT_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdIOT.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "iot"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctSottoscrizione_MouseDown(sender As Object, e As MouseEventArgs) Handles pctSottoscrizione.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                ' The key comes from EticSetup entry 63, lowered to lower case, instead of a fixed
                ' literal.
                Variabili.PaginaIstruzioni = Variabili.EticSetup(63).ToLower
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctNetworkLocal_MouseDown(sender As Object, e As MouseEventArgs) Handles pctNetworkLocal.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "intranet"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctNetworkinternet_MouseDown(sender As Object, e As MouseEventArgs) Handles pctNetworkInternet.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "internet"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctCesare_MouseDown(sender As Object, e As MouseEventArgs) Handles pctCesare.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                ' Ctrl plus right-click only reveals lblCesare; a plain right-click hides it again
                ' and opens the help page.
                If My.Computer.Keyboard.CtrlKeyDown Then
                    lblCesare.Visible = True
                Else
                    lblCesare.Visible = False
                    Variabili.PaginaIstruzioni = Variabili.EticSetup(47).ToLower
                    frmIstruzioni.ShowDialog()
                End If
        End Select
    End Sub

    Private Sub pctcloud_MouseDown(sender As Object, e As MouseEventArgs) Handles pctCloud.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                ' Ctrl plus right-click opens frmCloud non-modally instead of the help page.
                If My.Computer.Keyboard.CtrlKeyDown Then
                    frmCloud.Show()
                Else
                    Variabili.PaginaIstruzioni = "cloud"
                    frmIstruzioni.ShowDialog()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both meters, pb_LUC and pb_CPU, with the same help key.
    ''' </summary>
    Private Sub pctvumeter_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_LUC.MouseDown, pb_CPU.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "performance"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctPicchi_MouseDown(sender As Object, e As MouseEventArgs) Handles pctPicchi.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = Variabili.EticMain(94).ToLower
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pnlEgoMain_MouseDown(sender As Object, e As MouseEventArgs) Handles lblEgoNome.MouseDown, pnlEgoMain.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "ego"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pnlViatorMain_MouseDown(sender As Object, e As MouseEventArgs) Handles lblViatorNome.MouseDown, pnlViatorMain.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "viator"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub gpbTemprum_MouseDown(sender As Object, e As MouseEventArgs) Handles gpbTemprum.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "temprum"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub gpbPluriTemp_MouseDown(sender As Object, e As MouseEventArgs) Handles gpbPluriTemp.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "pluritemp"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctParalleloIcona_MouseDown(sender As Object, e As MouseEventArgs) Handles pctParalleloIcona.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                ' The help page opens only when the sender's Name matches this text, so renaming
                ' the control in the designer would stop it opening.
                If DirectCast(sender, Control).Name = "pctParalleloIcona" Then
                    Variabili.PaginaIstruzioni = Variabili.EticParallel(1).ToLower
                    frmIstruzioni.ShowDialog()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The red and black pictures share one key taken from EticProconTot entry 6.
    ''' </summary>
    Private Sub pctTraliccioNero_MouseDown(sender As Object, e As MouseEventArgs) Handles pctTraliccioRosso.MouseDown, pctTraliccioNero.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = Variabili.EticProconTot(6).ToLower
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Thermometer and bus pictures open the same "bus" page.
    ''' </summary>
    Private Sub pctpctBusNorm_MouseDown(sender As Object, e As MouseEventArgs) Handles pctTermometroNorm.MouseDown, pctBusNorm.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = "bus"
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctLampadina_MouseDown(sender As Object, e As MouseEventArgs) Handles pctLampadina.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = Variabili.EticMain(9).ToLower
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' All five battery pictures share one key; unlike the others it is EticMain entry 6 trimmed
    ''' and put in title case by the current culture, not lowered.
    ''' </summary>
    Private Sub pctBatteria_MouseDown(sender As Object, e As MouseEventArgs) Handles pctBatt_4.MouseDown, pctBatt_3.MouseDown, pctBatt_2.MouseDown, pctBatt_1.MouseDown, pctBatt_Low.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                Variabili.PaginaIstruzioni = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Trim(Variabili.EticMain(6)))
                frmIstruzioni.ShowDialog()
        End Select
    End Sub

#End Region

#Region "MAIN IMMAGINI"

    ''' <summary>
    ''' BusAlert and QPIGS_9 are cleared before AGGIORNA_GRAFICA_QPIGS runs, so the redraw uses the
    ''' cleared values.
    ''' </summary>
    Private Sub pctBusRed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctBusRed.Click
            BusAlert = 0
            QPIGS_9 = 0 'azzeramento serve su pctVentola_Click
            AGGIORNA_GRAFICA_QPIGS()
    End Sub

    Private Sub cmdLitio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLitio.Click


    End Sub

    ''' <summary>
    ''' Shows shpBumpRele with hysteresis: on when QPIGS_10 falls to QPIRI_10_DOU plus 0.5, off when
    ''' it rises to QPIRI_24_DOU plus 0.5, and unchanged in between.
    ''' </summary>
    Public Sub BUMP_RELE()
        Dim SogliaOn As Double = Variabili.QPIRI_10_DOU + 0.5
        Dim SogliaOff As Double = Variabili.QPIRI_24_DOU + 0.5

        ' An on threshold below 20 returns before the labels or the shape are touched.
        If SogliaOn < 20 Then Exit Sub

        lblBumpON.Text = CStr(SogliaOn)
        ' With QPIRI_10_DOU 46 and QPIRI_24_DOU 53 the thresholds are 46.5 and 53.5; a reading of
        ' 46.2 shows the shape, 50 leaves it as it was, and 53.6 hides it.
        If Variabili.QPIGS_10 <= SogliaOn Then shpBumpRele.Visible = True
        lblBumpOFF.Text = CStr(SogliaOff)
        If Variabili.QPIGS_10 >= SogliaOff Then shpBumpRele.Visible = False
    End Sub

    Public Sub DRIVES_PRESENTI()

    End Sub

    ''' <summary>
    ''' Opens frmSottoscrizione non-modally, so repeated clicks reuse the same form instance.
    ''' </summary>
    Private Sub PictureBox4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        frmSottoscrizione.Show()
    End Sub

    Private Sub shpEqualizzazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpEqualizzazione.Click

    End Sub

    ''' <summary>
    ''' Handles both the cloud picture and its label; the address ends with Variabili.InverterCloud
    ''' as the utente parameter and is opened through APRI_CON_SISTEMA.
    ''' </summary>
    Private Sub pctCloud_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctCloud.Click, lblInverterCloud.Click
        Dim Indirizzo As String = "http://www.solar-monitor.example/cloud/tuttigrafici.php?utente=" & Variabili.InverterCloud
        APRI_CON_SISTEMA(Indirizzo)
    End Sub

    Private Sub pctForum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctForum.Click
        Dim Indirizzo As String = "http://www.forum-community.example/forum"
        APRI_CON_SISTEMA(Indirizzo)
    End Sub

    ''' <summary>
    ''' One shared ToolTip serves all four icon hovers below; each hover resets its delays to 5000
    ''' ms display and 1 ms initial wait, then sets the text for that control.
    ''' </summary>
    Private ttIcone As New ToolTip()

    Private Sub pctForum_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctForum.MouseHover
        ttIcone.AutoPopDelay = 5000
        ttIcone.InitialDelay = 1
        ' The forum tip text comes from EticMain entry 101; the other three tips use fixed text.
        ttIcone.SetToolTip(pctForum, Variabili.EticMain(101))
    End Sub

    Private Sub pctInfo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctInfo.MouseHover
        ttIcone.AutoPopDelay = 5000
        ttIcone.InitialDelay = 1
        ttIcone.SetToolTip(pctInfo, "Info")
    End Sub

    Private Sub pctSetup_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctSetup.MouseHover
        ttIcone.AutoPopDelay = 5000
        ttIcone.InitialDelay = 1
        ttIcone.SetToolTip(pctSetup, "Setup")
    End Sub

    Private Sub pctSCS_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctSCS.MouseHover
        ttIcone.AutoPopDelay = 5000
        ttIcone.InitialDelay = 1
        ttIcone.SetToolTip(pctSCS, "SCS")
    End Sub

    Private Sub pctSCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctSCS.Click
        ' FolderDb is joined with no separator, so it must already end with one; the scs.txt file
        ' is opened with notepad.exe through APRI_CON_SISTEMA.
        Dim FileLog As String = Variabili.FolderDb & "scs.txt"
        APRI_CON_SISTEMA(FileLog, "notepad.exe")
    End Sub

    Private Sub pctOrologioSlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctOrologioSlot.Click
        frmOrologioSlot.Show()
    End Sub

#End Region

End Class
