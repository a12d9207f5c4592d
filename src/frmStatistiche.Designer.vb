<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistiche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatistiche))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.dtpicker = New System.Windows.Forms.DateTimePicker()
        Me.txtInfoGrafico = New System.Windows.Forms.TextBox()
        Me.btnGrafico = New System.Windows.Forms.Button()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbTipoProd = New System.Windows.Forms.RadioButton()
        Me.rdbTipoGesCar = New System.Windows.Forms.RadioButton()
        Me.rdbTipoTemp = New System.Windows.Forms.RadioButton()
        Me.rdbTipoGen = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdbPerIeri = New System.Windows.Forms.RadioButton()
        Me.rdbPerOggi = New System.Windows.Forms.RadioButton()
        Me.rdbPerMen = New System.Windows.Forms.RadioButton()
        Me.rdbPerSet = New System.Windows.Forms.RadioButton()
        Me.rdbPerGio = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.Name = "WebBrowser1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'dtpicker
        '
        resources.ApplyResources(Me.dtpicker, "dtpicker")
        Me.dtpicker.Name = "dtpicker"
        '
        'txtInfoGrafico
        '
        resources.ApplyResources(Me.txtInfoGrafico, "txtInfoGrafico")
        Me.txtInfoGrafico.Name = "txtInfoGrafico"
        '
        'btnGrafico
        '
        resources.ApplyResources(Me.btnGrafico, "btnGrafico")
        Me.btnGrafico.Name = "btnGrafico"
        Me.btnGrafico.UseVisualStyleBackColor = True
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbTipoProd)
        Me.GroupBox1.Controls.Add(Me.rdbTipoGesCar)
        Me.GroupBox1.Controls.Add(Me.rdbTipoTemp)
        Me.GroupBox1.Controls.Add(Me.rdbTipoGen)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rdbTipoProd
        '
        resources.ApplyResources(Me.rdbTipoProd, "rdbTipoProd")
        Me.rdbTipoProd.Name = "rdbTipoProd"
        Me.rdbTipoProd.UseVisualStyleBackColor = True
        '
        'rdbTipoGesCar
        '
        resources.ApplyResources(Me.rdbTipoGesCar, "rdbTipoGesCar")
        Me.rdbTipoGesCar.Name = "rdbTipoGesCar"
        Me.rdbTipoGesCar.UseVisualStyleBackColor = True
        '
        'rdbTipoTemp
        '
        resources.ApplyResources(Me.rdbTipoTemp, "rdbTipoTemp")
        Me.rdbTipoTemp.ForeColor = System.Drawing.Color.Navy
        Me.rdbTipoTemp.Name = "rdbTipoTemp"
        Me.rdbTipoTemp.UseVisualStyleBackColor = True
        '
        'rdbTipoGen
        '
        resources.ApplyResources(Me.rdbTipoGen, "rdbTipoGen")
        Me.rdbTipoGen.Checked = True
        Me.rdbTipoGen.Name = "rdbTipoGen"
        Me.rdbTipoGen.TabStop = True
        Me.rdbTipoGen.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdbPerIeri)
        Me.GroupBox2.Controls.Add(Me.rdbPerOggi)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'rdbPerIeri
        '
        resources.ApplyResources(Me.rdbPerIeri, "rdbPerIeri")
        Me.rdbPerIeri.Name = "rdbPerIeri"
        Me.rdbPerIeri.TabStop = True
        Me.rdbPerIeri.UseVisualStyleBackColor = True
        '
        'rdbPerOggi
        '
        resources.ApplyResources(Me.rdbPerOggi, "rdbPerOggi")
        Me.rdbPerOggi.Name = "rdbPerOggi"
        Me.rdbPerOggi.TabStop = True
        Me.rdbPerOggi.UseVisualStyleBackColor = True
        '
        'rdbPerMen
        '
        resources.ApplyResources(Me.rdbPerMen, "rdbPerMen")
        Me.rdbPerMen.Name = "rdbPerMen"
        Me.rdbPerMen.TabStop = True
        Me.rdbPerMen.UseVisualStyleBackColor = True
        '
        'rdbPerSet
        '
        resources.ApplyResources(Me.rdbPerSet, "rdbPerSet")
        Me.rdbPerSet.Name = "rdbPerSet"
        Me.rdbPerSet.TabStop = True
        Me.rdbPerSet.UseVisualStyleBackColor = True
        '
        'rdbPerGio
        '
        resources.ApplyResources(Me.rdbPerGio, "rdbPerGio")
        Me.rdbPerGio.Name = "rdbPerGio"
        Me.rdbPerGio.TabStop = True
        Me.rdbPerGio.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdbPerGio)
        Me.GroupBox3.Controls.Add(Me.rdbPerSet)
        Me.GroupBox3.Controls.Add(Me.rdbPerMen)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'frmStatistiche
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtInfoGrafico)
        Me.Controls.Add(Me.dtpicker)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.btnGrafico)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmStatistiche"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Button1 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents dtpicker As DateTimePicker
    Friend WithEvents txtInfoGrafico As TextBox
    Friend WithEvents btnGrafico As Button
    Private WithEvents LineShape2 As PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As PowerPacks.LineShape
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdbTipoProd As RadioButton
    Friend WithEvents rdbTipoGesCar As RadioButton
    Friend WithEvents rdbTipoTemp As RadioButton
    Friend WithEvents rdbTipoGen As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rdbPerMen As RadioButton
    Friend WithEvents rdbPerSet As RadioButton
    Friend WithEvents rdbPerGio As RadioButton
    Friend WithEvents rdbPerOggi As RadioButton
    Friend WithEvents rdbPerIeri As RadioButton
    Friend WithEvents GroupBox3 As GroupBox
End Class
