<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicchi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPicchi))
        Me.lblPWG1 = New System.Windows.Forms.Label()
        Me.lblOWG1 = New System.Windows.Forms.Label()
        Me.lblPVG1 = New System.Windows.Forms.Label()
        Me.lblOVG1 = New System.Windows.Forms.Label()
        Me.lblPWG2 = New System.Windows.Forms.Label()
        Me.lblOWG2 = New System.Windows.Forms.Label()
        Me.lblPVG2 = New System.Windows.Forms.Label()
        Me.lblOVG2 = New System.Windows.Forms.Label()
        Me.lblOVGP = New System.Windows.Forms.Label()
        Me.lblPVGP = New System.Windows.Forms.Label()
        Me.lblOWGP = New System.Windows.Forms.Label()
        Me.lblPWGP = New System.Windows.Forms.Label()
        Me.lblOVG3 = New System.Windows.Forms.Label()
        Me.lblPVG3 = New System.Windows.Forms.Label()
        Me.lblOWG3 = New System.Windows.Forms.Label()
        Me.lblPWG3 = New System.Windows.Forms.Label()
        Me.cmdPicchiChiudi = New System.Windows.Forms.Button()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pctPann_Par = New System.Windows.Forms.PictureBox()
        Me.pctPann_3 = New System.Windows.Forms.PictureBox()
        Me.pctPann_2 = New System.Windows.Forms.PictureBox()
        Me.pctPann_1 = New System.Windows.Forms.PictureBox()
        Me.lblNomeRegolatore_1 = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_2 = New System.Windows.Forms.Label()
        Me.lblNomeRegolatore_3 = New System.Windows.Forms.Label()
        Me.lblNomeParallelo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlAssente_Reg2 = New System.Windows.Forms.Panel()
        Me.pnlAssentePar = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnlAssente_Reg1 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pnlAssente_Reg3 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblConsNott = New System.Windows.Forms.Label()
        Me.lblAmpNott = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        CType(Me.pctPann_Par, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctPann_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAssente_Reg2.SuspendLayout()
        Me.pnlAssentePar.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAssente_Reg1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAssente_Reg3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPWG1
        '
        Me.lblPWG1.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPWG1.ForeColor = System.Drawing.Color.Navy
        Me.lblPWG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPWG1.Location = New System.Drawing.Point(51, 18)
        Me.lblPWG1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWG1.Name = "lblPWG1"
        Me.lblPWG1.Size = New System.Drawing.Size(50, 12)
        Me.lblPWG1.TabIndex = 83
        Me.lblPWG1.Text = "0"
        Me.lblPWG1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOWG1
        '
        Me.lblOWG1.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOWG1.ForeColor = System.Drawing.Color.Navy
        Me.lblOWG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOWG1.Location = New System.Drawing.Point(51, 30)
        Me.lblOWG1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOWG1.Name = "lblOWG1"
        Me.lblOWG1.Size = New System.Drawing.Size(50, 12)
        Me.lblOWG1.TabIndex = 84
        Me.lblOWG1.Text = "0"
        Me.lblOWG1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPVG1
        '
        Me.lblPVG1.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPVG1.ForeColor = System.Drawing.Color.Navy
        Me.lblPVG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPVG1.Location = New System.Drawing.Point(51, 52)
        Me.lblPVG1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPVG1.Name = "lblPVG1"
        Me.lblPVG1.Size = New System.Drawing.Size(50, 12)
        Me.lblPVG1.TabIndex = 85
        Me.lblPVG1.Text = "0"
        Me.lblPVG1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOVG1
        '
        Me.lblOVG1.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOVG1.ForeColor = System.Drawing.Color.Navy
        Me.lblOVG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOVG1.Location = New System.Drawing.Point(51, 64)
        Me.lblOVG1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOVG1.Name = "lblOVG1"
        Me.lblOVG1.Size = New System.Drawing.Size(50, 12)
        Me.lblOVG1.TabIndex = 86
        Me.lblOVG1.Text = "0"
        Me.lblOVG1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPWG2
        '
        Me.lblPWG2.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPWG2.ForeColor = System.Drawing.Color.Navy
        Me.lblPWG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPWG2.Location = New System.Drawing.Point(51, 95)
        Me.lblPWG2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWG2.Name = "lblPWG2"
        Me.lblPWG2.Size = New System.Drawing.Size(50, 12)
        Me.lblPWG2.TabIndex = 87
        Me.lblPWG2.Text = "0"
        Me.lblPWG2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOWG2
        '
        Me.lblOWG2.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOWG2.ForeColor = System.Drawing.Color.Navy
        Me.lblOWG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOWG2.Location = New System.Drawing.Point(51, 107)
        Me.lblOWG2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOWG2.Name = "lblOWG2"
        Me.lblOWG2.Size = New System.Drawing.Size(50, 12)
        Me.lblOWG2.TabIndex = 88
        Me.lblOWG2.Text = "0"
        Me.lblOWG2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPVG2
        '
        Me.lblPVG2.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPVG2.ForeColor = System.Drawing.Color.Navy
        Me.lblPVG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPVG2.Location = New System.Drawing.Point(51, 132)
        Me.lblPVG2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPVG2.Name = "lblPVG2"
        Me.lblPVG2.Size = New System.Drawing.Size(50, 12)
        Me.lblPVG2.TabIndex = 89
        Me.lblPVG2.Text = "0"
        Me.lblPVG2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOVG2
        '
        Me.lblOVG2.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOVG2.ForeColor = System.Drawing.Color.Navy
        Me.lblOVG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOVG2.Location = New System.Drawing.Point(51, 144)
        Me.lblOVG2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOVG2.Name = "lblOVG2"
        Me.lblOVG2.Size = New System.Drawing.Size(50, 12)
        Me.lblOVG2.TabIndex = 90
        Me.lblOVG2.Text = "0"
        Me.lblOVG2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOVGP
        '
        Me.lblOVGP.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOVGP.ForeColor = System.Drawing.Color.Navy
        Me.lblOVGP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOVGP.Location = New System.Drawing.Point(51, 292)
        Me.lblOVGP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOVGP.Name = "lblOVGP"
        Me.lblOVGP.Size = New System.Drawing.Size(50, 12)
        Me.lblOVGP.TabIndex = 98
        Me.lblOVGP.Text = "0"
        Me.lblOVGP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPVGP
        '
        Me.lblPVGP.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPVGP.ForeColor = System.Drawing.Color.Navy
        Me.lblPVGP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPVGP.Location = New System.Drawing.Point(51, 280)
        Me.lblPVGP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPVGP.Name = "lblPVGP"
        Me.lblPVGP.Size = New System.Drawing.Size(50, 12)
        Me.lblPVGP.TabIndex = 97
        Me.lblPVGP.Text = "0"
        Me.lblPVGP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOWGP
        '
        Me.lblOWGP.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOWGP.ForeColor = System.Drawing.Color.Navy
        Me.lblOWGP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOWGP.Location = New System.Drawing.Point(51, 259)
        Me.lblOWGP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOWGP.Name = "lblOWGP"
        Me.lblOWGP.Size = New System.Drawing.Size(50, 12)
        Me.lblOWGP.TabIndex = 96
        Me.lblOWGP.Text = "0"
        Me.lblOWGP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPWGP
        '
        Me.lblPWGP.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPWGP.ForeColor = System.Drawing.Color.Navy
        Me.lblPWGP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPWGP.Location = New System.Drawing.Point(51, 247)
        Me.lblPWGP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWGP.Name = "lblPWGP"
        Me.lblPWGP.Size = New System.Drawing.Size(50, 12)
        Me.lblPWGP.TabIndex = 95
        Me.lblPWGP.Text = "0"
        Me.lblPWGP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOVG3
        '
        Me.lblOVG3.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOVG3.ForeColor = System.Drawing.Color.Navy
        Me.lblOVG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOVG3.Location = New System.Drawing.Point(51, 218)
        Me.lblOVG3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOVG3.Name = "lblOVG3"
        Me.lblOVG3.Size = New System.Drawing.Size(50, 12)
        Me.lblOVG3.TabIndex = 94
        Me.lblOVG3.Text = "0"
        Me.lblOVG3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPVG3
        '
        Me.lblPVG3.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPVG3.ForeColor = System.Drawing.Color.Navy
        Me.lblPVG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPVG3.Location = New System.Drawing.Point(51, 206)
        Me.lblPVG3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPVG3.Name = "lblPVG3"
        Me.lblPVG3.Size = New System.Drawing.Size(50, 12)
        Me.lblPVG3.TabIndex = 93
        Me.lblPVG3.Text = "0"
        Me.lblPVG3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOWG3
        '
        Me.lblOWG3.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblOWG3.ForeColor = System.Drawing.Color.Navy
        Me.lblOWG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOWG3.Location = New System.Drawing.Point(51, 184)
        Me.lblOWG3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOWG3.Name = "lblOWG3"
        Me.lblOWG3.Size = New System.Drawing.Size(50, 12)
        Me.lblOWG3.TabIndex = 92
        Me.lblOWG3.Text = "0"
        Me.lblOWG3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPWG3
        '
        Me.lblPWG3.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblPWG3.ForeColor = System.Drawing.Color.Navy
        Me.lblPWG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPWG3.Location = New System.Drawing.Point(51, 172)
        Me.lblPWG3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPWG3.Name = "lblPWG3"
        Me.lblPWG3.Size = New System.Drawing.Size(50, 12)
        Me.lblPWG3.TabIndex = 91
        Me.lblPWG3.Text = "0"
        Me.lblPWG3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdPicchiChiudi
        '
        Me.cmdPicchiChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.886957!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPicchiChiudi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPicchiChiudi.Location = New System.Drawing.Point(30, 373)
        Me.cmdPicchiChiudi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdPicchiChiudi.Name = "cmdPicchiChiudi"
        Me.cmdPicchiChiudi.Size = New System.Drawing.Size(54, 31)
        Me.cmdPicchiChiudi.TabIndex = 99
        Me.cmdPicchiChiudi.Text = "chiu"
        Me.cmdPicchiChiudi.UseVisualStyleBackColor = True
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Navy
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 14
        Me.LineShape8.X2 = 96
        Me.LineShape8.Y1 = 85
        Me.LineShape8.Y2 = 85
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1, Me.LineShape8})
        Me.ShapeContainer1.Size = New System.Drawing.Size(246, 413)
        Me.ShapeContainer1.TabIndex = 104
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Navy
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 13
        Me.LineShape3.X2 = 96
        Me.LineShape3.Y1 = 315
        Me.LineShape3.Y2 = 315
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Navy
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 13
        Me.LineShape2.X2 = 96
        Me.LineShape2.Y1 = 237
        Me.LineShape2.Y2 = 237
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Navy
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 13
        Me.LineShape1.X2 = 96
        Me.LineShape1.Y1 = 163
        Me.LineShape1.Y2 = 163
        '
        'pctPann_Par
        '
        Me.pctPann_Par.Image = CType(resources.GetObject("pctPann_Par.Image"), System.Drawing.Image)
        Me.pctPann_Par.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctPann_Par.Location = New System.Drawing.Point(13, 269)
        Me.pctPann_Par.Margin = New System.Windows.Forms.Padding(4)
        Me.pctPann_Par.Name = "pctPann_Par"
        Me.pctPann_Par.Size = New System.Drawing.Size(30, 31)
        Me.pctPann_Par.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctPann_Par.TabIndex = 108
        Me.pctPann_Par.TabStop = False
        '
        'pctPann_3
        '
        Me.pctPann_3.Image = CType(resources.GetObject("pctPann_3.Image"), System.Drawing.Image)
        Me.pctPann_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctPann_3.Location = New System.Drawing.Point(13, 193)
        Me.pctPann_3.Margin = New System.Windows.Forms.Padding(4)
        Me.pctPann_3.Name = "pctPann_3"
        Me.pctPann_3.Size = New System.Drawing.Size(30, 31)
        Me.pctPann_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctPann_3.TabIndex = 107
        Me.pctPann_3.TabStop = False
        '
        'pctPann_2
        '
        Me.pctPann_2.Image = CType(resources.GetObject("pctPann_2.Image"), System.Drawing.Image)
        Me.pctPann_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctPann_2.Location = New System.Drawing.Point(13, 118)
        Me.pctPann_2.Margin = New System.Windows.Forms.Padding(4)
        Me.pctPann_2.Name = "pctPann_2"
        Me.pctPann_2.Size = New System.Drawing.Size(30, 31)
        Me.pctPann_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctPann_2.TabIndex = 106
        Me.pctPann_2.TabStop = False
        '
        'pctPann_1
        '
        Me.pctPann_1.Image = CType(resources.GetObject("pctPann_1.Image"), System.Drawing.Image)
        Me.pctPann_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctPann_1.Location = New System.Drawing.Point(13, 41)
        Me.pctPann_1.Margin = New System.Windows.Forms.Padding(4)
        Me.pctPann_1.Name = "pctPann_1"
        Me.pctPann_1.Size = New System.Drawing.Size(30, 31)
        Me.pctPann_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctPann_1.TabIndex = 105
        Me.pctPann_1.TabStop = False
        '
        'lblNomeRegolatore_1
        '
        Me.lblNomeRegolatore_1.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblNomeRegolatore_1.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeRegolatore_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomeRegolatore_1.Location = New System.Drawing.Point(10, 22)
        Me.lblNomeRegolatore_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNomeRegolatore_1.Name = "lblNomeRegolatore_1"
        Me.lblNomeRegolatore_1.Size = New System.Drawing.Size(55, 14)
        Me.lblNomeRegolatore_1.TabIndex = 109
        Me.lblNomeRegolatore_1.Text = "Reg_1"
        Me.lblNomeRegolatore_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeRegolatore_2
        '
        Me.lblNomeRegolatore_2.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblNomeRegolatore_2.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeRegolatore_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomeRegolatore_2.Location = New System.Drawing.Point(10, 98)
        Me.lblNomeRegolatore_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNomeRegolatore_2.Name = "lblNomeRegolatore_2"
        Me.lblNomeRegolatore_2.Size = New System.Drawing.Size(55, 14)
        Me.lblNomeRegolatore_2.TabIndex = 110
        Me.lblNomeRegolatore_2.Text = "Reg_2"
        Me.lblNomeRegolatore_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeRegolatore_3
        '
        Me.lblNomeRegolatore_3.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblNomeRegolatore_3.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeRegolatore_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomeRegolatore_3.Location = New System.Drawing.Point(11, 175)
        Me.lblNomeRegolatore_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNomeRegolatore_3.Name = "lblNomeRegolatore_3"
        Me.lblNomeRegolatore_3.Size = New System.Drawing.Size(55, 14)
        Me.lblNomeRegolatore_3.TabIndex = 111
        Me.lblNomeRegolatore_3.Text = "Reg_3"
        Me.lblNomeRegolatore_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeParallelo
        '
        Me.lblNomeParallelo.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblNomeParallelo.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeParallelo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomeParallelo.Location = New System.Drawing.Point(11, 251)
        Me.lblNomeParallelo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNomeParallelo.Name = "lblNomeParallelo"
        Me.lblNomeParallelo.Size = New System.Drawing.Size(55, 14)
        Me.lblNomeParallelo.TabIndex = 112
        Me.lblNomeParallelo.Text = "Par"
        Me.lblNomeParallelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(31, 16)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 113
        Me.PictureBox1.TabStop = False
        '
        'pnlAssente_Reg2
        '
        Me.pnlAssente_Reg2.Controls.Add(Me.PictureBox1)
        Me.pnlAssente_Reg2.Location = New System.Drawing.Point(130, 92)
        Me.pnlAssente_Reg2.Name = "pnlAssente_Reg2"
        Me.pnlAssente_Reg2.Size = New System.Drawing.Size(95, 64)
        Me.pnlAssente_Reg2.TabIndex = 114
        '
        'pnlAssentePar
        '
        Me.pnlAssentePar.Controls.Add(Me.PictureBox2)
        Me.pnlAssentePar.Location = New System.Drawing.Point(130, 243)
        Me.pnlAssentePar.Name = "pnlAssentePar"
        Me.pnlAssentePar.Size = New System.Drawing.Size(95, 64)
        Me.pnlAssentePar.TabIndex = 115
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(31, 16)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 31)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 113
        Me.PictureBox2.TabStop = False
        '
        'pnlAssente_Reg1
        '
        Me.pnlAssente_Reg1.Controls.Add(Me.PictureBox3)
        Me.pnlAssente_Reg1.Location = New System.Drawing.Point(130, 17)
        Me.pnlAssente_Reg1.Name = "pnlAssente_Reg1"
        Me.pnlAssente_Reg1.Size = New System.Drawing.Size(95, 64)
        Me.pnlAssente_Reg1.TabIndex = 116
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(31, 16)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 31)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 113
        Me.PictureBox3.TabStop = False
        '
        'pnlAssente_Reg3
        '
        Me.pnlAssente_Reg3.Controls.Add(Me.PictureBox4)
        Me.pnlAssente_Reg3.Location = New System.Drawing.Point(130, 168)
        Me.pnlAssente_Reg3.Name = "pnlAssente_Reg3"
        Me.pnlAssente_Reg3.Size = New System.Drawing.Size(95, 64)
        Me.pnlAssente_Reg3.TabIndex = 117
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(31, 16)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 31)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 113
        Me.PictureBox4.TabStop = False
        '
        'lblConsNott
        '
        Me.lblConsNott.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblConsNott.ForeColor = System.Drawing.Color.Navy
        Me.lblConsNott.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblConsNott.Location = New System.Drawing.Point(44, 328)
        Me.lblConsNott.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConsNott.Name = "lblConsNott"
        Me.lblConsNott.Size = New System.Drawing.Size(57, 12)
        Me.lblConsNott.TabIndex = 118
        Me.lblConsNott.Text = "0"
        Me.lblConsNott.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmpNott
        '
        Me.lblAmpNott.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold)
        Me.lblAmpNott.ForeColor = System.Drawing.Color.Navy
        Me.lblAmpNott.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAmpNott.Location = New System.Drawing.Point(44, 339)
        Me.lblAmpNott.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAmpNott.Name = "lblAmpNott"
        Me.lblAmpNott.Size = New System.Drawing.Size(57, 13)
        Me.lblAmpNott.TabIndex = 121
        Me.lblAmpNott.Text = "0"
        Me.lblAmpNott.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox5.Location = New System.Drawing.Point(12, 327)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 122
        Me.PictureBox5.TabStop = False
        '
        'frmPicchi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(246, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.lblAmpNott)
        Me.Controls.Add(Me.lblConsNott)
        Me.Controls.Add(Me.pnlAssente_Reg3)
        Me.Controls.Add(Me.pnlAssente_Reg1)
        Me.Controls.Add(Me.pnlAssentePar)
        Me.Controls.Add(Me.pnlAssente_Reg2)
        Me.Controls.Add(Me.lblNomeParallelo)
        Me.Controls.Add(Me.lblNomeRegolatore_3)
        Me.Controls.Add(Me.lblNomeRegolatore_2)
        Me.Controls.Add(Me.lblNomeRegolatore_1)
        Me.Controls.Add(Me.pctPann_Par)
        Me.Controls.Add(Me.pctPann_3)
        Me.Controls.Add(Me.pctPann_2)
        Me.Controls.Add(Me.pctPann_1)
        Me.Controls.Add(Me.cmdPicchiChiudi)
        Me.Controls.Add(Me.lblOVGP)
        Me.Controls.Add(Me.lblPVGP)
        Me.Controls.Add(Me.lblOWGP)
        Me.Controls.Add(Me.lblPWGP)
        Me.Controls.Add(Me.lblOVG3)
        Me.Controls.Add(Me.lblPVG3)
        Me.Controls.Add(Me.lblOWG3)
        Me.Controls.Add(Me.lblPWG3)
        Me.Controls.Add(Me.lblOVG2)
        Me.Controls.Add(Me.lblPVG2)
        Me.Controls.Add(Me.lblOWG2)
        Me.Controls.Add(Me.lblPWG2)
        Me.Controls.Add(Me.lblOVG1)
        Me.Controls.Add(Me.lblPVG1)
        Me.Controls.Add(Me.lblOWG1)
        Me.Controls.Add(Me.lblPWG1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmPicchi"
        Me.Text = "frmPicchi"
        CType(Me.pctPann_Par, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctPann_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAssente_Reg2.ResumeLayout(False)
        Me.pnlAssente_Reg2.PerformLayout()
        Me.pnlAssentePar.ResumeLayout(False)
        Me.pnlAssentePar.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAssente_Reg1.ResumeLayout(False)
        Me.pnlAssente_Reg1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAssente_Reg3.ResumeLayout(False)
        Me.pnlAssente_Reg3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPWG1 As Label
    Friend WithEvents lblOWG1 As Label
    Friend WithEvents lblPVG1 As Label
    Friend WithEvents lblOVG1 As Label
    Friend WithEvents lblPWG2 As Label
    Friend WithEvents lblOWG2 As Label
    Friend WithEvents lblPVG2 As Label
    Friend WithEvents lblOVG2 As Label
    Friend WithEvents lblOVGP As Label
    Friend WithEvents lblPVGP As Label
    Friend WithEvents lblOWGP As Label
    Friend WithEvents lblPWGP As Label
    Friend WithEvents lblOVG3 As Label
    Friend WithEvents lblPVG3 As Label
    Friend WithEvents lblOWG3 As Label
    Friend WithEvents lblPWG3 As Label
    Friend WithEvents cmdPicchiChiudi As Button
    Private WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents pctPann_Par As PictureBox
    Friend WithEvents pctPann_3 As PictureBox
    Friend WithEvents pctPann_2 As PictureBox
    Friend WithEvents pctPann_1 As PictureBox
    Friend WithEvents lblNomeRegolatore_1 As Label
    Friend WithEvents lblNomeRegolatore_2 As Label
    Friend WithEvents lblNomeRegolatore_3 As Label
    Friend WithEvents lblNomeParallelo As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents pnlAssente_Reg2 As Panel
    Friend WithEvents pnlAssentePar As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents pnlAssente_Reg1 As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents pnlAssente_Reg3 As Panel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents lblConsNott As Label
    Friend WithEvents lblAmpNott As Label
    Friend WithEvents PictureBox5 As PictureBox
    Private WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
