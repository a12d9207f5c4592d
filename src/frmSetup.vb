' Loads the setup form and fills it from the SQLite configuration database. The Load handler sizes
' the window, shows or hides a few controls, then runs a fixed chain of readers that copy settings
' into shared variables and onto this form's and frmMain's controls. Each reader uses the shared
' SQ_CON_CONF, SQ_CMD_CONF and SQ_READ_CONF objects on row Id 1 and closes them in Finally. The
' Provenienza flag lets the cloud login reader keep its own control assignments from triggering
' the save handler.
Imports System.Net.Mail
Imports Finisar.SQLite
Imports System.Globalization
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    Private Sub frmSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.Text = VersioneCompleta & " - Setup"
        Me.Width = 740
        Me.Height = 770
        CenterToScreen()

        ' Or evaluates both tests. The serial box shows when SerialNumber is empty or begins with
        ' "5535": "55351234" shows it, "1234" hides it.
        If SerialNumber.StartsWith("5535") Or SerialNumber = "" Then
            lblSeriale_5535.Visible = True
            txtSeriale_5535.Visible = True
        Else
            lblSeriale_5535.Visible = False
            txtSeriale_5535.Visible = False
        End If

        ' Only an exact value of 1 shows the equalization button; any other value hides it.
        If TDI_Equalizzazione = 1 Then btnEqual.Visible = True Else btnEqual.Visible = False

        pnlBMV_Cerca.Visible = False

        ETICHETTE_SETUP()
        POPOLA_TIMEZONESTRINGA()
        ' sender and e are passed through so the reader can call the web colour click handlers
        ' directly.
        LEGGI_TUTTE_LE_VARIABILI_DI_CONF(sender, e)
        CERCA_PRIMO_RECORD_DATI_DB()
        LEGGI_CONFIGURAZIONE_TIPOCOM()
        LEGGI_CONFIGURAZIONE_BMV_COM()
        LEGGI_CONFIGURAZIONE_LITIO_COM()
        LEGGI_CONFIGURAZIONE_PYLONTECH_COM()
        SERIALI_DISPONIBILI()
        LEGGI_CONFIGURAZIONE_CLOUD_LOGIN()
        LEGGI_CONFIGURAZIONE_WEATHER_LOGIN()
        LEGGI_CONFIGURAZIONE_TEMPRUM()
        LEGGI_CONFIGURAZIONE_PLURITEMP()
        LEGGI_CONFIGURAZIONE_BACKUP()
        SCADENZA_SOTTOSCRIZIONE()
        ' When PassatoDaQmod is 0 the three parameter buttons are disabled; nothing in this form
        ' enables them again.
        If PassatoDaQmod = 0 Then
            btnParametriVolt.Enabled = False
            btnParametriFlag.Enabled = False
            btnNotifiche.Enabled = False
        End If
        LEGGI_AVVIA_CON_WINDOWS()
        CREAZIONE_TOOLTIP()

        rdbPagina_1.Checked = True

    End Sub

    ''' <summary>
    ''' Reads only NumeroLinguaggio from row 1. Open runs before Try, so an error while opening
    ''' reaches the caller instead of this message box.
    ''' </summary>
    Public Sub LEGGI_VARIABILE_DELLA_LINGUA()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        Try
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM CONF WHERE Id = 1", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

            ' If row 1 is missing the loop never runs and NumeroLinguaggio keeps its previous
            ' value.
            While SQ_READ_CONF.Read
                NumeroLinguaggio = SQ_READ_CONF.Item("NumeroLinguaggio")
            End While

        Catch ex As Exception
            MessageBox.Show("Errore su lettura LEGGI_VARIABILE_DI_LINGUA" & vbNewLine & Now & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    Public Sub LEGGI_TUTTE_LE_VARIABILI_DI_CONF(ByVal sender As System.Object, ByVal e As System.EventArgs)


        cmbIndiceFineTuning.Items.Clear()
        ' Builds the fine tuning list from -3.0 upward in 0.1 steps, formatted with en-US so the
        ' separator is always a period. The stored IndiceFineTuning is a position in this list:
        ' index 10 gives "-2.0".
        For i_2 As Double = -3 To 15 Step 0.1
            cmbIndiceFineTuning.Items.Add(Format(i_2.ToString("0.0", New CultureInfo("en-US")), ""))
        Next
        ' The language flags are loaded only while nothing is selected, so reopening the form does
        ' not refill them.
        If cmbLinguaggio.SelectedIndex < 0 Then
            BANDIERE_LINGUAGGIO()
        End If

        cmbIndiceSogliaC_Ampere.Items.Clear()
        ' The ampere list is 2, then 5 to 100 in steps of 5, so index 0 is 2, index 1 is 5 and
        ' index 4 is 20.
        cmbIndiceSogliaC_Ampere.Items.Add(2)
        For i_2 As Double = 5 To 100 Step 5
            cmbIndiceSogliaC_Ampere.Items.Add(i_2)
        Next

        cmbIndiceSogliaC_Isteresi.Items.Clear()
        ' The hysteresis list is 5, 15, 30, 45, 60, so stored index 2 means 30.
        cmbIndiceSogliaC_Isteresi.Items.Add(5)
        For i_2 As Double = 15 To 60 Step 15
            cmbIndiceSogliaC_Isteresi.Items.Add(i_2)
        Next


        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        Try
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM CONF WHERE Id = 1", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

            While SQ_READ_CONF.Read

                SceltaDataGeneraleDbInizioFile = SQ_READ_CONF.Item("SceltaDataGeneraleDbInizioFile")
                DataInizioDbSceltaDaUtente = SQ_READ_CONF.Item("DataInizioDbSceltaDaUtente")
                ' The date is read again as a Date so it can be turned into two strings; the
                ' format4 string replaces the raw value just stored in DataInizioDbSceltaDaUtente.
                Dim Data1 As Date = SQ_READ_CONF.Item("DataInizioDbSceltaDaUtente")
                DataInizioDbSceltaDaUtentePerLabelProcom = Data1.ToString(format2)
                DataInizioDbSceltaDaUtente = Data1.ToString(format4)

                PrimaInstallazione = SQ_READ_CONF.Item("PrimaInstallazione")
                IndiceFineTuning = SQ_READ_CONF.Item("IndiceFineTuning")
                NumeroLinguaggio = SQ_READ_CONF.Item("NumeroLinguaggio")
                Autorun = SQ_READ_CONF.Item("Autorun")
                WebNome = SQ_READ_CONF.Item("WebNome")
                PortaWeb = SQ_READ_CONF.Item("Portaweb")
                IndiceColoreWeb = SQ_READ_CONF.Item("IndiceColoreWeb")
                CheckSuonoEnel = SQ_READ_CONF.Item("SuonoEnel")
                CheckSuonoOverload = SQ_READ_CONF.Item("SuonoOverload")
                NomeRegolatore_1 = SQ_READ_CONF.Item("NomeRegolatore_1")
                NomeRegolatore_2 = SQ_READ_CONF.Item("NomeRegolatore_2")
                NomeRegolatore_3 = SQ_READ_CONF.Item("NomeRegolatore_3")
                TempoRiabilitaIOT = SQ_READ_CONF.Item("TempoRiabilitaIOT")
                LampeggioErrori = SQ_READ_CONF.Item("LampeggioErrori")
                MemorizzaPosizioneForm = SQ_READ_CONF.Item("MemorizzaPosizioneForm")
                VerboseAbilitato = SQ_READ_CONF.Item("VerboseAbilitato")
                FormLeft = SQ_READ_CONF.Item("FormLeft")
                FormTop = SQ_READ_CONF.Item("FormTop")
                FormLeftProCon = SQ_READ_CONF.Item("FormLeftProCon")
                FormTopProCon = SQ_READ_CONF.Item("FormTopProCon")
                FormLeftGraDin = SQ_READ_CONF.Item("FormLeftGraDin")
                FormTopGraDin = SQ_READ_CONF.Item("FormTopGraDin")
                FormLeftBMV = SQ_READ_CONF.Item("FormLeftBMV")
                FormTopBMV = SQ_READ_CONF.Item("FormTopBMV")
                FormLeftPYLONTECH = SQ_READ_CONF.Item("FormLeftPYLONTECH")
                FormTopPYLONTECH = SQ_READ_CONF.Item("FormTopPYLONTECH")
                IndiceSogliaC_Ampere = SQ_READ_CONF.Item("IndiceSogliaC_Ampere")
                IndiceSogliaC_Isteresi = SQ_READ_CONF.Item("IndiceSogliaC_Isteresi")
                SogliaC_Abilitata = SQ_READ_CONF.Item("SogliaC_Abilitata")
                LampeggioTraliccio = SQ_READ_CONF.Item("LampeggioTraliccio")
                Seriale_5535 = SQ_READ_CONF.Item("Seriale_5535")
                MinutiGraficoDinamico = SQ_READ_CONF.Item("MinutiGraficoDinamico")
                FondoScalaGraDin_kW = SQ_READ_CONF.Item("FondoScalaGraDin_kW")
                TimeZoneStringa = SQ_READ_CONF.Item("TimeZoneStringa")
                OrarioRestartRilascioMemoria = SQ_READ_CONF.Item("OrarioRestartRilascioMemoria")
                RRM_Abilitato = SQ_READ_CONF.Item("RRM_Abilitato")
                EqGestione = SQ_READ_CONF.Item("EqGestione")

            End While
            ' The assignments below fire handlers that reuse SQ_CON_CONF and SQ_CMD_CONF, so this
            ' routine's reader, command and connection are released here.
            SQ_READ_CONF.Close()
            SQ_CMD_CONF.Dispose()
            SQ_CON_CONF.Close()

            ' An index beyond a list's length throws, which jumps to Catch and leaves every later
            ' control unset.
            cmbIndiceFineTuning.SelectedIndex = IndiceFineTuning
            ' The value is parsed back from the list text with en-US, matching how the items were
            ' formatted.
            FineTuning = Double.Parse(cmbIndiceFineTuning.Text, New CultureInfo("en-US"))
            cmbLinguaggio.SelectedIndex = NumeroLinguaggio

            ' Values other than 0 and 1 leave both radio buttons as they were.
            Select Case SceltaDataGeneraleDbInizioFile
                Case 0
                    rdbPrimoRecordDb.Checked = True
                Case 1
                    rdbDataSpecificaDb.Checked = True
            End Select

            ' Calling the click handlers applies the colour as if the user had clicked it; an
            ' index outside 0 to 3 applies none.
            Select Case IndiceColoreWeb
                Case 0
                    rcsColoreWeb0_Click(sender, e)
                Case 1
                    rcsColoreWeb1_Click(sender, e)
                Case 2
                    rcsColoreWeb2_Click(sender, e)
                Case 3
                    rcsColoreWeb3_Click(sender, e)
            End Select

            ' Only 0, 5 and 10 minutes are recognised; any other value checks no button.
            Select Case MinutiGraficoDinamico
                Case 0
                    rdbMinutiGraficoDinamico0.Checked = True
                Case 5
                    rdbMinutiGraficoDinamico5.Checked = True
                Case 10
                    rdbMinutiGraficoDinamico10.Checked = True
            End Select

            Select Case FondoScalaGraDin_kW
                Case 2
                    rdbFondoScalaGraDin_kW_2.Checked = True
                Case 5
                    rdbFondoScalaGraDin_kW_5.Checked = True
                Case 10
                    rdbFondoScalaGraDin_kW_10.Checked = True
            End Select

            ' The index is used directly as the position in cmbTimeZone, so these numbers and the
            ' combo's item order must agree. Any unknown name falls back to position 0, the same
            ' as "Europe/Rome".
            Select Case TimeZoneStringa
                Case "Europe/Rome"
                    TimeZoneIndice = 0
                Case "Europe/Paris"
                    TimeZoneIndice = 1
                Case "Europe/Sofia"
                    TimeZoneIndice = 2
                Case "America/Chicago"
                    TimeZoneIndice = 3
                Case "Australia/Melbourne"
                    TimeZoneIndice = 4
                Case "Australia/Perth"
                    TimeZoneIndice = 5
                Case "Africa/Johannesburg"
                    TimeZoneIndice = 6
                Case Else
                    TimeZoneIndice = 0
            End Select
            cmbTimeZone.SelectedIndex = TimeZoneIndice

            ' The stored integer becomes the CheckState value: 0 unchecked, 1 checked, 2
            ' indeterminate.
            chkAutorun.CheckState = Autorun
            txtWebNome.Text = WebNome
            ' frmMain's label is updated as well, so the main window shows the new name without
            ' rereading the database.
            frmMain.lblWebNome.Text = WebNome
            ' Str puts a leading space before non-negative numbers, so port 8080 shows as " 8080".
            txtPortaWeb.Text = Str(PortaWeb)
            chkSuonoNoEnel.CheckState = CheckSuonoEnel
            chkSuonoOverload.CheckState = CheckSuonoOverload
            txtNomeRegolatore_1.Text = NomeRegolatore_1
            txtNomeRegolatore_2.Text = NomeRegolatore_2
            txtNomeRegolatore_3.Text = NomeRegolatore_3
            frmMain.lblNomeRegolatore_1.Text = NomeRegolatore_1
            frmMain.lblNomeRegolatore_2.Text = NomeRegolatore_2
            frmMain.lblNomeRegolatore_3.Text = NomeRegolatore_3
            txtTempoRiabilitaIOT.Text = Str(TempoRiabilitaIOT)
            txtLampeggioErrori.Text = Str(LampeggioErrori)
            chkMemorizzaPosizioneForm.CheckState = MemorizzaPosizioneForm
            chkVerboseAbilitato.CheckState = VerboseAbilitato
            cmbIndiceSogliaC_Ampere.SelectedIndex = IndiceSogliaC_Ampere
            cmbIndiceSogliaC_Isteresi.SelectedIndex = IndiceSogliaC_Isteresi
            chkSogliaC_Abilitata.CheckState = SogliaC_Abilitata
            txtSeriale_5535.Text = Seriale_5535
            txtOrarioRestartRilascioMemoria.Text = OrarioRestartRilascioMemoria
            chkRRM_Abilitato.CheckState = RRM_Abilitato

        Catch ex As Exception
            SCS("Errore su lettura TUTTE LE VARIABILI DI CONF - " & ex.Message)
            MessageBox.Show("Errore su lettura TUTTE LE VARIABILI DI CONF" & vbNewLine & Now & vbNewLine & ex.Message)
        Finally
            ' On the normal path these objects were already closed above; this matters when an
            ' exception fires before that point.
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs both when the checkbox changes and when the password box loses focus, and saves both
    ''' values each time.
    ''' </summary>
    Private Sub chkLuciCloudAbilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkLuciCloudAbilitato.CheckedChanged, txtLuciCloudPwd.LostFocus

        ' LEGGI_CONFIGURAZIONE_CLOUD_LOGIN sets this flag before assigning the checkbox. The first
        ' event it causes clears the flag and exits, so loading does not write the values straight
        ' back.
        If Provenienza = "LEGGI_CONFIGURAZIONE_CLOUD_LOGIN" Then
            Provenienza = ""
            Exit Sub
        End If

        LuciCloudAbilitato = chkLuciCloudAbilitato.CheckState
        LuciCloudPwd = txtLuciCloudPwd.Text
        REGISTRA_CONFIGURAZIONE_CLOUD_LOGIN()
        ' Disabled cloud shows lavender on frmMain's indicator; enabled shows light grey.
        If LuciCloudAbilitato = 0 Then frmMain.pctCloud.BackColor = ViolettoLavanda Else frmMain.pctCloud.BackColor = GrigioChiaro

    End Sub

    Public Sub LEGGI_CONFIGURAZIONE_CLOUD_LOGIN()

        ' If the read CheckState equals the current one, no event fires and the flag stays set
        ' until the end of this routine clears it.
        Provenienza = "LEGGI_CONFIGURAZIONE_CLOUD_LOGIN"
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        Try
            SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM CLOUD_LOGIN WHERE Id = 1", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
            ' The result of Read is not checked; if row 1 is missing, the Item access throws and
            ' the Catch reports it.
            SQ_READ_CONF.Read()
            LuciCloudAbilitato = SQ_READ_CONF.Item("LuciCloudAbilitato")
            LuciCloudPwd = SQ_READ_CONF.Item("LuciCloudPwd")
            txtLuciCloudPwd.Text = LuciCloudPwd
            chkLuciCloudAbilitato.CheckState = LuciCloudAbilitato

        Catch ex As Exception
            MessageBox.Show("Errore su lettura CLOUD_LOGIN" & vbNewLine & Now & vbNewLine & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

        ' The flag is cleared after the Try block, so it is reset whether the read worked or
        ' failed.
        Provenienza = ""

    End Sub

End Class
