''' <summary>
''' finestra Maschera POP_SLOT
''' </summary>
Public Class frmOrologioSlot

    ''' <summary>
    ''' Runs on open: sizes and centres the window, sets up tooltips, primes both mode buttons,
    ''' applies the translated captions, and then loads the stored hourly plan through
    ''' SITUAZIONE_ATTUALE_POP_SLOT.
    ''' </summary>
    Private Sub frmOrologioSlot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CenterToScreen()

        Me.Text = VersioneCompleta & " - " & EticOrologioSlot(1)
        Me.Width = 675
        Me.Height = 570
        ' Centres the window again, because the first CenterToScreen used the size from before the
        ' width and height were set to 675 by 570.
        CenterToScreen()
        ' ToolTip Setup
        ToolTip.AutoPopDelay = 10000
        ' The delays are in milliseconds: a tooltip appears after 1 second, stays for 10 seconds,
        ' and takes half a second to reappear when moving between controls.
        ToolTip.InitialDelay = 1000
        ToolTip.ReshowDelay = 500

        ' The button text is set to the UTILITY step and the click handler then advances it by
        ' one. Both buttons therefore start on SOL ONLY (green, mode 1) with the matching tooltip,
        ' so hour labels clicked first get mode 1.
        cmdPOP_SLOT_1.Text = "UTILITY   0"
        cmdPOP_SLOT_1_Click(sender, e)
        cmdPOP_SLOT_2.Text = "UTILITY   0"
        cmdPOP_SLOT_2_Click(sender, e)

        ' Captions are applied before the configuration is read, because reading the configuration
        ' may later overwrite each group box text with EticIOT(13).
        ETICHETTE_OROLOGIO_SLOT()

        SITUAZIONE_ATTUALE_POP_SLOT()
    End Sub

    ''' <summary>
    ''' Shows the inverter's current mode, taken from QPIRI_18, on both slot labels, then reloads
    ''' the hourly plan and enable flags from the database. A QPIRI_18 value other than 0, 1 or 2
    ''' leaves both labels unchanged.
    ''' </summary>
    Public Sub SITUAZIONE_ATTUALE_POP_SLOT()
        Select Case QPIRI_18
            Case 0
                lblSituazionePOP_SLOT_1.Text = " UTILITY "
                lblSituazionePOP_SLOT_2.Text = " UTILITY "
            Case 1
                lblSituazionePOP_SLOT_1.Text = " SOL ONLY "
                lblSituazionePOP_SLOT_2.Text = " SOL ONLY "
            Case 2
                lblSituazionePOP_SLOT_1.Text = " SBU "
                lblSituazionePOP_SLOT_2.Text = " SBU "
        End Select
        LEGGI_CONFIGURAZIONE_POP_SLOT()
    End Sub
    Public Sub LEGGI_CONFIGURAZIONE_POP_SLOT()
        Try
            ' The connection, command and reader live in shared fields that the write methods
            ' reuse. Each method opens its own connection and closes it in Finally.
            SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT * FROM POP_SLOT_CONF;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
            While SQ_READ_CONF.Read()

                ' Each row of POP_SLOT_CONF holds one hour, and its Id identifies that hour.
                Dim Indice As Integer = SQ_READ_CONF.Item("Id")

                ' Hour 0 is stored in row 24, the same mapping
                ' REGISTRA_CONFIGURAZIONE_POP_SLOT_STATO uses when writing. This gives Indice a
                ' range of 0 to 23, which matches the label suffixes 00 to 23.
                If Indice = 24 Then Indice = 0
                ' Row 1 also carries the two slot-wide enable flags, besides the state for hour 1.
                If Indice = 1 Then
                    POP_SLOT_1_Abilitato = SQ_READ_CONF.Item("POP_SLOT_1_Abilitato")
                    POP_SLOT_2_Abilitato = SQ_READ_CONF.Item("POP_SLOT_2_Abilitato")
                End If

                POP_SLOT_1_Stato(Indice) = SQ_READ_CONF.Item("POP_SLOT_1_Stato")
                POP_SLOT_2_Stato(Indice) = SQ_READ_CONF.Item("POP_SLOT_2_Stato")
                ' The state code maps to a colour: 0 is Rosso (UTILITY), 1 is VerdeChiaro (SOL
                ' ONLY) and 2 is Giallo (SBU). The buttons and Commandlick use the same mapping,
                ' so colour and state convert both ways. Any other stored code leaves the label
                ' colour as it was.
                Select Case POP_SLOT_1_Stato(Indice)
                    Case 0
                        ' Label names use a two-digit hour. Str puts a leading space before
                        ' non-negative numbers and Trim removes it, so 7 gives "lblPOP_SLOT_1_07"
                        ' through the padded branch, and 15 gives "lblPOP_SLOT_1_15".
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_0" & Trim(Str(Indice))).BackColor = Rosso
                        Else
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_" & Trim(Str(Indice))).BackColor = Rosso
                        End If
                    Case 1
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_0" & Trim(Str(Indice))).BackColor = VerdeChiaro
                        Else
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_" & Trim(Str(Indice))).BackColor = VerdeChiaro
                        End If
                    Case 2
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_0" & Trim(Str(Indice))).BackColor = Giallo
                        Else
                            gpbOraPOP_SLOT_1.Controls("lblPOP_SLOT_1_" & Trim(Str(Indice))).BackColor = Giallo
                        End If
                End Select

                Select Case POP_SLOT_2_Stato(Indice)
                    Case 0
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_0" & Trim(Str(Indice))).BackColor = Rosso
                        Else
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_" & Trim(Str(Indice))).BackColor = Rosso
                        End If
                    Case 1
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_0" & Trim(Str(Indice))).BackColor = VerdeChiaro
                        Else
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_" & Trim(Str(Indice))).BackColor = VerdeChiaro
                        End If
                    Case 2
                        If Indice < 10 Then
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_0" & Trim(Str(Indice))).BackColor = Giallo
                        Else
                            gpbOraPOP_SLOT_2.Controls("lblPOP_SLOT_2_" & Trim(Str(Indice))).BackColor = Giallo
                        End If
                End Select
            End While

        Catch ex As Exception
            ' A failure is logged with a timestamp through SCS. Rows read before the failure keep
            ' their updated states and colours, and the enable flags below are still applied from
            ' whatever values the fields hold.
            SCS("Errore lettura campo configurazione POP_SLOT - " & Now() & " - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
                ' countPOP goes up once for each read in which the connection field is set,
                ' whether or not the read itself succeeded.
                countPOP = countPOP + 1
            End If
        End Try
        ' CheckState takes the stored integer, where 0 means unchecked and 1 means checked. If the
        ' check changes, CheckedChanged fires, rereads both boxes and writes them to row 1, so slot
        ' 2's stored value is kept aside before slot 1's box can overwrite it.
        Dim Slot2Abilitato As Integer = POP_SLOT_2_Abilitato
        chkPOP_SLOT_1_Abilitato.CheckState = POP_SLOT_1_Abilitato
        chkPOP_SLOT_2_Abilitato.CheckState = Slot2Abilitato
        ' A disabled slot shows EticIOT(13) as its group box caption and turns its texts red. An
        ' enabled slot clears the caption and uses dark blue.
        If POP_SLOT_1_Abilitato = 0 Then
            gpbOraPOP_SLOT_1.Text = EticIOT(13)
            lblAM_POP_SLOT_1.ForeColor = Rosso
            chkPOP_SLOT_1_Abilitato.ForeColor = Rosso
            lblTestoPOP_SLOT_1.ForeColor = Rosso
        Else
            gpbOraPOP_SLOT_1.Text = ""
            lblAM_POP_SLOT_1.ForeColor = BluScuro
            chkPOP_SLOT_1_Abilitato.ForeColor = BluScuro
            lblTestoPOP_SLOT_1.ForeColor = BluScuro
        End If
        If POP_SLOT_2_Abilitato = 0 Then
            gpbOraPOP_SLOT_2.Text = EticIOT(13)
            lblAM_POP_SLOT_2.ForeColor = Rosso
            chkPOP_SLOT_2_Abilitato.ForeColor = Rosso
            lblTestoPOP_SLOT_2.ForeColor = Rosso
        Else
            gpbOraPOP_SLOT_2.Text = ""
            lblAM_POP_SLOT_2.ForeColor = BluScuro
            chkPOP_SLOT_2_Abilitato.ForeColor = BluScuro
            lblTestoPOP_SLOT_2.ForeColor = BluScuro
        End If
    End Sub
    Private Sub cmdPOP_SLOT_1_Click(sender As Object, e As EventArgs) Handles cmdPOP_SLOT_1.Click
        ' Each click moves the button one step through UTILITY 0 (red), SOL ONLY 1 (green), SBU 2
        ' (yellow) and back to UTILITY. The text must match these literals exactly, spacing
        ' included, or the click does nothing. The trailing digit equals the state code that
        ' Commandlick stores.
        If (cmdPOP_SLOT_1.Text = "UTILITY   0") Then
            cmdPOP_SLOT_1.Text = "SOL ONLY    1"
            cmdPOP_SLOT_1.BackColor = VerdeChiaro
            ToolTip.SetToolTip(cmdPOP_SLOT_1, EticOrologio(20))

        Else
            If (cmdPOP_SLOT_1.Text = "SOL ONLY    1") Then
                cmdPOP_SLOT_1.Text = "SBU   2"
                cmdPOP_SLOT_1.BackColor = Giallo
                ToolTip.SetToolTip(cmdPOP_SLOT_1, EticOrologio(21))
            Else
                If (cmdPOP_SLOT_1.Text = "SBU   2") Then
                    cmdPOP_SLOT_1.Text = "UTILITY   0"
                    cmdPOP_SLOT_1.BackColor = Rosso
                    ToolTip.SetToolTip(cmdPOP_SLOT_1, EticOrologio(22))
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the slot 1 button. Its colour is what Commandlick copies onto slot 2
    ''' hour labels.
    ''' </summary>
    Private Sub cmdPOP_SLOT_2_Click(sender As Object, e As EventArgs) Handles cmdPOP_SLOT_2.Click
        If (cmdPOP_SLOT_2.Text = "UTILITY   0") Then
            cmdPOP_SLOT_2.Text = "SOL ONLY    1"
            cmdPOP_SLOT_2.BackColor = VerdeChiaro
            ToolTip.SetToolTip(cmdPOP_SLOT_2, EticOrologio(20))

        Else
            If (cmdPOP_SLOT_2.Text = "SOL ONLY    1") Then
                cmdPOP_SLOT_2.Text = "SBU   2"
                cmdPOP_SLOT_2.BackColor = Giallo
                ToolTip.SetToolTip(cmdPOP_SLOT_2, EticOrologio(21))
            Else
                If (cmdPOP_SLOT_2.Text = "SBU   2") Then
                    cmdPOP_SLOT_2.Text = "UTILITY   0"
                    cmdPOP_SLOT_2.BackColor = Rosso
                    ToolTip.SetToolTip(cmdPOP_SLOT_2, EticOrologio(22))
                Else
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The hour labels of both slots: each takes the colour of its own slot's button and writes
    ''' that slot's state for the hour.
    ''' </summary>
    Private Sub Commandlick(sender As Object, e As EventArgs) Handles lblPOP_SLOT_1_00.Click, lblPOP_SLOT_1_01.Click, lblPOP_SLOT_1_02.Click, lblPOP_SLOT_1_03.Click, lblPOP_SLOT_1_04.Click, lblPOP_SLOT_1_05.Click, lblPOP_SLOT_1_06.Click, lblPOP_SLOT_1_07.Click, lblPOP_SLOT_1_08.Click, lblPOP_SLOT_1_09.Click, lblPOP_SLOT_1_10.Click, lblPOP_SLOT_1_11.Click, lblPOP_SLOT_1_12.Click, lblPOP_SLOT_1_13.Click, lblPOP_SLOT_1_14.Click, lblPOP_SLOT_1_15.Click, lblPOP_SLOT_1_16.Click, lblPOP_SLOT_1_17.Click, lblPOP_SLOT_1_18.Click, lblPOP_SLOT_1_19.Click, lblPOP_SLOT_1_20.Click, lblPOP_SLOT_1_21.Click, lblPOP_SLOT_1_22.Click, lblPOP_SLOT_1_23.Click, lblPOP_SLOT_2_00.Click, lblPOP_SLOT_2_01.Click, lblPOP_SLOT_2_02.Click, lblPOP_SLOT_2_03.Click, lblPOP_SLOT_2_04.Click, lblPOP_SLOT_2_05.Click, lblPOP_SLOT_2_06.Click, lblPOP_SLOT_2_07.Click, lblPOP_SLOT_2_08.Click, lblPOP_SLOT_2_09.Click, lblPOP_SLOT_2_10.Click, lblPOP_SLOT_2_11.Click, lblPOP_SLOT_2_12.Click, lblPOP_SLOT_2_13.Click, lblPOP_SLOT_2_14.Click, lblPOP_SLOT_2_15.Click, lblPOP_SLOT_2_16.Click, lblPOP_SLOT_2_17.Click, lblPOP_SLOT_2_18.Click, lblPOP_SLOT_2_19.Click, lblPOP_SLOT_2_20.Click, lblPOP_SLOT_2_21.Click, lblPOP_SLOT_2_22.Click, lblPOP_SLOT_2_23.Click
        ' The hour comes from the last two characters of the clicked label's name, so
        ' "lblPOP_SLOT_2_07" gives "07", which converts to 7. The prefix decides which slot the
        ' label belongs to.
        Dim Stringa As String = CType(sender, Control).Name
        Dim x As Integer = Stringa.Substring(Stringa.Length - 2, 2)
        Dim Slot2 As Boolean = Stringa.StartsWith("lblPOP_SLOT_2_")

        ' An hour whose PCP_Stato is 0 cannot be edited in either slot: an error box is shown and
        ' nothing changes or gets saved.
        If PCP_Stato(x) = 0 Then
            MsgBox(EticOrologio(11), MsgBoxStyle.Critical, EticOrologio(1))
            Exit Sub
        End If
        ' The label takes the current colour of its slot's button, so the hour gets whichever mode
        ' that button is showing now.
        CType(sender, Control).BackColor = If(Slot2, cmdPOP_SLOT_2, cmdPOP_SLOT_1).BackColor

        ' The colour is turned back into the state code for the matching slot, using the same
        ' mapping as the reader: Rosso 0, VerdeChiaro 1, Giallo 2.
        If CType(sender, Control).BackColor = Rosso Then
            If Slot2 Then POP_SLOT_2_Stato(x) = 0 Else POP_SLOT_1_Stato(x) = 0
        End If
        If CType(sender, Control).BackColor = VerdeChiaro Then
            If Slot2 Then POP_SLOT_2_Stato(x) = 1 Else POP_SLOT_1_Stato(x) = 1
        End If
        If CType(sender, Control).BackColor = Giallo Then
            If Slot2 Then POP_SLOT_2_Stato(x) = 2 Else POP_SLOT_1_Stato(x) = 2
        End If
        ' Saves the hour straight away. The write covers both slots' states for that hour, not
        ' only the one that was clicked.
        REGISTRA_CONFIGURAZIONE_POP_SLOT_STATO(x)
    End Sub
    ''' <summary>
    ''' Writes both slots' states for one hour to that hour's row. An index outside 0 to 23 runs no
    ''' update, but the connection is still opened and closed.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_POP_SLOT_STATO(Indice As Integer)
        Try
            SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Hours 1 to 23 are stored in the row whose ID equals the hour.
            If Indice > 0 And Indice < 24 Then
                SQ_CMD_CONF.CommandText = "UPDATE POP_SLOT_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_SLOT_1_Stato = " & POP_SLOT_1_Stato(Indice) & ", "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Stato = " & POP_SLOT_2_Stato(Indice) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = " & CStr(Indice)
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

            ' Hour 0 goes to row 24, mirroring the mapping in LEGGI_CONFIGURAZIONE_POP_SLOT.
            If Indice = 0 Then
                SQ_CMD_CONF.CommandText = "UPDATE POP_SLOT_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_SLOT_1_Stato = " & POP_SLOT_1_Stato(0) & ", "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Stato = " & POP_SLOT_2_Stato(0) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 24"
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_POP_SLOT_STATO --" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stores both enable flags in row 1, the same row the reader takes them from.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_POP_SLOT_ABILITATO()
        Try
            SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "UPDATE POP_SLOT_CONF "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_SLOT_1_Abilitato = " & POP_SLOT_1_Abilitato & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Abilitato = " & POP_SLOT_2_Abilitato & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_POP_SLOT_abilitato --" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both checkboxes. It always reads and saves both, so changing one box
    ''' rewrites the other's stored flag with that box's current value.
    ''' </summary>
    Private Sub chkPOP_SLOT_Abilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkPOP_SLOT_1_Abilitato.CheckedChanged, chkPOP_SLOT_2_Abilitato.CheckedChanged
        ' CheckState is stored as its integer value: 0 for unchecked, 1 for checked, or 2 if a box
        ' is ever indeterminate. The display code below treats any non-zero value as enabled.
        POP_SLOT_1_Abilitato = chkPOP_SLOT_1_Abilitato.CheckState
        POP_SLOT_2_Abilitato = chkPOP_SLOT_2_Abilitato.CheckState
        ' The flags are written before the display updates, so a failed write is logged but the
        ' colours and captions still follow the boxes.
        REGISTRA_CONFIGURAZIONE_POP_SLOT_ABILITATO()
        If POP_SLOT_1_Abilitato = 0 Then
            gpbOraPOP_SLOT_1.Text = EticIOT(13)
            chkPOP_SLOT_1_Abilitato.ForeColor = Rosso
            lblTestoPOP_SLOT_1.ForeColor = Rosso
        Else
            gpbOraPOP_SLOT_1.Text = ""
            chkPOP_SLOT_1_Abilitato.ForeColor = BluScuro
            lblTestoPOP_SLOT_1.ForeColor = BluScuro
        End If
        If POP_SLOT_2_Abilitato = 0 Then
            gpbOraPOP_SLOT_2.Text = EticIOT(13)
            chkPOP_SLOT_2_Abilitato.ForeColor = Rosso
            lblTestoPOP_SLOT_2.ForeColor = Rosso
        Else
            gpbOraPOP_SLOT_2.Text = ""
            chkPOP_SLOT_2_Abilitato.ForeColor = BluScuro
            lblTestoPOP_SLOT_2.ForeColor = BluScuro
        End If
    End Sub

    Private Sub cmdTornaMainDaOrologioSlot_Click(sender As Object, e As EventArgs) Handles cmdTornaMainDaOrologioSlot.Click
        ' The date ranges are saved before leaving. This also rewrites both enable flags in row 1.
        SALVO_CALENDARIO_POP_SLOT()
        ' Returns frmOrologio to full opacity and re-enables it, then closes this window.
        frmOrologio.Opacity = 1
        frmOrologio.Enabled = True
        Me.Close()
    End Sub
    Public Sub ETICHETTE_OROLOGIO_SLOT()
        Me.Text = VersioneCompleta & " - " & EticOrologioSlot(1)
        cmdTornaMainDaOrologioSlot.Text = EticOrologio(1)
        chkPOP_SLOT_1_Abilitato.Text = EticOrologio(4)
        chkPOP_SLOT_2_Abilitato.Text = EticOrologio(4)
        ' The AM and PM labels appear only when NumeroLinguaggio is 1. Language 0 and every other
        ' value hide them.
        Select Case NumeroLinguaggio
            Case 0
                lblAM_POP_SLOT_1.Visible = False
                lblPM_POP_SLOT_1.Visible = False
                lblAM_POP_SLOT_2.Visible = False
                lblPM_POP_SLOT_2.Visible = False
            Case 1
                lblAM_POP_SLOT_1.Visible = True
                lblPM_POP_SLOT_1.Visible = True
                lblAM_POP_SLOT_2.Visible = True
                lblPM_POP_SLOT_2.Visible = True
            Case Else
                lblAM_POP_SLOT_1.Visible = False
                lblPM_POP_SLOT_1.Visible = False
                lblAM_POP_SLOT_2.Visible = False
                lblPM_POP_SLOT_2.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Checks both slots' date ranges and writes them, together with the enable flags, to row 1.
    ''' </summary>
    Public Sub SALVO_CALENDARIO_POP_SLOT()

        Dim StringINI_SLOT_1 As String = DTPickerINI_SLOT_1.Text
        Dim StringEND_SLOT_1 As String = DTPickerEND_SLOT_1.Text
        Dim StringINI_SLOT_2 As String = DTPickerINI_SLOT_2.Text
        Dim StringEND_SLOT_2 As String = DTPickerEND_SLOT_2.Text
        ' Assigning a picker's Text to a Date converts it with the current culture, which is the
        ' same culture the picker used to display it.
        Dim DTP_Ini_1 As Date = DTPickerINI_SLOT_1.Text
        Dim DTP_End_1 As Date = DTPickerEND_SLOT_1.Text
        Dim DTP_Ini_2 As Date = DTPickerINI_SLOT_2.Text
        Dim DTP_End_2 As Date = DTPickerEND_SLOT_2.Text
        ' Each range must start strictly before it ends. If a start date is equal to or later than
        ' its end date, EticProconTot(19) is shown and neither slot is saved.
        If DTP_Ini_1 > DTP_End_1 Or DTP_Ini_1 = DTP_End_1 Then
            MsgBox(EticProconTot(19))
            Exit Sub
        End If
        If DTP_Ini_2 > DTP_End_2 Or DTP_Ini_2 = DTP_End_2 Then
            MsgBox(EticProconTot(19))
            Exit Sub
        End If

        ' The dates are written in year-month-day form with four-digit years and two-digit months
        ' and days. Formatting with en-US keeps the digits and separators fixed, whatever the
        ' culture the machine runs under.
        Dim DTPickerIni_1 As String = Format(DTP_Ini_1.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")
        Dim DTPickerEnd_1 As String = Format(DTP_End_1.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")
        Dim DTPickerIni_2 As String = Format(DTP_Ini_2.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")
        Dim DTPickerEnd_2 As String = Format(DTP_End_2.ToString("yyyy-MM-dd", New System.Globalization.CultureInfo("en-US")), "")

        Try
            SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "UPDATE POP_SLOT_CONF "
            ' Date values are written inside single quotes as text. The enable flags that follow
            ' are written as bare numbers.
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_SLOT_1_Inizio = '" & DTPickerIni_1 & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_1_Fine = '" & DTPickerEnd_1 & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Inizio = '" & DTPickerIni_2 & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Fine = '" & DTPickerEnd_2 & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_1_Abilitato = " & POP_SLOT_1_Abilitato & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "POP_SLOT_2_Abilitato = " & POP_SLOT_2_Abilitato & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            SCS("-- Errore scrittura SALVO_CALENDARIO_POP_SLOT --" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

End Class
