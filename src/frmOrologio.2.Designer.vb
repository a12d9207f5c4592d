Partial Class frmOrologio
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrologio))
        Me.gpbPOP = New System.Windows.Forms.GroupBox()
        Me.pctOrologioSlot = New System.Windows.Forms.PictureBox()
        Me.lblSituazionePOP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gpbOraPOP = New System.Windows.Forms.GroupBox()
        Me.lblPM_POP = New System.Windows.Forms.Label()
        Me.lblAM_POP = New System.Windows.Forms.Label()
        Me.lblPOP23 = New System.Windows.Forms.Label()
        Me.lblPOP22 = New System.Windows.Forms.Label()
        Me.lblPOP21 = New System.Windows.Forms.Label()
        Me.lblPOP20 = New System.Windows.Forms.Label()
        Me.lblPOP19 = New System.Windows.Forms.Label()
        Me.lblPOP18 = New System.Windows.Forms.Label()
        Me.lblPOP17 = New System.Windows.Forms.Label()
        Me.lblPOP16 = New System.Windows.Forms.Label()
        Me.lblPOP15 = New System.Windows.Forms.Label()
        Me.lblPOP14 = New System.Windows.Forms.Label()
        Me.lblPOP13 = New System.Windows.Forms.Label()
        Me.lblPOP12 = New System.Windows.Forms.Label()
        Me.lblPOP11 = New System.Windows.Forms.Label()
        Me.lblPOP10 = New System.Windows.Forms.Label()
        Me.lblPOP09 = New System.Windows.Forms.Label()
        Me.lblPOP08 = New System.Windows.Forms.Label()
        Me.lblPOP07 = New System.Windows.Forms.Label()
        Me.lblPOP06 = New System.Windows.Forms.Label()
        Me.lblPOP05 = New System.Windows.Forms.Label()
        Me.lblPOP04 = New System.Windows.Forms.Label()
        Me.lblPOP03 = New System.Windows.Forms.Label()
        Me.lblPOP02 = New System.Windows.Forms.Label()
        Me.lblPOP01 = New System.Windows.Forms.Label()
        Me.lblPOP00 = New System.Windows.Forms.Label()
        Me.cmdPOP = New System.Windows.Forms.Button()
        Me.chkPOP_Abilitato = New System.Windows.Forms.CheckBox()
        Me.lblTestoPOP = New System.Windows.Forms.Label()
        Me.gpbPCP = New System.Windows.Forms.GroupBox()
        Me.pctCarica2e3 = New System.Windows.Forms.PictureBox()
        Me.gpbOraPCP = New System.Windows.Forms.GroupBox()
        Me.lblLegendaPCP2 = New System.Windows.Forms.Label()
        Me.lblLegendaPCP1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblTipoAbilitazionePCP11 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP10 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP09 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP08 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP07 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP06 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP05 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP04 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP03 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP02 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP01 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP00 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP23 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP22 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP21 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP20 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP19 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP18 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP17 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP16 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP15 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP14 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP13 = New System.Windows.Forms.Label()
        Me.lblTipoAbilitazionePCP12 = New System.Windows.Forms.Label()
        Me.lblPM_PCP = New System.Windows.Forms.Label()
        Me.lblAM_PCP = New System.Windows.Forms.Label()
        Me.lblPCP23 = New System.Windows.Forms.Label()
        Me.lblPCP22 = New System.Windows.Forms.Label()
        Me.lblPCP21 = New System.Windows.Forms.Label()
        Me.lblPCP20 = New System.Windows.Forms.Label()
        Me.lblPCP19 = New System.Windows.Forms.Label()
        Me.lblPCP18 = New System.Windows.Forms.Label()
        Me.lblPCP17 = New System.Windows.Forms.Label()
        Me.lblPCP16 = New System.Windows.Forms.Label()
        Me.lblPCP15 = New System.Windows.Forms.Label()
        Me.lblPCP14 = New System.Windows.Forms.Label()
        Me.lblPCP13 = New System.Windows.Forms.Label()
        Me.lblPCP12 = New System.Windows.Forms.Label()
        Me.lblPCP11 = New System.Windows.Forms.Label()
        Me.lblPCP10 = New System.Windows.Forms.Label()
        Me.lblPCP09 = New System.Windows.Forms.Label()
        Me.lblPCP08 = New System.Windows.Forms.Label()
        Me.lblPCP07 = New System.Windows.Forms.Label()
        Me.lblPCP06 = New System.Windows.Forms.Label()
        Me.lblPCP05 = New System.Windows.Forms.Label()
        Me.lblPCP04 = New System.Windows.Forms.Label()
        Me.lblPCP03 = New System.Windows.Forms.Label()
        Me.lblPCP02 = New System.Windows.Forms.Label()
        Me.lblPCP01 = New System.Windows.Forms.Label()
        Me.lblPCP00 = New System.Windows.Forms.Label()
        Me.cmdPCP = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gpbSoglia = New System.Windows.Forms.GroupBox()
        Me.txtPCPMAX = New System.Windows.Forms.TextBox()
        Me.txtPCPMIN = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblVoltBatteria = New System.Windows.Forms.Label()
        Me.cmbPCPMAX = New System.Windows.Forms.ComboBox()
        Me.cmbPCPMIN = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.pctSoleSpina = New System.Windows.Forms.PictureBox()
        Me.pctSole = New System.Windows.Forms.PictureBox()
        Me.pctNoCarica = New System.Windows.Forms.PictureBox()
        Me.pctSpina = New System.Windows.Forms.PictureBox()
        Me.lblSituazionePCP = New System.Windows.Forms.Label()
        Me.txtSituazionePCP = New System.Windows.Forms.TextBox()
        Me.cmdTornaMainDaOrologio = New System.Windows.Forms.Button()
        Me.gpbPOP.SuspendLayout()
        CType(Me.pctOrologioSlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOraPOP.SuspendLayout()
        Me.gpbPCP.SuspendLayout()
        CType(Me.pctCarica2e3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOraPCP.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSoglia.SuspendLayout()
        CType(Me.pctSoleSpina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNoCarica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSpina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gpbPOP
        '
        Me.gpbPOP.Controls.Add(Me.pctOrologioSlot)
        Me.gpbPOP.Controls.Add(Me.lblSituazionePOP)
        Me.gpbPOP.Controls.Add(Me.Label4)
        Me.gpbPOP.Controls.Add(Me.gpbOraPOP)
        Me.gpbPOP.Controls.Add(Me.chkPOP_Abilitato)
        Me.gpbPOP.Controls.Add(Me.lblTestoPOP)
        resources.ApplyResources(Me.gpbPOP, "gpbPOP")
        Me.gpbPOP.ForeColor = System.Drawing.Color.Navy
        Me.gpbPOP.Name = "gpbPOP"
        Me.gpbPOP.TabStop = False
        '
        'pctOrologioSlot
        '
        resources.ApplyResources(Me.pctOrologioSlot, "pctOrologioSlot")
        Me.pctOrologioSlot.Name = "pctOrologioSlot"
        Me.pctOrologioSlot.TabStop = False
        '
        'lblSituazionePOP
        '
        resources.ApplyResources(Me.lblSituazionePOP, "lblSituazionePOP")
        Me.lblSituazionePOP.BackColor = System.Drawing.Color.White
        Me.lblSituazionePOP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSituazionePOP.Name = "lblSituazionePOP"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Name = "Label4"
        '
        'gpbOraPOP
        '
        Me.gpbOraPOP.Controls.Add(Me.lblPM_POP)
        Me.gpbOraPOP.Controls.Add(Me.lblAM_POP)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP23)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP22)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP21)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP20)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP19)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP18)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP17)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP16)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP15)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP14)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP13)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP12)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP11)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP10)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP09)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP08)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP07)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP06)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP05)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP04)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP03)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP02)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP01)
        Me.gpbOraPOP.Controls.Add(Me.lblPOP00)
        Me.gpbOraPOP.Controls.Add(Me.cmdPOP)
        resources.ApplyResources(Me.gpbOraPOP, "gpbOraPOP")
        Me.gpbOraPOP.Name = "gpbOraPOP"
        Me.gpbOraPOP.TabStop = False
        '
        'lblPM_POP
        '
        resources.ApplyResources(Me.lblPM_POP, "lblPM_POP")
        Me.lblPM_POP.ForeColor = System.Drawing.Color.Navy
        Me.lblPM_POP.Name = "lblPM_POP"
        '
        'lblAM_POP
        '
        resources.ApplyResources(Me.lblAM_POP, "lblAM_POP")
        Me.lblAM_POP.ForeColor = System.Drawing.Color.Navy
        Me.lblAM_POP.Name = "lblAM_POP"
        '
        'lblPOP23
        '
        Me.lblPOP23.BackColor = System.Drawing.Color.White
        Me.lblPOP23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP23, "lblPOP23")
        Me.lblPOP23.Name = "lblPOP23"
        '
        'lblPOP22
        '
        Me.lblPOP22.BackColor = System.Drawing.Color.White
        Me.lblPOP22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP22, "lblPOP22")
        Me.lblPOP22.Name = "lblPOP22"
        '
        'lblPOP21
        '
        Me.lblPOP21.BackColor = System.Drawing.Color.White
        Me.lblPOP21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP21, "lblPOP21")
        Me.lblPOP21.Name = "lblPOP21"
        '
        'lblPOP20
        '
        Me.lblPOP20.BackColor = System.Drawing.Color.White
        Me.lblPOP20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP20, "lblPOP20")
        Me.lblPOP20.Name = "lblPOP20"
        '
        'lblPOP19
        '
        Me.lblPOP19.BackColor = System.Drawing.Color.White
        Me.lblPOP19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP19, "lblPOP19")
        Me.lblPOP19.Name = "lblPOP19"
        '
        'lblPOP18
        '
        Me.lblPOP18.BackColor = System.Drawing.Color.White
        Me.lblPOP18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP18, "lblPOP18")
        Me.lblPOP18.Name = "lblPOP18"
        '
        'lblPOP17
        '
        Me.lblPOP17.BackColor = System.Drawing.Color.White
        Me.lblPOP17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP17, "lblPOP17")
        Me.lblPOP17.Name = "lblPOP17"
        '
        'lblPOP16
        '
        Me.lblPOP16.BackColor = System.Drawing.Color.White
        Me.lblPOP16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP16, "lblPOP16")
        Me.lblPOP16.Name = "lblPOP16"
        '
        'lblPOP15
        '
        Me.lblPOP15.BackColor = System.Drawing.Color.White
        Me.lblPOP15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP15, "lblPOP15")
        Me.lblPOP15.Name = "lblPOP15"
        '
        'lblPOP14
        '
        Me.lblPOP14.BackColor = System.Drawing.Color.White
        Me.lblPOP14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP14, "lblPOP14")
        Me.lblPOP14.Name = "lblPOP14"
        '
        'lblPOP13
        '
        Me.lblPOP13.BackColor = System.Drawing.Color.White
        Me.lblPOP13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP13, "lblPOP13")
        Me.lblPOP13.Name = "lblPOP13"
        '
        'lblPOP12
        '
        Me.lblPOP12.BackColor = System.Drawing.Color.White
        Me.lblPOP12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP12, "lblPOP12")
        Me.lblPOP12.Name = "lblPOP12"
        '
        'lblPOP11
        '
        Me.lblPOP11.BackColor = System.Drawing.Color.White
        Me.lblPOP11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP11, "lblPOP11")
        Me.lblPOP11.Name = "lblPOP11"
        '
        'lblPOP10
        '
        Me.lblPOP10.BackColor = System.Drawing.Color.White
        Me.lblPOP10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP10, "lblPOP10")
        Me.lblPOP10.Name = "lblPOP10"
        '
        'lblPOP09
        '
        Me.lblPOP09.BackColor = System.Drawing.Color.White
        Me.lblPOP09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP09, "lblPOP09")
        Me.lblPOP09.Name = "lblPOP09"
        '
        'lblPOP08
        '
        Me.lblPOP08.BackColor = System.Drawing.Color.White
        Me.lblPOP08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP08, "lblPOP08")
        Me.lblPOP08.Name = "lblPOP08"
        '
        'lblPOP07
        '
        Me.lblPOP07.BackColor = System.Drawing.Color.White
        Me.lblPOP07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP07, "lblPOP07")
        Me.lblPOP07.Name = "lblPOP07"
        '
        'lblPOP06
        '
        Me.lblPOP06.BackColor = System.Drawing.Color.White
        Me.lblPOP06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP06, "lblPOP06")
        Me.lblPOP06.Name = "lblPOP06"
        '
        'lblPOP05
        '
        Me.lblPOP05.BackColor = System.Drawing.Color.White
        Me.lblPOP05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP05, "lblPOP05")
        Me.lblPOP05.Name = "lblPOP05"
        '
        'lblPOP04
        '
        Me.lblPOP04.BackColor = System.Drawing.Color.White
        Me.lblPOP04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP04, "lblPOP04")
        Me.lblPOP04.Name = "lblPOP04"
        '
        'lblPOP03
        '
        Me.lblPOP03.BackColor = System.Drawing.Color.White
        Me.lblPOP03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP03, "lblPOP03")
        Me.lblPOP03.Name = "lblPOP03"
        '
        'lblPOP02
        '
        Me.lblPOP02.BackColor = System.Drawing.Color.White
        Me.lblPOP02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP02, "lblPOP02")
        Me.lblPOP02.Name = "lblPOP02"
        '
        'lblPOP01
        '
        Me.lblPOP01.BackColor = System.Drawing.Color.White
        Me.lblPOP01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP01, "lblPOP01")
        Me.lblPOP01.Name = "lblPOP01"
        '
        'lblPOP00
        '
        Me.lblPOP00.BackColor = System.Drawing.Color.White
        Me.lblPOP00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP00, "lblPOP00")
        Me.lblPOP00.Name = "lblPOP00"
        '
        'cmdPOP
        '
        resources.ApplyResources(Me.cmdPOP, "cmdPOP")
        Me.cmdPOP.Name = "cmdPOP"
        Me.cmdPOP.UseVisualStyleBackColor = True
        '
        'chkPOP_Abilitato
        '
        resources.ApplyResources(Me.chkPOP_Abilitato, "chkPOP_Abilitato")
        Me.chkPOP_Abilitato.Name = "chkPOP_Abilitato"
        Me.chkPOP_Abilitato.UseVisualStyleBackColor = True
        '
        'lblTestoPOP
        '
        resources.ApplyResources(Me.lblTestoPOP, "lblTestoPOP")
        Me.lblTestoPOP.ForeColor = System.Drawing.Color.Navy
        Me.lblTestoPOP.Name = "lblTestoPOP"
        '
        'gpbPCP
        '
        Me.gpbPCP.Controls.Add(Me.pctCarica2e3)
        Me.gpbPCP.Controls.Add(Me.gpbOraPCP)
        Me.gpbPCP.Controls.Add(Me.Label3)
        Me.gpbPCP.Controls.Add(Me.gpbSoglia)
        Me.gpbPCP.Controls.Add(Me.pctSoleSpina)
        Me.gpbPCP.Controls.Add(Me.pctSole)
        Me.gpbPCP.Controls.Add(Me.pctNoCarica)
        Me.gpbPCP.Controls.Add(Me.pctSpina)
        Me.gpbPCP.Controls.Add(Me.lblSituazionePCP)
        Me.gpbPCP.Controls.Add(Me.txtSituazionePCP)
        resources.ApplyResources(Me.gpbPCP, "gpbPCP")
        Me.gpbPCP.ForeColor = System.Drawing.Color.Navy
        Me.gpbPCP.Name = "gpbPCP"
        Me.gpbPCP.TabStop = False
        '
        'pctCarica2e3
        '
        resources.ApplyResources(Me.pctCarica2e3, "pctCarica2e3")
        Me.pctCarica2e3.Name = "pctCarica2e3"
        Me.pctCarica2e3.TabStop = False
        '
        'gpbOraPCP
        '
        Me.gpbOraPCP.Controls.Add(Me.lblLegendaPCP2)
        Me.gpbOraPCP.Controls.Add(Me.lblLegendaPCP1)
        Me.gpbOraPCP.Controls.Add(Me.PictureBox1)
        Me.gpbOraPCP.Controls.Add(Me.PictureBox2)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP11)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP10)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP09)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP08)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP07)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP06)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP05)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP04)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP03)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP02)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP01)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP00)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP23)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP22)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP21)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP20)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP19)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP18)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP17)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP16)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP15)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP14)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP13)
        Me.gpbOraPCP.Controls.Add(Me.lblTipoAbilitazionePCP12)
        Me.gpbOraPCP.Controls.Add(Me.lblPM_PCP)
        Me.gpbOraPCP.Controls.Add(Me.lblAM_PCP)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP23)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP22)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP21)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP20)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP19)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP18)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP17)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP16)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP15)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP14)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP13)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP12)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP11)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP10)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP09)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP08)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP07)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP06)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP05)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP04)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP03)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP02)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP01)
        Me.gpbOraPCP.Controls.Add(Me.lblPCP00)
        Me.gpbOraPCP.Controls.Add(Me.cmdPCP)
        resources.ApplyResources(Me.gpbOraPCP, "gpbOraPCP")
        Me.gpbOraPCP.Name = "gpbOraPCP"
        Me.gpbOraPCP.TabStop = False
        '
        'lblLegendaPCP2
        '
        resources.ApplyResources(Me.lblLegendaPCP2, "lblLegendaPCP2")
        Me.lblLegendaPCP2.ForeColor = System.Drawing.Color.Navy
        Me.lblLegendaPCP2.Name = "lblLegendaPCP2"
        '
        'lblLegendaPCP1
        '
        resources.ApplyResources(Me.lblLegendaPCP1, "lblLegendaPCP1")
        Me.lblLegendaPCP1.ForeColor = System.Drawing.Color.Navy
        Me.lblLegendaPCP1.Name = "lblLegendaPCP1"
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
        'lblTipoAbilitazionePCP11
        '
        Me.lblTipoAbilitazionePCP11.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP11, "lblTipoAbilitazionePCP11")
        Me.lblTipoAbilitazionePCP11.Name = "lblTipoAbilitazionePCP11"
        '
        'lblTipoAbilitazionePCP10
        '
        Me.lblTipoAbilitazionePCP10.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP10, "lblTipoAbilitazionePCP10")
        Me.lblTipoAbilitazionePCP10.Name = "lblTipoAbilitazionePCP10"
        '
        'lblTipoAbilitazionePCP09
        '
        Me.lblTipoAbilitazionePCP09.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP09, "lblTipoAbilitazionePCP09")
        Me.lblTipoAbilitazionePCP09.Name = "lblTipoAbilitazionePCP09"
        '
        'lblTipoAbilitazionePCP08
        '
        Me.lblTipoAbilitazionePCP08.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP08, "lblTipoAbilitazionePCP08")
        Me.lblTipoAbilitazionePCP08.Name = "lblTipoAbilitazionePCP08"
        '
        'lblTipoAbilitazionePCP07
        '
        Me.lblTipoAbilitazionePCP07.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP07, "lblTipoAbilitazionePCP07")
        Me.lblTipoAbilitazionePCP07.Name = "lblTipoAbilitazionePCP07"
        '
        'lblTipoAbilitazionePCP06
        '
        Me.lblTipoAbilitazionePCP06.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP06, "lblTipoAbilitazionePCP06")
        Me.lblTipoAbilitazionePCP06.Name = "lblTipoAbilitazionePCP06"
        '
        'lblTipoAbilitazionePCP05
        '
        Me.lblTipoAbilitazionePCP05.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP05, "lblTipoAbilitazionePCP05")
        Me.lblTipoAbilitazionePCP05.Name = "lblTipoAbilitazionePCP05"
        Me.lblTipoAbilitazionePCP05.Tag = "5"
        '
        'lblTipoAbilitazionePCP04
        '
        Me.lblTipoAbilitazionePCP04.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP04, "lblTipoAbilitazionePCP04")
        Me.lblTipoAbilitazionePCP04.Name = "lblTipoAbilitazionePCP04"
        Me.lblTipoAbilitazionePCP04.Tag = "4"
        '
        'lblTipoAbilitazionePCP03
        '
        Me.lblTipoAbilitazionePCP03.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP03, "lblTipoAbilitazionePCP03")
        Me.lblTipoAbilitazionePCP03.Name = "lblTipoAbilitazionePCP03"
        Me.lblTipoAbilitazionePCP03.Tag = "3"
        '
        'lblTipoAbilitazionePCP02
        '
        Me.lblTipoAbilitazionePCP02.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP02, "lblTipoAbilitazionePCP02")
        Me.lblTipoAbilitazionePCP02.Name = "lblTipoAbilitazionePCP02"
        Me.lblTipoAbilitazionePCP02.Tag = "2"
        '
        'lblTipoAbilitazionePCP01
        '
        Me.lblTipoAbilitazionePCP01.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP01, "lblTipoAbilitazionePCP01")
        Me.lblTipoAbilitazionePCP01.Name = "lblTipoAbilitazionePCP01"
        Me.lblTipoAbilitazionePCP01.Tag = "1"
        '
        'lblTipoAbilitazionePCP00
        '
        Me.lblTipoAbilitazionePCP00.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP00, "lblTipoAbilitazionePCP00")
        Me.lblTipoAbilitazionePCP00.Name = "lblTipoAbilitazionePCP00"
        Me.lblTipoAbilitazionePCP00.Tag = "0"
        '
        'lblTipoAbilitazionePCP23
        '
        Me.lblTipoAbilitazionePCP23.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP23, "lblTipoAbilitazionePCP23")
        Me.lblTipoAbilitazionePCP23.Name = "lblTipoAbilitazionePCP23"
        '
        'lblTipoAbilitazionePCP22
        '
        Me.lblTipoAbilitazionePCP22.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP22, "lblTipoAbilitazionePCP22")
        Me.lblTipoAbilitazionePCP22.Name = "lblTipoAbilitazionePCP22"
        '
        'lblTipoAbilitazionePCP21
        '
        Me.lblTipoAbilitazionePCP21.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP21, "lblTipoAbilitazionePCP21")
        Me.lblTipoAbilitazionePCP21.Name = "lblTipoAbilitazionePCP21"
        '
        'lblTipoAbilitazionePCP20
        '
        Me.lblTipoAbilitazionePCP20.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP20, "lblTipoAbilitazionePCP20")
        Me.lblTipoAbilitazionePCP20.Name = "lblTipoAbilitazionePCP20"
        '
        'lblTipoAbilitazionePCP19
        '
        Me.lblTipoAbilitazionePCP19.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP19, "lblTipoAbilitazionePCP19")
        Me.lblTipoAbilitazionePCP19.Name = "lblTipoAbilitazionePCP19"
        '
        'lblTipoAbilitazionePCP18
        '
        Me.lblTipoAbilitazionePCP18.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP18, "lblTipoAbilitazionePCP18")
        Me.lblTipoAbilitazionePCP18.Name = "lblTipoAbilitazionePCP18"
        '
        'lblTipoAbilitazionePCP17
        '
        Me.lblTipoAbilitazionePCP17.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP17, "lblTipoAbilitazionePCP17")
        Me.lblTipoAbilitazionePCP17.Name = "lblTipoAbilitazionePCP17"
        '
        'lblTipoAbilitazionePCP16
        '
        Me.lblTipoAbilitazionePCP16.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP16, "lblTipoAbilitazionePCP16")
        Me.lblTipoAbilitazionePCP16.Name = "lblTipoAbilitazionePCP16"
        '
        'lblTipoAbilitazionePCP15
        '
        Me.lblTipoAbilitazionePCP15.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP15, "lblTipoAbilitazionePCP15")
        Me.lblTipoAbilitazionePCP15.Name = "lblTipoAbilitazionePCP15"
        '
        'lblTipoAbilitazionePCP14
        '
        Me.lblTipoAbilitazionePCP14.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP14, "lblTipoAbilitazionePCP14")
        Me.lblTipoAbilitazionePCP14.Name = "lblTipoAbilitazionePCP14"
        '
        'lblTipoAbilitazionePCP13
        '
        Me.lblTipoAbilitazionePCP13.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP13, "lblTipoAbilitazionePCP13")
        Me.lblTipoAbilitazionePCP13.Name = "lblTipoAbilitazionePCP13"
        '
        'lblTipoAbilitazionePCP12
        '
        Me.lblTipoAbilitazionePCP12.BackColor = System.Drawing.Color.White
        Me.lblTipoAbilitazionePCP12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTipoAbilitazionePCP12, "lblTipoAbilitazionePCP12")
        Me.lblTipoAbilitazionePCP12.Name = "lblTipoAbilitazionePCP12"
        '
        'lblPM_PCP
        '
        resources.ApplyResources(Me.lblPM_PCP, "lblPM_PCP")
        Me.lblPM_PCP.ForeColor = System.Drawing.Color.Navy
        Me.lblPM_PCP.Name = "lblPM_PCP"
        '
        'lblAM_PCP
        '
        resources.ApplyResources(Me.lblAM_PCP, "lblAM_PCP")
        Me.lblAM_PCP.ForeColor = System.Drawing.Color.Navy
        Me.lblAM_PCP.Name = "lblAM_PCP"
        '
        'lblPCP23
        '
        Me.lblPCP23.BackColor = System.Drawing.Color.White
        Me.lblPCP23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP23, "lblPCP23")
        Me.lblPCP23.Name = "lblPCP23"
        '
        'lblPCP22
        '
        Me.lblPCP22.BackColor = System.Drawing.Color.White
        Me.lblPCP22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP22, "lblPCP22")
        Me.lblPCP22.Name = "lblPCP22"
        '
        'lblPCP21
        '
        Me.lblPCP21.BackColor = System.Drawing.Color.White
        Me.lblPCP21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP21, "lblPCP21")
        Me.lblPCP21.Name = "lblPCP21"
        '
        'lblPCP20
        '
        Me.lblPCP20.BackColor = System.Drawing.Color.White
        Me.lblPCP20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP20, "lblPCP20")
        Me.lblPCP20.Name = "lblPCP20"
        '
        'lblPCP19
        '
        Me.lblPCP19.BackColor = System.Drawing.Color.White
        Me.lblPCP19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP19, "lblPCP19")
        Me.lblPCP19.Name = "lblPCP19"
        '
        'lblPCP18
        '
        Me.lblPCP18.BackColor = System.Drawing.Color.White
        Me.lblPCP18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP18, "lblPCP18")
        Me.lblPCP18.Name = "lblPCP18"
        '
        'lblPCP17
        '
        Me.lblPCP17.BackColor = System.Drawing.Color.White
        Me.lblPCP17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP17, "lblPCP17")
        Me.lblPCP17.Name = "lblPCP17"
        '
        'lblPCP16
        '
        Me.lblPCP16.BackColor = System.Drawing.Color.White
        Me.lblPCP16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP16, "lblPCP16")
        Me.lblPCP16.Name = "lblPCP16"
        '
        'lblPCP15
        '
        Me.lblPCP15.BackColor = System.Drawing.Color.White
        Me.lblPCP15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP15, "lblPCP15")
        Me.lblPCP15.Name = "lblPCP15"
        '
        'lblPCP14
        '
        Me.lblPCP14.BackColor = System.Drawing.Color.White
        Me.lblPCP14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP14, "lblPCP14")
        Me.lblPCP14.Name = "lblPCP14"
        '
        'lblPCP13
        '
        Me.lblPCP13.BackColor = System.Drawing.Color.White
        Me.lblPCP13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP13, "lblPCP13")
        Me.lblPCP13.Name = "lblPCP13"
        '
        'lblPCP12
        '
        Me.lblPCP12.BackColor = System.Drawing.Color.White
        Me.lblPCP12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP12, "lblPCP12")
        Me.lblPCP12.Name = "lblPCP12"
        '
        'lblPCP11
        '
        Me.lblPCP11.BackColor = System.Drawing.Color.White
        Me.lblPCP11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP11, "lblPCP11")
        Me.lblPCP11.Name = "lblPCP11"
        '
        'lblPCP10
        '
        Me.lblPCP10.BackColor = System.Drawing.Color.White
        Me.lblPCP10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP10, "lblPCP10")
        Me.lblPCP10.Name = "lblPCP10"
        '
        'lblPCP09
        '
        Me.lblPCP09.BackColor = System.Drawing.Color.White
        Me.lblPCP09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP09, "lblPCP09")
        Me.lblPCP09.Name = "lblPCP09"
        '
        'lblPCP08
        '
        Me.lblPCP08.BackColor = System.Drawing.Color.White
        Me.lblPCP08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP08, "lblPCP08")
        Me.lblPCP08.Name = "lblPCP08"
        '
        'lblPCP07
        '
        Me.lblPCP07.BackColor = System.Drawing.Color.White
        Me.lblPCP07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP07, "lblPCP07")
        Me.lblPCP07.Name = "lblPCP07"
        '
        'lblPCP06
        '
        Me.lblPCP06.BackColor = System.Drawing.Color.White
        Me.lblPCP06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP06, "lblPCP06")
        Me.lblPCP06.Name = "lblPCP06"
        '
        'lblPCP05
        '
        Me.lblPCP05.BackColor = System.Drawing.Color.White
        Me.lblPCP05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP05, "lblPCP05")
        Me.lblPCP05.Name = "lblPCP05"
        '
        'lblPCP04
        '
        Me.lblPCP04.BackColor = System.Drawing.Color.White
        Me.lblPCP04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP04, "lblPCP04")
        Me.lblPCP04.Name = "lblPCP04"
        '
        'lblPCP03
        '
        Me.lblPCP03.BackColor = System.Drawing.Color.White
        Me.lblPCP03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP03, "lblPCP03")
        Me.lblPCP03.Name = "lblPCP03"
        '
        'lblPCP02
        '
        Me.lblPCP02.BackColor = System.Drawing.Color.White
        Me.lblPCP02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP02, "lblPCP02")
        Me.lblPCP02.Name = "lblPCP02"
        '
        'lblPCP01
        '
        Me.lblPCP01.BackColor = System.Drawing.Color.White
        Me.lblPCP01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP01, "lblPCP01")
        Me.lblPCP01.Name = "lblPCP01"
        '
        'lblPCP00
        '
        Me.lblPCP00.BackColor = System.Drawing.Color.White
        Me.lblPCP00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPCP00, "lblPCP00")
        Me.lblPCP00.Name = "lblPCP00"
        '
        'cmdPCP
        '
        resources.ApplyResources(Me.cmdPCP, "cmdPCP")
        Me.cmdPCP.Name = "cmdPCP"
        Me.cmdPCP.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'gpbSoglia
        '
        Me.gpbSoglia.Controls.Add(Me.txtPCPMAX)
        Me.gpbSoglia.Controls.Add(Me.txtPCPMIN)
        Me.gpbSoglia.Controls.Add(Me.Label24)
        Me.gpbSoglia.Controls.Add(Me.lblVoltBatteria)
        Me.gpbSoglia.Controls.Add(Me.cmbPCPMAX)
        Me.gpbSoglia.Controls.Add(Me.cmbPCPMIN)
        Me.gpbSoglia.Controls.Add(Me.Label28)
        Me.gpbSoglia.Controls.Add(Me.Label27)
        resources.ApplyResources(Me.gpbSoglia, "gpbSoglia")
        Me.gpbSoglia.Name = "gpbSoglia"
        Me.gpbSoglia.TabStop = False
        '
        'txtPCPMAX
        '
        resources.ApplyResources(Me.txtPCPMAX, "txtPCPMAX")
        Me.txtPCPMAX.Name = "txtPCPMAX"
        '
        'txtPCPMIN
        '
        resources.ApplyResources(Me.txtPCPMIN, "txtPCPMIN")
        Me.txtPCPMIN.Name = "txtPCPMIN"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Name = "Label24"
        '
        'lblVoltBatteria
        '
        resources.ApplyResources(Me.lblVoltBatteria, "lblVoltBatteria")
        Me.lblVoltBatteria.ForeColor = System.Drawing.Color.Navy
        Me.lblVoltBatteria.Name = "lblVoltBatteria"
        '
        'cmbPCPMAX
        '
        resources.ApplyResources(Me.cmbPCPMAX, "cmbPCPMAX")
        Me.cmbPCPMAX.ForeColor = System.Drawing.Color.Black
        Me.cmbPCPMAX.FormattingEnabled = True
        Me.cmbPCPMAX.Name = "cmbPCPMAX"
        '
        'cmbPCPMIN
        '
        resources.ApplyResources(Me.cmbPCPMIN, "cmbPCPMIN")
        Me.cmbPCPMIN.ForeColor = System.Drawing.Color.Black
        Me.cmbPCPMIN.FormattingEnabled = True
        Me.cmbPCPMIN.Name = "cmbPCPMIN"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Name = "Label27"
        '
        'pctSoleSpina
        '
        resources.ApplyResources(Me.pctSoleSpina, "pctSoleSpina")
        Me.pctSoleSpina.Name = "pctSoleSpina"
        Me.pctSoleSpina.TabStop = False
        '
        'pctSole
        '
        resources.ApplyResources(Me.pctSole, "pctSole")
        Me.pctSole.Name = "pctSole"
        Me.pctSole.TabStop = False
        '
        'pctNoCarica
        '
        resources.ApplyResources(Me.pctNoCarica, "pctNoCarica")
        Me.pctNoCarica.Name = "pctNoCarica"
        Me.pctNoCarica.TabStop = False
        '
        'pctSpina
        '
        resources.ApplyResources(Me.pctSpina, "pctSpina")
        Me.pctSpina.Name = "pctSpina"
        Me.pctSpina.TabStop = False
        '
        'lblSituazionePCP
        '
        resources.ApplyResources(Me.lblSituazionePCP, "lblSituazionePCP")
        Me.lblSituazionePCP.ForeColor = System.Drawing.Color.Navy
        Me.lblSituazionePCP.Name = "lblSituazionePCP"
        '
        'txtSituazionePCP
        '
        resources.ApplyResources(Me.txtSituazionePCP, "txtSituazionePCP")
        Me.txtSituazionePCP.Name = "txtSituazionePCP"
        '
        'cmdTornaMainDaOrologio
        '
        resources.ApplyResources(Me.cmdTornaMainDaOrologio, "cmdTornaMainDaOrologio")
        Me.cmdTornaMainDaOrologio.Name = "cmdTornaMainDaOrologio"
        Me.cmdTornaMainDaOrologio.UseVisualStyleBackColor = True
        '
        'frmOrologio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdTornaMainDaOrologio)
        Me.Controls.Add(Me.gpbPCP)
        Me.Controls.Add(Me.gpbPOP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmOrologio"
        Me.gpbPOP.ResumeLayout(False)
        Me.gpbPOP.PerformLayout()
        CType(Me.pctOrologioSlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOraPOP.ResumeLayout(False)
        Me.gpbOraPOP.PerformLayout()
        Me.gpbPCP.ResumeLayout(False)
        Me.gpbPCP.PerformLayout()
        CType(Me.pctCarica2e3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOraPCP.ResumeLayout(False)
        Me.gpbOraPCP.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSoglia.ResumeLayout(False)
        Me.gpbSoglia.PerformLayout()
        CType(Me.pctSoleSpina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNoCarica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSpina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
