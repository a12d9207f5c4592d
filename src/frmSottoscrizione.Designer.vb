<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSottoscrizione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSottoscrizione))
        Me.pnlSottoscrizione = New System.Windows.Forms.Panel()
        Me.lblScontoAnnuale = New System.Windows.Forms.Label()
        Me.lblCostoAnnualeSottoscrizione = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblCostoAnnualeTesto = New System.Windows.Forms.Label()
        Me.pctScudoSogliaC = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblDataScadenzaSottoscrizione = New System.Windows.Forms.Label()
        Me.lblScadenzaAttualeTesto = New System.Windows.Forms.Label()
        Me.lblCostoMensileSottoscrizione = New System.Windows.Forms.Label()
        Me.lblCostoMensileTesto = New System.Windows.Forms.Label()
        Me.btnPagaConPayPal = New System.Windows.Forms.Button()
        Me.btnInformativa = New System.Windows.Forms.Button()
        Me.lblHoLettoInformativa = New System.Windows.Forms.Label()
        Me.chkInformativaSottoscrizione = New System.Windows.Forms.CheckBox()
        Me.lblDataDiScadenzaDopoRinnovo = New System.Windows.Forms.Label()
        Me.lblScadenzaDopoRinnovoTesto = New System.Windows.Forms.Label()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.lblTotaleDaPagarePayPal = New System.Windows.Forms.Label()
        Me.lblCostoTotaleTesto = New System.Windows.Forms.Label()
        Me.lblMesiDiRinnovoTesto = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdbMesi_12 = New System.Windows.Forms.RadioButton()
        Me.rdbMesi_10 = New System.Windows.Forms.RadioButton()
        Me.rdbMesi_08 = New System.Windows.Forms.RadioButton()
        Me.rdbMesi_06 = New System.Windows.Forms.RadioButton()
        Me.rdbMesi_04 = New System.Windows.Forms.RadioButton()
        Me.rdbMesi_02 = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pnlInformativa = New System.Windows.Forms.Panel()
        Me.txtInformativa_EN = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtInformativa_IT = New System.Windows.Forms.TextBox()
        Me.pnlSottoscrizione.SuspendLayout()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnlInformativa.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSottoscrizione
        '
        Me.pnlSottoscrizione.BackColor = System.Drawing.Color.NavajoWhite
        Me.pnlSottoscrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSottoscrizione.Controls.Add(Me.lblScontoAnnuale)
        Me.pnlSottoscrizione.Controls.Add(Me.lblCostoAnnualeSottoscrizione)
        Me.pnlSottoscrizione.Controls.Add(Me.Label6)
        Me.pnlSottoscrizione.Controls.Add(Me.lblCostoAnnualeTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.pctScudoSogliaC)
        Me.pnlSottoscrizione.Controls.Add(Me.Label3)
        Me.pnlSottoscrizione.Controls.Add(Me.Label1)
        Me.pnlSottoscrizione.Controls.Add(Me.Label4)
        Me.pnlSottoscrizione.Controls.Add(Me.Label17)
        Me.pnlSottoscrizione.Controls.Add(Me.Label2)
        Me.pnlSottoscrizione.Controls.Add(Me.PictureBox1)
        Me.pnlSottoscrizione.Controls.Add(Me.lblDataScadenzaSottoscrizione)
        Me.pnlSottoscrizione.Controls.Add(Me.lblScadenzaAttualeTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.lblCostoMensileSottoscrizione)
        Me.pnlSottoscrizione.Controls.Add(Me.lblCostoMensileTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.btnPagaConPayPal)
        Me.pnlSottoscrizione.Controls.Add(Me.btnInformativa)
        Me.pnlSottoscrizione.Controls.Add(Me.lblHoLettoInformativa)
        Me.pnlSottoscrizione.Controls.Add(Me.chkInformativaSottoscrizione)
        Me.pnlSottoscrizione.Controls.Add(Me.lblDataDiScadenzaDopoRinnovo)
        Me.pnlSottoscrizione.Controls.Add(Me.lblScadenzaDopoRinnovoTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.btnEsci)
        Me.pnlSottoscrizione.Controls.Add(Me.lblTotaleDaPagarePayPal)
        Me.pnlSottoscrizione.Controls.Add(Me.lblCostoTotaleTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.lblMesiDiRinnovoTesto)
        Me.pnlSottoscrizione.Controls.Add(Me.Panel3)
        Me.pnlSottoscrizione.Controls.Add(Me.ShapeContainer4)
        resources.ApplyResources(Me.pnlSottoscrizione, "pnlSottoscrizione")
        Me.pnlSottoscrizione.Name = "pnlSottoscrizione"
        '
        'lblScontoAnnuale
        '
        Me.lblScontoAnnuale.BackColor = System.Drawing.Color.GreenYellow
        resources.ApplyResources(Me.lblScontoAnnuale, "lblScontoAnnuale")
        Me.lblScontoAnnuale.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblScontoAnnuale.Name = "lblScontoAnnuale"
        '
        'lblCostoAnnualeSottoscrizione
        '
        resources.ApplyResources(Me.lblCostoAnnualeSottoscrizione, "lblCostoAnnualeSottoscrizione")
        Me.lblCostoAnnualeSottoscrizione.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCostoAnnualeSottoscrizione.Name = "lblCostoAnnualeSottoscrizione"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label6.Name = "Label6"
        '
        'lblCostoAnnualeTesto
        '
        resources.ApplyResources(Me.lblCostoAnnualeTesto, "lblCostoAnnualeTesto")
        Me.lblCostoAnnualeTesto.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCostoAnnualeTesto.Name = "lblCostoAnnualeTesto"
        '
        'pctScudoSogliaC
        '
        resources.ApplyResources(Me.pctScudoSogliaC, "pctScudoSogliaC")
        Me.pctScudoSogliaC.Name = "pctScudoSogliaC"
        Me.pctScudoSogliaC.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Name = "Label1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Name = "Label4"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Gold
        Me.Label17.Name = "Label17"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Name = "Label2"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lblDataScadenzaSottoscrizione
        '
        resources.ApplyResources(Me.lblDataScadenzaSottoscrizione, "lblDataScadenzaSottoscrizione")
        Me.lblDataScadenzaSottoscrizione.ForeColor = System.Drawing.Color.Red
        Me.lblDataScadenzaSottoscrizione.Name = "lblDataScadenzaSottoscrizione"
        '
        'lblScadenzaAttualeTesto
        '
        resources.ApplyResources(Me.lblScadenzaAttualeTesto, "lblScadenzaAttualeTesto")
        Me.lblScadenzaAttualeTesto.ForeColor = System.Drawing.Color.Navy
        Me.lblScadenzaAttualeTesto.Name = "lblScadenzaAttualeTesto"
        '
        'lblCostoMensileSottoscrizione
        '
        resources.ApplyResources(Me.lblCostoMensileSottoscrizione, "lblCostoMensileSottoscrizione")
        Me.lblCostoMensileSottoscrizione.ForeColor = System.Drawing.Color.Navy
        Me.lblCostoMensileSottoscrizione.Name = "lblCostoMensileSottoscrizione"
        '
        'lblCostoMensileTesto
        '
        resources.ApplyResources(Me.lblCostoMensileTesto, "lblCostoMensileTesto")
        Me.lblCostoMensileTesto.ForeColor = System.Drawing.Color.Navy
        Me.lblCostoMensileTesto.Name = "lblCostoMensileTesto"
        '
        'btnPagaConPayPal
        '
        resources.ApplyResources(Me.btnPagaConPayPal, "btnPagaConPayPal")
        Me.btnPagaConPayPal.ForeColor = System.Drawing.Color.Navy
        Me.btnPagaConPayPal.Name = "btnPagaConPayPal"
        Me.btnPagaConPayPal.UseVisualStyleBackColor = True
        '
        'btnInformativa
        '
        resources.ApplyResources(Me.btnInformativa, "btnInformativa")
        Me.btnInformativa.ForeColor = System.Drawing.Color.Navy
        Me.btnInformativa.Name = "btnInformativa"
        Me.btnInformativa.UseVisualStyleBackColor = True
        '
        'lblHoLettoInformativa
        '
        resources.ApplyResources(Me.lblHoLettoInformativa, "lblHoLettoInformativa")
        Me.lblHoLettoInformativa.ForeColor = System.Drawing.Color.Navy
        Me.lblHoLettoInformativa.Name = "lblHoLettoInformativa"
        '
        'chkInformativaSottoscrizione
        '
        resources.ApplyResources(Me.chkInformativaSottoscrizione, "chkInformativaSottoscrizione")
        Me.chkInformativaSottoscrizione.ForeColor = System.Drawing.Color.Navy
        Me.chkInformativaSottoscrizione.Name = "chkInformativaSottoscrizione"
        Me.chkInformativaSottoscrizione.UseVisualStyleBackColor = False
        '
        'lblDataDiScadenzaDopoRinnovo
        '
        resources.ApplyResources(Me.lblDataDiScadenzaDopoRinnovo, "lblDataDiScadenzaDopoRinnovo")
        Me.lblDataDiScadenzaDopoRinnovo.ForeColor = System.Drawing.Color.Red
        Me.lblDataDiScadenzaDopoRinnovo.Name = "lblDataDiScadenzaDopoRinnovo"
        '
        'lblScadenzaDopoRinnovoTesto
        '
        resources.ApplyResources(Me.lblScadenzaDopoRinnovoTesto, "lblScadenzaDopoRinnovoTesto")
        Me.lblScadenzaDopoRinnovoTesto.ForeColor = System.Drawing.Color.Navy
        Me.lblScadenzaDopoRinnovoTesto.Name = "lblScadenzaDopoRinnovoTesto"
        '
        'btnEsci
        '
        resources.ApplyResources(Me.btnEsci, "btnEsci")
        Me.btnEsci.ForeColor = System.Drawing.Color.Navy
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'lblTotaleDaPagarePayPal
        '
        resources.ApplyResources(Me.lblTotaleDaPagarePayPal, "lblTotaleDaPagarePayPal")
        Me.lblTotaleDaPagarePayPal.ForeColor = System.Drawing.Color.Red
        Me.lblTotaleDaPagarePayPal.Name = "lblTotaleDaPagarePayPal"
        '
        'lblCostoTotaleTesto
        '
        resources.ApplyResources(Me.lblCostoTotaleTesto, "lblCostoTotaleTesto")
        Me.lblCostoTotaleTesto.ForeColor = System.Drawing.Color.Navy
        Me.lblCostoTotaleTesto.Name = "lblCostoTotaleTesto"
        '
        'lblMesiDiRinnovoTesto
        '
        resources.ApplyResources(Me.lblMesiDiRinnovoTesto, "lblMesiDiRinnovoTesto")
        Me.lblMesiDiRinnovoTesto.ForeColor = System.Drawing.Color.Navy
        Me.lblMesiDiRinnovoTesto.Name = "lblMesiDiRinnovoTesto"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdbMesi_12)
        Me.Panel3.Controls.Add(Me.rdbMesi_10)
        Me.Panel3.Controls.Add(Me.rdbMesi_08)
        Me.Panel3.Controls.Add(Me.rdbMesi_06)
        Me.Panel3.Controls.Add(Me.rdbMesi_04)
        Me.Panel3.Controls.Add(Me.rdbMesi_02)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'rdbMesi_12
        '
        resources.ApplyResources(Me.rdbMesi_12, "rdbMesi_12")
        Me.rdbMesi_12.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_12.Name = "rdbMesi_12"
        Me.rdbMesi_12.TabStop = True
        Me.rdbMesi_12.UseVisualStyleBackColor = True
        '
        'rdbMesi_10
        '
        resources.ApplyResources(Me.rdbMesi_10, "rdbMesi_10")
        Me.rdbMesi_10.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_10.Name = "rdbMesi_10"
        Me.rdbMesi_10.TabStop = True
        Me.rdbMesi_10.UseVisualStyleBackColor = True
        '
        'rdbMesi_08
        '
        resources.ApplyResources(Me.rdbMesi_08, "rdbMesi_08")
        Me.rdbMesi_08.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_08.Name = "rdbMesi_08"
        Me.rdbMesi_08.TabStop = True
        Me.rdbMesi_08.UseVisualStyleBackColor = True
        '
        'rdbMesi_06
        '
        resources.ApplyResources(Me.rdbMesi_06, "rdbMesi_06")
        Me.rdbMesi_06.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_06.Name = "rdbMesi_06"
        Me.rdbMesi_06.TabStop = True
        Me.rdbMesi_06.UseVisualStyleBackColor = True
        '
        'rdbMesi_04
        '
        resources.ApplyResources(Me.rdbMesi_04, "rdbMesi_04")
        Me.rdbMesi_04.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_04.Name = "rdbMesi_04"
        Me.rdbMesi_04.TabStop = True
        Me.rdbMesi_04.UseVisualStyleBackColor = True
        '
        'rdbMesi_02
        '
        resources.ApplyResources(Me.rdbMesi_02, "rdbMesi_02")
        Me.rdbMesi_02.ForeColor = System.Drawing.Color.Navy
        Me.rdbMesi_02.Name = "rdbMesi_02"
        Me.rdbMesi_02.TabStop = True
        Me.rdbMesi_02.UseVisualStyleBackColor = True
        '
        'ShapeContainer4
        '
        resources.ApplyResources(Me.ShapeContainer4, "ShapeContainer4")
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'pnlInformativa
        '
        Me.pnlInformativa.Controls.Add(Me.txtInformativa_EN)
        Me.pnlInformativa.Controls.Add(Me.Button1)
        Me.pnlInformativa.Controls.Add(Me.txtInformativa_IT)
        resources.ApplyResources(Me.pnlInformativa, "pnlInformativa")
        Me.pnlInformativa.Name = "pnlInformativa"
        '
        'txtInformativa_EN
        '
        Me.txtInformativa_EN.BackColor = System.Drawing.Color.AliceBlue
        Me.txtInformativa_EN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtInformativa_EN, "txtInformativa_EN")
        Me.txtInformativa_EN.ForeColor = System.Drawing.Color.Navy
        Me.txtInformativa_EN.Name = "txtInformativa_EN"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtInformativa_IT
        '
        Me.txtInformativa_IT.BackColor = System.Drawing.Color.AliceBlue
        Me.txtInformativa_IT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtInformativa_IT, "txtInformativa_IT")
        Me.txtInformativa_IT.ForeColor = System.Drawing.Color.Navy
        Me.txtInformativa_IT.Name = "txtInformativa_IT"
        '
        'frmSottoscrizione
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlInformativa)
        Me.Controls.Add(Me.pnlSottoscrizione)
        Me.ForeColor = System.Drawing.Color.Lavender
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmSottoscrizione"
        Me.pnlSottoscrizione.ResumeLayout(False)
        Me.pnlSottoscrizione.PerformLayout()
        CType(Me.pctScudoSogliaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlInformativa.ResumeLayout(False)
        Me.pnlInformativa.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSottoscrizione As System.Windows.Forms.Panel
    Friend WithEvents btnInformativa As System.Windows.Forms.Button
    Friend WithEvents lblHoLettoInformativa As System.Windows.Forms.Label
    Friend WithEvents chkInformativaSottoscrizione As System.Windows.Forms.CheckBox
    Friend WithEvents lblDataDiScadenzaDopoRinnovo As System.Windows.Forms.Label
    Friend WithEvents lblScadenzaDopoRinnovoTesto As System.Windows.Forms.Label
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents lblTotaleDaPagarePayPal As System.Windows.Forms.Label
    Friend WithEvents lblCostoTotaleTesto As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblMesiDiRinnovoTesto As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdbMesi_12 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesi_10 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesi_08 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesi_06 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesi_04 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesi_02 As System.Windows.Forms.RadioButton
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents btnPagaConPayPal As System.Windows.Forms.Button
    Friend WithEvents lblCostoMensileSottoscrizione As System.Windows.Forms.Label
    Friend WithEvents lblCostoMensileTesto As System.Windows.Forms.Label
    Friend WithEvents lblDataScadenzaSottoscrizione As System.Windows.Forms.Label
    Friend WithEvents lblScadenzaAttualeTesto As System.Windows.Forms.Label
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents pnlInformativa As System.Windows.Forms.Panel
    Friend WithEvents txtInformativa_IT As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtInformativa_EN As System.Windows.Forms.TextBox
    Friend WithEvents pctScudoSogliaC As System.Windows.Forms.PictureBox
    Friend WithEvents lblScontoAnnuale As System.Windows.Forms.Label
    Friend WithEvents lblCostoAnnualeSottoscrizione As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCostoAnnualeTesto As System.Windows.Forms.Label
End Class
