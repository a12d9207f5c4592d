' Loads device settings from a SQLite configuration database into this form's controls and into
' shared variables, fills the action and display combo boxes, and colours the controls to show
' whether each device is enabled. Each reader method reuses the shared SQ_CON_CONF, SQ_CMD_CONF
' and SQ_READ_CONF objects, opening a new connection and closing reader and connection in its
' Finally block, so these methods must not run while another one still holds them. Values set
' here, such as SONOFF_Azione and the ViatorDisplay variables, are only applied to their combo
' boxes later in the same method or by RIEMPIMENTO_COMBOBOX_AZIONI_SONOFF_PREDEFINITE. On closing,
' the form saves its settings, reloads the display settings and hands control back to frmMain.
Imports Finisar.SQLite

Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each row of table SONOFF into the per-device control arrays and value arrays, indexed
    ''' by the row's Id; row Id 1 also carries the global thresholds, which go to the setup form
    ''' text boxes and to module variables.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_SONOFF()
        'LEGGE CONFIGURAZIONE SONOFF DA DB
        Provenienza = "LEGGI_CONFIGURAZIONE_SONOFF"
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        ' Open is outside the Try, so a failure to open goes straight to the caller with nothing
        ' to clean up.
        SQ_CON_CONF.Open()
        ' If building or running the query fails, the connection is closed and the exception is
        ' rethrown, so the reading block below never runs with a missing reader.
        Try
            'Abilitato,IP,Porta,ON/OFF,Commando,Commando
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM SONOFF", SQ_CON_CONF)

            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
        Catch
            SQ_CON_CONF.Close()
            Throw
        End Try
        ' Reset before reading; only ABIL_DISABIL_FRM_SONOFF sets it back to True, so it stays
        ' False until that method runs for an enabled device.
        AlmenoUnSonoffAbilitato = False
        Try
            While SQ_READ_CONF.Read()
                Dim indice As Integer = SQ_READ_CONF("Id")
                ' The global settings come from the row with Id 1 only, and are read before the Id
                ' check below, so that row also fills device slot 1.
                If indice = 1 Then
                    frmIOT_Setup.txtSONOFF_SogliaSurplus.Text = SQ_READ_CONF("SONOFF_SogliaSurplus")
                    SONOFF_SogliaSurplus = SQ_READ_CONF("SONOFF_SogliaSurplus")
                    frmIOT_Setup.txtSONOFF_SogliaSurplusSenzaFloat.Text = SQ_READ_CONF("SONOFF_SogliaSurplusSenzaFloat")
                    SONOFF_SogliaSurplusSenzaFloat = SQ_READ_CONF("SONOFF_SogliaSurplusSenzaFloat")
                    frmIOT_Setup.txtSONOFF_SogliaCrepuscolare.Text = SQ_READ_CONF("SONOFF_SogliaCrepuscolare")
                    SONOFF_SogliaCrepuscolare = SQ_READ_CONF("SONOFF_SogliaCrepuscolare")
                    frmIOT_Setup.txtSONOFF_TempON.Text = SQ_READ_CONF("SONOFF_TempON")
                    SONOFF_SogliaTempInverterON = SQ_READ_CONF("SONOFF_TempON")
                    frmIOT_Setup.txtSONOFF_TempOFF.Text = SQ_READ_CONF("SONOFF_TempOFF")
                    SONOFF_SogliaTempInverterOFF = SQ_READ_CONF("SONOFF_TempOFF")
                    frmIOT_Setup.txtSONOFF_Temperatura_Isteresi.Text = SQ_READ_CONF("SONOFF_Temperatura_Isteresi")
                    SONOFF_Temperatura_Inverter_Isteresi = SQ_READ_CONF("SONOFF_Temperatura_Isteresi")
                    frmIOT_Setup.txtSONOFF_Surplus_Isteresi.Text = SQ_READ_CONF("SONOFF_Surplus_Isteresi")
                    SONOFF_Surplus_Isteresi = SQ_READ_CONF("SONOFF_Surplus_Isteresi")
                    frmIOT_Setup.txtSONOFF_Surplus_Isteresi_Senza_Float.Text = SQ_READ_CONF("SONOFF_Surplus_Isteresi_Senza_Float")
                    SONOFF_Surplus_Isteresi_Senza_Float = SQ_READ_CONF("SONOFF_Surplus_Isteresi_Senza_Float")
                    frmIOT_Setup.txtSONOFF_Crepuscolare_Isteresi.Text = SQ_READ_CONF("SONOFF_Crepuscolare_Isteresi")
                    SONOFF_Crepuscolare_Isteresi = SQ_READ_CONF("SONOFF_Crepuscolare_Isteresi")
                    frmIOT_Setup.txtSONOFF_TempTemprumON.Text = SQ_READ_CONF("SONOFF_TempTemprumON")
                    SONOFF_SogliaTempTemprumON = SQ_READ_CONF("SONOFF_TempTemprumON")
                    frmIOT_Setup.txtSONOFF_TempTemprumOFF.Text = SQ_READ_CONF("SONOFF_TempTemprumOFF")
                    SONOFF_SogliaTempTemprumOFF = SQ_READ_CONF("SONOFF_TempTemprumOFF")
                    frmIOT_Setup.txtSONOFF_Temperatura_Temprum_Isteresi.Text = SQ_READ_CONF("SONOFF_Temperatura_Temprum_Isteresi")
                    SONOFF_Temperatura_Temprum_Isteresi = SQ_READ_CONF("SONOFF_Temperatura_Temprum_Isteresi")
                    frmIOT_Setup.txtSONOFF_Su_Assorbimento.Text = SQ_READ_CONF("SONOFF_Su_Assorbimento")
                    SONOFF_Su_Assorbimento = SQ_READ_CONF("SONOFF_Su_Assorbimento")
                    frmIOT_Setup.txtSONOFF_SOC_ON.Text = SQ_READ_CONF("SONOFF_SOC_ON")
                    ' The text box shows the stored number, while the variable holds it divided by
                    ' 10: a stored 855 shows as 855 and gives 85.5.
                    SONOFF_SOC_ON = SQ_READ_CONF("SONOFF_SOC_ON") / 10
                    frmIOT_Setup.txtSONOFF_SOC_OFF.Text = SQ_READ_CONF("SONOFF_SOC_OFF")
                    SONOFF_SOC_OFF = SQ_READ_CONF("SONOFF_SOC_OFF") / 10


                End If

                ' Device slots run from 1 to 4; the first row with a higher Id ends the loop, and
                ' any rows after it are not read at all.
                If indice > 4 Then
                    Exit While
                End If
                Sonoff_PCheckAbilitato(indice).Checked = SQ_READ_CONF("SONOFF_Abilitato")
                SONOFF_Abilitato(indice) = SQ_READ_CONF("SONOFF_Abilitato")
                Sonoff_TextIp(indice).Text = SQ_READ_CONF("SONOFF_IP")
                SONOFF_Ip(indice) = SQ_READ_CONF("SONOFF_IP")
                Sonoff_PTextPorta(indice).Text = SQ_READ_CONF("SONOFF_Porta")
                SONOFF_Porta(indice) = SQ_READ_CONF("SONOFF_Porta")
                ' The stored integer is assigned directly as a CheckState, so 0, 1 and 2 mean
                ' Unchecked, Checked and Indeterminate.
                Sonoff_PCheckSR201(indice).CheckState = SQ_READ_CONF("SONOFF_SR201")
                SONOFF_SR201(indice) = SQ_READ_CONF("SONOFF_SR201")
                ' No control is set here; the combo box selection for this value is applied by
                ' RIEMPIMENTO_COMBOBOX_AZIONI_SONOFF_PREDEFINITE, which must run after this read.
                SONOFF_Azione(indice) = SQ_READ_CONF("SONOFF_Azione")
                Sonoff_PTextComandoON(indice).Text = SQ_READ_CONF("SONOFF_ComandoON")
                SONOFF_ComandoON(indice) = SQ_READ_CONF("SONOFF_ComandoON")
                Sonoff_PTextComandoOFF(indice).Text = SQ_READ_CONF("SONOFF_ComandoOFF")
                SONOFF_ComandoOFF(indice) = SQ_READ_CONF("SONOFF_ComandoOFF")

            End While
        Catch ex As Exception
            ' Errors while reading rows are only shown, not rethrown; devices read before the
            ' failing row keep their new values and the rest keep their old ones.
            MessageBox.Show("Errore su leggi configurazione SONOFF" + ControlChars.NewLine + "" & Now & "" + ControlChars.NewLine + "" & ex.Message & "")

        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

        Provenienza = ""

    End Sub

    ''' <summary>
    ''' Fills up to three device slots from table VIATOR, using the row Id as the slot index, and
    ''' sets the shared watt threshold and hysteresis.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_VIATOR_LED()
        'LEGGE CONFIGURAZIONE VIATOR_LED DA DB
        Provenienza = "LEGGI_CONFIGURAZIONE_VIATOR"
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        SQ_CON_CONF.Open()
        ' As in the SONOFF reader, query failures close the connection and propagate to the
        ' caller.
        Try
            'Abilitato,IP,Porta,Sogla Watt , Istesei,
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM VIATOR", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
        Catch
            SQ_CON_CONF.Close()
            Throw
        End Try


        Try
            While SQ_READ_CONF.Read()
                Dim indice As Integer = SQ_READ_CONF("Id")
                ' Only Ids 1 to 3 are used; the first larger Id stops reading.
                If indice > 3 Then
                    Exit While
                End If
                Viator_CheckAbilitato(indice).Checked = SQ_READ_CONF("VIATOR_Abilitato")

                VIATOR_Abilitato(indice) = SQ_READ_CONF("VIATOR_Abilitato")

                Viator_TextIp(indice).Text = SQ_READ_CONF("VIATOR_Ip")
                VIATOR_Ip(indice) = SQ_READ_CONF("VIATOR_Ip")

                Viator_TextPorta(indice).Text = SQ_READ_CONF("VIATOR_Porta")
                VIATOR_Porta(indice) = SQ_READ_CONF("VIATOR_Porta")
                ' The threshold and hysteresis are overwritten by every row, so the values from
                ' the last row read are the ones kept.
                txtViatorSogliaWatt.Text = SQ_READ_CONF("VIATOR_SogliaWatt")
                VIATOR_SogliaWatt = SQ_READ_CONF("VIATOR_SogliaWatt")
                txtViatorIsteresi.Text = SQ_READ_CONF("VIATOR_Isteresi")
                VIATOR_Isteresi = SQ_READ_CONF("Viator_Isteresi")
            End While
        Catch ex As Exception
            MessageBox.Show("Errore su leggi configurazione viator" + ControlChars.NewLine + "" & Now & "" + ControlChars.NewLine + "" & ex.Message & "")

        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Shows which display users are enabled, then reads the display settings from row Id 1 of
    ''' table VIATOR and selects the matching entries in freshly filled combo boxes and check boxes.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_VIATOR_DISPLAY()
        ' All three icons are hidden first, so only the digits found below make them visible
        ' again.
        pcbViator_Display_Abilitato_1.Visible = false
        pcbViator_Display_Abilitato_2.Visible = false
        pcbViator_Display_Abilitato_3.Visible = false
        ' An empty enabled-user string disables the whole display group and shows a red notice at
        ' a fixed position in place of the LED combo box.
        If ViatorDisplayUtenteAbilitato.Length > 0 Then
            gpbViatorDisplay.Enabled = True
            cmbViatorDisplayLed.Visible = True
            Label3.Visible = True
            lblDis.Visible = False
        Else
            gpbViatorDisplay.Enabled = False
            cmbViatorDisplayLed.Visible = False
            Label3.Visible = False
            lblDis.ForeColor = Rosso
            lblDis.Visible = True
            lblDis.Width = 240
            lblDis.Height = 21
            lblDis.Top = 360
            lblDis.Left = 510
            lblDis.Text = EticSetup(51).ToUpper
        End If
        ' Each digit present anywhere in the string shows its icon: for example "13" shows icons 1
        ' and 3 and leaves icon 2 hidden.
        if Instr(ViatorDisplayUtenteAbilitato,"1")<> 0 Then pcbViator_Display_Abilitato_1.Visible = true
        if Instr(ViatorDisplayUtenteAbilitato,"2")<> 0 Then pcbViator_Display_Abilitato_2.Visible = true
        if Instr(ViatorDisplayUtenteAbilitato,"3")<> 0 Then pcbViator_Display_Abilitato_3.Visible = true

        Provenienza = "LEGGI_CONFIGURAZIONE_VIATOR"
        ' Clearing before refilling keeps repeated calls, such as the one made on closing the
        ' form, from adding the same items twice.
        cmbViatorDisplayLed.Items.Clear()
        cmbViatorDisplayOin.Items.Clear()
        cmbViatorDisplayOfi.Items.Clear()
        cmbViatorDisplayRot.Items.Clear()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        SQ_CON_CONF.Open()
        Try
            'Abilitato,IP,Porta,Sogla Watt , Istesei,
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM VIATOR", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
        Catch
            SQ_CON_CONF.Close()
            Throw
        End Try


        Try
            While SQ_READ_CONF.Read()
                Dim indice As Integer = SQ_READ_CONF("Id")
                ' Only row Id 1 carries display settings; every other row is read and ignored.
                If indice = 1 Then
                    ViatorDisplayLed = SQ_READ_CONF("ViatorDisplayLed")
                    ViatorDisplayOin = SQ_READ_CONF("ViatorDisplayOin")
                    ViatorDisplayOfi = SQ_READ_CONF("ViatorDisplayOfi")
                    ViatorDisplayLum = SQ_READ_CONF("ViatorDisplayLum")
                    ViatorDisplayRot = SQ_READ_CONF("ViatorDisplayRot")
                    ViatorDisplayBuz = SQ_READ_CONF("ViatorDisplayBuz")
                    ViatorDisplayLed220 = SQ_READ_CONF("ViatorDisplayLed220")
                    ViatorDisplayFloatLed = SQ_READ_CONF("ViatorDisplayFloatLed")
                End If

            End While
        Catch ex As Exception
            MessageBox.Show("Errore su leggi configurazione viator display" + ControlChars.NewLine + "" & Now & "" + ControlChars.NewLine + "" & ex.Message & "")

        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

        ' The combo boxes are filled after the reader is closed, so if reading failed the
        ' selections use the variables' previous values.
        Dim etic(2) As String
        etic(0) = EticIOT(64)
        etic(1) = EticIOT(65)
        etic(2) = EticIOT(66)
        cmbViatorDisplayLed.Items.AddRange(etic)
        ' SelectedIndex must be -1 or within 0 to 2 here, since three labels were added; a stored
        ' value outside that range makes the assignment throw.
        cmbViatorDisplayLed.SelectedIndex = ViatorDisplayLed

        ' Each item's position equals its value, so the stored number can be used directly as
        ' SelectedIndex: a stored 7 selects item 7.
        For indice = 0 To 9
            cmbViatorDisplayRot.Items.Add(indice)
        Next
        cmbViatorDisplayRot.SelectedIndex = ViatorDisplayRot

        ' Both lists hold the values 0 to 23 in order, so stored values must stay in that range to
        ' be selectable.
        For indice = 0 To 23
            cmbViatorDisplayOin.Items.Add(indice)
            cmbViatorDisplayOfi.Items.Add(indice)
        Next
        
        cmbViatorDisplayOin.SelectedIndex = ViatorDisplayOin
        cmbViatorDisplayOfi.SelectedIndex = ViatorDisplayOfi
        chkVIATOR_Lum.CheckState = ViatorDisplayLum
        chkVIATOR_Buz.CheckState = ViatorDisplayBuz
        chkVIATOR_Led220.CheckState = ViatorDisplayLed220
        ' ViatorDisplay2Sec is not read by the query above, so this check box takes whatever value
        ' the variable already holds.
        chkVIATOR_2Sec.CheckState = ViatorDisplay2Sec
    End Sub
    ''' <summary>
    ''' Fills the four per-device action combo boxes with the same fourteen entries and selects each
    ''' device's stored action from SONOFF_Azione.
    ''' </summary>
    Public Sub RIEMPIMENTO_COMBOBOX_AZIONI_SONOFF_PREDEFINITE()

        For indice As Integer = 1 To 4
            Sonoff_PComboAzionePred(indice).Items.Clear()
        Next

        ' Position in the list is the action number: the eleven labels take positions 0 to 10 and
        ' the three fixed strings take 11 to 13, so SONOFF_Azione values must lie between 0 and
        ' 13.
        For indice As Integer = 1 To 4
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(8))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(9))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(10))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(29))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(35))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(36))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(43))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(44))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(57))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(58))
            Sonoff_PComboAzionePred(indice).Items.Add(EticIOT(70))
            Sonoff_PComboAzionePred(indice).Items.Add("11. rele bump")
            Sonoff_PComboAzionePred(indice).Items.Add("12. Equalizzazione")
            Sonoff_PComboAzionePred(indice).Items.Add("13. SOC Victron")
            Sonoff_PComboAzionePred(indice).SelectedIndex = SONOFF_Azione(indice)
        Next
    End Sub

    ''' <summary>
    ''' Saving comes before the display reload, so the display controls are refilled from the values
    ''' just written; frmMain is then re-enabled and given focus before this form closes.
    ''' </summary>
    Private Sub cmdTornaMainDaIoT_Click(sender As Object, e As EventArgs) Handles cmdTornaMainDaIoT.Click
        'Salva IoT
        REGISTRA_CONFIGURAZIONE_SONOFF()
        REGISTRA_CONFIGURAZIONE_VIATOR_LED()
        REGISTRA_CONFIGURAZIONE_VIATOR_DISPLAY()
        LEGGI_CONFIGURAZIONE_VIATOR_DISPLAY
        frmMain.Enabled = True
        frmMain.Opacity = 100
        frmMain.cmdGhost.Focus()
        Close()
    End Sub


    ''' <summary>
    ''' Colours one device's controls on this form and its marker on the main form by its enabled
    ''' flag; the index is a device slot from 1 to 4.
    ''' </summary>
    Public Sub ABIL_DISABIL_FRM_SONOFF(NumeroSonoffDaComandare As Integer)
        ' Only the value 1 counts as enabled; any other value takes the disabled branch.
        If SONOFF_Abilitato(NumeroSonoffDaComandare) = 1 Then
            Sonoff_PGroupAbilitato(NumeroSonoffDaComandare).ForeColor = Nero
            Sonoff_labelConnessione(NumeroSonoffDaComandare).ForeColor = BluScuro
            Sonoff_ShapeInRete(NumeroSonoffDaComandare).BorderColor = Viola
            ' A ping reply of 1 replaces the violet border set just above with yellow; without one
            ' the border stays violet.
            If SONOFF_RispostaPing(NumeroSonoffDaComandare) = 1 Then
                Sonoff_ShapeInRete(NumeroSonoffDaComandare).BorderColor = Giallo
            End If
            Sonoff_labelIp(NumeroSonoffDaComandare).ForeColor = BluScuro
            Sonoff_labelPorta(NumeroSonoffDaComandare).ForeColor = BluScuro
            Sonoff_labelAzione(NumeroSonoffDaComandare).ForeColor = BluScuro
            ' This is where the flag cleared by LEGGI_CONFIGURAZIONE_SONOFF is set again, once per
            ' enabled device checked.
            AlmenoUnSonoffAbilitato = True
            'Abilita su FRMmain
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).Visible = True
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).BorderColor = Verde
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).FillStyle = -1

            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).FillColor = Verde
        Else

            Sonoff_PGroupAbilitato(NumeroSonoffDaComandare).ForeColor = Rosso
            Sonoff_labelConnessione(NumeroSonoffDaComandare).ForeColor = Rosso
            Sonoff_ShapeInRete(NumeroSonoffDaComandare).BorderColor = Rosso
            Sonoff_labelIp(NumeroSonoffDaComandare).ForeColor = Rosso
            Sonoff_labelPorta(NumeroSonoffDaComandare).ForeColor = Rosso
            Sonoff_labelAzione(NumeroSonoffDaComandare).ForeColor = Rosso
            'Disabilita su FRMmain
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).Visible = True
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).BorderColor = Viola
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).FillStyle = -1
            Sonoff_ShapeAbilitatoSuMain(NumeroSonoffDaComandare).FillColor = ViolettoLavanda
        End If
    End Sub

End Class
