<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAAAriserva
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
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAAAriserva))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.gpbParallelo = New System.Windows.Forms.GroupBox()
        Me.pctPar = New System.Windows.Forms.PictureBox()
        Me.lblPar = New System.Windows.Forms.Label()
        Me.txtPar_V = New System.Windows.Forms.TextBox()
        Me.txtPar_W = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_12 = New System.Windows.Forms.Label()
        Me.gpbRegolatori = New System.Windows.Forms.GroupBox()
        Me.lblNumero3 = New System.Windows.Forms.Label()
        Me.lblNumero2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.txtPV3_V = New System.Windows.Forms.TextBox()
        Me.txtPV2_V = New System.Windows.Forms.TextBox()
        Me.txtQPIGS_15 = New System.Windows.Forms.TextBox()
        Me.txtPV_WTOT = New System.Windows.Forms.TextBox()
        Me.txtPV3_W = New System.Windows.Forms.TextBox()
        Me.txtPV2_W = New System.Windows.Forms.TextBox()
        Me.txtQPIGS_21 = New System.Windows.Forms.TextBox()
        Me.txtQPIGS_12 = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_10 = New System.Windows.Forms.Label()
        Me.gpbTemperatura = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtQPIGS_13 = New System.Windows.Forms.TextBox()
        Me.txtQPIGS_10 = New System.Windows.Forms.TextBox()
        Me.gpbConAtt = New System.Windows.Forms.GroupBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCarico = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_8 = New System.Windows.Forms.Label()
        Me.txtQPIGS_8 = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_7 = New System.Windows.Forms.Label()
        Me.txtQPIGS_7 = New System.Windows.Forms.TextBox()
        Me.gpbPicchi = New System.Windows.Forms.GroupBox()
        Me.pctVpicco = New System.Windows.Forms.PictureBox()
        Me.pctWpicco = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtOrarioWattPicco = New System.Windows.Forms.TextBox()
        Me.txtOrarioVoltPicco = New System.Windows.Forms.TextBox()
        Me.txtPannelliWattPicco = New System.Windows.Forms.TextBox()
        Me.txtPannelliVoltPicco = New System.Windows.Forms.TextBox()
        Me.gpbBatteria = New System.Windows.Forms.GroupBox()
        Me.lblWattCaricaDaEnel = New System.Windows.Forms.Label()
        Me.lblQPIGS_10xQPIGS_17 = New System.Windows.Forms.Label()
        Me.lblSurplus = New System.Windows.Forms.Label()
        Me.txtQPIGS_10xQPIGS_17 = New System.Windows.Forms.TextBox()
        Me.txtSurplus = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_17 = New System.Windows.Forms.Label()
        Me.txtQPIGS_17 = New System.Windows.Forms.TextBox()
        Me.lblQPIGS_11 = New System.Windows.Forms.Label()
        Me.txtQPIGS_11 = New System.Windows.Forms.TextBox()
        Me.gpbParallelo.SuspendLayout()
        CType(Me.pctPar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRegolatori.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTemperatura.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbConAtt.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbPicchi.SuspendLayout()
        CType(Me.pctVpicco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWpicco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbBatteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(620, 128)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(81, 22)
        Me.TextBox1.TabIndex = 62
        Me.TextBox1.Visible = False
        '
        'gpbParallelo
        '
        Me.gpbParallelo.Controls.Add(Me.pctPar)
        Me.gpbParallelo.Controls.Add(Me.lblPar)
        Me.gpbParallelo.Controls.Add(Me.txtPar_V)
        Me.gpbParallelo.Controls.Add(Me.txtPar_W)
        Me.gpbParallelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.163636!)
        Me.gpbParallelo.ForeColor = System.Drawing.Color.Navy
        Me.gpbParallelo.Location = New System.Drawing.Point(701, 148)
        Me.gpbParallelo.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gpbParallelo.Name = "gpbParallelo"
        Me.gpbParallelo.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gpbParallelo.Size = New System.Drawing.Size(80, 126)
        Me.gpbParallelo.TabIndex = 72
        Me.gpbParallelo.TabStop = False
        '
        'pctPar
        '
        Me.pctPar.Image = CType(resources.GetObject("pctPar.Image"), System.Drawing.Image)
        Me.pctPar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctPar.Location = New System.Drawing.Point(24, 63)
        Me.pctPar.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.pctPar.Name = "pctPar"
        Me.pctPar.Size = New System.Drawing.Size(20, 20)
        Me.pctPar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctPar.TabIndex = 67
        Me.pctPar.TabStop = False
        '
        'lblPar
        '
        Me.lblPar.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPar.Location = New System.Drawing.Point(5, 16)
        Me.lblPar.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblPar.Name = "lblPar"
        Me.lblPar.Size = New System.Drawing.Size(69, 12)
        Me.lblPar.TabIndex = 66
        Me.lblPar.Text = "Parallelo"
        Me.lblPar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPar_V
        '
        Me.txtPar_V.BackColor = System.Drawing.SystemColors.Window
        Me.txtPar_V.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPar_V.ForeColor = System.Drawing.Color.Navy
        Me.txtPar_V.Location = New System.Drawing.Point(13, 32)
        Me.txtPar_V.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPar_V.Name = "txtPar_V"
        Me.txtPar_V.ReadOnly = True
        Me.txtPar_V.Size = New System.Drawing.Size(52, 24)
        Me.txtPar_V.TabIndex = 65
        Me.txtPar_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPar_W
        '
        Me.txtPar_W.BackColor = System.Drawing.SystemColors.Window
        Me.txtPar_W.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPar_W.ForeColor = System.Drawing.Color.Navy
        Me.txtPar_W.Location = New System.Drawing.Point(13, 91)
        Me.txtPar_W.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPar_W.Name = "txtPar_W"
        Me.txtPar_W.ReadOnly = True
        Me.txtPar_W.Size = New System.Drawing.Size(52, 24)
        Me.txtPar_W.TabIndex = 64
        Me.txtPar_W.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_12
        '
        Me.lblQPIGS_12.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_12.Location = New System.Drawing.Point(821, 209)
        Me.lblQPIGS_12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_12.Name = "lblQPIGS_12"
        Me.lblQPIGS_12.Size = New System.Drawing.Size(80, 18)
        Me.lblQPIGS_12.TabIndex = 66
        Me.lblQPIGS_12.Text = "Capacità"
        Me.lblQPIGS_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gpbRegolatori
        '
        Me.gpbRegolatori.Controls.Add(Me.lblNumero3)
        Me.gpbRegolatori.Controls.Add(Me.lblNumero2)
        Me.gpbRegolatori.Controls.Add(Me.Label1)
        Me.gpbRegolatori.Controls.Add(Me.PictureBox10)
        Me.gpbRegolatori.Controls.Add(Me.PictureBox9)
        Me.gpbRegolatori.Controls.Add(Me.txtPV3_V)
        Me.gpbRegolatori.Controls.Add(Me.txtPV2_V)
        Me.gpbRegolatori.Controls.Add(Me.txtQPIGS_15)
        Me.gpbRegolatori.Controls.Add(Me.txtPV_WTOT)
        Me.gpbRegolatori.Controls.Add(Me.txtPV3_W)
        Me.gpbRegolatori.Controls.Add(Me.txtPV2_W)
        Me.gpbRegolatori.Controls.Add(Me.txtQPIGS_21)
        Me.gpbRegolatori.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbRegolatori.ForeColor = System.Drawing.Color.Navy
        Me.gpbRegolatori.Location = New System.Drawing.Point(55, 148)
        Me.gpbRegolatori.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gpbRegolatori.Name = "gpbRegolatori"
        Me.gpbRegolatori.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gpbRegolatori.Size = New System.Drawing.Size(257, 122)
        Me.gpbRegolatori.TabIndex = 71
        Me.gpbRegolatori.TabStop = False
        Me.gpbRegolatori.Text = " PANNELLI "
        '
        'lblNumero3
        '
        Me.lblNumero3.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero3.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumero3.Image = CType(resources.GetObject("lblNumero3.Image"), System.Drawing.Image)
        Me.lblNumero3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumero3.Location = New System.Drawing.Point(204, 59)
        Me.lblNumero3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumero3.Name = "lblNumero3"
        Me.lblNumero3.Size = New System.Drawing.Size(31, 28)
        Me.lblNumero3.TabIndex = 74
        Me.lblNumero3.Text = "3"
        Me.lblNumero3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNumero2
        '
        Me.lblNumero2.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero2.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumero2.Image = CType(resources.GetObject("lblNumero2.Image"), System.Drawing.Image)
        Me.lblNumero2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumero2.Location = New System.Drawing.Point(151, 59)
        Me.lblNumero2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumero2.Name = "lblNumero2"
        Me.lblNumero2.Size = New System.Drawing.Size(31, 28)
        Me.lblNumero2.TabIndex = 73
        Me.lblNumero2.Text = "2"
        Me.lblNumero2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(92, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 28)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(660, 137)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 64
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox9.Location = New System.Drawing.Point(660, 48)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 63
        Me.PictureBox9.TabStop = False
        '
        'txtPV3_V
        '
        Me.txtPV3_V.BackColor = System.Drawing.SystemColors.Window
        Me.txtPV3_V.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPV3_V.ForeColor = System.Drawing.Color.Navy
        Me.txtPV3_V.Location = New System.Drawing.Point(193, 31)
        Me.txtPV3_V.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPV3_V.Name = "txtPV3_V"
        Me.txtPV3_V.ReadOnly = True
        Me.txtPV3_V.Size = New System.Drawing.Size(52, 24)
        Me.txtPV3_V.TabIndex = 52
        Me.txtPV3_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPV2_V
        '
        Me.txtPV2_V.BackColor = System.Drawing.SystemColors.Window
        Me.txtPV2_V.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPV2_V.ForeColor = System.Drawing.Color.Navy
        Me.txtPV2_V.Location = New System.Drawing.Point(136, 31)
        Me.txtPV2_V.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPV2_V.Name = "txtPV2_V"
        Me.txtPV2_V.ReadOnly = True
        Me.txtPV2_V.Size = New System.Drawing.Size(52, 24)
        Me.txtPV2_V.TabIndex = 51
        Me.txtPV2_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQPIGS_15
        '
        Me.txtQPIGS_15.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_15.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_15.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIGS_15.Location = New System.Drawing.Point(79, 31)
        Me.txtQPIGS_15.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_15.Name = "txtQPIGS_15"
        Me.txtQPIGS_15.ReadOnly = True
        Me.txtQPIGS_15.Size = New System.Drawing.Size(52, 24)
        Me.txtQPIGS_15.TabIndex = 50
        Me.txtQPIGS_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPV_WTOT
        '
        Me.txtPV_WTOT.BackColor = System.Drawing.SystemColors.Window
        Me.txtPV_WTOT.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPV_WTOT.ForeColor = System.Drawing.Color.Navy
        Me.txtPV_WTOT.Location = New System.Drawing.Point(9, 89)
        Me.txtPV_WTOT.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPV_WTOT.Name = "txtPV_WTOT"
        Me.txtPV_WTOT.ReadOnly = True
        Me.txtPV_WTOT.Size = New System.Drawing.Size(52, 24)
        Me.txtPV_WTOT.TabIndex = 49
        Me.txtPV_WTOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPV3_W
        '
        Me.txtPV3_W.BackColor = System.Drawing.SystemColors.Window
        Me.txtPV3_W.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPV3_W.ForeColor = System.Drawing.Color.Navy
        Me.txtPV3_W.Location = New System.Drawing.Point(193, 89)
        Me.txtPV3_W.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPV3_W.Name = "txtPV3_W"
        Me.txtPV3_W.ReadOnly = True
        Me.txtPV3_W.Size = New System.Drawing.Size(52, 24)
        Me.txtPV3_W.TabIndex = 48
        Me.txtPV3_W.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPV2_W
        '
        Me.txtPV2_W.BackColor = System.Drawing.SystemColors.Window
        Me.txtPV2_W.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPV2_W.ForeColor = System.Drawing.Color.Navy
        Me.txtPV2_W.Location = New System.Drawing.Point(136, 89)
        Me.txtPV2_W.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPV2_W.Name = "txtPV2_W"
        Me.txtPV2_W.ReadOnly = True
        Me.txtPV2_W.Size = New System.Drawing.Size(52, 24)
        Me.txtPV2_W.TabIndex = 47
        Me.txtPV2_W.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQPIGS_21
        '
        Me.txtQPIGS_21.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_21.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_21.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIGS_21.Location = New System.Drawing.Point(79, 89)
        Me.txtQPIGS_21.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_21.Name = "txtQPIGS_21"
        Me.txtQPIGS_21.ReadOnly = True
        Me.txtQPIGS_21.Size = New System.Drawing.Size(52, 24)
        Me.txtQPIGS_21.TabIndex = 46
        Me.txtQPIGS_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQPIGS_12
        '
        Me.txtQPIGS_12.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_12.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_12.Location = New System.Drawing.Point(831, 229)
        Me.txtQPIGS_12.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_12.Name = "txtQPIGS_12"
        Me.txtQPIGS_12.ReadOnly = True
        Me.txtQPIGS_12.Size = New System.Drawing.Size(59, 24)
        Me.txtQPIGS_12.TabIndex = 65
        Me.txtQPIGS_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_10
        '
        Me.lblQPIGS_10.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_10.Location = New System.Drawing.Point(825, 165)
        Me.lblQPIGS_10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_10.Name = "lblQPIGS_10"
        Me.lblQPIGS_10.Size = New System.Drawing.Size(31, 12)
        Me.lblQPIGS_10.TabIndex = 64
        Me.lblQPIGS_10.Text = "Volt"
        '
        'gpbTemperatura
        '
        Me.gpbTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.gpbTemperatura.Controls.Add(Me.TextBox2)
        Me.gpbTemperatura.Controls.Add(Me.PictureBox1)
        Me.gpbTemperatura.Controls.Add(Me.txtQPIGS_13)
        Me.gpbTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbTemperatura.ForeColor = System.Drawing.Color.Navy
        Me.gpbTemperatura.Location = New System.Drawing.Point(701, 66)
        Me.gpbTemperatura.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbTemperatura.Name = "gpbTemperatura"
        Me.gpbTemperatura.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbTemperatura.Size = New System.Drawing.Size(200, 62)
        Me.gpbTemperatura.TabIndex = 70
        Me.gpbTemperatura.TabStop = False
        Me.gpbTemperatura.Text = " TEMP"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.ForeColor = System.Drawing.Color.Navy
        Me.TextBox2.Location = New System.Drawing.Point(139, 17)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(39, 24)
        Me.TextBox2.TabIndex = 41
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(21, 18)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'txtQPIGS_13
        '
        Me.txtQPIGS_13.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_13.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_13.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIGS_13.Location = New System.Drawing.Point(71, 18)
        Me.txtQPIGS_13.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_13.Name = "txtQPIGS_13"
        Me.txtQPIGS_13.ReadOnly = True
        Me.txtQPIGS_13.Size = New System.Drawing.Size(39, 24)
        Me.txtQPIGS_13.TabIndex = 8
        Me.txtQPIGS_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQPIGS_10
        '
        Me.txtQPIGS_10.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_10.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_10.Location = New System.Drawing.Point(831, 180)
        Me.txtQPIGS_10.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_10.Name = "txtQPIGS_10"
        Me.txtQPIGS_10.ReadOnly = True
        Me.txtQPIGS_10.Size = New System.Drawing.Size(59, 24)
        Me.txtQPIGS_10.TabIndex = 63
        Me.txtQPIGS_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbConAtt
        '
        Me.gpbConAtt.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.gpbConAtt.Controls.Add(Me.PictureBox8)
        Me.gpbConAtt.Controls.Add(Me.Label2)
        Me.gpbConAtt.Controls.Add(Me.txtCarico)
        Me.gpbConAtt.Controls.Add(Me.lblQPIGS_8)
        Me.gpbConAtt.Controls.Add(Me.txtQPIGS_8)
        Me.gpbConAtt.Controls.Add(Me.lblQPIGS_7)
        Me.gpbConAtt.Controls.Add(Me.txtQPIGS_7)
        Me.gpbConAtt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbConAtt.ForeColor = System.Drawing.Color.Navy
        Me.gpbConAtt.Location = New System.Drawing.Point(329, 194)
        Me.gpbConAtt.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbConAtt.Name = "gpbConAtt"
        Me.gpbConAtt.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbConAtt.Size = New System.Drawing.Size(343, 79)
        Me.gpbConAtt.TabIndex = 69
        Me.gpbConAtt.TabStop = False
        Me.gpbConAtt.Text = " CONSUMO "
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox8.Location = New System.Drawing.Point(157, 36)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 63
        Me.PictureBox8.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(215, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "CARICO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCarico
        '
        Me.txtCarico.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarico.Font = New System.Drawing.Font("Arial Narrow", 11.89565!, System.Drawing.FontStyle.Bold)
        Me.txtCarico.ForeColor = System.Drawing.Color.Navy
        Me.txtCarico.Location = New System.Drawing.Point(212, 38)
        Me.txtCarico.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtCarico.Name = "txtCarico"
        Me.txtCarico.ReadOnly = True
        Me.txtCarico.Size = New System.Drawing.Size(119, 29)
        Me.txtCarico.TabIndex = 8
        Me.txtCarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_8
        '
        Me.lblQPIGS_8.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_8.Location = New System.Drawing.Point(111, 18)
        Me.lblQPIGS_8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_8.Name = "lblQPIGS_8"
        Me.lblQPIGS_8.Size = New System.Drawing.Size(27, 20)
        Me.lblQPIGS_8.TabIndex = 7
        Me.lblQPIGS_8.Text = "%"
        Me.lblQPIGS_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQPIGS_8
        '
        Me.txtQPIGS_8.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_8.Font = New System.Drawing.Font("Arial Narrow", 11.89565!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_8.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIGS_8.Location = New System.Drawing.Point(99, 38)
        Me.txtQPIGS_8.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_8.Name = "txtQPIGS_8"
        Me.txtQPIGS_8.ReadOnly = True
        Me.txtQPIGS_8.Size = New System.Drawing.Size(45, 29)
        Me.txtQPIGS_8.TabIndex = 6
        Me.txtQPIGS_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_7
        '
        Me.lblQPIGS_7.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_7.Location = New System.Drawing.Point(11, 20)
        Me.lblQPIGS_7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_7.Name = "lblQPIGS_7"
        Me.lblQPIGS_7.Size = New System.Drawing.Size(77, 18)
        Me.lblQPIGS_7.TabIndex = 5
        Me.lblQPIGS_7.Text = "Watt"
        Me.lblQPIGS_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQPIGS_7
        '
        Me.txtQPIGS_7.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_7.Font = New System.Drawing.Font("Arial Narrow", 11.89565!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_7.ForeColor = System.Drawing.Color.Navy
        Me.txtQPIGS_7.Location = New System.Drawing.Point(9, 38)
        Me.txtQPIGS_7.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_7.Name = "txtQPIGS_7"
        Me.txtQPIGS_7.ReadOnly = True
        Me.txtQPIGS_7.Size = New System.Drawing.Size(79, 29)
        Me.txtQPIGS_7.TabIndex = 4
        Me.txtQPIGS_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbPicchi
        '
        Me.gpbPicchi.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.gpbPicchi.Controls.Add(Me.pctVpicco)
        Me.gpbPicchi.Controls.Add(Me.pctWpicco)
        Me.gpbPicchi.Controls.Add(Me.PictureBox2)
        Me.gpbPicchi.Controls.Add(Me.txtOrarioWattPicco)
        Me.gpbPicchi.Controls.Add(Me.txtOrarioVoltPicco)
        Me.gpbPicchi.Controls.Add(Me.txtPannelliWattPicco)
        Me.gpbPicchi.Controls.Add(Me.txtPannelliVoltPicco)
        Me.gpbPicchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbPicchi.ForeColor = System.Drawing.Color.Navy
        Me.gpbPicchi.Location = New System.Drawing.Point(119, 53)
        Me.gpbPicchi.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbPicchi.Name = "gpbPicchi"
        Me.gpbPicchi.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbPicchi.Size = New System.Drawing.Size(212, 87)
        Me.gpbPicchi.TabIndex = 68
        Me.gpbPicchi.TabStop = False
        Me.gpbPicchi.Text = " PICCHI "
        '
        'pctVpicco
        '
        Me.pctVpicco.Image = CType(resources.GetObject("pctVpicco.Image"), System.Drawing.Image)
        Me.pctVpicco.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctVpicco.Location = New System.Drawing.Point(8, 55)
        Me.pctVpicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.pctVpicco.Name = "pctVpicco"
        Me.pctVpicco.Size = New System.Drawing.Size(16, 16)
        Me.pctVpicco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctVpicco.TabIndex = 48
        Me.pctVpicco.TabStop = False
        '
        'pctWpicco
        '
        Me.pctWpicco.Image = CType(resources.GetObject("pctWpicco.Image"), System.Drawing.Image)
        Me.pctWpicco.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctWpicco.Location = New System.Drawing.Point(8, 22)
        Me.pctWpicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.pctWpicco.Name = "pctWpicco"
        Me.pctWpicco.Size = New System.Drawing.Size(16, 16)
        Me.pctWpicco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctWpicco.TabIndex = 47
        Me.pctWpicco.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(105, 37)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 46
        Me.PictureBox2.TabStop = False
        '
        'txtOrarioWattPicco
        '
        Me.txtOrarioWattPicco.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrarioWattPicco.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtOrarioWattPicco.Location = New System.Drawing.Point(144, 18)
        Me.txtOrarioWattPicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtOrarioWattPicco.Name = "txtOrarioWattPicco"
        Me.txtOrarioWattPicco.ReadOnly = True
        Me.txtOrarioWattPicco.Size = New System.Drawing.Size(59, 24)
        Me.txtOrarioWattPicco.TabIndex = 41
        Me.txtOrarioWattPicco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOrarioVoltPicco
        '
        Me.txtOrarioVoltPicco.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrarioVoltPicco.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtOrarioVoltPicco.Location = New System.Drawing.Point(144, 52)
        Me.txtOrarioVoltPicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtOrarioVoltPicco.Name = "txtOrarioVoltPicco"
        Me.txtOrarioVoltPicco.ReadOnly = True
        Me.txtOrarioVoltPicco.Size = New System.Drawing.Size(59, 24)
        Me.txtOrarioVoltPicco.TabIndex = 40
        Me.txtOrarioVoltPicco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPannelliWattPicco
        '
        Me.txtPannelliWattPicco.BackColor = System.Drawing.SystemColors.Window
        Me.txtPannelliWattPicco.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPannelliWattPicco.Location = New System.Drawing.Point(35, 18)
        Me.txtPannelliWattPicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPannelliWattPicco.Name = "txtPannelliWattPicco"
        Me.txtPannelliWattPicco.ReadOnly = True
        Me.txtPannelliWattPicco.Size = New System.Drawing.Size(59, 24)
        Me.txtPannelliWattPicco.TabIndex = 39
        Me.txtPannelliWattPicco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPannelliVoltPicco
        '
        Me.txtPannelliVoltPicco.BackColor = System.Drawing.SystemColors.Window
        Me.txtPannelliVoltPicco.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtPannelliVoltPicco.Location = New System.Drawing.Point(35, 52)
        Me.txtPannelliVoltPicco.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPannelliVoltPicco.Name = "txtPannelliVoltPicco"
        Me.txtPannelliVoltPicco.ReadOnly = True
        Me.txtPannelliVoltPicco.Size = New System.Drawing.Size(59, 24)
        Me.txtPannelliVoltPicco.TabIndex = 38
        Me.txtPannelliVoltPicco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbBatteria
        '
        Me.gpbBatteria.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.gpbBatteria.Controls.Add(Me.lblWattCaricaDaEnel)
        Me.gpbBatteria.Controls.Add(Me.lblQPIGS_10xQPIGS_17)
        Me.gpbBatteria.Controls.Add(Me.lblSurplus)
        Me.gpbBatteria.Controls.Add(Me.txtQPIGS_10xQPIGS_17)
        Me.gpbBatteria.Controls.Add(Me.txtSurplus)
        Me.gpbBatteria.Controls.Add(Me.lblQPIGS_17)
        Me.gpbBatteria.Controls.Add(Me.txtQPIGS_17)
        Me.gpbBatteria.Controls.Add(Me.lblQPIGS_11)
        Me.gpbBatteria.Controls.Add(Me.txtQPIGS_11)
        Me.gpbBatteria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gpbBatteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbBatteria.ForeColor = System.Drawing.Color.Navy
        Me.gpbBatteria.Location = New System.Drawing.Point(363, 66)
        Me.gpbBatteria.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbBatteria.Name = "gpbBatteria"
        Me.gpbBatteria.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.gpbBatteria.Size = New System.Drawing.Size(251, 118)
        Me.gpbBatteria.TabIndex = 67
        Me.gpbBatteria.TabStop = False
        Me.gpbBatteria.Text = " BATTERIA "
        '
        'lblWattCaricaDaEnel
        '
        Me.lblWattCaricaDaEnel.Font = New System.Drawing.Font("Arial", 8.139131!, System.Drawing.FontStyle.Bold)
        Me.lblWattCaricaDaEnel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblWattCaricaDaEnel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWattCaricaDaEnel.Location = New System.Drawing.Point(44, 48)
        Me.lblWattCaricaDaEnel.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblWattCaricaDaEnel.Name = "lblWattCaricaDaEnel"
        Me.lblWattCaricaDaEnel.Size = New System.Drawing.Size(171, 22)
        Me.lblWattCaricaDaEnel.TabIndex = 46
        Me.lblWattCaricaDaEnel.Text = "lblWattCaricaDaEnel"
        Me.lblWattCaricaDaEnel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQPIGS_10xQPIGS_17
        '
        Me.lblQPIGS_10xQPIGS_17.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_10xQPIGS_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_10xQPIGS_17.Location = New System.Drawing.Point(88, 65)
        Me.lblQPIGS_10xQPIGS_17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_10xQPIGS_17.Name = "lblQPIGS_10xQPIGS_17"
        Me.lblQPIGS_10xQPIGS_17.Size = New System.Drawing.Size(71, 22)
        Me.lblQPIGS_10xQPIGS_17.TabIndex = 41
        Me.lblQPIGS_10xQPIGS_17.Text = "W da Batt"
        Me.lblQPIGS_10xQPIGS_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSurplus
        '
        Me.lblSurplus.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblSurplus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSurplus.Location = New System.Drawing.Point(84, 20)
        Me.lblSurplus.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSurplus.Name = "lblSurplus"
        Me.lblSurplus.Size = New System.Drawing.Size(71, 12)
        Me.lblSurplus.TabIndex = 40
        Me.lblSurplus.Text = "Surplus"
        Me.lblSurplus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQPIGS_10xQPIGS_17
        '
        Me.txtQPIGS_10xQPIGS_17.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_10xQPIGS_17.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_10xQPIGS_17.Location = New System.Drawing.Point(91, 84)
        Me.txtQPIGS_10xQPIGS_17.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_10xQPIGS_17.Name = "txtQPIGS_10xQPIGS_17"
        Me.txtQPIGS_10xQPIGS_17.ReadOnly = True
        Me.txtQPIGS_10xQPIGS_17.Size = New System.Drawing.Size(59, 24)
        Me.txtQPIGS_10xQPIGS_17.TabIndex = 37
        Me.txtQPIGS_10xQPIGS_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSurplus
        '
        Me.txtSurplus.BackColor = System.Drawing.SystemColors.Window
        Me.txtSurplus.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtSurplus.Location = New System.Drawing.Point(91, 33)
        Me.txtSurplus.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtSurplus.Name = "txtSurplus"
        Me.txtSurplus.ReadOnly = True
        Me.txtSurplus.Size = New System.Drawing.Size(59, 24)
        Me.txtSurplus.TabIndex = 36
        Me.txtSurplus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_17
        '
        Me.lblQPIGS_17.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_17.Location = New System.Drawing.Point(8, 62)
        Me.lblQPIGS_17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_17.Name = "lblQPIGS_17"
        Me.lblQPIGS_17.Size = New System.Drawing.Size(65, 22)
        Me.lblQPIGS_17.TabIndex = 35
        Me.lblQPIGS_17.Text = "A da Batt"
        Me.lblQPIGS_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQPIGS_17
        '
        Me.txtQPIGS_17.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_17.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_17.Location = New System.Drawing.Point(12, 84)
        Me.txtQPIGS_17.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_17.Name = "txtQPIGS_17"
        Me.txtQPIGS_17.ReadOnly = True
        Me.txtQPIGS_17.Size = New System.Drawing.Size(59, 24)
        Me.txtQPIGS_17.TabIndex = 34
        Me.txtQPIGS_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQPIGS_11
        '
        Me.lblQPIGS_11.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblQPIGS_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQPIGS_11.Location = New System.Drawing.Point(15, 20)
        Me.lblQPIGS_11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblQPIGS_11.Name = "lblQPIGS_11"
        Me.lblQPIGS_11.Size = New System.Drawing.Size(51, 12)
        Me.lblQPIGS_11.TabIndex = 33
        Me.lblQPIGS_11.Text = "Carica A"
        Me.lblQPIGS_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQPIGS_11
        '
        Me.txtQPIGS_11.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPIGS_11.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.txtQPIGS_11.Location = New System.Drawing.Point(12, 34)
        Me.txtQPIGS_11.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtQPIGS_11.Name = "txtQPIGS_11"
        Me.txtQPIGS_11.ReadOnly = True
        Me.txtQPIGS_11.Size = New System.Drawing.Size(59, 24)
        Me.txtQPIGS_11.TabIndex = 5
        Me.txtQPIGS_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmAAAriserva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 322)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.gpbParallelo)
        Me.Controls.Add(Me.lblQPIGS_12)
        Me.Controls.Add(Me.gpbRegolatori)
        Me.Controls.Add(Me.txtQPIGS_12)
        Me.Controls.Add(Me.lblQPIGS_10)
        Me.Controls.Add(Me.gpbTemperatura)
        Me.Controls.Add(Me.txtQPIGS_10)
        Me.Controls.Add(Me.gpbConAtt)
        Me.Controls.Add(Me.gpbPicchi)
        Me.Controls.Add(Me.gpbBatteria)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmAAAriserva"
        Me.Text = "frmAAAriserva"
        Me.gpbParallelo.ResumeLayout(False)
        Me.gpbParallelo.PerformLayout()
        CType(Me.pctPar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRegolatori.ResumeLayout(False)
        Me.gpbRegolatori.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTemperatura.ResumeLayout(False)
        Me.gpbTemperatura.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbConAtt.ResumeLayout(False)
        Me.gpbConAtt.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbPicchi.ResumeLayout(False)
        Me.gpbPicchi.PerformLayout()
        CType(Me.pctVpicco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWpicco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbBatteria.ResumeLayout(False)
        Me.gpbBatteria.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents gpbParallelo As System.Windows.Forms.GroupBox
    Friend WithEvents pctPar As System.Windows.Forms.PictureBox
    Friend WithEvents lblPar As System.Windows.Forms.Label
    Friend WithEvents txtPar_V As System.Windows.Forms.TextBox
    Friend WithEvents txtPar_W As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_12 As System.Windows.Forms.Label
    Friend WithEvents gpbRegolatori As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumero3 As System.Windows.Forms.Label
    Friend WithEvents lblNumero2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents txtPV3_V As System.Windows.Forms.TextBox
    Friend WithEvents txtPV2_V As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIGS_15 As System.Windows.Forms.TextBox
    Friend WithEvents txtPV_WTOT As System.Windows.Forms.TextBox
    Friend WithEvents txtPV3_W As System.Windows.Forms.TextBox
    Friend WithEvents txtPV2_W As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIGS_21 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIGS_12 As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_10 As System.Windows.Forms.Label
    Friend WithEvents gpbTemperatura As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtQPIGS_13 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIGS_10 As System.Windows.Forms.TextBox
    Friend WithEvents gpbConAtt As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCarico As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_8 As System.Windows.Forms.Label
    Friend WithEvents txtQPIGS_8 As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_7 As System.Windows.Forms.Label
    Friend WithEvents txtQPIGS_7 As System.Windows.Forms.TextBox
    Friend WithEvents gpbPicchi As System.Windows.Forms.GroupBox
    Friend WithEvents pctVpicco As System.Windows.Forms.PictureBox
    Friend WithEvents pctWpicco As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtOrarioWattPicco As System.Windows.Forms.TextBox
    Friend WithEvents txtOrarioVoltPicco As System.Windows.Forms.TextBox
    Friend WithEvents txtPannelliWattPicco As System.Windows.Forms.TextBox
    Friend WithEvents txtPannelliVoltPicco As System.Windows.Forms.TextBox
    Friend WithEvents gpbBatteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblWattCaricaDaEnel As System.Windows.Forms.Label
    Friend WithEvents lblQPIGS_10xQPIGS_17 As System.Windows.Forms.Label
    Friend WithEvents lblSurplus As System.Windows.Forms.Label
    Friend WithEvents txtQPIGS_10xQPIGS_17 As System.Windows.Forms.TextBox
    Friend WithEvents txtSurplus As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_17 As System.Windows.Forms.Label
    Friend WithEvents txtQPIGS_17 As System.Windows.Forms.TextBox
    Friend WithEvents lblQPIGS_11 As System.Windows.Forms.Label
    Friend WithEvents txtQPIGS_11 As System.Windows.Forms.TextBox
End Class
