Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.cmdTornaMainDaSetup = New System.Windows.Forms.Button
        Me.gpbComunicazione = New System.Windows.Forms.GroupBox
        Me.txtNumeroComStringa = New System.Windows.Forms.TextBox
        Me.rdbConnessioneDemo = New System.Windows.Forms.RadioButton
        Me.rdbConnessioneUSB = New System.Windows.Forms.RadioButton
        Me.cmbSerialiDisponibili = New System.Windows.Forms.ComboBox
        Me.rdbConnessioneSeriale = New System.Windows.Forms.RadioButton
        Me.gpbEseAut = New System.Windows.Forms.GroupBox
        Me.chkAvviaConWindows = New System.Windows.Forms.CheckBox
        Me.chkAutorun = New System.Windows.Forms.CheckBox
        Me.chkWebAutorun = New System.Windows.Forms.CheckBox
        Me.gpbWeb = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWebNome = New System.Windows.Forms.TextBox
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.rcsColoreWeb0 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.rcsColoreWeb1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.rcsColoreWeb2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.rcsColoreWeb3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.txtPortaWeb = New System.Windows.Forms.TextBox
        Me.gpbSogliaC = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblIsteresi = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbIndiceSogliaC_Isteresi = New System.Windows.Forms.ComboBox
        Me.chkSogliaC_Abilitata = New System.Windows.Forms.CheckBox
        Me.cmbIndiceSogliaC_Ampere = New System.Windows.Forms.ComboBox
        Me.gpbVoltInverter = New System.Windows.Forms.GroupBox
        Me.rdbTensioneBatterie48 = New System.Windows.Forms.RadioButton
        Me.rdbTensioneBatterie24 = New System.Windows.Forms.RadioButton
        Me.gpbFineTuningProcon = New System.Windows.Forms.GroupBox
        Me.cmbIndiceFineTuning = New System.Windows.Forms.ComboBox
        Me.gpbDataPartenzaGeneraleDb = New System.Windows.Forms.GroupBox
        Me.btnProconAdd = New System.Windows.Forms.Button
        Me.lblDataInizioDbSceltaDaUtente = New System.Windows.Forms.Label
        Me.lblPrimaDataDisponibileDb = New System.Windows.Forms.Label
        Me.DTPickerDb = New System.Windows.Forms.DateTimePicker
        Me.rdbDataSpecificaDb = New System.Windows.Forms.RadioButton
        Me.rdbPrimoRecordDb = New System.Windows.Forms.RadioButton
        Me.gpbPosizioneForm = New System.Windows.Forms.GroupBox
        Me.cmdResetPosizioneForm = New System.Windows.Forms.Button
        Me.chkMemorizzaPosizioneForm = New System.Windows.Forms.CheckBox
        Me.gpbTempoRiabilitaIOT = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTempoRiabilitaIOT = New System.Windows.Forms.TextBox
        Me.gpbNoENEL = New System.Windows.Forms.GroupBox
        Me.cmdTestSuonoEnel = New System.Windows.Forms.Button
        Me.chkSuonoNoEnel = New System.Windows.Forms.CheckBox
        Me.gpbLampeggioErrori = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLampeggioErrori = New System.Windows.Forms.TextBox
        Me.gpbQtyBatterie = New System.Windows.Forms.GroupBox
        Me.rdbQtyBatterie12 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie24 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie16 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie8 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie6 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie4 = New System.Windows.Forms.RadioButton
        Me.rdbQtyBatterie2 = New System.Windows.Forms.RadioButton
        Me.gpbLuciCloud = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLuciCloudPwd = New System.Windows.Forms.TextBox
        Me.chkLuciCloudAbilitato = New System.Windows.Forms.CheckBox
        Me.gpbNomeRegolatori = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtNomeRegolatore_3 = New System.Windows.Forms.TextBox
        Me.txtNomeRegolatore_2 = New System.Windows.Forms.TextBox
        Me.txtNomeRegolatore_1 = New System.Windows.Forms.TextBox
        Me.gpbLuciWeather = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtLuciWeatherLon = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLuciWeatherLat = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtLuciWeatherId = New System.Windows.Forms.TextBox
        Me.chkLuciWeatherAbilitato = New System.Windows.Forms.CheckBox
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.TimerAvviso = New System.Windows.Forms.Timer(Me.components)
        Me.gpbLinguaggio = New System.Windows.Forms.GroupBox
        Me.cmbLinguaggio = New System.Windows.Forms.ComboBox
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.gpbGraph = New System.Windows.Forms.GroupBox
        Me.imglstBandiere = New System.Windows.Forms.ImageList(Me.components)
        Me.gpbOverload = New System.Windows.Forms.GroupBox
        Me.cmdTestSuonoOverload = New System.Windows.Forms.Button
        Me.chkSuonoOverload = New System.Windows.Forms.CheckBox
        Me.lblSeriale_5535 = New System.Windows.Forms.Label
        Me.txtSeriale_5535 = New System.Windows.Forms.TextBox
        Me.gpbVerbose = New System.Windows.Forms.GroupBox
        Me.chkVerboseAbilitato = New System.Windows.Forms.CheckBox
        Me.gpbGraficoDinamico = New System.Windows.Forms.GroupBox
        Me.rdbMinutiGraficoDinamico5 = New System.Windows.Forms.RadioButton
        Me.rdbMinutiGraficoDinamico10 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdbFondoScalaGraDin_kW_2 = New System.Windows.Forms.RadioButton
        Me.rdbFondoScalaGraDin_kW_5 = New System.Windows.Forms.RadioButton
        Me.rdbFondoScalaGraDin_kW_10 = New System.Windows.Forms.RadioButton
        Me.rdbMinutiGraficoDinamico0 = New System.Windows.Forms.RadioButton
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lnsRegDnRi_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.gpbBMV = New System.Windows.Forms.GroupBox
        Me.chkBMV_Abilitato = New System.Windows.Forms.CheckBox
        Me.btnBMV_Ricerca = New System.Windows.Forms.Button
        Me.txtBMV_NumeroComStringa = New System.Windows.Forms.TextBox
        Me.cmbBMV_SerialiDisponibili = New System.Windows.Forms.ComboBox
        Me.MSCommBMV_CERCA = New System.IO.Ports.SerialPort(Me.components)
        Me.pcbSocBlue = New System.Windows.Forms.PictureBox
        Me.pnlBMV_Cerca = New System.Windows.Forms.Panel
        Me.lblBMV_SerialeGiro = New System.Windows.Forms.Label
        Me.pb_BMV_RicercaCom = New System.Windows.Forms.ProgressBar
        Me.btnBMW_Esci = New System.Windows.Forms.Button
        Me.lblBMV_Com = New System.Windows.Forms.Label
        Me.lblBMV_B1_FW = New System.Windows.Forms.Label
        Me.lblBMV_B1_BMV = New System.Windows.Forms.Label
        Me.gpbTemprumSetup = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTemprumIP = New System.Windows.Forms.TextBox
        Me.chkTemprumAbilitato = New System.Windows.Forms.CheckBox
        Me.gpbScadenzaSottoscrizione = New System.Windows.Forms.GroupBox
        Me.btnRinnovoSottoscrizione = New System.Windows.Forms.Button
        Me.lblDataScadenzaSottoscrizione = New System.Windows.Forms.Label
        Me.lblScadenzaLabel = New System.Windows.Forms.Label
        Me.gpbUpdate = New System.Windows.Forms.GroupBox
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPluriTempIP = New System.Windows.Forms.TextBox
        Me.chkPluriTempAbilitato = New System.Windows.Forms.CheckBox
        Me.gpbLITIO = New System.Windows.Forms.GroupBox
        Me.chkLITIO_Abilitato = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtLITIO_NumeroComStringa = New System.Windows.Forms.TextBox
        Me.cmbLITIO_SerialiDisponibili = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbTimeZone = New System.Windows.Forms.ComboBox
        Me.gpbBackup = New System.Windows.Forms.GroupBox
        Me.cmdBackUpPath = New System.Windows.Forms.Button
        Me.lblBackUpPath = New System.Windows.Forms.Label
        Me.chkBackUpAbilitato = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialogBackUp = New System.Windows.Forms.FolderBrowserDialog
        Me.lblSetupStart = New System.Windows.Forms.Label
        Me.lblSetupErrori = New System.Windows.Forms.Label
        Me.lblSetupControlli = New System.Windows.Forms.Label
        Me.lblSetupMeteo = New System.Windows.Forms.Label
        Me.pnlPagina_1 = New System.Windows.Forms.Panel
        Me.lblSetupIOT = New System.Windows.Forms.Label
        Me.lblSetupDbase = New System.Windows.Forms.Label
        Me.pnlPagina_2 = New System.Windows.Forms.Panel
        Me.chkRRM_Abilitato = New System.Windows.Forms.CheckBox
        Me.label7 = New System.Windows.Forms.Label
        Me.txtOrarioRestartRilascioMemoria = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lnsCarico_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rdbPagina_1 = New System.Windows.Forms.RadioButton
        Me.rdbPagina_2 = New System.Windows.Forms.RadioButton
        Me.pnlPagina_3 = New System.Windows.Forms.Panel
        Me.gpbPYL = New System.Windows.Forms.GroupBox
        Me.chkPYL_Abilitato = New System.Windows.Forms.CheckBox
        Me.txtPYL_NumeroComStringa = New System.Windows.Forms.TextBox
        Me.cmbPYL_SerialiDisponibili = New System.Windows.Forms.ComboBox
        Me.lblSetupLitio = New System.Windows.Forms.Label
        Me.lblSetupSottoscrizione = New System.Windows.Forms.Label
        Me.rdbPagina_3 = New System.Windows.Forms.RadioButton
        Me.btnEqual = New System.Windows.Forms.Button
        Me.btnImpianto = New System.Windows.Forms.Button
        Me.btnNotifiche = New System.Windows.Forms.Button
        Me.btnParametriVolt = New System.Windows.Forms.Button
        Me.btnParametriFlag = New System.Windows.Forms.Button
        Me.gpbComunicazione.SuspendLayout()
        Me.gpbEseAut.SuspendLayout()
        Me.gpbWeb.SuspendLayout()
        Me.gpbSogliaC.SuspendLayout()
        Me.gpbVoltInverter.SuspendLayout()
        Me.gpbFineTuningProcon.SuspendLayout()
        Me.gpbDataPartenzaGeneraleDb.SuspendLayout()
        Me.gpbPosizioneForm.SuspendLayout()
        Me.gpbTempoRiabilitaIOT.SuspendLayout()
        Me.gpbNoENEL.SuspendLayout()
        Me.gpbLampeggioErrori.SuspendLayout()
        Me.gpbQtyBatterie.SuspendLayout()
        Me.gpbLuciCloud.SuspendLayout()
        Me.gpbNomeRegolatori.SuspendLayout()
        Me.gpbLuciWeather.SuspendLayout()
        Me.gpbLinguaggio.SuspendLayout()
        Me.gpbGraph.SuspendLayout()
        Me.gpbOverload.SuspendLayout()
        Me.gpbVerbose.SuspendLayout()
        Me.gpbGraficoDinamico.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gpbBMV.SuspendLayout()
        CType(Me.pcbSocBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBMV_Cerca.SuspendLayout()
        Me.gpbTemprumSetup.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbScadenzaSottoscrizione.SuspendLayout()
        Me.gpbUpdate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbLITIO.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gpbBackup.SuspendLayout()
        Me.pnlPagina_1.SuspendLayout()
        Me.pnlPagina_2.SuspendLayout()
        Me.pnlPagina_3.SuspendLayout()
        Me.gpbPYL.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdTornaMainDaSetup
        '
        resources.ApplyResources(Me.cmdTornaMainDaSetup, "cmdTornaMainDaSetup")
        Me.cmdTornaMainDaSetup.Name = "cmdTornaMainDaSetup"
        Me.cmdTornaMainDaSetup.UseVisualStyleBackColor = True
        '
        'gpbComunicazione
        '
        Me.gpbComunicazione.Controls.Add(Me.txtNumeroComStringa)
        Me.gpbComunicazione.Controls.Add(Me.rdbConnessioneDemo)
        Me.gpbComunicazione.Controls.Add(Me.rdbConnessioneUSB)
        Me.gpbComunicazione.Controls.Add(Me.cmbSerialiDisponibili)
        Me.gpbComunicazione.Controls.Add(Me.rdbConnessioneSeriale)
        resources.ApplyResources(Me.gpbComunicazione, "gpbComunicazione")
        Me.gpbComunicazione.ForeColor = System.Drawing.Color.Navy
        Me.gpbComunicazione.Name = "gpbComunicazione"
        Me.gpbComunicazione.TabStop = False
        '
        'txtNumeroComStringa
        '
        resources.ApplyResources(Me.txtNumeroComStringa, "txtNumeroComStringa")
        Me.txtNumeroComStringa.Name = "txtNumeroComStringa"
        '
        'rdbConnessioneDemo
        '
        resources.ApplyResources(Me.rdbConnessioneDemo, "rdbConnessioneDemo")
        Me.rdbConnessioneDemo.ForeColor = System.Drawing.Color.Navy
        Me.rdbConnessioneDemo.Name = "rdbConnessioneDemo"
        Me.rdbConnessioneDemo.TabStop = True
        Me.rdbConnessioneDemo.UseVisualStyleBackColor = True
        '
        'rdbConnessioneUSB
        '
        resources.ApplyResources(Me.rdbConnessioneUSB, "rdbConnessioneUSB")
        Me.rdbConnessioneUSB.ForeColor = System.Drawing.Color.Navy
        Me.rdbConnessioneUSB.Name = "rdbConnessioneUSB"
        Me.rdbConnessioneUSB.TabStop = True
        Me.rdbConnessioneUSB.UseVisualStyleBackColor = True
        '
        'cmbSerialiDisponibili
        '
        Me.cmbSerialiDisponibili.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSerialiDisponibili, "cmbSerialiDisponibili")
        Me.cmbSerialiDisponibili.Name = "cmbSerialiDisponibili"
        '
        'rdbConnessioneSeriale
        '
        resources.ApplyResources(Me.rdbConnessioneSeriale, "rdbConnessioneSeriale")
        Me.rdbConnessioneSeriale.ForeColor = System.Drawing.Color.Navy
        Me.rdbConnessioneSeriale.Name = "rdbConnessioneSeriale"
        Me.rdbConnessioneSeriale.TabStop = True
        Me.rdbConnessioneSeriale.UseVisualStyleBackColor = True
        '
        'gpbEseAut
        '
        Me.gpbEseAut.Controls.Add(Me.chkAvviaConWindows)
        Me.gpbEseAut.Controls.Add(Me.chkAutorun)
        resources.ApplyResources(Me.gpbEseAut, "gpbEseAut")
        Me.gpbEseAut.ForeColor = System.Drawing.Color.Navy
        Me.gpbEseAut.Name = "gpbEseAut"
        Me.gpbEseAut.TabStop = False
        '
        'chkAvviaConWindows
        '
        resources.ApplyResources(Me.chkAvviaConWindows, "chkAvviaConWindows")
        Me.chkAvviaConWindows.ForeColor = System.Drawing.Color.Navy
        Me.chkAvviaConWindows.Name = "chkAvviaConWindows"
        Me.chkAvviaConWindows.UseVisualStyleBackColor = True
        '
        'chkAutorun
        '
        resources.ApplyResources(Me.chkAutorun, "chkAutorun")
        Me.chkAutorun.ForeColor = System.Drawing.Color.Navy
        Me.chkAutorun.Name = "chkAutorun"
        Me.chkAutorun.UseVisualStyleBackColor = True
        '
        'chkWebAutorun
        '
        resources.ApplyResources(Me.chkWebAutorun, "chkWebAutorun")
        Me.chkWebAutorun.ForeColor = System.Drawing.Color.Navy
        Me.chkWebAutorun.Name = "chkWebAutorun"
        Me.chkWebAutorun.UseVisualStyleBackColor = True
        '
        'gpbWeb
        '
        Me.gpbWeb.Controls.Add(Me.Label4)
        Me.gpbWeb.Controls.Add(Me.Label1)
        Me.gpbWeb.Controls.Add(Me.txtWebNome)
        Me.gpbWeb.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.gpbWeb, "gpbWeb")
        Me.gpbWeb.ForeColor = System.Drawing.Color.Navy
        Me.gpbWeb.Name = "gpbWeb"
        Me.gpbWeb.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Name = "Label4"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'txtWebNome
        '
        resources.ApplyResources(Me.txtWebNome, "txtWebNome")
        Me.txtWebNome.Name = "txtWebNome"
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rcsColoreWeb0, Me.rcsColoreWeb1, Me.rcsColoreWeb2, Me.rcsColoreWeb3})
        Me.ShapeContainer2.TabStop = False
        '
        'rcsColoreWeb0
        '
        Me.rcsColoreWeb0.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.rcsColoreWeb0, "rcsColoreWeb0")
        Me.rcsColoreWeb0.Name = "rcsColoreWeb0"
        '
        'rcsColoreWeb1
        '
        Me.rcsColoreWeb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsColoreWeb1, "rcsColoreWeb1")
        Me.rcsColoreWeb1.Name = "rcsColoreWeb1"
        '
        'rcsColoreWeb2
        '
        Me.rcsColoreWeb2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsColoreWeb2, "rcsColoreWeb2")
        Me.rcsColoreWeb2.Name = "rcsColoreWeb2"
        '
        'rcsColoreWeb3
        '
        Me.rcsColoreWeb3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsColoreWeb3, "rcsColoreWeb3")
        Me.rcsColoreWeb3.Name = "rcsColoreWeb3"
        '
        'txtPortaWeb
        '
        resources.ApplyResources(Me.txtPortaWeb, "txtPortaWeb")
        Me.txtPortaWeb.Name = "txtPortaWeb"
        '
        'gpbSogliaC
        '
        Me.gpbSogliaC.Controls.Add(Me.Label5)
        Me.gpbSogliaC.Controls.Add(Me.lblIsteresi)
        Me.gpbSogliaC.Controls.Add(Me.Label2)
        Me.gpbSogliaC.Controls.Add(Me.cmbIndiceSogliaC_Isteresi)
        Me.gpbSogliaC.Controls.Add(Me.chkSogliaC_Abilitata)
        Me.gpbSogliaC.Controls.Add(Me.cmbIndiceSogliaC_Ampere)
        resources.ApplyResources(Me.gpbSogliaC, "gpbSogliaC")
        Me.gpbSogliaC.ForeColor = System.Drawing.Color.Navy
        Me.gpbSogliaC.Name = "gpbSogliaC"
        Me.gpbSogliaC.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Name = "Label5"
        '
        'lblIsteresi
        '
        resources.ApplyResources(Me.lblIsteresi, "lblIsteresi")
        Me.lblIsteresi.ForeColor = System.Drawing.Color.Navy
        Me.lblIsteresi.Name = "lblIsteresi"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'cmbIndiceSogliaC_Isteresi
        '
        Me.cmbIndiceSogliaC_Isteresi.FormattingEnabled = True
        resources.ApplyResources(Me.cmbIndiceSogliaC_Isteresi, "cmbIndiceSogliaC_Isteresi")
        Me.cmbIndiceSogliaC_Isteresi.Name = "cmbIndiceSogliaC_Isteresi"
        '
        'chkSogliaC_Abilitata
        '
        resources.ApplyResources(Me.chkSogliaC_Abilitata, "chkSogliaC_Abilitata")
        Me.chkSogliaC_Abilitata.ForeColor = System.Drawing.Color.Navy
        Me.chkSogliaC_Abilitata.Name = "chkSogliaC_Abilitata"
        Me.chkSogliaC_Abilitata.UseVisualStyleBackColor = True
        '
        'cmbIndiceSogliaC_Ampere
        '
        Me.cmbIndiceSogliaC_Ampere.FormattingEnabled = True
        resources.ApplyResources(Me.cmbIndiceSogliaC_Ampere, "cmbIndiceSogliaC_Ampere")
        Me.cmbIndiceSogliaC_Ampere.Name = "cmbIndiceSogliaC_Ampere"
        '
        'gpbVoltInverter
        '
        Me.gpbVoltInverter.Controls.Add(Me.rdbTensioneBatterie48)
        Me.gpbVoltInverter.Controls.Add(Me.rdbTensioneBatterie24)
        resources.ApplyResources(Me.gpbVoltInverter, "gpbVoltInverter")
        Me.gpbVoltInverter.ForeColor = System.Drawing.Color.Navy
        Me.gpbVoltInverter.Name = "gpbVoltInverter"
        Me.gpbVoltInverter.TabStop = False
        '
        'rdbTensioneBatterie48
        '
        resources.ApplyResources(Me.rdbTensioneBatterie48, "rdbTensioneBatterie48")
        Me.rdbTensioneBatterie48.ForeColor = System.Drawing.Color.Navy
        Me.rdbTensioneBatterie48.Name = "rdbTensioneBatterie48"
        Me.rdbTensioneBatterie48.TabStop = True
        Me.rdbTensioneBatterie48.UseVisualStyleBackColor = True
        '
        'rdbTensioneBatterie24
        '
        resources.ApplyResources(Me.rdbTensioneBatterie24, "rdbTensioneBatterie24")
        Me.rdbTensioneBatterie24.ForeColor = System.Drawing.Color.Navy
        Me.rdbTensioneBatterie24.Name = "rdbTensioneBatterie24"
        Me.rdbTensioneBatterie24.TabStop = True
        Me.rdbTensioneBatterie24.UseVisualStyleBackColor = True
        '
        'gpbFineTuningProcon
        '
        Me.gpbFineTuningProcon.Controls.Add(Me.cmbIndiceFineTuning)
        resources.ApplyResources(Me.gpbFineTuningProcon, "gpbFineTuningProcon")
        Me.gpbFineTuningProcon.ForeColor = System.Drawing.Color.Navy
        Me.gpbFineTuningProcon.Name = "gpbFineTuningProcon"
        Me.gpbFineTuningProcon.TabStop = False
        '
        'cmbIndiceFineTuning
        '
        Me.cmbIndiceFineTuning.FormattingEnabled = True
        resources.ApplyResources(Me.cmbIndiceFineTuning, "cmbIndiceFineTuning")
        Me.cmbIndiceFineTuning.Name = "cmbIndiceFineTuning"
        '
        'gpbDataPartenzaGeneraleDb
        '
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.btnProconAdd)
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.lblDataInizioDbSceltaDaUtente)
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.lblPrimaDataDisponibileDb)
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.DTPickerDb)
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.rdbDataSpecificaDb)
        Me.gpbDataPartenzaGeneraleDb.Controls.Add(Me.rdbPrimoRecordDb)
        resources.ApplyResources(Me.gpbDataPartenzaGeneraleDb, "gpbDataPartenzaGeneraleDb")
        Me.gpbDataPartenzaGeneraleDb.ForeColor = System.Drawing.Color.Navy
        Me.gpbDataPartenzaGeneraleDb.Name = "gpbDataPartenzaGeneraleDb"
        Me.gpbDataPartenzaGeneraleDb.TabStop = False
        '
        'btnProconAdd
        '
        resources.ApplyResources(Me.btnProconAdd, "btnProconAdd")
        Me.btnProconAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnProconAdd.Name = "btnProconAdd"
        Me.btnProconAdd.UseVisualStyleBackColor = True
        '
        'lblDataInizioDbSceltaDaUtente
        '
        Me.lblDataInizioDbSceltaDaUtente.BackColor = System.Drawing.Color.White
        Me.lblDataInizioDbSceltaDaUtente.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.lblDataInizioDbSceltaDaUtente, "lblDataInizioDbSceltaDaUtente")
        Me.lblDataInizioDbSceltaDaUtente.Name = "lblDataInizioDbSceltaDaUtente"
        '
        'lblPrimaDataDisponibileDb
        '
        Me.lblPrimaDataDisponibileDb.BackColor = System.Drawing.Color.White
        Me.lblPrimaDataDisponibileDb.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.lblPrimaDataDisponibileDb, "lblPrimaDataDisponibileDb")
        Me.lblPrimaDataDisponibileDb.Name = "lblPrimaDataDisponibileDb"
        '
        'DTPickerDb
        '
        resources.ApplyResources(Me.DTPickerDb, "DTPickerDb")
        Me.DTPickerDb.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTPickerDb.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DTPickerDb.CalendarTrailingForeColor = System.Drawing.Color.Aqua
        Me.DTPickerDb.Name = "DTPickerDb"
        '
        'rdbDataSpecificaDb
        '
        resources.ApplyResources(Me.rdbDataSpecificaDb, "rdbDataSpecificaDb")
        Me.rdbDataSpecificaDb.ForeColor = System.Drawing.Color.Navy
        Me.rdbDataSpecificaDb.Name = "rdbDataSpecificaDb"
        Me.rdbDataSpecificaDb.TabStop = True
        Me.rdbDataSpecificaDb.UseVisualStyleBackColor = True
        '
        'rdbPrimoRecordDb
        '
        resources.ApplyResources(Me.rdbPrimoRecordDb, "rdbPrimoRecordDb")
        Me.rdbPrimoRecordDb.ForeColor = System.Drawing.Color.Navy
        Me.rdbPrimoRecordDb.Name = "rdbPrimoRecordDb"
        Me.rdbPrimoRecordDb.TabStop = True
        Me.rdbPrimoRecordDb.UseVisualStyleBackColor = True
        '
        'gpbPosizioneForm
        '
        Me.gpbPosizioneForm.Controls.Add(Me.cmdResetPosizioneForm)
        Me.gpbPosizioneForm.Controls.Add(Me.chkMemorizzaPosizioneForm)
        resources.ApplyResources(Me.gpbPosizioneForm, "gpbPosizioneForm")
        Me.gpbPosizioneForm.ForeColor = System.Drawing.Color.Navy
        Me.gpbPosizioneForm.Name = "gpbPosizioneForm"
        Me.gpbPosizioneForm.TabStop = False
        '
        'cmdResetPosizioneForm
        '
        resources.ApplyResources(Me.cmdResetPosizioneForm, "cmdResetPosizioneForm")
        Me.cmdResetPosizioneForm.ForeColor = System.Drawing.Color.Navy
        Me.cmdResetPosizioneForm.Name = "cmdResetPosizioneForm"
        Me.cmdResetPosizioneForm.UseVisualStyleBackColor = True
        '
        'chkMemorizzaPosizioneForm
        '
        resources.ApplyResources(Me.chkMemorizzaPosizioneForm, "chkMemorizzaPosizioneForm")
        Me.chkMemorizzaPosizioneForm.ForeColor = System.Drawing.Color.Navy
        Me.chkMemorizzaPosizioneForm.Name = "chkMemorizzaPosizioneForm"
        Me.chkMemorizzaPosizioneForm.UseVisualStyleBackColor = True
        '
        'gpbTempoRiabilitaIOT
        '
        Me.gpbTempoRiabilitaIOT.Controls.Add(Me.Label8)
        Me.gpbTempoRiabilitaIOT.Controls.Add(Me.txtTempoRiabilitaIOT)
        resources.ApplyResources(Me.gpbTempoRiabilitaIOT, "gpbTempoRiabilitaIOT")
        Me.gpbTempoRiabilitaIOT.ForeColor = System.Drawing.Color.Navy
        Me.gpbTempoRiabilitaIOT.Name = "gpbTempoRiabilitaIOT"
        Me.gpbTempoRiabilitaIOT.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Name = "Label8"
        '
        'txtTempoRiabilitaIOT
        '
        resources.ApplyResources(Me.txtTempoRiabilitaIOT, "txtTempoRiabilitaIOT")
        Me.txtTempoRiabilitaIOT.Name = "txtTempoRiabilitaIOT"
        '
        'gpbNoENEL
        '
        Me.gpbNoENEL.Controls.Add(Me.cmdTestSuonoEnel)
        Me.gpbNoENEL.Controls.Add(Me.chkSuonoNoEnel)
        resources.ApplyResources(Me.gpbNoENEL, "gpbNoENEL")
        Me.gpbNoENEL.ForeColor = System.Drawing.Color.Navy
        Me.gpbNoENEL.Name = "gpbNoENEL"
        Me.gpbNoENEL.TabStop = False
        '
        'cmdTestSuonoEnel
        '
        resources.ApplyResources(Me.cmdTestSuonoEnel, "cmdTestSuonoEnel")
        Me.cmdTestSuonoEnel.Name = "cmdTestSuonoEnel"
        Me.cmdTestSuonoEnel.UseVisualStyleBackColor = True
        '
        'chkSuonoNoEnel
        '
        resources.ApplyResources(Me.chkSuonoNoEnel, "chkSuonoNoEnel")
        Me.chkSuonoNoEnel.ForeColor = System.Drawing.Color.Navy
        Me.chkSuonoNoEnel.Name = "chkSuonoNoEnel"
        Me.chkSuonoNoEnel.UseVisualStyleBackColor = True
        '
        'gpbLampeggioErrori
        '
        Me.gpbLampeggioErrori.Controls.Add(Me.Label9)
        Me.gpbLampeggioErrori.Controls.Add(Me.txtLampeggioErrori)
        resources.ApplyResources(Me.gpbLampeggioErrori, "gpbLampeggioErrori")
        Me.gpbLampeggioErrori.ForeColor = System.Drawing.Color.Navy
        Me.gpbLampeggioErrori.Name = "gpbLampeggioErrori"
        Me.gpbLampeggioErrori.TabStop = False
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'txtLampeggioErrori
        '
        resources.ApplyResources(Me.txtLampeggioErrori, "txtLampeggioErrori")
        Me.txtLampeggioErrori.Name = "txtLampeggioErrori"
        '
        'gpbQtyBatterie
        '
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie12)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie24)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie16)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie8)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie6)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie4)
        Me.gpbQtyBatterie.Controls.Add(Me.rdbQtyBatterie2)
        resources.ApplyResources(Me.gpbQtyBatterie, "gpbQtyBatterie")
        Me.gpbQtyBatterie.ForeColor = System.Drawing.Color.Navy
        Me.gpbQtyBatterie.Name = "gpbQtyBatterie"
        Me.gpbQtyBatterie.TabStop = False
        '
        'rdbQtyBatterie12
        '
        resources.ApplyResources(Me.rdbQtyBatterie12, "rdbQtyBatterie12")
        Me.rdbQtyBatterie12.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie12.Name = "rdbQtyBatterie12"
        Me.rdbQtyBatterie12.TabStop = True
        Me.rdbQtyBatterie12.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie24
        '
        resources.ApplyResources(Me.rdbQtyBatterie24, "rdbQtyBatterie24")
        Me.rdbQtyBatterie24.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie24.Name = "rdbQtyBatterie24"
        Me.rdbQtyBatterie24.TabStop = True
        Me.rdbQtyBatterie24.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie16
        '
        resources.ApplyResources(Me.rdbQtyBatterie16, "rdbQtyBatterie16")
        Me.rdbQtyBatterie16.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie16.Name = "rdbQtyBatterie16"
        Me.rdbQtyBatterie16.TabStop = True
        Me.rdbQtyBatterie16.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie8
        '
        resources.ApplyResources(Me.rdbQtyBatterie8, "rdbQtyBatterie8")
        Me.rdbQtyBatterie8.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie8.Name = "rdbQtyBatterie8"
        Me.rdbQtyBatterie8.TabStop = True
        Me.rdbQtyBatterie8.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie6
        '
        resources.ApplyResources(Me.rdbQtyBatterie6, "rdbQtyBatterie6")
        Me.rdbQtyBatterie6.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie6.Name = "rdbQtyBatterie6"
        Me.rdbQtyBatterie6.TabStop = True
        Me.rdbQtyBatterie6.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie4
        '
        resources.ApplyResources(Me.rdbQtyBatterie4, "rdbQtyBatterie4")
        Me.rdbQtyBatterie4.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie4.Name = "rdbQtyBatterie4"
        Me.rdbQtyBatterie4.TabStop = True
        Me.rdbQtyBatterie4.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie2
        '
        resources.ApplyResources(Me.rdbQtyBatterie2, "rdbQtyBatterie2")
        Me.rdbQtyBatterie2.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie2.Name = "rdbQtyBatterie2"
        Me.rdbQtyBatterie2.TabStop = True
        Me.rdbQtyBatterie2.UseVisualStyleBackColor = True
        '
        'gpbLuciCloud
        '
        Me.gpbLuciCloud.Controls.Add(Me.Label10)
        Me.gpbLuciCloud.Controls.Add(Me.txtLuciCloudPwd)
        Me.gpbLuciCloud.Controls.Add(Me.chkLuciCloudAbilitato)
        resources.ApplyResources(Me.gpbLuciCloud, "gpbLuciCloud")
        Me.gpbLuciCloud.ForeColor = System.Drawing.Color.Navy
        Me.gpbLuciCloud.Name = "gpbLuciCloud"
        Me.gpbLuciCloud.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Name = "Label10"
        '
        'txtLuciCloudPwd
        '
        resources.ApplyResources(Me.txtLuciCloudPwd, "txtLuciCloudPwd")
        Me.txtLuciCloudPwd.Name = "txtLuciCloudPwd"
        '
        'chkLuciCloudAbilitato
        '
        resources.ApplyResources(Me.chkLuciCloudAbilitato, "chkLuciCloudAbilitato")
        Me.chkLuciCloudAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkLuciCloudAbilitato.Name = "chkLuciCloudAbilitato"
        Me.chkLuciCloudAbilitato.UseVisualStyleBackColor = True
        '
        'gpbNomeRegolatori
        '
        Me.gpbNomeRegolatori.Controls.Add(Me.Label13)
        Me.gpbNomeRegolatori.Controls.Add(Me.Label12)
        Me.gpbNomeRegolatori.Controls.Add(Me.Label11)
        Me.gpbNomeRegolatori.Controls.Add(Me.txtNomeRegolatore_3)
        Me.gpbNomeRegolatori.Controls.Add(Me.txtNomeRegolatore_2)
        Me.gpbNomeRegolatori.Controls.Add(Me.txtNomeRegolatore_1)
        resources.ApplyResources(Me.gpbNomeRegolatori, "gpbNomeRegolatori")
        Me.gpbNomeRegolatori.ForeColor = System.Drawing.Color.Navy
        Me.gpbNomeRegolatori.Name = "gpbNomeRegolatori"
        Me.gpbNomeRegolatori.TabStop = False
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Name = "Label11"
        '
        'txtNomeRegolatore_3
        '
        resources.ApplyResources(Me.txtNomeRegolatore_3, "txtNomeRegolatore_3")
        Me.txtNomeRegolatore_3.Name = "txtNomeRegolatore_3"
        '
        'txtNomeRegolatore_2
        '
        resources.ApplyResources(Me.txtNomeRegolatore_2, "txtNomeRegolatore_2")
        Me.txtNomeRegolatore_2.Name = "txtNomeRegolatore_2"
        '
        'txtNomeRegolatore_1
        '
        resources.ApplyResources(Me.txtNomeRegolatore_1, "txtNomeRegolatore_1")
        Me.txtNomeRegolatore_1.Name = "txtNomeRegolatore_1"
        '
        'gpbLuciWeather
        '
        Me.gpbLuciWeather.BackColor = System.Drawing.Color.LightBlue
        Me.gpbLuciWeather.Controls.Add(Me.Label16)
        Me.gpbLuciWeather.Controls.Add(Me.txtLuciWeatherLon)
        Me.gpbLuciWeather.Controls.Add(Me.Label15)
        Me.gpbLuciWeather.Controls.Add(Me.txtLuciWeatherLat)
        Me.gpbLuciWeather.Controls.Add(Me.Label14)
        Me.gpbLuciWeather.Controls.Add(Me.txtLuciWeatherId)
        Me.gpbLuciWeather.Controls.Add(Me.chkLuciWeatherAbilitato)
        resources.ApplyResources(Me.gpbLuciWeather, "gpbLuciWeather")
        Me.gpbLuciWeather.ForeColor = System.Drawing.Color.Navy
        Me.gpbLuciWeather.Name = "gpbLuciWeather"
        Me.gpbLuciWeather.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Name = "Label16"
        '
        'txtLuciWeatherLon
        '
        resources.ApplyResources(Me.txtLuciWeatherLon, "txtLuciWeatherLon")
        Me.txtLuciWeatherLon.Name = "txtLuciWeatherLon"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Name = "Label15"
        '
        'txtLuciWeatherLat
        '
        resources.ApplyResources(Me.txtLuciWeatherLat, "txtLuciWeatherLat")
        Me.txtLuciWeatherLat.Name = "txtLuciWeatherLat"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        '
        'txtLuciWeatherId
        '
        resources.ApplyResources(Me.txtLuciWeatherId, "txtLuciWeatherId")
        Me.txtLuciWeatherId.Name = "txtLuciWeatherId"
        '
        'chkLuciWeatherAbilitato
        '
        resources.ApplyResources(Me.chkLuciWeatherAbilitato, "chkLuciWeatherAbilitato")
        Me.chkLuciWeatherAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkLuciWeatherAbilitato.Name = "chkLuciWeatherAbilitato"
        Me.chkLuciWeatherAbilitato.UseVisualStyleBackColor = True
        '
        'cmdBackup
        '
        resources.ApplyResources(Me.cmdBackup, "cmdBackup")
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'gpbLinguaggio
        '
        Me.gpbLinguaggio.Controls.Add(Me.cmbLinguaggio)
        resources.ApplyResources(Me.gpbLinguaggio, "gpbLinguaggio")
        Me.gpbLinguaggio.ForeColor = System.Drawing.Color.Navy
        Me.gpbLinguaggio.Name = "gpbLinguaggio"
        Me.gpbLinguaggio.TabStop = False
        '
        'cmbLinguaggio
        '
        resources.ApplyResources(Me.cmbLinguaggio, "cmbLinguaggio")
        Me.cmbLinguaggio.ForeColor = System.Drawing.Color.Navy
        Me.cmbLinguaggio.FormattingEnabled = True
        Me.cmbLinguaggio.Name = "cmbLinguaggio"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'gpbGraph
        '
        Me.gpbGraph.Controls.Add(Me.txtPortaWeb)
        resources.ApplyResources(Me.gpbGraph, "gpbGraph")
        Me.gpbGraph.ForeColor = System.Drawing.Color.Navy
        Me.gpbGraph.Name = "gpbGraph"
        Me.gpbGraph.TabStop = False
        '
        'imglstBandiere
        '
        Me.imglstBandiere.ImageStream = CType(resources.GetObject("imglstBandiere.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstBandiere.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstBandiere.Images.SetKeyName(0, "Icondrawer-Flags-Italy.ico")
        Me.imglstBandiere.Images.SetKeyName(1, "Icondrawer-Flags-United-Kingdo.ico")
        Me.imglstBandiere.Images.SetKeyName(2, "Icondrawer-Flags-Slovenia.ico")
        Me.imglstBandiere.Images.SetKeyName(3, "Icondrawer-Flags-Netherlands.ico")
        Me.imglstBandiere.Images.SetKeyName(4, "Icondrawer-Flags-Romania.ico")
        Me.imglstBandiere.Images.SetKeyName(5, "Icondrawer-Flags-France.ico")
        Me.imglstBandiere.Images.SetKeyName(6, "Icondrawer-Flags-Bulgaria.ico")
        Me.imglstBandiere.Images.SetKeyName(7, "Icondrawer-Flags-Spain.ico")
        '
        'gpbOverload
        '
        Me.gpbOverload.Controls.Add(Me.cmdTestSuonoOverload)
        Me.gpbOverload.Controls.Add(Me.chkSuonoOverload)
        resources.ApplyResources(Me.gpbOverload, "gpbOverload")
        Me.gpbOverload.ForeColor = System.Drawing.Color.Navy
        Me.gpbOverload.Name = "gpbOverload"
        Me.gpbOverload.TabStop = False
        '
        'cmdTestSuonoOverload
        '
        resources.ApplyResources(Me.cmdTestSuonoOverload, "cmdTestSuonoOverload")
        Me.cmdTestSuonoOverload.Name = "cmdTestSuonoOverload"
        Me.cmdTestSuonoOverload.UseVisualStyleBackColor = True
        '
        'chkSuonoOverload
        '
        resources.ApplyResources(Me.chkSuonoOverload, "chkSuonoOverload")
        Me.chkSuonoOverload.ForeColor = System.Drawing.Color.Navy
        Me.chkSuonoOverload.Name = "chkSuonoOverload"
        Me.chkSuonoOverload.UseVisualStyleBackColor = True
        '
        'lblSeriale_5535
        '
        resources.ApplyResources(Me.lblSeriale_5535, "lblSeriale_5535")
        Me.lblSeriale_5535.ForeColor = System.Drawing.Color.Navy
        Me.lblSeriale_5535.Name = "lblSeriale_5535"
        '
        'txtSeriale_5535
        '
        resources.ApplyResources(Me.txtSeriale_5535, "txtSeriale_5535")
        Me.txtSeriale_5535.Name = "txtSeriale_5535"
        '
        'gpbVerbose
        '
        Me.gpbVerbose.Controls.Add(Me.chkVerboseAbilitato)
        resources.ApplyResources(Me.gpbVerbose, "gpbVerbose")
        Me.gpbVerbose.ForeColor = System.Drawing.Color.Navy
        Me.gpbVerbose.Name = "gpbVerbose"
        Me.gpbVerbose.TabStop = False
        '
        'chkVerboseAbilitato
        '
        resources.ApplyResources(Me.chkVerboseAbilitato, "chkVerboseAbilitato")
        Me.chkVerboseAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkVerboseAbilitato.Name = "chkVerboseAbilitato"
        Me.chkVerboseAbilitato.UseVisualStyleBackColor = True
        '
        'gpbGraficoDinamico
        '
        Me.gpbGraficoDinamico.Controls.Add(Me.rdbMinutiGraficoDinamico5)
        Me.gpbGraficoDinamico.Controls.Add(Me.rdbMinutiGraficoDinamico10)
        Me.gpbGraficoDinamico.Controls.Add(Me.Panel1)
        Me.gpbGraficoDinamico.Controls.Add(Me.rdbMinutiGraficoDinamico0)
        Me.gpbGraficoDinamico.Controls.Add(Me.ShapeContainer3)
        resources.ApplyResources(Me.gpbGraficoDinamico, "gpbGraficoDinamico")
        Me.gpbGraficoDinamico.ForeColor = System.Drawing.Color.Navy
        Me.gpbGraficoDinamico.Name = "gpbGraficoDinamico"
        Me.gpbGraficoDinamico.TabStop = False
        '
        'rdbMinutiGraficoDinamico5
        '
        resources.ApplyResources(Me.rdbMinutiGraficoDinamico5, "rdbMinutiGraficoDinamico5")
        Me.rdbMinutiGraficoDinamico5.ForeColor = System.Drawing.Color.Navy
        Me.rdbMinutiGraficoDinamico5.Name = "rdbMinutiGraficoDinamico5"
        Me.rdbMinutiGraficoDinamico5.TabStop = True
        Me.rdbMinutiGraficoDinamico5.UseVisualStyleBackColor = True
        '
        'rdbMinutiGraficoDinamico10
        '
        resources.ApplyResources(Me.rdbMinutiGraficoDinamico10, "rdbMinutiGraficoDinamico10")
        Me.rdbMinutiGraficoDinamico10.ForeColor = System.Drawing.Color.Navy
        Me.rdbMinutiGraficoDinamico10.Name = "rdbMinutiGraficoDinamico10"
        Me.rdbMinutiGraficoDinamico10.TabStop = True
        Me.rdbMinutiGraficoDinamico10.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdbFondoScalaGraDin_kW_2)
        Me.Panel1.Controls.Add(Me.rdbFondoScalaGraDin_kW_5)
        Me.Panel1.Controls.Add(Me.rdbFondoScalaGraDin_kW_10)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'rdbFondoScalaGraDin_kW_2
        '
        resources.ApplyResources(Me.rdbFondoScalaGraDin_kW_2, "rdbFondoScalaGraDin_kW_2")
        Me.rdbFondoScalaGraDin_kW_2.ForeColor = System.Drawing.Color.Navy
        Me.rdbFondoScalaGraDin_kW_2.Name = "rdbFondoScalaGraDin_kW_2"
        Me.rdbFondoScalaGraDin_kW_2.TabStop = True
        Me.rdbFondoScalaGraDin_kW_2.UseVisualStyleBackColor = True
        '
        'rdbFondoScalaGraDin_kW_5
        '
        resources.ApplyResources(Me.rdbFondoScalaGraDin_kW_5, "rdbFondoScalaGraDin_kW_5")
        Me.rdbFondoScalaGraDin_kW_5.ForeColor = System.Drawing.Color.Navy
        Me.rdbFondoScalaGraDin_kW_5.Name = "rdbFondoScalaGraDin_kW_5"
        Me.rdbFondoScalaGraDin_kW_5.TabStop = True
        Me.rdbFondoScalaGraDin_kW_5.UseVisualStyleBackColor = True
        '
        'rdbFondoScalaGraDin_kW_10
        '
        resources.ApplyResources(Me.rdbFondoScalaGraDin_kW_10, "rdbFondoScalaGraDin_kW_10")
        Me.rdbFondoScalaGraDin_kW_10.ForeColor = System.Drawing.Color.Navy
        Me.rdbFondoScalaGraDin_kW_10.Name = "rdbFondoScalaGraDin_kW_10"
        Me.rdbFondoScalaGraDin_kW_10.TabStop = True
        Me.rdbFondoScalaGraDin_kW_10.UseVisualStyleBackColor = True
        '
        'rdbMinutiGraficoDinamico0
        '
        resources.ApplyResources(Me.rdbMinutiGraficoDinamico0, "rdbMinutiGraficoDinamico0")
        Me.rdbMinutiGraficoDinamico0.ForeColor = System.Drawing.Color.Navy
        Me.rdbMinutiGraficoDinamico0.Name = "rdbMinutiGraficoDinamico0"
        Me.rdbMinutiGraficoDinamico0.TabStop = True
        Me.rdbMinutiGraficoDinamico0.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        resources.ApplyResources(Me.ShapeContainer3, "ShapeContainer3")
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lnsRegDnRi_2})
        Me.ShapeContainer3.TabStop = False
        '
        'lnsRegDnRi_2
        '
        resources.ApplyResources(Me.lnsRegDnRi_2, "lnsRegDnRi_2")
        Me.lnsRegDnRi_2.Name = "lnsRegDnRi_2"
        '
        'gpbBMV
        '
        Me.gpbBMV.Controls.Add(Me.chkBMV_Abilitato)
        Me.gpbBMV.Controls.Add(Me.btnBMV_Ricerca)
        Me.gpbBMV.Controls.Add(Me.txtBMV_NumeroComStringa)
        Me.gpbBMV.Controls.Add(Me.cmbBMV_SerialiDisponibili)
        resources.ApplyResources(Me.gpbBMV, "gpbBMV")
        Me.gpbBMV.ForeColor = System.Drawing.Color.Navy
        Me.gpbBMV.Name = "gpbBMV"
        Me.gpbBMV.TabStop = False
        '
        'chkBMV_Abilitato
        '
        resources.ApplyResources(Me.chkBMV_Abilitato, "chkBMV_Abilitato")
        Me.chkBMV_Abilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkBMV_Abilitato.Name = "chkBMV_Abilitato"
        Me.chkBMV_Abilitato.UseVisualStyleBackColor = True
        '
        'btnBMV_Ricerca
        '
        resources.ApplyResources(Me.btnBMV_Ricerca, "btnBMV_Ricerca")
        Me.btnBMV_Ricerca.Name = "btnBMV_Ricerca"
        Me.btnBMV_Ricerca.UseVisualStyleBackColor = True
        '
        'txtBMV_NumeroComStringa
        '
        resources.ApplyResources(Me.txtBMV_NumeroComStringa, "txtBMV_NumeroComStringa")
        Me.txtBMV_NumeroComStringa.Name = "txtBMV_NumeroComStringa"
        '
        'cmbBMV_SerialiDisponibili
        '
        Me.cmbBMV_SerialiDisponibili.FormattingEnabled = True
        resources.ApplyResources(Me.cmbBMV_SerialiDisponibili, "cmbBMV_SerialiDisponibili")
        Me.cmbBMV_SerialiDisponibili.Name = "cmbBMV_SerialiDisponibili"
        '
        'pcbSocBlue
        '
        resources.ApplyResources(Me.pcbSocBlue, "pcbSocBlue")
        Me.pcbSocBlue.Name = "pcbSocBlue"
        Me.pcbSocBlue.TabStop = False
        '
        'pnlBMV_Cerca
        '
        Me.pnlBMV_Cerca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBMV_Cerca.Controls.Add(Me.lblBMV_SerialeGiro)
        Me.pnlBMV_Cerca.Controls.Add(Me.pb_BMV_RicercaCom)
        Me.pnlBMV_Cerca.Controls.Add(Me.btnBMW_Esci)
        Me.pnlBMV_Cerca.Controls.Add(Me.lblBMV_Com)
        Me.pnlBMV_Cerca.Controls.Add(Me.lblBMV_B1_FW)
        Me.pnlBMV_Cerca.Controls.Add(Me.lblBMV_B1_BMV)
        Me.pnlBMV_Cerca.Controls.Add(Me.pcbSocBlue)
        resources.ApplyResources(Me.pnlBMV_Cerca, "pnlBMV_Cerca")
        Me.pnlBMV_Cerca.Name = "pnlBMV_Cerca"
        '
        'lblBMV_SerialeGiro
        '
        resources.ApplyResources(Me.lblBMV_SerialeGiro, "lblBMV_SerialeGiro")
        Me.lblBMV_SerialeGiro.ForeColor = System.Drawing.Color.Navy
        Me.lblBMV_SerialeGiro.Name = "lblBMV_SerialeGiro"
        '
        'pb_BMV_RicercaCom
        '
        resources.ApplyResources(Me.pb_BMV_RicercaCom, "pb_BMV_RicercaCom")
        Me.pb_BMV_RicercaCom.Name = "pb_BMV_RicercaCom"
        '
        'btnBMW_Esci
        '
        resources.ApplyResources(Me.btnBMW_Esci, "btnBMW_Esci")
        Me.btnBMW_Esci.Name = "btnBMW_Esci"
        Me.btnBMW_Esci.UseVisualStyleBackColor = True
        '
        'lblBMV_Com
        '
        resources.ApplyResources(Me.lblBMV_Com, "lblBMV_Com")
        Me.lblBMV_Com.ForeColor = System.Drawing.Color.Navy
        Me.lblBMV_Com.Name = "lblBMV_Com"
        '
        'lblBMV_B1_FW
        '
        resources.ApplyResources(Me.lblBMV_B1_FW, "lblBMV_B1_FW")
        Me.lblBMV_B1_FW.ForeColor = System.Drawing.Color.Red
        Me.lblBMV_B1_FW.Name = "lblBMV_B1_FW"
        '
        'lblBMV_B1_BMV
        '
        resources.ApplyResources(Me.lblBMV_B1_BMV, "lblBMV_B1_BMV")
        Me.lblBMV_B1_BMV.ForeColor = System.Drawing.Color.Red
        Me.lblBMV_B1_BMV.Name = "lblBMV_B1_BMV"
        '
        'gpbTemprumSetup
        '
        Me.gpbTemprumSetup.Controls.Add(Me.PictureBox2)
        Me.gpbTemprumSetup.Controls.Add(Me.Label6)
        Me.gpbTemprumSetup.Controls.Add(Me.txtTemprumIP)
        Me.gpbTemprumSetup.Controls.Add(Me.chkTemprumAbilitato)
        resources.ApplyResources(Me.gpbTemprumSetup, "gpbTemprumSetup")
        Me.gpbTemprumSetup.ForeColor = System.Drawing.Color.Navy
        Me.gpbTemprumSetup.Name = "gpbTemprumSetup"
        Me.gpbTemprumSetup.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Name = "Label6"
        '
        'txtTemprumIP
        '
        resources.ApplyResources(Me.txtTemprumIP, "txtTemprumIP")
        Me.txtTemprumIP.Name = "txtTemprumIP"
        '
        'chkTemprumAbilitato
        '
        resources.ApplyResources(Me.chkTemprumAbilitato, "chkTemprumAbilitato")
        Me.chkTemprumAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkTemprumAbilitato.Name = "chkTemprumAbilitato"
        Me.chkTemprumAbilitato.UseVisualStyleBackColor = True
        '
        'gpbScadenzaSottoscrizione
        '
        Me.gpbScadenzaSottoscrizione.Controls.Add(Me.btnRinnovoSottoscrizione)
        Me.gpbScadenzaSottoscrizione.Controls.Add(Me.lblDataScadenzaSottoscrizione)
        Me.gpbScadenzaSottoscrizione.Controls.Add(Me.lblScadenzaLabel)
        resources.ApplyResources(Me.gpbScadenzaSottoscrizione, "gpbScadenzaSottoscrizione")
        Me.gpbScadenzaSottoscrizione.ForeColor = System.Drawing.Color.Navy
        Me.gpbScadenzaSottoscrizione.Name = "gpbScadenzaSottoscrizione"
        Me.gpbScadenzaSottoscrizione.TabStop = False
        '
        'btnRinnovoSottoscrizione
        '
        resources.ApplyResources(Me.btnRinnovoSottoscrizione, "btnRinnovoSottoscrizione")
        Me.btnRinnovoSottoscrizione.ForeColor = System.Drawing.Color.Navy
        Me.btnRinnovoSottoscrizione.Name = "btnRinnovoSottoscrizione"
        Me.btnRinnovoSottoscrizione.UseVisualStyleBackColor = True
        '
        'lblDataScadenzaSottoscrizione
        '
        resources.ApplyResources(Me.lblDataScadenzaSottoscrizione, "lblDataScadenzaSottoscrizione")
        Me.lblDataScadenzaSottoscrizione.ForeColor = System.Drawing.Color.Navy
        Me.lblDataScadenzaSottoscrizione.Name = "lblDataScadenzaSottoscrizione"
        '
        'lblScadenzaLabel
        '
        resources.ApplyResources(Me.lblScadenzaLabel, "lblScadenzaLabel")
        Me.lblScadenzaLabel.ForeColor = System.Drawing.Color.Navy
        Me.lblScadenzaLabel.Name = "lblScadenzaLabel"
        '
        'gpbUpdate
        '
        Me.gpbUpdate.Controls.Add(Me.btnUpdate)
        resources.ApplyResources(Me.gpbUpdate, "gpbUpdate")
        Me.gpbUpdate.ForeColor = System.Drawing.Color.Navy
        Me.gpbUpdate.Name = "gpbUpdate"
        Me.gpbUpdate.TabStop = False
        '
        'btnUpdate
        '
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPluriTempIP)
        Me.GroupBox1.Controls.Add(Me.chkPluriTempAbilitato)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'txtPluriTempIP
        '
        resources.ApplyResources(Me.txtPluriTempIP, "txtPluriTempIP")
        Me.txtPluriTempIP.Name = "txtPluriTempIP"
        '
        'chkPluriTempAbilitato
        '
        resources.ApplyResources(Me.chkPluriTempAbilitato, "chkPluriTempAbilitato")
        Me.chkPluriTempAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkPluriTempAbilitato.Name = "chkPluriTempAbilitato"
        Me.chkPluriTempAbilitato.UseVisualStyleBackColor = True
        '
        'gpbLITIO
        '
        Me.gpbLITIO.Controls.Add(Me.chkLITIO_Abilitato)
        Me.gpbLITIO.Controls.Add(Me.Button1)
        Me.gpbLITIO.Controls.Add(Me.txtLITIO_NumeroComStringa)
        Me.gpbLITIO.Controls.Add(Me.cmbLITIO_SerialiDisponibili)
        resources.ApplyResources(Me.gpbLITIO, "gpbLITIO")
        Me.gpbLITIO.ForeColor = System.Drawing.Color.Navy
        Me.gpbLITIO.Name = "gpbLITIO"
        Me.gpbLITIO.TabStop = False
        '
        'chkLITIO_Abilitato
        '
        resources.ApplyResources(Me.chkLITIO_Abilitato, "chkLITIO_Abilitato")
        Me.chkLITIO_Abilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkLITIO_Abilitato.Name = "chkLITIO_Abilitato"
        Me.chkLITIO_Abilitato.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtLITIO_NumeroComStringa
        '
        resources.ApplyResources(Me.txtLITIO_NumeroComStringa, "txtLITIO_NumeroComStringa")
        Me.txtLITIO_NumeroComStringa.Name = "txtLITIO_NumeroComStringa"
        '
        'cmbLITIO_SerialiDisponibili
        '
        Me.cmbLITIO_SerialiDisponibili.FormattingEnabled = True
        resources.ApplyResources(Me.cmbLITIO_SerialiDisponibili, "cmbLITIO_SerialiDisponibili")
        Me.cmbLITIO_SerialiDisponibili.Name = "cmbLITIO_SerialiDisponibili"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbTimeZone)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmbTimeZone
        '
        resources.ApplyResources(Me.cmbTimeZone, "cmbTimeZone")
        Me.cmbTimeZone.ForeColor = System.Drawing.Color.Navy
        Me.cmbTimeZone.FormattingEnabled = True
        Me.cmbTimeZone.Name = "cmbTimeZone"
        '
        'gpbBackup
        '
        Me.gpbBackup.Controls.Add(Me.cmdBackUpPath)
        Me.gpbBackup.Controls.Add(Me.lblBackUpPath)
        Me.gpbBackup.Controls.Add(Me.chkBackUpAbilitato)
        Me.gpbBackup.Controls.Add(Me.cmdBackup)
        resources.ApplyResources(Me.gpbBackup, "gpbBackup")
        Me.gpbBackup.ForeColor = System.Drawing.Color.Navy
        Me.gpbBackup.Name = "gpbBackup"
        Me.gpbBackup.TabStop = False
        '
        'cmdBackUpPath
        '
        resources.ApplyResources(Me.cmdBackUpPath, "cmdBackUpPath")
        Me.cmdBackUpPath.ForeColor = System.Drawing.Color.Navy
        Me.cmdBackUpPath.Name = "cmdBackUpPath"
        Me.cmdBackUpPath.UseVisualStyleBackColor = True
        '
        'lblBackUpPath
        '
        Me.lblBackUpPath.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.lblBackUpPath, "lblBackUpPath")
        Me.lblBackUpPath.ForeColor = System.Drawing.Color.Black
        Me.lblBackUpPath.Name = "lblBackUpPath"
        '
        'chkBackUpAbilitato
        '
        resources.ApplyResources(Me.chkBackUpAbilitato, "chkBackUpAbilitato")
        Me.chkBackUpAbilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkBackUpAbilitato.Name = "chkBackUpAbilitato"
        Me.chkBackUpAbilitato.UseVisualStyleBackColor = True
        '
        'lblSetupStart
        '
        Me.lblSetupStart.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupStart, "lblSetupStart")
        Me.lblSetupStart.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupStart.Name = "lblSetupStart"
        '
        'lblSetupErrori
        '
        Me.lblSetupErrori.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupErrori, "lblSetupErrori")
        Me.lblSetupErrori.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupErrori.Name = "lblSetupErrori"
        '
        'lblSetupControlli
        '
        Me.lblSetupControlli.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupControlli, "lblSetupControlli")
        Me.lblSetupControlli.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupControlli.Name = "lblSetupControlli"
        '
        'lblSetupMeteo
        '
        Me.lblSetupMeteo.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupMeteo, "lblSetupMeteo")
        Me.lblSetupMeteo.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupMeteo.Name = "lblSetupMeteo"
        '
        'pnlPagina_1
        '
        resources.ApplyResources(Me.pnlPagina_1, "pnlPagina_1")
        Me.pnlPagina_1.BackColor = System.Drawing.Color.LightBlue
        Me.pnlPagina_1.Controls.Add(Me.lblSetupStart)
        Me.pnlPagina_1.Controls.Add(Me.gpbComunicazione)
        Me.pnlPagina_1.Controls.Add(Me.gpbEseAut)
        Me.pnlPagina_1.Controls.Add(Me.lblSetupControlli)
        Me.pnlPagina_1.Controls.Add(Me.gpbWeb)
        Me.pnlPagina_1.Controls.Add(Me.lblSetupErrori)
        Me.pnlPagina_1.Controls.Add(Me.gpbSogliaC)
        Me.pnlPagina_1.Controls.Add(Me.gpbFineTuningProcon)
        Me.pnlPagina_1.Controls.Add(Me.gpbPosizioneForm)
        Me.pnlPagina_1.Controls.Add(Me.gpbNoENEL)
        Me.pnlPagina_1.Controls.Add(Me.gpbLampeggioErrori)
        Me.pnlPagina_1.Controls.Add(Me.gpbLuciCloud)
        Me.pnlPagina_1.Controls.Add(Me.gpbNomeRegolatori)
        Me.pnlPagina_1.Controls.Add(Me.gpbLinguaggio)
        Me.pnlPagina_1.Controls.Add(Me.gpbOverload)
        Me.pnlPagina_1.Controls.Add(Me.gpbVerbose)
        Me.pnlPagina_1.Controls.Add(Me.gpbBMV)
        Me.pnlPagina_1.Controls.Add(Me.gpbGraficoDinamico)
        Me.pnlPagina_1.Name = "pnlPagina_1"
        '
        'lblSetupIOT
        '
        Me.lblSetupIOT.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupIOT, "lblSetupIOT")
        Me.lblSetupIOT.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupIOT.Name = "lblSetupIOT"
        '
        'lblSetupDbase
        '
        Me.lblSetupDbase.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupDbase, "lblSetupDbase")
        Me.lblSetupDbase.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupDbase.Name = "lblSetupDbase"
        '
        'pnlPagina_2
        '
        Me.pnlPagina_2.BackColor = System.Drawing.Color.LightBlue
        Me.pnlPagina_2.Controls.Add(Me.chkRRM_Abilitato)
        Me.pnlPagina_2.Controls.Add(Me.label7)
        Me.pnlPagina_2.Controls.Add(Me.txtOrarioRestartRilascioMemoria)
        Me.pnlPagina_2.Controls.Add(Me.Label21)
        Me.pnlPagina_2.Controls.Add(Me.lblSetupDbase)
        Me.pnlPagina_2.Controls.Add(Me.lblSetupMeteo)
        Me.pnlPagina_2.Controls.Add(Me.lblSetupIOT)
        Me.pnlPagina_2.Controls.Add(Me.gpbLuciWeather)
        Me.pnlPagina_2.Controls.Add(Me.gpbBackup)
        Me.pnlPagina_2.Controls.Add(Me.GroupBox2)
        Me.pnlPagina_2.Controls.Add(Me.gpbTemprumSetup)
        Me.pnlPagina_2.Controls.Add(Me.GroupBox1)
        Me.pnlPagina_2.Controls.Add(Me.gpbDataPartenzaGeneraleDb)
        Me.pnlPagina_2.Controls.Add(Me.txtSeriale_5535)
        Me.pnlPagina_2.Controls.Add(Me.lblSeriale_5535)
        Me.pnlPagina_2.Controls.Add(Me.ShapeContainer4)
        resources.ApplyResources(Me.pnlPagina_2, "pnlPagina_2")
        Me.pnlPagina_2.Name = "pnlPagina_2"
        '
        'chkRRM_Abilitato
        '
        resources.ApplyResources(Me.chkRRM_Abilitato, "chkRRM_Abilitato")
        Me.chkRRM_Abilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkRRM_Abilitato.Name = "chkRRM_Abilitato"
        Me.chkRRM_Abilitato.UseVisualStyleBackColor = True
        '
        'label7
        '
        Me.label7.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.label7, "label7")
        Me.label7.ForeColor = System.Drawing.Color.AliceBlue
        Me.label7.Name = "label7"
        '
        'txtOrarioRestartRilascioMemoria
        '
        resources.ApplyResources(Me.txtOrarioRestartRilascioMemoria, "txtOrarioRestartRilascioMemoria")
        Me.txtOrarioRestartRilascioMemoria.Name = "txtOrarioRestartRilascioMemoria"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label21.Name = "Label21"
        '
        'ShapeContainer4
        '
        resources.ApplyResources(Me.ShapeContainer4, "ShapeContainer4")
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lnsCarico_1})
        Me.ShapeContainer4.TabStop = False
        '
        'lnsCarico_1
        '
        resources.ApplyResources(Me.lnsCarico_1, "lnsCarico_1")
        Me.lnsCarico_1.Name = "lnsCarico_1"
        '
        'rdbPagina_1
        '
        resources.ApplyResources(Me.rdbPagina_1, "rdbPagina_1")
        Me.rdbPagina_1.ForeColor = System.Drawing.Color.Navy
        Me.rdbPagina_1.Name = "rdbPagina_1"
        Me.rdbPagina_1.TabStop = True
        Me.rdbPagina_1.UseVisualStyleBackColor = True
        '
        'rdbPagina_2
        '
        resources.ApplyResources(Me.rdbPagina_2, "rdbPagina_2")
        Me.rdbPagina_2.ForeColor = System.Drawing.Color.Navy
        Me.rdbPagina_2.Name = "rdbPagina_2"
        Me.rdbPagina_2.TabStop = True
        Me.rdbPagina_2.UseVisualStyleBackColor = True
        '
        'pnlPagina_3
        '
        Me.pnlPagina_3.BackColor = System.Drawing.Color.LightBlue
        Me.pnlPagina_3.Controls.Add(Me.gpbPYL)
        Me.pnlPagina_3.Controls.Add(Me.lblSetupLitio)
        Me.pnlPagina_3.Controls.Add(Me.lblSetupSottoscrizione)
        Me.pnlPagina_3.Controls.Add(Me.gpbScadenzaSottoscrizione)
        Me.pnlPagina_3.Controls.Add(Me.gpbLITIO)
        resources.ApplyResources(Me.pnlPagina_3, "pnlPagina_3")
        Me.pnlPagina_3.Name = "pnlPagina_3"
        '
        'gpbPYL
        '
        Me.gpbPYL.Controls.Add(Me.chkPYL_Abilitato)
        Me.gpbPYL.Controls.Add(Me.txtPYL_NumeroComStringa)
        Me.gpbPYL.Controls.Add(Me.cmbPYL_SerialiDisponibili)
        resources.ApplyResources(Me.gpbPYL, "gpbPYL")
        Me.gpbPYL.ForeColor = System.Drawing.Color.Navy
        Me.gpbPYL.Name = "gpbPYL"
        Me.gpbPYL.TabStop = False
        '
        'chkPYL_Abilitato
        '
        resources.ApplyResources(Me.chkPYL_Abilitato, "chkPYL_Abilitato")
        Me.chkPYL_Abilitato.ForeColor = System.Drawing.Color.Navy
        Me.chkPYL_Abilitato.Name = "chkPYL_Abilitato"
        Me.chkPYL_Abilitato.UseVisualStyleBackColor = True
        '
        'txtPYL_NumeroComStringa
        '
        resources.ApplyResources(Me.txtPYL_NumeroComStringa, "txtPYL_NumeroComStringa")
        Me.txtPYL_NumeroComStringa.Name = "txtPYL_NumeroComStringa"
        '
        'cmbPYL_SerialiDisponibili
        '
        Me.cmbPYL_SerialiDisponibili.FormattingEnabled = True
        resources.ApplyResources(Me.cmbPYL_SerialiDisponibili, "cmbPYL_SerialiDisponibili")
        Me.cmbPYL_SerialiDisponibili.Name = "cmbPYL_SerialiDisponibili"
        '
        'lblSetupLitio
        '
        Me.lblSetupLitio.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupLitio, "lblSetupLitio")
        Me.lblSetupLitio.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupLitio.Name = "lblSetupLitio"
        '
        'lblSetupSottoscrizione
        '
        Me.lblSetupSottoscrizione.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblSetupSottoscrizione, "lblSetupSottoscrizione")
        Me.lblSetupSottoscrizione.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblSetupSottoscrizione.Name = "lblSetupSottoscrizione"
        '
        'rdbPagina_3
        '
        resources.ApplyResources(Me.rdbPagina_3, "rdbPagina_3")
        Me.rdbPagina_3.ForeColor = System.Drawing.Color.Navy
        Me.rdbPagina_3.Name = "rdbPagina_3"
        Me.rdbPagina_3.TabStop = True
        Me.rdbPagina_3.UseVisualStyleBackColor = True
        '
        'btnEqual
        '
        Me.btnEqual.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.btnEqual, "btnEqual")
        Me.btnEqual.Name = "btnEqual"
        Me.btnEqual.UseVisualStyleBackColor = False
        '
        'btnImpianto
        '
        Me.btnImpianto.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.btnImpianto, "btnImpianto")
        Me.btnImpianto.Name = "btnImpianto"
        Me.btnImpianto.UseVisualStyleBackColor = False
        '
        'btnNotifiche
        '
        resources.ApplyResources(Me.btnNotifiche, "btnNotifiche")
        Me.btnNotifiche.BackColor = System.Drawing.Color.LightBlue
        Me.btnNotifiche.Name = "btnNotifiche"
        Me.btnNotifiche.UseVisualStyleBackColor = False
        '
        'btnParametriVolt
        '
        resources.ApplyResources(Me.btnParametriVolt, "btnParametriVolt")
        Me.btnParametriVolt.BackColor = System.Drawing.Color.LightBlue
        Me.btnParametriVolt.Name = "btnParametriVolt"
        Me.btnParametriVolt.UseVisualStyleBackColor = False
        '
        'btnParametriFlag
        '
        resources.ApplyResources(Me.btnParametriFlag, "btnParametriFlag")
        Me.btnParametriFlag.BackColor = System.Drawing.Color.LightBlue
        Me.btnParametriFlag.Name = "btnParametriFlag"
        Me.btnParametriFlag.UseVisualStyleBackColor = False
        '
        'frmSetup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.btnParametriFlag)
        Me.Controls.Add(Me.btnParametriVolt)
        Me.Controls.Add(Me.btnNotifiche)
        Me.Controls.Add(Me.btnImpianto)
        Me.Controls.Add(Me.btnEqual)
        Me.Controls.Add(Me.pnlPagina_3)
        Me.Controls.Add(Me.rdbPagina_3)
        Me.Controls.Add(Me.rdbPagina_2)
        Me.Controls.Add(Me.rdbPagina_1)
        Me.Controls.Add(Me.pnlPagina_2)
        Me.Controls.Add(Me.pnlPagina_1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.pnlBMV_Cerca)
        Me.Controls.Add(Me.gpbUpdate)
        Me.Controls.Add(Me.chkWebAutorun)
        Me.Controls.Add(Me.gpbGraph)
        Me.Controls.Add(Me.gpbQtyBatterie)
        Me.Controls.Add(Me.gpbTempoRiabilitaIOT)
        Me.Controls.Add(Me.gpbVoltInverter)
        Me.Controls.Add(Me.cmdTornaMainDaSetup)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmSetup"
        Me.gpbComunicazione.ResumeLayout(False)
        Me.gpbComunicazione.PerformLayout()
        Me.gpbEseAut.ResumeLayout(False)
        Me.gpbWeb.ResumeLayout(False)
        Me.gpbWeb.PerformLayout()
        Me.gpbSogliaC.ResumeLayout(False)
        Me.gpbSogliaC.PerformLayout()
        Me.gpbVoltInverter.ResumeLayout(False)
        Me.gpbVoltInverter.PerformLayout()
        Me.gpbFineTuningProcon.ResumeLayout(False)
        Me.gpbDataPartenzaGeneraleDb.ResumeLayout(False)
        Me.gpbPosizioneForm.ResumeLayout(False)
        Me.gpbTempoRiabilitaIOT.ResumeLayout(False)
        Me.gpbTempoRiabilitaIOT.PerformLayout()
        Me.gpbNoENEL.ResumeLayout(False)
        Me.gpbLampeggioErrori.ResumeLayout(False)
        Me.gpbLampeggioErrori.PerformLayout()
        Me.gpbQtyBatterie.ResumeLayout(False)
        Me.gpbQtyBatterie.PerformLayout()
        Me.gpbLuciCloud.ResumeLayout(False)
        Me.gpbLuciCloud.PerformLayout()
        Me.gpbNomeRegolatori.ResumeLayout(False)
        Me.gpbNomeRegolatori.PerformLayout()
        Me.gpbLuciWeather.ResumeLayout(False)
        Me.gpbLuciWeather.PerformLayout()
        Me.gpbLinguaggio.ResumeLayout(False)
        Me.gpbGraph.ResumeLayout(False)
        Me.gpbGraph.PerformLayout()
        Me.gpbOverload.ResumeLayout(False)
        Me.gpbVerbose.ResumeLayout(False)
        Me.gpbGraficoDinamico.ResumeLayout(False)
        Me.gpbGraficoDinamico.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gpbBMV.ResumeLayout(False)
        Me.gpbBMV.PerformLayout()
        CType(Me.pcbSocBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBMV_Cerca.ResumeLayout(False)
        Me.pnlBMV_Cerca.PerformLayout()
        Me.gpbTemprumSetup.ResumeLayout(False)
        Me.gpbTemprumSetup.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbScadenzaSottoscrizione.ResumeLayout(False)
        Me.gpbUpdate.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLITIO.ResumeLayout(False)
        Me.gpbLITIO.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.gpbBackup.ResumeLayout(False)
        Me.pnlPagina_1.ResumeLayout(False)
        Me.pnlPagina_2.ResumeLayout(False)
        Me.pnlPagina_2.PerformLayout()
        Me.pnlPagina_3.ResumeLayout(False)
        Me.gpbPYL.ResumeLayout(False)
        Me.gpbPYL.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
