Partial Class frmBMV702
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpBMVRunningA = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpBMVRunningB = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.lblOrarioBMV = New System.Windows.Forms.Label()
        Me.lblBMV_Com = New System.Windows.Forms.Label()
        Me.lblB1_BMV = New System.Windows.Forms.Label()
        Me.lblB1_FW = New System.Windows.Forms.Label()
        Me.btnBMV_Num_Graf = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblSpiaAllarmeAvvenutoBMV = New System.Windows.Forms.Label()
        Me.pctVictron = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAttendere = New System.Windows.Forms.Label()
        Me.pnlBMV_Num = New System.Windows.Forms.Panel()
        Me.gpbGenerale = New System.Windows.Forms.GroupBox()
        Me.lblB1_V_Text = New System.Windows.Forms.Label()
        Me.lblB1_V = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVmenoVM_Text = New System.Windows.Forms.Label()
        Me.lblVmenoVM = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblB1_VM_Text = New System.Windows.Forms.Label()
        Me.lblB1_VM = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblB1_I_Text = New System.Windows.Forms.Label()
        Me.lblB1_I = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblB1_P_Text = New System.Windows.Forms.Label()
        Me.lblB1_P = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblB1_CE_Text = New System.Windows.Forms.Label()
        Me.lblB1_CE = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblB1_SOC_Text = New System.Windows.Forms.Label()
        Me.lblB1_SOC = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblB1_TTG_Text = New System.Windows.Forms.Label()
        Me.lblB1_TTG = New System.Windows.Forms.Label()
        Me.lblB1_TTG_Unit = New System.Windows.Forms.Label()
        Me.gpbDMV = New System.Windows.Forms.GroupBox()
        Me.lblB1_DM_Text = New System.Windows.Forms.Label()
        Me.lblB1_DM = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDMV_Text = New System.Windows.Forms.Label()
        Me.lblDMV = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gpbBatteriaTensione = New System.Windows.Forms.GroupBox()
        Me.lblB2_H7_Text = New System.Windows.Forms.Label()
        Me.lblB2_H7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblB2_H8_Text = New System.Windows.Forms.Label()
        Me.lblB2_H8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblB2_H15_Text = New System.Windows.Forms.Label()
        Me.lblB2_H15 = New System.Windows.Forms.Label()
        Me.lblB2_H16_Text = New System.Windows.Forms.Label()
        Me.lblB2_H16 = New System.Windows.Forms.Label()
        Me.gpbBatteriaScarica = New System.Windows.Forms.GroupBox()
        Me.lblB2_H1_Text = New System.Windows.Forms.Label()
        Me.lblB2_H1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblB2_H2_Text = New System.Windows.Forms.Label()
        Me.lblB2_H2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblB2_H3_Text = New System.Windows.Forms.Label()
        Me.lblB2_H3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblB2_H6_Text = New System.Windows.Forms.Label()
        Me.lblB2_H6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gpbBatteriaCarica = New System.Windows.Forms.GroupBox()
        Me.lblB2_H4_Text = New System.Windows.Forms.Label()
        Me.lblB2_H4 = New System.Windows.Forms.Label()
        Me.lblB2_H5_Text = New System.Windows.Forms.Label()
        Me.lblB2_H5 = New System.Windows.Forms.Label()
        Me.lblB2_H9_Text = New System.Windows.Forms.Label()
        Me.lblB2_H9 = New System.Windows.Forms.Label()
        Me.lblB2_H9_Unit = New System.Windows.Forms.Label()
        Me.lblB2_H10_Text = New System.Windows.Forms.Label()
        Me.lblB2_H10 = New System.Windows.Forms.Label()
        Me.gpbBatteriaEnergia = New System.Windows.Forms.GroupBox()
        Me.lblB2_H17_Text = New System.Windows.Forms.Label()
        Me.lblB2_H17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblB2_H18_Text = New System.Windows.Forms.Label()
        Me.lblB2_H18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.gpbAllarmiTensione = New System.Windows.Forms.GroupBox()
        Me.lblB2_H11_Text = New System.Windows.Forms.Label()
        Me.lblB2_H11 = New System.Windows.Forms.Label()
        Me.lblB2_H12_Text = New System.Windows.Forms.Label()
        Me.lblB2_H12 = New System.Windows.Forms.Label()
        Me.lblB2_H13_Text = New System.Windows.Forms.Label()
        Me.lblB2_H13 = New System.Windows.Forms.Label()
        Me.lblB2_H14_Text = New System.Windows.Forms.Label()
        Me.lblB2_H14 = New System.Windows.Forms.Label()
        Me.gpbAltreStatistiche = New System.Windows.Forms.GroupBox()
        Me.lblB1_Alarm_Text = New System.Windows.Forms.Label()
        Me.lblB1_Alarm = New System.Windows.Forms.Label()
        Me.lblB1_Relay_Text = New System.Windows.Forms.Label()
        Me.lblB1_Relay = New System.Windows.Forms.Label()
        Me.pnlBMV_Graf = New System.Windows.Forms.Panel()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblB1_V_bis = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblVmenoVM_bis = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblB1_VM_bis = New System.Windows.Forms.Label()
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblDMV_bis = New System.Windows.Forms.Label()
        Me.lblB1_DM_bis = New System.Windows.Forms.Label()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblB1_I_Scarica_Text_bis = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblB1_I_bis = New System.Windows.Forms.Label()
        Me.lblB1_SOC_bis = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblB1_P_bis = New System.Windows.Forms.Label()
        Me.pctB1_I_Carica = New System.Windows.Forms.PictureBox()
        Me.pctB1_I_Scarica = New System.Windows.Forms.PictureBox()
        Me.pctB1_I_Zero = New System.Windows.Forms.PictureBox()
        Me.pcbSocVerde = New System.Windows.Forms.PictureBox()
        Me.pcbSocGiallo = New System.Windows.Forms.PictureBox()
        Me.pcbSocRosso = New System.Windows.Forms.PictureBox()
        Me.pcbSocBlue = New System.Windows.Forms.PictureBox()
        Me.lnsRegDnRi_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pctAutonomia = New System.Windows.Forms.PictureBox()
        Me.lblAutonomia_Text_bis = New System.Windows.Forms.Label()
        Me.lblB1_TTG_bis_d = New System.Windows.Forms.Label()
        Me.lblB1_TTG_bis_d_Unit = New System.Windows.Forms.Label()
        Me.lblB1_TTG_bis_h = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.pctB2_H9 = New System.Windows.Forms.PictureBox()
        Me.lblB2_H9_Text_bis = New System.Windows.Forms.Label()
        Me.pnlH9 = New System.Windows.Forms.Panel()
        Me.lblB2_H9_bis_d = New System.Windows.Forms.Label()
        Me.lblB2_H9_bis_d_label = New System.Windows.Forms.Label()
        Me.lblB2_H9_bis_h = New System.Windows.Forms.Label()
        Me.lblB2_H9_bis_h_label = New System.Windows.Forms.Label()
        Me.lblB2_H9_bis_m = New System.Windows.Forms.Label()
        Me.lblB2_H9_bis_m_label = New System.Windows.Forms.Label()
        Me.pctB1_CE = New System.Windows.Forms.PictureBox()
        Me.lblB1_CE_Text_bis = New System.Windows.Forms.Label()
        Me.lblB1_CE_bis = New System.Windows.Forms.Label()
        Me.pctB2_H2 = New System.Windows.Forms.PictureBox()
        Me.lblB2_H2_Text_bis = New System.Windows.Forms.Label()
        Me.lblB2_H2_bis = New System.Windows.Forms.Label()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblB1_AlarmON_Text_bis = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pcbB1_AlarmOFF = New System.Windows.Forms.PictureBox()
        Me.pcbB1_AlarmON = New System.Windows.Forms.PictureBox()
        Me.pcbB1_RelayOFF = New System.Windows.Forms.PictureBox()
        Me.pcbB1_RelayON = New System.Windows.Forms.PictureBox()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.pctScudoSogliaC = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.btnGo2 = New System.Windows.Forms.Button()
        Me.btnGo3 = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.cmdTornaMainDaSetup = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.txtDatiInOutBMV = New System.Windows.Forms.TextBox()
        Me.lblElapsed = New System.Windows.Forms.Label()
        Me.lblQPIGS_14_TreRegolatoriA = New System.Windows.Forms.Label()
        Me.MSCommBMV = New System.IO.Ports.SerialPort(Me.components)
        Me.TimerBMV_DECODIFICA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBMV_LampA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBMV_LampB = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlBMV_Num.SuspendLayout()
        Me.gpbGenerale.SuspendLayout()
        Me.gpbDMV.SuspendLayout()
        Me.gpbBatteriaTensione.SuspendLayout()
        Me.gpbBatteriaScarica.SuspendLayout()
        Me.gpbBatteriaCarica.SuspendLayout()
        Me.gpbBatteriaEnergia.SuspendLayout()
        Me.gpbAllarmiTensione.SuspendLayout()
        Me.gpbAltreStatistiche.SuspendLayout()
        Me.pnlBMV_Graf.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlH9.SuspendLayout()
        CType(Me.pctVictron, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB1_I_Carica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB1_I_Scarica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB1_I_Zero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbSocVerde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbSocGiallo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbSocRosso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbSocBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAutonomia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB2_H9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB1_CE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctB2_H2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbB1_AlarmOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbB1_AlarmON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbB1_RelayOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbB1_RelayON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpBMVRunningA, Me.shpBMVRunningB})
        Me.ShapeContainer1.Size = New System.Drawing.Size(250, 620)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpBMVRunningA
        '
        Me.shpBMVRunningA.BorderColor = System.Drawing.Color.Purple
        Me.shpBMVRunningA.FillColor = System.Drawing.Color.Lavender
        Me.shpBMVRunningA.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpBMVRunningA.Location = New System.Drawing.Point(4, 3)
        Me.shpBMVRunningA.Name = "shpBMVRunningA"
        Me.shpBMVRunningA.Size = New System.Drawing.Size(10, 10)
        '
        'shpBMVRunningB
        '
        Me.shpBMVRunningB.BorderColor = System.Drawing.Color.Purple
        Me.shpBMVRunningB.FillColor = System.Drawing.Color.Lavender
        Me.shpBMVRunningB.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpBMVRunningB.Location = New System.Drawing.Point(17, 3)
        Me.shpBMVRunningB.Name = "shpBMVRunningB"
        Me.shpBMVRunningB.Size = New System.Drawing.Size(10, 10)
        '
        'lblOrarioBMV
        '
        Me.lblOrarioBMV.ForeColor = System.Drawing.Color.Navy
        Me.lblOrarioBMV.Location = New System.Drawing.Point(30, 1)
        Me.lblOrarioBMV.Name = "lblOrarioBMV"
        Me.lblOrarioBMV.Size = New System.Drawing.Size(36, 13)
        Me.lblOrarioBMV.TabIndex = 0
        Me.lblOrarioBMV.Text = "00:00"
        '
        'lblBMV_Com
        '
        Me.lblBMV_Com.ForeColor = System.Drawing.Color.Navy
        Me.lblBMV_Com.Location = New System.Drawing.Point(68, 1)
        Me.lblBMV_Com.Name = "lblBMV_Com"
        Me.lblBMV_Com.Size = New System.Drawing.Size(46, 13)
        Me.lblBMV_Com.TabIndex = 1
        Me.lblBMV_Com.Text = "COM"
        '
        'lblB1_BMV
        '
        Me.lblB1_BMV.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_BMV.Location = New System.Drawing.Point(116, 1)
        Me.lblB1_BMV.Name = "lblB1_BMV"
        Me.lblB1_BMV.Size = New System.Drawing.Size(62, 13)
        Me.lblB1_BMV.TabIndex = 2
        Me.lblB1_BMV.Text = "BMV"
        '
        'lblB1_FW
        '
        Me.lblB1_FW.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_FW.Location = New System.Drawing.Point(180, 1)
        Me.lblB1_FW.Name = "lblB1_FW"
        Me.lblB1_FW.Size = New System.Drawing.Size(66, 13)
        Me.lblB1_FW.TabIndex = 3
        Me.lblB1_FW.Text = "Ver."
        '
        'btnBMV_Num_Graf
        '
        Me.btnBMV_Num_Graf.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.btnBMV_Num_Graf.Location = New System.Drawing.Point(2, 14)
        Me.btnBMV_Num_Graf.Name = "btnBMV_Num_Graf"
        Me.btnBMV_Num_Graf.Size = New System.Drawing.Size(60, 20)
        Me.btnBMV_Num_Graf.TabIndex = 4
        Me.btnBMV_Num_Graf.Text = "Grafica"
        Me.btnBMV_Num_Graf.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Button1.Location = New System.Drawing.Point(64, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 20)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Start/Stop"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Button2.Location = New System.Drawing.Point(132, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(34, 20)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "HEX"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblSpiaAllarmeAvvenutoBMV
        '
        Me.lblSpiaAllarmeAvvenutoBMV.BackColor = System.Drawing.Color.Red
        Me.lblSpiaAllarmeAvvenutoBMV.ForeColor = System.Drawing.Color.White
        Me.lblSpiaAllarmeAvvenutoBMV.Location = New System.Drawing.Point(168, 16)
        Me.lblSpiaAllarmeAvvenutoBMV.Name = "lblSpiaAllarmeAvvenutoBMV"
        Me.lblSpiaAllarmeAvvenutoBMV.Size = New System.Drawing.Size(26, 16)
        Me.lblSpiaAllarmeAvvenutoBMV.TabIndex = 7
        Me.lblSpiaAllarmeAvvenutoBMV.Text = "ALL."
        Me.lblSpiaAllarmeAvvenutoBMV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pctVictron
        '
        Me.pctVictron.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctVictron.Location = New System.Drawing.Point(196, 15)
        Me.pctVictron.Name = "pctVictron"
        Me.pctVictron.Size = New System.Drawing.Size(50, 18)
        Me.pctVictron.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(3, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 1)
        Me.Panel1.TabIndex = 8
        '
        'lblAttendere
        '
        Me.lblAttendere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold)
        Me.lblAttendere.ForeColor = System.Drawing.Color.Navy
        Me.lblAttendere.Location = New System.Drawing.Point(25, 164)
        Me.lblAttendere.Name = "lblAttendere"
        Me.lblAttendere.Size = New System.Drawing.Size(200, 40)
        Me.lblAttendere.TabIndex = 9
        Me.lblAttendere.Text = "... Attendere ..."
        Me.lblAttendere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBMV_Num
        '
        Me.pnlBMV_Num.Controls.Add(Me.gpbAltreStatistiche)
        Me.pnlBMV_Num.Controls.Add(Me.gpbAllarmiTensione)
        Me.pnlBMV_Num.Controls.Add(Me.gpbBatteriaEnergia)
        Me.pnlBMV_Num.Controls.Add(Me.gpbBatteriaCarica)
        Me.pnlBMV_Num.Controls.Add(Me.gpbBatteriaScarica)
        Me.pnlBMV_Num.Controls.Add(Me.gpbBatteriaTensione)
        Me.pnlBMV_Num.Controls.Add(Me.gpbDMV)
        Me.pnlBMV_Num.Controls.Add(Me.gpbGenerale)
        Me.pnlBMV_Num.Location = New System.Drawing.Point(3, 35)
        Me.pnlBMV_Num.Name = "pnlBMV_Num"
        Me.pnlBMV_Num.Size = New System.Drawing.Size(244, 582)
        Me.pnlBMV_Num.TabIndex = 10
        '
        'gpbGenerale
        '
        Me.gpbGenerale.Controls.Add(Me.lblB1_TTG_Unit)
        Me.gpbGenerale.Controls.Add(Me.lblB1_TTG)
        Me.gpbGenerale.Controls.Add(Me.lblB1_TTG_Text)
        Me.gpbGenerale.Controls.Add(Me.Label11)
        Me.gpbGenerale.Controls.Add(Me.lblB1_SOC)
        Me.gpbGenerale.Controls.Add(Me.lblB1_SOC_Text)
        Me.gpbGenerale.Controls.Add(Me.Label10)
        Me.gpbGenerale.Controls.Add(Me.lblB1_CE)
        Me.gpbGenerale.Controls.Add(Me.lblB1_CE_Text)
        Me.gpbGenerale.Controls.Add(Me.Label6)
        Me.gpbGenerale.Controls.Add(Me.lblB1_P)
        Me.gpbGenerale.Controls.Add(Me.lblB1_P_Text)
        Me.gpbGenerale.Controls.Add(Me.Label5)
        Me.gpbGenerale.Controls.Add(Me.lblB1_I)
        Me.gpbGenerale.Controls.Add(Me.lblB1_I_Text)
        Me.gpbGenerale.Controls.Add(Me.Label4)
        Me.gpbGenerale.Controls.Add(Me.lblB1_VM)
        Me.gpbGenerale.Controls.Add(Me.lblB1_VM_Text)
        Me.gpbGenerale.Controls.Add(Me.Label2)
        Me.gpbGenerale.Controls.Add(Me.lblVmenoVM)
        Me.gpbGenerale.Controls.Add(Me.lblVmenoVM_Text)
        Me.gpbGenerale.Controls.Add(Me.Label1)
        Me.gpbGenerale.Controls.Add(Me.lblB1_V)
        Me.gpbGenerale.Controls.Add(Me.lblB1_V_Text)
        Me.gpbGenerale.ForeColor = System.Drawing.Color.Navy
        Me.gpbGenerale.Location = New System.Drawing.Point(3, 0)
        Me.gpbGenerale.Name = "gpbGenerale"
        Me.gpbGenerale.Size = New System.Drawing.Size(238, 128)
        Me.gpbGenerale.TabStop = False
        Me.gpbGenerale.Text = " GENERALE "
        '
        'lblB1_V_Text
        '
        Me.lblB1_V_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB1_V_Text.Name = "lblB1_V_Text"
        Me.lblB1_V_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_V_Text.TabIndex = 11
        Me.lblB1_V_Text.Text = "Tensione batteria"
        '
        'lblB1_V
        '
        Me.lblB1_V.Location = New System.Drawing.Point(146, 13)
        Me.lblB1_V.Name = "lblB1_V"
        Me.lblB1_V.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_V.TabIndex = 12
        Me.lblB1_V.Text = "0"
        Me.lblB1_V.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(198, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "V"
        '
        'lblVmenoVM_Text
        '
        Me.lblVmenoVM_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblVmenoVM_Text.Name = "lblVmenoVM_Text"
        Me.lblVmenoVM_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblVmenoVM_Text.TabIndex = 14
        Me.lblVmenoVM_Text.Text = "Primo Banco"
        '
        'lblVmenoVM
        '
        Me.lblVmenoVM.Location = New System.Drawing.Point(146, 27)
        Me.lblVmenoVM.Name = "lblVmenoVM"
        Me.lblVmenoVM.Size = New System.Drawing.Size(50, 13)
        Me.lblVmenoVM.TabIndex = 15
        Me.lblVmenoVM.Text = "0"
        Me.lblVmenoVM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(198, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "V"
        '
        'lblB1_VM_Text
        '
        Me.lblB1_VM_Text.Location = New System.Drawing.Point(4, 41)
        Me.lblB1_VM_Text.Name = "lblB1_VM_Text"
        Me.lblB1_VM_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_VM_Text.TabIndex = 17
        Me.lblB1_VM_Text.Text = "Secondo Banco"
        '
        'lblB1_VM
        '
        Me.lblB1_VM.Location = New System.Drawing.Point(146, 41)
        Me.lblB1_VM.Name = "lblB1_VM"
        Me.lblB1_VM.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_VM.TabIndex = 18
        Me.lblB1_VM.Text = "0"
        Me.lblB1_VM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(198, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "V"
        '
        'lblB1_I_Text
        '
        Me.lblB1_I_Text.Location = New System.Drawing.Point(4, 55)
        Me.lblB1_I_Text.Name = "lblB1_I_Text"
        Me.lblB1_I_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_I_Text.TabIndex = 20
        Me.lblB1_I_Text.Text = "Corrente"
        '
        'lblB1_I
        '
        Me.lblB1_I.Location = New System.Drawing.Point(146, 55)
        Me.lblB1_I.Name = "lblB1_I"
        Me.lblB1_I.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_I.TabIndex = 21
        Me.lblB1_I.Text = "0"
        Me.lblB1_I.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(198, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "A"
        '
        'lblB1_P_Text
        '
        Me.lblB1_P_Text.Location = New System.Drawing.Point(4, 69)
        Me.lblB1_P_Text.Name = "lblB1_P_Text"
        Me.lblB1_P_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_P_Text.TabIndex = 23
        Me.lblB1_P_Text.Text = "Potenza istantanea"
        '
        'lblB1_P
        '
        Me.lblB1_P.Location = New System.Drawing.Point(146, 69)
        Me.lblB1_P.Name = "lblB1_P"
        Me.lblB1_P.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_P.TabIndex = 24
        Me.lblB1_P.Text = "0"
        Me.lblB1_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(198, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "W"
        '
        'lblB1_CE_Text
        '
        Me.lblB1_CE_Text.Location = New System.Drawing.Point(4, 83)
        Me.lblB1_CE_Text.Name = "lblB1_CE_Text"
        Me.lblB1_CE_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_CE_Text.TabIndex = 26
        Me.lblB1_CE_Text.Text = "Energia consumata"
        '
        'lblB1_CE
        '
        Me.lblB1_CE.Location = New System.Drawing.Point(146, 83)
        Me.lblB1_CE.Name = "lblB1_CE"
        Me.lblB1_CE.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_CE.TabIndex = 27
        Me.lblB1_CE.Text = "0"
        Me.lblB1_CE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(198, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Ah"
        '
        'lblB1_SOC_Text
        '
        Me.lblB1_SOC_Text.Location = New System.Drawing.Point(4, 97)
        Me.lblB1_SOC_Text.Name = "lblB1_SOC_Text"
        Me.lblB1_SOC_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_SOC_Text.TabIndex = 29
        Me.lblB1_SOC_Text.Text = "Stato di carica"
        '
        'lblB1_SOC
        '
        Me.lblB1_SOC.Location = New System.Drawing.Point(146, 97)
        Me.lblB1_SOC.Name = "lblB1_SOC"
        Me.lblB1_SOC.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_SOC.TabIndex = 30
        Me.lblB1_SOC.Text = "0"
        Me.lblB1_SOC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(198, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "%"
        '
        'lblB1_TTG_Text
        '
        Me.lblB1_TTG_Text.Location = New System.Drawing.Point(4, 111)
        Me.lblB1_TTG_Text.Name = "lblB1_TTG_Text"
        Me.lblB1_TTG_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_TTG_Text.TabIndex = 32
        Me.lblB1_TTG_Text.Text = "Autonomia"
        '
        'lblB1_TTG
        '
        Me.lblB1_TTG.Location = New System.Drawing.Point(146, 111)
        Me.lblB1_TTG.Name = "lblB1_TTG"
        Me.lblB1_TTG.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_TTG.TabIndex = 33
        Me.lblB1_TTG.Text = "0"
        Me.lblB1_TTG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB1_TTG_Unit
        '
        Me.lblB1_TTG_Unit.Location = New System.Drawing.Point(198, 111)
        Me.lblB1_TTG_Unit.Name = "lblB1_TTG_Unit"
        Me.lblB1_TTG_Unit.Size = New System.Drawing.Size(36, 13)
        Me.lblB1_TTG_Unit.TabIndex = 34
        Me.lblB1_TTG_Unit.Text = "g:h"
        '
        'gpbDMV
        '
        Me.gpbDMV.Controls.Add(Me.Label16)
        Me.gpbDMV.Controls.Add(Me.lblDMV)
        Me.gpbDMV.Controls.Add(Me.lblDMV_Text)
        Me.gpbDMV.Controls.Add(Me.Label8)
        Me.gpbDMV.Controls.Add(Me.lblB1_DM)
        Me.gpbDMV.Controls.Add(Me.lblB1_DM_Text)
        Me.gpbDMV.ForeColor = System.Drawing.Color.Navy
        Me.gpbDMV.Location = New System.Drawing.Point(3, 130)
        Me.gpbDMV.Name = "gpbDMV"
        Me.gpbDMV.Size = New System.Drawing.Size(238, 44)
        Me.gpbDMV.TabStop = False
        Me.gpbDMV.Text = " GEMINUS - PUNTO MEDIO "
        '
        'lblB1_DM_Text
        '
        Me.lblB1_DM_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB1_DM_Text.Name = "lblB1_DM_Text"
        Me.lblB1_DM_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_DM_Text.TabIndex = 35
        Me.lblB1_DM_Text.Text = "Differenza"
        '
        'lblB1_DM
        '
        Me.lblB1_DM.Location = New System.Drawing.Point(146, 13)
        Me.lblB1_DM.Name = "lblB1_DM"
        Me.lblB1_DM.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_DM.TabIndex = 36
        Me.lblB1_DM.Text = "0"
        Me.lblB1_DM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(198, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "%"
        '
        'lblDMV_Text
        '
        Me.lblDMV_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblDMV_Text.Name = "lblDMV_Text"
        Me.lblDMV_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblDMV_Text.TabIndex = 38
        Me.lblDMV_Text.Text = "Differenza"
        '
        'lblDMV
        '
        Me.lblDMV.Location = New System.Drawing.Point(146, 27)
        Me.lblDMV.Name = "lblDMV"
        Me.lblDMV.Size = New System.Drawing.Size(50, 13)
        Me.lblDMV.TabIndex = 39
        Me.lblDMV.Text = "0"
        Me.lblDMV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(198, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "V"
        '
        'gpbBatteriaTensione
        '
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H16)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H16_Text)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H15)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H15_Text)
        Me.gpbBatteriaTensione.Controls.Add(Me.Label14)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H8)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H8_Text)
        Me.gpbBatteriaTensione.Controls.Add(Me.Label13)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H7)
        Me.gpbBatteriaTensione.Controls.Add(Me.lblB2_H7_Text)
        Me.gpbBatteriaTensione.ForeColor = System.Drawing.Color.Navy
        Me.gpbBatteriaTensione.Location = New System.Drawing.Point(3, 176)
        Me.gpbBatteriaTensione.Name = "gpbBatteriaTensione"
        Me.gpbBatteriaTensione.Size = New System.Drawing.Size(238, 72)
        Me.gpbBatteriaTensione.TabStop = False
        Me.gpbBatteriaTensione.Text = " TENSIONE "
        '
        'lblB2_H7_Text
        '
        Me.lblB2_H7_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB2_H7_Text.Name = "lblB2_H7_Text"
        Me.lblB2_H7_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H7_Text.TabIndex = 41
        Me.lblB2_H7_Text.Text = "Picco Min Batteria"
        '
        'lblB2_H7
        '
        Me.lblB2_H7.Location = New System.Drawing.Point(146, 13)
        Me.lblB2_H7.Name = "lblB2_H7"
        Me.lblB2_H7.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H7.TabIndex = 42
        Me.lblB2_H7.Text = "0"
        Me.lblB2_H7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(198, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "V"
        '
        'lblB2_H8_Text
        '
        Me.lblB2_H8_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB2_H8_Text.Name = "lblB2_H8_Text"
        Me.lblB2_H8_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H8_Text.TabIndex = 44
        Me.lblB2_H8_Text.Text = "Picco Max batteria"
        '
        'lblB2_H8
        '
        Me.lblB2_H8.Location = New System.Drawing.Point(146, 27)
        Me.lblB2_H8.Name = "lblB2_H8"
        Me.lblB2_H8.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H8.TabIndex = 45
        Me.lblB2_H8.Text = "0"
        Me.lblB2_H8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(198, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "V"
        '
        'lblB2_H15_Text
        '
        Me.lblB2_H15_Text.Location = New System.Drawing.Point(4, 41)
        Me.lblB2_H15_Text.Name = "lblB2_H15_Text"
        Me.lblB2_H15_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H15_Text.TabIndex = 47
        Me.lblB2_H15_Text.Text = "Min volt batteria"
        '
        'lblB2_H15
        '
        Me.lblB2_H15.Location = New System.Drawing.Point(146, 41)
        Me.lblB2_H15.Name = "lblB2_H15"
        Me.lblB2_H15.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H15.TabIndex = 48
        Me.lblB2_H15.Text = "0"
        Me.lblB2_H15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H16_Text
        '
        Me.lblB2_H16_Text.Location = New System.Drawing.Point(4, 55)
        Me.lblB2_H16_Text.Name = "lblB2_H16_Text"
        Me.lblB2_H16_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H16_Text.TabIndex = 49
        Me.lblB2_H16_Text.Text = "Max volt batteria"
        '
        'lblB2_H16
        '
        Me.lblB2_H16.Location = New System.Drawing.Point(146, 55)
        Me.lblB2_H16.Name = "lblB2_H16"
        Me.lblB2_H16.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H16.TabIndex = 50
        Me.lblB2_H16.Text = "0"
        Me.lblB2_H16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gpbBatteriaScarica
        '
        Me.gpbBatteriaScarica.Controls.Add(Me.Label20)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H6)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H6_Text)
        Me.gpbBatteriaScarica.Controls.Add(Me.Label19)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H3)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H3_Text)
        Me.gpbBatteriaScarica.Controls.Add(Me.Label18)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H2)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H2_Text)
        Me.gpbBatteriaScarica.Controls.Add(Me.Label17)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H1)
        Me.gpbBatteriaScarica.Controls.Add(Me.lblB2_H1_Text)
        Me.gpbBatteriaScarica.ForeColor = System.Drawing.Color.Navy
        Me.gpbBatteriaScarica.Location = New System.Drawing.Point(3, 250)
        Me.gpbBatteriaScarica.Name = "gpbBatteriaScarica"
        Me.gpbBatteriaScarica.Size = New System.Drawing.Size(238, 72)
        Me.gpbBatteriaScarica.TabStop = False
        Me.gpbBatteriaScarica.Text = " SCARICA "
        '
        'lblB2_H1_Text
        '
        Me.lblB2_H1_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB2_H1_Text.Name = "lblB2_H1_Text"
        Me.lblB2_H1_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H1_Text.TabIndex = 51
        Me.lblB2_H1_Text.Text = "Scarica più profonda"
        '
        'lblB2_H1
        '
        Me.lblB2_H1.Location = New System.Drawing.Point(146, 13)
        Me.lblB2_H1.Name = "lblB2_H1"
        Me.lblB2_H1.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H1.TabIndex = 52
        Me.lblB2_H1.Text = "0"
        Me.lblB2_H1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(198, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 13)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Ah"
        '
        'lblB2_H2_Text
        '
        Me.lblB2_H2_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB2_H2_Text.Name = "lblB2_H2_Text"
        Me.lblB2_H2_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H2_Text.TabIndex = 54
        Me.lblB2_H2_Text.Text = "Ultima scarica"
        '
        'lblB2_H2
        '
        Me.lblB2_H2.Location = New System.Drawing.Point(146, 27)
        Me.lblB2_H2.Name = "lblB2_H2"
        Me.lblB2_H2.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H2.TabIndex = 55
        Me.lblB2_H2.Text = "0"
        Me.lblB2_H2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(198, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 13)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "Ah"
        '
        'lblB2_H3_Text
        '
        Me.lblB2_H3_Text.Location = New System.Drawing.Point(4, 41)
        Me.lblB2_H3_Text.Name = "lblB2_H3_Text"
        Me.lblB2_H3_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H3_Text.TabIndex = 57
        Me.lblB2_H3_Text.Text = "Ultima scarica media"
        '
        'lblB2_H3
        '
        Me.lblB2_H3.Location = New System.Drawing.Point(146, 41)
        Me.lblB2_H3.Name = "lblB2_H3"
        Me.lblB2_H3.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H3.TabIndex = 58
        Me.lblB2_H3.Text = "0"
        Me.lblB2_H3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(198, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Ah"
        '
        'lblB2_H6_Text
        '
        Me.lblB2_H6_Text.Location = New System.Drawing.Point(4, 55)
        Me.lblB2_H6_Text.Name = "lblB2_H6_Text"
        Me.lblB2_H6_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H6_Text.TabIndex = 60
        Me.lblB2_H6_Text.Text = "Ah consumati"
        '
        'lblB2_H6
        '
        Me.lblB2_H6.Location = New System.Drawing.Point(146, 55)
        Me.lblB2_H6.Name = "lblB2_H6"
        Me.lblB2_H6.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H6.TabIndex = 61
        Me.lblB2_H6.Text = "0"
        Me.lblB2_H6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(198, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "Ah"
        '
        'gpbBatteriaCarica
        '
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H10)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H10_Text)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H9_Unit)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H9)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H9_Text)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H5)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H5_Text)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H4)
        Me.gpbBatteriaCarica.Controls.Add(Me.lblB2_H4_Text)
        Me.gpbBatteriaCarica.ForeColor = System.Drawing.Color.Navy
        Me.gpbBatteriaCarica.Location = New System.Drawing.Point(3, 324)
        Me.gpbBatteriaCarica.Name = "gpbBatteriaCarica"
        Me.gpbBatteriaCarica.Size = New System.Drawing.Size(238, 72)
        Me.gpbBatteriaCarica.TabStop = False
        Me.gpbBatteriaCarica.Text = " CARICA "
        '
        'lblB2_H4_Text
        '
        Me.lblB2_H4_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB2_H4_Text.Name = "lblB2_H4_Text"
        Me.lblB2_H4_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H4_Text.TabIndex = 63
        Me.lblB2_H4_Text.Text = "Num cicli di carica"
        '
        'lblB2_H4
        '
        Me.lblB2_H4.Location = New System.Drawing.Point(146, 13)
        Me.lblB2_H4.Name = "lblB2_H4"
        Me.lblB2_H4.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H4.TabIndex = 64
        Me.lblB2_H4.Text = "0"
        Me.lblB2_H4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H5_Text
        '
        Me.lblB2_H5_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB2_H5_Text.Name = "lblB2_H5_Text"
        Me.lblB2_H5_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H5_Text.TabIndex = 65
        Me.lblB2_H5_Text.Text = "Num di scarica completa"
        '
        'lblB2_H5
        '
        Me.lblB2_H5.Location = New System.Drawing.Point(146, 27)
        Me.lblB2_H5.Name = "lblB2_H5"
        Me.lblB2_H5.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H5.TabIndex = 66
        Me.lblB2_H5.Text = "0"
        Me.lblB2_H5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H9_Text
        '
        Me.lblB2_H9_Text.Location = New System.Drawing.Point(4, 41)
        Me.lblB2_H9_Text.Name = "lblB2_H9_Text"
        Me.lblB2_H9_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H9_Text.TabIndex = 67
        Me.lblB2_H9_Text.Text = "Tempo da ult. carica"
        '
        'lblB2_H9
        '
        Me.lblB2_H9.Location = New System.Drawing.Point(146, 41)
        Me.lblB2_H9.Name = "lblB2_H9"
        Me.lblB2_H9.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H9.TabIndex = 68
        Me.lblB2_H9.Text = "0"
        Me.lblB2_H9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H9_Unit
        '
        Me.lblB2_H9_Unit.Location = New System.Drawing.Point(198, 41)
        Me.lblB2_H9_Unit.Name = "lblB2_H9_Unit"
        Me.lblB2_H9_Unit.Size = New System.Drawing.Size(36, 13)
        Me.lblB2_H9_Unit.TabIndex = 69
        Me.lblB2_H9_Unit.Text = "h:m"
        '
        'lblB2_H10_Text
        '
        Me.lblB2_H10_Text.Location = New System.Drawing.Point(4, 55)
        Me.lblB2_H10_Text.Name = "lblB2_H10_Text"
        Me.lblB2_H10_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H10_Text.TabIndex = 70
        Me.lblB2_H10_Text.Text = "Num sincronizzazioni"
        '
        'lblB2_H10
        '
        Me.lblB2_H10.Location = New System.Drawing.Point(146, 55)
        Me.lblB2_H10.Name = "lblB2_H10"
        Me.lblB2_H10.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H10.TabIndex = 71
        Me.lblB2_H10.Text = "0"
        Me.lblB2_H10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gpbBatteriaEnergia
        '
        Me.gpbBatteriaEnergia.Controls.Add(Me.Label23)
        Me.gpbBatteriaEnergia.Controls.Add(Me.lblB2_H18)
        Me.gpbBatteriaEnergia.Controls.Add(Me.lblB2_H18_Text)
        Me.gpbBatteriaEnergia.Controls.Add(Me.Label22)
        Me.gpbBatteriaEnergia.Controls.Add(Me.lblB2_H17)
        Me.gpbBatteriaEnergia.Controls.Add(Me.lblB2_H17_Text)
        Me.gpbBatteriaEnergia.ForeColor = System.Drawing.Color.Navy
        Me.gpbBatteriaEnergia.Location = New System.Drawing.Point(3, 398)
        Me.gpbBatteriaEnergia.Name = "gpbBatteriaEnergia"
        Me.gpbBatteriaEnergia.Size = New System.Drawing.Size(238, 44)
        Me.gpbBatteriaEnergia.TabStop = False
        Me.gpbBatteriaEnergia.Text = " ENERGIA "
        '
        'lblB2_H17_Text
        '
        Me.lblB2_H17_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB2_H17_Text.Name = "lblB2_H17_Text"
        Me.lblB2_H17_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H17_Text.TabIndex = 72
        Me.lblB2_H17_Text.Text = "Scarica"
        '
        'lblB2_H17
        '
        Me.lblB2_H17.Location = New System.Drawing.Point(146, 13)
        Me.lblB2_H17.Name = "lblB2_H17"
        Me.lblB2_H17.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H17.TabIndex = 73
        Me.lblB2_H17.Text = "0"
        Me.lblB2_H17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(198, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 74
        Me.Label22.Text = "kWh"
        '
        'lblB2_H18_Text
        '
        Me.lblB2_H18_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB2_H18_Text.Name = "lblB2_H18_Text"
        Me.lblB2_H18_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H18_Text.TabIndex = 75
        Me.lblB2_H18_Text.Text = "Carica"
        '
        'lblB2_H18
        '
        Me.lblB2_H18.Location = New System.Drawing.Point(146, 27)
        Me.lblB2_H18.Name = "lblB2_H18"
        Me.lblB2_H18.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H18.TabIndex = 76
        Me.lblB2_H18.Text = "0"
        Me.lblB2_H18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(198, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 77
        Me.Label23.Text = "kWh"
        '
        'gpbAllarmiTensione
        '
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H14)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H14_Text)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H13)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H13_Text)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H12)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H12_Text)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H11)
        Me.gpbAllarmiTensione.Controls.Add(Me.lblB2_H11_Text)
        Me.gpbAllarmiTensione.ForeColor = System.Drawing.Color.Navy
        Me.gpbAllarmiTensione.Location = New System.Drawing.Point(3, 444)
        Me.gpbAllarmiTensione.Name = "gpbAllarmiTensione"
        Me.gpbAllarmiTensione.Size = New System.Drawing.Size(238, 72)
        Me.gpbAllarmiTensione.TabStop = False
        Me.gpbAllarmiTensione.Text = " ALLARMI - TENSIONE "
        '
        'lblB2_H11_Text
        '
        Me.lblB2_H11_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB2_H11_Text.Name = "lblB2_H11_Text"
        Me.lblB2_H11_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H11_Text.TabIndex = 78
        Me.lblB2_H11_Text.Text = "Num allarmi batt bass"
        '
        'lblB2_H11
        '
        Me.lblB2_H11.Location = New System.Drawing.Point(146, 13)
        Me.lblB2_H11.Name = "lblB2_H11"
        Me.lblB2_H11.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H11.TabIndex = 79
        Me.lblB2_H11.Text = "0"
        Me.lblB2_H11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H12_Text
        '
        Me.lblB2_H12_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB2_H12_Text.Name = "lblB2_H12_Text"
        Me.lblB2_H12_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H12_Text.TabIndex = 80
        Me.lblB2_H12_Text.Text = "Num allarmi batt alta"
        '
        'lblB2_H12
        '
        Me.lblB2_H12.Location = New System.Drawing.Point(146, 27)
        Me.lblB2_H12.Name = "lblB2_H12"
        Me.lblB2_H12.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H12.TabIndex = 81
        Me.lblB2_H12.Text = "0"
        Me.lblB2_H12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H13_Text
        '
        Me.lblB2_H13_Text.Location = New System.Drawing.Point(4, 41)
        Me.lblB2_H13_Text.Name = "lblB2_H13_Text"
        Me.lblB2_H13_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H13_Text.TabIndex = 82
        Me.lblB2_H13_Text.Text = "Num allarmi batt bassa a"
        '
        'lblB2_H13
        '
        Me.lblB2_H13.Location = New System.Drawing.Point(146, 41)
        Me.lblB2_H13.Name = "lblB2_H13"
        Me.lblB2_H13.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H13.TabIndex = 83
        Me.lblB2_H13.Text = "0"
        Me.lblB2_H13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H14_Text
        '
        Me.lblB2_H14_Text.Location = New System.Drawing.Point(4, 55)
        Me.lblB2_H14_Text.Name = "lblB2_H14_Text"
        Me.lblB2_H14_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB2_H14_Text.TabIndex = 84
        Me.lblB2_H14_Text.Text = "Num allarmi batt alta a"
        '
        'lblB2_H14
        '
        Me.lblB2_H14.Location = New System.Drawing.Point(146, 55)
        Me.lblB2_H14.Name = "lblB2_H14"
        Me.lblB2_H14.Size = New System.Drawing.Size(50, 13)
        Me.lblB2_H14.TabIndex = 85
        Me.lblB2_H14.Text = "0"
        Me.lblB2_H14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gpbAltreStatistiche
        '
        Me.gpbAltreStatistiche.Controls.Add(Me.lblB1_Relay)
        Me.gpbAltreStatistiche.Controls.Add(Me.lblB1_Relay_Text)
        Me.gpbAltreStatistiche.Controls.Add(Me.lblB1_Alarm)
        Me.gpbAltreStatistiche.Controls.Add(Me.lblB1_Alarm_Text)
        Me.gpbAltreStatistiche.ForeColor = System.Drawing.Color.Navy
        Me.gpbAltreStatistiche.Location = New System.Drawing.Point(3, 518)
        Me.gpbAltreStatistiche.Name = "gpbAltreStatistiche"
        Me.gpbAltreStatistiche.Size = New System.Drawing.Size(238, 44)
        Me.gpbAltreStatistiche.TabStop = False
        Me.gpbAltreStatistiche.Text = " ALLARMI - SITUAZIONE "
        '
        'lblB1_Alarm_Text
        '
        Me.lblB1_Alarm_Text.Location = New System.Drawing.Point(4, 13)
        Me.lblB1_Alarm_Text.Name = "lblB1_Alarm_Text"
        Me.lblB1_Alarm_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_Alarm_Text.TabIndex = 86
        Me.lblB1_Alarm_Text.Text = "Allarme"
        '
        'lblB1_Alarm
        '
        Me.lblB1_Alarm.Location = New System.Drawing.Point(146, 13)
        Me.lblB1_Alarm.Name = "lblB1_Alarm"
        Me.lblB1_Alarm.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_Alarm.TabIndex = 87
        Me.lblB1_Alarm.Text = "OFF"
        Me.lblB1_Alarm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB1_Relay_Text
        '
        Me.lblB1_Relay_Text.Location = New System.Drawing.Point(4, 27)
        Me.lblB1_Relay_Text.Name = "lblB1_Relay_Text"
        Me.lblB1_Relay_Text.Size = New System.Drawing.Size(142, 13)
        Me.lblB1_Relay_Text.TabIndex = 88
        Me.lblB1_Relay_Text.Text = "Relè"
        '
        'lblB1_Relay
        '
        Me.lblB1_Relay.Location = New System.Drawing.Point(146, 27)
        Me.lblB1_Relay.Name = "lblB1_Relay"
        Me.lblB1_Relay.Size = New System.Drawing.Size(50, 13)
        Me.lblB1_Relay.TabIndex = 89
        Me.lblB1_Relay.Text = "OFF"
        Me.lblB1_Relay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBMV_Graf
        '
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox5)
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox3)
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox2)
        Me.pnlBMV_Graf.Controls.Add(Me.pctScudoSogliaC)
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox12)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbB1_RelayON)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbB1_RelayOFF)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbB1_AlarmON)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbB1_AlarmOFF)
        Me.pnlBMV_Graf.Controls.Add(Me.Label28)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_AlarmON_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB2_H2_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB2_H2_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB2_H2)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_CE_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_CE_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB1_CE)
        Me.pnlBMV_Graf.Controls.Add(Me.pnlH9)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB2_H9_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB2_H9)
        Me.pnlBMV_Graf.Controls.Add(Me.Label30)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_TTG_bis_h)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_TTG_bis_d_Unit)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_TTG_bis_d)
        Me.pnlBMV_Graf.Controls.Add(Me.lblAutonomia_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.pctAutonomia)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbSocBlue)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbSocRosso)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbSocGiallo)
        Me.pnlBMV_Graf.Controls.Add(Me.pcbSocVerde)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB1_I_Zero)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB1_I_Scarica)
        Me.pnlBMV_Graf.Controls.Add(Me.pctB1_I_Carica)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_P_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.Label7)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_SOC_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_I_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.Label31)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_I_Scarica_Text_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox4)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_DM_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.lblDMV_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.Label29)
        Me.pnlBMV_Graf.Controls.Add(Me.lblB1_VM_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.Label27)
        Me.pnlBMV_Graf.Controls.Add(Me.lblVmenoVM_bis)
        Me.pnlBMV_Graf.Controls.Add(Me.Label26)
        Me.pnlBMV_Graf.Controls.Add(Me.Panel2)
        Me.pnlBMV_Graf.Controls.Add(Me.PictureBox1)
        Me.pnlBMV_Graf.Controls.Add(Me.ShapeContainer2)
        Me.pnlBMV_Graf.Location = New System.Drawing.Point(3, 35)
        Me.pnlBMV_Graf.Name = "pnlBMV_Graf"
        Me.pnlBMV_Graf.Size = New System.Drawing.Size(244, 582)
        Me.pnlBMV_Graf.TabIndex = 90
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape1, Me.LineShape1, Me.lnsRegDnRi_2, Me.LineShape2, Me.LineShape3, Me.LineShape4, Me.LineShape5, Me.LineShape6, Me.LineShape7, Me.LineShape8, Me.LineShape9, Me.LineShape10, Me.LineShape11, Me.LineShape12, Me.LineShape13, Me.LineShape14, Me.LineShape15, Me.LineShape16})
        Me.ShapeContainer2.Size = New System.Drawing.Size(244, 582)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'OvalShape1
        '
        Me.OvalShape1.BorderColor = System.Drawing.Color.Navy
        Me.OvalShape1.FillColor = System.Drawing.Color.Navy
        Me.OvalShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.OvalShape1.Location = New System.Drawing.Point(8, 89)
        Me.OvalShape1.Name = "OvalShape1"
        Me.OvalShape1.Size = New System.Drawing.Size(8, 8)
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Navy
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 4
        Me.LineShape1.X2 = 239
        Me.LineShape1.Y1 = 106
        Me.LineShape1.Y2 = 106
        '
        'lnsRegDnRi_2
        '
        Me.lnsRegDnRi_2.BorderColor = System.Drawing.Color.Navy
        Me.lnsRegDnRi_2.Name = "lnsRegDnRi_2"
        Me.lnsRegDnRi_2.X1 = 150
        Me.lnsRegDnRi_2.X2 = 150
        Me.lnsRegDnRi_2.Y1 = 110
        Me.lnsRegDnRi_2.Y2 = 238
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Navy
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 4
        Me.LineShape2.X2 = 239
        Me.LineShape2.Y1 = 242
        Me.LineShape2.Y2 = 242
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Navy
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 4
        Me.LineShape3.X2 = 239
        Me.LineShape3.Y1 = 370
        Me.LineShape3.Y2 = 370
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.Navy
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 6
        Me.LineShape4.X2 = 76
        Me.LineShape4.Y1 = 396
        Me.LineShape4.Y2 = 396
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.Navy
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 76
        Me.LineShape5.X2 = 76
        Me.LineShape5.Y1 = 396
        Me.LineShape5.Y2 = 470
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.Navy
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 76
        Me.LineShape6.X2 = 6
        Me.LineShape6.Y1 = 470
        Me.LineShape6.Y2 = 470
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.Navy
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 6
        Me.LineShape7.X2 = 6
        Me.LineShape7.Y1 = 470
        Me.LineShape7.Y2 = 396
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Navy
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 169
        Me.LineShape8.X2 = 239
        Me.LineShape8.Y1 = 396
        Me.LineShape8.Y2 = 396
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.Navy
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 239
        Me.LineShape9.X2 = 239
        Me.LineShape9.Y1 = 396
        Me.LineShape9.Y2 = 470
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.Navy
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 239
        Me.LineShape10.X2 = 169
        Me.LineShape10.Y1 = 470
        Me.LineShape10.Y2 = 470
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.Navy
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 169
        Me.LineShape11.X2 = 169
        Me.LineShape11.Y1 = 470
        Me.LineShape11.Y2 = 396
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.Navy
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 4
        Me.LineShape12.X2 = 239
        Me.LineShape12.Y1 = 480
        Me.LineShape12.Y2 = 480
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 0
        Me.LineShape13.X2 = 243
        Me.LineShape13.Y1 = 0
        Me.LineShape13.Y2 = 0
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 243
        Me.LineShape14.X2 = 243
        Me.LineShape14.Y1 = 0
        Me.LineShape14.Y2 = 581
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 243
        Me.LineShape15.X2 = 0
        Me.LineShape15.Y1 = 581
        Me.LineShape15.Y2 = 581
        '
        'LineShape16
        '
        Me.LineShape16.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 0
        Me.LineShape16.X2 = 0
        Me.LineShape16.Y1 = 581
        Me.LineShape16.Y2 = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.lblB1_V_bis)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(56, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 42)
        Me.Panel2.TabIndex = 91
        '
        'lblB1_V_bis
        '
        Me.lblB1_V_bis.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold)
        Me.lblB1_V_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_V_bis.Location = New System.Drawing.Point(2, 2)
        Me.lblB1_V_bis.Name = "lblB1_V_bis"
        Me.lblB1_V_bis.Size = New System.Drawing.Size(130, 36)
        Me.lblB1_V_bis.TabIndex = 92
        Me.lblB1_V_bis.Text = "0"
        Me.lblB1_V_bis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(134, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 22)
        Me.Label24.TabIndex = 93
        Me.Label24.Text = "V"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(8, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 14)
        Me.Label26.TabIndex = 94
        Me.Label26.Text = "Primo banco"
        '
        'lblVmenoVM_bis
        '
        Me.lblVmenoVM_bis.Location = New System.Drawing.Point(120, 54)
        Me.lblVmenoVM_bis.Name = "lblVmenoVM_bis"
        Me.lblVmenoVM_bis.Size = New System.Drawing.Size(56, 14)
        Me.lblVmenoVM_bis.TabIndex = 95
        Me.lblVmenoVM_bis.Text = "0"
        Me.lblVmenoVM_bis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(8, 70)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 14)
        Me.Label27.TabIndex = 96
        Me.Label27.Text = "Secondo banco"
        '
        'lblB1_VM_bis
        '
        Me.lblB1_VM_bis.Location = New System.Drawing.Point(120, 70)
        Me.lblB1_VM_bis.Name = "lblB1_VM_bis"
        Me.lblB1_VM_bis.Size = New System.Drawing.Size(56, 14)
        Me.lblB1_VM_bis.TabIndex = 97
        Me.lblB1_VM_bis.Text = "0"
        Me.lblB1_VM_bis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(20, 86)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(98, 14)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "Punto medio"
        '
        'lblDMV_bis
        '
        Me.lblDMV_bis.Location = New System.Drawing.Point(120, 86)
        Me.lblDMV_bis.Name = "lblDMV_bis"
        Me.lblDMV_bis.Size = New System.Drawing.Size(56, 14)
        Me.lblDMV_bis.TabIndex = 99
        Me.lblDMV_bis.Text = "0 V"
        Me.lblDMV_bis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB1_DM_bis
        '
        Me.lblB1_DM_bis.Location = New System.Drawing.Point(180, 86)
        Me.lblB1_DM_bis.Name = "lblB1_DM_bis"
        Me.lblB1_DM_bis.Size = New System.Drawing.Size(56, 14)
        Me.lblB1_DM_bis.TabIndex = 100
        Me.lblB1_DM_bis.Text = "0 %"
        Me.lblB1_DM_bis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(10, 112)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox4.TabStop = False
        '
        'lblB1_I_Scarica_Text_bis
        '
        Me.lblB1_I_Scarica_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_I_Scarica_Text_bis.Location = New System.Drawing.Point(28, 112)
        Me.lblB1_I_Scarica_Text_bis.Name = "lblB1_I_Scarica_Text_bis"
        Me.lblB1_I_Scarica_Text_bis.Size = New System.Drawing.Size(112, 14)
        Me.lblB1_I_Scarica_Text_bis.TabIndex = 101
        Me.lblB1_I_Scarica_Text_bis.Text = "Corrente"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(159, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 14)
        Me.Label31.TabIndex = 102
        Me.Label31.Text = "Stato di carica"
        '
        'lblB1_I_bis
        '
        Me.lblB1_I_bis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.lblB1_I_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_I_bis.Location = New System.Drawing.Point(10, 130)
        Me.lblB1_I_bis.Name = "lblB1_I_bis"
        Me.lblB1_I_bis.Size = New System.Drawing.Size(130, 24)
        Me.lblB1_I_bis.TabIndex = 103
        Me.lblB1_I_bis.Text = "0 A"
        Me.lblB1_I_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB1_SOC_bis
        '
        Me.lblB1_SOC_bis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.lblB1_SOC_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_SOC_bis.Location = New System.Drawing.Point(159, 130)
        Me.lblB1_SOC_bis.Name = "lblB1_SOC_bis"
        Me.lblB1_SOC_bis.Size = New System.Drawing.Size(82, 24)
        Me.lblB1_SOC_bis.TabIndex = 104
        Me.lblB1_SOC_bis.Text = "0 %"
        Me.lblB1_SOC_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(10, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 14)
        Me.Label7.TabIndex = 105
        Me.Label7.Text = "Potenza"
        '
        'lblB1_P_bis
        '
        Me.lblB1_P_bis.Location = New System.Drawing.Point(72, 170)
        Me.lblB1_P_bis.Name = "lblB1_P_bis"
        Me.lblB1_P_bis.Size = New System.Drawing.Size(68, 14)
        Me.lblB1_P_bis.TabIndex = 106
        Me.lblB1_P_bis.Text = "0 W"
        Me.lblB1_P_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pctB1_I_Carica
        '
        Me.pctB1_I_Carica.BackColor = System.Drawing.Color.LimeGreen
        Me.pctB1_I_Carica.Location = New System.Drawing.Point(10, 195)
        Me.pctB1_I_Carica.Name = "pctB1_I_Carica"
        Me.pctB1_I_Carica.Size = New System.Drawing.Size(130, 40)
        Me.pctB1_I_Carica.TabStop = False
        '
        'pctB1_I_Scarica
        '
        Me.pctB1_I_Scarica.BackColor = System.Drawing.Color.Red
        Me.pctB1_I_Scarica.Location = New System.Drawing.Point(10, 195)
        Me.pctB1_I_Scarica.Name = "pctB1_I_Scarica"
        Me.pctB1_I_Scarica.Size = New System.Drawing.Size(130, 40)
        Me.pctB1_I_Scarica.TabStop = False
        '
        'pctB1_I_Zero
        '
        Me.pctB1_I_Zero.BackColor = System.Drawing.Color.Silver
        Me.pctB1_I_Zero.Location = New System.Drawing.Point(10, 195)
        Me.pctB1_I_Zero.Name = "pctB1_I_Zero"
        Me.pctB1_I_Zero.Size = New System.Drawing.Size(130, 40)
        Me.pctB1_I_Zero.TabStop = False
        '
        'pcbSocVerde
        '
        Me.pcbSocVerde.BackColor = System.Drawing.Color.LimeGreen
        Me.pcbSocVerde.Location = New System.Drawing.Point(159, 195)
        Me.pcbSocVerde.Name = "pcbSocVerde"
        Me.pcbSocVerde.Size = New System.Drawing.Size(80, 40)
        Me.pcbSocVerde.TabStop = False
        '
        'pcbSocGiallo
        '
        Me.pcbSocGiallo.BackColor = System.Drawing.Color.Gold
        Me.pcbSocGiallo.Location = New System.Drawing.Point(159, 195)
        Me.pcbSocGiallo.Name = "pcbSocGiallo"
        Me.pcbSocGiallo.Size = New System.Drawing.Size(80, 40)
        Me.pcbSocGiallo.TabStop = False
        '
        'pcbSocRosso
        '
        Me.pcbSocRosso.BackColor = System.Drawing.Color.Red
        Me.pcbSocRosso.Location = New System.Drawing.Point(159, 195)
        Me.pcbSocRosso.Name = "pcbSocRosso"
        Me.pcbSocRosso.Size = New System.Drawing.Size(80, 40)
        Me.pcbSocRosso.TabStop = False
        '
        'pcbSocBlue
        '
        Me.pcbSocBlue.BackColor = System.Drawing.Color.RoyalBlue
        Me.pcbSocBlue.Location = New System.Drawing.Point(159, 195)
        Me.pcbSocBlue.Name = "pcbSocBlue"
        Me.pcbSocBlue.Size = New System.Drawing.Size(80, 40)
        Me.pcbSocBlue.TabStop = False
        '
        'pctAutonomia
        '
        Me.pctAutonomia.Location = New System.Drawing.Point(8, 248)
        Me.pctAutonomia.Name = "pctAutonomia"
        Me.pctAutonomia.Size = New System.Drawing.Size(24, 24)
        Me.pctAutonomia.TabStop = False
        '
        'lblAutonomia_Text_bis
        '
        Me.lblAutonomia_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblAutonomia_Text_bis.Location = New System.Drawing.Point(36, 247)
        Me.lblAutonomia_Text_bis.Name = "lblAutonomia_Text_bis"
        Me.lblAutonomia_Text_bis.Size = New System.Drawing.Size(108, 26)
        Me.lblAutonomia_Text_bis.TabIndex = 107
        Me.lblAutonomia_Text_bis.Text = "Autonomia"
        Me.lblAutonomia_Text_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB1_TTG_bis_d
        '
        Me.lblB1_TTG_bis_d.Location = New System.Drawing.Point(146, 253)
        Me.lblB1_TTG_bis_d.Name = "lblB1_TTG_bis_d"
        Me.lblB1_TTG_bis_d.Size = New System.Drawing.Size(22, 14)
        Me.lblB1_TTG_bis_d.TabIndex = 108
        Me.lblB1_TTG_bis_d.Text = "00"
        Me.lblB1_TTG_bis_d.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB1_TTG_bis_d_Unit
        '
        Me.lblB1_TTG_bis_d_Unit.Location = New System.Drawing.Point(168, 253)
        Me.lblB1_TTG_bis_d_Unit.Name = "lblB1_TTG_bis_d_Unit"
        Me.lblB1_TTG_bis_d_Unit.Size = New System.Drawing.Size(14, 14)
        Me.lblB1_TTG_bis_d_Unit.TabIndex = 109
        Me.lblB1_TTG_bis_d_Unit.Text = "g"
        '
        'lblB1_TTG_bis_h
        '
        Me.lblB1_TTG_bis_h.Location = New System.Drawing.Point(182, 253)
        Me.lblB1_TTG_bis_h.Name = "lblB1_TTG_bis_h"
        Me.lblB1_TTG_bis_h.Size = New System.Drawing.Size(22, 14)
        Me.lblB1_TTG_bis_h.TabIndex = 110
        Me.lblB1_TTG_bis_h.Text = "00"
        Me.lblB1_TTG_bis_h.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(204, 253)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 14)
        Me.Label30.TabIndex = 111
        Me.Label30.Text = "h"
        '
        'pctB2_H9
        '
        Me.pctB2_H9.Location = New System.Drawing.Point(8, 278)
        Me.pctB2_H9.Name = "pctB2_H9"
        Me.pctB2_H9.Size = New System.Drawing.Size(24, 24)
        Me.pctB2_H9.TabStop = False
        '
        'lblB2_H9_Text_bis
        '
        Me.lblB2_H9_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB2_H9_Text_bis.Location = New System.Drawing.Point(36, 277)
        Me.lblB2_H9_Text_bis.Name = "lblB2_H9_Text_bis"
        Me.lblB2_H9_Text_bis.Size = New System.Drawing.Size(108, 26)
        Me.lblB2_H9_Text_bis.TabIndex = 112
        Me.lblB2_H9_Text_bis.Text = "Tempo da ult. carica"
        Me.lblB2_H9_Text_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlH9
        '
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_m_label)
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_m)
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_h_label)
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_h)
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_d_label)
        Me.pnlH9.Controls.Add(Me.lblB2_H9_bis_d)
        Me.pnlH9.Location = New System.Drawing.Point(146, 281)
        Me.pnlH9.Name = "pnlH9"
        Me.pnlH9.Size = New System.Drawing.Size(94, 18)
        Me.pnlH9.TabIndex = 113
        '
        'lblB2_H9_bis_d
        '
        Me.lblB2_H9_bis_d.Location = New System.Drawing.Point(0, 2)
        Me.lblB2_H9_bis_d.Name = "lblB2_H9_bis_d"
        Me.lblB2_H9_bis_d.Size = New System.Drawing.Size(17, 14)
        Me.lblB2_H9_bis_d.TabIndex = 114
        Me.lblB2_H9_bis_d.Text = "0"
        Me.lblB2_H9_bis_d.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H9_bis_d_label
        '
        Me.lblB2_H9_bis_d_label.Location = New System.Drawing.Point(17, 2)
        Me.lblB2_H9_bis_d_label.Name = "lblB2_H9_bis_d_label"
        Me.lblB2_H9_bis_d_label.Size = New System.Drawing.Size(8, 14)
        Me.lblB2_H9_bis_d_label.TabIndex = 115
        Me.lblB2_H9_bis_d_label.Text = "g"
        '
        'lblB2_H9_bis_h
        '
        Me.lblB2_H9_bis_h.Location = New System.Drawing.Point(25, 2)
        Me.lblB2_H9_bis_h.Name = "lblB2_H9_bis_h"
        Me.lblB2_H9_bis_h.Size = New System.Drawing.Size(17, 14)
        Me.lblB2_H9_bis_h.TabIndex = 116
        Me.lblB2_H9_bis_h.Text = "0"
        Me.lblB2_H9_bis_h.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H9_bis_h_label
        '
        Me.lblB2_H9_bis_h_label.Location = New System.Drawing.Point(42, 2)
        Me.lblB2_H9_bis_h_label.Name = "lblB2_H9_bis_h_label"
        Me.lblB2_H9_bis_h_label.Size = New System.Drawing.Size(8, 14)
        Me.lblB2_H9_bis_h_label.TabIndex = 117
        Me.lblB2_H9_bis_h_label.Text = "h"
        '
        'lblB2_H9_bis_m
        '
        Me.lblB2_H9_bis_m.Location = New System.Drawing.Point(50, 2)
        Me.lblB2_H9_bis_m.Name = "lblB2_H9_bis_m"
        Me.lblB2_H9_bis_m.Size = New System.Drawing.Size(19, 14)
        Me.lblB2_H9_bis_m.TabIndex = 118
        Me.lblB2_H9_bis_m.Text = "0"
        Me.lblB2_H9_bis_m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB2_H9_bis_m_label
        '
        Me.lblB2_H9_bis_m_label.Location = New System.Drawing.Point(69, 2)
        Me.lblB2_H9_bis_m_label.Name = "lblB2_H9_bis_m_label"
        Me.lblB2_H9_bis_m_label.Size = New System.Drawing.Size(10, 14)
        Me.lblB2_H9_bis_m_label.TabIndex = 119
        Me.lblB2_H9_bis_m_label.Text = "m"
        '
        'pctB1_CE
        '
        Me.pctB1_CE.Location = New System.Drawing.Point(8, 308)
        Me.pctB1_CE.Name = "pctB1_CE"
        Me.pctB1_CE.Size = New System.Drawing.Size(24, 24)
        Me.pctB1_CE.TabStop = False
        '
        'lblB1_CE_Text_bis
        '
        Me.lblB1_CE_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_CE_Text_bis.Location = New System.Drawing.Point(36, 307)
        Me.lblB1_CE_Text_bis.Name = "lblB1_CE_Text_bis"
        Me.lblB1_CE_Text_bis.Size = New System.Drawing.Size(108, 26)
        Me.lblB1_CE_Text_bis.TabIndex = 120
        Me.lblB1_CE_Text_bis.Text = "Ah consumati"
        Me.lblB1_CE_Text_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB1_CE_bis
        '
        Me.lblB1_CE_bis.Location = New System.Drawing.Point(148, 313)
        Me.lblB1_CE_bis.Name = "lblB1_CE_bis"
        Me.lblB1_CE_bis.Size = New System.Drawing.Size(92, 14)
        Me.lblB1_CE_bis.TabIndex = 121
        Me.lblB1_CE_bis.Text = "0 Ah"
        Me.lblB1_CE_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pctB2_H2
        '
        Me.pctB2_H2.Location = New System.Drawing.Point(8, 338)
        Me.pctB2_H2.Name = "pctB2_H2"
        Me.pctB2_H2.Size = New System.Drawing.Size(24, 24)
        Me.pctB2_H2.TabStop = False
        '
        'lblB2_H2_Text_bis
        '
        Me.lblB2_H2_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB2_H2_Text_bis.Location = New System.Drawing.Point(36, 337)
        Me.lblB2_H2_Text_bis.Name = "lblB2_H2_Text_bis"
        Me.lblB2_H2_Text_bis.Size = New System.Drawing.Size(108, 26)
        Me.lblB2_H2_Text_bis.TabIndex = 122
        Me.lblB2_H2_Text_bis.Text = "Ultima scarica"
        Me.lblB2_H2_Text_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB2_H2_bis
        '
        Me.lblB2_H2_bis.Location = New System.Drawing.Point(148, 343)
        Me.lblB2_H2_bis.Name = "lblB2_H2_bis"
        Me.lblB2_H2_bis.Size = New System.Drawing.Size(92, 14)
        Me.lblB2_H2_bis.TabIndex = 123
        Me.lblB2_H2_bis.Text = "0 Ah"
        Me.lblB2_H2_bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB1_AlarmON_Text_bis
        '
        Me.lblB1_AlarmON_Text_bis.ForeColor = System.Drawing.Color.Navy
        Me.lblB1_AlarmON_Text_bis.Location = New System.Drawing.Point(11, 400)
        Me.lblB1_AlarmON_Text_bis.Name = "lblB1_AlarmON_Text_bis"
        Me.lblB1_AlarmON_Text_bis.Size = New System.Drawing.Size(60, 14)
        Me.lblB1_AlarmON_Text_bis.TabIndex = 124
        Me.lblB1_AlarmON_Text_bis.Text = "Allarme"
        Me.lblB1_AlarmON_Text_bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(174, 400)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 14)
        Me.Label28.TabIndex = 125
        Me.Label28.Text = "Relè"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pcbB1_AlarmOFF
        '
        Me.pcbB1_AlarmOFF.BackColor = System.Drawing.Color.LimeGreen
        Me.pcbB1_AlarmOFF.Location = New System.Drawing.Point(11, 425)
        Me.pcbB1_AlarmOFF.Name = "pcbB1_AlarmOFF"
        Me.pcbB1_AlarmOFF.Size = New System.Drawing.Size(60, 40)
        Me.pcbB1_AlarmOFF.TabStop = False
        '
        'pcbB1_AlarmON
        '
        Me.pcbB1_AlarmON.BackColor = System.Drawing.Color.Red
        Me.pcbB1_AlarmON.Location = New System.Drawing.Point(11, 425)
        Me.pcbB1_AlarmON.Name = "pcbB1_AlarmON"
        Me.pcbB1_AlarmON.Size = New System.Drawing.Size(60, 40)
        Me.pcbB1_AlarmON.TabStop = False
        Me.pcbB1_AlarmON.Visible = False
        '
        'pcbB1_RelayOFF
        '
        Me.pcbB1_RelayOFF.BackColor = System.Drawing.Color.LimeGreen
        Me.pcbB1_RelayOFF.Location = New System.Drawing.Point(174, 425)
        Me.pcbB1_RelayOFF.Name = "pcbB1_RelayOFF"
        Me.pcbB1_RelayOFF.Size = New System.Drawing.Size(60, 40)
        Me.pcbB1_RelayOFF.TabStop = False
        '
        'pcbB1_RelayON
        '
        Me.pcbB1_RelayON.BackColor = System.Drawing.Color.Red
        Me.pcbB1_RelayON.Location = New System.Drawing.Point(174, 425)
        Me.pcbB1_RelayON.Name = "pcbB1_RelayON"
        Me.pcbB1_RelayON.Size = New System.Drawing.Size(60, 40)
        Me.pcbB1_RelayON.TabStop = False
        Me.pcbB1_RelayON.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(84, 430)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox12.TabStop = False
        '
        'pctScudoSogliaC
        '
        Me.pctScudoSogliaC.Location = New System.Drawing.Point(110, 430)
        Me.pctScudoSogliaC.Name = "pctScudoSogliaC"
        Me.pctScudoSogliaC.Size = New System.Drawing.Size(24, 24)
        Me.pctScudoSogliaC.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(136, 430)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(8, 488)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(36, 488)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.TabStop = False
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(3, 600)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(38, 17)
        Me.btnGo.TabIndex = 126
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        Me.btnGo.Visible = False
        '
        'btnGo2
        '
        Me.btnGo2.Location = New System.Drawing.Point(43, 600)
        Me.btnGo2.Name = "btnGo2"
        Me.btnGo2.Size = New System.Drawing.Size(38, 17)
        Me.btnGo2.TabIndex = 127
        Me.btnGo2.Text = "Go 2"
        Me.btnGo2.UseVisualStyleBackColor = True
        Me.btnGo2.Visible = False
        '
        'btnGo3
        '
        Me.btnGo3.Location = New System.Drawing.Point(83, 600)
        Me.btnGo3.Name = "btnGo3"
        Me.btnGo3.Size = New System.Drawing.Size(38, 17)
        Me.btnGo3.TabIndex = 128
        Me.btnGo3.Text = "Go 3"
        Me.btnGo3.UseVisualStyleBackColor = True
        Me.btnGo3.Visible = False
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(123, 600)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(38, 17)
        Me.btnStop.TabIndex = 129
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        Me.btnStop.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(163, 600)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(38, 17)
        Me.btnCopy.TabIndex = 130
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        Me.btnCopy.Visible = False
        '
        'cmdTornaMainDaSetup
        '
        Me.cmdTornaMainDaSetup.Location = New System.Drawing.Point(203, 600)
        Me.cmdTornaMainDaSetup.Name = "cmdTornaMainDaSetup"
        Me.cmdTornaMainDaSetup.Size = New System.Drawing.Size(38, 17)
        Me.cmdTornaMainDaSetup.TabIndex = 131
        Me.cmdTornaMainDaSetup.Text = "Setup"
        Me.cmdTornaMainDaSetup.UseVisualStyleBackColor = True
        Me.cmdTornaMainDaSetup.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 520)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(244, 56)
        Me.ListBox1.TabIndex = 132
        Me.ListBox1.Visible = False
        '
        'txtDatiInOutBMV
        '
        Me.txtDatiInOutBMV.Location = New System.Drawing.Point(3, 578)
        Me.txtDatiInOutBMV.Name = "txtDatiInOutBMV"
        Me.txtDatiInOutBMV.Size = New System.Drawing.Size(244, 20)
        Me.txtDatiInOutBMV.TabIndex = 133
        Me.txtDatiInOutBMV.Visible = False
        '
        'lblElapsed
        '
        Me.lblElapsed.Location = New System.Drawing.Point(3, 604)
        Me.lblElapsed.Name = "lblElapsed"
        Me.lblElapsed.Size = New System.Drawing.Size(120, 13)
        Me.lblElapsed.TabIndex = 134
        Me.lblElapsed.Text = "0"
        Me.lblElapsed.Visible = False
        '
        'lblQPIGS_14_TreRegolatoriA
        '
        Me.lblQPIGS_14_TreRegolatoriA.Location = New System.Drawing.Point(126, 604)
        Me.lblQPIGS_14_TreRegolatoriA.Name = "lblQPIGS_14_TreRegolatoriA"
        Me.lblQPIGS_14_TreRegolatoriA.Size = New System.Drawing.Size(120, 13)
        Me.lblQPIGS_14_TreRegolatoriA.TabIndex = 135
        Me.lblQPIGS_14_TreRegolatoriA.Text = "0"
        Me.lblQPIGS_14_TreRegolatoriA.Visible = False
        '
        'MSCommBMV
        '
        Me.MSCommBMV.BaudRate = 19200
        '
        'TimerBMV_DECODIFICA
        '
        Me.TimerBMV_DECODIFICA.Interval = 2000
        '
        'TimerBMV_LampA
        '
        Me.TimerBMV_LampA.Interval = 200
        '
        'TimerBMV_LampB
        '
        Me.TimerBMV_LampB.Interval = 200
        '
        'frmBMV702
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(250, 620)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblQPIGS_14_TreRegolatoriA)
        Me.Controls.Add(Me.lblElapsed)
        Me.Controls.Add(Me.txtDatiInOutBMV)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cmdTornaMainDaSetup)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnGo3)
        Me.Controls.Add(Me.btnGo2)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.pnlBMV_Graf)
        Me.Controls.Add(Me.pnlBMV_Num)
        Me.Controls.Add(Me.lblAttendere)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pctVictron)
        Me.Controls.Add(Me.lblSpiaAllarmeAvvenutoBMV)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnBMV_Num_Graf)
        Me.Controls.Add(Me.lblB1_FW)
        Me.Controls.Add(Me.lblB1_BMV)
        Me.Controls.Add(Me.lblBMV_Com)
        Me.Controls.Add(Me.lblOrarioBMV)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmBMV702"
        Me.Text = "BMV-702"
        Me.Panel1.ResumeLayout(False)
        Me.pnlBMV_Num.ResumeLayout(False)
        Me.gpbGenerale.ResumeLayout(False)
        Me.gpbDMV.ResumeLayout(False)
        Me.gpbBatteriaTensione.ResumeLayout(False)
        Me.gpbBatteriaScarica.ResumeLayout(False)
        Me.gpbBatteriaCarica.ResumeLayout(False)
        Me.gpbBatteriaEnergia.ResumeLayout(False)
        Me.gpbAllarmiTensione.ResumeLayout(False)
        Me.gpbAltreStatistiche.ResumeLayout(False)
        Me.pnlBMV_Graf.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlH9.ResumeLayout(False)
        CType(Me.pctVictron, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB1_I_Carica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB1_I_Scarica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB1_I_Zero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbSocVerde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbSocGiallo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbSocRosso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbSocBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAutonomia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB2_H9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB1_CE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctB2_H2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbB1_AlarmOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbB1_AlarmON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbB1_RelayOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbB1_RelayON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MSCommBMV As System.IO.Ports.SerialPort
    Friend WithEvents cmdTornaMainDaSetup As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txtDatiInOutBMV As System.Windows.Forms.TextBox
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnGo2 As System.Windows.Forms.Button
    Friend WithEvents lblB1_V As System.Windows.Forms.Label
    Friend WithEvents lblB1_V_Text As System.Windows.Forms.Label
    Friend WithEvents gpbGenerale As System.Windows.Forms.GroupBox
    Friend WithEvents lblB1_TTG_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_TTG As System.Windows.Forms.Label
    Friend WithEvents lblB1_SOC_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_SOC As System.Windows.Forms.Label
    Friend WithEvents lblB1_CE_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_CE As System.Windows.Forms.Label
    Friend WithEvents lblB1_I_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_I As System.Windows.Forms.Label
    Friend WithEvents lblB1_VM_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_VM As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gpbBatteriaScarica As System.Windows.Forms.GroupBox
    Friend WithEvents lblB2_H12_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H12 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H11_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H11 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H10_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H10 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H8_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H8 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H7_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H7 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H6_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H6 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H5_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H5 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H4_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H4 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H3_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H3 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H2_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H2 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H1 As System.Windows.Forms.Label
    Friend WithEvents gpbAllarmiTensione As System.Windows.Forms.GroupBox
    Friend WithEvents lblB2_H16_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H16 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H15_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H15 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H14_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H14 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H13_Text As System.Windows.Forms.Label
    Friend WithEvents lblB2_H13 As System.Windows.Forms.Label
    Friend WithEvents gpbAltreStatistiche As System.Windows.Forms.GroupBox
    Friend WithEvents lblB1_Relay_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_Relay As System.Windows.Forms.Label
    Friend WithEvents lblB1_Alarm_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_Alarm As System.Windows.Forms.Label
    Friend WithEvents lblB2_H1_Text As System.Windows.Forms.Label
    Friend WithEvents lblB1_TTG_Unit As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblQPIGS_14_TreRegolatoriA As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnGo3 As System.Windows.Forms.Button
    Friend WithEvents pctVictron As System.Windows.Forms.PictureBox
    Friend WithEvents lblOrarioBMV As System.Windows.Forms.Label
End Class
