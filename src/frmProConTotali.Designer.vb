<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProConTotali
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gpbConsumi = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblConGeneraleWdE = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblConGeneraleENEL = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblConGeneraleBATT = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblConGeneraleSOLE = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblConGenerale = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblConGeneraleInverter = New System.Windows.Forms.Label()
        Me.gpbProduzione = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPro_1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblPro_2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPro_3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPro_Par = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblProGenerale = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCO2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblBarili = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblAlberi = New System.Windows.Forms.Label()
        Me.rdbWh = New System.Windows.Forms.RadioButton()
        Me.rdbkWh = New System.Windows.Forms.RadioButton()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'gpbConsumi
        '
        Me.gpbConsumi.Location = New System.Drawing.Point(10, 10)
        Me.gpbConsumi.Name = "gpbConsumi"
        Me.gpbConsumi.Size = New System.Drawing.Size(300, 190)
        Me.gpbConsumi.Text = "CONSUMI"
        Me.Controls.Add(Me.gpbConsumi)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "RICARICA DA RETE"
        Me.gpbConsumi.Controls.Add(Me.Label3)
        '
        'lblConGeneraleWdE
        '
        Me.lblConGeneraleWdE.Location = New System.Drawing.Point(160, 25)
        Me.lblConGeneraleWdE.Name = "lblConGeneraleWdE"
        Me.lblConGeneraleWdE.Size = New System.Drawing.Size(130, 20)
        Me.lblConGeneraleWdE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGeneraleWdE.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGeneraleWdE)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "GESTORE"
        Me.gpbConsumi.Controls.Add(Me.Label4)
        '
        'lblConGeneraleENEL
        '
        Me.lblConGeneraleENEL.Location = New System.Drawing.Point(160, 51)
        Me.lblConGeneraleENEL.Name = "lblConGeneraleENEL"
        Me.lblConGeneraleENEL.Size = New System.Drawing.Size(130, 20)
        Me.lblConGeneraleENEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGeneraleENEL.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGeneraleENEL)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "BATTERIA"
        Me.gpbConsumi.Controls.Add(Me.Label5)
        '
        'lblConGeneraleBATT
        '
        Me.lblConGeneraleBATT.Location = New System.Drawing.Point(160, 77)
        Me.lblConGeneraleBATT.Name = "lblConGeneraleBATT"
        Me.lblConGeneraleBATT.Size = New System.Drawing.Size(130, 20)
        Me.lblConGeneraleBATT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGeneraleBATT.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGeneraleBATT)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "SOLE"
        Me.gpbConsumi.Controls.Add(Me.Label6)
        '
        'lblConGeneraleSOLE
        '
        Me.lblConGeneraleSOLE.Location = New System.Drawing.Point(160, 103)
        Me.lblConGeneraleSOLE.Name = "lblConGeneraleSOLE"
        Me.lblConGeneraleSOLE.Size = New System.Drawing.Size(130, 20)
        Me.lblConGeneraleSOLE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGeneraleSOLE.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGeneraleSOLE)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "TOTALE"
        Me.gpbConsumi.Controls.Add(Me.Label7)
        '
        'lblConGenerale
        '
        Me.lblConGenerale.Location = New System.Drawing.Point(160, 129)
        Me.lblConGenerale.Name = "lblConGenerale"
        Me.lblConGenerale.Size = New System.Drawing.Size(130, 20)
        Me.lblConGenerale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGenerale.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGenerale)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "CONSUMO INVERTER"
        Me.gpbConsumi.Controls.Add(Me.Label8)
        '
        'lblConGeneraleInverter
        '
        Me.lblConGeneraleInverter.Location = New System.Drawing.Point(160, 155)
        Me.lblConGeneraleInverter.Name = "lblConGeneraleInverter"
        Me.lblConGeneraleInverter.Size = New System.Drawing.Size(130, 20)
        Me.lblConGeneraleInverter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConGeneraleInverter.Text = "0.0"
        Me.gpbConsumi.Controls.Add(Me.lblConGeneraleInverter)
        '
        'gpbProduzione
        '
        Me.gpbProduzione.Location = New System.Drawing.Point(320, 10)
        Me.gpbProduzione.Name = "gpbProduzione"
        Me.gpbProduzione.Size = New System.Drawing.Size(300, 240)
        Me.gpbProduzione.Text = "PRODUZIONE"
        Me.Controls.Add(Me.gpbProduzione)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Regolatore 1"
        Me.gpbProduzione.Controls.Add(Me.Label9)
        '
        'lblPro_1
        '
        Me.lblPro_1.Location = New System.Drawing.Point(160, 25)
        Me.lblPro_1.Name = "lblPro_1"
        Me.lblPro_1.Size = New System.Drawing.Size(130, 20)
        Me.lblPro_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPro_1.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblPro_1)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Regolatore 2"
        Me.gpbProduzione.Controls.Add(Me.Label10)
        '
        'lblPro_2
        '
        Me.lblPro_2.Location = New System.Drawing.Point(160, 51)
        Me.lblPro_2.Name = "lblPro_2"
        Me.lblPro_2.Size = New System.Drawing.Size(130, 20)
        Me.lblPro_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPro_2.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblPro_2)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Regolatore 3"
        Me.gpbProduzione.Controls.Add(Me.Label11)
        '
        'lblPro_3
        '
        Me.lblPro_3.Location = New System.Drawing.Point(160, 77)
        Me.lblPro_3.Name = "lblPro_3"
        Me.lblPro_3.Size = New System.Drawing.Size(130, 20)
        Me.lblPro_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPro_3.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblPro_3)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Parallelo"
        Me.gpbProduzione.Controls.Add(Me.Label12)
        '
        'lblPro_Par
        '
        Me.lblPro_Par.Location = New System.Drawing.Point(160, 103)
        Me.lblPro_Par.Name = "lblPro_Par"
        Me.lblPro_Par.Size = New System.Drawing.Size(130, 20)
        Me.lblPro_Par.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPro_Par.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblPro_Par)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "TOTALE"
        Me.gpbProduzione.Controls.Add(Me.Label13)
        '
        'lblProGenerale
        '
        Me.lblProGenerale.Location = New System.Drawing.Point(160, 129)
        Me.lblProGenerale.Name = "lblProGenerale"
        Me.lblProGenerale.Size = New System.Drawing.Size(130, 20)
        Me.lblProGenerale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProGenerale.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblProGenerale)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 155)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "CO2 (t)"
        Me.gpbProduzione.Controls.Add(Me.Label14)
        '
        'lblCO2
        '
        Me.lblCO2.Location = New System.Drawing.Point(160, 155)
        Me.lblCO2.Name = "lblCO2"
        Me.lblCO2.Size = New System.Drawing.Size(130, 20)
        Me.lblCO2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCO2.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblCO2)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 181)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Barili"
        Me.gpbProduzione.Controls.Add(Me.Label15)
        '
        'lblBarili
        '
        Me.lblBarili.Location = New System.Drawing.Point(160, 181)
        Me.lblBarili.Name = "lblBarili"
        Me.lblBarili.Size = New System.Drawing.Size(130, 20)
        Me.lblBarili.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBarili.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblBarili)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 207)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Alberi"
        Me.gpbProduzione.Controls.Add(Me.Label16)
        '
        'lblAlberi
        '
        Me.lblAlberi.Location = New System.Drawing.Point(160, 207)
        Me.lblAlberi.Name = "lblAlberi"
        Me.lblAlberi.Size = New System.Drawing.Size(130, 20)
        Me.lblAlberi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAlberi.Text = "0.0"
        Me.gpbProduzione.Controls.Add(Me.lblAlberi)
        '
        'rdbWh
        '
        Me.rdbWh.Location = New System.Drawing.Point(20, 215)
        Me.rdbWh.Name = "rdbWh"
        Me.rdbWh.Size = New System.Drawing.Size(60, 24)
        Me.rdbWh.Text = "Wh"
        Me.Controls.Add(Me.rdbWh)
        '
        'rdbkWh
        '
        Me.rdbkWh.Location = New System.Drawing.Point(90, 215)
        Me.rdbkWh.Name = "rdbkWh"
        Me.rdbkWh.Size = New System.Drawing.Size(60, 24)
        Me.rdbkWh.Text = "kWh"
        Me.Controls.Add(Me.rdbkWh)
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Location = New System.Drawing.Point(520, 260)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(100, 28)
        Me.cmdChiudi.Text = "Chiudi"
        Me.Controls.Add(Me.cmdChiudi)
        '
        'frmProConTotali
        '
        Me.ClientSize = New System.Drawing.Size(632, 300)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmProConTotali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Totali Generali Produzione e Consumo"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpbConsumi As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblConGeneraleWdE As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblConGeneraleENEL As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblConGeneraleBATT As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblConGeneraleSOLE As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblConGenerale As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblConGeneraleInverter As System.Windows.Forms.Label
    Friend WithEvents gpbProduzione As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblPro_1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblPro_2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPro_3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblPro_Par As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblProGenerale As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCO2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblBarili As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblAlberi As System.Windows.Forms.Label
    Friend WithEvents rdbWh As System.Windows.Forms.RadioButton
    Friend WithEvents rdbkWh As System.Windows.Forms.RadioButton
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
End Class
