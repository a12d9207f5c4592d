''' <summary>
''' Draws a live, right-to-left scrolling chart of inverter readings: one picture box holds
''' household load, solar production and temperature, and a second holds battery voltage and charge
''' and discharge current. On load the form places itself, sets the scale labels, fills the voltage
''' lookup table VGraf for the configured system voltage, and then starts a background thread. Once
''' a second that thread converts the shared QPIGS readings into pixel rows in NewValue and passes
''' the previous and new rows to PlotValue. PlotValue marshals onto the UI thread, shifts each
''' bitmap one pixel left and draws the new segments at the right edge. The m_Y_ fields, TH_GRAF_DIN
''' and STARTandGO are state shared with the rest of the program, and the worker loop runs only
''' while STARTandGO is true.
''' </summary>
Public Class frmGraDin
    'Ridisegna Volt batteria per grafici dinamici
    Private Delegate Sub PlotValueDelegate(ByVal old_y_Consumo As Integer, ByVal new_y_Consumo As Integer, ByVal old_y_Produzione As Integer, ByVal new_y_Produzione As Integer, ByVal old_y_Batteria As Integer, ByVal new_y_Batteria As Integer, ByVal old_y_Temperatura As Integer, ByVal new_y_Temperatura As Integer, ByVal old_y_CorCar As Integer, ByVal new_y_CorCar As Integer, ByVal old_y_CorScar As Integer, ByVal new_y_CorScar As Integer, ByVal old_y_TreReg As Integer, ByVal new_y_TreReg As Integer)
    Private Delegate Sub AddStatusDelegate(ByVal txt As String)
    Private Sub pnlGraDin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Width = frmMain.Width
            Me.Height = 220
            Me.Top = FormTopGraDin
            Me.Left = FormLeftGraDin
            Me.Text = VersioneCompleta & " - " & EticGraDin(1) & " - " & WebNome
            ' A saved position that falls outside the primary screen, in either direction, is
            ' discarded: the form is centred and the new position is saved, so the next start
            ' opens on screen.
            If FormLeftGraDin > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Or FormTopGraDin > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Or FormLeftGraDin < 0 Or FormTopGraDin < 0 Then
                Me.CenterToScreen()
                System.Threading.Thread.Sleep(200)
                REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
            End If
            shpGrafRunning.FillColor = Color.LightBlue
            shpGrafRunning.BorderColor = Color.LightBlue
            ' The elapsed-time counters are zeroed before the scale labels and voltage table are
            ' set, and the thread starts only after that, so the first tick already finds VGraf
            ' filled.
            SecondiPassati = 0 : MinutiPassati = 0
            SCALA_GRAFICO_DINAMICO()
            ' Exactly one voltage table is filled, chosen by the configured voltage string; any
            ' value other than "12", "24" or "48" fills no table, and NewValue then reads VGraf
            ' entries this form has not set.
            If ImpiantoVoltInverter = "12" Then VOLT_BATTERIA_PER_DINAMICO_12()
            If ImpiantoVoltInverter = "24" Then VOLT_BATTERIA_PER_DINAMICO_24()
            If ImpiantoVoltInverter = "48" Then VOLT_BATTERIA_PER_DINAMICO_48()
            PARTENZA_GRAFICO_DINAMICO()
        Catch ex As Exception
            SCS("GRADIN - Thread terminato in partenza - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works as a toggle on the shared TH_GRAF_DIN handle: when it is Nothing a new worker thread
    ''' is created and started, otherwise the running thread is aborted and the handle cleared, so a
    ''' second call stops the chart instead of starting a second thread.
    ''' </summary>
    Public Sub PARTENZA_GRAFICO_DINAMICO()
        Try
            If TH_GRAF_DIN Is Nothing Then
                AddStatus("Starting thread")
                TH_GRAF_DIN = New System.Threading.Thread(AddressOf GRAFICI_DINAMICI)
                TH_GRAF_DIN.Name = "GRAF_DIN"
                TH_GRAF_DIN.Priority = Threading.ThreadPriority.Highest
                TH_GRAF_DIN.Start()
            Else
                TH_GRAF_DIN.Abort() : TH_GRAF_DIN = Nothing
                SCS("GRADIN - Thread terminato T0")
            End If
        Catch ex As Exception
            SCS("GRADIN - Thread terminato T1 - " & ex.Message)
        End Try
    End Sub
    Private Sub GRAFICI_DINAMICI()
        Try
            ' The previous rows are seeded from the shared fields, so the first segment starts
            ' from the last known position rather than from row 0.
            Dim old_y_Consumo As Integer = m_Y_Consumo
            Dim old_y_Produzione As Integer = m_Y_Produzione
            Dim old_y_Batteria As Integer = m_Y_Batteria
            Dim old_y_Temperatura As Integer = m_Y_Temperatura
            Dim old_y_CorCar As Integer = m_Y_CorCar
            Dim old_y_CorScar As Integer = m_Y_CorScar
            Dim old_y_TreReg As Integer = m_Y_TreReg

            ' Each pass waits one second, computes new rows, and plots them. Because PlotValue
            ' uses the synchronous Invoke, the old values are copied only after drawing has
            ' finished on the UI thread, and each tick therefore links to the point drawn just
            ' before it.
            Do While STARTandGO
                System.Threading.Thread.Sleep(1000)
                NewValue()
                PlotValue(old_y_Consumo, m_Y_Consumo, old_y_Produzione, m_Y_Produzione, old_y_Batteria, m_Y_Batteria, old_y_Temperatura, m_Y_Temperatura, old_y_CorCar, m_Y_CorCar, old_y_CorScar, m_Y_CorScar, old_y_TreReg, m_Y_TreReg)
                old_y_Consumo = m_Y_Consumo
                old_y_Produzione = m_Y_Produzione
                old_y_Batteria = m_Y_Batteria
                old_y_Temperatura = m_Y_Temperatura
                old_y_CorCar = m_Y_CorCar
                old_y_CorScar = m_Y_CorScar
                old_y_TreReg = m_Y_TreReg
            Loop
            ' The shared handle is cleared before the thread ends, so a later call to
            ' PARTENZA_GRAFICO_DINAMICO creates a new thread instead of aborting a finished one.
            TH_GRAF_DIN = Nothing : System.Threading.Thread.CurrentThread.Abort()
            SCS("GRADIN - Thread terminato T2")
        Catch ex As Exception
            SCS("GRADIN - Thread terminato T3 - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Converts raw readings into pixel rows, where row 0 is the top of a picture box and larger
    ''' values are lower. A reading of zero puts its series on the bottom row, which PlotValue
    ''' treats as having no previous point. An exception stops the method at that line: rows
    ''' computed earlier keep their new values, and later ones keep the values from the last tick.
    ''' </summary>
    Private Sub NewValue()
        Try
            ' Production sums the PV readings. With the default divisor of 25, 2500 W sits 100 px
            ' above the bottom. A 10 kW scale divides by 50, giving 50 px, and a 2 kW scale
            ' divides by 12.5, giving 200 px. The Double result is converted to Integer when it is
            ' assigned.
            Dim Temporanea As Integer = CInt(QPIGS_21 + QPIGS2_5 + QPIGS2_12 + QPIGS_PAR_W)
            If Temporanea <> 0 Then
                m_Y_Produzione = (picGD_Consumo.Height - (Temporanea) / 25)
                If FondoScalaGraDin_kW = 10 Then m_Y_Produzione = (picGD_Consumo.Height - (Temporanea) / 50)
                If FondoScalaGraDin_kW = 2 Then m_Y_Produzione = (picGD_Consumo.Height - (Temporanea / 12.5))
            Else
                m_Y_Produzione = picGD_Consumo.Height
            End If
            If QPIGS_11 <> 0 Then
                ' Charge current rises from the vertical midline of the battery box. The default
                ' is 1 px per amp; the 10 kW scale halves that and the 2 kW scale doubles it. For
                ' example, 20 A is 20, 10 or 40 px above the middle, which matches the 40/120/200
                ' and 10/30/50 labels set in SCALA_GRAFICO_DINAMICO.
                m_Y_CorCar = (picGD_Batteria.Height / 2) - (QPIGS_11)
                If FondoScalaGraDin_kW = 10 Then m_Y_CorCar = (picGD_Batteria.Height / 2) - (QPIGS_11 / 2)
                If FondoScalaGraDin_kW = 2 Then m_Y_CorCar = (picGD_Batteria.Height / 2) - (QPIGS_11 * 2)
            Else
                m_Y_CorCar = picGD_Batteria.Height
            End If
            ' Discharge current is drawn below the midline at 1 px per amp whatever the kW scale.
            ' Zero sends it to the bottom row.
            If QPIGS_17 <> 0 Then m_Y_CorScar = (picGD_Batteria.Height / 2) + (QPIGS_17) Else m_Y_CorScar = picGD_Batteria.Height
            ' Load is the sum of two readings, scaled with the same divisors as production so both
            ' traces share the kW labels.
            If QPIGS_7 + QPGS_1_K <> 0 Then
                m_Y_Consumo = (picGD_Consumo.Height - (QPIGS_7 + QPGS_1_K) / 25)
                If FondoScalaGraDin_kW = 10 Then m_Y_Consumo = (picGD_Consumo.Height - (QPIGS_7 + QPGS_1_K) / 50)
                If FondoScalaGraDin_kW = 2 Then m_Y_Consumo = (picGD_Consumo.Height - ((QPIGS_7 + QPGS_1_K) / 12.5))
            Else
                m_Y_Consumo = picGD_Consumo.Height
            End If
            ' The voltage becomes a VGraf index in tenths of a volt, and the table value is
            ' doubled into pixels. For example, 52.4 V gives index 524; the 48 V table returns 52,
            ' so the row is 104 px above the bottom. An index outside the array raises an
            ' exception, which leaves this row and the temperature row unchanged for the tick.
            Dim IndiceVolt As Integer = CInt(QPIGS_10 * 10)
            If QPIGS_10 <> 0 Then
                m_Y_Batteria = (picGD_Batteria.Height - (VGraf(IndiceVolt) * 2))
            Else
                m_Y_Batteria = picGD_Batteria.Height
            End If
            If QPIGS_13 <> 0 Then
                ' Temperature is plotted at 2 px per degree in the consumption box, so 35° sits 70
                ' px above the bottom.
                m_Y_Temperatura = (picGD_Consumo.Height - (QPIGS_13 * 2))
            Else
                m_Y_Temperatura = picGD_Consumo.Height
            End If
        Catch ex As Exception
            SCS("GRADIN - New Value - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs in two stages. Called from the worker, it re-invokes itself on the UI thread with the
    ''' same fourteen values and returns. On the UI thread it redraws both boxes, each inside its
    ''' own Try, so a failure in the upper chart does not prevent the battery chart from updating.
    ''' Every Sleep here runs on the UI thread: a tick pauses it for 80 ms when only the four
    ''' unconditional sleeps run, and for up to 160 ms when every series is drawn.
    ''' </summary>
    Private Sub PlotValue(ByVal old_y_Consumo As Integer, ByVal new_y_Consumo As Integer, ByVal old_y_Produzione As Integer, ByVal new_y_Produzione As Integer, ByVal old_y_Batteria As Integer, ByVal new_y_Batteria As Integer, ByVal old_y_Temperatura As Integer, ByVal new_y_Temperatura As Integer, ByVal old_y_CorCar As Integer, ByVal new_y_CorCar As Integer, ByVal old_y_CorScar As Integer, ByVal new_y_CorScar As Integer, ByVal old_y_TreReg As Integer, ByVal new_y_TreReg As Integer)
        Dim MsDelayGraVar As Integer = 20
        Try
            If Me.InvokeRequired Then
                Dim args() As Object = {old_y_Consumo, new_y_Consumo, old_y_Produzione, new_y_Produzione, old_y_Batteria, new_y_Batteria, old_y_Temperatura, new_y_Temperatura, old_y_CorCar, new_y_CorCar, old_y_CorScar, new_y_CorScar, old_y_TreReg, new_y_TreReg}
                Dim d As New PlotValueDelegate(AddressOf PlotValue)
                Me.Invoke(d, args)
                Return
            Else
                ' Shows the clock time of the latest tick in hours and minutes.
                lblOrarioGraDin.Text = Format(Date.Now.ToString("HH:mm", New System.Globalization.CultureInfo("it-IT")), "")
            End If
        Catch ex As Exception
            SCS("GRADIN - PlotValue Inizio - " & ex.Message)
            ' After a failure on a non-UI thread, drawing is abandoned, because the controls below
            ' may only be touched from the UI thread.
            If Me.InvokeRequired Then Exit Sub
        End Try
        '**************************************************************************************************************************** VARIABILI PRODUZIONE
        Try
            'Creo immagine solare
            Dim Wg As Integer = picGD_Consumo.ClientSize.Width
            Dim Hg As Integer = picGD_Consumo.ClientSize.Height
            ' Scrolling is done by copying the current image one pixel to the left into a fresh
            ' bitmap of the box's size, which leaves one pixel of horizontal time per tick. The
            ' box must already hold an image, because DrawImage throws on Nothing and the catch
            ' would skip the whole upper chart.
            Dim bmp As New Bitmap(Wg, Hg)
            Dim gr As Graphics = Graphics.FromImage(bmp)
            Dim Scorr As Integer = 20
            gr.DrawImage(picGD_Consumo.Image, -1, 0)
            ' The freshly exposed right column is painted in the background colour. Short grey
            ' ticks are then drawn every 20 px up from the bottom, which makes the horizontal grid
            ' lines scroll with the data.
            gr.DrawLine(Pens.LightBlue, Wg - 1, 0, Wg - 1, Hg - 1)
            For TryG As Integer = picGD_Consumo.ClientSize.Height To 2 Step -Scorr
                gr.DrawLine(Pens.LightGray, Wg - 2, TryG, Wg - 1, TryG)
            Next
            ' The load trace's colour and its label's colour follow the inverter mode letter. A
            ' mode outside E, Z, B and L draws no load segment for this tick and leaves the label
            ' colours as they were.
            Select Case InverterMode
                Case "E", "Z"
                    ' Each series is drawn as three strokes one pixel apart vertically, joining
                    ' the previous row at the right edge to the new row one column in, which
                    ' thickens the trace to about three pixels.
                    gr.DrawLine(Pens.Yellow, Wg - 1, old_y_Consumo + 1, Wg - 2, new_y_Consumo + 1)
                    gr.DrawLine(Pens.Yellow, Wg - 2, old_y_Consumo, Wg - 1, new_y_Consumo)
                    gr.DrawLine(Pens.Yellow, Wg - 0, old_y_Consumo - 1, Wg - 0, new_y_Consumo - 1)
                    lblValoreGraficoConsumo.ForeColor = Giallo
                    lblValoreGraficoConsumo.BackColor = Color.LightBlue
                Case "B"
                    gr.DrawLine(Pens.DarkGreen, Wg - 1, old_y_Consumo + 1, Wg - 2, new_y_Consumo + 1)
                    gr.DrawLine(Pens.DarkGreen, Wg - 2, old_y_Consumo, Wg - 1, new_y_Consumo)
                    gr.DrawLine(Pens.DarkGreen, Wg - 0, old_y_Consumo - 1, Wg - 0, new_y_Consumo - 1)
                    lblValoreGraficoConsumo.ForeColor = VerdeScuro
                    lblValoreGraficoConsumo.BackColor = Color.LightBlue
                Case "L"
                    gr.DrawLine(Pens.Red, Wg - 1, old_y_Consumo + 1, Wg - 2, new_y_Consumo + 1)
                    gr.DrawLine(Pens.Red, Wg - 2, old_y_Consumo, Wg - 1, new_y_Consumo)
                    gr.DrawLine(Pens.Red, Wg - 0, old_y_Consumo - 1, Wg - 0, new_y_Consumo - 1)
                    lblValoreGraficoConsumo.ForeColor = Rosso
                    lblValoreGraficoConsumo.BackColor = Color.LightBlue
            End Select
            lblValoreGraficoConsumo.Text = Trim(Str(QPIGS_7 + QPGS_1_K)) & " W"
            System.Threading.Thread.Sleep(MsDelayGraVar)
            'Aggiornamento Produzione: faccio al pari del consumo poichè prende le stesse iniziali variabili
            If old_y_Produzione = 0 Or old_y_Produzione = picGD_Consumo.Height Then old_y_Produzione = new_y_Produzione
            ' Production is drawn only while the main form's total PV label reads non-zero. Val
            ' returns 0 for text that does not start with a number, which also hides the trace,
            ' the value and the icon.
            If Val(frmMain.lblPV_WTOT.Text) <> 0 Then
                gr.DrawLine(Pens.Blue, Wg - 1, old_y_Produzione + 1, Wg - 2, new_y_Produzione + 1)
                gr.DrawLine(Pens.Blue, Wg - 2, old_y_Produzione, Wg - 1, new_y_Produzione)
                gr.DrawLine(Pens.Blue, Wg - 0, old_y_Produzione - 1, Wg - 0, new_y_Produzione - 1)
                lblValoreGraficoProduzione.Text = frmMain.lblPV_WTOT.Text & " W"
                pctGrafProd.Visible = True
                System.Threading.Thread.Sleep(MsDelayGraVar)
            Else
                lblValoreGraficoProduzione.Text = String.Empty
                pctGrafProd.Visible = False
            End If
            '**************************************************************************************************************************** VARIABILI CAMPO TEMPERATURA
            'a) normale
            'd) elevazione temperatura
            Select Case QPIGS_13
                ' Select Case takes the first matching range, so 41 to 50 degrees are drawn in
                ' black. The red pen is used only from 51 to 100, and readings outside 0 to 100
                ' draw no temperature segment.
                Case 0 To 50
                    If old_y_Temperatura = 0 Or old_y_Temperatura = picGD_Consumo.Height Then old_y_Temperatura = new_y_Temperatura
                    gr.DrawLine(Pens.Black, Wg - 1, old_y_Temperatura + 1, Wg - 2, new_y_Temperatura + 1)
                    gr.DrawLine(Pens.Black, Wg - 2, old_y_Temperatura, Wg - 1, new_y_Temperatura)
                    gr.DrawLine(Pens.Black, Wg - 0, old_y_Temperatura - 1, Wg - 0, new_y_Temperatura - 1)
                Case 41 To 100
                    If old_y_Temperatura = 0 Or old_y_Temperatura = picGD_Consumo.Height Then old_y_Temperatura = new_y_Temperatura
                    gr.DrawLine(Pens.Red, Wg - 1, old_y_Temperatura + 1, Wg - 2, new_y_Temperatura + 1)
                    gr.DrawLine(Pens.Red, Wg - 2, old_y_Temperatura, Wg - 1, new_y_Temperatura)
                    gr.DrawLine(Pens.Red, Wg - 0, old_y_Temperatura - 1, Wg - 0, new_y_Temperatura - 1)
            End Select
            lblValoreGraficoTemperatura.Text = Trim(QPIGS_13.ToString()) & "°"
            System.Threading.Thread.Sleep(MsDelayGraVar)
            ' The new bitmap is assigned before the old image is disposed, so the box never shows
            ' a disposed image, and each tick frees the previous bitmap instead of accumulating
            ' one per second.
            Dim ImmaginePrecedente As Image = picGD_Consumo.Image
            picGD_Consumo.Image = bmp
            ImmaginePrecedente.Dispose()
            picGD_Consumo.Refresh()
            gr.Dispose()
        Catch ex As Exception
            SCS("GRADIN - PlotValue produzione - " & ex.Message)
        End Try
        '**************************************************************************************************************************** VARIABILI CAMPO BATTERIA
        Try
            Dim Wg As Integer = picGD_Batteria.ClientSize.Width
            Dim Hg As Integer = picGD_Batteria.ClientSize.Height
            Dim bmp As New Bitmap(Wg, Hg)
            Dim gr As Graphics = Graphics.FromImage(bmp)
            Dim Scorr As Integer = 20
            ' The battery box scrolls in the same way as the upper chart, with the same 20 px grid
            ' ticks, and it too needs an existing image.
            gr.DrawImage(picGD_Batteria.Image, -1, 0)
            gr.DrawLine(Pens.LightBlue, Wg - 1, 0, Wg - 1, Hg - 1)
            For TryG As Integer = picGD_Batteria.ClientSize.Height To 2 Step -Scorr
                gr.DrawLine(Pens.LightGray, Wg - 2, TryG, Wg - 1, TryG)
            Next

            Try
                'a nastro da calcoli volt
                Dim ValoreAttuale As Integer = CInt(Double.Parse(QPIRI_10, New System.Globalization.CultureInfo("en-US")) * 10)
                ValoreAttuale = picGD_Batteria.Height - (VGraf(ValoreAttuale) * 2)
                ' The reference marker and the red flash of the running indicator appear only when
                ' a tick lands on a second ending in 2. Ticks take a little over one second, so
                ' now and then a matching second is skipped and no marker is drawn in that
                ' ten-second window.
                Select Case Now.Second 'flash grafico batteria
                    Case 2, 12, 22, 32, 42, 52
                        gr.DrawLine(Pens.Blue, Wg - 1, ValoreAttuale + 1, Wg - 2, ValoreAttuale + 1)
                        gr.DrawLine(Pens.Blue, Wg - 2, ValoreAttuale, Wg - 1, ValoreAttuale)
                        gr.DrawLine(Pens.Blue, Wg - 0, ValoreAttuale - 1, Wg - 0, ValoreAttuale - 1)
                        shpGrafRunning.FillColor = Rosso
                        System.Threading.Thread.Sleep(MsDelayGraVar)
                    Case Else
                        shpGrafRunning.FillColor = Color.LightBlue
                End Select
            Catch ex As Exception
                ' A value that can't be read skips the marker for this tick.
                SCS("GRADIN 5 - " & ex.Message)
            End Try

            ' The battery trace colour follows the charge-state flag: 0 is orange with a goldenrod
            ' label, 1 is dark green. Any other value draws no battery segment for the tick.
            Select Case QPIGS_22
                Case 0 'carica
                    If old_y_Batteria = 0 Or old_y_Batteria = picGD_Batteria.Height Then old_y_Batteria = new_y_Batteria
                    gr.DrawLine(Pens.Orange, Wg - 1, old_y_Batteria + 1, Wg - 2, new_y_Batteria + 1)
                    gr.DrawLine(Pens.Orange, Wg - 2, old_y_Batteria, Wg - 1, new_y_Batteria)
                    gr.DrawLine(Pens.Orange, Wg - 0, old_y_Batteria - 1, Wg - 0, new_y_Batteria - 1)
                    lblValoreGraficoBatteria.ForeColor = Color.DarkGoldenrod
                Case 1 'scarica
                    If old_y_Batteria = 0 Or old_y_Batteria = picGD_Batteria.Height Then old_y_Batteria = new_y_Batteria
                    gr.DrawLine(Pens.DarkGreen, Wg - 1, old_y_Batteria + 1, Wg - 2, new_y_Batteria + 1)
                    gr.DrawLine(Pens.DarkGreen, Wg - 2, old_y_Batteria, Wg - 1, new_y_Batteria)
                    gr.DrawLine(Pens.DarkGreen, Wg - 0, old_y_Batteria - 1, Wg - 0, new_y_Batteria - 1)
                    lblValoreGraficoBatteria.ForeColor = Color.DarkGreen
            End Select

            System.Threading.Thread.Sleep(MsDelayGraVar)
            'condizione che se non carica o scarica la batteria non devo vedere questi numeri
            If QPIGS_11 = 0 And QPIGS_17 = 0 Then lblValoreGraficoCarica.Text = String.Empty : pcbGrafCarScar.Visible = False

            If QPIGS_11 <> 0 Then lblValoreGraficoCarica.ForeColor = VerdeScuro : lblValoreGraficoCarica.Text = Trim(QPIGS_11.ToString()) & " A" : pcbGrafCarScar.Visible = True
            If QPIGS_17 <> 0 Then lblValoreGraficoCarica.ForeColor = Rosso : lblValoreGraficoCarica.Text = Trim(QPIGS_17.ToString()) & " A" : pcbGrafCarScar.Visible = True

            'COSTRUZIONE GRAFICO CARICA
            If QPIGS_11 > 0 Then
                If old_y_CorCar = 0 Or old_y_CorCar = picGD_Batteria.Height Then old_y_CorCar = new_y_CorCar
                ' A new row of exactly 200 is replaced by the previous row, so that tick draws a
                ' flat segment at the last level instead of moving to row 200.
                If new_y_CorCar = 200 Then new_y_CorCar = old_y_CorCar
                gr.DrawLine(Pens.DarkGreen, Wg - 1, old_y_CorCar + 1, Wg - 2, new_y_CorCar + 1)
                gr.DrawLine(Pens.DarkGreen, Wg - 2, old_y_CorCar, Wg - 1, new_y_CorCar)
                gr.DrawLine(Pens.DarkGreen, Wg - 0, old_y_CorCar - 1, Wg - 0, new_y_CorCar - 1)
                System.Threading.Thread.Sleep(MsDelayGraVar)
            End If

            'COSTRUZIONE GRAFICO SCARICA
            If QPIGS_17 > 0 Then
                If old_y_CorScar = 0 Or old_y_CorScar = picGD_Batteria.Height Then old_y_CorScar = new_y_CorScar
                If new_y_CorScar = 200 Then new_y_CorScar = old_y_CorScar
                gr.DrawLine(Pens.Red, Wg - 1, old_y_CorScar + 1, Wg - 2, new_y_CorScar + 1)
                gr.DrawLine(Pens.Red, Wg - 2, old_y_CorScar, Wg - 1, new_y_CorScar)
                gr.DrawLine(Pens.Red, Wg - 0, old_y_CorScar - 1, Wg - 0, new_y_CorScar - 1)
                System.Threading.Thread.Sleep(MsDelayGraVar)
            End If
            System.Threading.Thread.Sleep(MsDelayGraVar)
            ' The same swap-then-dispose order as the upper chart frees the previous battery
            ' bitmap.
            Dim ImmaginePrecedente As Image = picGD_Batteria.Image
            picGD_Batteria.Image = bmp
            ImmaginePrecedente.Dispose()
            picGD_Batteria.Refresh()
            gr.Dispose()
            ' The voltage label uses one decimal with a dot separator, so 52.4 reads "52.4 V" on
            ' any system locale.
            lblValoreGraficoBatteria.Text = Trim(QPIGS_10.ToString("F1", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))) & " V"
        Catch ex As Exception
            SCS("GRADIN - PlotValue batteria - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' From a non-UI thread this re-invokes itself on the UI thread with the same text. On the UI
    ''' thread it does nothing further with the text, and failures are only logged.
    ''' </summary>
    Private Sub AddStatus(ByVal txt As String)
        Try
            If Me.InvokeRequired Then
                Dim args() As Object = {txt}
                Dim d As New AddStatusDelegate(AddressOf AddStatus)
                Me.Invoke(d, args)
            End If
        Catch ex As Exception
            SCS("GRADIN - AddStatus - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the 48 V voltage table. The index is tenths of a volt from 42.0 V (420) to 64.0 V
    ''' (640), and the value is a 1 to 100 level that NewValue doubles into pixels. Values rise by
    ''' about one for every two tenths, for example 500 gives 40 and 540 gives 60, and everything
    ''' from 620 upward is held at 100.
    ''' </summary>
    Public Sub VOLT_BATTERIA_PER_DINAMICO_48()
        VGraf(420) = 1 'ok
        VGraf(421) = 1 'ok
        VGraf(422) = 1 'ok
        VGraf(423) = 2 'ok
        VGraf(424) = 2 'ok
        VGraf(425) = 3 'ok
        VGraf(426) = 3 'ok
        VGraf(427) = 4 'ok
        VGraf(428) = 4 'ok
        VGraf(429) = 5 'ok
        VGraf(430) = 5 'ok
        VGraf(431) = 5 'ok
        VGraf(432) = 6 'ok
        VGraf(433) = 6 'ok
        VGraf(434) = 7 'ok
        VGraf(435) = 7 'ok
        VGraf(436) = 8 'ok
        VGraf(437) = 8 'ok
        VGraf(438) = 9 'ok
        VGraf(439) = 9 'ok
        VGraf(440) = 10 'ok
        VGraf(441) = 10 'ok
        VGraf(442) = 11 'ok
        VGraf(443) = 11 'ok
        VGraf(444) = 12 'ok
        VGraf(445) = 12 'ok
        VGraf(446) = 13 'ok
        VGraf(447) = 13 'ok
        VGraf(448) = 14 'ok
        VGraf(449) = 14 'ok
        VGraf(450) = 15 'ok
        VGraf(451) = 15 'ok
        VGraf(452) = 16 'ok
        VGraf(453) = 16 'ok
        VGraf(454) = 17 'ok
        VGraf(455) = 17 'ok
        VGraf(456) = 18 'ok
        VGraf(457) = 18 'ok
        VGraf(458) = 19 'ok
        VGraf(459) = 19 'ok
        VGraf(460) = 20 'ok
        VGraf(461) = 20 'ok
        VGraf(462) = 21 'ok
        VGraf(463) = 21 'ok
        VGraf(464) = 22 'ok
        VGraf(465) = 22 'ok
        VGraf(466) = 23 'ok
        VGraf(467) = 23 'ok
        VGraf(468) = 24 'ok
        VGraf(469) = 24 'ok
        VGraf(470) = 25 'ok
        VGraf(471) = 25 'ok
        VGraf(472) = 26 'ok
        VGraf(473) = 26 'ok
        VGraf(474) = 27 'ok
        VGraf(475) = 27 'ok
        VGraf(476) = 28 'ok
        VGraf(477) = 28 'ok
        VGraf(478) = 29 'ok
        VGraf(479) = 29 'ok
        VGraf(480) = 30 'ok
        VGraf(481) = 30 'ok
        VGraf(482) = 31 'ok
        VGraf(483) = 31 'ok
        VGraf(484) = 32 'ok
        VGraf(485) = 32 'ok
        VGraf(486) = 33 'ok
        VGraf(487) = 33 'ok
        VGraf(488) = 34 'ok
        VGraf(489) = 34 'ok
        VGraf(490) = 35 'ok
        VGraf(491) = 35 'ok
        VGraf(492) = 36 'ok
        VGraf(493) = 36 'ok
        VGraf(494) = 37 'ok
        VGraf(495) = 37 'ok
        VGraf(496) = 38 'ok
        VGraf(497) = 38 'ok
        VGraf(498) = 39 'ok
        VGraf(499) = 39 'ok
        VGraf(500) = 40 'ok
        VGraf(501) = 40 'ok
        VGraf(502) = 41 'ok
        VGraf(503) = 41 'ok
        VGraf(504) = 42 'ok
        VGraf(505) = 42 'ok
        VGraf(506) = 43 'ok
        VGraf(507) = 43 'ok
        VGraf(508) = 44 'ok
        VGraf(509) = 44 'ok
        VGraf(510) = 45 'ok
        VGraf(511) = 45 'ok
        VGraf(512) = 46 'ok
        VGraf(513) = 46 'ok
        VGraf(514) = 47 'ok
        VGraf(515) = 47 'ok
        VGraf(516) = 48 'ok
        VGraf(517) = 48 'ok
        VGraf(518) = 49 'ok
        VGraf(519) = 49 'ok
        VGraf(520) = 50 'ok
        VGraf(521) = 50 'ok
        VGraf(522) = 51 'ok
        VGraf(523) = 51 'ok
        VGraf(524) = 52 'ok
        VGraf(525) = 53 'ok
        VGraf(526) = 53 'ok
        VGraf(527) = 53 'ok
        VGraf(528) = 54 'ok
        VGraf(529) = 54 'ok
        VGraf(530) = 55 'ok
        VGraf(531) = 55 'ok
        VGraf(532) = 56 'ok
        VGraf(533) = 56 'ok
        VGraf(534) = 57 'ok
        VGraf(535) = 57 'ok
        VGraf(536) = 58 'ok
        VGraf(537) = 58 'ok
        VGraf(538) = 59 'ok
        VGraf(539) = 59 'ok
        VGraf(540) = 60 'ok
        VGraf(541) = 60 'ok
        VGraf(542) = 61 'ok
        VGraf(543) = 61 'ok
        VGraf(544) = 62 'ok
        VGraf(545) = 63 'ok
        VGraf(546) = 63 'ok
        VGraf(547) = 63 'ok
        VGraf(548) = 64 'ok
        VGraf(549) = 64 'ok
        VGraf(550) = 65 'ok
        VGraf(551) = 65 'ok
        VGraf(552) = 66 'ok
        VGraf(553) = 66 'ok
        VGraf(554) = 67 'ok
        VGraf(555) = 67 'ok
        VGraf(556) = 68 'ok
        VGraf(557) = 68 'ok
        VGraf(558) = 69 'ok
        VGraf(559) = 69 'ok
        VGraf(560) = 70 'ok
        VGraf(561) = 70 'ok
        VGraf(562) = 71 'ok
        VGraf(563) = 71 'ok
        VGraf(564) = 72 'ok
        VGraf(565) = 72 'ok
        VGraf(566) = 73
        VGraf(567) = 73
        VGraf(568) = 74
        VGraf(569) = 74
        VGraf(570) = 75
        VGraf(571) = 75
        VGraf(572) = 76
        VGraf(573) = 76
        VGraf(574) = 77
        VGraf(575) = 77
        VGraf(576) = 78
        VGraf(577) = 78
        VGraf(578) = 79
        VGraf(579) = 79
        VGraf(580) = 80
        VGraf(581) = 80
        VGraf(582) = 81
        VGraf(583) = 81
        VGraf(584) = 82
        VGraf(585) = 82
        VGraf(586) = 83
        VGraf(587) = 83
        VGraf(588) = 84
        VGraf(589) = 84
        VGraf(590) = 85
        VGraf(591) = 85
        VGraf(592) = 86
        VGraf(593) = 86
        VGraf(594) = 87
        VGraf(595) = 87
        VGraf(596) = 88
        VGraf(597) = 88
        VGraf(598) = 89
        VGraf(599) = 89
        VGraf(600) = 90
        VGraf(601) = 90
        VGraf(602) = 91
        VGraf(603) = 91
        VGraf(604) = 92
        VGraf(605) = 92
        VGraf(606) = 93
        VGraf(607) = 93
        VGraf(608) = 94
        VGraf(609) = 94
        VGraf(610) = 95
        VGraf(611) = 95
        VGraf(612) = 96
        VGraf(613) = 96
        VGraf(614) = 97
        VGraf(615) = 97
        VGraf(616) = 98
        VGraf(617) = 98
        VGraf(618) = 99
        VGraf(619) = 99
        VGraf(620) = 100
        VGraf(621) = 100
        VGraf(622) = 100
        VGraf(623) = 100
        VGraf(624) = 100
        VGraf(625) = 100
        VGraf(626) = 100
        VGraf(627) = 100
        VGraf(628) = 100
        VGraf(629) = 100
        VGraf(630) = 100
        VGraf(631) = 100
        VGraf(632) = 100
        VGraf(633) = 100
        VGraf(634) = 100
        VGraf(635) = 100
        VGraf(636) = 100
        VGraf(637) = 100
        VGraf(638) = 100
        VGraf(639) = 100
        VGraf(640) = 100
    End Sub
    ''' <summary>
    ''' Fills the 24 V table for indices 210 to 320 (21.0 to 32.0 V) on the same 1 to 100 scale, and
    ''' from 310 upward the value is 100. Where an index is written twice the later value stands,
    ''' for example VGraf(211) ends at 2 and VGraf(262) at 53. So 25.0 V gives index 250, level 40,
    ''' 80 px above the bottom.
    ''' </summary>
    Public Sub VOLT_BATTERIA_PER_DINAMICO_24()
        VGraf(210) = 1 'ok
        VGraf(210) = 1
        VGraf(211) = 1
        VGraf(211) = 2
        VGraf(212) = 2
        VGraf(212) = 3
        VGraf(213) = 3
        VGraf(213) = 4
        VGraf(214) = 4
        VGraf(214) = 5
        VGraf(215) = 5
        VGraf(215) = 5
        VGraf(216) = 6
        VGraf(216) = 6
        VGraf(217) = 7
        VGraf(217) = 7
        VGraf(218) = 8
        VGraf(218) = 8
        VGraf(219) = 9
        VGraf(219) = 9
        VGraf(220) = 10
        VGraf(220) = 10
        VGraf(221) = 11
        VGraf(221) = 11
        VGraf(222) = 12
        VGraf(222) = 12
        VGraf(223) = 13
        VGraf(223) = 13
        VGraf(224) = 14
        VGraf(224) = 14
        VGraf(225) = 15
        VGraf(225) = 15
        VGraf(226) = 16
        VGraf(226) = 16
        VGraf(227) = 17
        VGraf(227) = 17
        VGraf(228) = 18
        VGraf(228) = 18
        VGraf(229) = 19
        VGraf(229) = 19
        VGraf(230) = 20
        VGraf(230) = 20
        VGraf(231) = 21
        VGraf(231) = 21
        VGraf(232) = 22
        VGraf(232) = 22
        VGraf(233) = 23
        VGraf(233) = 23
        VGraf(234) = 24
        VGraf(234) = 24
        VGraf(235) = 25
        VGraf(235) = 25
        VGraf(236) = 26
        VGraf(236) = 26
        VGraf(237) = 27
        VGraf(237) = 27
        VGraf(238) = 28
        VGraf(238) = 28
        VGraf(239) = 29
        VGraf(239) = 29
        VGraf(240) = 30
        VGraf(240) = 30
        VGraf(241) = 31
        VGraf(241) = 31
        VGraf(242) = 32
        VGraf(242) = 32
        VGraf(243) = 33
        VGraf(243) = 33
        VGraf(244) = 34
        VGraf(244) = 34
        VGraf(245) = 35
        VGraf(245) = 35
        VGraf(246) = 36
        VGraf(246) = 36
        VGraf(247) = 37
        VGraf(247) = 37
        VGraf(248) = 38
        VGraf(248) = 38
        VGraf(249) = 39
        VGraf(249) = 39
        VGraf(250) = 40
        VGraf(250) = 40
        VGraf(251) = 41
        VGraf(251) = 41
        VGraf(252) = 42
        VGraf(252) = 42
        VGraf(253) = 43
        VGraf(253) = 43
        VGraf(254) = 44
        VGraf(254) = 44
        VGraf(255) = 45
        VGraf(255) = 45
        VGraf(256) = 46
        VGraf(256) = 46
        VGraf(257) = 47
        VGraf(257) = 47
        VGraf(258) = 48
        VGraf(258) = 48
        VGraf(259) = 49
        VGraf(259) = 49
        VGraf(260) = 50
        VGraf(260) = 50
        VGraf(261) = 51
        VGraf(261) = 51
        VGraf(262) = 52
        VGraf(262) = 53
        VGraf(263) = 53
        VGraf(263) = 53
        VGraf(264) = 54
        VGraf(264) = 54
        VGraf(265) = 55
        VGraf(265) = 55
        VGraf(266) = 56
        VGraf(266) = 56
        VGraf(267) = 57
        VGraf(267) = 57
        VGraf(268) = 58
        VGraf(268) = 58
        VGraf(269) = 59
        VGraf(269) = 59
        VGraf(270) = 60
        VGraf(270) = 60
        VGraf(271) = 61
        VGraf(271) = 61
        VGraf(272) = 62
        VGraf(272) = 63
        VGraf(273) = 63
        VGraf(273) = 63
        VGraf(274) = 64
        VGraf(274) = 64
        VGraf(275) = 65
        VGraf(275) = 65
        VGraf(276) = 66
        VGraf(276) = 66
        VGraf(277) = 67
        VGraf(277) = 67
        VGraf(278) = 68
        VGraf(278) = 68
        VGraf(279) = 69
        VGraf(279) = 69
        VGraf(280) = 70
        VGraf(280) = 70
        VGraf(281) = 71
        VGraf(281) = 71
        VGraf(282) = 72
        VGraf(282) = 72
        VGraf(283) = 73
        VGraf(283) = 73
        VGraf(284) = 74
        VGraf(284) = 74
        VGraf(285) = 75
        VGraf(285) = 75
        VGraf(286) = 76
        VGraf(286) = 76
        VGraf(287) = 77
        VGraf(287) = 77
        VGraf(288) = 78
        VGraf(288) = 78
        VGraf(289) = 79
        VGraf(289) = 79
        VGraf(290) = 80
        VGraf(290) = 80
        VGraf(291) = 81
        VGraf(291) = 81
        VGraf(292) = 82
        VGraf(292) = 82
        VGraf(293) = 83
        VGraf(293) = 83
        VGraf(294) = 84
        VGraf(294) = 84
        VGraf(295) = 85
        VGraf(295) = 85
        VGraf(296) = 86
        VGraf(296) = 86
        VGraf(297) = 87
        VGraf(297) = 87
        VGraf(298) = 88
        VGraf(298) = 88
        VGraf(299) = 89
        VGraf(299) = 89
        VGraf(300) = 90
        VGraf(300) = 90
        VGraf(301) = 91
        VGraf(301) = 91
        VGraf(302) = 92
        VGraf(302) = 92
        VGraf(303) = 93
        VGraf(303) = 93
        VGraf(304) = 94
        VGraf(304) = 94
        VGraf(305) = 95
        VGraf(305) = 95
        VGraf(306) = 96
        VGraf(306) = 96
        VGraf(307) = 97
        VGraf(307) = 97
        VGraf(308) = 98
        VGraf(308) = 98
        VGraf(309) = 99
        VGraf(309) = 99
        VGraf(310) = 100
        VGraf(310) = 100
        VGraf(311) = 100
        VGraf(311) = 100
        VGraf(312) = 100
        VGraf(312) = 100
        VGraf(313) = 100
        VGraf(313) = 100
        VGraf(314) = 100
        VGraf(314) = 100
        VGraf(315) = 100
        VGraf(315) = 100
        VGraf(316) = 100
        VGraf(316) = 100
        VGraf(317) = 100
        VGraf(317) = 100
        VGraf(318) = 100
        VGraf(318) = 100
        VGraf(319) = 100
        VGraf(319) = 100
        VGraf(320) = 100
    End Sub
    ''' <summary>
    ''' Fills the 12 V table, starting at index 105 (10.5 V). Where an index is written twice the
    ''' later value stands, so 12.0 V gives index 120, level 15, a row 30 px above the bottom.
    ''' </summary>
    Public Sub VOLT_BATTERIA_PER_DINAMICO_12()
        VGraf(105) = 1 'ok
        VGraf(105) = 1
        VGraf(106) = 1
        VGraf(106) = 2
        VGraf(107) = 2
        VGraf(107) = 3
        VGraf(108) = 3
        VGraf(108) = 4
        VGraf(109) = 4
        VGraf(109) = 5
        VGraf(110) = 5
        VGraf(110) = 5
        VGraf(111) = 6
        VGraf(111) = 6
        VGraf(112) = 7
        VGraf(112) = 7
        VGraf(113) = 8
        VGraf(113) = 8
        VGraf(114) = 9
        VGraf(114) = 9
        VGraf(115) = 10
        VGraf(115) = 10
        VGraf(116) = 11
        VGraf(116) = 11
        VGraf(117) = 12
        VGraf(117) = 12
        VGraf(118) = 13
        VGraf(118) = 13
        VGraf(119) = 14
        VGraf(119) = 14
        VGraf(120) = 15
        VGraf(120) = 15
        VGraf(121) = 16
        VGraf(121) = 16
        VGraf(122) = 17
        VGraf(122) = 17
        VGraf(123) = 18
        VGraf(123) = 18
        VGraf(124) = 19
        VGraf(124) = 19
        VGraf(125) = 20
        VGraf(125) = 20
        VGraf(126) = 21
        VGraf(126) = 21
        VGraf(227) = 22
        VGraf(127) = 22
        VGraf(128) = 23
        VGraf(128) = 23
        VGraf(129) = 24
        VGraf(129) = 24
        VGraf(130) = 25
        VGraf(130) = 25
        VGraf(131) = 26
        VGraf(131) = 26
        VGraf(132) = 27
        VGraf(132) = 27
        VGraf(133) = 28
        VGraf(133) = 28
        VGraf(134) = 29
        VGraf(134) = 29
        VGraf(135) = 30
        VGraf(135) = 30
        VGraf(136) = 31
        VGraf(136) = 31
        VGraf(137) = 32
        VGraf(137) = 32
        VGraf(138) = 33
        VGraf(138) = 33
        VGraf(139) = 34
        VGraf(139) = 34
        VGraf(140) = 35
        VGraf(140) = 35
        VGraf(141) = 36
        VGraf(141) = 36
        VGraf(142) = 37
        VGraf(142) = 37
        VGraf(143) = 38
        VGraf(143) = 38
        VGraf(144) = 39
        VGraf(144) = 39
        VGraf(145) = 40
        VGraf(145) = 40
        VGraf(146) = 41
        VGraf(146) = 41
        VGraf(147) = 42
        VGraf(147) = 42
        VGraf(148) = 43
        VGraf(148) = 43
        VGraf(149) = 44
        VGraf(149) = 44
        VGraf(150) = 45
        VGraf(150) = 45
        VGraf(151) = 46
        VGraf(151) = 46
        VGraf(152) = 47
        VGraf(152) = 47
        VGraf(153) = 48
        VGraf(153) = 48
        VGraf(154) = 49
        VGraf(154) = 49
        VGraf(155) = 50
        VGraf(155) = 50
        VGraf(156) = 51
        VGraf(156) = 51
        VGraf(157) = 52
        VGraf(157) = 53
        VGraf(158) = 53
        VGraf(158) = 53
        VGraf(159) = 54
        VGraf(159) = 54
        VGraf(160) = 55

        ' From index 265 to 320 every entry written in this block is set to 100, the top of the
        ' scale.
        VGraf(265) = 100
        VGraf(266) = 100
        VGraf(266) = 100
        VGraf(267) = 100
        VGraf(267) = 100
        VGraf(268) = 100
        VGraf(268) = 100
        VGraf(269) = 100
        VGraf(269) = 100
        VGraf(270) = 100
        VGraf(270) = 100
        VGraf(271) = 100
        VGraf(271) = 100
        VGraf(272) = 100
        VGraf(272) = 100
        VGraf(273) = 100
        VGraf(273) = 100
        VGraf(274) = 100
        VGraf(274) = 100
        VGraf(275) = 100
        VGraf(275) = 100
        VGraf(276) = 100
        VGraf(276) = 100
        VGraf(277) = 100
        VGraf(277) = 100
        VGraf(278) = 100
        VGraf(278) = 100
        VGraf(279) = 100
        VGraf(279) = 100
        VGraf(280) = 100
        VGraf(280) = 100
        VGraf(281) = 100
        VGraf(281) = 100
        VGraf(282) = 100
        VGraf(282) = 100
        VGraf(283) = 100
        VGraf(283) = 100
        VGraf(284) = 100
        VGraf(284) = 100
        VGraf(285) = 100
        VGraf(285) = 100
        VGraf(286) = 100
        VGraf(286) = 100
        VGraf(287) = 100
        VGraf(287) = 100
        VGraf(288) = 100
        VGraf(288) = 100
        VGraf(289) = 100
        VGraf(289) = 100
        VGraf(290) = 100
        VGraf(290) = 100
        VGraf(291) = 100
        VGraf(291) = 100
        VGraf(292) = 100
        VGraf(292) = 100
        VGraf(293) = 100
        VGraf(293) = 100
        VGraf(294) = 100
        VGraf(294) = 100
        VGraf(295) = 100
        VGraf(295) = 100
        VGraf(296) = 100
        VGraf(296) = 100
        VGraf(297) = 100
        VGraf(297) = 100
        VGraf(298) = 100
        VGraf(298) = 100
        VGraf(299) = 100
        VGraf(299) = 100
        VGraf(300) = 100
        VGraf(300) = 100
        VGraf(301) = 100
        VGraf(301) = 100
        VGraf(302) = 100
        VGraf(302) = 100
        VGraf(303) = 100
        VGraf(303) = 100
        VGraf(304) = 100
        VGraf(304) = 100
        VGraf(305) = 100
        VGraf(305) = 100
        VGraf(306) = 100
        VGraf(306) = 100
        VGraf(307) = 100
        VGraf(307) = 100
        VGraf(308) = 100
        VGraf(308) = 100
        VGraf(309) = 100
        VGraf(309) = 100
        VGraf(310) = 100
        VGraf(310) = 100
        VGraf(311) = 100
        VGraf(311) = 100
        VGraf(312) = 100
        VGraf(312) = 100
        VGraf(313) = 100
        VGraf(313) = 100
        VGraf(314) = 100
        VGraf(314) = 100
        VGraf(315) = 100
        VGraf(315) = 100
        VGraf(316) = 100
        VGraf(316) = 100
        VGraf(317) = 100
        VGraf(317) = 100
        VGraf(318) = 100
        VGraf(318) = 100
        VGraf(319) = 100
        VGraf(319) = 100
        VGraf(320) = 100
    End Sub
    ''' <summary>
    ''' Rewrites the axis labels to match the configured scales. A 2 or 10 kW full scale relabels
    ''' the kW marks and the current marks; any other value keeps the labels already on the form.
    ''' Each matching call also moves lblCorCar60 down by one more pixel. A 24 or 12 V system
    ''' relabels the voltage marks; 48 V keeps the existing ones.
    ''' </summary>
    Public Sub SCALA_GRAFICO_DINAMICO()
        If FondoScalaGraDin_kW = 2 Then lblKw_1.Text = "0.5" : lblKw_2.Text = "1" : lblKw_3.Text = "1.5" : lblKw_4.Text = "2" : lblKw_5.Text = "2.5" : lblCorCar20.Text = "10" : lblCorCar60.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular) : lblCorCar60.Top = lblCorCar60.Top + 1 : lblCorCar60.Text = "30" : lblCorCar100.Text = "50"
        If FondoScalaGraDin_kW = 10 Then lblKw_1.Text = "2" : lblKw_2.Text = "4" : lblKw_3.Text = "6" : lblKw_4.Text = "8" : lblKw_5.Text = "10" : lblCorCar20.Text = "40" : lblCorCar60.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular) : lblCorCar60.Top = lblCorCar60.Top + 1 : lblCorCar60.Text = "120" : lblCorCar100.Text = "200"
        If ImpiantoVoltInverter = "24" Then lblVolt_42.Text = "21" : lblVolt_44.Text = "22" : lblVolt_46.Text = "23" : lblVolt_48.Text = "24" : lblVolt_50.Text = "25" : lblVolt_52.Text = "26" : lblVolt_54.Text = "27" : lblVolt_56.Text = "28" : lblVolt_58.Text = "29" : lblVolt_60.Text = "30" : lblVolt_62.Text = "31"
        If ImpiantoVoltInverter = "12" Then lblVolt_42.Text = "10" : lblVolt_44.Text = "11" : lblVolt_46.Text = "12" : lblVolt_48.Text = "13" : lblVolt_50.Text = "14" : lblVolt_52.Text = "15" : lblVolt_54.Text = "15" : lblVolt_56.Text = "15" : lblVolt_58.Text = "15" : lblVolt_60.Text = "15" : lblVolt_62.Text = "15"
    End Sub
End Class
