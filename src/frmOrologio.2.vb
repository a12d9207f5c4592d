' Loads and saves the per-slot PCP and POP schedules of the clock form, keeping a SQLite
' configuration database (File_DB_CONF) and coloured labels in step. The LEGGI_ methods read the
' PCP_CONF and POP_CONF tables into the PCP_Stato, PCP_TipoAbilitazione and POP_Stato arrays and
' paint the matching labels. The REGISTRA_ methods write one array slot or flag back to its row.
' All database methods share the fields SQ_CON_CONF, SQ_CMD_CONF and SQ_READ_CONF, opening a new
' connection on each call and closing it in Finally. Rows with Id 1 to 23 map to slots 1 to 23 and
' Id 24 maps to slot 0, in both directions, while Provenienza marks a load in progress so the
' threshold combo handlers skip their checks and writes.
Imports Finisar.SQLite

Partial Public Class frmOrologio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every PCP_CONF row, fills PCP_Stato and PCP_TipoAbilitazione, and recolours the two
    ''' labels of each slot. The row with Id 1 also carries the minimum and maximum thresholds.
    ''' SITUAZIONE_ATTUALE_PCP calls this and clears Provenienza again afterwards.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_PCP()
        ' Marks the load as in progress; cmbPCPMIN_SelectedIndexChanged and
        ' cmbPCPMAX_SelectedIndexChanged exit at once while Provenienza holds exactly this text.
        Provenienza = "LEGGI_CONFIGURAZIONE_PCP"

        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            SQ_CMD_CONF.CommandText = "SELECT * FROM PCP_CONF;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
            While SQ_READ_CONF.Read
                ' Id 24 is stored in slot 0, so Ids 1..24 fill slots 0..23, and the REGISTRA_
                ' methods map slot 0 back to ID 24. Example: Id 24 paints lblPCP00, Id 7 paints
                ' lblPCP07 and Id 15 paints lblPCP15.
                Dim I As Integer = SQ_READ_CONF.Item("Id") : If I = 24 Then I = 0
                If I = 1 Then
                    ' Thresholds are parsed with en-US culture so the dot decimal separator is
                    ' read the same whatever the machine locale. A value that does not parse
                    ' throws, and the Catch below ends the whole loop.
                    PCP_Min_Soglia = Double.Parse(SQ_READ_CONF.Item("PCPMIN_Volt"), New System.Globalization.CultureInfo("en-US"))
                    PCP_Max_Soglia = Double.Parse(SQ_READ_CONF.Item("PCPMAX_Volt"), New System.Globalization.CultureInfo("en-US"))
                    txtPCPMIN.Text = PCP_Min_Soglia.ToString(New System.Globalization.CultureInfo("en-US"))
                    txtPCPMAX.Text = PCP_Max_Soglia.ToString(New System.Globalization.CultureInfo("en-US"))
                    ' Provenienza is cleared here, straight after the thresholds reach the text
                    ' boxes, rather than at the end of the loop.
                    Provenienza = "" 'Non scatta il controllo della soglia incoerente
                End If

                ' States 0 to 3 pick red, light green, magenta or yellow; any other value leaves
                ' the label's colour as it was. Label names are zero-padded to two digits, and
                ' Trim removes the leading space Str adds to non-negative numbers, so slot 5
                ' becomes lblPCP05.
                PCP_Stato(I) = SQ_READ_CONF.Item("PCP_Stato")
                Select Case PCP_Stato(I)
                    Case 0
                        If I < 10 Then
                            gpbOraPCP.Controls("lblPCP0" & Trim(Str(I))).BackColor = Rosso
                        Else
                            gpbOraPCP.Controls("lblPCP" & Trim(Str(I))).BackColor = Rosso
                        End If
                    Case 1
                        If I < 10 Then
                            gpbOraPCP.Controls("lblPCP0" & Trim(Str(I))).BackColor = VerdeChiaro
                        Else
                            gpbOraPCP.Controls("lblPCP" & Trim(Str(I))).BackColor = VerdeChiaro
                        End If
                    Case 2
                        If I < 10 Then
                            gpbOraPCP.Controls("lblPCP0" & Trim(Str(I))).BackColor = Magenta
                        Else
                            gpbOraPCP.Controls("lblPCP" & Trim(Str(I))).BackColor = Magenta
                        End If
                    Case 3
                        If I < 10 Then
                            gpbOraPCP.Controls("lblPCP0" & Trim(Str(I))).BackColor = Giallo
                        Else
                            gpbOraPCP.Controls("lblPCP" & Trim(Str(I))).BackColor = Giallo
                        End If
                End Select

                ' Type 1 shows EticOrologio(12) in white on black and type 2 shows
                ' EticOrologio(13) in black on orange. Other values leave the
                ' lblTipoAbilitazionePCP label untouched.
                PCP_TipoAbilitazione(I) = SQ_READ_CONF.Item("PCP_TipoAbilitazione")
                Select Case PCP_TipoAbilitazione(I)
                    Case 1
                        If I < 10 Then
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).BackColor = Nero
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).ForeColor = Bianco
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).Text = EticOrologio(12)
                        Else
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).BackColor = Nero
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).ForeColor = Bianco
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).Text = EticOrologio(12)
                        End If
                    Case 2
                        If I < 10 Then
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).BackColor = Arancio
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).ForeColor = Nero
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP0" & Trim(Str(I))).Text = EticOrologio(13)
                        Else
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).BackColor = Arancio
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).ForeColor = Nero
                            gpbOraPCP.Controls("lblTipoAbilitazionePCP" & Trim(Str(I))).Text = EticOrologio(13)
                        End If
                End Select
            End While

        Catch ex As Exception
            ' Any failure, such as a control name that does not exist or a bad value, stops
            ' reading at that row; rows read before it keep their updates.
            SCS("Errore lettura campo configurazione PCP - " & ex.Message)
        Finally
            ' countPCP counts each attempt whose connection object was created, even when Open or
            ' the query then failed.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
                countPCP = countPCP + 1
            End If
        End Try
        Provenienza = "" 'Reset della variabile Provenienza
    End Sub

    ''' <summary>
    ''' Loads POP_CONF into POP_Stato and POP_Abilitato and colours each slot's label. It then sets
    ''' the enable checkbox and panel colours from POP_Abilitato. It uses the same Id 24 to slot 0
    ''' mapping as the PCP load but does not set Provenienza.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_POP()
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            SQ_CMD_CONF.CommandText = "SELECT * FROM POP_CONF;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
            While SQ_READ_CONF.Read
                Dim I As Integer = SQ_READ_CONF.Item("Id") : If I = 24 Then I = 0
                ' Only the Id 1 row supplies the enable flag. POP states 0, 1 and 2 pick red,
                ' light green and yellow; other values leave the label's colour unchanged.
                If I = 1 Then POP_Abilitato = SQ_READ_CONF.Item("POP_Abilitato")
                POP_Stato(I) = SQ_READ_CONF.Item("POP_Stato")
                Select Case POP_Stato(I)
                    Case 0
                        If I < 10 Then
                            gpbOraPOP.Controls("lblPOP0" & Trim(Str(I))).BackColor = Rosso
                        Else
                            gpbOraPOP.Controls("lblPOP" & Trim(Str(I))).BackColor = Rosso
                        End If
                    Case 1
                        If I < 10 Then
                            gpbOraPOP.Controls("lblPOP0" & Trim(Str(I))).BackColor = VerdeChiaro
                        Else
                            gpbOraPOP.Controls("lblPOP" & Trim(Str(I))).BackColor = VerdeChiaro
                        End If
                    Case 2
                        If I < 10 Then
                            gpbOraPOP.Controls("lblPOP0" & Trim(Str(I))).BackColor = Giallo
                        Else
                            gpbOraPOP.Controls("lblPOP" & Trim(Str(I))).BackColor = Giallo
                        End If
                End Select
            End While

        Catch ex As Exception
            ' The message carries the current time as well as the exception text.
            SCS("Errore lettura campo configurazione POP" & " - " & Now() & " - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
                ' countPOP counts each attempt whose connection object was created, whether or not
                ' the read succeeded.
                countPOP = countPOP + 1
            End If
        End Try

        ' This runs even after a read failure, using whatever POP_Abilitato held before. Assigning
        ' CheckState fires chkPOP_Abilitato_CheckedChanged when the state changes, which writes
        ' the flag back and may show the popup. The colour block below must stay in step with the
        ' same block in that handler.
        chkPOP_Abilitato.CheckState = POP_Abilitato
        If POP_Abilitato = 0 Then
            gpbOraPOP.Text = EticIOT(13)
            Label4.ForeColor = Rosso
            chkPOP_Abilitato.ForeColor = Rosso
            lblTestoPOP.ForeColor = Rosso
        Else
            gpbOraPOP.Text = ""
            Label4.ForeColor = BluScuro
            chkPOP_Abilitato.ForeColor = BluScuro
            lblTestoPOP.ForeColor = BluScuro
        End If
    End Sub

    ''' <summary>
    ''' Shows the mode held in QPIRI_18 (0 to 2) as text and leaves the label unchanged for other
    ''' values, then reloads the POP configuration.
    ''' </summary>
    Public Sub SITUAZIONE_ATTUALE_POP()
        Select Case QPIRI_18
            Case 0
                lblSituazionePOP.Text = " UTILITY "
            Case 1
                lblSituazionePOP.Text = " SOL ONLY "
            Case 2
                lblSituazionePOP.Text = " SBU "
        End Select

        LEGGI_CONFIGURAZIONE_POP()
    End Sub

    ''' <summary>
    ''' Shows the mode held in QPIRI_19 (0 to 3) as text and leaves the box unchanged for other
    ''' values, then reloads the PCP configuration.
    ''' </summary>
    Public Sub SITUAZIONE_ATTUALE_PCP()
        Select Case QPIRI_19
            Case 0
                txtSituazionePCP.Text = "UTILITY"
            Case 1
                txtSituazionePCP.Text = "SOL FIRST"
            Case 2
                txtSituazionePCP.Text = "SOL + UTI"
            Case 3
                txtSituazionePCP.Text = "SOL ONLY"
        End Select

        LEGGI_CONFIGURAZIONE_PCP()
        Provenienza = "" 'Reset della variabile Provenienza
    End Sub

    ''' <summary>
    ''' Fills the minimum and maximum threshold lists for a 12, 24 or 48 volt system; the 48 volt
    ''' lists are added only when LITIO_Abilitato is 0. Any other voltage leaves both lists empty,
    ''' so the next call tries again.
    ''' </summary>
    Public Sub COMBO_SOGLIA()
        ' A non-empty minimum list means the lists are already filled, so repeated calls do not
        ' add the items twice.
        If cmbPCPMIN.Items.Count > 0 Then Exit Sub

        If ImpiantoVoltInverter = 12.0 Then
            cmbPCPMIN.Items.Add("11.0")
            cmbPCPMIN.Items.Add("11.5")
            cmbPCPMIN.Items.Add("12.0")
            cmbPCPMIN.Items.Add("12.5")
            cmbPCPMIN.Items.Add("13.0")
            cmbPCPMIN.Items.Add("13.5")
            cmbPCPMIN.Items.Add("14.0")
            cmbPCPMIN.Items.Add("14.5")
            cmbPCPMIN.Items.Add("15.0")

            cmbPCPMAX.Items.Add("13.0")
            cmbPCPMAX.Items.Add("13.5")
            cmbPCPMAX.Items.Add("14.0")
            cmbPCPMAX.Items.Add("14.5")
            cmbPCPMAX.Items.Add("15.0")
        End If

        If ImpiantoVoltInverter = 24.0 Then
            cmbPCPMIN.Items.Add("22.0")
            cmbPCPMIN.Items.Add("22.5")
            cmbPCPMIN.Items.Add("23.0")
            cmbPCPMIN.Items.Add("23.5")
            cmbPCPMIN.Items.Add("24.0")
            cmbPCPMIN.Items.Add("24.5")
            cmbPCPMIN.Items.Add("25.0")
            cmbPCPMIN.Items.Add("25.5")
            cmbPCPMIN.Items.Add("26.0")
            cmbPCPMIN.Items.Add("26.5")

            cmbPCPMAX.Items.Add("26.0")
            cmbPCPMAX.Items.Add("26.5")
            cmbPCPMAX.Items.Add("27.0")
            cmbPCPMAX.Items.Add("27.5")
            cmbPCPMAX.Items.Add("28.0")
        End If

        If ImpiantoVoltInverter = 48.0 And LITIO_Abilitato = 0 Then
            cmbPCPMIN.Items.Add("44.0")
            cmbPCPMIN.Items.Add("44.5")
            cmbPCPMIN.Items.Add("45.0")
            cmbPCPMIN.Items.Add("45.5")
            cmbPCPMIN.Items.Add("46.0")
            cmbPCPMIN.Items.Add("46.5")
            cmbPCPMIN.Items.Add("47.0")
            cmbPCPMIN.Items.Add("47.5")
            cmbPCPMIN.Items.Add("48.0")
            cmbPCPMIN.Items.Add("48.5")
            cmbPCPMIN.Items.Add("49.0")
            cmbPCPMIN.Items.Add("49.5")
            cmbPCPMIN.Items.Add("50.5")

            cmbPCPMAX.Items.Add("49.0")
            cmbPCPMAX.Items.Add("49.5")
            cmbPCPMAX.Items.Add("50.0")
            cmbPCPMAX.Items.Add("50.5")
            cmbPCPMAX.Items.Add("50.7")
            cmbPCPMAX.Items.Add("51.2")
            cmbPCPMAX.Items.Add("51.5")
            cmbPCPMAX.Items.Add("52.2")
            cmbPCPMAX.Items.Add("53.2")
            cmbPCPMAX.Items.Add("54.2")
            cmbPCPMAX.Items.Add("55.2")
            cmbPCPMAX.Items.Add("56.2")
            cmbPCPMAX.Items.Add("57.2")
            cmbPCPMAX.Items.Add("57.5")
            cmbPCPMAX.Items.Add("58.0")
            cmbPCPMAX.Items.Add("58.4")
        End If
    End Sub

    ''' <summary>
    ''' Writes PCP_Stato for one slot to its row: slots 1..23 go to the row with the same ID and
    ''' slot 0 goes to ID 24. Any other index opens and closes the connection without writing.
    ''' Example: Indice 0 with PCP_Stato(0) = 2 runs UPDATE PCP_CONF SET PCP_Stato = 2 WHERE ID =
    ''' 24.
    ''' </summary>
    Private Sub REGISTRA_CONFIGURAZIONE_PCP_STATO(Indice As Integer)
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            If Indice > 0 And Indice < 24 Then
                SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET PCP_Stato = " & PCP_Stato(Indice) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = " & Indice
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

            If Indice = 0 Then
                SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET PCP_Stato = " & PCP_Stato(0) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 24"
                SQ_CMD_CONF.ExecuteNonQuery()
            End If
        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_PCP_STATO --" & vbNewLine & Now() & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same slot-to-row mapping as REGISTRA_CONFIGURAZIONE_PCP_STATO, but writes the
    ''' PCP_TipoAbilitazione column.
    ''' </summary>
    Private Sub REGISTRA_CONFIGURAZIONE_PCP_TIPO_ABILITAZIONE(Indice As Integer)
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            If Indice > 0 And Indice < 24 Then
                SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET PCP_TipoAbilitazione = " & PCP_TipoAbilitazione(Indice) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = " & Indice
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

            If Indice = 0 Then
                SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET PCP_TipoAbilitazione = " & PCP_TipoAbilitazione(0) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 24"
                SQ_CMD_CONF.ExecuteNonQuery()
            End If
        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_PCP_TIPO_ABILITAZIONE --" & vbNewLine & Now() & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same slot-to-row mapping as the PCP writers, but writes POP_Stato to POP_CONF.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_POP_STATO(Indice As Integer)
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            If Indice > 0 And Indice < 24 Then
                SQ_CMD_CONF.CommandText = "UPDATE POP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_Stato = " & POP_Stato(Indice) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = " & Indice
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

            If Indice = 0 Then
                SQ_CMD_CONF.CommandText = "UPDATE POP_CONF "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_Stato = " & POP_Stato(0) & " "
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 24"
                SQ_CMD_CONF.ExecuteNonQuery()
            End If

        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_POP_STATO --" & vbNewLine & Now() & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes POP_Abilitato to the row with ID 1, the only row LEGGI_CONFIGURAZIONE_POP reads the
    ''' flag from.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_POP_ABILITATO()
        Try
            SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            SQ_CMD_CONF.CommandText = "UPDATE POP_CONF "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "SET POP_Abilitato = " & POP_Abilitato & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()


        Catch ex As Exception
            SCS("-- Errore scrittura CONFIGURAZIONE_POP_abilitato --" & vbNewLine & Now() & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the checkbox state, warns when POP is switched off while SogliaC_Abilitata is 1,
    ''' saves the flag and then recolours the panel. It also runs when LEGGI_CONFIGURAZIONE_POP
    ''' assigns CheckState and the state changes.
    ''' </summary>
    Private Sub chkPOP_Abilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkPOP_Abilitato.CheckedChanged
        POP_Abilitato = chkPOP_Abilitato.CheckState

        If POP_Abilitato = 0 And SogliaC_Abilitata = 1 Then
            ' The WScript.Shell Popup shows the message with a 3 second timeout and a single OK
            ' button, so the handler carries on by itself if nobody answers.
            Dim wsh = CreateObject("WScript.Shell")
            wsh.Popup(EticOrologio(10), 3, EticSetup(32) & " - " & EticOrologio(1), 0)
        End If

        REGISTRA_CONFIGURAZIONE_POP_ABILITATO()

        If POP_Abilitato = 0 Then
            gpbOraPOP.Text = EticIOT(13)
            Label4.ForeColor = Rosso
            chkPOP_Abilitato.ForeColor = Rosso
            lblTestoPOP.ForeColor = Rosso
        Else
            gpbOraPOP.Text = ""
            Label4.ForeColor = BluScuro
            chkPOP_Abilitato.ForeColor = BluScuro
            lblTestoPOP.ForeColor = BluScuro
        End If
    End Sub

    ''' <summary>
    ''' Rejects a minimum that is not below the current maximum. Otherwise it shows the value in
    ''' txtPCPMIN and saves both thresholds through REGISTRA_CONFIGURAZIONE_PCP_SOGLIA. Example: a
    ''' maximum of 13.0 and a chosen minimum of 13.5 give -0.5, so the message shows and the
    ''' selection resets.
    ''' </summary>
    Private Sub cmbPCPMIN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPCPMIN.SelectedIndexChanged
        If Provenienza = "LEGGI_CONFIGURAZIONE_PCP" Then Exit Sub

        PCP_Min_Soglia = Double.Parse(cmbPCPMIN.Text, New System.Globalization.CultureInfo("en-US"))
        PCP_Max_Soglia = Double.Parse(txtPCPMAX.Text, New System.Globalization.CultureInfo("en-US"))

        If PCP_Max_Soglia - PCP_Min_Soglia <= 0 Then
            MsgBox(EticOrologio(9), MsgBoxStyle.Critical)
            ' When this changes the index, the handler runs again with the first item, which is
            ' checked and saved the same way. With the 12 volt list, 11.0 against 13.0 passes.
            cmbPCPMIN.SelectedIndex = 0
            Exit Sub
        End If
        ' Str always uses a dot and drops a zero fraction, so 12.0 becomes "12". The length-2
        ' check adds ".0" back to give "12.0", while 12.5 stays "12.5".
        txtPCPMIN.Text = Trim(Str(PCP_Min_Soglia))
        If txtPCPMIN.Text.Length = 2 Then txtPCPMIN.Text = Trim(Str(PCP_Min_Soglia)) & ".0"

        REGISTRA_CONFIGURAZIONE_PCP_SOGLIA()
    End Sub

    ''' <summary>
    ''' Works like the minimum handler in reverse: the chosen maximum must exceed txtPCPMIN, or the
    ''' message shows and the list resets to its first item. That reset runs this handler again when
    ''' the index changes.
    ''' </summary>
    Private Sub cmbPCPMAX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPCPMAX.SelectedIndexChanged
        If Provenienza = "LEGGI_CONFIGURAZIONE_PCP" Then Exit Sub

        PCP_Min_Soglia = Double.Parse(txtPCPMIN.Text, New System.Globalization.CultureInfo("en-US"))
        PCP_Max_Soglia = Double.Parse(cmbPCPMAX.Text, New System.Globalization.CultureInfo("en-US"))
        If PCP_Max_Soglia - PCP_Min_Soglia <= 0 Then
            MsgBox(EticOrologio(9), MsgBoxStyle.Critical)
            cmbPCPMAX.SelectedIndex = 0
            Exit Sub
        End If
        ' Uses the same formatting as txtPCPMIN: 26 becomes "26.0" and 50.7 stays as it is.
        txtPCPMAX.Text = Trim(Str(PCP_Max_Soglia))
        If txtPCPMAX.Text.Length = 2 Then txtPCPMAX.Text = Trim(Str(PCP_Max_Soglia)) & ".0"

        REGISTRA_CONFIGURAZIONE_PCP_SOGLIA()
    End Sub
End Class
