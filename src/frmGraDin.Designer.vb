<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraDin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraDin))
        Me.pnl_ESTERNO_GrafDin = New System.Windows.Forms.Panel()
        Me.PanelBatteria = New System.Windows.Forms.Panel()
        Me.lblVolt_60 = New System.Windows.Forms.Label()
        Me.lblVolt_44 = New System.Windows.Forms.Label()
        Me.lblVolt_48 = New System.Windows.Forms.Label()
        Me.lblVolt_56 = New System.Windows.Forms.Label()
        Me.lblVolt_52 = New System.Windows.Forms.Label()
        Me.lblVolt_42 = New System.Windows.Forms.Label()
        Me.lblVolt_62 = New System.Windows.Forms.Label()
        Me.lblVolt_50 = New System.Windows.Forms.Label()
        Me.lblVolt_54 = New System.Windows.Forms.Label()
        Me.lblVolt_58 = New System.Windows.Forms.Label()
        Me.lblVolt_46 = New System.Windows.Forms.Label()
        Me.pnl_INTERNO_GrafDin = New System.Windows.Forms.Panel()
        Me.lblOrarioGraDin = New System.Windows.Forms.Label()
        Me.lblGrafBattCarScar = New System.Windows.Forms.Label()
        Me.lblGrafProConTem = New System.Windows.Forms.Label()
        Me.pcbGrafCarScar = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pctGrafProd = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblValoreGraficoBatteria = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblCorCar100 = New System.Windows.Forms.Label()
        Me.lblCorCar20 = New System.Windows.Forms.Label()
        Me.lblCorCar60 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PanelTemperatura = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblValoreGraficoCarica = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblValoreGraficoConsumo = New System.Windows.Forms.Label()
        Me.lblValoreGraficoProduzione = New System.Windows.Forms.Label()
        Me.lblValoreGraficoTemperatura = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.picGD_Batteria = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lsAsseX_Batteria = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lsAsseY_Batteria = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picGD_Consumo = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpGrafRunning = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.PanelProduzione = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblKw_5 = New System.Windows.Forms.Label()
        Me.lblKw_1 = New System.Windows.Forms.Label()
        Me.lblKw_3 = New System.Windows.Forms.Label()
        Me.lblKw_4 = New System.Windows.Forms.Label()
        Me.lblKw_2 = New System.Windows.Forms.Label()
        Me.pnl_ESTERNO_GrafDin.SuspendLayout()
        Me.PanelBatteria.SuspendLayout()
        Me.pnl_INTERNO_GrafDin.SuspendLayout()
        CType(Me.pcbGrafCarScar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctGrafProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelTemperatura.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picGD_Batteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picGD_Consumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProduzione.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_ESTERNO_GrafDin
        '
        Me.pnl_ESTERNO_GrafDin.BackColor = System.Drawing.Color.LightBlue
        Me.pnl_ESTERNO_GrafDin.Controls.Add(Me.PanelBatteria)
        Me.pnl_ESTERNO_GrafDin.Controls.Add(Me.pnl_INTERNO_GrafDin)
        Me.pnl_ESTERNO_GrafDin.Controls.Add(Me.PanelProduzione)
        resources.ApplyResources(Me.pnl_ESTERNO_GrafDin, "pnl_ESTERNO_GrafDin")
        Me.pnl_ESTERNO_GrafDin.Name = "pnl_ESTERNO_GrafDin"
        '
        'PanelBatteria
        '
        Me.PanelBatteria.Controls.Add(Me.lblVolt_60)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_44)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_48)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_56)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_52)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_42)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_62)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_50)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_54)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_58)
        Me.PanelBatteria.Controls.Add(Me.lblVolt_46)
        resources.ApplyResources(Me.PanelBatteria, "PanelBatteria")
        Me.PanelBatteria.Name = "PanelBatteria"
        '
        'lblVolt_60
        '
        resources.ApplyResources(Me.lblVolt_60, "lblVolt_60")
        Me.lblVolt_60.Name = "lblVolt_60"
        '
        'lblVolt_44
        '
        resources.ApplyResources(Me.lblVolt_44, "lblVolt_44")
        Me.lblVolt_44.Name = "lblVolt_44"
        '
        'lblVolt_48
        '
        resources.ApplyResources(Me.lblVolt_48, "lblVolt_48")
        Me.lblVolt_48.Name = "lblVolt_48"
        '
        'lblVolt_56
        '
        resources.ApplyResources(Me.lblVolt_56, "lblVolt_56")
        Me.lblVolt_56.Name = "lblVolt_56"
        '
        'lblVolt_52
        '
        resources.ApplyResources(Me.lblVolt_52, "lblVolt_52")
        Me.lblVolt_52.Name = "lblVolt_52"
        '
        'lblVolt_42
        '
        resources.ApplyResources(Me.lblVolt_42, "lblVolt_42")
        Me.lblVolt_42.Name = "lblVolt_42"
        '
        'lblVolt_62
        '
        resources.ApplyResources(Me.lblVolt_62, "lblVolt_62")
        Me.lblVolt_62.Name = "lblVolt_62"
        '
        'lblVolt_50
        '
        resources.ApplyResources(Me.lblVolt_50, "lblVolt_50")
        Me.lblVolt_50.Name = "lblVolt_50"
        '
        'lblVolt_54
        '
        resources.ApplyResources(Me.lblVolt_54, "lblVolt_54")
        Me.lblVolt_54.Name = "lblVolt_54"
        '
        'lblVolt_58
        '
        resources.ApplyResources(Me.lblVolt_58, "lblVolt_58")
        Me.lblVolt_58.Name = "lblVolt_58"
        '
        'lblVolt_46
        '
        resources.ApplyResources(Me.lblVolt_46, "lblVolt_46")
        Me.lblVolt_46.Name = "lblVolt_46"
        '
        'pnl_INTERNO_GrafDin
        '
        resources.ApplyResources(Me.pnl_INTERNO_GrafDin, "pnl_INTERNO_GrafDin")
        Me.pnl_INTERNO_GrafDin.BackColor = System.Drawing.Color.LightBlue
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblOrarioGraDin)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblGrafBattCarScar)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblGrafProConTem)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.pcbGrafCarScar)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.PictureBox5)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.PictureBox4)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.pctGrafProd)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.PictureBox2)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblValoreGraficoBatteria)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.Panel7)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.Panel8)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.PanelTemperatura)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblValoreGraficoCarica)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.Panel6)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblValoreGraficoConsumo)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblValoreGraficoProduzione)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.lblValoreGraficoTemperatura)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.Panel2)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.Panel1)
        Me.pnl_INTERNO_GrafDin.Controls.Add(Me.ShapeContainer1)
        Me.pnl_INTERNO_GrafDin.Name = "pnl_INTERNO_GrafDin"
        '
        'lblOrarioGraDin
        '
        resources.ApplyResources(Me.lblOrarioGraDin, "lblOrarioGraDin")
        Me.lblOrarioGraDin.Name = "lblOrarioGraDin"
        '
        'lblGrafBattCarScar
        '
        resources.ApplyResources(Me.lblGrafBattCarScar, "lblGrafBattCarScar")
        Me.lblGrafBattCarScar.ForeColor = System.Drawing.Color.Navy
        Me.lblGrafBattCarScar.Name = "lblGrafBattCarScar"
        '
        'lblGrafProConTem
        '
        resources.ApplyResources(Me.lblGrafProConTem, "lblGrafProConTem")
        Me.lblGrafProConTem.ForeColor = System.Drawing.Color.Navy
        Me.lblGrafProConTem.Name = "lblGrafProConTem"
        '
        'pcbGrafCarScar
        '
        resources.ApplyResources(Me.pcbGrafCarScar, "pcbGrafCarScar")
        Me.pcbGrafCarScar.Name = "pcbGrafCarScar"
        Me.pcbGrafCarScar.TabStop = False
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'pctGrafProd
        '
        resources.ApplyResources(Me.pctGrafProd, "pctGrafProd")
        Me.pctGrafProd.Name = "pctGrafProd"
        Me.pctGrafProd.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'lblValoreGraficoBatteria
        '
        resources.ApplyResources(Me.lblValoreGraficoBatteria, "lblValoreGraficoBatteria")
        Me.lblValoreGraficoBatteria.ForeColor = System.Drawing.Color.Black
        Me.lblValoreGraficoBatteria.Name = "lblValoreGraficoBatteria"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Controls.Add(Me.Panel12)
        Me.Panel7.Controls.Add(Me.Panel13)
        Me.Panel7.Controls.Add(Me.Panel14)
        Me.Panel7.Controls.Add(Me.Panel15)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label24)
        Me.Panel11.Controls.Add(Me.Label32)
        Me.Panel11.Controls.Add(Me.Label40)
        Me.Panel11.Controls.Add(Me.Label41)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label42)
        Me.Panel12.Controls.Add(Me.Label43)
        Me.Panel12.Controls.Add(Me.Label44)
        Me.Panel12.Controls.Add(Me.Label45)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label46)
        Me.Panel13.Controls.Add(Me.Label47)
        Me.Panel13.Controls.Add(Me.Label64)
        Me.Panel13.Controls.Add(Me.Label65)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label66)
        Me.Panel14.Controls.Add(Me.Label67)
        Me.Panel14.Controls.Add(Me.Label68)
        Me.Panel14.Controls.Add(Me.Label69)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label70)
        Me.Panel15.Controls.Add(Me.Label71)
        Me.Panel15.Controls.Add(Me.Label72)
        Me.Panel15.Controls.Add(Me.Label73)
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Controls.Add(Me.lblCorCar100)
        Me.Panel8.Controls.Add(Me.lblCorCar20)
        Me.Panel8.Controls.Add(Me.lblCorCar60)
        Me.Panel8.Controls.Add(Me.Label33)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'lblCorCar100
        '
        resources.ApplyResources(Me.lblCorCar100, "lblCorCar100")
        Me.lblCorCar100.Name = "lblCorCar100"
        '
        'lblCorCar20
        '
        resources.ApplyResources(Me.lblCorCar20, "lblCorCar20")
        Me.lblCorCar20.Name = "lblCorCar20"
        '
        'lblCorCar60
        '
        resources.ApplyResources(Me.lblCorCar60, "lblCorCar60")
        Me.lblCorCar60.Name = "lblCorCar60"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'PanelTemperatura
        '
        Me.PanelTemperatura.Controls.Add(Me.Label21)
        Me.PanelTemperatura.Controls.Add(Me.Label12)
        Me.PanelTemperatura.Controls.Add(Me.Label16)
        Me.PanelTemperatura.Controls.Add(Me.Label17)
        Me.PanelTemperatura.Controls.Add(Me.Label18)
        Me.PanelTemperatura.Controls.Add(Me.Label19)
        Me.PanelTemperatura.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.PanelTemperatura, "PanelTemperatura")
        Me.PanelTemperatura.Name = "PanelTemperatura"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'lblValoreGraficoCarica
        '
        resources.ApplyResources(Me.lblValoreGraficoCarica, "lblValoreGraficoCarica")
        Me.lblValoreGraficoCarica.Name = "lblValoreGraficoCarica"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel18)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.Panel16)
        Me.Panel6.Controls.Add(Me.Panel17)
        Me.Panel6.Controls.Add(Me.Panel19)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label52)
        Me.Panel18.Controls.Add(Me.Label53)
        Me.Panel18.Controls.Add(Me.Label54)
        Me.Panel18.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.Name = "Panel18"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.Label57)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.Label59)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label7)
        Me.Panel16.Controls.Add(Me.Label8)
        Me.Panel16.Controls.Add(Me.Label9)
        Me.Panel16.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label48)
        Me.Panel17.Controls.Add(Me.Label49)
        Me.Panel17.Controls.Add(Me.Label50)
        Me.Panel17.Controls.Add(Me.Label51)
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.Name = "Panel17"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label60)
        Me.Panel19.Controls.Add(Me.Label61)
        Me.Panel19.Controls.Add(Me.Label62)
        Me.Panel19.Controls.Add(Me.Label63)
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'lblValoreGraficoConsumo
        '
        resources.ApplyResources(Me.lblValoreGraficoConsumo, "lblValoreGraficoConsumo")
        Me.lblValoreGraficoConsumo.ForeColor = System.Drawing.Color.Navy
        Me.lblValoreGraficoConsumo.Name = "lblValoreGraficoConsumo"
        '
        'lblValoreGraficoProduzione
        '
        resources.ApplyResources(Me.lblValoreGraficoProduzione, "lblValoreGraficoProduzione")
        Me.lblValoreGraficoProduzione.ForeColor = System.Drawing.Color.Blue
        Me.lblValoreGraficoProduzione.Name = "lblValoreGraficoProduzione"
        '
        'lblValoreGraficoTemperatura
        '
        resources.ApplyResources(Me.lblValoreGraficoTemperatura, "lblValoreGraficoTemperatura")
        Me.lblValoreGraficoTemperatura.Name = "lblValoreGraficoTemperatura"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.picGD_Batteria)
        Me.Panel2.Controls.Add(Me.ShapeContainer5)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'picGD_Batteria
        '
        Me.picGD_Batteria.BackColor = System.Drawing.Color.LightBlue
        Me.picGD_Batteria.Image = Global.mivobex.My.Resources.Resources.LighBluebackground
        resources.ApplyResources(Me.picGD_Batteria, "picGD_Batteria")
        Me.picGD_Batteria.Name = "picGD_Batteria"
        Me.picGD_Batteria.TabStop = False
        '
        'ShapeContainer5
        '
        resources.ApplyResources(Me.ShapeContainer5, "ShapeContainer5")
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lsAsseX_Batteria, Me.lsAsseY_Batteria})
        Me.ShapeContainer5.TabStop = False
        '
        'lsAsseX_Batteria
        '
        resources.ApplyResources(Me.lsAsseX_Batteria, "lsAsseX_Batteria")
        Me.lsAsseX_Batteria.Name = "lsAsseX_Batteria"
        '
        'lsAsseY_Batteria
        '
        resources.ApplyResources(Me.lsAsseY_Batteria, "lsAsseY_Batteria")
        Me.lsAsseY_Batteria.Name = "lsAsseY_Batteria"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picGD_Consumo)
        Me.Panel1.Controls.Add(Me.ShapeContainer3)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'picGD_Consumo
        '
        Me.picGD_Consumo.BackColor = System.Drawing.Color.LightBlue
        Me.picGD_Consumo.Image = Global.mivobex.My.Resources.Resources.LighBluebackground
        resources.ApplyResources(Me.picGD_Consumo, "picGD_Consumo")
        Me.picGD_Consumo.Name = "picGD_Consumo"
        Me.picGD_Consumo.TabStop = False
        '
        'ShapeContainer3
        '
        resources.ApplyResources(Me.ShapeContainer3, "ShapeContainer3")
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpGrafRunning})
        Me.ShapeContainer1.TabStop = False
        '
        'shpGrafRunning
        '
        Me.shpGrafRunning.BackColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.shpGrafRunning, "shpGrafRunning")
        Me.shpGrafRunning.Name = "shpGrafRunning"
        '
        'PanelProduzione
        '
        Me.PanelProduzione.Controls.Add(Me.Label15)
        Me.PanelProduzione.Controls.Add(Me.lblKw_5)
        Me.PanelProduzione.Controls.Add(Me.lblKw_1)
        Me.PanelProduzione.Controls.Add(Me.lblKw_3)
        Me.PanelProduzione.Controls.Add(Me.lblKw_4)
        Me.PanelProduzione.Controls.Add(Me.lblKw_2)
        resources.ApplyResources(Me.PanelProduzione, "PanelProduzione")
        Me.PanelProduzione.Name = "PanelProduzione"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'lblKw_5
        '
        resources.ApplyResources(Me.lblKw_5, "lblKw_5")
        Me.lblKw_5.Name = "lblKw_5"
        '
        'lblKw_1
        '
        resources.ApplyResources(Me.lblKw_1, "lblKw_1")
        Me.lblKw_1.Name = "lblKw_1"
        '
        'lblKw_3
        '
        resources.ApplyResources(Me.lblKw_3, "lblKw_3")
        Me.lblKw_3.Name = "lblKw_3"
        '
        'lblKw_4
        '
        resources.ApplyResources(Me.lblKw_4, "lblKw_4")
        Me.lblKw_4.Name = "lblKw_4"
        '
        'lblKw_2
        '
        resources.ApplyResources(Me.lblKw_2, "lblKw_2")
        Me.lblKw_2.Name = "lblKw_2"
        '
        'frmGraDin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_ESTERNO_GrafDin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmGraDin"
        Me.pnl_ESTERNO_GrafDin.ResumeLayout(False)
        Me.PanelBatteria.ResumeLayout(False)
        Me.pnl_INTERNO_GrafDin.ResumeLayout(False)
        Me.pnl_INTERNO_GrafDin.PerformLayout()
        CType(Me.pcbGrafCarScar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctGrafProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.PanelTemperatura.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.picGD_Batteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picGD_Consumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProduzione.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_ESTERNO_GrafDin As System.Windows.Forms.Panel
    Friend WithEvents lblValoreGraficoProduzione As System.Windows.Forms.Label
    Friend WithEvents PanelProduzione As System.Windows.Forms.Panel
    Friend WithEvents lblKw_1 As System.Windows.Forms.Label
    Friend WithEvents lblKw_3 As System.Windows.Forms.Label
    Friend WithEvents lblKw_4 As System.Windows.Forms.Label
    Friend WithEvents lblKw_2 As System.Windows.Forms.Label
    Friend WithEvents lblValoreGraficoTemperatura As System.Windows.Forms.Label
    Friend WithEvents PanelTemperatura As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents picGD_Batteria As System.Windows.Forms.PictureBox
    Friend WithEvents PanelBatteria As System.Windows.Forms.Panel
    Friend WithEvents lblVolt_50 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_54 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_58 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_46 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents picGD_Consumo As System.Windows.Forms.PictureBox
    Friend WithEvents lblValoreGraficoConsumo As System.Windows.Forms.Label
    Friend WithEvents pnl_INTERNO_GrafDin As System.Windows.Forms.Panel
    Friend WithEvents lblValoreGraficoBatteria As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Private WithEvents lsAsseX_Batteria As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lsAsseY_Batteria As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblOrarioGraDin As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_62 As System.Windows.Forms.Label
    Friend WithEvents lblKw_5 As System.Windows.Forms.Label
    Friend WithEvents lblValoreGraficoCarica As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblCorCar100 As System.Windows.Forms.Label
    Friend WithEvents lblCorCar20 As System.Windows.Forms.Label
    Friend WithEvents lblCorCar60 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_42 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents pctGrafProd As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents pcbGrafCarScar As System.Windows.Forms.PictureBox
    Friend WithEvents lblGrafProConTem As System.Windows.Forms.Label
    Friend WithEvents lblGrafBattCarScar As System.Windows.Forms.Label
    Friend WithEvents lblVolt_48 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_56 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_52 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_60 As System.Windows.Forms.Label
    Friend WithEvents lblVolt_44 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpGrafRunning As Microsoft.VisualBasic.PowerPacks.OvalShape


End Class
