<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProCon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProCon))
        Me.pnlProCon = New System.Windows.Forms.Panel()
        Me.lblQPROD_Giornaliera = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.lblQCONS_Generale = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label14_bis = New System.Windows.Forms.Label()
        Me.lblAlb = New System.Windows.Forms.Label()
        Me.lblAlberi_Generale = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblScalaW = New System.Windows.Forms.Label()
        Me.lblQCONS_0 = New System.Windows.Forms.Label()
        Me.lblQCONS_3 = New System.Windows.Forms.Label()
        Me.lblQCONS_2 = New System.Windows.Forms.Label()
        Me.lblQCONS_1 = New System.Windows.Forms.Label()
        Me.lblCO2_Generale = New System.Windows.Forms.Label()
        Me.lblBarili_Generale = New System.Windows.Forms.Label()
        Me.lblQCONS_Somma = New System.Windows.Forms.Label()
        Me.lblQPROD_Generale = New System.Windows.Forms.Label()
        Me.cmdTotaliPROCON = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pctValoriDefault = New System.Windows.Forms.PictureBox()
        Me.lblCo2 = New System.Windows.Forms.Label()
        Me.lblBar = New System.Windows.Forms.Label()
        Me.lblPro = New System.Windows.Forms.Label()
        Me.lblGio = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TimerAggiornaProcom = New System.Windows.Forms.Timer(Me.components)
        Me.pnlProCon.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctValoriDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlProCon
        '
        Me.pnlProCon.BackColor = System.Drawing.Color.LightBlue
        Me.pnlProCon.Controls.Add(Me.lblQPROD_Giornaliera)
        Me.pnlProCon.Controls.Add(Me.PictureBox10)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_Generale)
        Me.pnlProCon.Controls.Add(Me.Label14)
        Me.pnlProCon.Controls.Add(Me.Label14_bis)
        Me.pnlProCon.Controls.Add(Me.lblAlb)
        Me.pnlProCon.Controls.Add(Me.lblAlberi_Generale)
        Me.pnlProCon.Controls.Add(Me.PictureBox9)
        Me.pnlProCon.Controls.Add(Me.Label5)
        Me.pnlProCon.Controls.Add(Me.lblScalaW)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_0)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_3)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_2)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_1)
        Me.pnlProCon.Controls.Add(Me.lblCO2_Generale)
        Me.pnlProCon.Controls.Add(Me.lblBarili_Generale)
        Me.pnlProCon.Controls.Add(Me.lblQCONS_Somma)
        Me.pnlProCon.Controls.Add(Me.lblQPROD_Generale)
        Me.pnlProCon.Controls.Add(Me.cmdTotaliPROCON)
        Me.pnlProCon.Controls.Add(Me.PictureBox7)
        Me.pnlProCon.Controls.Add(Me.PictureBox6)
        Me.pnlProCon.Controls.Add(Me.PictureBox5)
        Me.pnlProCon.Controls.Add(Me.PictureBox4)
        Me.pnlProCon.Controls.Add(Me.PictureBox3)
        Me.pnlProCon.Controls.Add(Me.PictureBox2)
        Me.pnlProCon.Controls.Add(Me.PictureBox1)
        Me.pnlProCon.Controls.Add(Me.pctValoriDefault)
        Me.pnlProCon.Controls.Add(Me.lblCo2)
        Me.pnlProCon.Controls.Add(Me.lblBar)
        Me.pnlProCon.Controls.Add(Me.lblPro)
        Me.pnlProCon.Controls.Add(Me.lblGio)
        Me.pnlProCon.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.pnlProCon, "pnlProCon")
        Me.pnlProCon.Name = "pnlProCon"
        '
        'lblQPROD_Giornaliera
        '
        resources.ApplyResources(Me.lblQPROD_Giornaliera, "lblQPROD_Giornaliera")
        Me.lblQPROD_Giornaliera.ForeColor = System.Drawing.Color.Navy
        Me.lblQPROD_Giornaliera.Name = "lblQPROD_Giornaliera"
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'lblQCONS_Generale
        '
        Me.lblQCONS_Generale.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.lblQCONS_Generale, "lblQCONS_Generale")
        Me.lblQCONS_Generale.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_Generale.Name = "lblQCONS_Generale"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        '
        'Label14_bis
        '
        resources.ApplyResources(Me.Label14_bis, "Label14_bis")
        Me.Label14_bis.ForeColor = System.Drawing.Color.Navy
        Me.Label14_bis.Name = "Label14_bis"
        '
        'lblAlb
        '
        resources.ApplyResources(Me.lblAlb, "lblAlb")
        Me.lblAlb.ForeColor = System.Drawing.Color.Navy
        Me.lblAlb.Name = "lblAlb"
        '
        'lblAlberi_Generale
        '
        resources.ApplyResources(Me.lblAlberi_Generale, "lblAlberi_Generale")
        Me.lblAlberi_Generale.ForeColor = System.Drawing.Color.Navy
        Me.lblAlberi_Generale.Name = "lblAlberi_Generale"
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Name = "Label5"
        '
        'lblScalaW
        '
        resources.ApplyResources(Me.lblScalaW, "lblScalaW")
        Me.lblScalaW.ForeColor = System.Drawing.Color.Navy
        Me.lblScalaW.Name = "lblScalaW"
        '
        'lblQCONS_0
        '
        resources.ApplyResources(Me.lblQCONS_0, "lblQCONS_0")
        Me.lblQCONS_0.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_0.Name = "lblQCONS_0"
        '
        'lblQCONS_3
        '
        resources.ApplyResources(Me.lblQCONS_3, "lblQCONS_3")
        Me.lblQCONS_3.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_3.Name = "lblQCONS_3"
        '
        'lblQCONS_2
        '
        resources.ApplyResources(Me.lblQCONS_2, "lblQCONS_2")
        Me.lblQCONS_2.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_2.Name = "lblQCONS_2"
        '
        'lblQCONS_1
        '
        resources.ApplyResources(Me.lblQCONS_1, "lblQCONS_1")
        Me.lblQCONS_1.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_1.Name = "lblQCONS_1"
        '
        'lblCO2_Generale
        '
        resources.ApplyResources(Me.lblCO2_Generale, "lblCO2_Generale")
        Me.lblCO2_Generale.ForeColor = System.Drawing.Color.Navy
        Me.lblCO2_Generale.Name = "lblCO2_Generale"
        '
        'lblBarili_Generale
        '
        resources.ApplyResources(Me.lblBarili_Generale, "lblBarili_Generale")
        Me.lblBarili_Generale.ForeColor = System.Drawing.Color.Navy
        Me.lblBarili_Generale.Name = "lblBarili_Generale"
        '
        'lblQCONS_Somma
        '
        resources.ApplyResources(Me.lblQCONS_Somma, "lblQCONS_Somma")
        Me.lblQCONS_Somma.ForeColor = System.Drawing.Color.Navy
        Me.lblQCONS_Somma.Name = "lblQCONS_Somma"
        '
        'lblQPROD_Generale
        '
        resources.ApplyResources(Me.lblQPROD_Generale, "lblQPROD_Generale")
        Me.lblQPROD_Generale.ForeColor = System.Drawing.Color.Navy
        Me.lblQPROD_Generale.Name = "lblQPROD_Generale"
        '
        'cmdTotaliPROCON
        '
        Me.cmdTotaliPROCON.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdTotaliPROCON, "cmdTotaliPROCON")
        Me.cmdTotaliPROCON.Name = "cmdTotaliPROCON"
        Me.cmdTotaliPROCON.UseVisualStyleBackColor = False
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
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
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'pctValoriDefault
        '
        resources.ApplyResources(Me.pctValoriDefault, "pctValoriDefault")
        Me.pctValoriDefault.Name = "pctValoriDefault"
        Me.pctValoriDefault.TabStop = False
        '
        'lblCo2
        '
        resources.ApplyResources(Me.lblCo2, "lblCo2")
        Me.lblCo2.ForeColor = System.Drawing.Color.Navy
        Me.lblCo2.Name = "lblCo2"
        '
        'lblBar
        '
        resources.ApplyResources(Me.lblBar, "lblBar")
        Me.lblBar.ForeColor = System.Drawing.Color.Navy
        Me.lblBar.Name = "lblBar"
        '
        'lblPro
        '
        resources.ApplyResources(Me.lblPro, "lblPro")
        Me.lblPro.ForeColor = System.Drawing.Color.Navy
        Me.lblPro.Name = "lblPro"
        '
        'lblGio
        '
        resources.ApplyResources(Me.lblGio, "lblGio")
        Me.lblGio.ForeColor = System.Drawing.Color.Navy
        Me.lblGio.Name = "lblGio"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2, Me.LineShape3})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'LineShape3
        '
        resources.ApplyResources(Me.LineShape3, "LineShape3")
        Me.LineShape3.Name = "LineShape3"
        '
        'TimerAggiornaProcom
        '
        '
        'frmProCon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(227, Byte), Integer))
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlProCon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmProCon"
        Me.pnlProCon.ResumeLayout(False)
        Me.pnlProCon.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctValoriDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlProCon As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblCo2 As System.Windows.Forms.Label
    Friend WithEvents lblBar As System.Windows.Forms.Label
    Friend WithEvents lblPro As System.Windows.Forms.Label
    Friend WithEvents lblGio As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctValoriDefault As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdTotaliPROCON As System.Windows.Forms.Button
    Friend WithEvents lblQPROD_Generale As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_0 As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_3 As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_2 As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_1 As System.Windows.Forms.Label
    Friend WithEvents lblCO2_Generale As System.Windows.Forms.Label
    Friend WithEvents lblBarili_Generale As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_Somma As System.Windows.Forms.Label
    Friend WithEvents lblQCONS_Generale As System.Windows.Forms.Label
    Friend WithEvents Label14_bis As System.Windows.Forms.Label
    Friend WithEvents lblScalaW As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAlb As System.Windows.Forms.Label
    Friend WithEvents lblAlberi_Generale As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblQPROD_Giornaliera As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerAggiornaProcom As System.Windows.Forms.Timer

End Class
