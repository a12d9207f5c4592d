<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdTornaMainDaInfo = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblVersione = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cmdInfoSistema = New System.Windows.Forms.Button()
        Me.lblSO = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblHD_TEXT = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblMAC_TEXT = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMonitor_TEXT = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMemoria_TEXT = New System.Windows.Forms.Label()
        Me.lblMemoria = New System.Windows.Forms.Label()
        Me.lblProcessore_TEXT = New System.Windows.Forms.Label()
        Me.lblProcessore = New System.Windows.Forms.Label()
        Me.lblNumeroTecnicoSO_TEXT = New System.Windows.Forms.Label()
        Me.lblNumeroTecnicoSO = New System.Windows.Forms.Label()
        Me.lblSO_TEXT = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblQtyUsers = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(21, 5)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 108)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        '
        'cmdTornaMainDaInfo
        '
        Me.cmdTornaMainDaInfo.Location = New System.Drawing.Point(152, 401)
        Me.cmdTornaMainDaInfo.Name = "cmdTornaMainDaInfo"
        Me.cmdTornaMainDaInfo.Size = New System.Drawing.Size(61, 38)
        Me.cmdTornaMainDaInfo.TabIndex = 74
        Me.cmdTornaMainDaInfo.Text = "Main"
        Me.cmdTornaMainDaInfo.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(631, 460)
        Me.ShapeContainer1.TabIndex = 80
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Navy
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 40
        Me.LineShape1.X2 = 202
        Me.LineShape1.Y1 = 139
        Me.LineShape1.Y2 = 139
        '
        'lblVersione
        '
        Me.lblVersione.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersione.Location = New System.Drawing.Point(44, 112)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(155, 15)
        Me.lblVersione.TabIndex = 81
        Me.lblVersione.Text = "Ver"
        Me.lblVersione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(24, 358)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 82
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Location = New System.Drawing.Point(2, 145)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(242, 176)
        Me.Panel2.TabIndex = 83
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(27, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 18)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "® Marchio Registrato  2003 - 2017"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(26, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(182, 19)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "www.mivobex.example"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(27, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 20)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "www.sviluppatore.example"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(35, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 17)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "info@sviluppatore.example"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 8.765218!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(36, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(166, 17)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Mario ROSSI"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(6, 5)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(229, 162)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 80
        Me.PictureBox3.TabStop = False
        '
        'cmdInfoSistema
        '
        Me.cmdInfoSistema.Location = New System.Drawing.Point(93, 356)
        Me.cmdInfoSistema.Name = "cmdInfoSistema"
        Me.cmdInfoSistema.Size = New System.Drawing.Size(119, 30)
        Me.cmdInfoSistema.TabIndex = 84
        Me.cmdInfoSistema.Text = "Info Sistema"
        Me.cmdInfoSistema.UseVisualStyleBackColor = True
        '
        'lblSO
        '
        Me.lblSO.ForeColor = System.Drawing.Color.Blue
        Me.lblSO.Location = New System.Drawing.Point(15, 18)
        Me.lblSO.Name = "lblSO"
        Me.lblSO.Size = New System.Drawing.Size(191, 18)
        Me.lblSO.TabIndex = 85
        Me.lblSO.Text = "Sistema Operativo"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox1.Controls.Add(Me.lblHD_TEXT)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblMAC_TEXT)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblMonitor_TEXT)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblMemoria_TEXT)
        Me.GroupBox1.Controls.Add(Me.lblMemoria)
        Me.GroupBox1.Controls.Add(Me.lblProcessore_TEXT)
        Me.GroupBox1.Controls.Add(Me.lblProcessore)
        Me.GroupBox1.Controls.Add(Me.lblNumeroTecnicoSO_TEXT)
        Me.GroupBox1.Controls.Add(Me.lblNumeroTecnicoSO)
        Me.GroupBox1.Controls.Add(Me.lblSO_TEXT)
        Me.GroupBox1.Controls.Add(Me.lblSO)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox1.Location = New System.Drawing.Point(259, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 433)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        '
        'lblHD_TEXT
        '
        Me.lblHD_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblHD_TEXT.Location = New System.Drawing.Point(15, 399)
        Me.lblHD_TEXT.Name = "lblHD_TEXT"
        Me.lblHD_TEXT.Size = New System.Drawing.Size(307, 24)
        Me.lblHD_TEXT.TabIndex = 99
        Me.lblHD_TEXT.Text = "HD"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(15, 377)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 18)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "HD Principale"
        '
        'lblMAC_TEXT
        '
        Me.lblMAC_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblMAC_TEXT.Location = New System.Drawing.Point(15, 339)
        Me.lblMAC_TEXT.Name = "lblMAC_TEXT"
        Me.lblMAC_TEXT.Size = New System.Drawing.Size(307, 24)
        Me.lblMAC_TEXT.TabIndex = 97
        Me.lblMAC_TEXT.Text = "MAC"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(15, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 18)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "MAC address"
        '
        'lblMonitor_TEXT
        '
        Me.lblMonitor_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblMonitor_TEXT.Location = New System.Drawing.Point(16, 274)
        Me.lblMonitor_TEXT.Name = "lblMonitor_TEXT"
        Me.lblMonitor_TEXT.Size = New System.Drawing.Size(307, 24)
        Me.lblMonitor_TEXT.TabIndex = 95
        Me.lblMonitor_TEXT.Text = "Monitor"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(16, 250)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 18)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "Monitor"
        '
        'lblMemoria_TEXT
        '
        Me.lblMemoria_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblMemoria_TEXT.Location = New System.Drawing.Point(15, 216)
        Me.lblMemoria_TEXT.Name = "lblMemoria_TEXT"
        Me.lblMemoria_TEXT.Size = New System.Drawing.Size(307, 18)
        Me.lblMemoria_TEXT.TabIndex = 93
        Me.lblMemoria_TEXT.Text = "Memoria"
        '
        'lblMemoria
        '
        Me.lblMemoria.ForeColor = System.Drawing.Color.Blue
        Me.lblMemoria.Location = New System.Drawing.Point(15, 192)
        Me.lblMemoria.Name = "lblMemoria"
        Me.lblMemoria.Size = New System.Drawing.Size(191, 18)
        Me.lblMemoria.TabIndex = 92
        Me.lblMemoria.Text = "Memoria"
        '
        'lblProcessore_TEXT
        '
        Me.lblProcessore_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblProcessore_TEXT.Location = New System.Drawing.Point(15, 156)
        Me.lblProcessore_TEXT.Name = "lblProcessore_TEXT"
        Me.lblProcessore_TEXT.Size = New System.Drawing.Size(307, 18)
        Me.lblProcessore_TEXT.TabIndex = 91
        Me.lblProcessore_TEXT.Text = "Processore"
        '
        'lblProcessore
        '
        Me.lblProcessore.ForeColor = System.Drawing.Color.Blue
        Me.lblProcessore.Location = New System.Drawing.Point(15, 134)
        Me.lblProcessore.Name = "lblProcessore"
        Me.lblProcessore.Size = New System.Drawing.Size(191, 18)
        Me.lblProcessore.TabIndex = 90
        Me.lblProcessore.Text = "CPU"
        '
        'lblNumeroTecnicoSO_TEXT
        '
        Me.lblNumeroTecnicoSO_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblNumeroTecnicoSO_TEXT.Location = New System.Drawing.Point(15, 100)
        Me.lblNumeroTecnicoSO_TEXT.Name = "lblNumeroTecnicoSO_TEXT"
        Me.lblNumeroTecnicoSO_TEXT.Size = New System.Drawing.Size(307, 18)
        Me.lblNumeroTecnicoSO_TEXT.TabIndex = 89
        Me.lblNumeroTecnicoSO_TEXT.Text = "Numero Tecnico SO"
        '
        'lblNumeroTecnicoSO
        '
        Me.lblNumeroTecnicoSO.ForeColor = System.Drawing.Color.Blue
        Me.lblNumeroTecnicoSO.Location = New System.Drawing.Point(15, 75)
        Me.lblNumeroTecnicoSO.Name = "lblNumeroTecnicoSO"
        Me.lblNumeroTecnicoSO.Size = New System.Drawing.Size(314, 18)
        Me.lblNumeroTecnicoSO.TabIndex = 88
        Me.lblNumeroTecnicoSO.Text = "Numero Tecnico SO"
        '
        'lblSO_TEXT
        '
        Me.lblSO_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblSO_TEXT.Location = New System.Drawing.Point(15, 41)
        Me.lblSO_TEXT.Name = "lblSO_TEXT"
        Me.lblSO_TEXT.Size = New System.Drawing.Size(307, 18)
        Me.lblSO_TEXT.TabIndex = 87
        Me.lblSO_TEXT.Text = "Sistema Operativo"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(342, 414)
        Me.ShapeContainer2.TabIndex = 86
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Blue
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 15
        Me.LineShape8.X2 = 319
        Me.LineShape8.Y1 = 379
        Me.LineShape8.Y2 = 379
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.Blue
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 15
        Me.LineShape7.X2 = 319
        Me.LineShape7.Y1 = 317
        Me.LineShape7.Y2 = 317
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.Blue
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 13
        Me.LineShape6.X2 = 317
        Me.LineShape6.Y1 = 253
        Me.LineShape6.Y2 = 253
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.Blue
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 13
        Me.LineShape5.X2 = 317
        Me.LineShape5.Y1 = 195
        Me.LineShape5.Y2 = 195
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.Blue
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 13
        Me.LineShape4.X2 = 317
        Me.LineShape4.Y1 = 136
        Me.LineShape4.Y2 = 136
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Blue
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 13
        Me.LineShape3.X2 = 317
        Me.LineShape3.Y1 = 79
        Me.LineShape3.Y2 = 79
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Blue
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 13
        Me.LineShape2.X2 = 317
        Me.LineShape2.Y1 = 21
        Me.LineShape2.Y2 = 21
        '
        'lblQtyUsers
        '
        Me.lblQtyUsers.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.886957!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyUsers.Location = New System.Drawing.Point(24, 337)
        Me.lblQtyUsers.Name = "lblQtyUsers"
        Me.lblQtyUsers.Size = New System.Drawing.Size(60, 17)
        Me.lblQtyUsers.TabIndex = 88
        Me.lblQtyUsers.Text = "qtyusers"
        Me.lblQtyUsers.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(631, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblQtyUsers)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdInfoSistema)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.cmdTornaMainDaInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmInfo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdTornaMainDaInfo As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblVersione As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdInfoSistema As System.Windows.Forms.Button
    Friend WithEvents lblSO As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSO_TEXT As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblNumeroTecnicoSO_TEXT As System.Windows.Forms.Label
    Friend WithEvents lblNumeroTecnicoSO As System.Windows.Forms.Label
    Friend WithEvents lblProcessore_TEXT As System.Windows.Forms.Label
    Friend WithEvents lblProcessore As System.Windows.Forms.Label
    Friend WithEvents lblMemoria_TEXT As System.Windows.Forms.Label
    Friend WithEvents lblMemoria As System.Windows.Forms.Label
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblMonitor_TEXT As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblQtyUsers As Label
    Friend WithEvents lblMAC_TEXT As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblHD_TEXT As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
