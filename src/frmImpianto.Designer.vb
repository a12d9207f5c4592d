<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpianto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpianto))
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.lblInverter = New System.Windows.Forms.Label()
        Me.txtImpiantoModelloInverter = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblTimeZone = New System.Windows.Forms.Label()
        Me.cmbTimeZone = New System.Windows.Forms.ComboBox()
        Me.lblNumBanchiBatteria = New System.Windows.Forms.Label()
        Me.txtNumBanchiBatteria = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblAmpTotBatt_2 = New System.Windows.Forms.Label()
        Me.gpbVoltInverter = New System.Windows.Forms.GroupBox()
        Me.rdbTensioneBatterie12 = New System.Windows.Forms.RadioButton()
        Me.rdbTensioneBatterie48 = New System.Windows.Forms.RadioButton()
        Me.rdbTensioneBatterie24 = New System.Windows.Forms.RadioButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.gpbQtyBatteriePerBanco = New System.Windows.Forms.GroupBox()
        Me.rdbQtyBatterie14 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie12 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie24 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie16 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie8 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie6 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie4 = New System.Windows.Forms.RadioButton()
        Me.rdbQtyBatterie2 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pcb1 = New System.Windows.Forms.PictureBox()
        Me.lblAmpTotBatt = New System.Windows.Forms.Label()
        Me.txtImpiantoTotAmpBatterie = New System.Windows.Forms.TextBox()
        Me.lblTotWattPannelli = New System.Windows.Forms.Label()
        Me.txtImpiantoTotWattPannelli = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbVoltInverter.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbQtyBatteriePerBanco.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSetup
        '
        Me.btnSetup.Location = New System.Drawing.Point(219, 382)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(80, 43)
        Me.btnSetup.TabIndex = 0
        Me.btnSetup.Text = "Setup"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'lblInverter
        '
        Me.lblInverter.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblInverter.ForeColor = System.Drawing.Color.Navy
        Me.lblInverter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInverter.Location = New System.Drawing.Point(53, 6)
        Me.lblInverter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInverter.Name = "lblInverter"
        Me.lblInverter.Size = New System.Drawing.Size(299, 18)
        Me.lblInverter.TabIndex = 47
        Me.lblInverter.Text = "Modello"
        Me.lblInverter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImpiantoModelloInverter
        '
        Me.txtImpiantoModelloInverter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpiantoModelloInverter.Location = New System.Drawing.Point(53, 26)
        Me.txtImpiantoModelloInverter.Margin = New System.Windows.Forms.Padding(4)
        Me.txtImpiantoModelloInverter.Name = "txtImpiantoModelloInverter"
        Me.txtImpiantoModelloInverter.Size = New System.Drawing.Size(427, 21)
        Me.txtImpiantoModelloInverter.TabIndex = 46
        Me.txtImpiantoModelloInverter.Text = "Modello"
        Me.txtImpiantoModelloInverter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.lblTimeZone)
        Me.Panel1.Controls.Add(Me.cmbTimeZone)
        Me.Panel1.Controls.Add(Me.lblNumBanchiBatteria)
        Me.Panel1.Controls.Add(Me.txtNumBanchiBatteria)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblAmpTotBatt_2)
        Me.Panel1.Controls.Add(Me.gpbVoltInverter)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.gpbQtyBatteriePerBanco)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.pcb1)
        Me.Panel1.Controls.Add(Me.lblAmpTotBatt)
        Me.Panel1.Controls.Add(Me.txtImpiantoTotAmpBatterie)
        Me.Panel1.Controls.Add(Me.lblTotWattPannelli)
        Me.Panel1.Controls.Add(Me.txtImpiantoTotWattPannelli)
        Me.Panel1.Controls.Add(Me.lblInverter)
        Me.Panel1.Controls.Add(Me.txtImpiantoModelloInverter)
        Me.Panel1.Location = New System.Drawing.Point(8, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 352)
        Me.Panel1.TabIndex = 56
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox5.Location = New System.Drawing.Point(15, 292)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 87
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'lblTimeZone
        '
        Me.lblTimeZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblTimeZone.ForeColor = System.Drawing.Color.Navy
        Me.lblTimeZone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTimeZone.Location = New System.Drawing.Point(50, 282)
        Me.lblTimeZone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(243, 20)
        Me.lblTimeZone.TabIndex = 86
        Me.lblTimeZone.Text = "TIMEZONE"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeZone.Visible = False
        '
        'cmbTimeZone
        '
        Me.cmbTimeZone.FormattingEnabled = True
        Me.cmbTimeZone.Location = New System.Drawing.Point(51, 302)
        Me.cmbTimeZone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbTimeZone.Name = "cmbTimeZone"
        Me.cmbTimeZone.Size = New System.Drawing.Size(429, 21)
        Me.cmbTimeZone.TabIndex = 85
        Me.cmbTimeZone.Visible = False
        '
        'lblNumBanchiBatteria
        '
        Me.lblNumBanchiBatteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumBanchiBatteria.ForeColor = System.Drawing.Color.Navy
        Me.lblNumBanchiBatteria.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumBanchiBatteria.Location = New System.Drawing.Point(273, 183)
        Me.lblNumBanchiBatteria.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumBanchiBatteria.Name = "lblNumBanchiBatteria"
        Me.lblNumBanchiBatteria.Size = New System.Drawing.Size(167, 20)
        Me.lblNumBanchiBatteria.TabIndex = 65
        Me.lblNumBanchiBatteria.Text = "banchi"
        Me.lblNumBanchiBatteria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumBanchiBatteria
        '
        Me.txtNumBanchiBatteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtNumBanchiBatteria.Location = New System.Drawing.Point(450, 181)
        Me.txtNumBanchiBatteria.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNumBanchiBatteria.Name = "txtNumBanchiBatteria"
        Me.txtNumBanchiBatteria.Size = New System.Drawing.Size(28, 21)
        Me.txtNumBanchiBatteria.TabIndex = 64
        Me.txtNumBanchiBatteria.Text = "0"
        Me.txtNumBanchiBatteria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Location = New System.Drawing.Point(6, 124)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(35, 32)
        Me.Panel2.TabIndex = 63
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(19, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 59
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(2, 4)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(12, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 60
        Me.PictureBox3.TabStop = False
        '
        'lblAmpTotBatt_2
        '
        Me.lblAmpTotBatt_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmpTotBatt_2.ForeColor = System.Drawing.Color.Navy
        Me.lblAmpTotBatt_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmpTotBatt_2.Location = New System.Drawing.Point(53, 263)
        Me.lblAmpTotBatt_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAmpTotBatt_2.Name = "lblAmpTotBatt_2"
        Me.lblAmpTotBatt_2.Size = New System.Drawing.Size(233, 12)
        Me.lblAmpTotBatt_2.TabIndex = 62
        Me.lblAmpTotBatt_2.Text = "in C10"
        Me.lblAmpTotBatt_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAmpTotBatt_2.Visible = False
        '
        'gpbVoltInverter
        '
        Me.gpbVoltInverter.Controls.Add(Me.rdbTensioneBatterie12)
        Me.gpbVoltInverter.Controls.Add(Me.rdbTensioneBatterie48)
        Me.gpbVoltInverter.Controls.Add(Me.rdbTensioneBatterie24)
        Me.gpbVoltInverter.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbVoltInverter.ForeColor = System.Drawing.Color.Navy
        Me.gpbVoltInverter.Location = New System.Drawing.Point(51, 168)
        Me.gpbVoltInverter.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbVoltInverter.Name = "gpbVoltInverter"
        Me.gpbVoltInverter.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbVoltInverter.Size = New System.Drawing.Size(153, 46)
        Me.gpbVoltInverter.TabIndex = 57
        Me.gpbVoltInverter.TabStop = False
        Me.gpbVoltInverter.Text = " VOLT "
        '
        'rdbTensioneBatterie12
        '
        Me.rdbTensioneBatterie12.AutoSize = True
        Me.rdbTensioneBatterie12.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbTensioneBatterie12.ForeColor = System.Drawing.Color.Navy
        Me.rdbTensioneBatterie12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbTensioneBatterie12.Location = New System.Drawing.Point(9, 17)
        Me.rdbTensioneBatterie12.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbTensioneBatterie12.Name = "rdbTensioneBatterie12"
        Me.rdbTensioneBatterie12.Size = New System.Drawing.Size(37, 18)
        Me.rdbTensioneBatterie12.TabIndex = 47
        Me.rdbTensioneBatterie12.TabStop = True
        Me.rdbTensioneBatterie12.Text = "12"
        Me.rdbTensioneBatterie12.UseVisualStyleBackColor = True
        '
        'rdbTensioneBatterie48
        '
        Me.rdbTensioneBatterie48.AutoSize = True
        Me.rdbTensioneBatterie48.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbTensioneBatterie48.ForeColor = System.Drawing.Color.Navy
        Me.rdbTensioneBatterie48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbTensioneBatterie48.Location = New System.Drawing.Point(106, 17)
        Me.rdbTensioneBatterie48.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbTensioneBatterie48.Name = "rdbTensioneBatterie48"
        Me.rdbTensioneBatterie48.Size = New System.Drawing.Size(37, 18)
        Me.rdbTensioneBatterie48.TabIndex = 46
        Me.rdbTensioneBatterie48.TabStop = True
        Me.rdbTensioneBatterie48.Text = "48"
        Me.rdbTensioneBatterie48.UseVisualStyleBackColor = True
        '
        'rdbTensioneBatterie24
        '
        Me.rdbTensioneBatterie24.AutoSize = True
        Me.rdbTensioneBatterie24.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbTensioneBatterie24.ForeColor = System.Drawing.Color.Navy
        Me.rdbTensioneBatterie24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbTensioneBatterie24.Location = New System.Drawing.Point(58, 17)
        Me.rdbTensioneBatterie24.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbTensioneBatterie24.Name = "rdbTensioneBatterie24"
        Me.rdbTensioneBatterie24.Size = New System.Drawing.Size(37, 18)
        Me.rdbTensioneBatterie24.TabIndex = 41
        Me.rdbTensioneBatterie24.TabStop = True
        Me.rdbTensioneBatterie24.Text = "24"
        Me.rdbTensioneBatterie24.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(15, 234)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 61
        Me.PictureBox4.TabStop = False
        '
        'gpbQtyBatteriePerBanco
        '
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie14)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie12)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie24)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie16)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie8)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie6)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie4)
        Me.gpbQtyBatteriePerBanco.Controls.Add(Me.rdbQtyBatterie2)
        Me.gpbQtyBatteriePerBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbQtyBatteriePerBanco.ForeColor = System.Drawing.Color.Navy
        Me.gpbQtyBatteriePerBanco.Location = New System.Drawing.Point(51, 114)
        Me.gpbQtyBatteriePerBanco.Margin = New System.Windows.Forms.Padding(4)
        Me.gpbQtyBatteriePerBanco.Name = "gpbQtyBatteriePerBanco"
        Me.gpbQtyBatteriePerBanco.Padding = New System.Windows.Forms.Padding(4)
        Me.gpbQtyBatteriePerBanco.Size = New System.Drawing.Size(429, 46)
        Me.gpbQtyBatteriePerBanco.TabIndex = 58
        Me.gpbQtyBatteriePerBanco.TabStop = False
        Me.gpbQtyBatteriePerBanco.Text = " Quantità "
        '
        'rdbQtyBatterie14
        '
        Me.rdbQtyBatterie14.AutoSize = True
        Me.rdbQtyBatterie14.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie14.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie14.Location = New System.Drawing.Point(265, 19)
        Me.rdbQtyBatterie14.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie14.Name = "rdbQtyBatterie14"
        Me.rdbQtyBatterie14.Size = New System.Drawing.Size(37, 18)
        Me.rdbQtyBatterie14.TabIndex = 52
        Me.rdbQtyBatterie14.TabStop = True
        Me.rdbQtyBatterie14.Text = "14"
        Me.rdbQtyBatterie14.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie12
        '
        Me.rdbQtyBatterie12.AutoSize = True
        Me.rdbQtyBatterie12.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie12.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie12.Location = New System.Drawing.Point(207, 19)
        Me.rdbQtyBatterie12.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie12.Name = "rdbQtyBatterie12"
        Me.rdbQtyBatterie12.Size = New System.Drawing.Size(37, 18)
        Me.rdbQtyBatterie12.TabIndex = 51
        Me.rdbQtyBatterie12.TabStop = True
        Me.rdbQtyBatterie12.Text = "12"
        Me.rdbQtyBatterie12.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie24
        '
        Me.rdbQtyBatterie24.AutoSize = True
        Me.rdbQtyBatterie24.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie24.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie24.Location = New System.Drawing.Point(382, 19)
        Me.rdbQtyBatterie24.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie24.Name = "rdbQtyBatterie24"
        Me.rdbQtyBatterie24.Size = New System.Drawing.Size(37, 18)
        Me.rdbQtyBatterie24.TabIndex = 50
        Me.rdbQtyBatterie24.TabStop = True
        Me.rdbQtyBatterie24.Text = "24"
        Me.rdbQtyBatterie24.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie16
        '
        Me.rdbQtyBatterie16.AutoSize = True
        Me.rdbQtyBatterie16.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie16.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie16.Location = New System.Drawing.Point(324, 19)
        Me.rdbQtyBatterie16.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie16.Name = "rdbQtyBatterie16"
        Me.rdbQtyBatterie16.Size = New System.Drawing.Size(37, 18)
        Me.rdbQtyBatterie16.TabIndex = 49
        Me.rdbQtyBatterie16.TabStop = True
        Me.rdbQtyBatterie16.Text = "16"
        Me.rdbQtyBatterie16.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie8
        '
        Me.rdbQtyBatterie8.AutoSize = True
        Me.rdbQtyBatterie8.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie8.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie8.Location = New System.Drawing.Point(156, 19)
        Me.rdbQtyBatterie8.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie8.Name = "rdbQtyBatterie8"
        Me.rdbQtyBatterie8.Size = New System.Drawing.Size(31, 18)
        Me.rdbQtyBatterie8.TabIndex = 48
        Me.rdbQtyBatterie8.TabStop = True
        Me.rdbQtyBatterie8.Text = "8"
        Me.rdbQtyBatterie8.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie6
        '
        Me.rdbQtyBatterie6.AutoSize = True
        Me.rdbQtyBatterie6.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie6.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie6.Location = New System.Drawing.Point(106, 19)
        Me.rdbQtyBatterie6.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie6.Name = "rdbQtyBatterie6"
        Me.rdbQtyBatterie6.Size = New System.Drawing.Size(31, 18)
        Me.rdbQtyBatterie6.TabIndex = 47
        Me.rdbQtyBatterie6.TabStop = True
        Me.rdbQtyBatterie6.Text = "6"
        Me.rdbQtyBatterie6.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie4
        '
        Me.rdbQtyBatterie4.AutoSize = True
        Me.rdbQtyBatterie4.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie4.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie4.Location = New System.Drawing.Point(55, 19)
        Me.rdbQtyBatterie4.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie4.Name = "rdbQtyBatterie4"
        Me.rdbQtyBatterie4.Size = New System.Drawing.Size(31, 18)
        Me.rdbQtyBatterie4.TabIndex = 46
        Me.rdbQtyBatterie4.TabStop = True
        Me.rdbQtyBatterie4.Text = "4"
        Me.rdbQtyBatterie4.UseVisualStyleBackColor = True
        '
        'rdbQtyBatterie2
        '
        Me.rdbQtyBatterie2.AutoSize = True
        Me.rdbQtyBatterie2.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQtyBatterie2.ForeColor = System.Drawing.Color.Navy
        Me.rdbQtyBatterie2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbQtyBatterie2.Location = New System.Drawing.Point(7, 19)
        Me.rdbQtyBatterie2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbQtyBatterie2.Name = "rdbQtyBatterie2"
        Me.rdbQtyBatterie2.Size = New System.Drawing.Size(31, 18)
        Me.rdbQtyBatterie2.TabIndex = 41
        Me.rdbQtyBatterie2.TabStop = True
        Me.rdbQtyBatterie2.Text = "2"
        Me.rdbQtyBatterie2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(9, 65)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'pcb1
        '
        Me.pcb1.Image = CType(resources.GetObject("pcb1.Image"), System.Drawing.Image)
        Me.pcb1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pcb1.Location = New System.Drawing.Point(18, 18)
        Me.pcb1.Margin = New System.Windows.Forms.Padding(4)
        Me.pcb1.Name = "pcb1"
        Me.pcb1.Size = New System.Drawing.Size(24, 28)
        Me.pcb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcb1.TabIndex = 57
        Me.pcb1.TabStop = False
        '
        'lblAmpTotBatt
        '
        Me.lblAmpTotBatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblAmpTotBatt.ForeColor = System.Drawing.Color.Navy
        Me.lblAmpTotBatt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmpTotBatt.Location = New System.Drawing.Point(53, 235)
        Me.lblAmpTotBatt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAmpTotBatt.Name = "lblAmpTotBatt"
        Me.lblAmpTotBatt.Size = New System.Drawing.Size(326, 20)
        Me.lblAmpTotBatt.TabIndex = 53
        Me.lblAmpTotBatt.Text = "Ampere batterie"
        Me.lblAmpTotBatt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImpiantoTotAmpBatterie
        '
        Me.txtImpiantoTotAmpBatterie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtImpiantoTotAmpBatterie.Location = New System.Drawing.Point(436, 233)
        Me.txtImpiantoTotAmpBatterie.Margin = New System.Windows.Forms.Padding(4)
        Me.txtImpiantoTotAmpBatterie.Name = "txtImpiantoTotAmpBatterie"
        Me.txtImpiantoTotAmpBatterie.Size = New System.Drawing.Size(44, 21)
        Me.txtImpiantoTotAmpBatterie.TabIndex = 52
        Me.txtImpiantoTotAmpBatterie.Text = "0"
        Me.txtImpiantoTotAmpBatterie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotWattPannelli
        '
        Me.lblTotWattPannelli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lblTotWattPannelli.ForeColor = System.Drawing.Color.Navy
        Me.lblTotWattPannelli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotWattPannelli.Location = New System.Drawing.Point(53, 73)
        Me.lblTotWattPannelli.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotWattPannelli.Name = "lblTotWattPannelli"
        Me.lblTotWattPannelli.Size = New System.Drawing.Size(351, 20)
        Me.lblTotWattPannelli.TabIndex = 49
        Me.lblTotWattPannelli.Text = "Watt pannelli"
        Me.lblTotWattPannelli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtImpiantoTotWattPannelli
        '
        Me.txtImpiantoTotWattPannelli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpiantoTotWattPannelli.Location = New System.Drawing.Point(422, 74)
        Me.txtImpiantoTotWattPannelli.Margin = New System.Windows.Forms.Padding(4)
        Me.txtImpiantoTotWattPannelli.Name = "txtImpiantoTotWattPannelli"
        Me.txtImpiantoTotWattPannelli.Size = New System.Drawing.Size(58, 21)
        Me.txtImpiantoTotWattPannelli.TabIndex = 48
        Me.txtImpiantoTotWattPannelli.Text = "0"
        Me.txtImpiantoTotWattPannelli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmImpianto
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(517, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnSetup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmImpianto"
        Me.Text = "frmImpianto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbVoltInverter.ResumeLayout(False)
        Me.gpbVoltInverter.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbQtyBatteriePerBanco.ResumeLayout(False)
        Me.gpbQtyBatteriePerBanco.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSetup As Button
    Friend WithEvents lblInverter As Label
    Friend WithEvents txtImpiantoModelloInverter As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblTotWattPannelli As Label
    Friend WithEvents txtImpiantoTotWattPannelli As TextBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents pcb1 As PictureBox
    Friend WithEvents lblAmpTotBatt_2 As Label
    Friend WithEvents gpbVoltInverter As GroupBox
    Friend WithEvents rdbTensioneBatterie48 As RadioButton
    Friend WithEvents rdbTensioneBatterie24 As RadioButton
    Friend WithEvents gpbQtyBatteriePerBanco As GroupBox
    Friend WithEvents rdbQtyBatterie12 As RadioButton
    Friend WithEvents rdbQtyBatterie24 As RadioButton
    Friend WithEvents rdbQtyBatterie16 As RadioButton
    Friend WithEvents rdbQtyBatterie8 As RadioButton
    Friend WithEvents rdbQtyBatterie6 As RadioButton
    Friend WithEvents rdbQtyBatterie4 As RadioButton
    Friend WithEvents rdbQtyBatterie2 As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents txtImpiantoTotAmpBatterie As TextBox
    Friend WithEvents lblNumBanchiBatteria As Label
    Friend WithEvents txtNumBanchiBatteria As TextBox
    Friend WithEvents rdbQtyBatterie14 As RadioButton
    Friend WithEvents rdbTensioneBatterie12 As RadioButton
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents lblTimeZone As Label
    Friend WithEvents cmbTimeZone As ComboBox
    Friend WithEvents lblAmpTotBatt As Label
End Class
