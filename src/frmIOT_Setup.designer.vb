<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIOT_Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIOT_Setup))
        Me.gpb1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Surplus_Isteresi = New System.Windows.Forms.TextBox()
        Me.pbpAssDaBatt = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.txtSONOFF_SogliaSurplus = New System.Windows.Forms.TextBox()
        Me.gpb2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Crepuscolare_Isteresi = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSONOFF_SogliaCrepuscolare = New System.Windows.Forms.TextBox()
        Me.gpb3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Temperatura_Isteresi = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSONOFF_TempOFF = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSONOFF_TempON = New System.Windows.Forms.TextBox()
        Me.cmdTorna_A_IOT_daIOT_Setup = New System.Windows.Forms.Button()
        Me.gpb4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Temperatura_Temprum_Isteresi = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSONOFF_TempTemprumOFF = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtSONOFF_TempTemprumON = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtSONOFF_BattMinON = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtSONOFF_BattMinOFF = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtSONOFF_BatteriaIsteresi = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gpb5 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Surplus_Isteresi_Senza_Float = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtSONOFF_SogliaSurplusSenzaFloat = New System.Windows.Forms.TextBox()
        Me.gpb6 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtSONOFF_SuAssorbimentoDurata = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtSONOFF_Su_Assorbimento = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtSONOFF_SOC_OFF = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSONOFF_SOC_ON = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.gpb1.SuspendLayout()
        Me.gpb2.SuspendLayout()
        Me.gpb3.SuspendLayout()
        Me.gpb4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gpb5.SuspendLayout()
        Me.gpb6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpb1
        '
        Me.gpb1.Controls.Add(Me.Label12)
        Me.gpb1.Controls.Add(Me.Label11)
        Me.gpb1.Controls.Add(Me.txtSONOFF_Surplus_Isteresi)
        Me.gpb1.Controls.Add(Me.pbpAssDaBatt)
        Me.gpb1.Controls.Add(Me.Label1)
        Me.gpb1.Controls.Add(Me.lbl1)
        Me.gpb1.Controls.Add(Me.txtSONOFF_SogliaSurplus)
        resources.ApplyResources(Me.gpb1, "gpb1")
        Me.gpb1.ForeColor = System.Drawing.Color.Navy
        Me.gpb1.Name = "gpb1"
        Me.gpb1.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Name = "Label11"
        '
        'txtSONOFF_Surplus_Isteresi
        '
        resources.ApplyResources(Me.txtSONOFF_Surplus_Isteresi, "txtSONOFF_Surplus_Isteresi")
        Me.txtSONOFF_Surplus_Isteresi.Name = "txtSONOFF_Surplus_Isteresi"
        '
        'pbpAssDaBatt
        '
        resources.ApplyResources(Me.pbpAssDaBatt, "pbpAssDaBatt")
        Me.pbpAssDaBatt.ForeColor = System.Drawing.Color.Navy
        Me.pbpAssDaBatt.Name = "pbpAssDaBatt"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'lbl1
        '
        resources.ApplyResources(Me.lbl1, "lbl1")
        Me.lbl1.ForeColor = System.Drawing.Color.Navy
        Me.lbl1.Name = "lbl1"
        '
        'txtSONOFF_SogliaSurplus
        '
        resources.ApplyResources(Me.txtSONOFF_SogliaSurplus, "txtSONOFF_SogliaSurplus")
        Me.txtSONOFF_SogliaSurplus.Name = "txtSONOFF_SogliaSurplus"
        '
        'gpb2
        '
        Me.gpb2.Controls.Add(Me.Label13)
        Me.gpb2.Controls.Add(Me.Label14)
        Me.gpb2.Controls.Add(Me.txtSONOFF_Crepuscolare_Isteresi)
        Me.gpb2.Controls.Add(Me.Label9)
        Me.gpb2.Controls.Add(Me.Label5)
        Me.gpb2.Controls.Add(Me.Label2)
        Me.gpb2.Controls.Add(Me.txtSONOFF_SogliaCrepuscolare)
        resources.ApplyResources(Me.gpb2, "gpb2")
        Me.gpb2.ForeColor = System.Drawing.Color.Navy
        Me.gpb2.Name = "gpb2"
        Me.gpb2.TabStop = False
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        '
        'txtSONOFF_Crepuscolare_Isteresi
        '
        resources.ApplyResources(Me.txtSONOFF_Crepuscolare_Isteresi, "txtSONOFF_Crepuscolare_Isteresi")
        Me.txtSONOFF_Crepuscolare_Isteresi.Name = "txtSONOFF_Crepuscolare_Isteresi"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'txtSONOFF_SogliaCrepuscolare
        '
        resources.ApplyResources(Me.txtSONOFF_SogliaCrepuscolare, "txtSONOFF_SogliaCrepuscolare")
        Me.txtSONOFF_SogliaCrepuscolare.Name = "txtSONOFF_SogliaCrepuscolare"
        '
        'gpb3
        '
        Me.gpb3.Controls.Add(Me.Label15)
        Me.gpb3.Controls.Add(Me.Label16)
        Me.gpb3.Controls.Add(Me.txtSONOFF_Temperatura_Isteresi)
        Me.gpb3.Controls.Add(Me.Label8)
        Me.gpb3.Controls.Add(Me.Label7)
        Me.gpb3.Controls.Add(Me.Label6)
        Me.gpb3.Controls.Add(Me.txtSONOFF_TempOFF)
        Me.gpb3.Controls.Add(Me.Label4)
        Me.gpb3.Controls.Add(Me.Label3)
        Me.gpb3.Controls.Add(Me.txtSONOFF_TempON)
        resources.ApplyResources(Me.gpb3, "gpb3")
        Me.gpb3.ForeColor = System.Drawing.Color.Navy
        Me.gpb3.Name = "gpb3"
        Me.gpb3.TabStop = False
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Name = "Label16"
        '
        'txtSONOFF_Temperatura_Isteresi
        '
        resources.ApplyResources(Me.txtSONOFF_Temperatura_Isteresi, "txtSONOFF_Temperatura_Isteresi")
        Me.txtSONOFF_Temperatura_Isteresi.Name = "txtSONOFF_Temperatura_Isteresi"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Name = "Label6"
        '
        'txtSONOFF_TempOFF
        '
        resources.ApplyResources(Me.txtSONOFF_TempOFF, "txtSONOFF_TempOFF")
        Me.txtSONOFF_TempOFF.Name = "txtSONOFF_TempOFF"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'txtSONOFF_TempON
        '
        resources.ApplyResources(Me.txtSONOFF_TempON, "txtSONOFF_TempON")
        Me.txtSONOFF_TempON.Name = "txtSONOFF_TempON"
        '
        'cmdTorna_A_IOT_daIOT_Setup
        '
        resources.ApplyResources(Me.cmdTorna_A_IOT_daIOT_Setup, "cmdTorna_A_IOT_daIOT_Setup")
        Me.cmdTorna_A_IOT_daIOT_Setup.Name = "cmdTorna_A_IOT_daIOT_Setup"
        Me.cmdTorna_A_IOT_daIOT_Setup.UseVisualStyleBackColor = True
        '
        'gpb4
        '
        Me.gpb4.Controls.Add(Me.Label10)
        Me.gpb4.Controls.Add(Me.Label17)
        Me.gpb4.Controls.Add(Me.txtSONOFF_Temperatura_Temprum_Isteresi)
        Me.gpb4.Controls.Add(Me.Label18)
        Me.gpb4.Controls.Add(Me.Label19)
        Me.gpb4.Controls.Add(Me.Label20)
        Me.gpb4.Controls.Add(Me.txtSONOFF_TempTemprumOFF)
        Me.gpb4.Controls.Add(Me.Label21)
        Me.gpb4.Controls.Add(Me.Label22)
        Me.gpb4.Controls.Add(Me.txtSONOFF_TempTemprumON)
        resources.ApplyResources(Me.gpb4, "gpb4")
        Me.gpb4.ForeColor = System.Drawing.Color.Navy
        Me.gpb4.Name = "gpb4"
        Me.gpb4.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Name = "Label10"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Name = "Label17"
        '
        'txtSONOFF_Temperatura_Temprum_Isteresi
        '
        resources.ApplyResources(Me.txtSONOFF_Temperatura_Temprum_Isteresi, "txtSONOFF_Temperatura_Temprum_Isteresi")
        Me.txtSONOFF_Temperatura_Temprum_Isteresi.Name = "txtSONOFF_Temperatura_Temprum_Isteresi"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Name = "Label20"
        '
        'txtSONOFF_TempTemprumOFF
        '
        resources.ApplyResources(Me.txtSONOFF_TempTemprumOFF, "txtSONOFF_TempTemprumOFF")
        Me.txtSONOFF_TempTemprumOFF.Name = "txtSONOFF_TempTemprumOFF"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Name = "Label22"
        '
        'txtSONOFF_TempTemprumON
        '
        resources.ApplyResources(Me.txtSONOFF_TempTemprumON, "txtSONOFF_TempTemprumON")
        Me.txtSONOFF_TempTemprumON.Name = "txtSONOFF_TempTemprumON"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtSONOFF_BattMinON)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtSONOFF_BattMinOFF)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtSONOFF_BatteriaIsteresi)
        Me.GroupBox1.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Name = "Label29"
        '
        'txtSONOFF_BattMinON
        '
        resources.ApplyResources(Me.txtSONOFF_BattMinON, "txtSONOFF_BattMinON")
        Me.txtSONOFF_BattMinON.Name = "txtSONOFF_BattMinON"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Name = "Label30"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Name = "Label31"
        '
        'txtSONOFF_BattMinOFF
        '
        resources.ApplyResources(Me.txtSONOFF_BattMinOFF, "txtSONOFF_BattMinOFF")
        Me.txtSONOFF_BattMinOFF.Name = "txtSONOFF_BattMinOFF"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Name = "Label24"
        '
        'txtSONOFF_BatteriaIsteresi
        '
        resources.ApplyResources(Me.txtSONOFF_BatteriaIsteresi, "txtSONOFF_BatteriaIsteresi")
        Me.txtSONOFF_BatteriaIsteresi.Name = "txtSONOFF_BatteriaIsteresi"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Name = "Label25"
        '
        'gpb5
        '
        Me.gpb5.Controls.Add(Me.Label26)
        Me.gpb5.Controls.Add(Me.Label27)
        Me.gpb5.Controls.Add(Me.txtSONOFF_Surplus_Isteresi_Senza_Float)
        Me.gpb5.Controls.Add(Me.Label34)
        Me.gpb5.Controls.Add(Me.Label35)
        Me.gpb5.Controls.Add(Me.Label36)
        Me.gpb5.Controls.Add(Me.txtSONOFF_SogliaSurplusSenzaFloat)
        resources.ApplyResources(Me.gpb5, "gpb5")
        Me.gpb5.ForeColor = System.Drawing.Color.Navy
        Me.gpb5.Name = "gpb5"
        Me.gpb5.TabStop = False
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Name = "Label27"
        '
        'txtSONOFF_Surplus_Isteresi_Senza_Float
        '
        resources.ApplyResources(Me.txtSONOFF_Surplus_Isteresi_Senza_Float, "txtSONOFF_Surplus_Isteresi_Senza_Float")
        Me.txtSONOFF_Surplus_Isteresi_Senza_Float.Name = "txtSONOFF_Surplus_Isteresi_Senza_Float"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Navy
        Me.Label34.Name = "Label34"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Navy
        Me.Label36.Name = "Label36"
        '
        'txtSONOFF_SogliaSurplusSenzaFloat
        '
        resources.ApplyResources(Me.txtSONOFF_SogliaSurplusSenzaFloat, "txtSONOFF_SogliaSurplusSenzaFloat")
        Me.txtSONOFF_SogliaSurplusSenzaFloat.Name = "txtSONOFF_SogliaSurplusSenzaFloat"
        '
        'gpb6
        '
        Me.gpb6.Controls.Add(Me.Label37)
        Me.gpb6.Controls.Add(Me.Label38)
        Me.gpb6.Controls.Add(Me.txtSONOFF_SuAssorbimentoDurata)
        Me.gpb6.Controls.Add(Me.Label39)
        Me.gpb6.Controls.Add(Me.Label40)
        Me.gpb6.Controls.Add(Me.Label41)
        Me.gpb6.Controls.Add(Me.txtSONOFF_Su_Assorbimento)
        resources.ApplyResources(Me.gpb6, "gpb6")
        Me.gpb6.ForeColor = System.Drawing.Color.Navy
        Me.gpb6.Name = "gpb6"
        Me.gpb6.TabStop = False
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Name = "Label38"
        '
        'txtSONOFF_SuAssorbimentoDurata
        '
        resources.ApplyResources(Me.txtSONOFF_SuAssorbimentoDurata, "txtSONOFF_SuAssorbimentoDurata")
        Me.txtSONOFF_SuAssorbimentoDurata.Name = "txtSONOFF_SuAssorbimentoDurata"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.Name = "Label41"
        '
        'txtSONOFF_Su_Assorbimento
        '
        resources.ApplyResources(Me.txtSONOFF_Su_Assorbimento, "txtSONOFF_Su_Assorbimento")
        Me.txtSONOFF_Su_Assorbimento.Name = "txtSONOFF_Su_Assorbimento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSONOFF_SOC_OFF)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.txtSONOFF_SOC_ON)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label46)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtSONOFF_SOC_OFF
        '
        resources.ApplyResources(Me.txtSONOFF_SOC_OFF, "txtSONOFF_SOC_OFF")
        Me.txtSONOFF_SOC_OFF.Name = "txtSONOFF_SOC_OFF"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.Name = "Label33"
        '
        'txtSONOFF_SOC_ON
        '
        resources.ApplyResources(Me.txtSONOFF_SOC_ON, "txtSONOFF_SOC_ON")
        Me.txtSONOFF_SOC_ON.Name = "txtSONOFF_SOC_ON"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.Navy
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Navy
        Me.Label45.Name = "Label45"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.Navy
        Me.Label46.Name = "Label46"
        '
        'frmIOT_Setup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gpb6)
        Me.Controls.Add(Me.gpb5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gpb4)
        Me.Controls.Add(Me.cmdTorna_A_IOT_daIOT_Setup)
        Me.Controls.Add(Me.gpb3)
        Me.Controls.Add(Me.gpb2)
        Me.Controls.Add(Me.gpb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmIOT_Setup"
        Me.gpb1.ResumeLayout(False)
        Me.gpb1.PerformLayout()
        Me.gpb2.ResumeLayout(False)
        Me.gpb2.PerformLayout()
        Me.gpb3.ResumeLayout(False)
        Me.gpb3.PerformLayout()
        Me.gpb4.ResumeLayout(False)
        Me.gpb4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpb5.ResumeLayout(False)
        Me.gpb5.PerformLayout()
        Me.gpb6.ResumeLayout(False)
        Me.gpb6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpb1 As GroupBox
    Friend WithEvents gpb2 As GroupBox
    Friend WithEvents gpb3 As GroupBox
    Friend WithEvents cmdTorna_A_IOT_daIOT_Setup As Button
    Friend WithEvents txtSONOFF_SogliaSurplus As TextBox
    Friend WithEvents txtSONOFF_SogliaCrepuscolare As TextBox
    Friend WithEvents txtSONOFF_TempOFF As TextBox
    Friend WithEvents txtSONOFF_TempON As TextBox
    Friend WithEvents lbl1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents pbpAssDaBatt As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtSONOFF_Surplus_Isteresi As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSONOFF_Crepuscolare_Isteresi As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtSONOFF_Temperatura_Isteresi As TextBox
    Friend WithEvents gpb4 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtSONOFF_Temperatura_Temprum_Isteresi As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtSONOFF_TempTemprumOFF As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txtSONOFF_TempTemprumON As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtSONOFF_BattMinON As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtSONOFF_BattMinOFF As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtSONOFF_BatteriaIsteresi As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents gpb5 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtSONOFF_Surplus_Isteresi_Senza_Float As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents txtSONOFF_SogliaSurplusSenzaFloat As TextBox
    Friend WithEvents gpb6 As GroupBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents txtSONOFF_SuAssorbimentoDurata As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents txtSONOFF_Su_Assorbimento As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents txtSONOFF_SOC_ON As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents txtSONOFF_SOC_OFF As TextBox
End Class
