Partial Class frmEGO
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        EGO_TextPorta = New TextBox()
        lblIOTPorta4 = New Label()
        lblSONOFFIp4 = New Label()
        EGO_TextIp = New TextBox()
        btnEnd = New Button()
        GroupBox4 = New GroupBox()
        Button4 = New Button()
        GroupBox3 = New GroupBox()
        Button2 = New Button()
        GroupBox2 = New GroupBox()
        Button3 = New Button()
        GroupBox1 = New GroupBox()
        Button1 = New Button()
        ckb0_1 = New CheckBox()
        ckb0_2 = New CheckBox()
        gbpOre0 = New GroupBox()
        chkOraAbil_0 = New CheckBox()
        ckb0_8 = New CheckBox()
        ckb0_7 = New CheckBox()
        ckb0_6 = New CheckBox()
        ckb0_5 = New CheckBox()
        ckb0_4 = New CheckBox()
        ckb0_3 = New CheckBox()
        gbpOre1 = New GroupBox()
        chkOraAbil_1 = New CheckBox()
        ckb1_8 = New CheckBox()
        ckb1_7 = New CheckBox()
        ckb1_6 = New CheckBox()
        ckb1_5 = New CheckBox()
        ckb1_4 = New CheckBox()
        ckb1_3 = New CheckBox()
        ckb1_2 = New CheckBox()
        ckb1_1 = New CheckBox()
        gbpOre2 = New GroupBox()
        chkOraAbil_2 = New CheckBox()
        ckb2_8 = New CheckBox()
        ckb2_7 = New CheckBox()
        ckb2_6 = New CheckBox()
        ckb2_5 = New CheckBox()
        ckb2_4 = New CheckBox()
        ckb2_3 = New CheckBox()
        ckb2_2 = New CheckBox()
        ckb2_1 = New CheckBox()
        gbpOre5 = New GroupBox()
        chkOraAbil_5 = New CheckBox()
        ckb5_8 = New CheckBox()
        ckb5_7 = New CheckBox()
        ckb5_6 = New CheckBox()
        ckb5_5 = New CheckBox()
        ckb5_4 = New CheckBox()
        ckb5_3 = New CheckBox()
        ckb5_2 = New CheckBox()
        ckb5_1 = New CheckBox()
        gbpOre4 = New GroupBox()
        chkOraAbil_4 = New CheckBox()
        ckb4_8 = New CheckBox()
        ckb4_7 = New CheckBox()
        ckb4_6 = New CheckBox()
        ckb4_5 = New CheckBox()
        ckb4_4 = New CheckBox()
        ckb4_3 = New CheckBox()
        ckb4_2 = New CheckBox()
        ckb4_1 = New CheckBox()
        gbpOre3 = New GroupBox()
        chkOraAbil_3 = New CheckBox()
        ckb3_8 = New CheckBox()
        ckb3_7 = New CheckBox()
        ckb3_6 = New CheckBox()
        ckb3_5 = New CheckBox()
        ckb3_4 = New CheckBox()
        ckb3_3 = New CheckBox()
        ckb3_2 = New CheckBox()
        ckb3_1 = New CheckBox()
        gbpOre8 = New GroupBox()
        chkOraAbil_8 = New CheckBox()
        ckb8_8 = New CheckBox()
        ckb8_7 = New CheckBox()
        ckb8_6 = New CheckBox()
        ckb8_5 = New CheckBox()
        ckb8_4 = New CheckBox()
        ckb8_3 = New CheckBox()
        ckb8_2 = New CheckBox()
        ckb8_1 = New CheckBox()
        gbpOre7 = New GroupBox()
        chkOraAbil_7 = New CheckBox()
        ckb7_8 = New CheckBox()
        ckb7_7 = New CheckBox()
        ckb7_6 = New CheckBox()
        ckb7_5 = New CheckBox()
        ckb7_4 = New CheckBox()
        ckb7_3 = New CheckBox()
        ckb7_2 = New CheckBox()
        ckb7_1 = New CheckBox()
        gbpOre6 = New GroupBox()
        chkOraAbil_6 = New CheckBox()
        ckb6_7 = New CheckBox()
        ckb6_6 = New CheckBox()
        ckb6_5 = New CheckBox()
        ckb6_4 = New CheckBox()
        ckb6_3 = New CheckBox()
        ckb6_2 = New CheckBox()
        ckb6_1 = New CheckBox()
        ckb6_8 = New CheckBox()
        gbpOre11 = New GroupBox()
        chkOraAbil_11 = New CheckBox()
        ckb11_8 = New CheckBox()
        ckb11_7 = New CheckBox()
        ckb11_6 = New CheckBox()
        ckb11_5 = New CheckBox()
        ckb11_4 = New CheckBox()
        ckb11_3 = New CheckBox()
        ckb11_2 = New CheckBox()
        ckb11_1 = New CheckBox()
        gbpOre10 = New GroupBox()
        chkOraAbil_10 = New CheckBox()
        ckb10_8 = New CheckBox()
        ckb10_7 = New CheckBox()
        ckb10_6 = New CheckBox()
        ckb10_5 = New CheckBox()
        ckb10_4 = New CheckBox()
        ckb10_3 = New CheckBox()
        ckb10_2 = New CheckBox()
        ckb10_1 = New CheckBox()
        gbpOre9 = New GroupBox()
        chkOraAbil_9 = New CheckBox()
        ckb9_8 = New CheckBox()
        ckb9_7 = New CheckBox()
        ckb9_6 = New CheckBox()
        ckb9_5 = New CheckBox()
        ckb9_4 = New CheckBox()
        ckb9_3 = New CheckBox()
        ckb9_2 = New CheckBox()
        ckb9_1 = New CheckBox()
        gbpOre23 = New GroupBox()
        chkOraAbil_23 = New CheckBox()
        ckb23_8 = New CheckBox()
        ckb23_7 = New CheckBox()
        ckb23_6 = New CheckBox()
        ckb23_5 = New CheckBox()
        ckb23_4 = New CheckBox()
        ckb23_3 = New CheckBox()
        ckb23_2 = New CheckBox()
        ckb23_1 = New CheckBox()
        gbpOre22 = New GroupBox()
        chkOraAbil_22 = New CheckBox()
        ckb22_8 = New CheckBox()
        ckb22_7 = New CheckBox()
        ckb22_6 = New CheckBox()
        ckb22_5 = New CheckBox()
        ckb22_4 = New CheckBox()
        ckb22_3 = New CheckBox()
        ckb22_2 = New CheckBox()
        ckb22_1 = New CheckBox()
        gbpOre21 = New GroupBox()
        chkOraAbil_21 = New CheckBox()
        ckb21_8 = New CheckBox()
        ckb21_7 = New CheckBox()
        ckb21_6 = New CheckBox()
        ckb21_5 = New CheckBox()
        ckb21_4 = New CheckBox()
        ckb21_3 = New CheckBox()
        ckb21_2 = New CheckBox()
        ckb21_1 = New CheckBox()
        gbpOre20 = New GroupBox()
        chkOraAbil_20 = New CheckBox()
        ckb20_8 = New CheckBox()
        ckb20_7 = New CheckBox()
        ckb20_6 = New CheckBox()
        ckb20_5 = New CheckBox()
        ckb20_4 = New CheckBox()
        ckb20_3 = New CheckBox()
        ckb20_2 = New CheckBox()
        ckb20_1 = New CheckBox()
        gbpOre19 = New GroupBox()
        chkOraAbil_19 = New CheckBox()
        ckb19_8 = New CheckBox()
        ckb19_7 = New CheckBox()
        ckb19_6 = New CheckBox()
        ckb19_5 = New CheckBox()
        ckb19_4 = New CheckBox()
        ckb19_3 = New CheckBox()
        ckb19_2 = New CheckBox()
        ckb19_1 = New CheckBox()
        gbpOre18 = New GroupBox()
        chkOraAbil_18 = New CheckBox()
        ckb18_8 = New CheckBox()
        ckb18_7 = New CheckBox()
        ckb18_6 = New CheckBox()
        ckb18_5 = New CheckBox()
        ckb18_4 = New CheckBox()
        ckb18_3 = New CheckBox()
        ckb18_2 = New CheckBox()
        ckb18_1 = New CheckBox()
        gbpOre17 = New GroupBox()
        chkOraAbil_17 = New CheckBox()
        ckb17_8 = New CheckBox()
        ckb17_7 = New CheckBox()
        ckb17_6 = New CheckBox()
        ckb17_5 = New CheckBox()
        ckb17_4 = New CheckBox()
        ckb17_3 = New CheckBox()
        ckb17_2 = New CheckBox()
        ckb17_1 = New CheckBox()
        gbpOre16 = New GroupBox()
        chkOraAbil_16 = New CheckBox()
        ckb16_8 = New CheckBox()
        ckb16_7 = New CheckBox()
        ckb16_6 = New CheckBox()
        ckb16_5 = New CheckBox()
        ckb16_4 = New CheckBox()
        ckb16_3 = New CheckBox()
        ckb16_2 = New CheckBox()
        ckb16_1 = New CheckBox()
        gbpOre15 = New GroupBox()
        chkOraAbil_15 = New CheckBox()
        ckb15_8 = New CheckBox()
        ckb15_7 = New CheckBox()
        ckb15_6 = New CheckBox()
        ckb15_5 = New CheckBox()
        ckb15_4 = New CheckBox()
        ckb15_3 = New CheckBox()
        ckb15_2 = New CheckBox()
        ckb15_1 = New CheckBox()
        gbpOre14 = New GroupBox()
        chkOraAbil_14 = New CheckBox()
        ckb14_8 = New CheckBox()
        ckb14_7 = New CheckBox()
        ckb14_6 = New CheckBox()
        ckb14_5 = New CheckBox()
        ckb14_4 = New CheckBox()
        ckb14_3 = New CheckBox()
        ckb14_2 = New CheckBox()
        ckb14_1 = New CheckBox()
        gbpOre13 = New GroupBox()
        chkOraAbil_13 = New CheckBox()
        ckb13_8 = New CheckBox()
        ckb13_7 = New CheckBox()
        ckb13_6 = New CheckBox()
        ckb13_5 = New CheckBox()
        ckb13_4 = New CheckBox()
        ckb13_3 = New CheckBox()
        ckb13_2 = New CheckBox()
        ckb13_1 = New CheckBox()
        gbpOre12 = New GroupBox()
        chkOraAbil_12 = New CheckBox()
        ckb12_8 = New CheckBox()
        ckb12_7 = New CheckBox()
        ckb12_6 = New CheckBox()
        ckb12_5 = New CheckBox()
        ckb12_4 = New CheckBox()
        ckb12_3 = New CheckBox()
        ckb12_2 = New CheckBox()
        ckb12_1 = New CheckBox()
        PanelOrario = New Panel()
        Panel6 = New Panel()
        Label25 = New Label()
        Label26 = New Label()
        Label27 = New Label()
        Label28 = New Label()
        Label29 = New Label()
        Label30 = New Label()
        Label31 = New Label()
        Label32 = New Label()
        Panel5 = New Panel()
        Label17 = New Label()
        Label18 = New Label()
        Label19 = New Label()
        Label20 = New Label()
        Label21 = New Label()
        Label22 = New Label()
        Label23 = New Label()
        Label24 = New Label()
        Panel4 = New Panel()
        Label9 = New Label()
        Label10 = New Label()
        Label11 = New Label()
        Label12 = New Label()
        Label13 = New Label()
        Label14 = New Label()
        Label15 = New Label()
        Label16 = New Label()
        Panel3 = New Panel()
        Label8 = New Label()
        Label7 = New Label()
        Label6 = New Label()
        Label5 = New Label()
        Label4 = New Label()
        Label3 = New Label()
        Label2 = New Label()
        Label1 = New Label()
        rdbTutti = New RadioButton()
        rdbNessuno = New RadioButton()
        grbAbilitati = New GroupBox()
        Button5 = New Button()
        PictureBox2 = New PictureBox()
        txtNome1 = New TextBox()
        Label33 = New Label()
        gpbImpostazioni = New GroupBox()
        Label41 = New Label()
        lblEGO_Ritardo = New Label()
        cmbEGO_Ritardo = New ComboBox()
        EGO_ckbAbilTutto = New CheckBox()
        txtNome8 = New TextBox()
        Label37 = New Label()
        txtNome7 = New TextBox()
        Label38 = New Label()
        txtNome6 = New TextBox()
        Label39 = New Label()
        txtNome5 = New TextBox()
        Label40 = New Label()
        txtNome4 = New TextBox()
        Label36 = New Label()
        txtNome3 = New TextBox()
        Label35 = New Label()
        txtNome2 = New TextBox()
        Label34 = New Label()
        ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        lsp1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Panel1 = New Panel()
        PictureBox1 = New PictureBox()
        ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        lsp2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        lsp4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        lsp3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        GroupBox4.SuspendLayout()
        GroupBox2.SuspendLayout()
        gbpOre0.SuspendLayout()
        gbpOre1.SuspendLayout()
        gbpOre2.SuspendLayout()
        gbpOre5.SuspendLayout()
        gbpOre4.SuspendLayout()
        gbpOre3.SuspendLayout()
        gbpOre8.SuspendLayout()
        gbpOre7.SuspendLayout()
        gbpOre6.SuspendLayout()
        gbpOre11.SuspendLayout()
        gbpOre10.SuspendLayout()
        gbpOre9.SuspendLayout()
        gbpOre23.SuspendLayout()
        gbpOre22.SuspendLayout()
        gbpOre21.SuspendLayout()
        gbpOre20.SuspendLayout()
        gbpOre19.SuspendLayout()
        gbpOre18.SuspendLayout()
        gbpOre17.SuspendLayout()
        gbpOre16.SuspendLayout()
        gbpOre15.SuspendLayout()
        gbpOre14.SuspendLayout()
        gbpOre13.SuspendLayout()
        gbpOre12.SuspendLayout()
        PanelOrario.SuspendLayout()
        Panel6.SuspendLayout()
        Panel5.SuspendLayout()
        Panel4.SuspendLayout()
        Panel3.SuspendLayout()
        grbAbilitati.SuspendLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        gpbImpostazioni.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' EGO_TextPorta
        ' 
        EGO_TextPorta.ForeColor = Color.Navy
        EGO_TextPorta.Location = New Point(112, 54)
        EGO_TextPorta.Margin = New Padding(4)
        EGO_TextPorta.Name = "EGO_TextPorta"
        EGO_TextPorta.Size = New Size(37, 19)
        EGO_TextPorta.TabIndex = 87
        EGO_TextPorta.Text = "80"
        EGO_TextPorta.TextAlign = HorizontalAlignment.Center
        ' 
        ' lblIOTPorta4
        ' 
        lblIOTPorta4.Font = New Font("Arial", 7.2F, FontStyle.Bold)
        lblIOTPorta4.ForeColor = Color.Navy
        lblIOTPorta4.ImeMode = ImeMode.NoControl
        lblIOTPorta4.Location = New Point(70, 57)
        lblIOTPorta4.Margin = New Padding(4, 0, 4, 0)
        lblIOTPorta4.Name = "lblIOTPorta4"
        lblIOTPorta4.Size = New Size(40, 15)
        lblIOTPorta4.TabIndex = 89
        lblIOTPorta4.Text = "Porta"
        lblIOTPorta4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lblSONOFFIp4
        ' 
        lblSONOFFIp4.AutoSize = True
        lblSONOFFIp4.Font = New Font("Arial", 7.2F, FontStyle.Bold)
        lblSONOFFIp4.ForeColor = Color.Navy
        lblSONOFFIp4.ImeMode = ImeMode.NoControl
        lblSONOFFIp4.Location = New Point(12, 33)
        lblSONOFFIp4.Margin = New Padding(4, 0, 4, 0)
        lblSONOFFIp4.Name = "lblSONOFFIp4"
        lblSONOFFIp4.Size = New Size(17, 14)
        lblSONOFFIp4.TabIndex = 88
        lblSONOFFIp4.Text = "IP"
        lblSONOFFIp4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' EGO_TextIp
        ' 
        EGO_TextIp.ForeColor = Color.Navy
        EGO_TextIp.Location = New Point(30, 29)
        EGO_TextIp.Margin = New Padding(4)
        EGO_TextIp.Name = "EGO_TextIp"
        EGO_TextIp.Size = New Size(119, 19)
        EGO_TextIp.TabIndex = 86
        EGO_TextIp.Text = "192.168.160.160"
        EGO_TextIp.TextAlign = HorizontalAlignment.Center
        ' 
        ' btnEnd
        ' 
        btnEnd.Location = New Point(950, 18)
        btnEnd.Name = "btnEnd"
        btnEnd.Size = New Size(73, 39)
        btnEnd.TabIndex = 85
        btnEnd.Text = "IoT"
        btnEnd.UseVisualStyleBackColor = True
        ' 
        ' GroupBox4
        ' 
        GroupBox4.Controls.Add(Button4)
        GroupBox4.Location = New Point(1347, 208)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New Size(66, 60)
        GroupBox4.TabIndex = 84
        GroupBox4.TabStop = False
        GroupBox4.Text = " 4"
        ' 
        ' Button4
        ' 
        Button4.ForeColor = Color.Navy
        Button4.ImeMode = ImeMode.NoControl
        Button4.Location = New Point(12, 22)
        Button4.Margin = New Padding(3, 2, 3, 2)
        Button4.Name = "Button4"
        Button4.Size = New Size(42, 22)
        Button4.TabIndex = 70
        Button4.Text = "ON"
        Button4.UseVisualStyleBackColor = True
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Location = New Point(1197, 207)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(71, 61)
        GroupBox3.TabIndex = 83
        GroupBox3.TabStop = False
        GroupBox3.Text = " 2"
        ' 
        ' Button2
        ' 
        Button2.ForeColor = Color.Navy
        Button2.ImeMode = ImeMode.NoControl
        Button2.Location = New Point(1328, 100)
        Button2.Margin = New Padding(3, 2, 3, 2)
        Button2.Name = "Button2"
        Button2.Size = New Size(45, 22)
        Button2.TabIndex = 70
        Button2.Text = "ON"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Controls.Add(Button3)
        GroupBox2.Location = New Point(1274, 208)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(67, 60)
        GroupBox2.TabIndex = 82
        GroupBox2.TabStop = False
        GroupBox2.Text = " 3"
        ' 
        ' Button3
        ' 
        Button3.ForeColor = Color.Navy
        Button3.ImeMode = ImeMode.NoControl
        Button3.Location = New Point(14, 22)
        Button3.Margin = New Padding(3, 2, 3, 2)
        Button3.Name = "Button3"
        Button3.Size = New Size(38, 22)
        Button3.TabIndex = 70
        Button3.Text = "ON"
        Button3.UseVisualStyleBackColor = True
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Location = New Point(1174, 100)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(67, 61)
        GroupBox1.TabIndex = 81
        GroupBox1.TabStop = False
        GroupBox1.Text = " 1 "
        ' 
        ' Button1
        ' 
        Button1.ForeColor = Color.Navy
        Button1.ImeMode = ImeMode.NoControl
        Button1.Location = New Point(1328, 57)
        Button1.Margin = New Padding(3, 2, 3, 2)
        Button1.Name = "Button1"
        Button1.Size = New Size(37, 22)
        Button1.TabIndex = 70
        Button1.Text = "ON"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' ckb0_1
        ' 
        ckb0_1.AutoSize = True
        ckb0_1.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_1.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_1.Location = New Point(8, 19)
        ckb0_1.Margin = New Padding(0)
        ckb0_1.Name = "ckb0_1"
        ckb0_1.Size = New Size(69, 20)
        ckb0_1.TabIndex = 143
        ckb0_1.Text = "banco 1"
        ckb0_1.UseVisualStyleBackColor = False
        ' 
        ' ckb0_2
        ' 
        ckb0_2.AutoSize = True
        ckb0_2.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_2.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_2.Location = New Point(8, 37)
        ckb0_2.Name = "ckb0_2"
        ckb0_2.Size = New Size(69, 20)
        ckb0_2.TabIndex = 144
        ckb0_2.Text = "banco 1"
        ckb0_2.UseVisualStyleBackColor = False
        ' 
        ' gbpOre0
        ' 
        gbpOre0.Controls.Add(chkOraAbil_0)
        gbpOre0.Controls.Add(ckb0_8)
        gbpOre0.Controls.Add(ckb0_7)
        gbpOre0.Controls.Add(ckb0_6)
        gbpOre0.Controls.Add(ckb0_5)
        gbpOre0.Controls.Add(ckb0_4)
        gbpOre0.Controls.Add(ckb0_3)
        gbpOre0.Controls.Add(ckb0_2)
        gbpOre0.Controls.Add(ckb0_1)
        gbpOre0.Location = New Point(40, 13)
        gbpOre0.Name = "gbpOre0"
        gbpOre0.Size = New Size(72, 169)
        gbpOre0.TabIndex = 145
        gbpOre0.TabStop = False
        gbpOre0.Text = " Ore 0 "
        ' 
        ' chkOraAbil_0
        ' 
        chkOraAbil_0.AutoSize = True
        chkOraAbil_0.Location = New Point(57, 2)
        chkOraAbil_0.Name = "chkOraAbil_0"
        chkOraAbil_0.Size = New Size(15, 14)
        chkOraAbil_0.TabIndex = 170
        chkOraAbil_0.UseVisualStyleBackColor = True
        ' 
        ' ckb0_8
        ' 
        ckb0_8.AutoSize = True
        ckb0_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_8.Location = New Point(8, 145)
        ckb0_8.Name = "ckb0_8"
        ckb0_8.Size = New Size(69, 20)
        ckb0_8.TabIndex = 150
        ckb0_8.Text = "banco 1"
        ckb0_8.UseVisualStyleBackColor = False
        ' 
        ' ckb0_7
        ' 
        ckb0_7.AutoSize = True
        ckb0_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_7.Location = New Point(8, 127)
        ckb0_7.Name = "ckb0_7"
        ckb0_7.Size = New Size(69, 20)
        ckb0_7.TabIndex = 149
        ckb0_7.Text = "banco 1"
        ckb0_7.UseVisualStyleBackColor = False
        ' 
        ' ckb0_6
        ' 
        ckb0_6.AutoSize = True
        ckb0_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_6.Location = New Point(8, 109)
        ckb0_6.Name = "ckb0_6"
        ckb0_6.Size = New Size(69, 20)
        ckb0_6.TabIndex = 148
        ckb0_6.Text = "banco 1"
        ckb0_6.UseVisualStyleBackColor = False
        ' 
        ' ckb0_5
        ' 
        ckb0_5.AutoSize = True
        ckb0_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_5.Location = New Point(8, 91)
        ckb0_5.Name = "ckb0_5"
        ckb0_5.Size = New Size(69, 20)
        ckb0_5.TabIndex = 147
        ckb0_5.Text = "banco 1"
        ckb0_5.UseVisualStyleBackColor = False
        ' 
        ' ckb0_4
        ' 
        ckb0_4.AutoSize = True
        ckb0_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_4.Location = New Point(8, 72)
        ckb0_4.Name = "ckb0_4"
        ckb0_4.Size = New Size(69, 20)
        ckb0_4.TabIndex = 146
        ckb0_4.Text = "banco 1"
        ckb0_4.UseVisualStyleBackColor = False
        ' 
        ' ckb0_3
        ' 
        ckb0_3.AutoSize = True
        ckb0_3.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb0_3.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb0_3.Location = New Point(8, 54)
        ckb0_3.Name = "ckb0_3"
        ckb0_3.Size = New Size(69, 20)
        ckb0_3.TabIndex = 145
        ckb0_3.Text = "banco 1"
        ckb0_3.UseVisualStyleBackColor = False
        ' 
        ' gbpOre1
        ' 
        gbpOre1.Controls.Add(chkOraAbil_1)
        gbpOre1.Controls.Add(ckb1_8)
        gbpOre1.Controls.Add(ckb1_7)
        gbpOre1.Controls.Add(ckb1_6)
        gbpOre1.Controls.Add(ckb1_5)
        gbpOre1.Controls.Add(ckb1_4)
        gbpOre1.Controls.Add(ckb1_3)
        gbpOre1.Controls.Add(ckb1_2)
        gbpOre1.Controls.Add(ckb1_1)
        gbpOre1.Location = New Point(118, 13)
        gbpOre1.Name = "gbpOre1"
        gbpOre1.Size = New Size(72, 169)
        gbpOre1.TabIndex = 146
        gbpOre1.TabStop = False
        gbpOre1.Text = " Ore 1"
        ' 
        ' chkOraAbil_1
        ' 
        chkOraAbil_1.AutoSize = True
        chkOraAbil_1.Location = New Point(56, 3)
        chkOraAbil_1.Name = "chkOraAbil_1"
        chkOraAbil_1.Size = New Size(15, 14)
        chkOraAbil_1.TabIndex = 171
        chkOraAbil_1.UseVisualStyleBackColor = True
        ' 
        ' ckb1_8
        ' 
        ckb1_8.AutoSize = True
        ckb1_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_8.Location = New Point(8, 145)
        ckb1_8.Name = "ckb1_8"
        ckb1_8.Size = New Size(69, 20)
        ckb1_8.TabIndex = 150
        ckb1_8.Text = "banco 1"
        ckb1_8.UseVisualStyleBackColor = False
        ' 
        ' ckb1_7
        ' 
        ckb1_7.AutoSize = True
        ckb1_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_7.Location = New Point(8, 127)
        ckb1_7.Name = "ckb1_7"
        ckb1_7.Size = New Size(69, 20)
        ckb1_7.TabIndex = 149
        ckb1_7.Text = "banco 1"
        ckb1_7.UseVisualStyleBackColor = False
        ' 
        ' ckb1_6
        ' 
        ckb1_6.AutoSize = True
        ckb1_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_6.Location = New Point(8, 109)
        ckb1_6.Name = "ckb1_6"
        ckb1_6.Size = New Size(69, 20)
        ckb1_6.TabIndex = 148
        ckb1_6.Text = "banco 1"
        ckb1_6.UseVisualStyleBackColor = False
        ' 
        ' ckb1_5
        ' 
        ckb1_5.AutoSize = True
        ckb1_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_5.Location = New Point(8, 91)
        ckb1_5.Name = "ckb1_5"
        ckb1_5.Size = New Size(69, 20)
        ckb1_5.TabIndex = 147
        ckb1_5.Text = "banco 1"
        ckb1_5.UseVisualStyleBackColor = False
        ' 
        ' ckb1_4
        ' 
        ckb1_4.AutoSize = True
        ckb1_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_4.Location = New Point(8, 72)
        ckb1_4.Name = "ckb1_4"
        ckb1_4.Size = New Size(69, 20)
        ckb1_4.TabIndex = 146
        ckb1_4.Text = "banco 1"
        ckb1_4.UseVisualStyleBackColor = False
        ' 
        ' ckb1_3
        ' 
        ckb1_3.AutoSize = True
        ckb1_3.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_3.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_3.Location = New Point(8, 54)
        ckb1_3.Name = "ckb1_3"
        ckb1_3.Size = New Size(69, 20)
        ckb1_3.TabIndex = 145
        ckb1_3.Text = "banco 1"
        ckb1_3.UseVisualStyleBackColor = False
        ' 
        ' ckb1_2
        ' 
        ckb1_2.AutoSize = True
        ckb1_2.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_2.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_2.Location = New Point(8, 37)
        ckb1_2.Name = "ckb1_2"
        ckb1_2.Size = New Size(69, 20)
        ckb1_2.TabIndex = 144
        ckb1_2.Text = "banco 1"
        ckb1_2.UseVisualStyleBackColor = False
        ' 
        ' ckb1_1
        ' 
        ckb1_1.AutoSize = True
        ckb1_1.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb1_1.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb1_1.Location = New Point(8, 19)
        ckb1_1.Margin = New Padding(0)
        ckb1_1.Name = "ckb1_1"
        ckb1_1.Size = New Size(69, 20)
        ckb1_1.TabIndex = 143
        ckb1_1.Text = "banco 1"
        ckb1_1.UseVisualStyleBackColor = False
        ' 
        ' gbpOre2
        ' 
        gbpOre2.Controls.Add(chkOraAbil_2)
        gbpOre2.Controls.Add(ckb2_8)
        gbpOre2.Controls.Add(ckb2_7)
        gbpOre2.Controls.Add(ckb2_6)
        gbpOre2.Controls.Add(ckb2_5)
        gbpOre2.Controls.Add(ckb2_4)
        gbpOre2.Controls.Add(ckb2_3)
        gbpOre2.Controls.Add(ckb2_2)
        gbpOre2.Controls.Add(ckb2_1)
        gbpOre2.Location = New Point(196, 13)
        gbpOre2.Name = "gbpOre2"
        gbpOre2.Size = New Size(72, 169)
        gbpOre2.TabIndex = 147
        gbpOre2.TabStop = False
        gbpOre2.Text = " Ore 2"
        ' 
        ' chkOraAbil_2
        ' 
        chkOraAbil_2.AutoSize = True
        chkOraAbil_2.Location = New Point(56, 3)
        chkOraAbil_2.Name = "chkOraAbil_2"
        chkOraAbil_2.Size = New Size(15, 14)
        chkOraAbil_2.TabIndex = 171
        chkOraAbil_2.UseVisualStyleBackColor = True
        ' 
        ' ckb2_8
        ' 
        ckb2_8.AutoSize = True
        ckb2_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_8.Location = New Point(8, 145)
        ckb2_8.Name = "ckb2_8"
        ckb2_8.Size = New Size(69, 20)
        ckb2_8.TabIndex = 150
        ckb2_8.Text = "banco 1"
        ckb2_8.UseVisualStyleBackColor = False
        ' 
        ' ckb2_7
        ' 
        ckb2_7.AutoSize = True
        ckb2_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_7.Location = New Point(8, 127)
        ckb2_7.Name = "ckb2_7"
        ckb2_7.Size = New Size(69, 20)
        ckb2_7.TabIndex = 149
        ckb2_7.Text = "banco 1"
        ckb2_7.UseVisualStyleBackColor = False
        ' 
        ' ckb2_6
        ' 
        ckb2_6.AutoSize = True
        ckb2_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_6.Location = New Point(8, 109)
        ckb2_6.Name = "ckb2_6"
        ckb2_6.Size = New Size(69, 20)
        ckb2_6.TabIndex = 148
        ckb2_6.Text = "banco 1"
        ckb2_6.UseVisualStyleBackColor = False
        ' 
        ' ckb2_5
        ' 
        ckb2_5.AutoSize = True
        ckb2_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_5.Location = New Point(8, 91)
        ckb2_5.Name = "ckb2_5"
        ckb2_5.Size = New Size(69, 20)
        ckb2_5.TabIndex = 147
        ckb2_5.Text = "banco 1"
        ckb2_5.UseVisualStyleBackColor = False
        ' 
        ' ckb2_4
        ' 
        ckb2_4.AutoSize = True
        ckb2_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_4.Location = New Point(8, 72)
        ckb2_4.Name = "ckb2_4"
        ckb2_4.Size = New Size(69, 20)
        ckb2_4.TabIndex = 146
        ckb2_4.Text = "banco 1"
        ckb2_4.UseVisualStyleBackColor = False
        ' 
        ' ckb2_3
        ' 
        ckb2_3.AutoSize = True
        ckb2_3.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_3.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_3.Location = New Point(8, 54)
        ckb2_3.Name = "ckb2_3"
        ckb2_3.Size = New Size(69, 20)
        ckb2_3.TabIndex = 145
        ckb2_3.Text = "banco 1"
        ckb2_3.UseVisualStyleBackColor = False
        ' 
        ' ckb2_2
        ' 
        ckb2_2.AutoSize = True
        ckb2_2.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_2.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_2.Location = New Point(8, 37)
        ckb2_2.Name = "ckb2_2"
        ckb2_2.Size = New Size(69, 20)
        ckb2_2.TabIndex = 144
        ckb2_2.Text = "banco 1"
        ckb2_2.UseVisualStyleBackColor = False
        ' 
        ' ckb2_1
        ' 
        ckb2_1.AutoSize = True
        ckb2_1.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb2_1.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb2_1.Location = New Point(8, 19)
        ckb2_1.Margin = New Padding(0)
        ckb2_1.Name = "ckb2_1"
        ckb2_1.Size = New Size(69, 20)
        ckb2_1.TabIndex = 143
        ckb2_1.Text = "banco 1"
        ckb2_1.UseVisualStyleBackColor = False
        ' 
        ' gbpOre5
        ' 
        gbpOre5.Controls.Add(chkOraAbil_5)
        gbpOre5.Controls.Add(ckb5_8)
        gbpOre5.Controls.Add(ckb5_7)
        gbpOre5.Controls.Add(ckb5_6)
        gbpOre5.Controls.Add(ckb5_5)
        gbpOre5.Controls.Add(ckb5_4)
        gbpOre5.Controls.Add(ckb5_3)
        gbpOre5.Controls.Add(ckb5_2)
        gbpOre5.Controls.Add(ckb5_1)
        gbpOre5.Location = New Point(430, 13)
        gbpOre5.Name = "gbpOre5"
        gbpOre5.Size = New Size(72, 169)
        gbpOre5.TabIndex = 150
        gbpOre5.TabStop = False
        gbpOre5.Text = " Ore 5 "
        ' 
        ' chkOraAbil_5
        ' 
        chkOraAbil_5.AutoSize = True
        chkOraAbil_5.Location = New Point(56, 2)
        chkOraAbil_5.Name = "chkOraAbil_5"
        chkOraAbil_5.Size = New Size(15, 14)
        chkOraAbil_5.TabIndex = 171
        chkOraAbil_5.UseVisualStyleBackColor = True
        ' 
        ' ckb5_8
        ' 
        ckb5_8.AutoSize = True
        ckb5_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_8.Location = New Point(8, 145)
        ckb5_8.Name = "ckb5_8"
        ckb5_8.Size = New Size(69, 20)
        ckb5_8.TabIndex = 150
        ckb5_8.Text = "banco 1"
        ckb5_8.UseVisualStyleBackColor = False
        ' 
        ' ckb5_7
        ' 
        ckb5_7.AutoSize = True
        ckb5_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_7.Location = New Point(8, 127)
        ckb5_7.Name = "ckb5_7"
        ckb5_7.Size = New Size(69, 20)
        ckb5_7.TabIndex = 149
        ckb5_7.Text = "banco 1"
        ckb5_7.UseVisualStyleBackColor = False
        ' 
        ' ckb5_6
        ' 
        ckb5_6.AutoSize = True
        ckb5_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_6.Location = New Point(8, 109)
        ckb5_6.Name = "ckb5_6"
        ckb5_6.Size = New Size(69, 20)
        ckb5_6.TabIndex = 148
        ckb5_6.Text = "banco 1"
        ckb5_6.UseVisualStyleBackColor = False
        ' 
        ' ckb5_5
        ' 
        ckb5_5.AutoSize = True
        ckb5_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_5.Location = New Point(8, 91)
        ckb5_5.Name = "ckb5_5"
        ckb5_5.Size = New Size(69, 20)
        ckb5_5.TabIndex = 147
        ckb5_5.Text = "banco 1"
        ckb5_5.UseVisualStyleBackColor = False
        ' 
        ' ckb5_4
        ' 
        ckb5_4.AutoSize = True
        ckb5_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_4.Location = New Point(8, 72)
        ckb5_4.Name = "ckb5_4"
        ckb5_4.Size = New Size(69, 20)
        ckb5_4.TabIndex = 146
        ckb5_4.Text = "banco 1"
        ckb5_4.UseVisualStyleBackColor = False
        ' 
        ' ckb5_3
        ' 
        ckb5_3.AutoSize = True
        ckb5_3.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_3.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_3.Location = New Point(8, 54)
        ckb5_3.Name = "ckb5_3"
        ckb5_3.Size = New Size(69, 20)
        ckb5_3.TabIndex = 145
        ckb5_3.Text = "banco 1"
        ckb5_3.UseVisualStyleBackColor = False
        ' 
        ' ckb5_2
        ' 
        ckb5_2.AutoSize = True
        ckb5_2.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_2.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_2.Location = New Point(8, 37)
        ckb5_2.Name = "ckb5_2"
        ckb5_2.Size = New Size(69, 20)
        ckb5_2.TabIndex = 144
        ckb5_2.Text = "banco 1"
        ckb5_2.UseVisualStyleBackColor = False
        ' 
        ' ckb5_1
        ' 
        ckb5_1.AutoSize = True
        ckb5_1.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb5_1.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb5_1.Location = New Point(8, 19)
        ckb5_1.Margin = New Padding(0)
        ckb5_1.Name = "ckb5_1"
        ckb5_1.Size = New Size(69, 20)
        ckb5_1.TabIndex = 143
        ckb5_1.Text = "banco 1"
        ckb5_1.UseVisualStyleBackColor = False
        ' 
        ' gbpOre4
        ' 
        gbpOre4.Controls.Add(chkOraAbil_4)
        gbpOre4.Controls.Add(ckb4_8)
        gbpOre4.Controls.Add(ckb4_7)
        gbpOre4.Controls.Add(ckb4_6)
        gbpOre4.Controls.Add(ckb4_5)
        gbpOre4.Controls.Add(ckb4_4)
        gbpOre4.Controls.Add(ckb4_3)
        gbpOre4.Controls.Add(ckb4_2)
        gbpOre4.Controls.Add(ckb4_1)
        gbpOre4.Location = New Point(352, 13)
        gbpOre4.Name = "gbpOre4"
        gbpOre4.Size = New Size(72, 169)
        gbpOre4.TabIndex = 149
        gbpOre4.TabStop = False
        gbpOre4.Text = " Ore 4 "
        ' 
        ' chkOraAbil_4
        ' 
        chkOraAbil_4.AutoSize = True
        chkOraAbil_4.Location = New Point(56, 2)
        chkOraAbil_4.Name = "chkOraAbil_4"
        chkOraAbil_4.Size = New Size(15, 14)
        chkOraAbil_4.TabIndex = 171
        chkOraAbil_4.UseVisualStyleBackColor = True
        ' 
        ' ckb4_8
        ' 
        ckb4_8.AutoSize = True
        ckb4_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_8.Location = New Point(8, 145)
        ckb4_8.Name = "ckb4_8"
        ckb4_8.Size = New Size(69, 20)
        ckb4_8.TabIndex = 150
        ckb4_8.Text = "banco 1"
        ckb4_8.UseVisualStyleBackColor = False
        ' 
        ' ckb4_7
        ' 
        ckb4_7.AutoSize = True
        ckb4_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_7.Location = New Point(8, 127)
        ckb4_7.Name = "ckb4_7"
        ckb4_7.Size = New Size(69, 20)
        ckb4_7.TabIndex = 149
        ckb4_7.Text = "banco 1"
        ckb4_7.UseVisualStyleBackColor = False
        ' 
        ' ckb4_6
        ' 
        ckb4_6.AutoSize = True
        ckb4_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_6.Location = New Point(8, 109)
        ckb4_6.Name = "ckb4_6"
        ckb4_6.Size = New Size(69, 20)
        ckb4_6.TabIndex = 148
        ckb4_6.Text = "banco 1"
        ckb4_6.UseVisualStyleBackColor = False
        ' 
        ' ckb4_5
        ' 
        ckb4_5.AutoSize = True
        ckb4_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_5.Location = New Point(8, 91)
        ckb4_5.Name = "ckb4_5"
        ckb4_5.Size = New Size(69, 20)
        ckb4_5.TabIndex = 147
        ckb4_5.Text = "banco 1"
        ckb4_5.UseVisualStyleBackColor = False
        ' 
        ' ckb4_4
        ' 
        ckb4_4.AutoSize = True
        ckb4_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_4.Location = New Point(8, 72)
        ckb4_4.Name = "ckb4_4"
        ckb4_4.Size = New Size(69, 20)
        ckb4_4.TabIndex = 146
        ckb4_4.Text = "banco 1"
        ckb4_4.UseVisualStyleBackColor = False
        ' 
        ' ckb4_3
        ' 
        ckb4_3.AutoSize = True
        ckb4_3.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_3.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_3.Location = New Point(8, 54)
        ckb4_3.Name = "ckb4_3"
        ckb4_3.Size = New Size(69, 20)
        ckb4_3.TabIndex = 145
        ckb4_3.Text = "banco 1"
        ckb4_3.UseVisualStyleBackColor = False
        ' 
        ' ckb4_2
        ' 
        ckb4_2.AutoSize = True
        ckb4_2.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_2.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_2.Location = New Point(8, 37)
        ckb4_2.Name = "ckb4_2"
        ckb4_2.Size = New Size(69, 20)
        ckb4_2.TabIndex = 144
        ckb4_2.Text = "banco 1"
        ckb4_2.UseVisualStyleBackColor = False
        ' 
        ' ckb4_1
        ' 
        ckb4_1.AutoSize = True
        ckb4_1.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb4_1.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb4_1.Location = New Point(8, 19)
        ckb4_1.Margin = New Padding(0)
        ckb4_1.Name = "ckb4_1"
        ckb4_1.Size = New Size(69, 20)
        ckb4_1.TabIndex = 143
        ckb4_1.Text = "banco 1"
        ckb4_1.UseVisualStyleBackColor = False
        ' 
        ' gbpOre3
        ' 
        gbpOre3.Controls.Add(chkOraAbil_3)
        gbpOre3.Controls.Add(ckb3_8)
        gbpOre3.Controls.Add(ckb3_7)
        gbpOre3.Controls.Add(ckb3_6)
        gbpOre3.Controls.Add(ckb3_5)
        gbpOre3.Controls.Add(ckb3_4)
        gbpOre3.Controls.Add(ckb3_3)
        gbpOre3.Controls.Add(ckb3_2)
        gbpOre3.Controls.Add(ckb3_1)
        gbpOre3.Location = New Point(274, 13)
        gbpOre3.Name = "gbpOre3"
        gbpOre3.Size = New Size(72, 169)
        gbpOre3.TabIndex = 148
        gbpOre3.TabStop = False
        gbpOre3.Text = " Ore 3 "
        ' 
        ' chkOraAbil_3
        ' 
        chkOraAbil_3.AutoSize = True
        chkOraAbil_3.Location = New Point(56, 3)
        chkOraAbil_3.Name = "chkOraAbil_3"
        chkOraAbil_3.Size = New Size(15, 14)
        chkOraAbil_3.TabIndex = 171
        chkOraAbil_3.UseVisualStyleBackColor = True
        ' 
        ' ckb3_8
        ' 
        ckb3_8.AutoSize = True
        ckb3_8.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb3_8.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb3_8.Location = New Point(8, 145)
        ckb3_8.Name = "ckb3_8"
        ckb3_8.Size = New Size(69, 20)
        ckb3_8.TabIndex = 150
        ckb3_8.Text = "banco 1"
        ckb3_8.UseVisualStyleBackColor = False
        ' 
        ' ckb3_7
        ' 
        ckb3_7.AutoSize = True
        ckb3_7.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb3_7.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb3_7.Location = New Point(8, 127)
        ckb3_7.Name = "ckb3_7"
        ckb3_7.Size = New Size(69, 20)
        ckb3_7.TabIndex = 149
        ckb3_7.Text = "banco 1"
        ckb3_7.UseVisualStyleBackColor = False
        ' 
        ' ckb3_6
        ' 
        ckb3_6.AutoSize = True
        ckb3_6.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb3_6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb3_6.Location = New Point(8, 109)
        ckb3_6.Name = "ckb3_6"
        ckb3_6.Size = New Size(69, 20)
        ckb3_6.TabIndex = 148
        ckb3_6.Text = "banco 1"
        ckb3_6.UseVisualStyleBackColor = False
        ' 
        ' ckb3_5
        ' 
        ckb3_5.AutoSize = True
        ckb3_5.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb3_5.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb3_5.Location = New Point(8, 91)
        ckb3_5.Name = "ckb3_5"
        ckb3_5.Size = New Size(69, 20)
        ckb3_5.TabIndex = 147
        ckb3_5.Text = "banco 1"
        ckb3_5.UseVisualStyleBackColor = False
        ' 
        ' ckb3_4
        ' 
        ckb3_4.AutoSize = True
        ckb3_4.BackColor = Color.FromArgb(CByte(229), CByte(229), CByte(250))
        ckb3_4.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ckb3_4.Location = New Point(8, 72)
        ckb3_4.Name = "ckb3_4"
        ckb3_4.Size = New Size(69, 20)
        ckb3_4.TabIndex = 146
        ckb3_4.Text = "banco 1"
        ckb3_4.UseVisualStyleBackColor = False
        ' 
        ' ckb3_3
        ' 
        ckb3_3.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
