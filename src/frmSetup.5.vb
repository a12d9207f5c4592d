' Saves setup-form choices into the row with Id 1 of the CONF and PCP_CONF tables in the
' configuration SQLite database, reads the backup settings and the first stored data date back
' into controls, and keeps the Windows Run registry entry in step with a check box. Radio button
' and date picker handlers first set a shared field and then call a REGISTRA_ routine. That
' routine takes no parameter and reads the field directly, so the field must be set before the
' call. Each REGISTRA_ routine replaces the shared SQ_CON_CONF and SQ_CMD_CONF, builds an UPDATE
' from the field and closes the connection in Finally. Other routines fill the owner-drawn
' language combo with flag images and apply localized captions taken from the Etic arrays.
Imports Finisar.SQLite
Imports System.Management
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading.Thread


Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes LampeggioTraliccio without quotes, so it is stored as a numeric literal. Any error is
    ''' only shown in a message box and is not rethrown, so the caller carries on as if the save had
    ''' worked.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_LAMPEGGIO_TRALICCIO()

        ' A new connection object replaces the shared one on every call, so the Finally closes
        ' only the connection opened here.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT LampeggioTraliccio FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' The UPDATE touches only the row whose Id is 1. If that row is missing, nothing
            ' changes and no error is raised.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET LampeggioTraliccio = " & LampeggioTraliccio & " "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione LampeggioTraliccio" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            ' Runs whether Open succeeded or failed. The null check covers the case where the
            ' constructor itself threw.
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, so this handler writes 0 both on
    ''' selection and on deselection. The paired handler below writes 1.
    ''' </summary>
    Private Sub rdbPrimoRecordDb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPrimoRecordDb.CheckedChanged

        SceltaDataGeneraleDbInizioFile = 0

        REGISTRA_CONFIGURAZIONE_PRIMO_RECORD_DB()

    End Sub

    Private Sub rdbDataSpecificaDb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbDataSpecificaDb.CheckedChanged

        SceltaDataGeneraleDbInizioFile = 1

        REGISTRA_CONFIGURAZIONE_PRIMO_RECORD_DB()

    End Sub

    ''' <summary>
    ''' Unlike the numeric fields, the value is wrapped in single quotes and stored as text, for
    ''' example '0' or '1'.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_PRIMO_RECORD_DB()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SceltaDataGeneraleDbInizioFile FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET SceltaDataGeneraleDbInizioFile = '" & SceltaDataGeneraleDbInizioFile & "' "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione primo record db" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every loss of focus, even when the date was not changed. It saves the date, shows
    ''' the restart notice and then asks frmMain to restart.
    ''' </summary>
    Private Sub DTPickerINI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPickerDb.LostFocus

        REGISTRA_CONFIGURAZIONE_DATA_INIZIO_DB_SCELTO_DA_UTENTE()
        MessageBox.Show(EticSetup(55), "Restart", MessageBoxButtons.OK, MessageBoxIcon.Information)
        frmMain.RESTART_AUTOMATICO()

    End Sub

    Public Sub REGISTRA_CONFIGURAZIONE_DATA_INIZIO_DB_SCELTO_DA_UTENTE()
        ' Keeps only the day and writes fixed zero digits for the time. A picker value of 14:30 on
        ' some day is stored as that day followed by 00:00:00.
        DataInizioDbSceltaDaUtente = Format$(DTPickerDb.Value, "yyyy-MM-dd 00:00:00")
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT DataInizioDbSceltaDaUtente FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET DataInizioDbSceltaDaUtente = '" & DataInizioDbSceltaDaUtente & "' "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione data inizio db" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Places the user-date label exactly over the picker, then sets the picker range from the
    ''' first stored reading up to today. Unlike the other branch, the empty-table branch has no
    ''' Try, so errors on opening or counting reach the caller.
    ''' </summary>
    Public Sub CERCA_PRIMO_RECORD_DATI_DB()

        lblDataInizioDbSceltaDaUtente.Top = DTPickerDb.Top
        lblDataInizioDbSceltaDaUtente.Left = DTPickerDb.Left

        Dim DataUlt As Date

        ' DB dei dati istantanei
        SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
        ' apertura db
        SQ_CON_DATI.Open()
        SQ_CMD_DATI = New SQLiteCommand("SELECT COUNT(*) FROM DATI", SQ_CON_DATI)
        SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader
        SQ_READ_DATI.Close()
        ' COUNT(*) always returns one row, so an empty DATI table gives 0 rather than no result.
        RecCount = SQ_CMD_DATI.ExecuteScalar()
        ' With no data, the current moment stands in as the first available date, and the label
        ' shows today's date.
        If RecCount = 0 Then

            DataUlt = Now()
            DataPrimoRecordDisponibile = DataUlt.ToString(format1)
            DataPrimoRecordDisponibilePerLabelProcom = DataUlt.ToString(format2)
            lblPrimaDataDisponibileDb.Text = DataPrimoRecordDisponibile
            ' The picker bounds are assigned from the formatted string, which relies on format1
            ' converting back to a Date.
            DTPickerDb.MinDate = DataPrimoRecordDisponibile
            DTPickerDb.MaxDate = Now().Date
            lblDataInizioDbSceltaDaUtente.Text = Now().Date
            SQ_CON_DATI.Close()

        Else
            ' chiudo db e riapro per assicurarsi il record 1
            SQ_CON_DATI.Close()
            SQ_CON_DATI = New SQLiteConnection(File_DB_DATI)
            ' apertura db
            SQ_CON_DATI.Open()
            ' The first record is taken to be the row with Id 1, not the row with the earliest
            ' DataOra.
            SQ_CMD_DATI = New SQLiteCommand("SELECT DataOra FROM DATI WHERE Id = 1", SQ_CON_DATI)
            SQ_READ_DATI = SQ_CMD_DATI.ExecuteReader
            Try
                SQ_READ_DATI.Read()

                DataUlt = SQ_READ_DATI!DataOra
                DataPrimoRecordDisponibile = DataUlt.ToString(format1)
                DataPrimoRecordDisponibilePerLabelProcom = DataUlt.ToString(format2)
                ' DataPrimoRecordDisponibilePerDBase is set only in this branch. An empty table
                ' leaves its previous value.
                DataPrimoRecordDisponibilePerDBase = DataUlt.ToString(format4)
                lblPrimaDataDisponibileDb.Text = DataPrimoRecordDisponibile
                DTPickerDb.MinDate = DataPrimoRecordDisponibile
                DTPickerDb.MaxDate = Now().Date
                ' Shows the already prepared text of the user's chosen date, not the picker's
                ' value.
                lblDataInizioDbSceltaDaUtente.Text = DataInizioDbSceltaDaUtentePerLabelProcom
            Catch ex As Exception
                MessageBox.Show("Errore su lettura prima data disponibile del DB" & vbCrLf & Now() & vbCrLf & ex.Message)
            Finally
                If Not IsNothing(SQ_READ_DATI) Then SQ_READ_DATI.Close()
                If Not IsNothing(SQ_CON_DATI) Then SQ_CON_DATI.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The form is dimmed to 70% opacity and disabled before the modal dialog opens. This handler
    ''' does not restore either setting after ShowDialog returns.
    ''' </summary>
    Private Sub btnmdNotifiche_Click(sender As System.Object, e As System.EventArgs) Handles btnNotifiche.Click

        Opacity = 0.7
        Enabled = False
        frmNotifiche.ShowDialog()

    End Sub

    ''' <summary>
    ''' Chooses thresholds from the inverter voltage. A value of 24 gives 22.0 and 26.0, while 48
    ''' and every other value give 46.0 and 49.0. Both are written as quoted text.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_VALORI_COMBO_SOGLIA_PCP()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT PCPMIN_Volt, PCPMAX_Volt FROM PCP_CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            Select Case ImpiantoVoltInverter
                Case 24
                    SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF SET PCPMIN_Volt = '22.0', PCPMAX_Volt = '26.0' "
                Case 48
                    SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF SET PCPMIN_Volt = '46.0', PCPMAX_Volt = '49.0' "
                Case Else
                    SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF SET PCPMIN_Volt = '46.0', PCPMAX_Volt = '49.0' "
            End Select
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione valori combo soglia pcp" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The array is sized from the image list, and positions 0 to 7 are filled, so the list needs
    ''' at least eight images. Each item's position is also the image index used by the draw
    ''' handler. AddRange appends, so a second call adds the names again.
    ''' </summary>
    Public Sub BANDIERE_LINGUAGGIO()

        Dim arr(imglstBandiere.Images.Count - 1) As String

        arr(0) = " Italiano "
        arr(1) = " English "
        arr(2) = " Slovenšcina "

        ' v. 2.0.0.13
        arr(3) = " Dutch "
        arr(4) = " Română "
        arr(5) = " Français "
        ' v. 2.0.0.23
        arr(6) = " Български "

        ' v. 3.0.0.0
        arr(7) = " Español "

        cmbLinguaggio.Items.AddRange(arr)
        cmbLinguaggio.DropDownStyle = ComboBoxStyle.DropDownList
        ' OwnerDrawVariable makes the MeasureItem and DrawItem handlers below supply each item's
        ' size and painting.
        cmbLinguaggio.DrawMode = DrawMode.OwnerDrawVariable
        cmbLinguaggio.ItemHeight = imglstBandiere.ImageSize.Height
        ' numero voci menu a cascata
        cmbLinguaggio.MaxDropDownItems = imglstBandiere.Images.Count

    End Sub

    ''' <summary>
    ''' An index of -1 means there is no item to draw, and that case is skipped. The item text
    ''' starts 15 pixels right of the left edge, after the flag drawn at the corner.
    ''' </summary>
    Public Sub cmbLinguaggio_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles cmbLinguaggio.DrawItem

        If e.Index <> -1 Then
            ' disegna bandiera
            e.Graphics.DrawImage(imglstBandiere.Images.Item(e.Index), e.Bounds.Left, e.Bounds.Top)
            ' scrive testo dopo bandiera
            e.Graphics.DrawString(cmbLinguaggio.Items(e.Index).ToString(), cmbLinguaggio.Font, Brushes.Black, New RectangleF(e.Bounds.X + 15, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))
            ' il rettangolo deve essere sempre disegnato
            e.DrawFocusRectangle()
        End If

    End Sub

    ''' <summary>
    ''' Every item takes the flag image's size, matching the ItemHeight set when the combo is built.
    ''' </summary>
    Public Sub cmbLinguaggio_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs) Handles cmbLinguaggio.MeasureItem

        ' imposta al singolo item la dim della bandiera
        e.ItemHeight = imglstBandiere.ImageSize.Height
        e.ItemWidth = imglstBandiere.ImageSize.Width

    End Sub

    ''' <summary>
    ''' Applies captions by fixed index into EticSetup, EticAllarme, EticMain, EticParam and
    ''' EticNotifiche, so each array must hold every index used here. Several enable check boxes
    ''' share EticSetup(47).
    ''' </summary>
    Public Sub ETICHETTE_SETUP()

        gpbComunicazione.Text = EticSetup(35).ToUpper
        gpbWeb.Text = EticSetup(13).ToUpper
        gpbGraph.Text = EticSetup(41).ToUpper
        gpbNoENEL.Text = EticSetup(4).ToUpper
        gpbOverload.Text = " " & EticAllarme(17).ToUpper & " "
        gpbLampeggioErrori.Text = EticSetup(5).ToUpper
        gpbSogliaC.Text = EticSetup(34).ToUpper
        gpbPosizioneForm.Text = EticSetup(6).ToUpper
        gpbVoltInverter.Text = EticSetup(40).ToUpper
        gpbQtyBatterie.Text = EticSetup(8).ToUpper
        gpbLinguaggio.Text = EticSetup(11).ToUpper
        gpbTempoRiabilitaIOT.Text = EticSetup(39)
        gpbNomeRegolatori.Text = EticSetup(42).ToUpper
        gpbFineTuningProcon.Text = EticSetup(7).ToUpper
        gpbDataPartenzaGeneraleDb.Text = EticSetup(43).ToUpper
        gpbGraficoDinamico.Text = " " & EticSetup(56).ToUpper & " "

        rdbConnessioneSeriale.Text = EticSetup(44)

        Label1.Text = EticSetup(12)
        ' Substring(0, 4) needs EticMain(24) to have at least four characters. The trimmed result
        ' follows the number 15 here and 5 on the next line.
        chkSuonoNoEnel.Text = EticSetup(14) & " 15 " & Trim(EticMain(24).Substring(0, 4))
        chkSuonoOverload.Text = EticSetup(14) & " 5 " & Trim(EticMain(24).Substring(0, 4))
        Label9.Text = EticSetup(15)
        chkSogliaC_Abilitata.Text = EticSetup(45)
        chkMemorizzaPosizioneForm.Text = EticSetup(45)
        chkVerboseAbilitato.Text = EticSetup(47)
        Label8.Text = EticSetup(46)
        chkLuciCloudAbilitato.Text = EticSetup(47)
        chkLuciWeatherAbilitato.Text = EticSetup(47)

        rdbPrimoRecordDb.Text = EticSetup(48)
        rdbDataSpecificaDb.Text = EticSetup(49)

        btnParametriVolt.Text = EticParam(31)
        btnParametriFlag.Text = EticParam(19)
        btnNotifiche.Text = EticSetup(50)

        Label4.Text = EticSetup(52)

        btnBMV_Ricerca.Text = EticNotifiche(15)
        chkTemprumAbilitato.Text = EticSetup(47)
        chkBMV_Abilitato.Text = EticSetup(47)
        chkLITIO_Abilitato.Text = EticSetup(47)
        chkPYL_Abilitato.Text = EticSetup(47)

        btnImpianto.Text = EticSetup(59)
        lblScadenzaLabel.Text = EticSetup(60)

        gpbScadenzaSottoscrizione.Text = " " & EticSetup(63) & " "

        lblIsteresi.Text = EticSetup(64)
        btnRinnovoSottoscrizione.Text = EticSetup(65)

        rdbPagina_1.Text = EticSetup(66)
        rdbPagina_2.Text = EticSetup(67)
        rdbPagina_3.Text = EticSetup(68)

        lblSetupStart.Text = EticSetup(71)
        lblSetupErrori.Text = EticSetup(72)
        lblSetupControlli.Text = EticSetup(73)
        lblSetupMeteo.Text = EticSetup(74)
        lblSetupIOT.Text = EticSetup(75)
        lblSetupDbase.Text = EticSetup(76)
        lblSetupSottoscrizione.Text = EticSetup(77)

        ' attivato alla 2.4.1.23
        lblSetupLitio.Text = EticSetup(78)

        chkRRM_Abilitato.Text = EticSetup(47)
        chkPluriTempAbilitato.Text = EticSetup(47)

        ' aggiunto alla 2.4.1.27
        chkBackUpAbilitato.Text = EticSetup(47)

    End Sub

    Private Sub cmdTestSuonoEnel_Click(sender As System.Object, e As System.EventArgs) Handles cmdTestSuonoEnel.Click

        frmMain.SUONO_NO_ENEL()

    End Sub

    Private Sub cmdTestSuonoOverload_Click(sender As System.Object, e As System.EventArgs) Handles cmdTestSuonoOverload.Click

        frmMain.SUONO_OVERLOAD()

    End Sub

    Private Sub ShapeContainer1_Load(sender As System.Object, e As System.EventArgs) Handles ShapeContainer1.Load

    End Sub

    ''' <summary>
    ''' CheckState becomes 1 when checked and 0 when unchecked, and the value is set or deleted to
    ''' match. DeleteValue with default arguments throws if the value is absent. This handler also
    ''' runs when LEGGI_AVVIA_CON_WINDOWS changes Checked, and it then rewrites the same state.
    ''' </summary>
    Private Sub chkAvviaConWindows_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAvviaConWindows.CheckedChanged

        ' v. 2.4.5.28

        AvviaConWindows = chkAvviaConWindows.CheckState

        Dim RegKey As RegistryKey
        Dim NomeAppWindowsRunning As String = "Mivobex"
        Dim PathApp As String = Application.StartupPath & "\mivobex.exe"

        RegKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' se la chiave non esiste va creata
        If AvviaConWindows = 1 Then RegKey.SetValue(NomeAppWindowsRunning, PathApp, RegistryValueKind.String)
        ' se la chiave esiste va eliminata
        If AvviaConWindows = 0 Then RegKey.DeleteValue(NomeAppWindowsRunning)
        RegKey.Close()

    End Sub

    ''' <summary>
    ''' The ToolTip is created locally. With InitialDelay at 1 ms it appears almost at once, and
    ''' with AutoPopDelay at 5000 ms it hides after five seconds.
    ''' </summary>
    Public Sub CREAZIONE_TOOLTIP()

        Dim ToolTip1 As New ToolTip

        ' Set up the ToolTip text for the object.
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.InitialDelay = 1
        ToolTip1.ReshowDelay = 100
        ToolTip1.SetToolTip(chkAvviaConWindows, EticSetup(53))
        ToolTip1.SetToolTip(chkAutorun, EticSetup(54))

    End Sub

    ''' <summary>
    ''' GetValue returns Nothing when the named value is absent, which leaves the box unchecked. Any
    ''' exception, including failing to open the key, shows EticSetup(58), and End then terminates
    ''' the application.
    ''' </summary>
    Public Sub LEGGI_AVVIA_CON_WINDOWS()

        ' v. 2.4.5.28

        Try

            Dim RegKey As RegistryKey
            Dim NomeAppWindowsRunning As String = "Mivobex"
            Dim PathApp As String = Application.StartupPath & "\mivobex.exe"
            RegKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

            If RegKey.GetValue(NomeAppWindowsRunning) = Nothing Then
                ' chiave non presente e non selezionata la spunta
                chkAvviaConWindows.Checked = False
            Else
                ' chiave presente e selezionata la spunta
                chkAvviaConWindows.Checked = True
            End If
            RegKey.Close()

        Catch ex As Exception
            MsgBox(EticSetup(58))
            End
        End Try

    End Sub

    ''' <summary>
    ''' Hiding the label uncovers the picker that CERCA_PRIMO_RECORD_DATI_DB placed beneath it, so
    ''' the user can then pick a date.
    ''' </summary>
    Private Sub lblDataInizioDbSceltaDaUtente_Click(sender As Object, e As EventArgs) Handles lblDataInizioDbSceltaDaUtente.Click

        lblDataInizioDbSceltaDaUtente.Visible = False

    End Sub

    ''' <summary>
    ''' The three minute buttons store 0, 5 or 10. Each unchecked button also fires and writes its
    ''' own value.
    ''' </summary>
    Private Sub rdbGrafDin0_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMinutiGraficoDinamico0.CheckedChanged

        MinutiGraficoDinamico = 0
        REGISTRA_MINUTI_GRAFICO_DINAMICO()

    End Sub

    Private Sub rdbGrafDin5_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMinutiGraficoDinamico5.CheckedChanged

        MinutiGraficoDinamico = 5
        REGISTRA_MINUTI_GRAFICO_DINAMICO()

    End Sub

    Private Sub rdbGrafDin10_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMinutiGraficoDinamico10.CheckedChanged

        MinutiGraficoDinamico = 10
        REGISTRA_MINUTI_GRAFICO_DINAMICO()

    End Sub

    ''' <summary>
    ''' The minutes are written unquoted, as a number.
    ''' </summary>
    Public Sub REGISTRA_MINUTI_GRAFICO_DINAMICO()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT MinutiGraficoDinamico FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET MinutiGraficoDinamico = " & MinutiGraficoDinamico & " "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra minuti grafico dinamico" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The full-scale buttons store 2, 5 or 10 kW through the shared field before saving.
    ''' </summary>
    Private Sub rdbFondoScalaGraDin_kW_2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFondoScalaGraDin_kW_2.CheckedChanged

        FondoScalaGraDin_kW = 2
        REGISTRA_FONDOSCALA_GRAFICO_DINAMICO()

    End Sub

    Private Sub rdbFondoScalaGraDin_kW_5_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFondoScalaGraDin_kW_5.CheckedChanged

        FondoScalaGraDin_kW = 5
        REGISTRA_FONDOSCALA_GRAFICO_DINAMICO()

    End Sub

    Private Sub rdbFondoScalaGraDin_kW_10_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFondoScalaGraDin_kW_10.CheckedChanged

        FondoScalaGraDin_kW = 10
        REGISTRA_FONDOSCALA_GRAFICO_DINAMICO()

    End Sub

    ''' <summary>
    ''' Same pattern as the other savers: the value is written unquoted into the row with Id 1, and
    ''' errors are only shown in a message box.
    ''' </summary>
    Public Sub REGISTRA_FONDOSCALA_GRAFICO_DINAMICO()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT FondoScalaGraDin_kW FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET FondoScalaGraDin_kW = " & FondoScalaGraDin_kW & " "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra fondoscala grafico dinamico" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the first 20 characters of the selected text and trims them, so an item shorter than
    ''' 20 characters makes Substring throw. The zone is saved before INVIA_AL_CLOUD_INFO_SISTEMA is
    ''' called.
    ''' </summary>
    Private Sub cmbTimeZone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTimeZone.SelectedIndexChanged

        TimeZoneStringa = cmbTimeZone.SelectedItem
        TimeZoneStringa = Trim(TimeZoneStringa.Substring(0, 20))
        REGISTRA_TIMEZONE()
        INVIA_AL_CLOUD_INFO_SISTEMA()

    End Sub

    Public Sub REGISTRA_TIMEZONE()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            ' apertura db
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT TimeZoneStringa FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' Doubling single quotes keeps the text inside the SQL literal. A name such as O'X is
            ' written as 'O''X'.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET TimeZoneStringa = '" & Replace(TimeZoneStringa, "'", "''") & "' "
            ' condizione finale
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra TimeZoneStringa" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Provenienza holds this routine's name while it runs and is cleared at the end. Because Open
    ''' and ExecuteReader sit outside the Try, a failure there leaves Provenienza set and the
    ''' connection open.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_BACKUP()


        Provenienza = "LEGGI_CONFIGURAZIONE_BACKUP"

        ' NB. la label della data di Backup è gestita nella routine BACKUP, mentre la data inizio db è gestita con le routine di settaggio data

        ' aggiorno la configurazione dall'ultimo salvataggio file di configurazione
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM BACKUP WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader


        Try

            SQ_READ_CONF.Read()

            ' BackUpAbilitato is read as a number and assigned to CheckState, so 1 checks the box
            ' and 0 clears it.
            BackUpAbilitato = SQ_READ_CONF!BackUpAbilitato
            BackUpPath = SQ_READ_CONF!BackUpPath

            lblBackUpPath.Text = BackUpPath
            chkBackUpAbilitato.CheckState = BackUpAbilitato

        Catch ex As Exception
            MessageBox.Show("Errore su lettura CONFIGURAZIONE_BACKUP" & vbCrLf & Now() & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try


        ' Cleared only after a normal finish, or after an error caught by the Try above.
        Provenienza = ""

    End Sub


End Class
