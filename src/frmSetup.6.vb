Imports System.Net
Imports System.IO
Imports System.IO.Ports
Imports System.Globalization
Imports Finisar.SQLite

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setup-form logic that saves settings to the SQLite configuration database, opens child
    ''' forms, scans serial ports for a BMV device, reads the subscription expiry from a remote text
    ''' file, switches between three settings pages and validates a restart time. Most checkbox and
    ''' text handlers copy a control value into a shared variable and then call a REGISTRA_ routine
    ''' that writes it. Several handlers test Provenienza so that values set while loading (by a
    ''' LEGGI_CONFIGURAZIONE_ routine) are not written straight back. The buttons that open child
    ''' forms dim and disable this form first, and none of these handlers re-enables it.
    ''' BMV_CERCA_SERIALE walks the port names in cmbBMV_SerialiDisponibili, reads lines until one
    ''' contains "FW", then cuts model and firmware out of the collected text.
    ''' </summary>
    Sub REGISTRA_BACKUP_ABILITATO()
        ' Each call puts a new connection in the shared SQ_CON_CONF field, and the Finally closes
        ' it whether the update succeeds or fails, so no connection is left open after an error.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT BackUpAbilitato FROM BACKUP;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' BackUpAbilitato is joined into the SQL as a bare number, the CheckState set by
            ' chkBackUpAbilitato_CheckedChanged: 0 unchecked, 1 checked, 2 indeterminate. Only the
            ' row with Id 1 is changed.
            SQ_CMD_CONF.CommandText = "UPDATE BACKUP SET BackUpAbilitato = " & BackUpAbilitato & " "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are shown with the current time and the message instead of being rethrown, so
            ' the caller carries on as if the write had happened.
            MessageBox.Show("Errore su registra BackUpAbilitato" & ControlChars.NewLine &
                            Now & ControlChars.NewLine &
                            ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) = True Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    Sub REGISTRA_BACKUP_PATH()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT BackUpPath FROM BACKUP;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' Single quotes are doubled so that a path such as D:\it's becomes 'D:\it''s' in the
            ' SQL literal instead of ending the string early.
            SQ_CMD_CONF.CommandText = "UPDATE BACKUP SET BackUpPath = '" & Replace(BackUpPath, "'", "''") & "' "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra BackUpPath" & ControlChars.NewLine &
                            Now & ControlChars.NewLine &
                            ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) = True Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until frmProConAdd closes. The Show calls in the other button handlers
    ''' return at once and leave this form disabled behind the child.
    ''' </summary>
    Private Sub btnProconAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProconAdd.Click
        Opacity = 0.7
        Enabled = False
        frmProConAdd.ShowDialog()
    End Sub

    Private Sub btnImpianto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpianto.Click
        Opacity = 0.7
        Enabled = False
        frmImpianto.Show()
    End Sub

    Private Sub btnEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEqual.Click
        Opacity = 0.7
        Enabled = False
        frmEQ.Show()
    End Sub

    Private Sub chkBMV_Abilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBMV_Abilitato.CheckedChanged
        ' CheckState becomes a number here (Unchecked 0, Checked 1). There is no Provenienza
        ' guard, so any change, including one made from code, writes the serial configuration at
        ' once.
        BMV_Abilitato = chkBMV_Abilitato.CheckState
        REGISTRA_CONFIGURAZIONE_BMV_SERIALE()
    End Sub

    Private Sub chkLITIO_Abilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLITIO_Abilitato.CheckedChanged
        LITIO_Abilitato = chkLITIO_Abilitato.CheckState
        REGISTRA_CONFIGURAZIONE_LITIO_SERIALE()
    End Sub


    Private Sub chkPYL_Abilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPYL_Abilitato.CheckedChanged
        PYL_Abilitato = chkPYL_Abilitato.CheckState
        REGISTRA_CONFIGURAZIONE_PYL_SERIALE()
    End Sub

    ''' <summary>
    ''' Opens each listed port in turn and reads lines until one contains "FW". It keeps the port
    ''' name and then parses model and firmware from everything read on that port.
    ''' </summary>
    Private Sub BMV_CERCA_SERIALE()
        Dim RisultatoDaSeriale As String
        Dim TrovatoBMV_cerca As Boolean = True

        lblBMV_B1_BMV.Text = ""
        lblBMV_B1_FW.Text = ""
        lblBMV_Com.Text = EticMess(1)
        btnBMW_Esci.Text = EticGiorno(3)
        btnBMW_Esci.Visible = False
        pb_BMV_RicercaCom.Visible = True
        lblBMV_SerialeGiro.Visible = True
        ' The bar's range is 0 to QtySeriali - 1, with one Increment per port, so with 4 ports it
        ' runs 0 to 3.
        pb_BMV_RicercaCom.Maximum = QtySeriali - 1
        Dim TrovatoBMV As Boolean
        Dim LetturaSeriale As String
        ' Shrinks the form and centres the search panel. Example: a 300-wide panel gets Left = 370
        ' - 150 = 220. btnBMW_Esci_Click later restores the taller size.
        Me.Width = 740
        Me.Height = 575
        pnlBMV_Cerca.Left = (Me.Width / 2) - (pnlBMV_Cerca.Width / 2)
        pnlBMV_Cerca.Top = (Me.Height / 2) - (pnlBMV_Cerca.Height / 2)
        pnlBMV_Cerca.Visible = True : pnlBMV_Cerca.BringToFront()
        Dim NumeroCom As String
        ' This flag carries over between iterations of the For loop. It becomes True when a port
        ' opens and is reset only by the read Catch. After a device is found, later iterations
        ' neither open nor read a port; they only advance the bar and call Close.
        Dim ok_MSComSeriale As Boolean = False
        '-------------------------------------------------------------STRINGA COM PER RICERCA FW e BMV ( )-------------------------------------------------------------------
        For X As Double = 0 To CDbl(QtySeriali) - 1
            ' If Open throws, X is moved on inside the loop, which also moves the For counter, and
            ' the next port is tried. If the last port fails, the search stops with the panel
            ' still shown and only the exit button made visible.
            Do Until ok_MSComSeriale = True
                Try
                    NumeroCom = cmbBMV_SerialiDisponibili.Items.Item(X)
                    If MSCommBMV_CERCA.IsOpen = False Then
                        With MSCommBMV_CERCA
                            .PortName = NumeroCom
                            ' Each candidate port is opened at 19200 baud, 8 data bits, no parity
                            ' and one stop bit. The 1500 ms read timeout limits how long a silent
                            ' port is waited on before ReadLine throws and the Catch below moves
                            ' on.
                            .BaudRate = 19200
                            .DataBits = 8
                            .Parity = IO.Ports.Parity.None
                            .StopBits = IO.Ports.StopBits.One
                            .ReadTimeout = 1500
                        End With

                        MSCommBMV_CERCA.Open()
                        ok_MSComSeriale = True
                    End If
                Catch ex As Exception
                    Debug.Print("seriale già utilizzata - non buona per BMV")
                    ok_MSComSeriale = False
                    If X >= QtySeriali - 1 Then
                        MsgBox("non ci sono seriali disponibili per BMV")
                        btnBMW_Esci.Visible = True
                        Exit Sub
                    End If
                    X += 1

                End Try
            Loop

            pb_BMV_RicercaCom.Increment(1)
            lblBMV_SerialeGiro.Text = NumeroCom
            Try
                While TrovatoBMV_cerca = True
                    ' ReadLine removes the newline but keeps tabs and carriage returns. Lines are
                    ' joined with no separator, and the parsing below strips the tabs and CRs.
                    LetturaSeriale = MSCommBMV_CERCA.ReadLine()
                    If LetturaSeriale Is Nothing Then
                        Exit While
                    Else
                        RisultatoDaSeriale += LetturaSeriale
                        ' The first line containing "FW" ends reading on this port and records its
                        ' name as the BMV port.
                        If LetturaSeriale.Contains("FW") = True Then

                            Debug.Print("<----------BMW TROVATO SU " & NumeroCom & " ----------->")
                            RisultatoDaSeriale &= vbCrLf
                            System.Threading.Thread.Sleep(10)
                            TrovatoBMV_cerca = False
                            TrovatoBMV = True
                            BMV_NumeroComStringa = NumeroCom
                        End If
                        LetturaSeriale = ""
                    End If
                End While
            Catch
                Debug.Print(NumeroCom & " - BMV non presente")
                ok_MSComSeriale = False

            End Try
            MSCommBMV_CERCA.Close()
        Next
        btnBMW_Esci.Visible = True
        lblBMV_SerialeGiro.Visible = False
        If TrovatoBMV = True Then
            Dim TST7 As String = RisultatoDaSeriale
            ' Tabs and CRs are removed, so "BMV" followed by a tab and a value becomes "BMV"
            ' joined directly to the value. InStr is 1-based: if "BMV" starts at 0-based 10, InStr
            ' gives 11, and Substring(13, 3) takes the three characters just after it. A value
            ' shorter than three characters makes Substring throw.
            If TST7.Contains("BMV" & vbTab) = True Then
                Dim Modello_B1_B1_LEFT As String
                Dim Modello_B1_B1_RIGHT As String
                Dim Modello_B1_B1_Len As Integer = 3
                Dim Modello_B1_TEST7 As String

                Modello_B1_TEST7 = RisultatoDaSeriale

                Modello_B1_TEST7 = RisultatoDaSeriale.Replace(vbTab, "")
                Modello_B1_TEST7 = Modello_B1_TEST7.Replace(vbCr, "")

                Modello_B1_B1_LEFT = Modello_B1_TEST7.Substring(0, Modello_B1_B1_Len)

                Dim Modello_B1 As String
                Dim Modello_B1_Index As Integer = InStr(Modello_B1_TEST7, "BMV")
                Modello_B1 = Modello_B1_TEST7.Substring(Modello_B1_Index + 2, 3)

                B1_BMV = Modello_B1
            End If
            ' Same scheme for firmware: if "FW" starts at 0-based 20, InStr gives 21, and
            ' Substring(22, 4) takes the four characters right after "FW".
            If TST7.Contains("FW" & vbTab) = True Then
                Dim FW_B1_B1_LEFT As String
                Dim FW_B1_B1_RIGHT As String
                Dim FW_B1_B1_Len As Integer = 2
                Dim FW_B1_TEST7 As String

                FW_B1_TEST7 = RisultatoDaSeriale
                FW_B1_TEST7 = RisultatoDaSeriale.Replace(vbTab, "")
                FW_B1_TEST7 = FW_B1_TEST7.Replace(vbCr, "")

                FW_B1_B1_LEFT = FW_B1_TEST7.Substring(0, FW_B1_B1_Len)

                Dim Firmware_B1 As String
                Dim FW_B1_Index As Integer = InStr(FW_B1_TEST7, "FW")
                Firmware_B1 = FW_B1_TEST7.Substring(FW_B1_Index + 1, 4)

                B1_FW = Firmware_B1
                TST7 = ""
                pb_BMV_RicercaCom.Maximum = 0
                TST7 = ""
            End If

            lblBMV_B1_BMV.Text = "Mod." & B1_BMV
            lblBMV_B1_FW.Text = "Firmware " & B1_FW
            lblBMV_Com.Text = EticBMV(56) & " " & BMV_NumeroComStringa
            lblBMV_Com.Refresh()
            pb_BMV_RicercaCom.Visible = False
            txtBMV_NumeroComStringa.Text = BMV_NumeroComStringa

            ' Saves the configuration only after B1_BMV, B1_FW, BMV_NumeroComStringa and the text
            ' box have been set from the search.
            REGISTRA_CONFIGURAZIONE_BMV_SERIALE()
        Else
            lblBMV_B1_FW.Text = "BMV NON TROVATO"
            lblBMV_Com.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBMV_Ricerca.Click
        BMV_CERCA_SERIALE()
    End Sub

    ''' <summary>
    ''' Restores the 770 height used outside the search; BMV_CERCA_SERIALE set 575 while the panel
    ''' is shown.
    ''' </summary>
    Private Sub btnBMW_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBMW_Esci.Click
        pnlBMV_Cerca.Visible = False
        Me.Width = 740
        Me.Height = 770
    End Sub
    ''' <summary>
    ''' Moves the listed forms to the top-left corner and saves those positions. Opacity above 1 is
    ''' clamped to fully opaque, so 100 leaves frmMain fully visible again before this form closes.
    ''' </summary>
    Private Sub cmdResetPosizioneForm_Click(sender As System.Object, e As System.EventArgs) Handles cmdResetPosizioneForm.Click
        frmMain.Top = 0
        frmMain.Left = 0
        frmProCon.Top = 0
        frmProCon.Left = 0
        frmGraDin.Top = 0
        frmGraDin.Left = 0
        frmBMV702.Top = 0
        frmBMV702.Left = 0
        frmPYLONTECH.Top = 0
        frmPYLONTECH.Left = 0

        REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
        frmMain.Enabled = True
        frmMain.Opacity = 100
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs both on checkbox changes and when the IP box loses focus. When the load routine has set
    ''' Provenienza, the first event only clears the flag. Every later event saves both values and
    ''' shows or hides the group box on frmMain.
    ''' </summary>
    Private Sub chkTemprumAbilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTemprumAbilitato.CheckedChanged, txtTemprumIP.LostFocus
        If Provenienza = "LEGGI_CONFIGURAZIONE_TEMPRUM" Then
            Provenienza = ""
        Else
            TemprumAbilitato = chkTemprumAbilitato.CheckState
            TemprumIP = txtTemprumIP.Text
            If TemprumAbilitato = 0 Then
                frmMain.gpbTemprum.Visible = False
            Else
                frmMain.gpbTemprum.Visible = True
            End If
            REGISTRA_CONFIGURAZIONE_TEMPRUM()
        End If
    End Sub

    ''' <summary>
    ''' Same guard and save scheme as the Temprum handler, here for the PluriTemp checkbox and IP
    ''' box.
    ''' </summary>
    Private Sub chkPluriTempAbilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPluriTempAbilitato.CheckedChanged, txtPluriTempIP.LostFocus
        If Provenienza = "LEGGI_CONFIGURAZIONE_PLURITEMP" Then
            Provenienza = ""
        Else
            PluriTempAbilitato = chkPluriTempAbilitato.CheckState
            PluriTempIP = txtPluriTempIP.Text
            If PluriTempAbilitato = 0 Then
                frmMain.gpbPluriTemp.Visible = False
            Else
                frmMain.gpbPluriTemp.Visible = True
            End If
            REGISTRA_CONFIGURAZIONE_PLURITEMP()
        End If

    End Sub

    ''' <summary>
    ''' Downloads the whole response text for SerialNumber and reads two fixed-position yyyy-MM-dd
    ''' fields: characters 15–24 are the expiry and 26–35 the server date. A shorter response makes
    ''' Substring throw and lands in the Catch.
    ''' </summary>
    Public Sub SCADENZA_SOTTOSCRIZIONE()
        Try

            Dim txtIndirizzoScadenzaSottoscrizione As String = ""
            txtIndirizzoScadenzaSottoscrizione += "http://www.subscriptions.example/scadenza/" & SerialNumber & ".txt" & vbCrLf
            SCS("CSdS per il seriale " & SerialNumber)
            Dim InfoClient As New System.Net.WebClient
            Dim ClientStream As IO.Stream = InfoClient.OpenRead(txtIndirizzoScadenzaSottoscrizione)
            Dim reader As New IO.StreamReader(ClientStream)
            DataScadenzaSottoscrizioneRisposta = reader.ReadToEnd()
            txtIndirizzoScadenzaSottoscrizione_VISIBILE = True


            Debug.Print("SCADENZA SOTTOSCRIZIONE DA SERVER : " & DataScadenzaSottoscrizioneRisposta)


            DataScadenzaSottoscrizione = DataScadenzaSottoscrizioneRisposta.Substring(15, 10)

            DataDelServer = DataScadenzaSottoscrizioneRisposta.Substring(26, 10)
            ' Preset to "999". Only the dated branch below replaces it with a computed day count.
            GiorniMancantiAllaScadenza = "999"
            SCS("CSdS 0")
            lblDataScadenzaSottoscrizione.ForeColor = Color.AliceBlue
            lblDataScadenzaSottoscrizione.BackColor = Color.LightBlue

            ' The "9999-99-99" value hides the renewal button and colours the label orange, and
            ' "0000-00-00" shows the button disabled and red. Any other value is parsed and
            ' enables the button, and an enabled button is what triggers the day count below.
            Select Case DataScadenzaSottoscrizione
                Case "9999-99-99"
                    DataScadenzaSottoscrizione = EticSetup(61)
                    btnRinnovoSottoscrizione.Visible = False
                    btnRinnovoSottoscrizione.Enabled = False
                    lblDataScadenzaSottoscrizione.BackColor = Arancio
                    SCS("CSdS 1")
                Case "0000-00-00"
                    DataScadenzaSottoscrizione = EticSetup(62)
                    btnRinnovoSottoscrizione.Visible = True
                    btnRinnovoSottoscrizione.Enabled = False
                    lblDataScadenzaSottoscrizione.BackColor = Rosso
                    SCS("CSdS 2")
                Case Else
                    If DataScadenzaSottoscrizione.Length < 4 Then
                        GiorniMancantiAllaScadenza = -1
                    End If
                    ' ParseExact rejects anything not exactly in yyyy-MM-dd form, and the
                    ' exception goes to the Catch, which reports the file as non-conforming.
                    DataScadenzaSottoscrizione = Date.ParseExact(DataScadenzaSottoscrizione, "yyyy-MM-dd", CultureInfo.CurrentCulture)
                    DataDelServer = Date.ParseExact(DataDelServer, "yyyy-MM-dd", CultureInfo.CurrentCulture)
                    btnRinnovoSottoscrizione.Visible = True
                    btnRinnovoSottoscrizione.Enabled = True

                    SCS("CSdS 3")
            End Select

            lblDataScadenzaSottoscrizione.Text = DataScadenzaSottoscrizione
            If btnRinnovoSottoscrizione.Enabled = True Then
                ' DateDiff with interval "y" counts days between the server date and the expiry.
                ' Example: 30 days apart gives 30. Only 5 to 314 inclusive turn the label violet.
                GiorniMancantiAllaScadenza = DateDiff("y", DataDelServer, DataScadenzaSottoscrizione)
                If GiorniMancantiAllaScadenza > 4 And GiorniMancantiAllaScadenza < 315 Then
                    lblDataScadenzaSottoscrizione.BackColor = Viola
                End If
                Dim dtDeaword As Date = DataScadenzaSottoscrizione
                lblDataScadenzaSottoscrizione.Text = dtDeaword.ToString("d MMMM yyyy", CultureInfo.CurrentCulture)
            End If
            ClientStream.Close()
        Catch ex As Exception
            txtIndirizzoScadenzaSottoscrizione_VISIBILE = False
            ' The WebClient error message contains "404" when the file for this serial is absent,
            ' and only that case is logged as "not available". Any other failure is logged with
            ' its message.
            If InStr(ex.Message, "404") <> 0 Then
                Debug.Print("file scadenza >" & SerialNumber & "< non disponibile")
                SCS("file scadenza >" & SerialNumber & "< non disponibile")
                txtIndirizzoScadenzaSottoscrizione_VISIBILE = False
            Else
                Debug.Print("SCADENZA SOTTOSCRIZIONE DA SERVER InfoClient.OpenRead " & ex.Message & Err.Number)
                SCS("file scadenza >" & SerialNumber & "< non conforme")
                SCS("SCADENZA SOTTOSCRIZIONE DA SERVER InfoClient.OpenRead " & ex.Message & Err.Number)
            End If
        End Try
    End Sub

    Private Sub btnRinnovoSottoscrizione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRinnovoSottoscrizione.Click
        'PROCEDURA RINNOVO SOTTOSCRIZIONE
        Opacity = 0.7
        Enabled = False
        frmSottoscrizione.Show()
    End Sub

    Private Sub BtnUpdate_Click_1(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        'PROCEDURA UPDATE
        Opacity = 0.7
        Enabled = False
        frmUpdate.Show()
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Opacity = 0.7
        Enabled = False
        frmSottoscrizione.Show()
    End Sub
    ''' <summary>
    ''' Rebuilds the combo from scratch each call, so repeated calls don't duplicate entries. Each
    ''' entry starts with a zone name padded with spaces, followed by its offset label.
    ''' </summary>
    Sub POPOLA_TIMEZONESTRINGA()
        cmbTimeZone.Items.Clear()
        cmbTimeZone.Items.Add("Europe/Rome          > GMT+1:00 (Central European Time)")
        cmbTimeZone.Items.Add("Europe/Paris         > GMT+1:00 (Central European Time)")
        cmbTimeZone.Items.Add("Europe/Sofia         > GMT+2:00 (Eastern European Time)")
        cmbTimeZone.Items.Add("America/Chicago      > GMT-6:00 (Central Standard Time)")
        cmbTimeZone.Items.Add("Australia/Melbourne  > GMT+10:00 (Eastern Standard Time)")
        cmbTimeZone.Items.Add("Australia/Perth      > GMT+8:00 (Western Standard Time)")
        cmbTimeZone.Items.Add("Africa/Johannesburg  > GMT+2:00 (South Africa Stnd Time)")
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. On Cancel, SelectedPath keeps the value copied from the
    ''' label, so the same path is saved again.
    ''' </summary>
    Private Sub cmdBackUpPath_Click(sender As System.Object, e As System.EventArgs) Handles cmdBackUpPath.Click
        FolderBrowserDialogBackUp.RootFolder = Environment.SpecialFolder.MyComputer
        FolderBrowserDialogBackUp.SelectedPath = lblBackUpPath.Text
        FolderBrowserDialogBackUp.ShowDialog()
        lblBackUpPath.Text = FolderBrowserDialogBackUp.SelectedPath
        BackUpPath = lblBackUpPath.Text
        REGISTRA_BACKUP_PATH()
    End Sub

    Private Sub cmdBackup_Click(sender As System.Object, e As System.EventArgs) Handles cmdBackup.Click
        BACKUP_DBASE()
    End Sub

    ''' <summary>
    ''' Unlike the Temprum and PluriTemp handlers, this guard does not clear Provenienza. Every
    ''' change is skipped for as long as the flag keeps that value.
    ''' </summary>
    Private Sub chkBackUpAbilitato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBackUpAbilitato.CheckedChanged
        If Provenienza = "LEGGI_CONFIGURAZIONE_BACKUP" Then
            Exit Sub
        End If
        BackUpAbilitato = chkBackUpAbilitato.CheckState
        REGISTRA_BACKUP_ABILITATO()
    End Sub

    ''' <summary>
    ''' Each page handler shows one panel at (15, 50) and hides the other two, so all three pages
    ''' share the same spot on the form.
    ''' </summary>
    Private Sub rdbPagina_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPagina_1.CheckedChanged
        pnlPagina_1.Visible = True
        pnlPagina_2.Visible = False
        pnlPagina_3.Visible = False
        pnlPagina_1.Top = 50
        pnlPagina_1.Left = 15
    End Sub

    Private Sub rdbPagina_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPagina_2.CheckedChanged
        pnlPagina_1.Visible = False
        pnlPagina_2.Visible = True
        pnlPagina_3.Visible = False
        pnlPagina_2.Top = 50
        pnlPagina_2.Left = 15
    End Sub

    Private Sub rdbPagina_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPagina_3.CheckedChanged
        pnlPagina_1.Visible = False
        pnlPagina_2.Visible = False
        pnlPagina_3.Visible = True
        pnlPagina_3.Top = 50
        pnlPagina_3.Left = 15
    End Sub

    ''' <summary>
    ''' Also runs when chkRRM_Abilitato changes, so toggling the checkbox checks the time again
    ''' before both values are saved. For "07:30", hours are Substring(0, 2) = "07" and minutes
    ''' Substring(3, 2) = "30". "7:30" fails the length test, and "24:00" fails the hour test. Both
    ''' reset the box to "01:00" without saving.
    ''' </summary>
    Private Sub txtOrarioRestartRilascioMemoria_LostFocus(sender As Object, e As System.EventArgs) Handles txtOrarioRestartRilascioMemoria.LostFocus, chkRRM_Abilitato.CheckedChanged
        If txtOrarioRestartRilascioMemoria.Text.Length <> 5 Then
            MsgBox("restart date error")
            OrarioRestartRilascioMemoria = "01:00"
            txtOrarioRestartRilascioMemoria.Text = OrarioRestartRilascioMemoria
            Exit Sub
        End If
        Dim TestOre As String = txtOrarioRestartRilascioMemoria.Text.Substring(0, txtOrarioRestartRilascioMemoria.Text.Length - 3)
        Dim TestMinuti As String = txtOrarioRestartRilascioMemoria.Text.Substring(txtOrarioRestartRilascioMemoria.Text.Length - 2, 2)
        ' TestOre and TestMinuti are strings compared with numbers, so VB converts them to
        ' numbers. OrElse makes the IsNumeric checks run first, so a non-numeric part never
        ' reaches the comparison.
        If Not IsNumeric(TestOre) OrElse Not IsNumeric(TestMinuti) OrElse TestOre > 23 OrElse TestMinuti > 59 Then
            MsgBox("restart date error")
            OrarioRestartRilascioMemoria = "01:00"
            txtOrarioRestartRilascioMemoria.Text = OrarioRestartRilascioMemoria
            Exit Sub
        End If
        OrarioRestartRilascioMemoria = txtOrarioRestartRilascioMemoria.Text
        RRM_Abilitato = chkRRM_Abilitato.CheckState
        REGISTRA_CONFIGURAZIONE_RESTART_RILASCIO_MEMORIA()
    End Sub
End Class
