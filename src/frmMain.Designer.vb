Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TimerCountDown = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDataOra = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTraliccioRosso = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSuonoNoEnel = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRec = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAllarme = New System.Windows.Forms.Timer(Me.components)
        Me.TimerConsumo = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEsegui = New System.Windows.Forms.Timer(Me.components)
        Me.MSComm1 = New System.IO.Ports.SerialPort(Me.components)
        Me.pcbLente = New System.Windows.Forms.PictureBox()
        Me.gpbInfo = New System.Windows.Forms.GroupBox()
        Me.lblInverterCloud = New System.Windows.Forms.Label()
        Me.lblRRM = New System.Windows.Forms.Label()
        Me.pctSottoscrizione = New System.Windows.Forms.PictureBox()
        Me.lblDataScadenzaSottoscrizione = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_cpu = New System.Windows.Forms.Label()
        Me.lbl_luc = New System.Windows.Forms.Label()
        Me.pb_LUC = New System.Windows.Forms.ProgressBar()
        Me.pb_CPU = New System.Windows.Forms.ProgressBar()
        Me.lblCesare = New System.Windows.Forms.Label()
        Me.pctNetworkLocal = New System.Windows.Forms.PictureBox()
        Me.pctNetworkInternet = New System.Windows.Forms.PictureBox()
        Me.pctCesare = New System.Windows.Forms.PictureBox()
        Me.pctCloud = New System.Windows.Forms.PictureBox()
        Me.txtComando = New System.Windows.Forms.TextBox()
        Me.pctCOM = New System.Windows.Forms.PictureBox()
        Me.txtDataOra = New System.Windows.Forms.TextBox()
        Me.pctUSB = New System.Windows.Forms.PictureBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblGiorniMancantiAllaScadenza = New System.Windows.Forms.Label()
        Me.txtInfoVersioneDaServer = New System.Windows.Forms.TextBox()
        Me.rcsFlashComando = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.btnTemprum = New System.Windows.Forms.Button()
        Me.gpbSitGen = New System.Windows.Forms.GroupBox()
        Me.lblS2_V = New System.Windows.Forms.Label()
        Me.lblS1_V = New System.Windows.Forms.Label()
        Me.lblS2_W = New System.Windows.Forms.Label()
        Me.lblS1_W = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_S2 = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_S1 = New System.Windows.Forms.Label()
        Me.pctPann_S2 = New System.Windows.Forms.PictureBox()
        Me.pctPann_S1 = New System.Windows.Forms.PictureBox()
        Me.lblQPIGS_12_PYL = New System.Windows.Forms.Label()
        Me.lblEconomy = New System.Windows.Forms.Label()
        Me.pctTDI_Equalizzazione = New System.Windows.Forms.PictureBox()
        Me.pnlEqualizzazione = New System.Windows.Forms.Panel()
        Me.lblQBEQI_5_Cefalu = New System.Windows.Forms.Label()
        Me.ShapeContainer12 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpEqualizzazione = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.pctTDI_Ibrido = New System.Windows.Forms.PictureBox()
        Me.pctBusRed = New System.Windows.Forms.PictureBox()
        Me.lblQ1_Fan = New System.Windows.Forms.Label()
        Me.pctQ1_Fan = New System.Windows.Forms.PictureBox()
        Me.lblQ1_Tdx = New System.Windows.Forms.Label()
        Me.lblQ1_Tsx = New System.Windows.Forms.Label()
        Me.pctQ1_Tdx = New System.Windows.Forms.PictureBox()
        Me.pctQ1_Tsx = New System.Windows.Forms.PictureBox()
        Me.lblQPIGS_12_bis = New System.Windows.Forms.Label()
        Me.lblQPIGS_10_bis = New System.Windows.Forms.Label()
        Me.pctBatt_Low = New System.Windows.Forms.PictureBox()
        Me.pctPicchi = New System.Windows.Forms.PictureBox()
        Me.lblQPGS_1_K = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblQPIGS_PAR_AC = New System.Windows.Forms.Label()
        Me.lblQPIGS_QPIGS_11_per_par = New System.Windows.Forms.Label()
        Me.lblQPGS_1_a = New System.Windows.Forms.Label()
        Me.lblQPGS_1_a_per_par = New System.Windows.Forms.Label()
        Me.pctParalleloIcona = New System.Windows.Forms.PictureBox()
        Me.lblPercentoProduzione = New System.Windows.Forms.Label()
        Me.lblVoltBus = New System.Windows.Forms.Label()
        Me.lblQPIGS_5_Hz = New System.Windows.Forms.Label()
        Me.lblQPIGS_4_V = New System.Windows.Forms.Label()
        Me.lblQPIGS_3_Hz = New System.Windows.Forms.Label()
        Me.lblQPIGS_2_V = New System.Windows.Forms.Label()
        Me.lblScaricaA = New System.Windows.Forms.Label()
        Me.lblCaricaA = New System.Windows.Forms.Label()
        Me.lblQPIGS_14_TreRegolatoriA = New System.Windows.Forms.Label()
        Me.pctTermometroRed = New System.Windows.Forms.PictureBox()
        Me.lblWdiWatt = New System.Windows.Forms.Label()
        Me.lblQPIGS_14_TreRegolatori = New System.Windows.Forms.Label()
        Me.pctOverload = New System.Windows.Forms.PictureBox()
        Me.pctCarica2e3 = New System.Windows.Forms.PictureBox()
        Me.lblValoreSogliaC = New System.Windows.Forms.Label()
        Me.lblMinSecAllaFineSogliaC = New System.Windows.Forms.Label()
        Me.lblCountDownGialloSogliaC = New System.Windows.Forms.Label()
        Me.pctBattSogliaCGialla = New System.Windows.Forms.PictureBox()
        Me.lblVdiVolt = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTrifase = New System.Windows.Forms.Label()
        Me.pctTrifase = New System.Windows.Forms.PictureBox()
        Me.pctTermometroNorm = New System.Windows.Forms.PictureBox()
        Me.pctBusNorm = New System.Windows.Forms.PictureBox()
        Me.lblNomeParallelo = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_3 = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_2 = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_1 = New System.Windows.Forms.Label()
        Me.lblSurplus_bis = New System.Windows.Forms.Label()
        Me.lblQPIGS_13 = New System.Windows.Forms.Label()
        Me.pctFloat1 = New System.Windows.Forms.PictureBox()
        Me.lblPar_V = New System.Windows.Forms.Label()
        Me.lblPar_W = New System.Windows.Forms.Label()
        Me.lblScarica = New System.Windows.Forms.Label()
        Me.lblCarica = New System.Windows.Forms.Label()
        Me.lblQPIGS_17_bis = New System.Windows.Forms.Label()
        Me.lblQPIGS_11_bis = New System.Windows.Forms.Label()
        Me.pctSole = New System.Windows.Forms.PictureBox()
        Me.pctSpina = New System.Windows.Forms.PictureBox()
        Me.pctSoleSpina = New System.Windows.Forms.PictureBox()
        Me.pctNoCarica = New System.Windows.Forms.PictureBox()
        Me.pctTraliccioRosso = New System.Windows.Forms.PictureBox()
        Me.lblPV3_V = New System.Windows.Forms.Label()
        Me.lblPV3_W = New System.Windows.Forms.Label()
        Me.lblPV2_V = New System.Windows.Forms.Label()
        Me.lblPV2_W = New System.Windows.Forms.Label()
        Me.lblQPIGS_15 = New System.Windows.Forms.Label()
        Me.lblPV_WTOT = New System.Windows.Forms.Label()
        Me.lblQPIGS_21 = New System.Windows.Forms.Label()
        Me.lblQPIGS_9 = New System.Windows.Forms.Label()
        Me.lblQPIGS_8_bis = New System.Windows.Forms.Label()
        Me.lblQPIGS_7_bis = New System.Windows.Forms.Label()
        Me.pctBattSogliaCRossa = New System.Windows.Forms.PictureBox()
        Me.lblQuanteVolteInSogliaC = New System.Windows.Forms.Label()
        Me.lblInfoPostaInviata = New System.Windows.Forms.Label()
        Me.lblNumeroMailInviate = New System.Windows.Forms.Label()
        Me.pctScudoSogliaC = New System.Windows.Forms.PictureBox()
        Me.pctPosta = New System.Windows.Forms.PictureBox()
        Me.pctValoriDefault = New System.Windows.Forms.PictureBox()
        Me.pctAllarme = New System.Windows.Forms.PictureBox()
        Me.pctBatt_1 = New System.Windows.Forms.PictureBox()
        Me.pctBatt_2 = New System.Windows.Forms.PictureBox()
        Me.pctBatt_3 = New System.Windows.Forms.PictureBox()
        Me.pctBatt_0 = New System.Windows.Forms.PictureBox()
        Me.pctBatt_4 = New System.Windows.Forms.PictureBox()
        Me.lblQPIGS_5 = New System.Windows.Forms.Label()
        Me.lblQPIGS_4 = New System.Windows.Forms.Label()
        Me.lblBypass = New System.Windows.Forms.Label()
        Me.pctLampadina = New System.Windows.Forms.PictureBox()
        Me.pctAltCon = New System.Windows.Forms.PictureBox()
        Me.pctPann_Par = New System.Windows.Forms.PictureBox()
        Me.pctPann_3 = New System.Windows.Forms.PictureBox()
        Me.pctPann_2 = New System.Windows.Forms.PictureBox()
        Me.pctPann_1 = New System.Windows.Forms.PictureBox()
        Me.lblQPIGS_3 = New System.Windows.Forms.Label()
        Me.lblQPIGS_2 = New System.Windows.Forms.Label()
        Me.pctConAlt = New System.Windows.Forms.PictureBox()
        Me.pctTraliccioNero = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lns220_4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lns220_5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lns220_3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsCarico_3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsCarico_4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lns220_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lns220_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsPar1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsPar1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg2_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg3_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg2_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg3_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsReg1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsCarico_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsCarico_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsRegDnLe_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsRegDnRi_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsRegDnRi_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsRegDnLe_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsRegUp_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsByp1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lnsByp1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblQPIGS_9_Picco = New System.Windows.Forms.Label()
        Me.lblPiccoWattGiorno_Reg_1 = New System.Windows.Forms.Label()
        Me.lblPiccoVoltGiorno_Reg_1 = New System.Windows.Forms.Label()
        Me.lnsWattSolare = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.txtDatiInOut = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblProgramma = New System.Windows.Forms.Label()
        Me.gpbMeteo = New System.Windows.Forms.GroupBox()
        Me.lblWeatherName = New System.Windows.Forms.Label()
        Me.lblLuciWeatherTime = New System.Windows.Forms.Label()
        Me.lblWeatherPress = New System.Windows.Forms.Label()
        Me.lblWeatherHum = New System.Windows.Forms.Label()
        Me.pctMeteo99 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo50 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo13 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo11 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo10 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo09 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo05 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo04 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo03 = New System.Windows.Forms.PictureBox()
        Me.pctMeteo02 = New System.Windows.Forms.PictureBox()
        Me.lblWeatherTemp = New System.Windows.Forms.Label()
        Me.pctMeteo01 = New System.Windows.Forms.PictureBox()
        Me.cmdOrologio = New System.Windows.Forms.Button()
        Me.cmdTool = New System.Windows.Forms.Button()
        Me.cmdIOT = New System.Windows.Forms.Button()
        Me.cmdStatistiche = New System.Windows.Forms.Button()
        Me.cmdEsci = New System.Windows.Forms.Button()
        Me.cmdGraficoDinamico = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ShapeContainer11 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.pcbIconizza = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdTestMail = New System.Windows.Forms.Button()
        Me.gpbIoT = New System.Windows.Forms.GroupBox()
        Me.lblEgoDisabilitato = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblSONOFF_1 = New System.Windows.Forms.Label()
        Me.lblSONOFF_4 = New System.Windows.Forms.Label()
        Me.lblSONOFF_3 = New System.Windows.Forms.Label()
        Me.lblSONOFF_2 = New System.Windows.Forms.Label()
        Me.ShapeContainer10 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpSONOFF_InRete1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_Abilitato1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_Abilitato2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_InRete2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_Abilitato3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_InRete3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_InRete4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSONOFF_Abilitato4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.pnlViatorMain = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ShapeContainer9 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpVIATOR_Abilitato3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpVIATOR_InRete3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpVIATOR_Abilitato2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpVIATOR_InRete2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpVIATOR_Abilitato1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpVIATOR_InRete1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.pnlEgoMain = New System.Windows.Forms.Panel()
        Me.lblEGO_Num8 = New System.Windows.Forms.Label()
        Me.lblEGO_Num7 = New System.Windows.Forms.Label()
        Me.lblEGO_Num6 = New System.Windows.Forms.Label()
        Me.lblEGO_Num5 = New System.Windows.Forms.Label()
        Me.lblEGO_Num4 = New System.Windows.Forms.Label()
        Me.lblEGO_Num3 = New System.Windows.Forms.Label()
        Me.lblEGO_Num2 = New System.Windows.Forms.Label()
        Me.lblEGO_Num1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rcsEGO_Rele_8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.rcsEGO_Rele_1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblEgoNome = New System.Windows.Forms.Label()
        Me.lblViatorNome = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.shpEGO_Abiltutto = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpEGO_InRete = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpEGO_TX = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpSonoffTX = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.shpViatorTX = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.cmdGhost = New System.Windows.Forms.Button()
        Me.pnlCountDown = New System.Windows.Forms.Panel()
        Me.lblPartenzaWait = New System.Windows.Forms.Label()
        Me.lblParteTra = New System.Windows.Forms.Label()
        Me.lblCountDown = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.pnlCaricamentoDati = New System.Windows.Forms.Panel()
        Me.lblAttendi = New System.Windows.Forms.Label()
        Me.lblOwner = New System.Windows.Forms.Label()
        Me.lblCaricamentoDati = New System.Windows.Forms.Label()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TimerGraficaMain = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFlashComando = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconStart = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtRitardoSeriale1 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtRitardoSeriale2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtQPIWS_Prima = New System.Windows.Forms.TextBox()
        Me.txtQPIWS_Adesso = New System.Windows.Forms.TextBox()
        Me.NotifyIconStop = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmdSetSBU = New System.Windows.Forms.Button()
        Me.cmdMancaCorrente = New System.Windows.Forms.Button()
        Me.TimerTS = New System.Windows.Forms.Timer(Me.components)
        Me.lblBanner = New System.Windows.Forms.Label()
        Me.cmdVentolaBloccata = New System.Windows.Forms.Button()
        Me.TimerGialloPrimaDiSogliaC = New System.Windows.Forms.Timer(Me.components)
        Me.lblGiroDiEsegui = New System.Windows.Forms.Label()
        Me.NotifyIconBegin = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer10MinSogliaC = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblErrori = New System.Windows.Forms.Label()
        Me.lblErroriStringaErrata = New System.Windows.Forms.Label()
        Me.lblErroriStringa0 = New System.Windows.Forms.Label()
        Me.pctSetup = New System.Windows.Forms.PictureBox()
        Me.lblWebNome = New System.Windows.Forms.Label()
        Me.lblErroriNAK = New System.Windows.Forms.Label()
        Me.pctSCS = New System.Windows.Forms.PictureBox()
        Me.pctForum = New System.Windows.Forms.PictureBox()
        Me.pctInfo = New System.Windows.Forms.PictureBox()
        Me.TimerSuonoOverload = New System.Windows.Forms.Timer(Me.components)
        Me.btnCesare = New System.Windows.Forms.Button()
        Me.chkS_0 = New System.Windows.Forms.CheckBox()
        Me.PictureBox5_Natale = New System.Windows.Forms.PictureBox()
        Me.PictureBox5_Capodanno = New System.Windows.Forms.PictureBox()
        Me.PictureBox5_PreNatale = New System.Windows.Forms.PictureBox()
        Me.btnGraph = New System.Windows.Forms.Button()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.pc_CPU = New System.Diagnostics.PerformanceCounter()
        Me.pc_LUC = New System.Diagnostics.PerformanceCounter()
        Me.pnlBarTalvezaConsumo = New System.Windows.Forms.Panel()
        Me.pctBarCons00 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons08 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons10 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons01 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons09 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons02 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons03 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons07 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons04 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons06 = New System.Windows.Forms.PictureBox()
        Me.pctBarCons05 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.pnlBarTalvezaProduzione = New System.Windows.Forms.Panel()
        Me.pctBarProd00 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd08 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd10 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd01 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd09 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd02 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd03 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd07 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd04 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd06 = New System.Windows.Forms.PictureBox()
        Me.pctBarProd05 = New System.Windows.Forms.PictureBox()
        Me.lblQPIRI_27 = New System.Windows.Forms.Label()
        Me.lblTrial = New System.Windows.Forms.Label()
        Me.btnBMV = New System.Windows.Forms.Button()
        Me.btnTestInvioBMV = New System.Windows.Forms.Button()
        Me.gpbTemprum = New System.Windows.Forms.GroupBox()
        Me.pnlTemprumGas = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTemprum_Gas = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumFav = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblTemprum_Fav = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumFum = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumFia = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumPre = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTemprum_Pre = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumHum = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTemprum_Hum = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumTem = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pcbIconaTemp = New System.Windows.Forms.PictureBox()
        Me.lblTemprum_Tem = New System.Windows.Forms.Label()
        Me.pnlTemprumSegnale = New System.Windows.Forms.Panel()
        Me.pcbTemprumSegnale_4 = New System.Windows.Forms.PictureBox()
        Me.pcbTemprumSegnale_3 = New System.Windows.Forms.PictureBox()
        Me.pcbTemprumSegnale_1 = New System.Windows.Forms.PictureBox()
        Me.pcbTemprumSegnale_2 = New System.Windows.Forms.PictureBox()
        Me.pnlTemprumOrario = New System.Windows.Forms.Panel()
        Me.lblOrarioTemprum = New System.Windows.Forms.Label()
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpTemprumTX = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnVaiAllaSottoscrizione = New System.Windows.Forms.Button()
        Me.TimerGraficaMain_Bis = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconNewVersion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ShapeContainer8 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpBumpRele = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.pcbSottoscrizioneTimeOut = New System.Windows.Forms.PictureBox()
        Me.lblSottoscrizioneAlarm = New System.Windows.Forms.Label()
        Me.btnNoSottoscrizione = New System.Windows.Forms.Button()
        Me.CesareAncora = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblInfoVersioneDaServer = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.cmdLitio = New System.Windows.Forms.Button()
        Me.pnlPluriTemp_1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblPlutiTemp_1 = New System.Windows.Forms.Label()
        Me.pnlPluriTemp_3 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.lblPlutiTemp_3 = New System.Windows.Forms.Label()
        Me.pnlPluriTemp_4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.lblPlutiTemp_4 = New System.Windows.Forms.Label()
        Me.pnlPluriTemp_2 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.lblPlutiTemp_2 = New System.Windows.Forms.Label()
        Me.gpbPluriTemp = New System.Windows.Forms.GroupBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.pnlPluriTempSegnale = New System.Windows.Forms.Panel()
        Me.pcbPluriTempSegnale_4 = New System.Windows.Forms.PictureBox()
        Me.pcbPluriTempSegnale_3 = New System.Windows.Forms.PictureBox()
        Me.pcbPluriTempSegnale_1 = New System.Windows.Forms.PictureBox()
        Me.pcbPluriTempSegnale_2 = New System.Windows.Forms.PictureBox()
        Me.pnlPluriTempOrario = New System.Windows.Forms.Panel()
        Me.lblOrarioPluriTemp = New System.Windows.Forms.Label()
        Me.ShapeContainer7 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpPluriTempTX = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.lblBumpON = New System.Windows.Forms.Label()
        Me.lblBumpOFF = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtMemUsata = New System.Windows.Forms.TextBox()
        Me.txtEqTest = New System.Windows.Forms.TextBox()
        Me.txtEqGiorno_1 = New System.Windows.Forms.TextBox()
        Me.txtEqGiorno_2 = New System.Windows.Forms.TextBox()
        Me.rdbEqGestioneMivobex = New System.Windows.Forms.RadioButton()
        Me.rdbEqGestioneInverter = New System.Windows.Forms.RadioButton()
        Me.gpbEqGestione = New System.Windows.Forms.GroupBox()
        Me.pctOrologioSlot = New System.Windows.Forms.PictureBox()
        Me.btnTestInvioPYL = New System.Windows.Forms.Button()
        Me.lblQPIGS_12_RELE = New System.Windows.Forms.Label()
        CType(Me.pcbLente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInfo.SuspendLayout()
        CType(Me.pctSottoscrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNetworkLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNetworkInternet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCesare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSitGen.SuspendLayout()
        CType(Me.pctPann_S2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_S1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTDI_Equalizzazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEqualizzazione.SuspendLayout()
        CType(Me.pctTDI_Ibrido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBusRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctQ1_Fan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctQ1_Tdx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctQ1_Tsx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_Low, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPicchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctParalleloIcona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTermometroRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCarica2e3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBattSogliaCGialla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTrifase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTermometroNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBusNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFloat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSpina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSoleSpina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNoCarica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTraliccioRosso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBattSogliaCRossa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPosta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctValoriDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAllarme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBatt_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLampadina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAltCon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_Par, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctConAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctTraliccioNero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbMeteo.SuspendLayout()
        CType(Me.pctMeteo99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMeteo01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pcbIconizza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbIoT.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlViatorMain.SuspendLayout()
        Me.pnlEgoMain.SuspendLayout()
        Me.pnlCountDown.SuspendLayout()
        Me.pnlCaricamentoDati.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pctSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctForum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5_Natale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5_Capodanno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5_PreNatale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pc_CPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pc_LUC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBarTalvezaConsumo.SuspendLayout()
        CType(Me.pctBarCons00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarCons05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBarTalvezaProduzione.SuspendLayout()
        CType(Me.pctBarProd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBarProd05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTemprum.SuspendLayout()
        Me.pnlTemprumGas.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumFav.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumFum.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumFia.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumPre.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumHum.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumTem.SuspendLayout()
        CType(Me.pcbIconaTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumSegnale.SuspendLayout()
        CType(Me.pcbTemprumSegnale_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbTemprumSegnale_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbTemprumSegnale_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbTemprumSegnale_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemprumOrario.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbSottoscrizioneTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTemp_1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTemp_3.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTemp_4.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTemp_2.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbPluriTemp.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTempSegnale.SuspendLayout()
        CType(Me.pcbPluriTempSegnale_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPluriTempSegnale_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPluriTempSegnale_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPluriTempSegnale_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPluriTempOrario.SuspendLayout()
        Me.gpbEqGestione.SuspendLayout()
        CType(Me.pctOrologioSlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcbLente
        '
        Me.pcbLente.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pcbLente, "pcbLente")
        Me.pcbLente.Name = "pcbLente"
        Me.pcbLente.TabStop = False
        '
        'gpbInfo
        '
        Me.gpbInfo.Controls.Add(Me.lblInverterCloud)
        Me.gpbInfo.Controls.Add(Me.lblRRM)
        Me.gpbInfo.Controls.Add(Me.pctSottoscrizione)
        Me.gpbInfo.Controls.Add(Me.lblDataScadenzaSottoscrizione)
        Me.gpbInfo.Controls.Add(Me.Label5)
        Me.gpbInfo.Controls.Add(Me.Label3)
        Me.gpbInfo.Controls.Add(Me.lbl_cpu)
        Me.gpbInfo.Controls.Add(Me.lbl_luc)
        Me.gpbInfo.Controls.Add(Me.pb_LUC)
        Me.gpbInfo.Controls.Add(Me.pb_CPU)
        Me.gpbInfo.Controls.Add(Me.lblCesare)
        Me.gpbInfo.Controls.Add(Me.pctNetworkLocal)
        Me.gpbInfo.Controls.Add(Me.pctNetworkInternet)
        Me.gpbInfo.Controls.Add(Me.pctCesare)
        Me.gpbInfo.Controls.Add(Me.pctCloud)
        Me.gpbInfo.Controls.Add(Me.txtComando)
        Me.gpbInfo.Controls.Add(Me.pctCOM)
        Me.gpbInfo.Controls.Add(Me.txtDataOra)
        Me.gpbInfo.Controls.Add(Me.pctUSB)
        Me.gpbInfo.Controls.Add(Me.lblInfo)
        Me.gpbInfo.Controls.Add(Me.lblGiorniMancantiAllaScadenza)
        Me.gpbInfo.Controls.Add(Me.Button5)
        Me.gpbInfo.Controls.Add(Me.cmdTestMail)
        resources.ApplyResources(Me.gpbInfo, "gpbInfo")
        Me.gpbInfo.ForeColor = System.Drawing.Color.Navy
        Me.gpbInfo.Name = "gpbInfo"
        Me.gpbInfo.TabStop = False
        '
        'lblInverterCloud
        '
        resources.ApplyResources(Me.lblInverterCloud, "lblInverterCloud")
        Me.lblInverterCloud.Name = "lblInverterCloud"
        '
        'lblRRM
        '
        resources.ApplyResources(Me.lblRRM, "lblRRM")
        Me.lblRRM.Name = "lblRRM"
        '
        'pctSottoscrizione
        '
        Me.pctSottoscrizione.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.pctSottoscrizione, "pctSottoscrizione")
        Me.pctSottoscrizione.Name = "pctSottoscrizione"
        Me.pctSottoscrizione.TabStop = False
        '
        'lblDataScadenzaSottoscrizione
        '
        resources.ApplyResources(Me.lblDataScadenzaSottoscrizione, "lblDataScadenzaSottoscrizione")
        Me.lblDataScadenzaSottoscrizione.Name = "lblDataScadenzaSottoscrizione"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'lbl_cpu
        '
        resources.ApplyResources(Me.lbl_cpu, "lbl_cpu")
        Me.lbl_cpu.Name = "lbl_cpu"
        Me.lbl_cpu.UseCompatibleTextRendering = True
        '
        'lbl_luc
        '
        resources.ApplyResources(Me.lbl_luc, "lbl_luc")
        Me.lbl_luc.Name = "lbl_luc"
        Me.lbl_luc.UseCompatibleTextRendering = True
        '
        'pb_LUC
        '
        resources.ApplyResources(Me.pb_LUC, "pb_LUC")
        Me.pb_LUC.Name = "pb_LUC"
        '
        'pb_CPU
        '
        resources.ApplyResources(Me.pb_CPU, "pb_CPU")
        Me.pb_CPU.Name = "pb_CPU"
        '
        'lblCesare
        '
        resources.ApplyResources(Me.lblCesare, "lblCesare")
        Me.lblCesare.Name = "lblCesare"
        '
        'pctNetworkLocal
        '
        Me.pctNetworkLocal.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.pctNetworkLocal, "pctNetworkLocal")
        Me.pctNetworkLocal.Name = "pctNetworkLocal"
        Me.pctNetworkLocal.TabStop = False
        '
        'pctNetworkInternet
        '
        Me.pctNetworkInternet.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.pctNetworkInternet, "pctNetworkInternet")
        Me.pctNetworkInternet.Name = "pctNetworkInternet"
        Me.pctNetworkInternet.TabStop = False
        '
        'pctCesare
        '
        Me.pctCesare.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.pctCesare, "pctCesare")
        Me.pctCesare.Name = "pctCesare"
        Me.pctCesare.TabStop = False
        '
        'pctCloud
        '
        Me.pctCloud.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.pctCloud, "pctCloud")
        Me.pctCloud.Name = "pctCloud"
        Me.pctCloud.TabStop = False
        '
        'txtComando
        '
        Me.txtComando.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtComando, "txtComando")
        Me.txtComando.ForeColor = System.Drawing.Color.Navy
        Me.txtComando.Name = "txtComando"
        Me.txtComando.ReadOnly = True
        '
        'pctCOM
        '
        resources.ApplyResources(Me.pctCOM, "pctCOM")
        Me.pctCOM.Name = "pctCOM"
        Me.pctCOM.TabStop = False
        '
        'txtDataOra
        '
        resources.ApplyResources(Me.txtDataOra, "txtDataOra")
        Me.txtDataOra.ForeColor = System.Drawing.Color.Navy
        Me.txtDataOra.Name = "txtDataOra"
        '
        'pctUSB
        '
        resources.ApplyResources(Me.pctUSB, "pctUSB")
        Me.pctUSB.Name = "pctUSB"
        Me.pctUSB.TabStop = False
        '
        'lblInfo
        '
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'lblGiorniMancantiAllaScadenza
        '
        resources.ApplyResources(Me.lblGiorniMancantiAllaScadenza, "lblGiorniMancantiAllaScadenza")
        Me.lblGiorniMancantiAllaScadenza.Name = "lblGiorniMancantiAllaScadenza"
        '
        'txtInfoVersioneDaServer
        '
        resources.ApplyResources(Me.txtInfoVersioneDaServer, "txtInfoVersioneDaServer")
        Me.txtInfoVersioneDaServer.Name = "txtInfoVersioneDaServer"
        '
        'rcsFlashComando
        '
        resources.ApplyResources(Me.rcsFlashComando, "rcsFlashComando")
        Me.rcsFlashComando.Name = "rcsFlashComando"
        '
        'btnTemprum
        '
        resources.ApplyResources(Me.btnTemprum, "btnTemprum")
        Me.btnTemprum.Name = "btnTemprum"
        Me.btnTemprum.UseVisualStyleBackColor = True
        '
        'gpbSitGen
        '
        Me.gpbSitGen.BackColor = System.Drawing.Color.LightBlue
        Me.gpbSitGen.Controls.Add(Me.lblS2_V)
        Me.gpbSitGen.Controls.Add(Me.lblS1_V)
        Me.gpbSitGen.Controls.Add(Me.lblS2_W)
        Me.gpbSitGen.Controls.Add(Me.lblS1_W)
        Me.gpbSitGen.Controls.Add(Me.lblNomeRegolatore_S2)
        Me.gpbSitGen.Controls.Add(Me.lblNomeRegolatore_S1)
        Me.gpbSitGen.Controls.Add(Me.pctPann_S2)
        Me.gpbSitGen.Controls.Add(Me.pctPann_S1)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_12_PYL)
        Me.gpbSitGen.Controls.Add(Me.lblEconomy)
        Me.gpbSitGen.Controls.Add(Me.pctTDI_Equalizzazione)
        Me.gpbSitGen.Controls.Add(Me.pnlEqualizzazione)
        Me.gpbSitGen.Controls.Add(Me.pctTDI_Ibrido)
        Me.gpbSitGen.Controls.Add(Me.pctBusRed)
        Me.gpbSitGen.Controls.Add(Me.lblQ1_Fan)
        Me.gpbSitGen.Controls.Add(Me.pctQ1_Fan)
        Me.gpbSitGen.Controls.Add(Me.lblQ1_Tdx)
        Me.gpbSitGen.Controls.Add(Me.lblQ1_Tsx)
        Me.gpbSitGen.Controls.Add(Me.pctQ1_Tdx)
        Me.gpbSitGen.Controls.Add(Me.pctQ1_Tsx)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_12_bis)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_10_bis)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_Low)
        Me.gpbSitGen.Controls.Add(Me.pctPicchi)
        Me.gpbSitGen.Controls.Add(Me.lblQPGS_1_K)
        Me.gpbSitGen.Controls.Add(Me.Label17)
        Me.gpbSitGen.Controls.Add(Me.Label18)
        Me.gpbSitGen.Controls.Add(Me.Label15)
        Me.gpbSitGen.Controls.Add(Me.Label14)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_PAR_AC)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_QPIGS_11_per_par)
        Me.gpbSitGen.Controls.Add(Me.lblQPGS_1_a)
        Me.gpbSitGen.Controls.Add(Me.lblQPGS_1_a_per_par)
        Me.gpbSitGen.Controls.Add(Me.pctParalleloIcona)
        Me.gpbSitGen.Controls.Add(Me.lblPercentoProduzione)
        Me.gpbSitGen.Controls.Add(Me.lblVoltBus)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_5_Hz)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_4_V)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_3_Hz)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_2_V)
        Me.gpbSitGen.Controls.Add(Me.lblScaricaA)
        Me.gpbSitGen.Controls.Add(Me.lblCaricaA)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_14_TreRegolatoriA)
        Me.gpbSitGen.Controls.Add(Me.pctTermometroRed)
        Me.gpbSitGen.Controls.Add(Me.lblWdiWatt)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_14_TreRegolatori)
        Me.gpbSitGen.Controls.Add(Me.pctOverload)
        Me.gpbSitGen.Controls.Add(Me.pctCarica2e3)
        Me.gpbSitGen.Controls.Add(Me.lblValoreSogliaC)
        Me.gpbSitGen.Controls.Add(Me.lblMinSecAllaFineSogliaC)
        Me.gpbSitGen.Controls.Add(Me.lblCountDownGialloSogliaC)
        Me.gpbSitGen.Controls.Add(Me.pctBattSogliaCGialla)
        Me.gpbSitGen.Controls.Add(Me.lblVdiVolt)
        Me.gpbSitGen.Controls.Add(Me.Label2)
        Me.gpbSitGen.Controls.Add(Me.lblTrifase)
        Me.gpbSitGen.Controls.Add(Me.pctTrifase)
        Me.gpbSitGen.Controls.Add(Me.pctTermometroNorm)
        Me.gpbSitGen.Controls.Add(Me.pctBusNorm)
        Me.gpbSitGen.Controls.Add(Me.lblNomeParallelo)
        Me.gpbSitGen.Controls.Add(Me.lblNomeRegolatore_3)
        Me.gpbSitGen.Controls.Add(Me.lblNomeRegolatore_2)
        Me.gpbSitGen.Controls.Add(Me.lblNomeRegolatore_1)
        Me.gpbSitGen.Controls.Add(Me.lblSurplus_bis)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_13)
        Me.gpbSitGen.Controls.Add(Me.pctFloat1)
        Me.gpbSitGen.Controls.Add(Me.lblPar_V)
        Me.gpbSitGen.Controls.Add(Me.lblPar_W)
        Me.gpbSitGen.Controls.Add(Me.lblScarica)
        Me.gpbSitGen.Controls.Add(Me.lblCarica)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_17_bis)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_11_bis)
        Me.gpbSitGen.Controls.Add(Me.pctSole)
        Me.gpbSitGen.Controls.Add(Me.pctSpina)
        Me.gpbSitGen.Controls.Add(Me.pctSoleSpina)
        Me.gpbSitGen.Controls.Add(Me.pctNoCarica)
        Me.gpbSitGen.Controls.Add(Me.pctTraliccioRosso)
        Me.gpbSitGen.Controls.Add(Me.lblPV3_V)
        Me.gpbSitGen.Controls.Add(Me.lblPV3_W)
        Me.gpbSitGen.Controls.Add(Me.lblPV2_V)
        Me.gpbSitGen.Controls.Add(Me.lblPV2_W)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_15)
        Me.gpbSitGen.Controls.Add(Me.lblPV_WTOT)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_21)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_9)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_8_bis)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_7_bis)
        Me.gpbSitGen.Controls.Add(Me.pctBattSogliaCRossa)
        Me.gpbSitGen.Controls.Add(Me.lblQuanteVolteInSogliaC)
        Me.gpbSitGen.Controls.Add(Me.lblInfoPostaInviata)
        Me.gpbSitGen.Controls.Add(Me.lblNumeroMailInviate)
        Me.gpbSitGen.Controls.Add(Me.pctScudoSogliaC)
        Me.gpbSitGen.Controls.Add(Me.pctPosta)
        Me.gpbSitGen.Controls.Add(Me.pctValoriDefault)
        Me.gpbSitGen.Controls.Add(Me.pctAllarme)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_1)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_2)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_3)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_0)
        Me.gpbSitGen.Controls.Add(Me.pctBatt_4)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_5)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_4)
        Me.gpbSitGen.Controls.Add(Me.lblBypass)
        Me.gpbSitGen.Controls.Add(Me.pctLampadina)
        Me.gpbSitGen.Controls.Add(Me.pctAltCon)
        Me.gpbSitGen.Controls.Add(Me.pctPann_Par)
        Me.gpbSitGen.Controls.Add(Me.pctPann_3)
        Me.gpbSitGen.Controls.Add(Me.pctPann_2)
        Me.gpbSitGen.Controls.Add(Me.pctPann_1)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_3)
        Me.gpbSitGen.Controls.Add(Me.lblQPIGS_2)
        Me.gpbSitGen.Controls.Add(Me.pctConAlt)
        Me.gpbSitGen.Controls.Add(Me.pctTraliccioNero)
        Me.gpbSitGen.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.gpbSitGen, "gpbSitGen")
        Me.gpbSitGen.ForeColor = System.Drawing.Color.Navy
        Me.gpbSitGen.Name = "gpbSitGen"
        Me.gpbSitGen.TabStop = False
        '
        'lblS2_V
        '
        resources.ApplyResources(Me.lblS2_V, "lblS2_V")
        Me.lblS2_V.Name = "lblS2_V"
        '
        'lblS1_V
        '
        resources.ApplyResources(Me.lblS1_V, "lblS1_V")
        Me.lblS1_V.Name = "lblS1_V"
        '
        'lblS2_W
        '
        resources.ApplyResources(Me.lblS2_W, "lblS2_W")
        Me.lblS2_W.Name = "lblS2_W"
        '
        'lblS1_W
        '
        resources.ApplyResources(Me.lblS1_W, "lblS1_W")
        Me.lblS1_W.Name = "lblS1_W"
        '
        'lblNomeRegolatore_S2
        '
        resources.ApplyResources(Me.lblNomeRegolatore_S2, "lblNomeRegolatore_S2")
        Me.lblNomeRegolatore_S2.Name = "lblNomeRegolatore_S2"
        '
        'lblNomeRegolatore_S1
        '
        resources.ApplyResources(Me.lblNomeRegolatore_S1, "lblNomeRegolatore_S1")
        Me.lblNomeRegolatore_S1.Name = "lblNomeRegolatore_S1"
        '
        'pctPann_S2
        '
        resources.ApplyResources(Me.pctPann_S2, "pctPann_S2")
        Me.pctPann_S2.Name = "pctPann_S2"
        Me.pctPann_S2.TabStop = False
        '
        'pctPann_S1
        '
        resources.ApplyResources(Me.pctPann_S1, "pctPann_S1")
        Me.pctPann_S1.Name = "pctPann_S1"
        Me.pctPann_S1.TabStop = False
        '
        'lblQPIGS_12_PYL
        '
        resources.ApplyResources(Me.lblQPIGS_12_PYL, "lblQPIGS_12_PYL")
        Me.lblQPIGS_12_PYL.ForeColor = System.Drawing.Color.Magenta
        Me.lblQPIGS_12_PYL.Name = "lblQPIGS_12_PYL"
        '
        'lblEconomy
        '
        resources.ApplyResources(Me.lblEconomy, "lblEconomy")
        Me.lblEconomy.ForeColor = System.Drawing.Color.Green
        Me.lblEconomy.Name = "lblEconomy"
        Me.lblEconomy.UseCompatibleTextRendering = True
        '
        'pctTDI_Equalizzazione
        '
        resources.ApplyResources(Me.pctTDI_Equalizzazione, "pctTDI_Equalizzazione")
        Me.pctTDI_Equalizzazione.Name = "pctTDI_Equalizzazione"
        Me.pctTDI_Equalizzazione.TabStop = False
        '
        'pnlEqualizzazione
        '
        Me.pnlEqualizzazione.Controls.Add(Me.lblQBEQI_5_Cefalu)
        Me.pnlEqualizzazione.Controls.Add(Me.ShapeContainer12)
        resources.ApplyResources(Me.pnlEqualizzazione, "pnlEqualizzazione")
        Me.pnlEqualizzazione.Name = "pnlEqualizzazione"
        '
        'lblQBEQI_5_Cefalu
        '
        Me.lblQBEQI_5_Cefalu.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblQBEQI_5_Cefalu, "lblQBEQI_5_Cefalu")
        Me.lblQBEQI_5_Cefalu.Name = "lblQBEQI_5_Cefalu"
        Me.lblQBEQI_5_Cefalu.UseCompatibleTextRendering = True
        '
        'ShapeContainer12
        '
        resources.ApplyResources(Me.ShapeContainer12, "ShapeContainer12")
        Me.ShapeContainer12.Name = "ShapeContainer12"
        Me.ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpEqualizzazione})
        Me.ShapeContainer12.TabStop = False
        '
        'shpEqualizzazione
        '
        Me.shpEqualizzazione.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpEqualizzazione, "shpEqualizzazione")
        Me.shpEqualizzazione.Name = "shpEqualizzazione"
        '
        'pctTDI_Ibrido
        '
        resources.ApplyResources(Me.pctTDI_Ibrido, "pctTDI_Ibrido")
        Me.pctTDI_Ibrido.Name = "pctTDI_Ibrido"
        Me.pctTDI_Ibrido.TabStop = False
        '
        'pctBusRed
        '
        resources.ApplyResources(Me.pctBusRed, "pctBusRed")
        Me.pctBusRed.Name = "pctBusRed"
        Me.pctBusRed.TabStop = False
        '
        'lblQ1_Fan
        '
        resources.ApplyResources(Me.lblQ1_Fan, "lblQ1_Fan")
        Me.lblQ1_Fan.Name = "lblQ1_Fan"
        '
        'pctQ1_Fan
        '
        resources.ApplyResources(Me.pctQ1_Fan, "pctQ1_Fan")
        Me.pctQ1_Fan.Name = "pctQ1_Fan"
        Me.pctQ1_Fan.TabStop = False
        '
        'lblQ1_Tdx
        '
        resources.ApplyResources(Me.lblQ1_Tdx, "lblQ1_Tdx")
        Me.lblQ1_Tdx.Name = "lblQ1_Tdx"
        '
        'lblQ1_Tsx
        '
        resources.ApplyResources(Me.lblQ1_Tsx, "lblQ1_Tsx")
        Me.lblQ1_Tsx.Name = "lblQ1_Tsx"
        '
        'pctQ1_Tdx
        '
        resources.ApplyResources(Me.pctQ1_Tdx, "pctQ1_Tdx")
        Me.pctQ1_Tdx.Name = "pctQ1_Tdx"
        Me.pctQ1_Tdx.TabStop = False
        '
        'pctQ1_Tsx
        '
        resources.ApplyResources(Me.pctQ1_Tsx, "pctQ1_Tsx")
        Me.pctQ1_Tsx.Name = "pctQ1_Tsx"
        Me.pctQ1_Tsx.TabStop = False
        '
        'lblQPIGS_12_bis
        '
        resources.ApplyResources(Me.lblQPIGS_12_bis, "lblQPIGS_12_bis")
        Me.lblQPIGS_12_bis.Name = "lblQPIGS_12_bis"
        '
        'lblQPIGS_10_bis
        '
        Me.lblQPIGS_10_bis.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.lblQPIGS_10_bis, "lblQPIGS_10_bis")
        Me.lblQPIGS_10_bis.Name = "lblQPIGS_10_bis"
        '
        'pctBatt_Low
        '
        resources.ApplyResources(Me.pctBatt_Low, "pctBatt_Low")
        Me.pctBatt_Low.Name = "pctBatt_Low"
        Me.pctBatt_Low.TabStop = False
        '
        'pctPicchi
        '
        resources.ApplyResources(Me.pctPicchi, "pctPicchi")
        Me.pctPicchi.Name = "pctPicchi"
        Me.pctPicchi.TabStop = False
        '
        'lblQPGS_1_K
        '
        resources.ApplyResources(Me.lblQPGS_1_K, "lblQPGS_1_K")
        Me.lblQPGS_1_K.Name = "lblQPGS_1_K"
        Me.lblQPGS_1_K.UseCompatibleTextRendering = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Name = "Label17"
        Me.Label17.UseCompatibleTextRendering = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Name = "Label18"
        Me.Label18.UseCompatibleTextRendering = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Name = "Label15"
        Me.Label15.UseCompatibleTextRendering = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Name = "Label14"
        Me.Label14.UseCompatibleTextRendering = True
        '
        'lblQPIGS_PAR_AC
        '
        resources.ApplyResources(Me.lblQPIGS_PAR_AC, "lblQPIGS_PAR_AC")
        Me.lblQPIGS_PAR_AC.Name = "lblQPIGS_PAR_AC"
        '
        'lblQPIGS_QPIGS_11_per_par
        '
        resources.ApplyResources(Me.lblQPIGS_QPIGS_11_per_par, "lblQPIGS_QPIGS_11_per_par")
        Me.lblQPIGS_QPIGS_11_per_par.Name = "lblQPIGS_QPIGS_11_per_par"
        '
        'lblQPGS_1_a
        '
        Me.lblQPGS_1_a.BackColor = System.Drawing.Color.Transparent
        Me.lblQPGS_1_a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.lblQPGS_1_a, "lblQPGS_1_a")
        Me.lblQPGS_1_a.ForeColor = System.Drawing.Color.Navy
        Me.lblQPGS_1_a.Name = "lblQPGS_1_a"
        '
        'lblQPGS_1_a_per_par
        '
        Me.lblQPGS_1_a_per_par.BackColor = System.Drawing.Color.Transparent
        Me.lblQPGS_1_a_per_par.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.lblQPGS_1_a_per_par, "lblQPGS_1_a_per_par")
        Me.lblQPGS_1_a_per_par.ForeColor = System.Drawing.Color.Navy
        Me.lblQPGS_1_a_per_par.Name = "lblQPGS_1_a_per_par"
        '
        'pctParalleloIcona
        '
        resources.ApplyResources(Me.pctParalleloIcona, "pctParalleloIcona")
        Me.pctParalleloIcona.Name = "pctParalleloIcona"
        Me.pctParalleloIcona.TabStop = False
        '
        'lblPercentoProduzione
        '
        resources.ApplyResources(Me.lblPercentoProduzione, "lblPercentoProduzione")
        Me.lblPercentoProduzione.Name = "lblPercentoProduzione"
        '
        'lblVoltBus
        '
        resources.ApplyResources(Me.lblVoltBus, "lblVoltBus")
        Me.lblVoltBus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVoltBus.Name = "lblVoltBus"
        '
        'lblQPIGS_5_Hz
        '
        resources.ApplyResources(Me.lblQPIGS_5_Hz, "lblQPIGS_5_Hz")
        Me.lblQPIGS_5_Hz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblQPIGS_5_Hz.Name = "lblQPIGS_5_Hz"
        '
        'lblQPIGS_4_V
        '
        resources.ApplyResources(Me.lblQPIGS_4_V, "lblQPIGS_4_V")
        Me.lblQPIGS_4_V.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblQPIGS_4_V.Name = "lblQPIGS_4_V"
        '
        'lblQPIGS_3_Hz
        '
        resources.ApplyResources(Me.lblQPIGS_3_Hz, "lblQPIGS_3_Hz")
        Me.lblQPIGS_3_Hz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblQPIGS_3_Hz.Name = "lblQPIGS_3_Hz"
        '
        'lblQPIGS_2_V
        '
        resources.ApplyResources(Me.lblQPIGS_2_V, "lblQPIGS_2_V")
        Me.lblQPIGS_2_V.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblQPIGS_2_V.Name = "lblQPIGS_2_V"
        '
        'lblScaricaA
        '
        resources.ApplyResources(Me.lblScaricaA, "lblScaricaA")
        Me.lblScaricaA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblScaricaA.Name = "lblScaricaA"
        '
        'lblCaricaA
        '
        resources.ApplyResources(Me.lblCaricaA, "lblCaricaA")
        Me.lblCaricaA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCaricaA.Name = "lblCaricaA"
        '
        'lblQPIGS_14_TreRegolatoriA
        '
        resources.ApplyResources(Me.lblQPIGS_14_TreRegolatoriA, "lblQPIGS_14_TreRegolatoriA")
        Me.lblQPIGS_14_TreRegolatoriA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblQPIGS_14_TreRegolatoriA.Name = "lblQPIGS_14_TreRegolatoriA"
        '
        'pctTermometroRed
        '
        resources.ApplyResources(Me.pctTermometroRed, "pctTermometroRed")
        Me.pctTermometroRed.Name = "pctTermometroRed"
        Me.pctTermometroRed.TabStop = False
        '
        'lblWdiWatt
        '
        resources.ApplyResources(Me.lblWdiWatt, "lblWdiWatt")
        Me.lblWdiWatt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblWdiWatt.Name = "lblWdiWatt"
        '
        'lblQPIGS_14_TreRegolatori
        '
        Me.lblQPIGS_14_TreRegolatori.BackColor = System.Drawing.Color.Transparent
        Me.lblQPIGS_14_TreRegolatori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.lblQPIGS_14_TreRegolatori, "lblQPIGS_14_TreRegolatori")
        Me.lblQPIGS_14_TreRegolatori.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIGS_14_TreRegolatori.Name = "lblQPIGS_14_TreRegolatori"
        '
        'pctOverload
        '
        resources.ApplyResources(Me.pctOverload, "pctOverload")
        Me.pctOverload.Name = "pctOverload"
        Me.pctOverload.TabStop = False
        '
        'pctCarica2e3
        '
        resources.ApplyResources(Me.pctCarica2e3, "pctCarica2e3")
        Me.pctCarica2e3.Name = "pctCarica2e3"
        Me.pctCarica2e3.TabStop = False
        '
        'lblValoreSogliaC
        '
        Me.lblValoreSogliaC.BackColor = System.Drawing.Color.Transparent
        Me.lblValoreSogliaC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.lblValoreSogliaC, "lblValoreSogliaC")
        Me.lblValoreSogliaC.ForeColor = System.Drawing.Color.Navy
        Me.lblValoreSogliaC.Name = "lblValoreSogliaC"
        '
        'lblMinSecAllaFineSogliaC
        '
        resources.ApplyResources(Me.lblMinSecAllaFineSogliaC, "lblMinSecAllaFineSogliaC")
        Me.lblMinSecAllaFineSogliaC.Name = "lblMinSecAllaFineSogliaC"
        '
        'lblCountDownGialloSogliaC
        '
        Me.lblCountDownGialloSogliaC.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblCountDownGialloSogliaC, "lblCountDownGialloSogliaC")
        Me.lblCountDownGialloSogliaC.Name = "lblCountDownGialloSogliaC"
        '
        'pctBattSogliaCGialla
        '
        resources.ApplyResources(Me.pctBattSogliaCGialla, "pctBattSogliaCGialla")
        Me.pctBattSogliaCGialla.Name = "pctBattSogliaCGialla"
        Me.pctBattSogliaCGialla.TabStop = False
        '
        'lblVdiVolt
        '
        resources.ApplyResources(Me.lblVdiVolt, "lblVdiVolt")
        Me.lblVdiVolt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVdiVolt.Name = "lblVdiVolt"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'lblTrifase
        '
        Me.lblTrifase.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblTrifase, "lblTrifase")
        Me.lblTrifase.Name = "lblTrifase"
        '
        'pctTrifase
        '
        resources.ApplyResources(Me.pctTrifase, "pctTrifase")
        Me.pctTrifase.Name = "pctTrifase"
        Me.pctTrifase.TabStop = False
        '
        'pctTermometroNorm
        '
        resources.ApplyResources(Me.pctTermometroNorm, "pctTermometroNorm")
        Me.pctTermometroNorm.Name = "pctTermometroNorm"
        Me.pctTermometroNorm.TabStop = False
        '
        'pctBusNorm
        '
        resources.ApplyResources(Me.pctBusNorm, "pctBusNorm")
        Me.pctBusNorm.Name = "pctBusNorm"
        Me.pctBusNorm.TabStop = False
        '
        'lblNomeParallelo
        '
        resources.ApplyResources(Me.lblNomeParallelo, "lblNomeParallelo")
        Me.lblNomeParallelo.Name = "lblNomeParallelo"
        '
        'lblNomeRegolatore_3
        '
        resources.ApplyResources(Me.lblNomeRegolatore_3, "lblNomeRegolatore_3")
        Me.lblNomeRegolatore_3.Name = "lblNomeRegolatore_3"
        '
        'lblNomeRegolatore_2
        '
        resources.ApplyResources(Me.lblNomeRegolatore_2, "lblNomeRegolatore_2")
        Me.lblNomeRegolatore_2.Name = "lblNomeRegolatore_2"
        '
        'lblNomeRegolatore_1
        '
        resources.ApplyResources(Me.lblNomeRegolatore_1, "lblNomeRegolatore_1")
        Me.lblNomeRegolatore_1.Name = "lblNomeRegolatore_1"
        '
        'lblSurplus_bis
        '
        resources.ApplyResources(Me.lblSurplus_bis, "lblSurplus_bis")
        Me.lblSurplus_bis.Name = "lblSurplus_bis"
        '
        'lblQPIGS_13
        '
        resources.ApplyResources(Me.lblQPIGS_13, "lblQPIGS_13")
        Me.lblQPIGS_13.Name = "lblQPIGS_13"
        '
        'pctFloat1
        '
        resources.ApplyResources(Me.pctFloat1, "pctFloat1")
        Me.pctFloat1.Name = "pctFloat1"
        Me.pctFloat1.TabStop = False
        '
        'lblPar_V
        '
        resources.ApplyResources(Me.lblPar_V, "lblPar_V")
        Me.lblPar_V.Name = "lblPar_V"
        '
        'lblPar_W
        '
        resources.ApplyResources(Me.lblPar_W, "lblPar_W")
        Me.lblPar_W.Name = "lblPar_W"
        '
        'lblScarica
        '
        resources.ApplyResources(Me.lblScarica, "lblScarica")
        Me.lblScarica.Name = "lblScarica"
        '
        'lblCarica
        '
        resources.ApplyResources(Me.lblCarica, "lblCarica")
        Me.lblCarica.Name = "lblCarica"
        '
        'lblQPIGS_17_bis
        '
        resources.ApplyResources(Me.lblQPIGS_17_bis, "lblQPIGS_17_bis")
        Me.lblQPIGS_17_bis.Name = "lblQPIGS_17_bis"
        '
        'lblQPIGS_11_bis
        '
        resources.ApplyResources(Me.lblQPIGS_11_bis, "lblQPIGS_11_bis")
        Me.lblQPIGS_11_bis.Name = "lblQPIGS_11_bis"
        '
        'pctSole
        '
        resources.ApplyResources(Me.pctSole, "pctSole")
        Me.pctSole.Name = "pctSole"
        Me.pctSole.TabStop = False
        '
        'pctSpina
        '
        resources.ApplyResources(Me.pctSpina, "pctSpina")
        Me.pctSpina.Name = "pctSpina"
        Me.pctSpina.TabStop = False
        '
        'pctSoleSpina
        '
        resources.ApplyResources(Me.pctSoleSpina, "pctSoleSpina")
        Me.pctSoleSpina.Name = "pctSoleSpina"
        Me.pctSoleSpina.TabStop = False
        '
        'pctNoCarica
        '
        resources.ApplyResources(Me.pctNoCarica, "pctNoCarica")
        Me.pctNoCarica.Name = "pctNoCarica"
        Me.pctNoCarica.TabStop = False
        '
        'pctTraliccioRosso
        '
        resources.ApplyResources(Me.pctTraliccioRosso, "pctTraliccioRosso")
        Me.pctTraliccioRosso.Name = "pctTraliccioRosso"
        Me.pctTraliccioRosso.TabStop = False
        '
        'lblPV3_V
        '
        resources.ApplyResources(Me.lblPV3_V, "lblPV3_V")
        Me.lblPV3_V.Name = "lblPV3_V"
        '
        'lblPV3_W
        '
        resources.ApplyResources(Me.lblPV3_W, "lblPV3_W")
        Me.lblPV3_W.Name = "lblPV3_W"
        '
        'lblPV2_V
        '
        resources.ApplyResources(Me.lblPV2_V, "lblPV2_V")
        Me.lblPV2_V.Name = "lblPV2_V"
        '
        'lblPV2_W
        '
        resources.ApplyResources(Me.lblPV2_W, "lblPV2_W")
        Me.lblPV2_W.Name = "lblPV2_W"
        '
        'lblQPIGS_15
        '
        resources.ApplyResources(Me.lblQPIGS_15, "lblQPIGS_15")
        Me.lblQPIGS_15.Name = "lblQPIGS_15"
        '
        'lblPV_WTOT
        '
        resources.ApplyResources(Me.lblPV_WTOT, "lblPV_WTOT")
        Me.lblPV_WTOT.Name = "lblPV_WTOT"
        '
        'lblQPIGS_21
        '
        resources.ApplyResources(Me.lblQPIGS_21, "lblQPIGS_21")
        Me.lblQPIGS_21.Name = "lblQPIGS_21"
        '
        'lblQPIGS_9
        '
        resources.ApplyResources(Me.lblQPIGS_9, "lblQPIGS_9")
        Me.lblQPIGS_9.Name = "lblQPIGS_9"
        '
        'lblQPIGS_8_bis
        '
        resources.ApplyResources(Me.lblQPIGS_8_bis, "lblQPIGS_8_bis")
        Me.lblQPIGS_8_bis.Name = "lblQPIGS_8_bis"
        '
        'lblQPIGS_7_bis
        '
        resources.ApplyResources(Me.lblQPIGS_7_bis, "lblQPIGS_7_bis")
        Me.lblQPIGS_7_bis.Name = "lblQPIGS_7_bis"
        '
        'pctBattSogliaCRossa
        '
        resources.ApplyResources(Me.pctBattSogliaCRossa, "pctBattSogliaCRossa")
        Me.pctBattSogliaCRossa.Name = "pctBattSogliaCRossa"
        Me.pctBattSogliaCRossa.TabStop = False
        '
        'lblQuanteVolteInSogliaC
        '
        resources.ApplyResources(Me.lblQuanteVolteInSogliaC, "lblQuanteVolteInSogliaC")
        Me.lblQuanteVolteInSogliaC.Name = "lblQuanteVolteInSogliaC"
        '
        'lblInfoPostaInviata
        '
        resources.ApplyResources(Me.lblInfoPostaInviata, "lblInfoPostaInviata")
        Me.lblInfoPostaInviata.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInfoPostaInviata.Name = "lblInfoPostaInviata"
        '
        'lblNumeroMailInviate
        '
        resources.ApplyResources(Me.lblNumeroMailInviate, "lblNumeroMailInviate")
        Me.lblNumeroMailInviate.Name = "lblNumeroMailInviate"
        '
        'pctScudoSogliaC
        '
        resources.ApplyResources(Me.pctScudoSogliaC, "pctScudoSogliaC")
        Me.pctScudoSogliaC.Name = "pctScudoSogliaC"
        Me.pctScudoSogliaC.TabStop = False
        '
        'pctPosta
        '
        resources.ApplyResources(Me.pctPosta, "pctPosta")
        Me.pctPosta.Name = "pctPosta"
        Me.pctPosta.TabStop = False
        '
        'pctValoriDefault
        '
        resources.ApplyResources(Me.pctValoriDefault, "pctValoriDefault")
        Me.pctValoriDefault.Name = "pctValoriDefault"
        Me.pctValoriDefault.TabStop = False
        '
        'pctAllarme
        '
        resources.ApplyResources(Me.pctAllarme, "pctAllarme")
        Me.pctAllarme.Name = "pctAllarme"
        Me.pctAllarme.TabStop = False
        '
        'pctBatt_1
        '
        resources.ApplyResources(Me.pctBatt_1, "pctBatt_1")
        Me.pctBatt_1.Name = "pctBatt_1"
        Me.pctBatt_1.TabStop = False
        '
        'pctBatt_2
        '
        resources.ApplyResources(Me.pctBatt_2, "pctBatt_2")
        Me.pctBatt_2.Name = "pctBatt_2"
        Me.pctBatt_2.TabStop = False
        '
        'pctBatt_3
        '
        resources.ApplyResources(Me.pctBatt_3, "pctBatt_3")
        Me.pctBatt_3.Name = "pctBatt_3"
        Me.pctBatt_3.TabStop = False
        '
        'pctBatt_0
        '
        resources.ApplyResources(Me.pctBatt_0, "pctBatt_0")
        Me.pctBatt_0.Name = "pctBatt_0"
        Me.pctBatt_0.TabStop = False
        '
        'pctBatt_4
        '
        resources.ApplyResources(Me.pctBatt_4, "pctBatt_4")
        Me.pctBatt_4.Name = "pctBatt_4"
        Me.pctBatt_4.TabStop = False
        '
        'lblQPIGS_5
        '
        resources.ApplyResources(Me.lblQPIGS_5, "lblQPIGS_5")
        Me.lblQPIGS_5.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIGS_5.Name = "lblQPIGS_5"
        '
        'lblQPIGS_4
        '
        resources.ApplyResources(Me.lblQPIGS_4, "lblQPIGS_4")
        Me.lblQPIGS_4.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIGS_4.Name = "lblQPIGS_4"
        '
        'lblBypass
        '
        resources.ApplyResources(Me.lblBypass, "lblBypass")
        Me.lblBypass.ForeColor = System.Drawing.Color.Red
        Me.lblBypass.Name = "lblBypass"
        '
        'pctLampadina
        '
        Me.pctLampadina.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.pctLampadina, "pctLampadina")
        Me.pctLampadina.Name = "pctLampadina"
        Me.pctLampadina.TabStop = False
        '
        'pctAltCon
        '
        resources.ApplyResources(Me.pctAltCon, "pctAltCon")
        Me.pctAltCon.Name = "pctAltCon"
        Me.pctAltCon.TabStop = False
        '
        'pctPann_Par
        '
        resources.ApplyResources(Me.pctPann_Par, "pctPann_Par")
        Me.pctPann_Par.Name = "pctPann_Par"
        Me.pctPann_Par.TabStop = False
        '
        'pctPann_3
        '
        resources.ApplyResources(Me.pctPann_3, "pctPann_3")
        Me.pctPann_3.Name = "pctPann_3"
        Me.pctPann_3.TabStop = False
        '
        'pctPann_2
        '
        resources.ApplyResources(Me.pctPann_2, "pctPann_2")
        Me.pctPann_2.Name = "pctPann_2"
        Me.pctPann_2.TabStop = False
        '
        'pctPann_1
        '
        resources.ApplyResources(Me.pctPann_1, "pctPann_1")
        Me.pctPann_1.Name = "pctPann_1"
        Me.pctPann_1.TabStop = False
        '
        'lblQPIGS_3
        '
        resources.ApplyResources(Me.lblQPIGS_3, "lblQPIGS_3")
        Me.lblQPIGS_3.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIGS_3.Name = "lblQPIGS_3"
        '
        'lblQPIGS_2
        '
        resources.ApplyResources(Me.lblQPIGS_2, "lblQPIGS_2")
        Me.lblQPIGS_2.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIGS_2.Name = "lblQPIGS_2"
        '
        'pctConAlt
        '
        resources.ApplyResources(Me.pctConAlt, "pctConAlt")
        Me.pctConAlt.Name = "pctConAlt"
        Me.pctConAlt.TabStop = False
        '
        'pctTraliccioNero
        '
        resources.ApplyResources(Me.pctTraliccioNero, "pctTraliccioNero")
        Me.pctTraliccioNero.Name = "pctTraliccioNero"
        Me.pctTraliccioNero.TabStop = False
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape6, Me.lns220_4, Me.lns220_5, Me.lns220_3, Me.lnsCarico_3, Me.lnsCarico_4, Me.lns220_2, Me.lns220_1, Me.lnsPar1_1, Me.lnsPar1_2, Me.lnsReg1_2, Me.lnsReg2_1, Me.lnsReg3_1, Me.lnsReg2_2, Me.lnsReg3_2, Me.lnsReg1_1, Me.lnsCarico_2, Me.lnsCarico_1, Me.lnsRegDnLe_2, Me.lnsRegDnRi_2, Me.lnsRegDnRi_1, Me.lnsRegDnLe_1, Me.lnsRegUp_1, Me.lnsByp1_2, Me.lnsByp1_1})
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape6
        '
        resources.ApplyResources(Me.LineShape6, "LineShape6")
        Me.LineShape6.Name = "LineShape6"
        '
        'lns220_4
        '
        resources.ApplyResources(Me.lns220_4, "lns220_4")
        Me.lns220_4.Name = "lns220_4"
        '
        'lns220_5
        '
        resources.ApplyResources(Me.lns220_5, "lns220_5")
        Me.lns220_5.Name = "lns220_5"
        '
        'lns220_3
        '
        resources.ApplyResources(Me.lns220_3, "lns220_3")
        Me.lns220_3.Name = "lns220_3"
        '
        'lnsCarico_3
        '
        resources.ApplyResources(Me.lnsCarico_3, "lnsCarico_3")
        Me.lnsCarico_3.Name = "lnsCarico_3"
        '
        'lnsCarico_4
        '
        resources.ApplyResources(Me.lnsCarico_4, "lnsCarico_4")
        Me.lnsCarico_4.Name = "lnsCarico_4"
        '
        'lns220_2
        '
        resources.ApplyResources(Me.lns220_2, "lns220_2")
        Me.lns220_2.Name = "lns220_2"
        '
        'lns220_1
        '
        resources.ApplyResources(Me.lns220_1, "lns220_1")
        Me.lns220_1.Name = "lns220_1"
        '
        'lnsPar1_1
        '
        resources.ApplyResources(Me.lnsPar1_1, "lnsPar1_1")
        Me.lnsPar1_1.Name = "lnsPar1_1"
        '
        'lnsPar1_2
        '
        resources.ApplyResources(Me.lnsPar1_2, "lnsPar1_2")
        Me.lnsPar1_2.Name = "lnsPar1_2"
        '
        'lnsReg1_2
        '
        resources.ApplyResources(Me.lnsReg1_2, "lnsReg1_2")
        Me.lnsReg1_2.Name = "lnsReg1_2"
        '
        'lnsReg2_1
        '
        resources.ApplyResources(Me.lnsReg2_1, "lnsReg2_1")
        Me.lnsReg2_1.Name = "lnsReg2_1"
        '
        'lnsReg3_1
        '
        resources.ApplyResources(Me.lnsReg3_1, "lnsReg3_1")
        Me.lnsReg3_1.Name = "lnsReg3_1"
        '
        'lnsReg2_2
        '
        resources.ApplyResources(Me.lnsReg2_2, "lnsReg2_2")
        Me.lnsReg2_2.Name = "lnsReg2_2"
        '
        'lnsReg3_2
        '
        resources.ApplyResources(Me.lnsReg3_2, "lnsReg3_2")
        Me.lnsReg3_2.Name = "lnsReg3_2"
        '
        'lnsReg1_1
        '
        resources.ApplyResources(Me.lnsReg1_1, "lnsReg1_1")
        Me.lnsReg1_1.Name = "lnsReg1_1"
        '
        'lnsCarico_2
        '
        resources.ApplyResources(Me.lnsCarico_2, "lnsCarico_2")
        Me.lnsCarico_2.Name = "lnsCarico_2"
        '
        'lnsCarico_1
        '
        resources.ApplyResources(Me.lnsCarico_1, "lnsCarico_1")
        Me.lnsCarico_1.Name = "lnsCarico_1"
        '
        'lnsRegDnLe_2
        '
        resources.ApplyResources(Me.lnsRegDnLe_2, "lnsRegDnLe_2")
        Me.lnsRegDnLe_2.Name = "lnsRegDnLe_2"
        '
        'lnsRegDnRi_2
        '
        resources.ApplyResources(Me.lnsRegDnRi_2, "lnsRegDnRi_2")
        Me.lnsRegDnRi_2.Name = "lnsRegDnRi_2"
        '
        'lnsRegDnRi_1
        '
        resources.ApplyResources(Me.lnsRegDnRi_1, "lnsRegDnRi_1")
        Me.lnsRegDnRi_1.Name = "lnsRegDnRi_1"
        '
        'lnsRegDnLe_1
        '
        resources.ApplyResources(Me.lnsRegDnLe_1, "lnsRegDnLe_1")
        Me.lnsRegDnLe_1.Name = "lnsRegDnLe_1"
        '
        'lnsRegUp_1
        '
        resources.ApplyResources(Me.lnsRegUp_1, "lnsRegUp_1")
        Me.lnsRegUp_1.Name = "lnsRegUp_1"
        '
        'lnsByp1_2
        '
        resources.ApplyResources(Me.lnsByp1_2, "lnsByp1_2")
        Me.lnsByp1_2.Name = "lnsByp1_2"
        '
        'lnsByp1_1
        '
        resources.ApplyResources(Me.lnsByp1_1, "lnsByp1_1")
        Me.lnsByp1_1.Name = "lnsByp1_1"
        '
        'lblQPIGS_9_Picco
        '
        resources.ApplyResources(Me.lblQPIGS_9_Picco, "lblQPIGS_9_Picco")
        Me.lblQPIGS_9_Picco.ForeColor = System.Drawing.Color.Red
        Me.lblQPIGS_9_Picco.Name = "lblQPIGS_9_Picco"
        '
        'lblPiccoWattGiorno_Reg_1
        '
        resources.ApplyResources(Me.lblPiccoWattGiorno_Reg_1, "lblPiccoWattGiorno_Reg_1")
        Me.lblPiccoWattGiorno_Reg_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPiccoWattGiorno_Reg_1.Name = "lblPiccoWattGiorno_Reg_1"
        '
        'lblPiccoVoltGiorno_Reg_1
        '
        resources.ApplyResources(Me.lblPiccoVoltGiorno_Reg_1, "lblPiccoVoltGiorno_Reg_1")
        Me.lblPiccoVoltGiorno_Reg_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPiccoVoltGiorno_Reg_1.Name = "lblPiccoVoltGiorno_Reg_1"
        '
        'lnsWattSolare
        '
        resources.ApplyResources(Me.lnsWattSolare, "lnsWattSolare")
        Me.lnsWattSolare.Name = "lnsWattSolare"
        '
        'txtDatiInOut
        '
        Me.txtDatiInOut.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtDatiInOut, "txtDatiInOut")
        Me.txtDatiInOut.ForeColor = System.Drawing.Color.Navy
        Me.txtDatiInOut.Name = "txtDatiInOut"
        Me.txtDatiInOut.ReadOnly = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'lblProgramma
        '
        Me.lblProgramma.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer))
        resources.ApplyResources(Me.lblProgramma, "lblProgramma")
        Me.lblProgramma.ForeColor = System.Drawing.Color.White
        Me.lblProgramma.Name = "lblProgramma"
        Me.lblProgramma.UseCompatibleTextRendering = True
        '
        'gpbMeteo
        '
        Me.gpbMeteo.BackColor = System.Drawing.Color.LightBlue
        Me.gpbMeteo.Controls.Add(Me.lblWeatherName)
        Me.gpbMeteo.Controls.Add(Me.lblLuciWeatherTime)
        Me.gpbMeteo.Controls.Add(Me.lblWeatherPress)
        Me.gpbMeteo.Controls.Add(Me.lblWeatherHum)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo99)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo50)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo13)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo11)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo10)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo09)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo05)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo04)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo03)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo02)
        Me.gpbMeteo.Controls.Add(Me.lblWeatherTemp)
        Me.gpbMeteo.Controls.Add(Me.pctMeteo01)
        resources.ApplyResources(Me.gpbMeteo, "gpbMeteo")
        Me.gpbMeteo.ForeColor = System.Drawing.Color.Navy
        Me.gpbMeteo.Name = "gpbMeteo"
        Me.gpbMeteo.TabStop = False
        '
        'lblWeatherName
        '
        resources.ApplyResources(Me.lblWeatherName, "lblWeatherName")
        Me.lblWeatherName.Name = "lblWeatherName"
        '
        'lblLuciWeatherTime
        '
        resources.ApplyResources(Me.lblLuciWeatherTime, "lblLuciWeatherTime")
        Me.lblLuciWeatherTime.Name = "lblLuciWeatherTime"
        '
        'lblWeatherPress
        '
        resources.ApplyResources(Me.lblWeatherPress, "lblWeatherPress")
        Me.lblWeatherPress.Name = "lblWeatherPress"
        '
        'lblWeatherHum
        '
        resources.ApplyResources(Me.lblWeatherHum, "lblWeatherHum")
        Me.lblWeatherHum.Name = "lblWeatherHum"
        '
        'pctMeteo99
        '
        resources.ApplyResources(Me.pctMeteo99, "pctMeteo99")
        Me.pctMeteo99.Name = "pctMeteo99"
        Me.pctMeteo99.TabStop = False
        '
        'pctMeteo50
        '
        resources.ApplyResources(Me.pctMeteo50, "pctMeteo50")
        Me.pctMeteo50.Name = "pctMeteo50"
        Me.pctMeteo50.TabStop = False
        '
        'pctMeteo13
        '
        resources.ApplyResources(Me.pctMeteo13, "pctMeteo13")
        Me.pctMeteo13.Name = "pctMeteo13"
        Me.pctMeteo13.TabStop = False
        '
        'pctMeteo11
        '
        resources.ApplyResources(Me.pctMeteo11, "pctMeteo11")
        Me.pctMeteo11.Name = "pctMeteo11"
        Me.pctMeteo11.TabStop = False
        '
        'pctMeteo10
        '
        resources.ApplyResources(Me.pctMeteo10, "pctMeteo10")
        Me.pctMeteo10.Name = "pctMeteo10"
        Me.pctMeteo10.TabStop = False
        '
        'pctMeteo09
        '
        resources.ApplyResources(Me.pctMeteo09, "pctMeteo09")
        Me.pctMeteo09.Name = "pctMeteo09"
        Me.pctMeteo09.TabStop = False
        '
        'pctMeteo05
        '
        resources.ApplyResources(Me.pctMeteo05, "pctMeteo05")
        Me.pctMeteo05.Name = "pctMeteo05"
        Me.pctMeteo05.TabStop = False
        '
        'pctMeteo04
        '
        resources.ApplyResources(Me.pctMeteo04, "pctMeteo04")
        Me.pctMeteo04.Name = "pctMeteo04"
        Me.pctMeteo04.TabStop = False
        '
        'pctMeteo03
        '
        resources.ApplyResources(Me.pctMeteo03, "pctMeteo03")
        Me.pctMeteo03.Name = "pctMeteo03"
        Me.pctMeteo03.TabStop = False
        '
        'pctMeteo02
        '
        resources.ApplyResources(Me.pctMeteo02, "pctMeteo02")
        Me.pctMeteo02.Name = "pctMeteo02"
        Me.pctMeteo02.TabStop = False
        '
        'lblWeatherTemp
        '
        resources.ApplyResources(Me.lblWeatherTemp, "lblWeatherTemp")
        Me.lblWeatherTemp.Name = "lblWeatherTemp"
        '
        'pctMeteo01
        '
        resources.ApplyResources(Me.pctMeteo01, "pctMeteo01")
        Me.pctMeteo01.Name = "pctMeteo01"
        Me.pctMeteo01.TabStop = False
        '
        'cmdOrologio
        '
        Me.cmdOrologio.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdOrologio, "cmdOrologio")
        Me.cmdOrologio.Name = "cmdOrologio"
        Me.cmdOrologio.UseVisualStyleBackColor = False
        '
        'cmdTool
        '
        Me.cmdTool.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdTool, "cmdTool")
        Me.cmdTool.Name = "cmdTool"
        Me.cmdTool.UseVisualStyleBackColor = False
        '
        'cmdIOT
        '
        Me.cmdIOT.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdIOT, "cmdIOT")
        Me.cmdIOT.Name = "cmdIOT"
        Me.cmdIOT.UseVisualStyleBackColor = False
        '
        'cmdStatistiche
        '
        Me.cmdStatistiche.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdStatistiche, "cmdStatistiche")
        Me.cmdStatistiche.Name = "cmdStatistiche"
        Me.cmdStatistiche.UseVisualStyleBackColor = False
        '
        'cmdEsci
        '
        Me.cmdEsci.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdEsci, "cmdEsci")
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.UseVisualStyleBackColor = False
        '
        'cmdGraficoDinamico
        '
        Me.cmdGraficoDinamico.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdGraficoDinamico, "cmdGraficoDinamico")
        Me.cmdGraficoDinamico.Name = "cmdGraficoDinamico"
        Me.cmdGraficoDinamico.UseVisualStyleBackColor = False
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.Color.LightBlue
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStart.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdStart.FlatAppearance.BorderSize = 3
        Me.cmdStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.cmdStart, "cmdStart")
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightBlue
        Me.Panel1.Controls.Add(Me.cmdStart)
        Me.Panel1.Controls.Add(Me.cmdEsci)
        Me.Panel1.Controls.Add(Me.cmdStatistiche)
        Me.Panel1.Controls.Add(Me.cmdIOT)
        Me.Panel1.Controls.Add(Me.cmdTool)
        Me.Panel1.Controls.Add(Me.cmdOrologio)
        Me.Panel1.Controls.Add(Me.ShapeContainer11)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ShapeContainer11
        '
        resources.ApplyResources(Me.ShapeContainer11, "ShapeContainer11")
        Me.ShapeContainer11.Name = "ShapeContainer11"
        Me.ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape1})
        Me.ShapeContainer11.TabStop = False
        '
        'OvalShape1
        '
        Me.OvalShape1.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.OvalShape1, "OvalShape1")
        Me.OvalShape1.Name = "OvalShape1"
        '
        'pcbIconizza
        '
        Me.pcbIconizza.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pcbIconizza, "pcbIconizza")
        Me.pcbIconizza.Name = "pcbIconizza"
        Me.pcbIconizza.TabStop = False
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdTestMail
        '
        resources.ApplyResources(Me.cmdTestMail, "cmdTestMail")
        Me.cmdTestMail.Name = "cmdTestMail"
        Me.cmdTestMail.UseVisualStyleBackColor = True
        '
        'gpbIoT
        '
        Me.gpbIoT.BackColor = System.Drawing.Color.LightBlue
        Me.gpbIoT.Controls.Add(Me.lblEgoDisabilitato)
        Me.gpbIoT.Controls.Add(Me.Panel2)
        Me.gpbIoT.Controls.Add(Me.pnlViatorMain)
        Me.gpbIoT.Controls.Add(Me.pnlEgoMain)
        Me.gpbIoT.Controls.Add(Me.lblEgoNome)
        Me.gpbIoT.Controls.Add(Me.lblViatorNome)
        Me.gpbIoT.Controls.Add(Me.Label12)
        Me.gpbIoT.Controls.Add(Me.ShapeContainer4)
        resources.ApplyResources(Me.gpbIoT, "gpbIoT")
        Me.gpbIoT.ForeColor = System.Drawing.Color.Navy
        Me.gpbIoT.Name = "gpbIoT"
        Me.gpbIoT.TabStop = False
        '
        'lblEgoDisabilitato
        '
        resources.ApplyResources(Me.lblEgoDisabilitato, "lblEgoDisabilitato")
        Me.lblEgoDisabilitato.ForeColor = System.Drawing.Color.Red
        Me.lblEgoDisabilitato.Name = "lblEgoDisabilitato"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblSONOFF_1)
        Me.Panel2.Controls.Add(Me.lblSONOFF_4)
        Me.Panel2.Controls.Add(Me.lblSONOFF_3)
        Me.Panel2.Controls.Add(Me.lblSONOFF_2)
        Me.Panel2.Controls.Add(Me.ShapeContainer10)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'lblSONOFF_1
        '
        Me.lblSONOFF_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblSONOFF_1, "lblSONOFF_1")
        Me.lblSONOFF_1.Name = "lblSONOFF_1"
        '
        'lblSONOFF_4
        '
        Me.lblSONOFF_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblSONOFF_4, "lblSONOFF_4")
        Me.lblSONOFF_4.Name = "lblSONOFF_4"
        '
        'lblSONOFF_3
        '
        Me.lblSONOFF_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblSONOFF_3, "lblSONOFF_3")
        Me.lblSONOFF_3.Name = "lblSONOFF_3"
        '
        'lblSONOFF_2
        '
        Me.lblSONOFF_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblSONOFF_2, "lblSONOFF_2")
        Me.lblSONOFF_2.Name = "lblSONOFF_2"
        '
        'ShapeContainer10
        '
        resources.ApplyResources(Me.ShapeContainer10, "ShapeContainer10")
        Me.ShapeContainer10.Name = "ShapeContainer10"
        Me.ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpSONOFF_InRete1, Me.shpSONOFF_Abilitato1, Me.shpSONOFF_Abilitato2, Me.shpSONOFF_InRete2, Me.shpSONOFF_Abilitato3, Me.shpSONOFF_InRete3, Me.shpSONOFF_InRete4, Me.shpSONOFF_Abilitato4})
        Me.ShapeContainer10.TabStop = False
        '
        'shpSONOFF_InRete1
        '
        resources.ApplyResources(Me.shpSONOFF_InRete1, "shpSONOFF_InRete1")
        Me.shpSONOFF_InRete1.Name = "shpSONOFF_InRete1"
        '
        'shpSONOFF_Abilitato1
        '
        resources.ApplyResources(Me.shpSONOFF_Abilitato1, "shpSONOFF_Abilitato1")
        Me.shpSONOFF_Abilitato1.Name = "shpSONOFF_Abilitato1"
        '
        'shpSONOFF_Abilitato2
        '
        resources.ApplyResources(Me.shpSONOFF_Abilitato2, "shpSONOFF_Abilitato2")
        Me.shpSONOFF_Abilitato2.Name = "shpSONOFF_Abilitato2"
        '
        'shpSONOFF_InRete2
        '
        resources.ApplyResources(Me.shpSONOFF_InRete2, "shpSONOFF_InRete2")
        Me.shpSONOFF_InRete2.Name = "shpSONOFF_InRete2"
        '
        'shpSONOFF_Abilitato3
        '
        resources.ApplyResources(Me.shpSONOFF_Abilitato3, "shpSONOFF_Abilitato3")
        Me.shpSONOFF_Abilitato3.Name = "shpSONOFF_Abilitato3"
        '
        'shpSONOFF_InRete3
        '
        resources.ApplyResources(Me.shpSONOFF_InRete3, "shpSONOFF_InRete3")
        Me.shpSONOFF_InRete3.Name = "shpSONOFF_InRete3"
        '
        'shpSONOFF_InRete4
        '
        resources.ApplyResources(Me.shpSONOFF_InRete4, "shpSONOFF_InRete4")
        Me.shpSONOFF_InRete4.Name = "shpSONOFF_InRete4"
        '
        'shpSONOFF_Abilitato4
        '
        resources.ApplyResources(Me.shpSONOFF_Abilitato4, "shpSONOFF_Abilitato4")
        Me.shpSONOFF_Abilitato4.Name = "shpSONOFF_Abilitato4"
        '
        'pnlViatorMain
        '
        Me.pnlViatorMain.Controls.Add(Me.Label25)
        Me.pnlViatorMain.Controls.Add(Me.Label26)
        Me.pnlViatorMain.Controls.Add(Me.Label27)
        Me.pnlViatorMain.Controls.Add(Me.ShapeContainer9)
        resources.ApplyResources(Me.pnlViatorMain, "pnlViatorMain")
        Me.pnlViatorMain.Name = "pnlViatorMain"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'ShapeContainer9
        '
        resources.ApplyResources(Me.ShapeContainer9, "ShapeContainer9")
        Me.ShapeContainer9.Name = "ShapeContainer9"
        Me.ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpVIATOR_Abilitato3, Me.shpVIATOR_InRete3, Me.shpVIATOR_Abilitato2, Me.shpVIATOR_InRete2, Me.shpVIATOR_Abilitato1, Me.shpVIATOR_InRete1})
        Me.ShapeContainer9.TabStop = False
        '
        'shpVIATOR_Abilitato3
        '
        resources.ApplyResources(Me.shpVIATOR_Abilitato3, "shpVIATOR_Abilitato3")
        Me.shpVIATOR_Abilitato3.Name = "shpVIATOR_Abilitato3"
        '
        'shpVIATOR_InRete3
        '
        resources.ApplyResources(Me.shpVIATOR_InRete3, "shpVIATOR_InRete3")
        Me.shpVIATOR_InRete3.Name = "shpVIATOR_InRete3"
        '
        'shpVIATOR_Abilitato2
        '
        resources.ApplyResources(Me.shpVIATOR_Abilitato2, "shpVIATOR_Abilitato2")
        Me.shpVIATOR_Abilitato2.Name = "shpVIATOR_Abilitato2"
        '
        'shpVIATOR_InRete2
        '
        resources.ApplyResources(Me.shpVIATOR_InRete2, "shpVIATOR_InRete2")
        Me.shpVIATOR_InRete2.Name = "shpVIATOR_InRete2"
        '
        'shpVIATOR_Abilitato1
        '
        resources.ApplyResources(Me.shpVIATOR_Abilitato1, "shpVIATOR_Abilitato1")
        Me.shpVIATOR_Abilitato1.Name = "shpVIATOR_Abilitato1"
        '
        'shpVIATOR_InRete1
        '
        Me.shpVIATOR_InRete1.BackColor = System.Drawing.Color.Yellow
        resources.ApplyResources(Me.shpVIATOR_InRete1, "shpVIATOR_InRete1")
        Me.shpVIATOR_InRete1.Name = "shpVIATOR_InRete1"
        '
        'pnlEgoMain
        '
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num8)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num7)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num6)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num5)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num4)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num3)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num2)
        Me.pnlEgoMain.Controls.Add(Me.lblEGO_Num1)
        Me.pnlEgoMain.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.pnlEgoMain, "pnlEgoMain")
        Me.pnlEgoMain.Name = "pnlEgoMain"
        '
        'lblEGO_Num8
        '
        resources.ApplyResources(Me.lblEGO_Num8, "lblEGO_Num8")
        Me.lblEGO_Num8.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num8.Name = "lblEGO_Num8"
        '
        'lblEGO_Num7
        '
        resources.ApplyResources(Me.lblEGO_Num7, "lblEGO_Num7")
        Me.lblEGO_Num7.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num7.Name = "lblEGO_Num7"
        '
        'lblEGO_Num6
        '
        resources.ApplyResources(Me.lblEGO_Num6, "lblEGO_Num6")
        Me.lblEGO_Num6.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num6.Name = "lblEGO_Num6"
        '
        'lblEGO_Num5
        '
        resources.ApplyResources(Me.lblEGO_Num5, "lblEGO_Num5")
        Me.lblEGO_Num5.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num5.Name = "lblEGO_Num5"
        '
        'lblEGO_Num4
        '
        resources.ApplyResources(Me.lblEGO_Num4, "lblEGO_Num4")
        Me.lblEGO_Num4.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num4.Name = "lblEGO_Num4"
        '
        'lblEGO_Num3
        '
        resources.ApplyResources(Me.lblEGO_Num3, "lblEGO_Num3")
        Me.lblEGO_Num3.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num3.Name = "lblEGO_Num3"
        '
        'lblEGO_Num2
        '
        resources.ApplyResources(Me.lblEGO_Num2, "lblEGO_Num2")
        Me.lblEGO_Num2.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num2.Name = "lblEGO_Num2"
        '
        'lblEGO_Num1
        '
        resources.ApplyResources(Me.lblEGO_Num1, "lblEGO_Num1")
        Me.lblEGO_Num1.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Num1.Name = "lblEGO_Num1"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rcsEGO_Rele_8, Me.rcsEGO_Rele_7, Me.rcsEGO_Rele_6, Me.rcsEGO_Rele_5, Me.rcsEGO_Rele_4, Me.rcsEGO_Rele_3, Me.rcsEGO_Rele_2, Me.rcsEGO_Rele_1})
        Me.ShapeContainer1.TabStop = False
        '
        'rcsEGO_Rele_8
        '
        Me.rcsEGO_Rele_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_8, "rcsEGO_Rele_8")
        Me.rcsEGO_Rele_8.Name = "rcsEGO_Rele_8"
        '
        'rcsEGO_Rele_7
        '
        Me.rcsEGO_Rele_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_7, "rcsEGO_Rele_7")
        Me.rcsEGO_Rele_7.Name = "rcsEGO_Rele_7"
        '
        'rcsEGO_Rele_6
        '
        Me.rcsEGO_Rele_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_6, "rcsEGO_Rele_6")
        Me.rcsEGO_Rele_6.Name = "rcsEGO_Rele_6"
        '
        'rcsEGO_Rele_5
        '
        Me.rcsEGO_Rele_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_5, "rcsEGO_Rele_5")
        Me.rcsEGO_Rele_5.Name = "rcsEGO_Rele_5"
        '
        'rcsEGO_Rele_4
        '
        Me.rcsEGO_Rele_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_4, "rcsEGO_Rele_4")
        Me.rcsEGO_Rele_4.Name = "rcsEGO_Rele_4"
        '
        'rcsEGO_Rele_3
        '
        Me.rcsEGO_Rele_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_3, "rcsEGO_Rele_3")
        Me.rcsEGO_Rele_3.Name = "rcsEGO_Rele_3"
        '
        'rcsEGO_Rele_2
        '
        Me.rcsEGO_Rele_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_2, "rcsEGO_Rele_2")
        Me.rcsEGO_Rele_2.Name = "rcsEGO_Rele_2"
        '
        'rcsEGO_Rele_1
        '
        Me.rcsEGO_Rele_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.rcsEGO_Rele_1, "rcsEGO_Rele_1")
        Me.rcsEGO_Rele_1.Name = "rcsEGO_Rele_1"
        '
        'lblEgoNome
        '
        resources.ApplyResources(Me.lblEgoNome, "lblEgoNome")
        Me.lblEgoNome.Name = "lblEgoNome"
        '
        'lblViatorNome
        '
        resources.ApplyResources(Me.lblViatorNome, "lblViatorNome")
        Me.lblViatorNome.Name = "lblViatorNome"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'ShapeContainer4
        '
        resources.ApplyResources(Me.ShapeContainer4, "ShapeContainer4")
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape8, Me.shpEGO_Abiltutto, Me.shpEGO_InRete, Me.shpEGO_TX, Me.shpSonoffTX, Me.LineShape2, Me.shpViatorTX})
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape8
        '
        resources.ApplyResources(Me.LineShape8, "LineShape8")
        Me.LineShape8.Name = "LineShape8"
        '
        'shpEGO_Abiltutto
        '
        Me.shpEGO_Abiltutto.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.shpEGO_Abiltutto, "shpEGO_Abiltutto")
        Me.shpEGO_Abiltutto.Name = "shpEGO_Abiltutto"
        '
        'shpEGO_InRete
        '
        resources.ApplyResources(Me.shpEGO_InRete, "shpEGO_InRete")
        Me.shpEGO_InRete.Name = "shpEGO_InRete"
        '
        'shpEGO_TX
        '
        Me.shpEGO_TX.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.shpEGO_TX, "shpEGO_TX")
        Me.shpEGO_TX.Name = "shpEGO_TX"
        '
        'shpSonoffTX
        '
        Me.shpSonoffTX.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.shpSonoffTX, "shpSonoffTX")
        Me.shpSonoffTX.Name = "shpSonoffTX"
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'shpViatorTX
        '
        Me.shpViatorTX.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.shpViatorTX, "shpViatorTX")
        Me.shpViatorTX.Name = "shpViatorTX"
        '
        'cmdGhost
        '
        resources.ApplyResources(Me.cmdGhost, "cmdGhost")
        Me.cmdGhost.Name = "cmdGhost"
        Me.cmdGhost.UseVisualStyleBackColor = True
        '
        'pnlCountDown
        '
        Me.pnlCountDown.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.pnlCountDown, "pnlCountDown")
        Me.pnlCountDown.Controls.Add(Me.lblPartenzaWait)
        Me.pnlCountDown.Controls.Add(Me.lblParteTra)
        Me.pnlCountDown.Controls.Add(Me.lblCountDown)
        Me.pnlCountDown.Controls.Add(Me.ShapeContainer3)
        Me.pnlCountDown.Name = "pnlCountDown"
        '
        'lblPartenzaWait
        '
        resources.ApplyResources(Me.lblPartenzaWait, "lblPartenzaWait")
        Me.lblPartenzaWait.ForeColor = System.Drawing.Color.Red
        Me.lblPartenzaWait.Name = "lblPartenzaWait"
        '
        'lblParteTra
        '
        resources.ApplyResources(Me.lblParteTra, "lblParteTra")
        Me.lblParteTra.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblParteTra.Name = "lblParteTra"
        '
        'lblCountDown
        '
        resources.ApplyResources(Me.lblCountDown, "lblCountDown")
        Me.lblCountDown.ForeColor = System.Drawing.Color.Yellow
        Me.lblCountDown.Name = "lblCountDown"
        '
        'ShapeContainer3
        '
        resources.ApplyResources(Me.ShapeContainer3, "ShapeContainer3")
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'pnlCaricamentoDati
        '
        Me.pnlCaricamentoDati.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.pnlCaricamentoDati, "pnlCaricamentoDati")
        Me.pnlCaricamentoDati.Controls.Add(Me.lblAttendi)
        Me.pnlCaricamentoDati.Controls.Add(Me.lblOwner)
        Me.pnlCaricamentoDati.Controls.Add(Me.lblCaricamentoDati)
        Me.pnlCaricamentoDati.Controls.Add(Me.ShapeContainer5)
        Me.pnlCaricamentoDati.Name = "pnlCaricamentoDati"
        '
        'lblAttendi
        '
        resources.ApplyResources(Me.lblAttendi, "lblAttendi")
        Me.lblAttendi.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblAttendi.Name = "lblAttendi"
        '
        'lblOwner
        '
        resources.ApplyResources(Me.lblOwner, "lblOwner")
        Me.lblOwner.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblOwner.Name = "lblOwner"
        '
        'lblCaricamentoDati
        '
        resources.ApplyResources(Me.lblCaricamentoDati, "lblCaricamentoDati")
        Me.lblCaricamentoDati.ForeColor = System.Drawing.Color.Yellow
        Me.lblCaricamentoDati.Name = "lblCaricamentoDati"
        '
        'ShapeContainer5
        '
        resources.ApplyResources(Me.ShapeContainer5, "ShapeContainer5")
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5})
        Me.ShapeContainer5.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape1"
        resources.ApplyResources(Me.LineShape5, "LineShape5")
        '
        'NotifyIconStart
        '
        resources.ApplyResources(Me.NotifyIconStart, "NotifyIconStart")
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtRitardoSeriale1
        '
        resources.ApplyResources(Me.txtRitardoSeriale1, "txtRitardoSeriale1")
        Me.txtRitardoSeriale1.Name = "txtRitardoSeriale1"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'txtRitardoSeriale2
        '
        resources.ApplyResources(Me.txtRitardoSeriale2, "txtRitardoSeriale2")
        Me.txtRitardoSeriale2.Name = "txtRitardoSeriale2"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtQPIWS_Prima
        '
        Me.txtQPIWS_Prima.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtQPIWS_Prima, "txtQPIWS_Prima")
        Me.txtQPIWS_Prima.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIWS_Prima.Name = "txtQPIWS_Prima"
        Me.txtQPIWS_Prima.ReadOnly = True
        '
        'txtQPIWS_Adesso
        '
        Me.txtQPIWS_Adesso.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtQPIWS_Adesso, "txtQPIWS_Adesso")
        Me.txtQPIWS_Adesso.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIWS_Adesso.Name = "txtQPIWS_Adesso"
        Me.txtQPIWS_Adesso.ReadOnly = True
        '
        'NotifyIconStop
        '
        resources.ApplyResources(Me.NotifyIconStop, "NotifyIconStop")
        '
        'cmdSetSBU
        '
        resources.ApplyResources(Me.cmdSetSBU, "cmdSetSBU")
        Me.cmdSetSBU.Name = "cmdSetSBU"
        Me.cmdSetSBU.UseVisualStyleBackColor = True
        '
        'cmdMancaCorrente
        '
        resources.ApplyResources(Me.cmdMancaCorrente, "cmdMancaCorrente")
        Me.cmdMancaCorrente.Name = "cmdMancaCorrente"
        Me.cmdMancaCorrente.UseVisualStyleBackColor = True
        '
        'lblBanner
        '
        resources.ApplyResources(Me.lblBanner, "lblBanner")
        Me.lblBanner.Name = "lblBanner"
        '
        'cmdVentolaBloccata
        '
        resources.ApplyResources(Me.cmdVentolaBloccata, "cmdVentolaBloccata")
        Me.cmdVentolaBloccata.Name = "cmdVentolaBloccata"
        Me.cmdVentolaBloccata.UseVisualStyleBackColor = True
        '
        'TimerGialloPrimaDiSogliaC
        '
        Me.TimerGialloPrimaDiSogliaC.Interval = 1000
        '
        'lblGiroDiEsegui
        '
        resources.ApplyResources(Me.lblGiroDiEsegui, "lblGiroDiEsegui")
        Me.lblGiroDiEsegui.Name = "lblGiroDiEsegui"
        '
        'NotifyIconBegin
        '
        resources.ApplyResources(Me.NotifyIconBegin, "NotifyIconBegin")
        '
        'Timer10MinSogliaC
        '
        Me.Timer10MinSogliaC.Interval = 1000
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox1.Controls.Add(Me.lblErrori)
        Me.GroupBox1.Controls.Add(Me.lblErroriStringaErrata)
        Me.GroupBox1.Controls.Add(Me.lblErroriStringa0)
        Me.GroupBox1.Controls.Add(Me.pctSetup)
        Me.GroupBox1.Controls.Add(Me.lblWebNome)
        Me.GroupBox1.Controls.Add(Me.lblErroriNAK)
        Me.GroupBox1.Controls.Add(Me.pctSCS)
        Me.GroupBox1.Controls.Add(Me.pctForum)
        Me.GroupBox1.Controls.Add(Me.pctInfo)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblErrori
        '
        resources.ApplyResources(Me.lblErrori, "lblErrori")
        Me.lblErrori.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblErrori.Name = "lblErrori"
        '
        'lblErroriStringaErrata
        '
        resources.ApplyResources(Me.lblErroriStringaErrata, "lblErroriStringaErrata")
        Me.lblErroriStringaErrata.ForeColor = System.Drawing.Color.Red
        Me.lblErroriStringaErrata.Name = "lblErroriStringaErrata"
        '
        'lblErroriStringa0
        '
        resources.ApplyResources(Me.lblErroriStringa0, "lblErroriStringa0")
        Me.lblErroriStringa0.ForeColor = System.Drawing.Color.Green
        Me.lblErroriStringa0.Name = "lblErroriStringa0"
        '
        'pctSetup
        '
        resources.ApplyResources(Me.pctSetup, "pctSetup")
        Me.pctSetup.Name = "pctSetup"
        Me.pctSetup.TabStop = False
        '
        'lblWebNome
        '
        Me.lblWebNome.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblWebNome, "lblWebNome")
        Me.lblWebNome.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblWebNome.Name = "lblWebNome"
        '
        'lblErroriNAK
        '
        resources.ApplyResources(Me.lblErroriNAK, "lblErroriNAK")
        Me.lblErroriNAK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblErroriNAK.Name = "lblErroriNAK"
        '
        'pctSCS
        '
        resources.ApplyResources(Me.pctSCS, "pctSCS")
        Me.pctSCS.Name = "pctSCS"
        Me.pctSCS.TabStop = False
        '
        'pctForum
        '
        resources.ApplyResources(Me.pctForum, "pctForum")
        Me.pctForum.Name = "pctForum"
        Me.pctForum.TabStop = False
        '
        'pctInfo
        '
        resources.ApplyResources(Me.pctInfo, "pctInfo")
        Me.pctInfo.Name = "pctInfo"
        Me.pctInfo.TabStop = False
        '
        'btnCesare
        '
        resources.ApplyResources(Me.btnCesare, "btnCesare")
        Me.btnCesare.Name = "btnCesare"
        Me.btnCesare.UseVisualStyleBackColor = True
        '
        'chkS_0
        '
        resources.ApplyResources(Me.chkS_0, "chkS_0")
        Me.chkS_0.Name = "chkS_0"
        Me.chkS_0.UseVisualStyleBackColor = True
        '
        'PictureBox5_Natale
        '
        resources.ApplyResources(Me.PictureBox5_Natale, "PictureBox5_Natale")
        Me.PictureBox5_Natale.Name = "PictureBox5_Natale"
        Me.PictureBox5_Natale.TabStop = False
        '
        'PictureBox5_Capodanno
        '
        resources.ApplyResources(Me.PictureBox5_Capodanno, "PictureBox5_Capodanno")
        Me.PictureBox5_Capodanno.Name = "PictureBox5_Capodanno"
        Me.PictureBox5_Capodanno.TabStop = False
        '
        'PictureBox5_PreNatale
        '
        resources.ApplyResources(Me.PictureBox5_PreNatale, "PictureBox5_PreNatale")
        Me.PictureBox5_PreNatale.Name = "PictureBox5_PreNatale"
        Me.PictureBox5_PreNatale.TabStop = False
        '
        'btnGraph
        '
        resources.ApplyResources(Me.btnGraph, "btnGraph")
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.UseVisualStyleBackColor = True
        '
        'txtStatus
        '
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtStatus, "txtStatus")
        Me.txtStatus.Name = "txtStatus"
        '
        'pc_CPU
        '
        Me.pc_CPU.CategoryName = "Processor"
        Me.pc_CPU.CounterName = "% Processor Time"
        Me.pc_CPU.InstanceName = "_Total"
        '
        'pc_LUC
        '
        Me.pc_LUC.CategoryName = "Process"
        Me.pc_LUC.CounterName = "% Processor Time"
        Me.pc_LUC.InstanceName = "mivobex"
        '
        'pnlBarTalvezaConsumo
        '
        Me.pnlBarTalvezaConsumo.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons00)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons08)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons10)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons01)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons09)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons02)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons03)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons07)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons04)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons06)
        Me.pnlBarTalvezaConsumo.Controls.Add(Me.pctBarCons05)
        resources.ApplyResources(Me.pnlBarTalvezaConsumo, "pnlBarTalvezaConsumo")
        Me.pnlBarTalvezaConsumo.Name = "pnlBarTalvezaConsumo"
        '
        'pctBarCons00
        '
        Me.pctBarCons00.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons00, "pctBarCons00")
        Me.pctBarCons00.Name = "pctBarCons00"
        Me.pctBarCons00.TabStop = False
        '
        'pctBarCons08
        '
        Me.pctBarCons08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons08, "pctBarCons08")
        Me.pctBarCons08.Name = "pctBarCons08"
        Me.pctBarCons08.TabStop = False
        '
        'pctBarCons10
        '
        Me.pctBarCons10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons10, "pctBarCons10")
        Me.pctBarCons10.Name = "pctBarCons10"
        Me.pctBarCons10.TabStop = False
        '
        'pctBarCons01
        '
        Me.pctBarCons01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons01, "pctBarCons01")
        Me.pctBarCons01.Name = "pctBarCons01"
        Me.pctBarCons01.TabStop = False
        '
        'pctBarCons09
        '
        Me.pctBarCons09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons09, "pctBarCons09")
        Me.pctBarCons09.Name = "pctBarCons09"
        Me.pctBarCons09.TabStop = False
        '
        'pctBarCons02
        '
        Me.pctBarCons02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons02, "pctBarCons02")
        Me.pctBarCons02.Name = "pctBarCons02"
        Me.pctBarCons02.TabStop = False
        '
        'pctBarCons03
        '
        Me.pctBarCons03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons03, "pctBarCons03")
        Me.pctBarCons03.Name = "pctBarCons03"
        Me.pctBarCons03.TabStop = False
        '
        'pctBarCons07
        '
        Me.pctBarCons07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons07, "pctBarCons07")
        Me.pctBarCons07.Name = "pctBarCons07"
        Me.pctBarCons07.TabStop = False
        '
        'pctBarCons04
        '
        Me.pctBarCons04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons04, "pctBarCons04")
        Me.pctBarCons04.Name = "pctBarCons04"
        Me.pctBarCons04.TabStop = False
        '
        'pctBarCons06
        '
        Me.pctBarCons06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons06, "pctBarCons06")
        Me.pctBarCons06.Name = "pctBarCons06"
        Me.pctBarCons06.TabStop = False
        '
        'pctBarCons05
        '
        Me.pctBarCons05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarCons05, "pctBarCons05")
        Me.pctBarCons05.Name = "pctBarCons05"
        Me.pctBarCons05.TabStop = False
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'pnlBarTalvezaProduzione
        '
        Me.pnlBarTalvezaProduzione.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd00)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd08)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd10)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd01)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd09)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd02)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd03)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd07)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd04)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd06)
        Me.pnlBarTalvezaProduzione.Controls.Add(Me.pctBarProd05)
        resources.ApplyResources(Me.pnlBarTalvezaProduzione, "pnlBarTalvezaProduzione")
        Me.pnlBarTalvezaProduzione.Name = "pnlBarTalvezaProduzione"
        '
        'pctBarProd00
        '
        Me.pctBarProd00.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd00, "pctBarProd00")
        Me.pctBarProd00.Name = "pctBarProd00"
        Me.pctBarProd00.TabStop = False
        '
        'pctBarProd08
        '
        Me.pctBarProd08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd08, "pctBarProd08")
        Me.pctBarProd08.Name = "pctBarProd08"
        Me.pctBarProd08.TabStop = False
        '
        'pctBarProd10
        '
        Me.pctBarProd10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd10, "pctBarProd10")
        Me.pctBarProd10.Name = "pctBarProd10"
        Me.pctBarProd10.TabStop = False
        '
        'pctBarProd01
        '
        Me.pctBarProd01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd01, "pctBarProd01")
        Me.pctBarProd01.Name = "pctBarProd01"
        Me.pctBarProd01.TabStop = False
        '
        'pctBarProd09
        '
        Me.pctBarProd09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd09, "pctBarProd09")
        Me.pctBarProd09.Name = "pctBarProd09"
        Me.pctBarProd09.TabStop = False
        '
        'pctBarProd02
        '
        Me.pctBarProd02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd02, "pctBarProd02")
        Me.pctBarProd02.Name = "pctBarProd02"
        Me.pctBarProd02.TabStop = False
        '
        'pctBarProd03
        '
        Me.pctBarProd03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd03, "pctBarProd03")
        Me.pctBarProd03.Name = "pctBarProd03"
        Me.pctBarProd03.TabStop = False
        '
        'pctBarProd07
        '
        Me.pctBarProd07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd07, "pctBarProd07")
        Me.pctBarProd07.Name = "pctBarProd07"
        Me.pctBarProd07.TabStop = False
        '
        'pctBarProd04
        '
        Me.pctBarProd04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd04, "pctBarProd04")
        Me.pctBarProd04.Name = "pctBarProd04"
        Me.pctBarProd04.TabStop = False
        '
        'pctBarProd06
        '
        Me.pctBarProd06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd06, "pctBarProd06")
        Me.pctBarProd06.Name = "pctBarProd06"
        Me.pctBarProd06.TabStop = False
        '
        'pctBarProd05
        '
        Me.pctBarProd05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pctBarProd05, "pctBarProd05")
        Me.pctBarProd05.Name = "pctBarProd05"
        Me.pctBarProd05.TabStop = False
        '
        'lblQPIRI_27
        '
        resources.ApplyResources(Me.lblQPIRI_27, "lblQPIRI_27")
        Me.lblQPIRI_27.Name = "lblQPIRI_27"
        '
        'lblTrial
        '
        resources.ApplyResources(Me.lblTrial, "lblTrial")
        Me.lblTrial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTrial.Name = "lblTrial"
        '
        'btnBMV
        '
        Me.btnBMV.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.btnBMV, "btnBMV")
        Me.btnBMV.Name = "btnBMV"
        Me.btnBMV.UseVisualStyleBackColor = False
        '
        'btnTestInvioBMV
        '
        resources.ApplyResources(Me.btnTestInvioBMV, "btnTestInvioBMV")
        Me.btnTestInvioBMV.Name = "btnTestInvioBMV"
        Me.btnTestInvioBMV.UseVisualStyleBackColor = True
        '
        'gpbTemprum
        '
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumGas)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumFav)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumFum)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumFia)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumPre)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumHum)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumTem)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumSegnale)
        Me.gpbTemprum.Controls.Add(Me.pnlTemprumOrario)
        Me.gpbTemprum.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.gpbTemprum, "gpbTemprum")
        Me.gpbTemprum.ForeColor = System.Drawing.Color.Navy
        Me.gpbTemprum.Name = "gpbTemprum"
        Me.gpbTemprum.TabStop = False
        '
        'pnlTemprumGas
        '
        Me.pnlTemprumGas.Controls.Add(Me.Label1)
        Me.pnlTemprumGas.Controls.Add(Me.lblTemprum_Gas)
        Me.pnlTemprumGas.Controls.Add(Me.PictureBox10)
        resources.ApplyResources(Me.pnlTemprumGas, "pnlTemprumGas")
        Me.pnlTemprumGas.Name = "pnlTemprumGas"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'lblTemprum_Gas
        '
        resources.ApplyResources(Me.lblTemprum_Gas, "lblTemprum_Gas")
        Me.lblTemprum_Gas.Name = "lblTemprum_Gas"
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'pnlTemprumFav
        '
        Me.pnlTemprumFav.Controls.Add(Me.Label20)
        Me.pnlTemprumFav.Controls.Add(Me.lblTemprum_Fav)
        Me.pnlTemprumFav.Controls.Add(Me.PictureBox12)
        resources.ApplyResources(Me.pnlTemprumFav, "pnlTemprumFav")
        Me.pnlTemprumFav.Name = "pnlTemprumFav"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.Name = "Label20"
        '
        'lblTemprum_Fav
        '
        resources.ApplyResources(Me.lblTemprum_Fav, "lblTemprum_Fav")
        Me.lblTemprum_Fav.Name = "lblTemprum_Fav"
        '
        'PictureBox12
        '
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'pnlTemprumFum
        '
        Me.pnlTemprumFum.Controls.Add(Me.Label16)
        Me.pnlTemprumFum.Controls.Add(Me.Label19)
        Me.pnlTemprumFum.Controls.Add(Me.PictureBox11)
        resources.ApplyResources(Me.pnlTemprumFum, "pnlTemprumFum")
        Me.pnlTemprumFum.Name = "pnlTemprumFum"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Name = "Label16"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'PictureBox11
        '
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'pnlTemprumFia
        '
        Me.pnlTemprumFia.Controls.Add(Me.Label10)
        Me.pnlTemprumFia.Controls.Add(Me.Label13)
        Me.pnlTemprumFia.Controls.Add(Me.PictureBox8)
        resources.ApplyResources(Me.pnlTemprumFia, "pnlTemprumFia")
        Me.pnlTemprumFia.Name = "pnlTemprumFia"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Name = "Label10"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'pnlTemprumPre
        '
        Me.pnlTemprumPre.Controls.Add(Me.Label9)
        Me.pnlTemprumPre.Controls.Add(Me.lblTemprum_Pre)
        Me.pnlTemprumPre.Controls.Add(Me.PictureBox7)
        resources.ApplyResources(Me.pnlTemprumPre, "pnlTemprumPre")
        Me.pnlTemprumPre.Name = "pnlTemprumPre"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Name = "Label9"
        '
        'lblTemprum_Pre
        '
        resources.ApplyResources(Me.lblTemprum_Pre, "lblTemprum_Pre")
        Me.lblTemprum_Pre.Name = "lblTemprum_Pre"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'pnlTemprumHum
        '
        Me.pnlTemprumHum.Controls.Add(Me.Label8)
        Me.pnlTemprumHum.Controls.Add(Me.lblTemprum_Hum)
        Me.pnlTemprumHum.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.pnlTemprumHum, "pnlTemprumHum")
        Me.pnlTemprumHum.Name = "pnlTemprumHum"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Name = "Label8"
        '
        'lblTemprum_Hum
        '
        resources.ApplyResources(Me.lblTemprum_Hum, "lblTemprum_Hum")
        Me.lblTemprum_Hum.Name = "lblTemprum_Hum"
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'pnlTemprumTem
        '
        Me.pnlTemprumTem.Controls.Add(Me.Label6)
        Me.pnlTemprumTem.Controls.Add(Me.pcbIconaTemp)
        Me.pnlTemprumTem.Controls.Add(Me.lblTemprum_Tem)
        resources.ApplyResources(Me.pnlTemprumTem, "pnlTemprumTem")
        Me.pnlTemprumTem.Name = "pnlTemprumTem"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Name = "Label6"
        '
        'pcbIconaTemp
        '
        resources.ApplyResources(Me.pcbIconaTemp, "pcbIconaTemp")
        Me.pcbIconaTemp.Name = "pcbIconaTemp"
        Me.pcbIconaTemp.TabStop = False
        '
        'lblTemprum_Tem
        '
        resources.ApplyResources(Me.lblTemprum_Tem, "lblTemprum_Tem")
        Me.lblTemprum_Tem.Name = "lblTemprum_Tem"
        '
        'pnlTemprumSegnale
        '
        Me.pnlTemprumSegnale.Controls.Add(Me.pcbTemprumSegnale_4)
        Me.pnlTemprumSegnale.Controls.Add(Me.pcbTemprumSegnale_3)
        Me.pnlTemprumSegnale.Controls.Add(Me.pcbTemprumSegnale_1)
        Me.pnlTemprumSegnale.Controls.Add(Me.pcbTemprumSegnale_2)
        resources.ApplyResources(Me.pnlTemprumSegnale, "pnlTemprumSegnale")
        Me.pnlTemprumSegnale.Name = "pnlTemprumSegnale"
        '
        'pcbTemprumSegnale_4
        '
        Me.pcbTemprumSegnale_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbTemprumSegnale_4, "pcbTemprumSegnale_4")
        Me.pcbTemprumSegnale_4.Name = "pcbTemprumSegnale_4"
        Me.pcbTemprumSegnale_4.TabStop = False
        '
        'pcbTemprumSegnale_3
        '
        Me.pcbTemprumSegnale_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbTemprumSegnale_3, "pcbTemprumSegnale_3")
        Me.pcbTemprumSegnale_3.Name = "pcbTemprumSegnale_3"
        Me.pcbTemprumSegnale_3.TabStop = False
        '
        'pcbTemprumSegnale_1
        '
        Me.pcbTemprumSegnale_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbTemprumSegnale_1, "pcbTemprumSegnale_1")
        Me.pcbTemprumSegnale_1.Name = "pcbTemprumSegnale_1"
        Me.pcbTemprumSegnale_1.TabStop = False
        '
        'pcbTemprumSegnale_2
        '
        Me.pcbTemprumSegnale_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbTemprumSegnale_2, "pcbTemprumSegnale_2")
        Me.pcbTemprumSegnale_2.Name = "pcbTemprumSegnale_2"
        Me.pcbTemprumSegnale_2.TabStop = False
        '
        'pnlTemprumOrario
        '
        Me.pnlTemprumOrario.Controls.Add(Me.lblOrarioTemprum)
        Me.pnlTemprumOrario.Controls.Add(Me.ShapeContainer6)
        resources.ApplyResources(Me.pnlTemprumOrario, "pnlTemprumOrario")
        Me.pnlTemprumOrario.Name = "pnlTemprumOrario"
        '
        'lblOrarioTemprum
        '
        resources.ApplyResources(Me.lblOrarioTemprum, "lblOrarioTemprum")
        Me.lblOrarioTemprum.Name = "lblOrarioTemprum"
        '
        'ShapeContainer6
        '
        resources.ApplyResources(Me.ShapeContainer6, "ShapeContainer6")
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpTemprumTX})
        Me.ShapeContainer6.TabStop = False
        '
        'shpTemprumTX
        '
        Me.shpTemprumTX.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpTemprumTX, "shpTemprumTX")
        Me.shpTemprumTX.Name = "shpTemprumTX"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'btnVaiAllaSottoscrizione
        '
        resources.ApplyResources(Me.btnVaiAllaSottoscrizione, "btnVaiAllaSottoscrizione")
        Me.btnVaiAllaSottoscrizione.Name = "btnVaiAllaSottoscrizione"
        Me.btnVaiAllaSottoscrizione.UseVisualStyleBackColor = True
        '
        'NotifyIconNewVersion
        '
        resources.ApplyResources(Me.NotifyIconNewVersion, "NotifyIconNewVersion")
        '
        'ShapeContainer8
        '
        resources.ApplyResources(Me.ShapeContainer8, "ShapeContainer8")
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpBumpRele, Me.lnsWattSolare, Me.rcsFlashComando})
        Me.ShapeContainer8.TabStop = False
        '
        'shpBumpRele
        '
        Me.shpBumpRele.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpBumpRele, "shpBumpRele")
        Me.shpBumpRele.Name = "shpBumpRele"
        '
        'pcbSottoscrizioneTimeOut
        '
        resources.ApplyResources(Me.pcbSottoscrizioneTimeOut, "pcbSottoscrizioneTimeOut")
        Me.pcbSottoscrizioneTimeOut.Name = "pcbSottoscrizioneTimeOut"
        Me.pcbSottoscrizioneTimeOut.TabStop = False
        '
        'lblSottoscrizioneAlarm
        '
        resources.ApplyResources(Me.lblSottoscrizioneAlarm, "lblSottoscrizioneAlarm")
        Me.lblSottoscrizioneAlarm.Name = "lblSottoscrizioneAlarm"
        '
        'btnNoSottoscrizione
        '
        resources.ApplyResources(Me.btnNoSottoscrizione, "btnNoSottoscrizione")
        Me.btnNoSottoscrizione.Name = "btnNoSottoscrizione"
        Me.btnNoSottoscrizione.UseVisualStyleBackColor = True
        '
        'CesareAncora
        '
        resources.ApplyResources(Me.CesareAncora, "CesareAncora")
        Me.CesareAncora.Name = "CesareAncora"
        Me.CesareAncora.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'lblInfoVersioneDaServer
        '
        Me.lblInfoVersioneDaServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(63, Byte), Integer))
        resources.ApplyResources(Me.lblInfoVersioneDaServer, "lblInfoVersioneDaServer")
        Me.lblInfoVersioneDaServer.ForeColor = System.Drawing.Color.Yellow
        Me.lblInfoVersioneDaServer.Name = "lblInfoVersioneDaServer"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.DodgerBlue
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'cmdLitio
        '
        Me.cmdLitio.BackColor = System.Drawing.Color.Gold
        resources.ApplyResources(Me.cmdLitio, "cmdLitio")
        Me.cmdLitio.Name = "cmdLitio"
        Me.cmdLitio.UseVisualStyleBackColor = False
        '
        'pnlPluriTemp_1
        '
        Me.pnlPluriTemp_1.Controls.Add(Me.Label4)
        Me.pnlPluriTemp_1.Controls.Add(Me.PictureBox1)
        Me.pnlPluriTemp_1.Controls.Add(Me.lblPlutiTemp_1)
        resources.ApplyResources(Me.pnlPluriTemp_1, "pnlPluriTemp_1")
        Me.pnlPluriTemp_1.Name = "pnlPluriTemp_1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lblPlutiTemp_1
        '
        resources.ApplyResources(Me.lblPlutiTemp_1, "lblPlutiTemp_1")
        Me.lblPlutiTemp_1.Name = "lblPlutiTemp_1"
        '
        'pnlPluriTemp_3
        '
        Me.pnlPluriTemp_3.Controls.Add(Me.Label21)
        Me.pnlPluriTemp_3.Controls.Add(Me.PictureBox13)
        Me.pnlPluriTemp_3.Controls.Add(Me.lblPlutiTemp_3)
        resources.ApplyResources(Me.pnlPluriTemp_3, "pnlPluriTemp_3")
        Me.pnlPluriTemp_3.Name = "pnlPluriTemp_3"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Name = "Label21"
        '
        'PictureBox13
        '
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'lblPlutiTemp_3
        '
        resources.ApplyResources(Me.lblPlutiTemp_3, "lblPlutiTemp_3")
        Me.lblPlutiTemp_3.Name = "lblPlutiTemp_3"
        '
        'pnlPluriTemp_4
        '
        Me.pnlPluriTemp_4.Controls.Add(Me.Label23)
        Me.pnlPluriTemp_4.Controls.Add(Me.PictureBox14)
        Me.pnlPluriTemp_4.Controls.Add(Me.lblPlutiTemp_4)
        resources.ApplyResources(Me.pnlPluriTemp_4, "pnlPluriTemp_4")
        Me.pnlPluriTemp_4.Name = "pnlPluriTemp_4"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.Name = "Label23"
        '
        'PictureBox14
        '
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'lblPlutiTemp_4
        '
        resources.ApplyResources(Me.lblPlutiTemp_4, "lblPlutiTemp_4")
        Me.lblPlutiTemp_4.Name = "lblPlutiTemp_4"
        '
        'pnlPluriTemp_2
        '
        Me.pnlPluriTemp_2.Controls.Add(Me.Label28)
        Me.pnlPluriTemp_2.Controls.Add(Me.PictureBox15)
        Me.pnlPluriTemp_2.Controls.Add(Me.lblPlutiTemp_2)
        resources.ApplyResources(Me.pnlPluriTemp_2, "pnlPluriTemp_2")
        Me.pnlPluriTemp_2.Name = "pnlPluriTemp_2"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.Name = "Label28"
        '
        'PictureBox15
        '
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'lblPlutiTemp_2
        '
        resources.ApplyResources(Me.lblPlutiTemp_2, "lblPlutiTemp_2")
        Me.lblPlutiTemp_2.Name = "lblPlutiTemp_2"
        '
        'gpbPluriTemp
        '
        Me.gpbPluriTemp.Controls.Add(Me.PictureBox16)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTempSegnale)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTempOrario)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTemp_1)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTemp_4)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTemp_3)
        Me.gpbPluriTemp.Controls.Add(Me.pnlPluriTemp_2)
        resources.ApplyResources(Me.gpbPluriTemp, "gpbPluriTemp")
        Me.gpbPluriTemp.Name = "gpbPluriTemp"
        Me.gpbPluriTemp.TabStop = False
        '
        'PictureBox16
        '
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'pnlPluriTempSegnale
        '
        Me.pnlPluriTempSegnale.Controls.Add(Me.pcbPluriTempSegnale_4)
        Me.pnlPluriTempSegnale.Controls.Add(Me.pcbPluriTempSegnale_3)
        Me.pnlPluriTempSegnale.Controls.Add(Me.pcbPluriTempSegnale_1)
        Me.pnlPluriTempSegnale.Controls.Add(Me.pcbPluriTempSegnale_2)
        resources.ApplyResources(Me.pnlPluriTempSegnale, "pnlPluriTempSegnale")
        Me.pnlPluriTempSegnale.Name = "pnlPluriTempSegnale"
        '
        'pcbPluriTempSegnale_4
        '
        Me.pcbPluriTempSegnale_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbPluriTempSegnale_4, "pcbPluriTempSegnale_4")
        Me.pcbPluriTempSegnale_4.Name = "pcbPluriTempSegnale_4"
        Me.pcbPluriTempSegnale_4.TabStop = False
        '
        'pcbPluriTempSegnale_3
        '
        Me.pcbPluriTempSegnale_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbPluriTempSegnale_3, "pcbPluriTempSegnale_3")
        Me.pcbPluriTempSegnale_3.Name = "pcbPluriTempSegnale_3"
        Me.pcbPluriTempSegnale_3.TabStop = False
        '
        'pcbPluriTempSegnale_1
        '
        Me.pcbPluriTempSegnale_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbPluriTempSegnale_1, "pcbPluriTempSegnale_1")
        Me.pcbPluriTempSegnale_1.Name = "pcbPluriTempSegnale_1"
        Me.pcbPluriTempSegnale_1.TabStop = False
        '
        'pcbPluriTempSegnale_2
        '
        Me.pcbPluriTempSegnale_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.pcbPluriTempSegnale_2, "pcbPluriTempSegnale_2")
        Me.pcbPluriTempSegnale_2.Name = "pcbPluriTempSegnale_2"
        Me.pcbPluriTempSegnale_2.TabStop = False
        '
        'pnlPluriTempOrario
        '
        Me.pnlPluriTempOrario.Controls.Add(Me.lblOrarioPluriTemp)
        Me.pnlPluriTempOrario.Controls.Add(Me.ShapeContainer7)
        resources.ApplyResources(Me.pnlPluriTempOrario, "pnlPluriTempOrario")
        Me.pnlPluriTempOrario.Name = "pnlPluriTempOrario"
        '
        'lblOrarioPluriTemp
        '
        resources.ApplyResources(Me.lblOrarioPluriTemp, "lblOrarioPluriTemp")
        Me.lblOrarioPluriTemp.Name = "lblOrarioPluriTemp"
        '
        'ShapeContainer7
        '
        resources.ApplyResources(Me.ShapeContainer7, "ShapeContainer7")
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPluriTempTX})
        Me.ShapeContainer7.TabStop = False
        '
        'shpPluriTempTX
        '
        Me.shpPluriTempTX.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpPluriTempTX, "shpPluriTempTX")
        Me.shpPluriTempTX.Name = "shpPluriTempTX"
        '
        'lblBumpON
        '
        resources.ApplyResources(Me.lblBumpON, "lblBumpON")
        Me.lblBumpON.Name = "lblBumpON"
        '
        'lblBumpOFF
        '
        resources.ApplyResources(Me.lblBumpOFF, "lblBumpOFF")
        Me.lblBumpOFF.Name = "lblBumpOFF"
        '
        'txtMemUsata
        '
        resources.ApplyResources(Me.txtMemUsata, "txtMemUsata")
        Me.txtMemUsata.Name = "txtMemUsata"
        '
        'txtEqTest
        '
        resources.ApplyResources(Me.txtEqTest, "txtEqTest")
        Me.txtEqTest.Name = "txtEqTest"
        '
        'txtEqGiorno_1
        '
        resources.ApplyResources(Me.txtEqGiorno_1, "txtEqGiorno_1")
        Me.txtEqGiorno_1.Name = "txtEqGiorno_1"
        '
        'txtEqGiorno_2
        '
        resources.ApplyResources(Me.txtEqGiorno_2, "txtEqGiorno_2")
        Me.txtEqGiorno_2.Name = "txtEqGiorno_2"
        '
        'rdbEqGestioneMivobex
        '
        resources.ApplyResources(Me.rdbEqGestioneMivobex, "rdbEqGestioneMivobex")
        Me.rdbEqGestioneMivobex.ForeColor = System.Drawing.Color.Navy
        Me.rdbEqGestioneMivobex.Name = "rdbEqGestioneMivobex"
        Me.rdbEqGestioneMivobex.TabStop = True
        Me.rdbEqGestioneMivobex.UseVisualStyleBackColor = True
        '
        'rdbEqGestioneInverter
        '
        resources.ApplyResources(Me.rdbEqGestioneInverter, "rdbEqGestioneInverter")
        Me.rdbEqGestioneInverter.ForeColor = System.Drawing.Color.Navy
        Me.rdbEqGestioneInverter.Name = "rdbEqGestioneInverter"
        Me.rdbEqGestioneInverter.TabStop = True
        Me.rdbEqGestioneInverter.UseVisualStyleBackColor = True
        '
        'gpbEqGestione
        '
        Me.gpbEqGestione.Controls.Add(Me.rdbEqGestioneMivobex)
        Me.gpbEqGestione.Controls.Add(Me.rdbEqGestioneInverter)
        resources.ApplyResources(Me.gpbEqGestione, "gpbEqGestione")
        Me.gpbEqGestione.ForeColor = System.Drawing.Color.Navy
        Me.gpbEqGestione.Name = "gpbEqGestione"
        Me.gpbEqGestione.TabStop = False
        '
        'pctOrologioSlot
        '
        resources.ApplyResources(Me.pctOrologioSlot, "pctOrologioSlot")
        Me.pctOrologioSlot.Name = "pctOrologioSlot"
        Me.pctOrologioSlot.TabStop = False
        '
        'btnTestInvioPYL
        '
        resources.ApplyResources(Me.btnTestInvioPYL, "btnTestInvioPYL")
        Me.btnTestInvioPYL.Name = "btnTestInvioPYL"
        Me.btnTestInvioPYL.UseVisualStyleBackColor = True
        '
        'lblQPIGS_12_RELE
        '
        resources.ApplyResources(Me.lblQPIGS_12_RELE, "lblQPIGS_12_RELE")
        Me.lblQPIGS_12_RELE.BackColor = System.Drawing.Color.Red
        Me.lblQPIGS_12_RELE.ForeColor = System.Drawing.Color.White
        Me.lblQPIGS_12_RELE.Name = "lblQPIGS_12_RELE"
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.lblQPIGS_12_RELE)
        Me.Controls.Add(Me.btnTestInvioPYL)
        Me.Controls.Add(Me.pctOrologioSlot)
        Me.Controls.Add(Me.gpbEqGestione)
        Me.Controls.Add(Me.txtEqGiorno_2)
        Me.Controls.Add(Me.txtEqGiorno_1)
        Me.Controls.Add(Me.txtEqTest)
        Me.Controls.Add(Me.txtMemUsata)
        Me.Controls.Add(Me.lblBumpOFF)
        Me.Controls.Add(Me.lblBumpON)
        Me.Controls.Add(Me.lblQPIGS_9_Picco)
        Me.Controls.Add(Me.gpbPluriTemp)
        Me.Controls.Add(Me.cmdLitio)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.lblPiccoWattGiorno_Reg_1)
        Me.Controls.Add(Me.lblPiccoVoltGiorno_Reg_1)
        Me.Controls.Add(Me.btnTemprum)
        Me.Controls.Add(Me.PictureBox5_Capodanno)
        Me.Controls.Add(Me.PictureBox5_Natale)
        Me.Controls.Add(Me.lblInfoVersioneDaServer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CesareAncora)
        Me.Controls.Add(Me.btnNoSottoscrizione)
        Me.Controls.Add(Me.lblSottoscrizioneAlarm)
        Me.Controls.Add(Me.pcbSottoscrizioneTimeOut)
        Me.Controls.Add(Me.btnVaiAllaSottoscrizione)
        Me.Controls.Add(Me.gpbTemprum)
        Me.Controls.Add(Me.btnTestInvioBMV)
        Me.Controls.Add(Me.btnBMV)
        Me.Controls.Add(Me.txtInfoVersioneDaServer)
        Me.Controls.Add(Me.lblTrial)
        Me.Controls.Add(Me.lblQPIRI_27)
        Me.Controls.Add(Me.pnlBarTalvezaProduzione)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.pnlBarTalvezaConsumo)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.btnGraph)
        Me.Controls.Add(Me.PictureBox5_PreNatale)
        Me.Controls.Add(Me.chkS_0)
        Me.Controls.Add(Me.btnCesare)
        Me.Controls.Add(Me.lblGiroDiEsegui)
        Me.Controls.Add(Me.cmdVentolaBloccata)
        Me.Controls.Add(Me.lblBanner)
        Me.Controls.Add(Me.cmdMancaCorrente)
        Me.Controls.Add(Me.cmdSetSBU)
        Me.Controls.Add(Me.txtQPIWS_Adesso)
        Me.Controls.Add(Me.txtQPIWS_Prima)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtRitardoSeriale2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.txtRitardoSeriale1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gpbInfo)
        Me.Controls.Add(Me.pnlCaricamentoDati)
        Me.Controls.Add(Me.pnlCountDown)
        Me.Controls.Add(Me.cmdGhost)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.pcbIconizza)
        Me.Controls.Add(Me.cmdGraficoDinamico)
        Me.Controls.Add(Me.gpbMeteo)
        Me.Controls.Add(Me.lblProgramma)
        Me.Controls.Add(Me.pcbLente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gpbSitGen)
        Me.Controls.Add(Me.gpbIoT)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtDatiInOut)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.ShapeContainer8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        CType(Me.pcbLente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInfo.ResumeLayout(False)
        Me.gpbInfo.PerformLayout()
        CType(Me.pctSottoscrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNetworkLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNetworkInternet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCesare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCloud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctUSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSitGen.ResumeLayout(False)
        Me.gpbSitGen.PerformLayout()
        CType(Me.pctPann_S2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_S1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTDI_Equalizzazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEqualizzazione.ResumeLayout(False)
        CType(Me.pctTDI_Ibrido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBusRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctQ1_Fan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctQ1_Tdx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctQ1_Tsx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_Low, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPicchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctParalleloIcona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTermometroRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCarica2e3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBattSogliaCGialla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTrifase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTermometroNorm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBusNorm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFloat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSpina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSoleSpina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNoCarica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTraliccioRosso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBattSogliaCRossa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPosta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctValoriDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAllarme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBatt_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLampadina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAltCon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_Par, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctConAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctTraliccioNero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMeteo.ResumeLayout(False)
        Me.gpbMeteo.PerformLayout()
        CType(Me.pctMeteo99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMeteo01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pcbIconizza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbIoT.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlViatorMain.ResumeLayout(False)
        Me.pnlEgoMain.ResumeLayout(False)
        Me.pnlCountDown.ResumeLayout(False)
        Me.pnlCaricamentoDati.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pctSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctForum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5_Natale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5_Capodanno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5_PreNatale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pc_CPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pc_LUC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBarTalvezaConsumo.ResumeLayout(False)
        CType(Me.pctBarCons00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarCons05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBarTalvezaProduzione.ResumeLayout(False)
        CType(Me.pctBarProd00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBarProd05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTemprum.ResumeLayout(False)
        Me.gpbTemprum.PerformLayout()
        Me.pnlTemprumGas.ResumeLayout(False)
        Me.pnlTemprumGas.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumFav.ResumeLayout(False)
        Me.pnlTemprumFav.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumFum.ResumeLayout(False)
        Me.pnlTemprumFum.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumFia.ResumeLayout(False)
        Me.pnlTemprumFia.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumPre.ResumeLayout(False)
        Me.pnlTemprumPre.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumHum.ResumeLayout(False)
        Me.pnlTemprumHum.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumTem.ResumeLayout(False)
        Me.pnlTemprumTem.PerformLayout()
        CType(Me.pcbIconaTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumSegnale.ResumeLayout(False)
        CType(Me.pcbTemprumSegnale_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbTemprumSegnale_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbTemprumSegnale_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbTemprumSegnale_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemprumOrario.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbSottoscrizioneTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTemp_1.ResumeLayout(False)
        Me.pnlPluriTemp_1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTemp_3.ResumeLayout(False)
        Me.pnlPluriTemp_3.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTemp_4.ResumeLayout(False)
        Me.pnlPluriTemp_4.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTemp_2.ResumeLayout(False)
        Me.pnlPluriTemp_2.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbPluriTemp.ResumeLayout(False)
        Me.gpbPluriTemp.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTempSegnale.ResumeLayout(False)
        CType(Me.pcbPluriTempSegnale_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPluriTempSegnale_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPluriTempSegnale_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPluriTempSegnale_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPluriTempOrario.ResumeLayout(False)
        Me.gpbEqGestione.ResumeLayout(False)
        Me.gpbEqGestione.PerformLayout()
        CType(Me.pctOrologioSlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
