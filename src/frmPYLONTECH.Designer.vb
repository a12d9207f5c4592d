<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPYLONTECH
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPYLONTECH))
        Me.gpbPYLINFO = New System.Windows.Forms.GroupBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.pcbPYL_CURR_SCAR = New System.Windows.Forms.PictureBox()
        Me.pcbPYL_CURR_CAR = New System.Windows.Forms.PictureBox()
        Me.lblPYL_SYSTEMCURR = New System.Windows.Forms.Label()
        Me.lblPYL_SYSTEMVOLT = New System.Windows.Forms.Label()
        Me.lblPYL_SYSTEM = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPYL_SOC = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.pcbPYL_01 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS01 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVOLT01 = New System.Windows.Forms.Label()
        Me.gpb_batt01 = New System.Windows.Forms.GroupBox()
        Me.lblSOC01_old = New System.Windows.Forms.Label()
        Me.lblSOC01 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAMP01 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gpb_batt02 = New System.Windows.Forms.GroupBox()
        Me.lblSOC02 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblAMP02 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblVOLT02 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS02 = New System.Windows.Forms.Label()
        Me.gpb_batt03 = New System.Windows.Forms.GroupBox()
        Me.lblSOC03 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAMP03 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblVOLT03 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS03 = New System.Windows.Forms.Label()
        Me.gpb_batt04 = New System.Windows.Forms.GroupBox()
        Me.lblSOC04 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblAMP04 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblVOLT04 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS04 = New System.Windows.Forms.Label()
        Me.gpb_batt05 = New System.Windows.Forms.GroupBox()
        Me.lblSOC05 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblAMP05 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblVOLT05 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS05 = New System.Windows.Forms.Label()
        Me.gpb_batt06 = New System.Windows.Forms.GroupBox()
        Me.lblSOC06 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblAMP06 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblVOLT06 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS06 = New System.Windows.Forms.Label()
        Me.gpb_batt07 = New System.Windows.Forms.GroupBox()
        Me.lblSOC07 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblAMP07 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblVOLT07 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS07 = New System.Windows.Forms.Label()
        Me.gpb_batt08 = New System.Windows.Forms.GroupBox()
        Me.lblSOC08 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblAMP08 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblVOLT08 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lbl_STATUS08 = New System.Windows.Forms.Label()
        Me.lblOrarioPYL = New System.Windows.Forms.Label()
        Me.TimerPYL_AGGIORNA_GRAFICA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPYL_Lamp = New System.Windows.Forms.Timer(Me.components)
        Me.shpPYLRunning = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.MSCommPYL = New System.IO.Ports.SerialPort(Me.components)
        Me.lblPYL_ERROR = New System.Windows.Forms.Label()
        Me.gpb_batt00 = New System.Windows.Forms.GroupBox()
        Me.gpbPYLINFO.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPYL_CURR_SCAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPYL_CURR_CAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbPYL_01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt01.SuspendLayout()
        Me.gpb_batt02.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt03.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt04.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt05.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt06.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt07.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpb_batt08.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gpbPYLINFO
        '
        Me.gpbPYLINFO.Controls.Add(Me.PictureBox10)
        Me.gpbPYLINFO.Controls.Add(Me.pcbPYL_CURR_SCAR)
        Me.gpbPYLINFO.Controls.Add(Me.pcbPYL_CURR_CAR)
        Me.gpbPYLINFO.Controls.Add(Me.lblPYL_SYSTEMCURR)
        Me.gpbPYLINFO.Controls.Add(Me.lblPYL_SYSTEMVOLT)
        Me.gpbPYLINFO.Controls.Add(Me.lblPYL_SYSTEM)
        Me.gpbPYLINFO.Controls.Add(Me.Label11)
        Me.gpbPYLINFO.Controls.Add(Me.lblPYL_SOC)
        resources.ApplyResources(Me.gpbPYLINFO, "gpbPYLINFO")
        Me.gpbPYLINFO.Name = "gpbPYLINFO"
        Me.gpbPYLINFO.TabStop = False
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'pcbPYL_CURR_SCAR
        '
        resources.ApplyResources(Me.pcbPYL_CURR_SCAR, "pcbPYL_CURR_SCAR")
        Me.pcbPYL_CURR_SCAR.Name = "pcbPYL_CURR_SCAR"
        Me.pcbPYL_CURR_SCAR.TabStop = False
        '
        'pcbPYL_CURR_CAR
        '
        resources.ApplyResources(Me.pcbPYL_CURR_CAR, "pcbPYL_CURR_CAR")
        Me.pcbPYL_CURR_CAR.Name = "pcbPYL_CURR_CAR"
        Me.pcbPYL_CURR_CAR.TabStop = False
        '
        'lblPYL_SYSTEMCURR
        '
        resources.ApplyResources(Me.lblPYL_SYSTEMCURR, "lblPYL_SYSTEMCURR")
        Me.lblPYL_SYSTEMCURR.Name = "lblPYL_SYSTEMCURR"
        Me.lblPYL_SYSTEMCURR.UseCompatibleTextRendering = True
        '
        'lblPYL_SYSTEMVOLT
        '
        resources.ApplyResources(Me.lblPYL_SYSTEMVOLT, "lblPYL_SYSTEMVOLT")
        Me.lblPYL_SYSTEMVOLT.Name = "lblPYL_SYSTEMVOLT"
        Me.lblPYL_SYSTEMVOLT.UseCompatibleTextRendering = True
        '
        'lblPYL_SYSTEM
        '
        resources.ApplyResources(Me.lblPYL_SYSTEM, "lblPYL_SYSTEM")
        Me.lblPYL_SYSTEM.Name = "lblPYL_SYSTEM"
        Me.lblPYL_SYSTEM.UseCompatibleTextRendering = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.Label11.UseCompatibleTextRendering = True
        '
        'lblPYL_SOC
        '
        resources.ApplyResources(Me.lblPYL_SOC, "lblPYL_SOC")
        Me.lblPYL_SOC.Name = "lblPYL_SOC"
        Me.lblPYL_SOC.UseCompatibleTextRendering = True
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'pcbPYL_01
        '
        resources.ApplyResources(Me.pcbPYL_01, "pcbPYL_01")
        Me.pcbPYL_01.Name = "pcbPYL_01"
        Me.pcbPYL_01.TabStop = False
        '
        'lbl_STATUS01
        '
        resources.ApplyResources(Me.lbl_STATUS01, "lbl_STATUS01")
        Me.lbl_STATUS01.Name = "lbl_STATUS01"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblVOLT01
        '
        resources.ApplyResources(Me.lblVOLT01, "lblVOLT01")
        Me.lblVOLT01.Name = "lblVOLT01"
        '
        'gpb_batt01
        '
        Me.gpb_batt01.Controls.Add(Me.lblSOC01_old)
        Me.gpb_batt01.Controls.Add(Me.lblSOC01)
        Me.gpb_batt01.Controls.Add(Me.Label7)
        Me.gpb_batt01.Controls.Add(Me.lblAMP01)
        Me.gpb_batt01.Controls.Add(Me.Label2)
        Me.gpb_batt01.Controls.Add(Me.pcbPYL_01)
        Me.gpb_batt01.Controls.Add(Me.lblVOLT01)
        Me.gpb_batt01.Controls.Add(Me.lbl_STATUS01)
        Me.gpb_batt01.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.gpb_batt01, "gpb_batt01")
        Me.gpb_batt01.Name = "gpb_batt01"
        Me.gpb_batt01.TabStop = False
        '
        'lblSOC01_old
        '
        resources.ApplyResources(Me.lblSOC01_old, "lblSOC01_old")
        Me.lblSOC01_old.Name = "lblSOC01_old"
        '
        'lblSOC01
        '
        resources.ApplyResources(Me.lblSOC01, "lblSOC01")
        Me.lblSOC01.Name = "lblSOC01"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'lblAMP01
        '
        resources.ApplyResources(Me.lblAMP01, "lblAMP01")
        Me.lblAMP01.Name = "lblAMP01"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'gpb_batt02
        '
        Me.gpb_batt02.Controls.Add(Me.lblSOC02)
        Me.gpb_batt02.Controls.Add(Me.Label14)
        Me.gpb_batt02.Controls.Add(Me.lblAMP02)
        Me.gpb_batt02.Controls.Add(Me.Label20)
        Me.gpb_batt02.Controls.Add(Me.lblVOLT02)
        Me.gpb_batt02.Controls.Add(Me.Label26)
        Me.gpb_batt02.Controls.Add(Me.PictureBox1)
        Me.gpb_batt02.Controls.Add(Me.lbl_STATUS02)
        resources.ApplyResources(Me.gpb_batt02, "gpb_batt02")
        Me.gpb_batt02.Name = "gpb_batt02"
        Me.gpb_batt02.TabStop = False
        '
        'lblSOC02
        '
        resources.ApplyResources(Me.lblSOC02, "lblSOC02")
        Me.lblSOC02.Name = "lblSOC02"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'lblAMP02
        '
        resources.ApplyResources(Me.lblAMP02, "lblAMP02")
        Me.lblAMP02.Name = "lblAMP02"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'lblVOLT02
        '
        resources.ApplyResources(Me.lblVOLT02, "lblVOLT02")
        Me.lblVOLT02.Name = "lblVOLT02"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lbl_STATUS02
        '
        resources.ApplyResources(Me.lbl_STATUS02, "lbl_STATUS02")
        Me.lbl_STATUS02.Name = "lbl_STATUS02"
        '
        'gpb_batt03
        '
        Me.gpb_batt03.Controls.Add(Me.lblSOC03)
        Me.gpb_batt03.Controls.Add(Me.Label4)
        Me.gpb_batt03.Controls.Add(Me.lblAMP03)
        Me.gpb_batt03.Controls.Add(Me.Label6)
        Me.gpb_batt03.Controls.Add(Me.lblVOLT03)
        Me.gpb_batt03.Controls.Add(Me.Label15)
        Me.gpb_batt03.Controls.Add(Me.PictureBox2)
        Me.gpb_batt03.Controls.Add(Me.lbl_STATUS03)
        resources.ApplyResources(Me.gpb_batt03, "gpb_batt03")
        Me.gpb_batt03.Name = "gpb_batt03"
        Me.gpb_batt03.TabStop = False
        '
        'lblSOC03
        '
        resources.ApplyResources(Me.lblSOC03, "lblSOC03")
        Me.lblSOC03.Name = "lblSOC03"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'lblAMP03
        '
        resources.ApplyResources(Me.lblAMP03, "lblAMP03")
        Me.lblAMP03.Name = "lblAMP03"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'lblVOLT03
        '
        resources.ApplyResources(Me.lblVOLT03, "lblVOLT03")
        Me.lblVOLT03.Name = "lblVOLT03"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'lbl_STATUS03
        '
        resources.ApplyResources(Me.lbl_STATUS03, "lbl_STATUS03")
        Me.lbl_STATUS03.Name = "lbl_STATUS03"
        '
        'gpb_batt04
        '
        Me.gpb_batt04.Controls.Add(Me.lblSOC04)
        Me.gpb_batt04.Controls.Add(Me.Label16)
        Me.gpb_batt04.Controls.Add(Me.lblAMP04)
        Me.gpb_batt04.Controls.Add(Me.Label18)
        Me.gpb_batt04.Controls.Add(Me.lblVOLT04)
        Me.gpb_batt04.Controls.Add(Me.Label21)
        Me.gpb_batt04.Controls.Add(Me.GroupBox5)
        Me.gpb_batt04.Controls.Add(Me.PictureBox3)
        Me.gpb_batt04.Controls.Add(Me.lbl_STATUS04)
        resources.ApplyResources(Me.gpb_batt04, "gpb_batt04")
        Me.gpb_batt04.Name = "gpb_batt04"
        Me.gpb_batt04.TabStop = False
        '
        'lblSOC04
        '
        resources.ApplyResources(Me.lblSOC04, "lblSOC04")
        Me.lblSOC04.Name = "lblSOC04"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'lblAMP04
        '
        resources.ApplyResources(Me.lblAMP04, "lblAMP04")
        Me.lblAMP04.Name = "lblAMP04"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'lblVOLT04
        '
        resources.ApplyResources(Me.lblVOLT04, "lblVOLT04")
        Me.lblVOLT04.Name = "lblVOLT04"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'lbl_STATUS04
        '
        resources.ApplyResources(Me.lbl_STATUS04, "lbl_STATUS04")
        Me.lbl_STATUS04.Name = "lbl_STATUS04"
        '
        'gpb_batt05
        '
        Me.gpb_batt05.Controls.Add(Me.lblSOC05)
        Me.gpb_batt05.Controls.Add(Me.Label23)
        Me.gpb_batt05.Controls.Add(Me.lblAMP05)
        Me.gpb_batt05.Controls.Add(Me.Label25)
        Me.gpb_batt05.Controls.Add(Me.lblVOLT05)
        Me.gpb_batt05.Controls.Add(Me.Label28)
        Me.gpb_batt05.Controls.Add(Me.PictureBox5)
        Me.gpb_batt05.Controls.Add(Me.lbl_STATUS05)
        resources.ApplyResources(Me.gpb_batt05, "gpb_batt05")
        Me.gpb_batt05.Name = "gpb_batt05"
        Me.gpb_batt05.TabStop = False
        '
        'lblSOC05
        '
        resources.ApplyResources(Me.lblSOC05, "lblSOC05")
        Me.lblSOC05.Name = "lblSOC05"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'lblAMP05
        '
        resources.ApplyResources(Me.lblAMP05, "lblAMP05")
        Me.lblAMP05.Name = "lblAMP05"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'lblVOLT05
        '
        resources.ApplyResources(Me.lblVOLT05, "lblVOLT05")
        Me.lblVOLT05.Name = "lblVOLT05"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'lbl_STATUS05
        '
        resources.ApplyResources(Me.lbl_STATUS05, "lbl_STATUS05")
        Me.lbl_STATUS05.Name = "lbl_STATUS05"
        '
        'gpb_batt06
        '
        Me.gpb_batt06.Controls.Add(Me.lblSOC06)
        Me.gpb_batt06.Controls.Add(Me.Label30)
        Me.gpb_batt06.Controls.Add(Me.lblAMP06)
        Me.gpb_batt06.Controls.Add(Me.Label32)
        Me.gpb_batt06.Controls.Add(Me.lblVOLT06)
        Me.gpb_batt06.Controls.Add(Me.Label34)
        Me.gpb_batt06.Controls.Add(Me.PictureBox7)
        Me.gpb_batt06.Controls.Add(Me.lbl_STATUS06)
        resources.ApplyResources(Me.gpb_batt06, "gpb_batt06")
        Me.gpb_batt06.Name = "gpb_batt06"
        Me.gpb_batt06.TabStop = False
        '
        'lblSOC06
        '
        resources.ApplyResources(Me.lblSOC06, "lblSOC06")
        Me.lblSOC06.Name = "lblSOC06"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'lblAMP06
        '
        resources.ApplyResources(Me.lblAMP06, "lblAMP06")
        Me.lblAMP06.Name = "lblAMP06"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'lblVOLT06
        '
        resources.ApplyResources(Me.lblVOLT06, "lblVOLT06")
        Me.lblVOLT06.Name = "lblVOLT06"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'lbl_STATUS06
        '
        resources.ApplyResources(Me.lbl_STATUS06, "lbl_STATUS06")
        Me.lbl_STATUS06.Name = "lbl_STATUS06"
        '
        'gpb_batt07
        '
        Me.gpb_batt07.Controls.Add(Me.lblSOC07)
        Me.gpb_batt07.Controls.Add(Me.Label36)
        Me.gpb_batt07.Controls.Add(Me.lblAMP07)
        Me.gpb_batt07.Controls.Add(Me.Label38)
        Me.gpb_batt07.Controls.Add(Me.lblVOLT07)
        Me.gpb_batt07.Controls.Add(Me.Label40)
        Me.gpb_batt07.Controls.Add(Me.PictureBox8)
        Me.gpb_batt07.Controls.Add(Me.lbl_STATUS07)
        resources.ApplyResources(Me.gpb_batt07, "gpb_batt07")
        Me.gpb_batt07.Name = "gpb_batt07"
        Me.gpb_batt07.TabStop = False
        '
        'lblSOC07
        '
        resources.ApplyResources(Me.lblSOC07, "lblSOC07")
        Me.lblSOC07.Name = "lblSOC07"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'lblAMP07
        '
        resources.ApplyResources(Me.lblAMP07, "lblAMP07")
        Me.lblAMP07.Name = "lblAMP07"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'lblVOLT07
        '
        resources.ApplyResources(Me.lblVOLT07, "lblVOLT07")
        Me.lblVOLT07.Name = "lblVOLT07"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'lbl_STATUS07
        '
        resources.ApplyResources(Me.lbl_STATUS07, "lbl_STATUS07")
        Me.lbl_STATUS07.Name = "lbl_STATUS07"
        '
        'gpb_batt08
        '
        Me.gpb_batt08.Controls.Add(Me.lblSOC08)
        Me.gpb_batt08.Controls.Add(Me.Label42)
        Me.gpb_batt08.Controls.Add(Me.lblAMP08)
        Me.gpb_batt08.Controls.Add(Me.Label44)
        Me.gpb_batt08.Controls.Add(Me.lblVOLT08)
        Me.gpb_batt08.Controls.Add(Me.Label46)
        Me.gpb_batt08.Controls.Add(Me.PictureBox9)
        Me.gpb_batt08.Controls.Add(Me.lbl_STATUS08)
        resources.ApplyResources(Me.gpb_batt08, "gpb_batt08")
        Me.gpb_batt08.Name = "gpb_batt08"
        Me.gpb_batt08.TabStop = False
        '
        'lblSOC08
        '
        resources.ApplyResources(Me.lblSOC08, "lblSOC08")
        Me.lblSOC08.Name = "lblSOC08"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'lblAMP08
        '
        resources.ApplyResources(Me.lblAMP08, "lblAMP08")
        Me.lblAMP08.Name = "lblAMP08"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'lblVOLT08
        '
        resources.ApplyResources(Me.lblVOLT08, "lblVOLT08")
        Me.lblVOLT08.Name = "lblVOLT08"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'lbl_STATUS08
        '
        resources.ApplyResources(Me.lbl_STATUS08, "lbl_STATUS08")
        Me.lbl_STATUS08.Name = "lbl_STATUS08"
        '
        'lblOrarioPYL
        '
        resources.ApplyResources(Me.lblOrarioPYL, "lblOrarioPYL")
        Me.lblOrarioPYL.Name = "lblOrarioPYL"
        '
        'TimerPYL_AGGIORNA_GRAFICA
        '
        '
        'TimerPYL_Lamp
        '
        '
        'shpPYLRunning
        '
        Me.shpPYLRunning.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpPYLRunning, "shpPYLRunning")
        Me.shpPYLRunning.Name = "shpPYLRunning"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPYLRunning})
        Me.ShapeContainer1.TabStop = False
        '
        'MSCommPYL
        '
        '
        'lblPYL_ERROR
        '
        resources.ApplyResources(Me.lblPYL_ERROR, "lblPYL_ERROR")
        Me.lblPYL_ERROR.ForeColor = System.Drawing.Color.Red
        Me.lblPYL_ERROR.Name = "lblPYL_ERROR"
        '
        'gpb_batt00
        '
        resources.ApplyResources(Me.gpb_batt00, "gpb_batt00")
        Me.gpb_batt00.Name = "gpb_batt00"
        Me.gpb_batt00.TabStop = False
        '
        'frmPYLONTECH
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.gpb_batt00)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lblPYL_ERROR)
        Me.Controls.Add(Me.lblOrarioPYL)
        Me.Controls.Add(Me.gpb_batt08)
        Me.Controls.Add(Me.gpb_batt07)
        Me.Controls.Add(Me.gpb_batt06)
        Me.Controls.Add(Me.gpb_batt05)
        Me.Controls.Add(Me.gpb_batt04)
        Me.Controls.Add(Me.gpb_batt03)
        Me.Controls.Add(Me.gpb_batt02)
        Me.Controls.Add(Me.gpb_batt01)
        Me.Controls.Add(Me.gpbPYLINFO)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmPYLONTECH"
        Me.gpbPYLINFO.ResumeLayout(False)
        Me.gpbPYLINFO.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPYL_CURR_SCAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPYL_CURR_CAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbPYL_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt01.ResumeLayout(False)
        Me.gpb_batt01.PerformLayout()
        Me.gpb_batt02.ResumeLayout(False)
        Me.gpb_batt02.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt03.ResumeLayout(False)
        Me.gpb_batt03.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt04.ResumeLayout(False)
        Me.gpb_batt04.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt05.ResumeLayout(False)
        Me.gpb_batt05.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt06.ResumeLayout(False)
        Me.gpb_batt06.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt07.ResumeLayout(False)
        Me.gpb_batt07.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpb_batt08.ResumeLayout(False)
        Me.gpb_batt08.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gpbPYLINFO As System.Windows.Forms.GroupBox
    Friend WithEvents lblPYL_SYSTEM As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPYL_SOC As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents pcbPYL_01 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS01 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT01 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt01 As System.Windows.Forms.GroupBox
    Friend WithEvents gpb_batt02 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS02 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt03 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS03 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt04 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS04 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt05 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS05 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt06 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS06 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt07 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS07 As System.Windows.Forms.Label
    Friend WithEvents gpb_batt08 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_STATUS08 As System.Windows.Forms.Label
    Friend WithEvents lblAMP01 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSOC01 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSOC02 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblAMP02 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT02 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblSOC03 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAMP03 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT03 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblSOC04 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblAMP04 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT04 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblSOC05 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblAMP05 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT05 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblSOC06 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblAMP06 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT06 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblSOC07 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblAMP07 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT07 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblSOC08 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblAMP08 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblVOLT08 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblOrarioPYL As System.Windows.Forms.Label
    Friend WithEvents TimerPYL_AGGIORNA_GRAFICA As System.Windows.Forms.Timer
    Friend WithEvents TimerPYL_Lamp As System.Windows.Forms.Timer
    Friend WithEvents shpPYLRunning As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents MSCommPYL As System.IO.Ports.SerialPort
    Friend WithEvents lblPYL_ERROR As System.Windows.Forms.Label
    Friend WithEvents lblSOC01_old As System.Windows.Forms.Label
    Friend WithEvents gpb_batt00 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPYL_SYSTEMVOLT As System.Windows.Forms.Label
    Friend WithEvents lblPYL_SYSTEMCURR As System.Windows.Forms.Label
    Friend WithEvents pcbPYL_CURR_SCAR As System.Windows.Forms.PictureBox
    Friend WithEvents pcbPYL_CURR_CAR As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox

End Class
