<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLitio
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLitio))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpLITIORunningA = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.lblLitioNum_1 = New System.Windows.Forms.Label()
        Me.lblLitioNum_2 = New System.Windows.Forms.Label()
        Me.lblLitioNum_4 = New System.Windows.Forms.Label()
        Me.lblLitioNum_3 = New System.Windows.Forms.Label()
        Me.lblLitioNum_6 = New System.Windows.Forms.Label()
        Me.lblLitioNum_5 = New System.Windows.Forms.Label()
        Me.lblLitioNum_12 = New System.Windows.Forms.Label()
        Me.lblLitioNum_11 = New System.Windows.Forms.Label()
        Me.lblLitioNum_10 = New System.Windows.Forms.Label()
        Me.lblLitioNum_9 = New System.Windows.Forms.Label()
        Me.lblLitioNum_8 = New System.Windows.Forms.Label()
        Me.lblLitioNum_7 = New System.Windows.Forms.Label()
        Me.lblLitioNum_15 = New System.Windows.Forms.Label()
        Me.lblLitioNum_14 = New System.Windows.Forms.Label()
        Me.lblLitioNum_13 = New System.Windows.Forms.Label()
        Me.cmdTornaMainDaOrologio = New System.Windows.Forms.Button()
        Me.pctLitioBatt_2 = New System.Windows.Forms.PictureBox()
        Me.lblLitioVolt_1 = New System.Windows.Forms.Label()
        Me.lblLitioNum_16 = New System.Windows.Forms.Label()
        Me.pctLitioBatt_1 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_3 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_4 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_5 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_6 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_7 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_8 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_9 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_10 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_11 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_12 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_13 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_14 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_15 = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_16 = New System.Windows.Forms.PictureBox()
        Me.lblBMS_SerialNumber = New System.Windows.Forms.Label()
        Me.lblLitioVolt_2 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_3 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_4 = New System.Windows.Forms.Label()
        Me.TimerLITIO_PARTENZA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_LampA = New System.Windows.Forms.Timer(Me.components)
        Me.lblOrarioLITIO = New System.Windows.Forms.Label()
        Me.gpbLITIO_ContenitoreBatterie = New System.Windows.Forms.GroupBox()
        Me.lblLitioVolt_16 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_15 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_14 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_13 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_12 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_11 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_10 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_9 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_8 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_7 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_6 = New System.Windows.Forms.Label()
        Me.lblLitioVolt_5 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lnsByp1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pctLitioBatt_0 = New System.Windows.Forms.PictureBox()
        Me.lblLitioVolt_0 = New System.Windows.Forms.Label()
        Me.lblLitioNum_0 = New System.Windows.Forms.Label()
        Me.lblLITIO_TotVolt = New System.Windows.Forms.Label()
        Me.TimerLITIO_Batt_2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_3 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_0 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_9 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_4 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_5 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_6 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_7 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_8 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_10 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_11 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_12 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_13 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_14 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_15 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLITIO_Batt_16 = New System.Windows.Forms.Timer(Me.components)
        Me.pctLitioBatt_Verde = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_Gialla = New System.Windows.Forms.PictureBox()
        Me.pctLitioBatt_Rossa = New System.Windows.Forms.PictureBox()
        Me.lblLITIO_PercCarica = New System.Windows.Forms.Label()
        Me.lblLITIOCaricamentoDati = New System.Windows.Forms.Label()
        CType(Me.pctLitioBatt_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbLITIO_ContenitoreBatterie.SuspendLayout()
        CType(Me.pctLitioBatt_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_Verde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_Gialla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLitioBatt_Rossa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpLITIORunningA})
        Me.ShapeContainer1.TabStop = False
        '
        'shpLITIORunningA
        '
        Me.shpLITIORunningA.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpLITIORunningA, "shpLITIORunningA")
        Me.shpLITIORunningA.Name = "shpLITIORunningA"
        '
        'lblLitioNum_1
        '
        resources.ApplyResources(Me.lblLitioNum_1, "lblLitioNum_1")
        Me.lblLitioNum_1.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_1.Name = "lblLitioNum_1"
        '
        'lblLitioNum_2
        '
        resources.ApplyResources(Me.lblLitioNum_2, "lblLitioNum_2")
        Me.lblLitioNum_2.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_2.Name = "lblLitioNum_2"
        '
        'lblLitioNum_4
        '
        resources.ApplyResources(Me.lblLitioNum_4, "lblLitioNum_4")
        Me.lblLitioNum_4.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_4.Name = "lblLitioNum_4"
        '
        'lblLitioNum_3
        '
        resources.ApplyResources(Me.lblLitioNum_3, "lblLitioNum_3")
        Me.lblLitioNum_3.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_3.Name = "lblLitioNum_3"
        '
        'lblLitioNum_6
        '
        resources.ApplyResources(Me.lblLitioNum_6, "lblLitioNum_6")
        Me.lblLitioNum_6.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_6.Name = "lblLitioNum_6"
        '
        'lblLitioNum_5
        '
        resources.ApplyResources(Me.lblLitioNum_5, "lblLitioNum_5")
        Me.lblLitioNum_5.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_5.Name = "lblLitioNum_5"
        '
        'lblLitioNum_12
        '
        resources.ApplyResources(Me.lblLitioNum_12, "lblLitioNum_12")
        Me.lblLitioNum_12.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_12.Name = "lblLitioNum_12"
        '
        'lblLitioNum_11
        '
        resources.ApplyResources(Me.lblLitioNum_11, "lblLitioNum_11")
        Me.lblLitioNum_11.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_11.Name = "lblLitioNum_11"
        '
        'lblLitioNum_10
        '
        resources.ApplyResources(Me.lblLitioNum_10, "lblLitioNum_10")
        Me.lblLitioNum_10.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_10.Name = "lblLitioNum_10"
        '
        'lblLitioNum_9
        '
        resources.ApplyResources(Me.lblLitioNum_9, "lblLitioNum_9")
        Me.lblLitioNum_9.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_9.Name = "lblLitioNum_9"
        '
        'lblLitioNum_8
        '
        resources.ApplyResources(Me.lblLitioNum_8, "lblLitioNum_8")
        Me.lblLitioNum_8.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_8.Name = "lblLitioNum_8"
        '
        'lblLitioNum_7
        '
        resources.ApplyResources(Me.lblLitioNum_7, "lblLitioNum_7")
        Me.lblLitioNum_7.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_7.Name = "lblLitioNum_7"
        '
        'lblLitioNum_15
        '
        resources.ApplyResources(Me.lblLitioNum_15, "lblLitioNum_15")
        Me.lblLitioNum_15.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_15.Name = "lblLitioNum_15"
        '
        'lblLitioNum_14
        '
        resources.ApplyResources(Me.lblLitioNum_14, "lblLitioNum_14")
        Me.lblLitioNum_14.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_14.Name = "lblLitioNum_14"
        '
        'lblLitioNum_13
        '
        resources.ApplyResources(Me.lblLitioNum_13, "lblLitioNum_13")
        Me.lblLitioNum_13.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_13.Name = "lblLitioNum_13"
        '
        'cmdTornaMainDaOrologio
        '
        resources.ApplyResources(Me.cmdTornaMainDaOrologio, "cmdTornaMainDaOrologio")
        Me.cmdTornaMainDaOrologio.Name = "cmdTornaMainDaOrologio"
        Me.cmdTornaMainDaOrologio.UseVisualStyleBackColor = True
        '
        'pctLitioBatt_2
        '
        Me.pctLitioBatt_2.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.pctLitioBatt_2, "pctLitioBatt_2")
        Me.pctLitioBatt_2.Name = "pctLitioBatt_2"
        Me.pctLitioBatt_2.TabStop = False
        '
        'lblLitioVolt_1
        '
        Me.lblLitioVolt_1.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_1, "lblLitioVolt_1")
        Me.lblLitioVolt_1.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_1.Name = "lblLitioVolt_1"
        '
        'lblLitioNum_16
        '
        resources.ApplyResources(Me.lblLitioNum_16, "lblLitioNum_16")
        Me.lblLitioNum_16.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_16.Name = "lblLitioNum_16"
        '
        'pctLitioBatt_1
        '
        Me.pctLitioBatt_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(160, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_1, "pctLitioBatt_1")
        Me.pctLitioBatt_1.Name = "pctLitioBatt_1"
        Me.pctLitioBatt_1.TabStop = False
        '
        'pctLitioBatt_3
        '
        Me.pctLitioBatt_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(43, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_3, "pctLitioBatt_3")
        Me.pctLitioBatt_3.Name = "pctLitioBatt_3"
        Me.pctLitioBatt_3.TabStop = False
        '
        'pctLitioBatt_4
        '
        Me.pctLitioBatt_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(143, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_4, "pctLitioBatt_4")
        Me.pctLitioBatt_4.Name = "pctLitioBatt_4"
        Me.pctLitioBatt_4.TabStop = False
        '
        'pctLitioBatt_5
        '
        Me.pctLitioBatt_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(27, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_5, "pctLitioBatt_5")
        Me.pctLitioBatt_5.Name = "pctLitioBatt_5"
        Me.pctLitioBatt_5.TabStop = False
        '
        'pctLitioBatt_6
        '
        Me.pctLitioBatt_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_6, "pctLitioBatt_6")
        Me.pctLitioBatt_6.Name = "pctLitioBatt_6"
        Me.pctLitioBatt_6.TabStop = False
        '
        'pctLitioBatt_7
        '
        Me.pctLitioBatt_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_7, "pctLitioBatt_7")
        Me.pctLitioBatt_7.Name = "pctLitioBatt_7"
        Me.pctLitioBatt_7.TabStop = False
        '
        'pctLitioBatt_8
        '
        Me.pctLitioBatt_8.BackColor = System.Drawing.Color.DarkViolet
        resources.ApplyResources(Me.pctLitioBatt_8, "pctLitioBatt_8")
        Me.pctLitioBatt_8.Name = "pctLitioBatt_8"
        Me.pctLitioBatt_8.TabStop = False
        '
        'pctLitioBatt_9
        '
        resources.ApplyResources(Me.pctLitioBatt_9, "pctLitioBatt_9")
        Me.pctLitioBatt_9.Name = "pctLitioBatt_9"
        Me.pctLitioBatt_9.TabStop = False
        '
        'pctLitioBatt_10
        '
        resources.ApplyResources(Me.pctLitioBatt_10, "pctLitioBatt_10")
        Me.pctLitioBatt_10.Name = "pctLitioBatt_10"
        Me.pctLitioBatt_10.TabStop = False
        '
        'pctLitioBatt_11
        '
        resources.ApplyResources(Me.pctLitioBatt_11, "pctLitioBatt_11")
        Me.pctLitioBatt_11.Name = "pctLitioBatt_11"
        Me.pctLitioBatt_11.TabStop = False
        '
        'pctLitioBatt_12
        '
        resources.ApplyResources(Me.pctLitioBatt_12, "pctLitioBatt_12")
        Me.pctLitioBatt_12.Name = "pctLitioBatt_12"
        Me.pctLitioBatt_12.TabStop = False
        '
        'pctLitioBatt_13
        '
        resources.ApplyResources(Me.pctLitioBatt_13, "pctLitioBatt_13")
        Me.pctLitioBatt_13.Name = "pctLitioBatt_13"
        Me.pctLitioBatt_13.TabStop = False
        '
        'pctLitioBatt_14
        '
        resources.ApplyResources(Me.pctLitioBatt_14, "pctLitioBatt_14")
        Me.pctLitioBatt_14.Name = "pctLitioBatt_14"
        Me.pctLitioBatt_14.TabStop = False
        '
        'pctLitioBatt_15
        '
        resources.ApplyResources(Me.pctLitioBatt_15, "pctLitioBatt_15")
        Me.pctLitioBatt_15.Name = "pctLitioBatt_15"
        Me.pctLitioBatt_15.TabStop = False
        '
        'pctLitioBatt_16
        '
        resources.ApplyResources(Me.pctLitioBatt_16, "pctLitioBatt_16")
        Me.pctLitioBatt_16.Name = "pctLitioBatt_16"
        Me.pctLitioBatt_16.TabStop = False
        '
        'lblBMS_SerialNumber
        '
        resources.ApplyResources(Me.lblBMS_SerialNumber, "lblBMS_SerialNumber")
        Me.lblBMS_SerialNumber.ForeColor = System.Drawing.Color.Navy
        Me.lblBMS_SerialNumber.Name = "lblBMS_SerialNumber"
        '
        'lblLitioVolt_2
        '
        Me.lblLitioVolt_2.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_2, "lblLitioVolt_2")
        Me.lblLitioVolt_2.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_2.Name = "lblLitioVolt_2"
        '
        'lblLitioVolt_3
        '
        Me.lblLitioVolt_3.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_3, "lblLitioVolt_3")
        Me.lblLitioVolt_3.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_3.Name = "lblLitioVolt_3"
        '
        'lblLitioVolt_4
        '
        Me.lblLitioVolt_4.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_4, "lblLitioVolt_4")
        Me.lblLitioVolt_4.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_4.Name = "lblLitioVolt_4"
        '
        'TimerLITIO_PARTENZA
        '
        '
        'TimerLITIO_LampA
        '
        '
        'lblOrarioLITIO
        '
        resources.ApplyResources(Me.lblOrarioLITIO, "lblOrarioLITIO")
        Me.lblOrarioLITIO.ForeColor = System.Drawing.Color.Navy
        Me.lblOrarioLITIO.Name = "lblOrarioLITIO"
        '
        'gpbLITIO_ContenitoreBatterie
        '
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_16)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_15)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_14)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_13)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_12)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_11)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_10)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_9)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_8)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_7)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_6)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_5)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_12)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_1)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_2)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_3)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_4)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_4)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_3)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_2)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_5)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_6)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_7)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioVolt_1)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_8)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_9)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_16)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_10)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_15)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_11)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_14)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_12)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_13)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_13)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_14)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_11)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_15)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_10)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_2)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_9)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.lblLitioNum_16)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_8)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_1)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_7)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_3)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_6)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_4)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.pctLitioBatt_5)
        Me.gpbLITIO_ContenitoreBatterie.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.gpbLITIO_ContenitoreBatterie, "gpbLITIO_ContenitoreBatterie")
        Me.gpbLITIO_ContenitoreBatterie.Name = "gpbLITIO_ContenitoreBatterie"
        Me.gpbLITIO_ContenitoreBatterie.TabStop = False
        '
        'lblLitioVolt_16
        '
        Me.lblLitioVolt_16.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_16, "lblLitioVolt_16")
        Me.lblLitioVolt_16.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_16.Name = "lblLitioVolt_16"
        '
        'lblLitioVolt_15
        '
        Me.lblLitioVolt_15.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_15, "lblLitioVolt_15")
        Me.lblLitioVolt_15.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_15.Name = "lblLitioVolt_15"
        '
        'lblLitioVolt_14
        '
        Me.lblLitioVolt_14.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_14, "lblLitioVolt_14")
        Me.lblLitioVolt_14.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_14.Name = "lblLitioVolt_14"
        '
        'lblLitioVolt_13
        '
        Me.lblLitioVolt_13.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_13, "lblLitioVolt_13")
        Me.lblLitioVolt_13.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_13.Name = "lblLitioVolt_13"
        '
        'lblLitioVolt_12
        '
        Me.lblLitioVolt_12.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_12, "lblLitioVolt_12")
        Me.lblLitioVolt_12.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_12.Name = "lblLitioVolt_12"
        '
        'lblLitioVolt_11
        '
        Me.lblLitioVolt_11.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_11, "lblLitioVolt_11")
        Me.lblLitioVolt_11.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_11.Name = "lblLitioVolt_11"
        '
        'lblLitioVolt_10
        '
        Me.lblLitioVolt_10.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_10, "lblLitioVolt_10")
        Me.lblLitioVolt_10.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_10.Name = "lblLitioVolt_10"
        '
        'lblLitioVolt_9
        '
        Me.lblLitioVolt_9.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_9, "lblLitioVolt_9")
        Me.lblLitioVolt_9.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_9.Name = "lblLitioVolt_9"
        '
        'lblLitioVolt_8
        '
        Me.lblLitioVolt_8.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_8, "lblLitioVolt_8")
        Me.lblLitioVolt_8.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_8.Name = "lblLitioVolt_8"
        '
        'lblLitioVolt_7
        '
        Me.lblLitioVolt_7.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_7, "lblLitioVolt_7")
        Me.lblLitioVolt_7.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_7.Name = "lblLitioVolt_7"
        '
        'lblLitioVolt_6
        '
        Me.lblLitioVolt_6.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_6, "lblLitioVolt_6")
        Me.lblLitioVolt_6.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_6.Name = "lblLitioVolt_6"
        '
        'lblLitioVolt_5
        '
        Me.lblLitioVolt_5.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_5, "lblLitioVolt_5")
        Me.lblLitioVolt_5.ForeColor = System.Drawing.Color.Navy
        Me.lblLitioVolt_5.Name = "lblLitioVolt_5"
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lnsByp1_1})
        Me.ShapeContainer2.TabStop = False
        '
        'lnsByp1_1
        '
        resources.ApplyResources(Me.lnsByp1_1, "lnsByp1_1")
        Me.lnsByp1_1.Name = "lnsByp1_1"
        '
        'pctLitioBatt_0
        '
        Me.pctLitioBatt_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(160, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_0, "pctLitioBatt_0")
        Me.pctLitioBatt_0.Name = "pctLitioBatt_0"
        Me.pctLitioBatt_0.TabStop = False
        '
        'lblLitioVolt_0
        '
        Me.lblLitioVolt_0.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.lblLitioVolt_0, "lblLitioVolt_0")
        Me.lblLitioVolt_0.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblLitioVolt_0.Name = "lblLitioVolt_0"
        '
        'lblLitioNum_0
        '
        resources.ApplyResources(Me.lblLitioNum_0, "lblLitioNum_0")
        Me.lblLitioNum_0.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLitioNum_0.Name = "lblLitioNum_0"
        '
        'lblLITIO_TotVolt
        '
        resources.ApplyResources(Me.lblLITIO_TotVolt, "lblLITIO_TotVolt")
        Me.lblLITIO_TotVolt.ForeColor = System.Drawing.Color.Navy
        Me.lblLITIO_TotVolt.Name = "lblLITIO_TotVolt"
        '
        'TimerLITIO_Batt_2
        '
        '
        'TimerLITIO_Batt_1
        '
        '
        'TimerLITIO_Batt_3
        '
        '
        'TimerLITIO_Batt_0
        '
        '
        'TimerLITIO_Batt_9
        '
        '
        'TimerLITIO_Batt_4
        '
        '
        'TimerLITIO_Batt_5
        '
        '
        'TimerLITIO_Batt_6
        '
        '
        'TimerLITIO_Batt_7
        '
        '
        'TimerLITIO_Batt_8
        '
        '
        'TimerLITIO_Batt_10
        '
        '
        'TimerLITIO_Batt_11
        '
        '
        'TimerLITIO_Batt_12
        '
        '
        'TimerLITIO_Batt_13
        '
        '
        'TimerLITIO_Batt_14
        '
        '
        'TimerLITIO_Batt_15
        '
        '
        'TimerLITIO_Batt_16
        '
        '
        'pctLitioBatt_Verde
        '
        Me.pctLitioBatt_Verde.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(160, Byte), Integer))
        resources.ApplyResources(Me.pctLitioBatt_Verde, "pctLitioBatt_Verde")
        Me.pctLitioBatt_Verde.Name = "pctLitioBatt_Verde"
        Me.pctLitioBatt_Verde.TabStop = False
        '
        'pctLitioBatt_Gialla
        '
        Me.pctLitioBatt_Gialla.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pctLitioBatt_Gialla, "pctLitioBatt_Gialla")
        Me.pctLitioBatt_Gialla.Name = "pctLitioBatt_Gialla"
        Me.pctLitioBatt_Gialla.TabStop = False
        '
        'pctLitioBatt_Rossa
        '
        Me.pctLitioBatt_Rossa.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pctLitioBatt_Rossa, "pctLitioBatt_Rossa")
        Me.pctLitioBatt_Rossa.Name = "pctLitioBatt_Rossa"
        Me.pctLitioBatt_Rossa.TabStop = False
        '
        'lblLITIO_PercCarica
        '
        resources.ApplyResources(Me.lblLITIO_PercCarica, "lblLITIO_PercCarica")
        Me.lblLITIO_PercCarica.ForeColor = System.Drawing.Color.Navy
        Me.lblLITIO_PercCarica.Name = "lblLITIO_PercCarica"
        '
        'lblLITIOCaricamentoDati
        '
        resources.ApplyResources(Me.lblLITIOCaricamentoDati, "lblLITIOCaricamentoDati")
        Me.lblLITIOCaricamentoDati.ForeColor = System.Drawing.Color.Navy
        Me.lblLITIOCaricamentoDati.Name = "lblLITIOCaricamentoDati"
        '
        'frmLitio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLITIOCaricamentoDati)
        Me.Controls.Add(Me.lblLITIO_PercCarica)
        Me.Controls.Add(Me.pctLitioBatt_Rossa)
        Me.Controls.Add(Me.pctLitioBatt_Gialla)
        Me.Controls.Add(Me.pctLitioBatt_Verde)
        Me.Controls.Add(Me.lblLITIO_TotVolt)
        Me.Controls.Add(Me.lblLitioNum_0)
        Me.Controls.Add(Me.lblLitioVolt_0)
        Me.Controls.Add(Me.pctLitioBatt_0)
        Me.Controls.Add(Me.gpbLITIO_ContenitoreBatterie)
        Me.Controls.Add(Me.lblOrarioLITIO)
        Me.Controls.Add(Me.lblBMS_SerialNumber)
        Me.Controls.Add(Me.cmdTornaMainDaOrologio)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmLitio"
        CType(Me.pctLitioBatt_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLITIO_ContenitoreBatterie.ResumeLayout(False)
        CType(Me.pctLitioBatt_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_Verde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_Gialla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLitioBatt_Rossa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents lblLitioNum_1 As Label
    Friend WithEvents lblLitioNum_2 As Label
    Friend WithEvents lblLitioNum_4 As Label
    Friend WithEvents lblLitioNum_3 As Label
    Friend WithEvents lblLitioNum_6 As Label
    Friend WithEvents lblLitioNum_5 As Label
    Friend WithEvents lblLitioNum_12 As Label
    Friend WithEvents lblLitioNum_11 As Label
    Friend WithEvents lblLitioNum_10 As Label
    Friend WithEvents lblLitioNum_9 As Label
    Friend WithEvents lblLitioNum_8 As Label
    Friend WithEvents lblLitioNum_7 As Label
    Friend WithEvents lblLitioNum_15 As Label
    Friend WithEvents lblLitioNum_14 As Label
    Friend WithEvents lblLitioNum_13 As Label
    Friend WithEvents cmdTornaMainDaOrologio As Button
    Friend WithEvents pctLitioBatt_2 As PictureBox
    Friend WithEvents lblLitioVolt_1 As Label
    Friend WithEvents lblLitioNum_16 As Label
    Friend WithEvents pctLitioBatt_1 As PictureBox
    Friend WithEvents pctLitioBatt_3 As PictureBox
    Friend WithEvents pctLitioBatt_4 As PictureBox
    Friend WithEvents pctLitioBatt_5 As PictureBox
    Friend WithEvents pctLitioBatt_6 As PictureBox
    Friend WithEvents pctLitioBatt_7 As PictureBox
    Friend WithEvents pctLitioBatt_8 As PictureBox
    Friend WithEvents pctLitioBatt_9 As PictureBox
    Friend WithEvents pctLitioBatt_10 As PictureBox
    Friend WithEvents pctLitioBatt_11 As PictureBox
    Friend WithEvents pctLitioBatt_12 As PictureBox
    Friend WithEvents pctLitioBatt_13 As PictureBox
    Friend WithEvents pctLitioBatt_14 As PictureBox
    Friend WithEvents pctLitioBatt_15 As PictureBox
    Friend WithEvents pctLitioBatt_16 As PictureBox
    Friend WithEvents lblBMS_SerialNumber As Label
    Friend WithEvents lblLitioVolt_2 As Label
    Friend WithEvents lblLitioVolt_3 As Label
    Friend WithEvents lblLitioVolt_4 As Label
    Friend WithEvents TimerLITIO_PARTENZA As Timer
    Friend WithEvents TimerLITIO_LampA As Timer
    Friend WithEvents shpLITIORunningA As PowerPacks.OvalShape
    Friend WithEvents lblOrarioLITIO As Label
    Friend WithEvents gpbLITIO_ContenitoreBatterie As GroupBox
    Friend WithEvents lblLitioVolt_16 As Label
    Friend WithEvents lblLitioVolt_15 As Label
    Friend WithEvents lblLitioVolt_14 As Label
    Friend WithEvents lblLitioVolt_13 As Label
    Friend WithEvents lblLitioVolt_12 As Label
    Friend WithEvents lblLitioVolt_11 As Label
    Friend WithEvents lblLitioVolt_10 As Label
    Friend WithEvents lblLitioVolt_9 As Label
    Friend WithEvents lblLitioVolt_8 As Label
    Friend WithEvents lblLitioVolt_7 As Label
    Friend WithEvents lblLitioVolt_6 As Label
    Friend WithEvents lblLitioVolt_5 As Label
    Friend WithEvents pctLitioBatt_0 As PictureBox
    Friend WithEvents lblLitioVolt_0 As Label
    Friend WithEvents lblLitioNum_0 As Label
    Friend WithEvents lblLITIO_TotVolt As Label
    Friend WithEvents TimerLITIO_Batt_2 As Timer
    Friend WithEvents TimerLITIO_Batt_1 As Timer
    Friend WithEvents TimerLITIO_Batt_3 As Timer
    Friend WithEvents TimerLITIO_Batt_0 As Timer
    Friend WithEvents TimerLITIO_Batt_9 As Timer
    Friend WithEvents TimerLITIO_Batt_4 As Timer
    Friend WithEvents TimerLITIO_Batt_5 As Timer
    Friend WithEvents TimerLITIO_Batt_6 As Timer
    Friend WithEvents TimerLITIO_Batt_7 As Timer
    Friend WithEvents TimerLITIO_Batt_8 As Timer
    Friend WithEvents TimerLITIO_Batt_10 As Timer
    Friend WithEvents TimerLITIO_Batt_11 As Timer
    Friend WithEvents TimerLITIO_Batt_12 As Timer
    Friend WithEvents TimerLITIO_Batt_13 As Timer
    Friend WithEvents TimerLITIO_Batt_14 As Timer
    Friend WithEvents TimerLITIO_Batt_15 As Timer
    Friend WithEvents TimerLITIO_Batt_16 As Timer
    Friend WithEvents ShapeContainer2 As PowerPacks.ShapeContainer
    Private WithEvents lnsByp1_1 As PowerPacks.LineShape
    Friend WithEvents pctLitioBatt_Verde As PictureBox
    Friend WithEvents pctLitioBatt_Gialla As PictureBox
    Friend WithEvents pctLitioBatt_Rossa As PictureBox
    Friend WithEvents lblLITIO_PercCarica As Label
    Friend WithEvents lblLITIOCaricamentoDati As Label
End Class
