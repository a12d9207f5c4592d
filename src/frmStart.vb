Imports Finisar.SQLite

Public Class frmStart

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ------ la priorita' del processo
        Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.High
        ' ------ data mese e anno
        Anno = Now.Year
        Giorno = Now.Day
        Mese = Now.Month
        Ora = Now.Hour
        Minuto = Now.Minute
        Secondo = Now.Second
        NomeProgramma = Application.ProductName.ToString() + " "
        NumeroVersione = Application.ProductVersion.ToString()
        VersioneCompleta = NomeProgramma + "Ver. " + NumeroVersione
        ' ------ prende versione sistema operativo
        SysOperativo = Trim(My.Computer.Info.OSFullName)
        ' ------ centra il form
        CenterToScreen()
        ' ------ bandiere linguaggio da start
        BANDIERE_LINGUAGGIO_DA_START()
        ' ------ verifica versioni framework
        VERSIONE_FRAMEWORK()
        ' ------ verifica esistenza files
        CREA_FILE_MIVOBEX_CONF()
        CREA_FILE_MIVOBEX_DATI()
        AGGIUNGI_CAMPO_IN_APPEND_MINUTI_GRAFICO_DINAMICO()
        AGGIUNGI_TABELLA_IMPIANTO()
        AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_PROCON_GRADIN()
        AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_BMV()
        AGGIUNGI_TABELLA_BMV_CONF()
        AGGIUNGI_CAMPO_IN_APPEND_FONDOSCALA_KW_GRAFICO_DINAMICO()
        AGGIUNGI_TABELLA_TEMPRUM()
        AGGIUNGI_CAMPI_IN_APPEND_VIATOR_DISPLAY()
        AGGIUNGI_CAMPI_IN_APPEND_TEMPERATURA_TEMPRUM_PER_SONOFF()
        AGGIUNGI_TABELLA_EGO()
        AGGIUNGI_CAMPO_IN_APPEND_LED220_VIATOR_DISPLAY()
        AGGIUNGI_TABELLA_PICCHI_GIORNALIERI()
        AGGIUNGI_CAMPI_IN_APPEND_SOGLIA_SURPLUS_SENZA_FLOAT()
        AGGIUNGI_TABELLA_BMV_DATI()
        AGGIUNGI_TABELLA_PLURITEMP()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_ON_SU_ASSORBIMENTO()
        AGGIUNGI_TABELLA_LITIO_CONF()
        AGGIUNGI_CAMPO_IN_APPEND_TIMEZONESTRINGA()
        AGGIUNGI_CAMPO_IN_APPEND_ALLARME_55()
        AGGIUNGI_CAMPO_IN_APPEND_RESTART_RILASCIO_MEMORIA()
        AGGIUNGI_CAMPO_IN_APPEND_EQGESTIONE()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_ON()
        AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_OFF()
        AGGIUNGI_TABELLA_PYLONTECH_CONF()
        AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_PYLONTECH()
        '----- lingua
        frmSetup.LEGGI_VARIABILE_DELLA_LINGUA()
        ' ------ carica la language
        CARICA_LINGUA()
        ' ------ cerca file di test dell amministratore
        TEST_AMMINISTRATORE()
        ' ----- cerca files di supporto
        CONTROLLO_PRESENZA_FILES_DI_SUPPORTO()
        ' ------ carica il form di regolazione e testo orologio
        frmOrologio.LEGGI_CONFIGURAZIONE_POP()
        frmOrologioSlot.LEGGI_CONFIGURAZIONE_POP_SLOT()
        ' ------ popola timezonestringa da code .designer
        frmSetup.POPOLA_TIMEZONESTRINGA()
        ' ----- legge le variabili da db conf
        frmSetup.LEGGI_TUTTE_LE_VARIABILI_DI_CONF(sender, e)
        ' ------ indirizzo dir backup
        frmSetup.LEGGI_CONFIGURAZIONE_BACKUP()
        ' ------ notifyicon start
        frmMain.CREA_NOTIFYICON_START()
        ' ------ lettura variabile db conf e registrazione variabile impiantoAC
        frmImpianto.LEGGI_TIPOLOGIA_IMPIANTO()
        ' ------ pone la variabile del timer giallo uguale a TempoDelTimerGialloSogliaC
        TempoDelTimerGialloSogliaC = SogliaC_Isteresi
        ' ------ lettura funzione tipocom
        frmSetup.LEGGI_CONFIGURAZIONE_TIPOCOM()
        ' ------ legge configurazione del BMV
        frmSetup.LEGGI_CONFIGURAZIONE_BMV_COM()
        ' ------ legge configurazione del LITIO
        frmSetup.LEGGI_CONFIGURAZIONE_LITIO_COM()
        ' ------ legge configurazione del PYLONTECH
        frmSetup.LEGGI_CONFIGURAZIONE_PYLONTECH_COM()
        ' ------ legge configurazione del TEMPRUM
        frmSetup.LEGGI_CONFIGURAZIONE_TEMPRUM()
        ' ------ legge configurazione del PLURITEMP
        frmSetup.LEGGI_CONFIGURAZIONE_PLURITEMP()
        ' ------ legge seriali disponibili
        frmSetup.SERIALI_DISPONIBILI()
        ' ------ prima installazione
        If PrimaInstallazione = 1 Then
            ' Close only schedules the close, so the rest of this handler still runs: the
            ' controls, NTP, UTC offset, EGO, daily peaks and the OS check.
            Me.Close()
        End If

        Label1.Text = "Ver. " & NumeroVersione
        cmbSerialiDisponibili.Visible = False
        ' Only TipoCom 1 or 2 and voltages 12, 24 or 48 preselect a radio. Any other value leaves
        ' the group unchecked.
        If TipoCom = 1 Then rdbCOM.Checked = True
        If TipoCom = 2 Then rdbUSB.Checked = True
        If ImpiantoVoltInverter = 12 Then rdb12.Checked = True
        If ImpiantoVoltInverter = 24 Then rdb24.Checked = True
        If ImpiantoVoltInverter = 48 Then rdb48.Checked = True

        ' With ports present the list is shown but stays disabled until COM is chosen. With none,
        ' the COM option is disabled and its text replaced.
        If QtySeriali <> 0 Then
            cmbSerialiDisponibili.Visible = True
            cmbSerialiDisponibili.Enabled = False
        Else
            cmbSerialiDisponibili.Visible = False
            rdbCOM.Text = "no COM available"
            rdbCOM.Enabled = False
        End If
        ''preleva la data
        Call NTP_FLAGGATO()

        ''preleva la timezone
        UTC_OFFSET()

        ' ----- legge EGO per invio D1MINI
        frmEGO.LEGGI_EGO_PER_INVIO_D1MINI()

        ' ---- legge picchi giornalieri al load
        LEGGI_PICCHI_GIORNALIERI()

        ' The month test is separate from the year test, so from 2020 on it applies in every year.
        ' In months 5 to 9 a Yes answer lets start-up go on and No ends the program. Months 1 to 4
        ' show no message at all, so March 2021 passes silently.
        If InStr(SysOperativo, "7") <> 0 Then
            If Anno >= 2020 Then
                If Mese >= 5 And Mese < 10 Then
                    Dim Resp1 As Microsoft.VisualBasic.MsgBoxResult
                    Resp1 = MsgBox(EticInfo(4) + " " + SysOperativo.ToUpper + vbCrLf + vbCrLf +
                              EticMain(97) + vbCrLf +
                              EticMain(98), vbYesNo, VersioneCompleta)
                    If Resp1 = vbYes Then

                    Else
                        End
                    End If
                End If
            End If
        End If
        ' From October to December the message gives no choice, and End stops the process after
        ' OK. End stops at once, without the usual form closing.
        If InStr(SysOperativo, "7") <> 0 Then
            If Anno >= 2020 Then
                If Mese >= 10 Then
                    MsgBox(EticInfo(4) + " " + SysOperativo.ToUpper + vbCrLf + vbCrLf +
                              EticMain(95) + vbCrLf + vbCrLf +
                              EticMain(96), MsgBoxStyle.OkOnly, VersioneCompleta)
                    End
                End If
            End If
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub cmdEsci_Click(sender As Object, e As EventArgs) Handles cmdEsci.Click
        '------ tabella di configurazione PrimaInstallazione 
        REGISTRA_PRIMA_INSTALLAZIONE_CANCELLATA()

        End
    End Sub

    Private Sub cmdAvanti_Click(sender As Object, e As EventArgs) Handles cmdAvanti.Click
        ' ----- registra configurazione linguaggio
        frmSetup.cmbLinguaggio.SelectedIndex = cmbLinguaggio.SelectedIndex
        REGISTRA_CONFIGURAZIONE_LINGUAGGIO()

        ' ------ registra configurazione del tipocom
        If rdbCOM.Checked = True Then
            ' If neither radio is checked, TipoCom keeps the value it had when the form loaded.
            TipoCom = 1
        End If
        If rdbUSB.Checked = True Then
            TipoCom = 2
        End If

        ' In a single-line If, both statements after the colon belong to Then. A name typed in the
        ' list selects no port (SelectedIndex -1), and then the stored port stays.
        If QtySeriali > 0 And cmbSerialiDisponibili.SelectedIndex >= 0 Then Dim A% = cmbSerialiDisponibili.SelectedIndex : NumeroComStringa = cmbSerialiDisponibili.Items(A%)

        ' ----- registra configurazione seriale
        frmSetup.REGISTRA_CONFIGURAZIONE_SERIALE()

        ' ----- varibili 12-24-48 volts richiamate in frmsetup
        If rdb12.Checked = True Then ImpiantoVoltInverter = 12
        If rdb24.Checked = True Then ImpiantoVoltInverter = 24
        If rdb48.Checked = True Then ImpiantoVoltInverter = 48

        ' ----- registra volt impianto in frmImpianto
        frmImpianto.REGISTRA_VOLT_IMPIANTO()

        ' ----- registra i valori di default per combo SogliaPCP
        frmSetup.REGISTRA_CONFIGURAZIONE_VALORI_COMBO_SOGLIA_PCP()

        ' ----- primainstallazione nella tabella di configurazione e terminazione del modulo
        REGISTRA_PRIMA_INSTALLAZIONE_EFFETTUATA()
        ' The choices are all saved before the form closes. Leaving through cmdEsci instead writes
        ' PrimaInstallazione = 0 and ends the program.
        Me.Close()
    End Sub

    Private Sub rdbCOM_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCOM.CheckedChanged
        If rdbCOM.Checked = True Then
            If QtySeriali <> 0 Then
                cmbSerialiDisponibili.Visible = True
                cmbSerialiDisponibili.Enabled = True
            Else
                MsgBox("non ci sono seriali disponibili")
            End If
        End If
    End Sub

    Private Sub rdbUSB_CheckedChanged(sender As Object, e As EventArgs) Handles rdbUSB.CheckedChanged
        ' Only the combo's Enabled state changes here. The combo stays visible after switching to
        ' USB.
        If rdbCOM.Checked = False Then
            cmbSerialiDisponibili.Enabled = False
        Else
        End If

    End Sub

    Public Sub REGISTRA_PRIMA_INSTALLAZIONE_EFFETTUATA()
        ' ----- segnala nella tabella di configurazione la prima installazione avvenuta
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            SQ_CMD_CONF.CommandText = "SELECT PrimaInstallazione FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Only the row with Id = 1 is changed. If that row is missing, nothing is updated and
            ' no error is raised.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET PrimaInstallazione = 1 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su registra prima installazione effettuata" + vbCrLf + Now + vbCrLf +
                            ex.Message)
        Finally
            ' The shared connection field is replaced on every call. Finally closes it even when
            ' the update failed and the error was shown.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    Public Sub REGISTRA_PRIMA_INSTALLAZIONE_CANCELLATA()
        ' ----- segnala nella tabella di configurazione la prima installazione cancellata
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            SQ_CMD_CONF.CommandText = "SELECT PrimaInstallazione FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' This writes 0, the opposite of the 1 written when setup is confirmed. The same
            ' single Id = 1 row is used.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET PrimaInstallazione = 0 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su registra prima installazione cancellata" + vbCrLf + Now + vbCrLf +
                            ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    Public Sub BANDIERE_LINGUAGGIO_DA_START()
        ' The array is sized from the flag image list, but eight names are assigned. With fewer
        ' than eight images the assignment throws. Name i is drawn with flag image i.
        Dim nomi(0 To frmSetup.imglstBandiere.Images.Count - 1) As String
        nomi(0) = " Italiano "
        nomi(1) = " English "
        nomi(2) = " Slovenšcina "
        nomi(3) = " Dutch "
        nomi(4) = " Română "
        nomi(5) = " Français "
        nomi(6) = " Български "
        nomi(7) = " Español "
        cmbLinguaggio.Items.AddRange(nomi)
        cmbLinguaggio.DropDownStyle = ComboBoxStyle.DropDownList
        ' OwnerDrawVariable makes the combo call MeasureItem and DrawItem for every entry. Text
        ' and flags come only from those handlers.
        cmbLinguaggio.DrawMode = DrawMode.OwnerDrawVariable
        cmbLinguaggio.ItemHeight = frmSetup.imglstBandiere.ImageSize.Height 'l'altezza degli item
        ' One row per flag, so the whole list opens without scrolling.
        cmbLinguaggio.MaxDropDownItems = frmSetup.imglstBandiere.Images.Count
    End Sub

    Public Sub cmbLinguaggio_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cmbLinguaggio.DrawItem
        If (e.Index <> -1) Then ' 'e.index = -1 significa che il disegno è la selezione di un item
            e.Graphics.DrawImage(frmSetup.imglstBandiere.Images(e.Index), e.Bounds.Left, e.Bounds.Top)
            ' The text starts 15 px from the left edge, where the flag image is drawn.
            e.Graphics.DrawString(cmbLinguaggio.Items.Item(e.Index).ToString(), cmbLinguaggio.Font, Brushes.Black, New RectangleF(e.Bounds.X + 15, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))
            e.DrawFocusRectangle()
        End If
    End Sub

    Public Sub cmbLinguaggio_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles cmbLinguaggio.MeasureItem
        e.ItemHeight = frmSetup.imglstBandiere.ImageSize.Height
        e.ItemWidth = frmSetup.imglstBandiere.ImageSize.Width
    End Sub

End Class
