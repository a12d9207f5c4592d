Partial Class frmIoT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIoT))
        Me.chkSONOFF_Abilitato1 = New System.Windows.Forms.CheckBox()
        Me.gpbSONOFF_Device1 = New System.Windows.Forms.GroupBox()
        Me.chkSR201_1 = New System.Windows.Forms.CheckBox()
        Me.pctSONOFF_LampOFF1 = New System.Windows.Forms.PictureBox()
        Me.pctSONOFF_LampON1 = New System.Windows.Forms.PictureBox()
        Me.lblStato01 = New System.Windows.Forms.Label()
        Me.cmdSONOFF_TestON1 = New System.Windows.Forms.Button()
        Me.cmdSONOFF_TestOFF1 = New System.Windows.Forms.Button()
        Me.txtSONOFF_ComandoON1 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_ComandoOFF1 = New System.Windows.Forms.TextBox()
        Me.lblSONOFFAzione1 = New System.Windows.Forms.Label()
        Me.cmbSONOFF_TipoDiAzionePRED1 = New System.Windows.Forms.ComboBox()
        Me.lblIOTPorta1 = New System.Windows.Forms.Label()
        Me.lblSONOFFIp1 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Porta1 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_Ip1 = New System.Windows.Forms.TextBox()
        Me.lblSONOFF_Connessione1 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpSONOFF_InRete1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.cmdTornaMainDaIoT = New System.Windows.Forms.Button()
        Me.chkSONOFF_Abilitato2 = New System.Windows.Forms.CheckBox()
        Me.gpbSONOFF_Device2 = New System.Windows.Forms.GroupBox()
        Me.chkSR201_2 = New System.Windows.Forms.CheckBox()
        Me.pctSONOFF_LampOFF2 = New System.Windows.Forms.PictureBox()
        Me.pctSONOFF_LampON2 = New System.Windows.Forms.PictureBox()
        Me.lblStato02 = New System.Windows.Forms.Label()
        Me.cmdSONOFF_TestON2 = New System.Windows.Forms.Button()
        Me.cmdSONOFF_TestOFF2 = New System.Windows.Forms.Button()
        Me.txtSONOFF_ComandoON2 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_ComandoOFF2 = New System.Windows.Forms.TextBox()
        Me.lblSONOFFAzione2 = New System.Windows.Forms.Label()
        Me.cmbSONOFF_TipoDiAzionePRED2 = New System.Windows.Forms.ComboBox()
        Me.lblIOTPorta2 = New System.Windows.Forms.Label()
        Me.lblSONOFFIp2 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Porta2 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_Ip2 = New System.Windows.Forms.TextBox()
        Me.lblSONOFF_Connessione2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpSONOFF_InRete2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.chkSONOFF_Abilitato3 = New System.Windows.Forms.CheckBox()
        Me.gpbSONOFF_Device3 = New System.Windows.Forms.GroupBox()
        Me.chkSR201_3 = New System.Windows.Forms.CheckBox()
        Me.pctSONOFF_LampOFF3 = New System.Windows.Forms.PictureBox()
        Me.pctSONOFF_LampON3 = New System.Windows.Forms.PictureBox()
        Me.lblStato03 = New System.Windows.Forms.Label()
        Me.cmdSONOFF_TestON3 = New System.Windows.Forms.Button()
        Me.cmdSONOFF_TestOFF3 = New System.Windows.Forms.Button()
        Me.txtSONOFF_ComandoON3 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_ComandoOFF3 = New System.Windows.Forms.TextBox()
        Me.lblSONOFFAzione3 = New System.Windows.Forms.Label()
        Me.cmbSONOFF_TipoDiAzionePRED3 = New System.Windows.Forms.ComboBox()
        Me.lblIOTPorta3 = New System.Windows.Forms.Label()
        Me.lblSONOFFIp3 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Porta3 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_Ip3 = New System.Windows.Forms.TextBox()
        Me.lblSONOFF_Connessione3 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpSONOFF_InRete3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.gpbViator = New System.Windows.Forms.GroupBox()
        Me.lblIsteresi = New System.Windows.Forms.Label()
        Me.lblSec = New System.Windows.Forms.Label()
        Me.txtViatorIsteresi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pctLedViatorGrigio = New System.Windows.Forms.PictureBox()
        Me.pctLedViatorBianco = New System.Windows.Forms.PictureBox()
        Me.pctLedViatorVerde = New System.Windows.Forms.PictureBox()
        Me.pctLedViatorRosso = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.pctLedViatorGiallo = New System.Windows.Forms.PictureBox()
        Me.lblStatoViator01 = New System.Windows.Forms.Label()
        Me.cmdViatorTestOverLoad = New System.Windows.Forms.Button()
        Me.cmdViatorTestSole = New System.Windows.Forms.Button()
        Me.cmdViatorTestBatteria = New System.Windows.Forms.Button()
        Me.cmdViatorTestEnel = New System.Windows.Forms.Button()
        Me.lblViatorSoglia = New System.Windows.Forms.Label()
        Me.txtViatorSogliaWatt = New System.Windows.Forms.TextBox()
        Me.lblViatorIp = New System.Windows.Forms.Label()
        Me.pcbViator_Display_Abilitato_3 = New System.Windows.Forms.PictureBox()
        Me.pcbViator_Display_Abilitato_2 = New System.Windows.Forms.PictureBox()
        Me.pcbViator_Display_Abilitato_1 = New System.Windows.Forms.PictureBox()
        Me.txtViator_Ip3 = New System.Windows.Forms.TextBox()
        Me.txtViator_Porta3 = New System.Windows.Forms.TextBox()
        Me.txtViator_Ip2 = New System.Windows.Forms.TextBox()
        Me.txtViator_Porta2 = New System.Windows.Forms.TextBox()
        Me.lblViatorPorta = New System.Windows.Forms.Label()
        Me.txtViator_Porta1 = New System.Windows.Forms.TextBox()
        Me.txtViator_Ip1 = New System.Windows.Forms.TextBox()
        Me.lblVIATOR_Connessione = New System.Windows.Forms.Label()
        Me.cmdIOT_Setup = New System.Windows.Forms.Button()
        Me.lblTestDiConnessione = New System.Windows.Forms.Label()
        Me.cmdGhost = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.gpbSONOFF_Device4 = New System.Windows.Forms.GroupBox()
        Me.lblSONOFFAzione4 = New System.Windows.Forms.Label()
        Me.cmbSONOFF_TipoDiAzionePRED4 = New System.Windows.Forms.ComboBox()
        Me.chkSR201_4 = New System.Windows.Forms.CheckBox()
        Me.txtSONOFF_Porta4 = New System.Windows.Forms.TextBox()
        Me.lblIOTPorta4 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.pctSONOFF_LampOFF4 = New System.Windows.Forms.PictureBox()
        Me.pctSONOFF_LampON4 = New System.Windows.Forms.PictureBox()
        Me.lblStato04 = New System.Windows.Forms.Label()
        Me.cmdSONOFF_TestON4 = New System.Windows.Forms.Button()
        Me.cmdSONOFF_TestOFF4 = New System.Windows.Forms.Button()
        Me.txtSONOFF_ComandoON4 = New System.Windows.Forms.TextBox()
        Me.txtSONOFF_ComandoOFF4 = New System.Windows.Forms.TextBox()
        Me.lblSONOFFIp4 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Ip4 = New System.Windows.Forms.TextBox()
        Me.lblSONOFF_Connessione4 = New System.Windows.Forms.Label()
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpSONOFF_InRete4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.chkSONOFF_Abilitato4 = New System.Windows.Forms.CheckBox()
        Me.TimerViatorFlashTX = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSonoffFlashTX = New System.Windows.Forms.Timer(Me.components)
        Me.TimerIOT_Esegui = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TimerIOT_Grafica = New System.Windows.Forms.Timer(Me.components)
        Me.chkVIATOR_Lum = New System.Windows.Forms.CheckBox()
        Me.gpbViatorDisplay = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.chkVIATOR_Led220 = New System.Windows.Forms.CheckBox()
        Me.lblViatorDisplayRot = New System.Windows.Forms.Label()
        Me.cmbViatorDisplayRot = New System.Windows.Forms.ComboBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.chkVIATOR_2Sec = New System.Windows.Forms.CheckBox()
        Me.chkVIATOR_Buz = New System.Windows.Forms.CheckBox()
        Me.lblViatorDisplayOinOfi = New System.Windows.Forms.Label()
        Me.lblViatorDisplayOfi = New System.Windows.Forms.Label()
        Me.lblViatorDisplayOin = New System.Windows.Forms.Label()
        Me.cmbViatorDisplayOfi = New System.Windows.Forms.ComboBox()
        Me.cmbViatorDisplayOin = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbViatorDisplayLed = New System.Windows.Forms.ComboBox()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblDis = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtBattMAX = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTenBattSonoff11 = New System.Windows.Forms.TextBox()
        Me.txtBattMIN = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkViator_Abilitato3 = New System.Windows.Forms.CheckBox()
        Me.chkViator_Abilitato2 = New System.Windows.Forms.CheckBox()
        Me.chkViator_Abilitato1 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpViator_InRete1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpViatorDisabilitatoInAutomatico1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpViatorDisabilitatoInAutomatico2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpViator_InRete2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpViator_InRete3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpViatorDisabilitatoInAutomatico3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnEGO = New System.Windows.Forms.Button()
        Me.gpbSONOFF_Device1.SuspendLayout()
        CType(Me.pctSONOFF_LampOFF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSONOFF_LampON1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSONOFF_Device2.SuspendLayout()
        CType(Me.pctSONOFF_LampOFF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSONOFF_LampON2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSONOFF_Device3.SuspendLayout()
        CType(Me.pctSONOFF_LampOFF3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSONOFF_LampON3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbViator.SuspendLayout()
        CType(Me.pctLedViatorGrigio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLedViatorBianco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLedViatorVerde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLedViatorRosso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLedViatorGiallo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbViator_Display_Abilitato_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbViator_Display_Abilitato_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbViator_Display_Abilitato_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSONOFF_Device4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSONOFF_LampOFF4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSONOFF_LampON4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbViatorDisplay.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSONOFF_Abilitato1
        '
        resources.ApplyResources(Me.chkSONOFF_Abilitato1, "chkSONOFF_Abilitato1")
        Me.chkSONOFF_Abilitato1.Name = "chkSONOFF_Abilitato1"
        Me.chkSONOFF_Abilitato1.UseVisualStyleBackColor = True
        '
        'gpbSONOFF_Device1
        '
        Me.gpbSONOFF_Device1.Controls.Add(Me.chkSR201_1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.pctSONOFF_LampOFF1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.pctSONOFF_LampON1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.lblStato01)
        Me.gpbSONOFF_Device1.Controls.Add(Me.cmdSONOFF_TestON1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.cmdSONOFF_TestOFF1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.txtSONOFF_ComandoON1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.txtSONOFF_ComandoOFF1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.lblSONOFFAzione1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.cmbSONOFF_TipoDiAzionePRED1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.lblIOTPorta1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.lblSONOFFIp1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.txtSONOFF_Porta1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.txtSONOFF_Ip1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.lblSONOFF_Connessione1)
        Me.gpbSONOFF_Device1.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.gpbSONOFF_Device1, "gpbSONOFF_Device1")
        Me.gpbSONOFF_Device1.Name = "gpbSONOFF_Device1"
        Me.gpbSONOFF_Device1.TabStop = False
        '
        'chkSR201_1
        '
        resources.ApplyResources(Me.chkSR201_1, "chkSR201_1")
        Me.chkSR201_1.ForeColor = System.Drawing.Color.Navy
        Me.chkSR201_1.Name = "chkSR201_1"
        Me.chkSR201_1.UseVisualStyleBackColor = True
        '
        'pctSONOFF_LampOFF1
        '
        resources.ApplyResources(Me.pctSONOFF_LampOFF1, "pctSONOFF_LampOFF1")
        Me.pctSONOFF_LampOFF1.Name = "pctSONOFF_LampOFF1"
        Me.pctSONOFF_LampOFF1.TabStop = False
        '
        'pctSONOFF_LampON1
        '
        resources.ApplyResources(Me.pctSONOFF_LampON1, "pctSONOFF_LampON1")
        Me.pctSONOFF_LampON1.Name = "pctSONOFF_LampON1"
        Me.pctSONOFF_LampON1.TabStop = False
        '
        'lblStato01
        '
        resources.ApplyResources(Me.lblStato01, "lblStato01")
        Me.lblStato01.ForeColor = System.Drawing.Color.Navy
        Me.lblStato01.Name = "lblStato01"
        '
        'cmdSONOFF_TestON1
        '
        Me.cmdSONOFF_TestON1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestON1, "cmdSONOFF_TestON1")
        Me.cmdSONOFF_TestON1.Name = "cmdSONOFF_TestON1"
        Me.cmdSONOFF_TestON1.UseVisualStyleBackColor = True
        '
        'cmdSONOFF_TestOFF1
        '
        Me.cmdSONOFF_TestOFF1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestOFF1, "cmdSONOFF_TestOFF1")
        Me.cmdSONOFF_TestOFF1.Name = "cmdSONOFF_TestOFF1"
        Me.cmdSONOFF_TestOFF1.UseVisualStyleBackColor = True
        '
        'txtSONOFF_ComandoON1
        '
        Me.txtSONOFF_ComandoON1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoON1, "txtSONOFF_ComandoON1")
        Me.txtSONOFF_ComandoON1.Name = "txtSONOFF_ComandoON1"
        '
        'txtSONOFF_ComandoOFF1
        '
        Me.txtSONOFF_ComandoOFF1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoOFF1, "txtSONOFF_ComandoOFF1")
        Me.txtSONOFF_ComandoOFF1.Name = "txtSONOFF_ComandoOFF1"
        '
        'lblSONOFFAzione1
        '
        resources.ApplyResources(Me.lblSONOFFAzione1, "lblSONOFFAzione1")
        Me.lblSONOFFAzione1.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFAzione1.Name = "lblSONOFFAzione1"
        '
        'cmbSONOFF_TipoDiAzionePRED1
        '
        Me.cmbSONOFF_TipoDiAzionePRED1.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSONOFF_TipoDiAzionePRED1, "cmbSONOFF_TipoDiAzionePRED1")
        Me.cmbSONOFF_TipoDiAzionePRED1.Name = "cmbSONOFF_TipoDiAzionePRED1"
        '
        'lblIOTPorta1
        '
        resources.ApplyResources(Me.lblIOTPorta1, "lblIOTPorta1")
        Me.lblIOTPorta1.ForeColor = System.Drawing.Color.Navy
        Me.lblIOTPorta1.Name = "lblIOTPorta1"
        '
        'lblSONOFFIp1
        '
        resources.ApplyResources(Me.lblSONOFFIp1, "lblSONOFFIp1")
        Me.lblSONOFFIp1.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFIp1.Name = "lblSONOFFIp1"
        '
        'txtSONOFF_Porta1
        '
        Me.txtSONOFF_Porta1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Porta1, "txtSONOFF_Porta1")
        Me.txtSONOFF_Porta1.Name = "txtSONOFF_Porta1"
        '
        'txtSONOFF_Ip1
        '
        Me.txtSONOFF_Ip1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Ip1, "txtSONOFF_Ip1")
        Me.txtSONOFF_Ip1.Name = "txtSONOFF_Ip1"
        '
        'lblSONOFF_Connessione1
        '
        resources.ApplyResources(Me.lblSONOFF_Connessione1, "lblSONOFF_Connessione1")
        Me.lblSONOFF_Connessione1.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFF_Connessione1.Name = "lblSONOFF_Connessione1"
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpSONOFF_InRete1})
        Me.ShapeContainer2.TabStop = False
        '
        'shpSONOFF_InRete1
        '
        Me.shpSONOFF_InRete1.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.shpSONOFF_InRete1, "shpSONOFF_InRete1")
        Me.shpSONOFF_InRete1.Name = "shpSONOFF_InRete1"
        '
        'cmdTornaMainDaIoT
        '
        resources.ApplyResources(Me.cmdTornaMainDaIoT, "cmdTornaMainDaIoT")
        Me.cmdTornaMainDaIoT.Name = "cmdTornaMainDaIoT"
        Me.cmdTornaMainDaIoT.UseVisualStyleBackColor = True
        '
        'chkSONOFF_Abilitato2
        '
        resources.ApplyResources(Me.chkSONOFF_Abilitato2, "chkSONOFF_Abilitato2")
        Me.chkSONOFF_Abilitato2.Name = "chkSONOFF_Abilitato2"
        Me.chkSONOFF_Abilitato2.UseVisualStyleBackColor = True
        '
        'gpbSONOFF_Device2
        '
        Me.gpbSONOFF_Device2.Controls.Add(Me.chkSR201_2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.pctSONOFF_LampOFF2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.pctSONOFF_LampON2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.lblStato02)
        Me.gpbSONOFF_Device2.Controls.Add(Me.cmdSONOFF_TestON2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.cmdSONOFF_TestOFF2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.txtSONOFF_ComandoON2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.txtSONOFF_ComandoOFF2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.lblSONOFFAzione2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.cmbSONOFF_TipoDiAzionePRED2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.lblIOTPorta2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.lblSONOFFIp2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.txtSONOFF_Porta2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.txtSONOFF_Ip2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.lblSONOFF_Connessione2)
        Me.gpbSONOFF_Device2.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.gpbSONOFF_Device2, "gpbSONOFF_Device2")
        Me.gpbSONOFF_Device2.Name = "gpbSONOFF_Device2"
        Me.gpbSONOFF_Device2.TabStop = False
        '
        'chkSR201_2
        '
        resources.ApplyResources(Me.chkSR201_2, "chkSR201_2")
        Me.chkSR201_2.ForeColor = System.Drawing.Color.Navy
        Me.chkSR201_2.Name = "chkSR201_2"
        Me.chkSR201_2.UseVisualStyleBackColor = True
        '
        'pctSONOFF_LampOFF2
        '
        resources.ApplyResources(Me.pctSONOFF_LampOFF2, "pctSONOFF_LampOFF2")
        Me.pctSONOFF_LampOFF2.Name = "pctSONOFF_LampOFF2"
        Me.pctSONOFF_LampOFF2.TabStop = False
        '
        'pctSONOFF_LampON2
        '
        resources.ApplyResources(Me.pctSONOFF_LampON2, "pctSONOFF_LampON2")
        Me.pctSONOFF_LampON2.Name = "pctSONOFF_LampON2"
        Me.pctSONOFF_LampON2.TabStop = False
        '
        'lblStato02
        '
        resources.ApplyResources(Me.lblStato02, "lblStato02")
        Me.lblStato02.ForeColor = System.Drawing.Color.Navy
        Me.lblStato02.Name = "lblStato02"
        '
        'cmdSONOFF_TestON2
        '
        Me.cmdSONOFF_TestON2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestON2, "cmdSONOFF_TestON2")
        Me.cmdSONOFF_TestON2.Name = "cmdSONOFF_TestON2"
        Me.cmdSONOFF_TestON2.UseVisualStyleBackColor = True
        '
        'cmdSONOFF_TestOFF2
        '
        Me.cmdSONOFF_TestOFF2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestOFF2, "cmdSONOFF_TestOFF2")
        Me.cmdSONOFF_TestOFF2.Name = "cmdSONOFF_TestOFF2"
        Me.cmdSONOFF_TestOFF2.UseVisualStyleBackColor = True
        '
        'txtSONOFF_ComandoON2
        '
        Me.txtSONOFF_ComandoON2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoON2, "txtSONOFF_ComandoON2")
        Me.txtSONOFF_ComandoON2.Name = "txtSONOFF_ComandoON2"
        '
        'txtSONOFF_ComandoOFF2
        '
        Me.txtSONOFF_ComandoOFF2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoOFF2, "txtSONOFF_ComandoOFF2")
        Me.txtSONOFF_ComandoOFF2.Name = "txtSONOFF_ComandoOFF2"
        '
        'lblSONOFFAzione2
        '
        resources.ApplyResources(Me.lblSONOFFAzione2, "lblSONOFFAzione2")
        Me.lblSONOFFAzione2.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFAzione2.Name = "lblSONOFFAzione2"
        '
        'cmbSONOFF_TipoDiAzionePRED2
        '
        Me.cmbSONOFF_TipoDiAzionePRED2.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSONOFF_TipoDiAzionePRED2, "cmbSONOFF_TipoDiAzionePRED2")
        Me.cmbSONOFF_TipoDiAzionePRED2.Name = "cmbSONOFF_TipoDiAzionePRED2"
        '
        'lblIOTPorta2
        '
        resources.ApplyResources(Me.lblIOTPorta2, "lblIOTPorta2")
        Me.lblIOTPorta2.ForeColor = System.Drawing.Color.Navy
        Me.lblIOTPorta2.Name = "lblIOTPorta2"
        '
        'lblSONOFFIp2
        '
        resources.ApplyResources(Me.lblSONOFFIp2, "lblSONOFFIp2")
        Me.lblSONOFFIp2.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFIp2.Name = "lblSONOFFIp2"
        '
        'txtSONOFF_Porta2
        '
        Me.txtSONOFF_Porta2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Porta2, "txtSONOFF_Porta2")
        Me.txtSONOFF_Porta2.Name = "txtSONOFF_Porta2"
        '
        'txtSONOFF_Ip2
        '
        Me.txtSONOFF_Ip2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Ip2, "txtSONOFF_Ip2")
        Me.txtSONOFF_Ip2.Name = "txtSONOFF_Ip2"
        '
        'lblSONOFF_Connessione2
        '
        resources.ApplyResources(Me.lblSONOFF_Connessione2, "lblSONOFF_Connessione2")
        Me.lblSONOFF_Connessione2.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFF_Connessione2.Name = "lblSONOFF_Connessione2"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpSONOFF_InRete2})
        Me.ShapeContainer1.TabStop = False
        '
        'shpSONOFF_InRete2
        '
        resources.ApplyResources(Me.shpSONOFF_InRete2, "shpSONOFF_InRete2")
        Me.shpSONOFF_InRete2.Name = "shpSONOFF_InRete2"
        '
        'chkSONOFF_Abilitato3
        '
        resources.ApplyResources(Me.chkSONOFF_Abilitato3, "chkSONOFF_Abilitato3")
        Me.chkSONOFF_Abilitato3.Name = "chkSONOFF_Abilitato3"
        Me.chkSONOFF_Abilitato3.UseVisualStyleBackColor = True
        '
        'gpbSONOFF_Device3
        '
        Me.gpbSONOFF_Device3.Controls.Add(Me.chkSR201_3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.pctSONOFF_LampOFF3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.pctSONOFF_LampON3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.lblStato03)
        Me.gpbSONOFF_Device3.Controls.Add(Me.cmdSONOFF_TestON3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.cmdSONOFF_TestOFF3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.txtSONOFF_ComandoON3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.txtSONOFF_ComandoOFF3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.lblSONOFFAzione3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.cmbSONOFF_TipoDiAzionePRED3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.lblIOTPorta3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.lblSONOFFIp3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.txtSONOFF_Porta3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.txtSONOFF_Ip3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.lblSONOFF_Connessione3)
        Me.gpbSONOFF_Device3.Controls.Add(Me.ShapeContainer3)
        resources.ApplyResources(Me.gpbSONOFF_Device3, "gpbSONOFF_Device3")
        Me.gpbSONOFF_Device3.Name = "gpbSONOFF_Device3"
        Me.gpbSONOFF_Device3.TabStop = False
        '
        'chkSR201_3
        '
        resources.ApplyResources(Me.chkSR201_3, "chkSR201_3")
        Me.chkSR201_3.ForeColor = System.Drawing.Color.Navy
        Me.chkSR201_3.Name = "chkSR201_3"
        Me.chkSR201_3.UseVisualStyleBackColor = True
        '
        'pctSONOFF_LampOFF3
        '
        resources.ApplyResources(Me.pctSONOFF_LampOFF3, "pctSONOFF_LampOFF3")
        Me.pctSONOFF_LampOFF3.Name = "pctSONOFF_LampOFF3"
        Me.pctSONOFF_LampOFF3.TabStop = False
        '
        'pctSONOFF_LampON3
        '
        resources.ApplyResources(Me.pctSONOFF_LampON3, "pctSONOFF_LampON3")
        Me.pctSONOFF_LampON3.Name = "pctSONOFF_LampON3"
        Me.pctSONOFF_LampON3.TabStop = False
        '
        'lblStato03
        '
        resources.ApplyResources(Me.lblStato03, "lblStato03")
        Me.lblStato03.ForeColor = System.Drawing.Color.Navy
        Me.lblStato03.Name = "lblStato03"
        '
        'cmdSONOFF_TestON3
        '
        Me.cmdSONOFF_TestON3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestON3, "cmdSONOFF_TestON3")
        Me.cmdSONOFF_TestON3.Name = "cmdSONOFF_TestON3"
        Me.cmdSONOFF_TestON3.UseVisualStyleBackColor = True
        '
        'cmdSONOFF_TestOFF3
        '
        Me.cmdSONOFF_TestOFF3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestOFF3, "cmdSONOFF_TestOFF3")
        Me.cmdSONOFF_TestOFF3.Name = "cmdSONOFF_TestOFF3"
        Me.cmdSONOFF_TestOFF3.UseVisualStyleBackColor = True
        '
        'txtSONOFF_ComandoON3
        '
        Me.txtSONOFF_ComandoON3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoON3, "txtSONOFF_ComandoON3")
        Me.txtSONOFF_ComandoON3.Name = "txtSONOFF_ComandoON3"
        '
        'txtSONOFF_ComandoOFF3
        '
        Me.txtSONOFF_ComandoOFF3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoOFF3, "txtSONOFF_ComandoOFF3")
        Me.txtSONOFF_ComandoOFF3.Name = "txtSONOFF_ComandoOFF3"
        '
        'lblSONOFFAzione3
        '
        resources.ApplyResources(Me.lblSONOFFAzione3, "lblSONOFFAzione3")
        Me.lblSONOFFAzione3.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFAzione3.Name = "lblSONOFFAzione3"
        '
        'cmbSONOFF_TipoDiAzionePRED3
        '
        Me.cmbSONOFF_TipoDiAzionePRED3.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSONOFF_TipoDiAzionePRED3, "cmbSONOFF_TipoDiAzionePRED3")
        Me.cmbSONOFF_TipoDiAzionePRED3.Name = "cmbSONOFF_TipoDiAzionePRED3"
        '
        'lblIOTPorta3
        '
        resources.ApplyResources(Me.lblIOTPorta3, "lblIOTPorta3")
        Me.lblIOTPorta3.ForeColor = System.Drawing.Color.Navy
        Me.lblIOTPorta3.Name = "lblIOTPorta3"
        '
        'lblSONOFFIp3
        '
        resources.ApplyResources(Me.lblSONOFFIp3, "lblSONOFFIp3")
        Me.lblSONOFFIp3.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFIp3.Name = "lblSONOFFIp3"
        '
        'txtSONOFF_Porta3
        '
        Me.txtSONOFF_Porta3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Porta3, "txtSONOFF_Porta3")
        Me.txtSONOFF_Porta3.Name = "txtSONOFF_Porta3"
        '
        'txtSONOFF_Ip3
        '
        Me.txtSONOFF_Ip3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Ip3, "txtSONOFF_Ip3")
        Me.txtSONOFF_Ip3.Name = "txtSONOFF_Ip3"
        '
        'lblSONOFF_Connessione3
        '
        resources.ApplyResources(Me.lblSONOFF_Connessione3, "lblSONOFF_Connessione3")
        Me.lblSONOFF_Connessione3.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFF_Connessione3.Name = "lblSONOFF_Connessione3"
        '
        'ShapeContainer3
        '
        resources.ApplyResources(Me.ShapeContainer3, "ShapeContainer3")
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpSONOFF_InRete3})
        Me.ShapeContainer3.TabStop = False
        '
        'shpSONOFF_InRete3
        '
        resources.ApplyResources(Me.shpSONOFF_InRete3, "shpSONOFF_InRete3")
        Me.shpSONOFF_InRete3.Name = "shpSONOFF_InRete3"
        '
        'gpbViator
        '
        Me.gpbViator.Controls.Add(Me.lblIsteresi)
        Me.gpbViator.Controls.Add(Me.lblSec)
        Me.gpbViator.Controls.Add(Me.txtViatorIsteresi)
        Me.gpbViator.Controls.Add(Me.Label1)
        Me.gpbViator.Controls.Add(Me.pctLedViatorGrigio)
        Me.gpbViator.Controls.Add(Me.pctLedViatorBianco)
        Me.gpbViator.Controls.Add(Me.pctLedViatorVerde)
        Me.gpbViator.Controls.Add(Me.pctLedViatorRosso)
        Me.gpbViator.Controls.Add(Me.PictureBox22)
        Me.gpbViator.Controls.Add(Me.pctLedViatorGiallo)
        Me.gpbViator.Controls.Add(Me.lblStatoViator01)
        Me.gpbViator.Controls.Add(Me.cmdViatorTestOverLoad)
        Me.gpbViator.Controls.Add(Me.cmdViatorTestSole)
        Me.gpbViator.Controls.Add(Me.cmdViatorTestBatteria)
        Me.gpbViator.Controls.Add(Me.cmdViatorTestEnel)
        Me.gpbViator.Controls.Add(Me.lblViatorSoglia)
        Me.gpbViator.Controls.Add(Me.txtViatorSogliaWatt)
        Me.gpbViator.Controls.Add(Me.lblViatorIp)
        resources.ApplyResources(Me.gpbViator, "gpbViator")
        Me.gpbViator.Name = "gpbViator"
        Me.gpbViator.TabStop = False
        '
        'lblIsteresi
        '
        resources.ApplyResources(Me.lblIsteresi, "lblIsteresi")
        Me.lblIsteresi.ForeColor = System.Drawing.Color.Navy
        Me.lblIsteresi.Name = "lblIsteresi"
        '
        'lblSec
        '
        resources.ApplyResources(Me.lblSec, "lblSec")
        Me.lblSec.ForeColor = System.Drawing.Color.Navy
        Me.lblSec.Name = "lblSec"
        '
        'txtViatorIsteresi
        '
        resources.ApplyResources(Me.txtViatorIsteresi, "txtViatorIsteresi")
        Me.txtViatorIsteresi.Name = "txtViatorIsteresi"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'pctLedViatorGrigio
        '
        resources.ApplyResources(Me.pctLedViatorGrigio, "pctLedViatorGrigio")
        Me.pctLedViatorGrigio.Name = "pctLedViatorGrigio"
        Me.pctLedViatorGrigio.TabStop = False
        '
        'pctLedViatorBianco
        '
        resources.ApplyResources(Me.pctLedViatorBianco, "pctLedViatorBianco")
        Me.pctLedViatorBianco.Name = "pctLedViatorBianco"
        Me.pctLedViatorBianco.TabStop = False
        '
        'pctLedViatorVerde
        '
        resources.ApplyResources(Me.pctLedViatorVerde, "pctLedViatorVerde")
        Me.pctLedViatorVerde.Name = "pctLedViatorVerde"
        Me.pctLedViatorVerde.TabStop = False
        '
        'pctLedViatorRosso
        '
        resources.ApplyResources(Me.pctLedViatorRosso, "pctLedViatorRosso")
        Me.pctLedViatorRosso.Name = "pctLedViatorRosso"
        Me.pctLedViatorRosso.TabStop = False
        '
        'PictureBox22
        '
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        '
        'pctLedViatorGiallo
        '
        resources.ApplyResources(Me.pctLedViatorGiallo, "pctLedViatorGiallo")
        Me.pctLedViatorGiallo.Name = "pctLedViatorGiallo"
        Me.pctLedViatorGiallo.TabStop = False
        '
        'lblStatoViator01
        '
        resources.ApplyResources(Me.lblStatoViator01, "lblStatoViator01")
        Me.lblStatoViator01.ForeColor = System.Drawing.Color.Navy
        Me.lblStatoViator01.Name = "lblStatoViator01"
        '
        'cmdViatorTestOverLoad
        '
        Me.cmdViatorTestOverLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViatorTestOverLoad.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdViatorTestOverLoad.FlatAppearance.BorderSize = 3
        Me.cmdViatorTestOverLoad.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdViatorTestOverLoad.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.cmdViatorTestOverLoad, "cmdViatorTestOverLoad")
        Me.cmdViatorTestOverLoad.ForeColor = System.Drawing.Color.Navy
        Me.cmdViatorTestOverLoad.Name = "cmdViatorTestOverLoad"
        Me.cmdViatorTestOverLoad.UseVisualStyleBackColor = False
        '
        'cmdViatorTestSole
        '
        Me.cmdViatorTestSole.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViatorTestSole.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdViatorTestSole.FlatAppearance.BorderSize = 3
        Me.cmdViatorTestSole.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdViatorTestSole.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.cmdViatorTestSole, "cmdViatorTestSole")
        Me.cmdViatorTestSole.ForeColor = System.Drawing.Color.Navy
        Me.cmdViatorTestSole.Name = "cmdViatorTestSole"
        Me.cmdViatorTestSole.UseVisualStyleBackColor = False
        '
        'cmdViatorTestBatteria
        '
        Me.cmdViatorTestBatteria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViatorTestBatteria.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdViatorTestBatteria.FlatAppearance.BorderSize = 3
        Me.cmdViatorTestBatteria.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdViatorTestBatteria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.cmdViatorTestBatteria, "cmdViatorTestBatteria")
        Me.cmdViatorTestBatteria.ForeColor = System.Drawing.Color.Navy
        Me.cmdViatorTestBatteria.Name = "cmdViatorTestBatteria"
        Me.cmdViatorTestBatteria.UseVisualStyleBackColor = False
        '
        'cmdViatorTestEnel
        '
        Me.cmdViatorTestEnel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdViatorTestEnel.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdViatorTestEnel.FlatAppearance.BorderSize = 3
        Me.cmdViatorTestEnel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdViatorTestEnel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.cmdViatorTestEnel, "cmdViatorTestEnel")
        Me.cmdViatorTestEnel.ForeColor = System.Drawing.Color.Navy
        Me.cmdViatorTestEnel.Name = "cmdViatorTestEnel"
        Me.cmdViatorTestEnel.UseVisualStyleBackColor = False
        '
        'lblViatorSoglia
        '
        resources.ApplyResources(Me.lblViatorSoglia, "lblViatorSoglia")
        Me.lblViatorSoglia.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorSoglia.Name = "lblViatorSoglia"
        '
        'txtViatorSogliaWatt
        '
        Me.txtViatorSogliaWatt.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViatorSogliaWatt, "txtViatorSogliaWatt")
        Me.txtViatorSogliaWatt.Name = "txtViatorSogliaWatt"
        '
        'lblViatorIp
        '
        resources.ApplyResources(Me.lblViatorIp, "lblViatorIp")
        Me.lblViatorIp.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorIp.Name = "lblViatorIp"
        '
        'pcbViator_Display_Abilitato_3
        '
        resources.ApplyResources(Me.pcbViator_Display_Abilitato_3, "pcbViator_Display_Abilitato_3")
        Me.pcbViator_Display_Abilitato_3.Name = "pcbViator_Display_Abilitato_3"
        Me.pcbViator_Display_Abilitato_3.TabStop = False
        '
        'pcbViator_Display_Abilitato_2
        '
        resources.ApplyResources(Me.pcbViator_Display_Abilitato_2, "pcbViator_Display_Abilitato_2")
        Me.pcbViator_Display_Abilitato_2.Name = "pcbViator_Display_Abilitato_2"
        Me.pcbViator_Display_Abilitato_2.TabStop = False
        '
        'pcbViator_Display_Abilitato_1
        '
        resources.ApplyResources(Me.pcbViator_Display_Abilitato_1, "pcbViator_Display_Abilitato_1")
        Me.pcbViator_Display_Abilitato_1.Name = "pcbViator_Display_Abilitato_1"
        Me.pcbViator_Display_Abilitato_1.TabStop = False
        '
        'txtViator_Ip3
        '
        Me.txtViator_Ip3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Ip3, "txtViator_Ip3")
        Me.txtViator_Ip3.Name = "txtViator_Ip3"
        '
        'txtViator_Porta3
        '
        Me.txtViator_Porta3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Porta3, "txtViator_Porta3")
        Me.txtViator_Porta3.Name = "txtViator_Porta3"
        '
        'txtViator_Ip2
        '
        Me.txtViator_Ip2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Ip2, "txtViator_Ip2")
        Me.txtViator_Ip2.Name = "txtViator_Ip2"
        '
        'txtViator_Porta2
        '
        Me.txtViator_Porta2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Porta2, "txtViator_Porta2")
        Me.txtViator_Porta2.Name = "txtViator_Porta2"
        '
        'lblViatorPorta
        '
        resources.ApplyResources(Me.lblViatorPorta, "lblViatorPorta")
        Me.lblViatorPorta.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorPorta.Name = "lblViatorPorta"
        '
        'txtViator_Porta1
        '
        Me.txtViator_Porta1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Porta1, "txtViator_Porta1")
        Me.txtViator_Porta1.Name = "txtViator_Porta1"
        '
        'txtViator_Ip1
        '
        Me.txtViator_Ip1.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtViator_Ip1, "txtViator_Ip1")
        Me.txtViator_Ip1.Name = "txtViator_Ip1"
        '
        'lblVIATOR_Connessione
        '
        resources.ApplyResources(Me.lblVIATOR_Connessione, "lblVIATOR_Connessione")
        Me.lblVIATOR_Connessione.ForeColor = System.Drawing.Color.Navy
        Me.lblVIATOR_Connessione.Name = "lblVIATOR_Connessione"
        '
        'cmdIOT_Setup
        '
        resources.ApplyResources(Me.cmdIOT_Setup, "cmdIOT_Setup")
        Me.cmdIOT_Setup.Name = "cmdIOT_Setup"
        Me.cmdIOT_Setup.UseVisualStyleBackColor = True
        '
        'lblTestDiConnessione
        '
        resources.ApplyResources(Me.lblTestDiConnessione, "lblTestDiConnessione")
        Me.lblTestDiConnessione.ForeColor = System.Drawing.Color.Red
        Me.lblTestDiConnessione.Name = "lblTestDiConnessione"
        '
        'cmdGhost
        '
        resources.ApplyResources(Me.cmdGhost, "cmdGhost")
        Me.cmdGhost.Name = "cmdGhost"
        Me.cmdGhost.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'gpbSONOFF_Device4
        '
        Me.gpbSONOFF_Device4.Controls.Add(Me.lblSONOFFAzione4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.cmbSONOFF_TipoDiAzionePRED4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.chkSR201_4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.txtSONOFF_Porta4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.lblIOTPorta4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.PictureBox6)
        Me.gpbSONOFF_Device4.Controls.Add(Me.pctSONOFF_LampOFF4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.pctSONOFF_LampON4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.lblStato04)
        Me.gpbSONOFF_Device4.Controls.Add(Me.cmdSONOFF_TestON4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.cmdSONOFF_TestOFF4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.txtSONOFF_ComandoON4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.txtSONOFF_ComandoOFF4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.lblSONOFFIp4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.txtSONOFF_Ip4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.lblSONOFF_Connessione4)
        Me.gpbSONOFF_Device4.Controls.Add(Me.ShapeContainer6)
        resources.ApplyResources(Me.gpbSONOFF_Device4, "gpbSONOFF_Device4")
        Me.gpbSONOFF_Device4.Name = "gpbSONOFF_Device4"
        Me.gpbSONOFF_Device4.TabStop = False
        '
        'lblSONOFFAzione4
        '
        resources.ApplyResources(Me.lblSONOFFAzione4, "lblSONOFFAzione4")
        Me.lblSONOFFAzione4.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFAzione4.Name = "lblSONOFFAzione4"
        '
        'cmbSONOFF_TipoDiAzionePRED4
        '
        Me.cmbSONOFF_TipoDiAzionePRED4.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSONOFF_TipoDiAzionePRED4, "cmbSONOFF_TipoDiAzionePRED4")
        Me.cmbSONOFF_TipoDiAzionePRED4.Name = "cmbSONOFF_TipoDiAzionePRED4"
        '
        'chkSR201_4
        '
        resources.ApplyResources(Me.chkSR201_4, "chkSR201_4")
        Me.chkSR201_4.ForeColor = System.Drawing.Color.Navy
        Me.chkSR201_4.Name = "chkSR201_4"
        Me.chkSR201_4.UseVisualStyleBackColor = True
        '
        'txtSONOFF_Porta4
        '
        Me.txtSONOFF_Porta4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Porta4, "txtSONOFF_Porta4")
        Me.txtSONOFF_Porta4.Name = "txtSONOFF_Porta4"
        '
        'lblIOTPorta4
        '
        resources.ApplyResources(Me.lblIOTPorta4, "lblIOTPorta4")
        Me.lblIOTPorta4.ForeColor = System.Drawing.Color.Navy
        Me.lblIOTPorta4.Name = "lblIOTPorta4"
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'pctSONOFF_LampOFF4
        '
        resources.ApplyResources(Me.pctSONOFF_LampOFF4, "pctSONOFF_LampOFF4")
        Me.pctSONOFF_LampOFF4.Name = "pctSONOFF_LampOFF4"
        Me.pctSONOFF_LampOFF4.TabStop = False
        '
        'pctSONOFF_LampON4
        '
        resources.ApplyResources(Me.pctSONOFF_LampON4, "pctSONOFF_LampON4")
        Me.pctSONOFF_LampON4.Name = "pctSONOFF_LampON4"
        Me.pctSONOFF_LampON4.TabStop = False
        '
        'lblStato04
        '
        resources.ApplyResources(Me.lblStato04, "lblStato04")
        Me.lblStato04.ForeColor = System.Drawing.Color.Navy
        Me.lblStato04.Name = "lblStato04"
        '
        'cmdSONOFF_TestON4
        '
        Me.cmdSONOFF_TestON4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestON4, "cmdSONOFF_TestON4")
        Me.cmdSONOFF_TestON4.Name = "cmdSONOFF_TestON4"
        Me.cmdSONOFF_TestON4.UseVisualStyleBackColor = True
        '
        'cmdSONOFF_TestOFF4
        '
        Me.cmdSONOFF_TestOFF4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.cmdSONOFF_TestOFF4, "cmdSONOFF_TestOFF4")
        Me.cmdSONOFF_TestOFF4.Name = "cmdSONOFF_TestOFF4"
        Me.cmdSONOFF_TestOFF4.UseVisualStyleBackColor = True
        '
        'txtSONOFF_ComandoON4
        '
        Me.txtSONOFF_ComandoON4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoON4, "txtSONOFF_ComandoON4")
        Me.txtSONOFF_ComandoON4.Name = "txtSONOFF_ComandoON4"
        '
        'txtSONOFF_ComandoOFF4
        '
        Me.txtSONOFF_ComandoOFF4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_ComandoOFF4, "txtSONOFF_ComandoOFF4")
        Me.txtSONOFF_ComandoOFF4.Name = "txtSONOFF_ComandoOFF4"
        '
        'lblSONOFFIp4
        '
        resources.ApplyResources(Me.lblSONOFFIp4, "lblSONOFFIp4")
        Me.lblSONOFFIp4.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFFIp4.Name = "lblSONOFFIp4"
        '
        'txtSONOFF_Ip4
        '
        Me.txtSONOFF_Ip4.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.txtSONOFF_Ip4, "txtSONOFF_Ip4")
        Me.txtSONOFF_Ip4.Name = "txtSONOFF_Ip4"
        '
        'lblSONOFF_Connessione4
        '
        resources.ApplyResources(Me.lblSONOFF_Connessione4, "lblSONOFF_Connessione4")
        Me.lblSONOFF_Connessione4.ForeColor = System.Drawing.Color.Navy
        Me.lblSONOFF_Connessione4.Name = "lblSONOFF_Connessione4"
        '
        'ShapeContainer6
        '
        resources.ApplyResources(Me.ShapeContainer6, "ShapeContainer6")
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpSONOFF_InRete4})
        Me.ShapeContainer6.TabStop = False
        '
        'shpSONOFF_InRete4
        '
        Me.shpSONOFF_InRete4.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.shpSONOFF_InRete4, "shpSONOFF_InRete4")
        Me.shpSONOFF_InRete4.Name = "shpSONOFF_InRete4"
        '
        'chkSONOFF_Abilitato4
        '
        resources.ApplyResources(Me.chkSONOFF_Abilitato4, "chkSONOFF_Abilitato4")
        Me.chkSONOFF_Abilitato4.Name = "chkSONOFF_Abilitato4"
        Me.chkSONOFF_Abilitato4.UseVisualStyleBackColor = True
        '
        'TimerViatorFlashTX
        '
        '
        'TimerSonoffFlashTX
        '
        '
        'TimerIOT_Esegui
        '
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Name = "Label2"
        '
        'TimerIOT_Grafica
        '
        '
        'chkVIATOR_Lum
        '
        resources.ApplyResources(Me.chkVIATOR_Lum, "chkVIATOR_Lum")
        Me.chkVIATOR_Lum.ForeColor = System.Drawing.Color.Navy
        Me.chkVIATOR_Lum.Name = "chkVIATOR_Lum"
        Me.chkVIATOR_Lum.UseVisualStyleBackColor = True
        '
        'gpbViatorDisplay
        '
        Me.gpbViatorDisplay.Controls.Add(Me.PictureBox4)
        Me.gpbViatorDisplay.Controls.Add(Me.chkVIATOR_Led220)
        Me.gpbViatorDisplay.Controls.Add(Me.lblViatorDisplayRot)
        Me.gpbViatorDisplay.Controls.Add(Me.cmbViatorDisplayRot)
        Me.gpbViatorDisplay.Controls.Add(Me.PictureBox5)
        Me.gpbViatorDisplay.Controls.Add(Me.chkVIATOR_2Sec)
        Me.gpbViatorDisplay.Controls.Add(Me.chkVIATOR_Buz)
        Me.gpbViatorDisplay.Controls.Add(Me.lblViatorDisplayOinOfi)
        Me.gpbViatorDisplay.Controls.Add(Me.lblViatorDisplayOfi)
        Me.gpbViatorDisplay.Controls.Add(Me.lblViatorDisplayOin)
        Me.gpbViatorDisplay.Controls.Add(Me.cmbViatorDisplayOfi)
        Me.gpbViatorDisplay.Controls.Add(Me.cmbViatorDisplayOin)
        Me.gpbViatorDisplay.Controls.Add(Me.Label3)
        Me.gpbViatorDisplay.Controls.Add(Me.cmbViatorDisplayLed)
        Me.gpbViatorDisplay.Controls.Add(Me.chkVIATOR_Lum)
        Me.gpbViatorDisplay.Controls.Add(Me.ShapeContainer5)
        resources.ApplyResources(Me.gpbViatorDisplay, "gpbViatorDisplay")
        Me.gpbViatorDisplay.Name = "gpbViatorDisplay"
        Me.gpbViatorDisplay.TabStop = False
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'chkVIATOR_Led220
        '
        resources.ApplyResources(Me.chkVIATOR_Led220, "chkVIATOR_Led220")
        Me.chkVIATOR_Led220.ForeColor = System.Drawing.Color.Navy
        Me.chkVIATOR_Led220.Name = "chkVIATOR_Led220"
        Me.chkVIATOR_Led220.UseVisualStyleBackColor = True
        '
        'lblViatorDisplayRot
        '
        resources.ApplyResources(Me.lblViatorDisplayRot, "lblViatorDisplayRot")
        Me.lblViatorDisplayRot.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorDisplayRot.Name = "lblViatorDisplayRot"
        '
        'cmbViatorDisplayRot
        '
        resources.ApplyResources(Me.cmbViatorDisplayRot, "cmbViatorDisplayRot")
        Me.cmbViatorDisplayRot.ForeColor = System.Drawing.Color.Navy
        Me.cmbViatorDisplayRot.FormattingEnabled = True
        Me.cmbViatorDisplayRot.Name = "cmbViatorDisplayRot"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'chkVIATOR_2Sec
        '
        resources.ApplyResources(Me.chkVIATOR_2Sec, "chkVIATOR_2Sec")
        Me.chkVIATOR_2Sec.ForeColor = System.Drawing.Color.Navy
        Me.chkVIATOR_2Sec.Name = "chkVIATOR_2Sec"
        Me.chkVIATOR_2Sec.UseVisualStyleBackColor = True
        '
        'chkVIATOR_Buz
        '
        resources.ApplyResources(Me.chkVIATOR_Buz, "chkVIATOR_Buz")
        Me.chkVIATOR_Buz.ForeColor = System.Drawing.Color.Navy
        Me.chkVIATOR_Buz.Name = "chkVIATOR_Buz"
        Me.chkVIATOR_Buz.UseVisualStyleBackColor = True
        '
        'lblViatorDisplayOinOfi
        '
        resources.ApplyResources(Me.lblViatorDisplayOinOfi, "lblViatorDisplayOinOfi")
        Me.lblViatorDisplayOinOfi.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorDisplayOinOfi.Name = "lblViatorDisplayOinOfi"
        '
        'lblViatorDisplayOfi
        '
        resources.ApplyResources(Me.lblViatorDisplayOfi, "lblViatorDisplayOfi")
        Me.lblViatorDisplayOfi.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorDisplayOfi.Name = "lblViatorDisplayOfi"
        '
        'lblViatorDisplayOin
        '
        resources.ApplyResources(Me.lblViatorDisplayOin, "lblViatorDisplayOin")
        Me.lblViatorDisplayOin.ForeColor = System.Drawing.Color.Navy
        Me.lblViatorDisplayOin.Name = "lblViatorDisplayOin"
        Me.lblViatorDisplayOin.UseCompatibleTextRendering = True
        '
        'cmbViatorDisplayOfi
        '
        resources.ApplyResources(Me.cmbViatorDisplayOfi, "cmbViatorDisplayOfi")
        Me.cmbViatorDisplayOfi.ForeColor = System.Drawing.Color.Navy
        Me.cmbViatorDisplayOfi.FormattingEnabled = True
        Me.cmbViatorDisplayOfi.Name = "cmbViatorDisplayOfi"
        '
        'cmbViatorDisplayOin
        '
        resources.ApplyResources(Me.cmbViatorDisplayOin, "cmbViatorDisplayOin")
        Me.cmbViatorDisplayOin.ForeColor = System.Drawing.Color.Navy
        Me.cmbViatorDisplayOin.FormattingEnabled = True
        Me.cmbViatorDisplayOin.Name = "cmbViatorDisplayOin"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'cmbViatorDisplayLed
        '
        resources.ApplyResources(Me.cmbViatorDisplayLed, "cmbViatorDisplayLed")
        Me.cmbViatorDisplayLed.ForeColor = System.Drawing.Color.Navy
        Me.cmbViatorDisplayLed.FormattingEnabled = True
        Me.cmbViatorDisplayLed.Name = "cmbViatorDisplayLed"
        '
        'ShapeContainer5
        '
        resources.ApplyResources(Me.ShapeContainer5, "ShapeContainer5")
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer5.TabStop = False
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'lblDis
        '
        resources.ApplyResources(Me.lblDis, "lblDis")
        Me.lblDis.ForeColor = System.Drawing.Color.Red
        Me.lblDis.Name = "lblDis"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.gpbSONOFF_Device1)
        Me.GroupBox1.Controls.Add(Me.chkSONOFF_Abilitato1)
        Me.GroupBox1.Controls.Add(Me.gpbSONOFF_Device2)
        Me.GroupBox1.Controls.Add(Me.cmdIOT_Setup)
        Me.GroupBox1.Controls.Add(Me.chkSONOFF_Abilitato2)
        Me.GroupBox1.Controls.Add(Me.gpbSONOFF_Device3)
        Me.GroupBox1.Controls.Add(Me.chkSONOFF_Abilitato4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.chkSONOFF_Abilitato3)
        Me.GroupBox1.Controls.Add(Me.gpbSONOFF_Device4)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtBattMAX)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtTenBattSonoff11)
        Me.GroupBox3.Controls.Add(Me.txtBattMIN)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtBattMAX
        '
        resources.ApplyResources(Me.txtBattMAX, "txtBattMAX")
        Me.txtBattMAX.Name = "txtBattMAX"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtTenBattSonoff11
        '
        resources.ApplyResources(Me.txtTenBattSonoff11, "txtTenBattSonoff11")
        Me.txtTenBattSonoff11.Name = "txtTenBattSonoff11"
        '
        'txtBattMIN
        '
        resources.ApplyResources(Me.txtBattMIN, "txtBattMIN")
        Me.txtBattMIN.Name = "txtBattMIN"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.gpbViator)
        Me.GroupBox2.Controls.Add(Me.gpbViatorDisplay)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.ForeColor = System.Drawing.Color.Navy
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txtViator_Porta3)
        Me.GroupBox4.Controls.Add(Me.txtViator_Porta1)
        Me.GroupBox4.Controls.Add(Me.lblViatorPorta)
        Me.GroupBox4.Controls.Add(Me.txtViator_Porta2)
        Me.GroupBox4.Controls.Add(Me.pcbViator_Display_Abilitato_3)
        Me.GroupBox4.Controls.Add(Me.txtViator_Ip1)
        Me.GroupBox4.Controls.Add(Me.pcbViator_Display_Abilitato_2)
        Me.GroupBox4.Controls.Add(Me.txtViator_Ip2)
        Me.GroupBox4.Controls.Add(Me.pcbViator_Display_Abilitato_1)
        Me.GroupBox4.Controls.Add(Me.txtViator_Ip3)
        Me.GroupBox4.Controls.Add(Me.lblVIATOR_Connessione)
        Me.GroupBox4.Controls.Add(Me.chkViator_Abilitato3)
        Me.GroupBox4.Controls.Add(Me.chkViator_Abilitato2)
        Me.GroupBox4.Controls.Add(Me.chkViator_Abilitato1)
        Me.GroupBox4.Controls.Add(Me.ShapeContainer4)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Name = "Label6"
        '
        'chkViator_Abilitato3
        '
        resources.ApplyResources(Me.chkViator_Abilitato3, "chkViator_Abilitato3")
        Me.chkViator_Abilitato3.BackColor = System.Drawing.Color.Red
        Me.chkViator_Abilitato3.Name = "chkViator_Abilitato3"
        Me.chkViator_Abilitato3.UseVisualStyleBackColor = False
        '
        'chkViator_Abilitato2
        '
        resources.ApplyResources(Me.chkViator_Abilitato2, "chkViator_Abilitato2")
        Me.chkViator_Abilitato2.BackColor = System.Drawing.Color.Red
        Me.chkViator_Abilitato2.Name = "chkViator_Abilitato2"
        Me.chkViator_Abilitato2.UseVisualStyleBackColor = False
        '
        'chkViator_Abilitato1
        '
        resources.ApplyResources(Me.chkViator_Abilitato1, "chkViator_Abilitato1")
        Me.chkViator_Abilitato1.BackColor = System.Drawing.Color.Red
        Me.chkViator_Abilitato1.Name = "chkViator_Abilitato1"
        Me.chkViator_Abilitato1.UseVisualStyleBackColor = False
        '
        'ShapeContainer4
        '
        resources.ApplyResources(Me.ShapeContainer4, "ShapeContainer4")
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpViator_InRete1, Me.shpViatorDisabilitatoInAutomatico1, Me.shpViatorDisabilitatoInAutomatico2, Me.shpViator_InRete2, Me.shpViator_InRete3, Me.shpViatorDisabilitatoInAutomatico3})
        Me.ShapeContainer4.TabStop = False
        '
        'shpViator_InRete1
        '
        Me.shpViator_InRete1.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.shpViator_InRete1, "shpViator_InRete1")
        Me.shpViator_InRete1.Name = "shpViator_InRete1"
        '
        'shpViatorDisabilitatoInAutomatico1
        '
        resources.ApplyResources(Me.shpViatorDisabilitatoInAutomatico1, "shpViatorDisabilitatoInAutomatico1")
        Me.shpViatorDisabilitatoInAutomatico1.Name = "shpViatorDisabilitatoInAutomatico1"
        '
        'shpViatorDisabilitatoInAutomatico2
        '
        resources.ApplyResources(Me.shpViatorDisabilitatoInAutomatico2, "shpViatorDisabilitatoInAutomatico2")
        Me.shpViatorDisabilitatoInAutomatico2.Name = "shpViatorDisabilitatoInAutomatico2"
        '
        'shpViator_InRete2
        '
        resources.ApplyResources(Me.shpViator_InRete2, "shpViator_InRete2")
        Me.shpViator_InRete2.Name = "shpViator_InRete2"
        '
        'shpViator_InRete3
        '
        resources.ApplyResources(Me.shpViator_InRete3, "shpViator_InRete3")
        Me.shpViator_InRete3.Name = "shpViator_InRete3"
        '
        'shpViatorDisabilitatoInAutomatico3
        '
        resources.ApplyResources(Me.shpViatorDisabilitatoInAutomatico3, "shpViatorDisabilitatoInAutomatico3")
        Me.shpViatorDisabilitatoInAutomatico3.Name = "shpViatorDisabilitatoInAutomatico3"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.ForeColor = System.Drawing.Color.Navy
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnEGO
        '
        Me.btnEGO.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.btnEGO, "btnEGO")
        Me.btnEGO.ForeColor = System.Drawing.Color.Navy
        Me.btnEGO.Name = "btnEGO"
        Me.btnEGO.UseVisualStyleBackColor = False
        '
        'frmIoT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.btnEGO)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdTornaMainDaIoT)
        Me.Controls.Add(Me.lblDis)
        Me.Controls.Add(Me.lblTestDiConnessione)
        Me.Controls.Add(Me.cmdGhost)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmIoT"
        Me.gpbSONOFF_Device1.ResumeLayout(False)
        Me.gpbSONOFF_Device1.PerformLayout()
        CType(Me.pctSONOFF_LampOFF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSONOFF_LampON1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSONOFF_Device2.ResumeLayout(False)
        Me.gpbSONOFF_Device2.PerformLayout()
        CType(Me.pctSONOFF_LampOFF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSONOFF_LampON2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSONOFF_Device3.ResumeLayout(False)
        Me.gpbSONOFF_Device3.PerformLayout()
        CType(Me.pctSONOFF_LampOFF3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSONOFF_LampON3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbViator.ResumeLayout(False)
        Me.gpbViator.PerformLayout()
        CType(Me.pctLedViatorGrigio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLedViatorBianco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLedViatorVerde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLedViatorRosso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLedViatorGiallo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbViator_Display_Abilitato_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbViator_Display_Abilitato_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbViator_Display_Abilitato_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSONOFF_Device4.ResumeLayout(False)
        Me.gpbSONOFF_Device4.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSONOFF_LampOFF4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSONOFF_LampON4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbViatorDisplay.ResumeLayout(False)
        Me.gpbViatorDisplay.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
