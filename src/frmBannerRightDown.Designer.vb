<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBannerRightDown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBannerRightDown))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.cmdEsci = New System.Windows.Forms.Button()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.lblTesto = New System.Windows.Forms.Label()
        Me.lnsWattSolare = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox5.Location = New System.Drawing.Point(29, -8)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(194, 85)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 50
        Me.PictureBox5.TabStop = False
        '
        'cmdEsci
        '
        Me.cmdEsci.BackColor = System.Drawing.Color.Lavender
        Me.cmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.886957!)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEsci.Location = New System.Drawing.Point(88, 316)
        Me.cmdEsci.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(44, 37)
        Me.cmdEsci.TabIndex = 52
        Me.cmdEsci.UseVisualStyleBackColor = False
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.Location = New System.Drawing.Point(12, 71)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(197, 30)
        Me.lblTitolo.TabIndex = 53
        Me.lblTitolo.Text = "Titolo"
        '
        'lblTesto
        '
        Me.lblTesto.BackColor = System.Drawing.Color.Transparent
        Me.lblTesto.Location = New System.Drawing.Point(12, 108)
        Me.lblTesto.Name = "lblTesto"
        Me.lblTesto.Size = New System.Drawing.Size(197, 202)
        Me.lblTesto.TabIndex = 54
        Me.lblTesto.Text = "Testo"
        '
        'lnsWattSolare
        '
        Me.lnsWattSolare.BorderColor = System.Drawing.Color.Navy
        Me.lnsWattSolare.Name = "lnsWattSolare"
        Me.lnsWattSolare.X1 = 20
        Me.lnsWattSolare.X2 = 200
        Me.lnsWattSolare.Y1 = 105
        Me.lnsWattSolare.Y2 = 105
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lnsWattSolare})
        Me.ShapeContainer1.Size = New System.Drawing.Size(223, 358)
        Me.ShapeContainer1.TabIndex = 55
        Me.ShapeContainer1.TabStop = False
        '
        'frmBannerRightDown
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(223, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTesto)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmBannerRightDown"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents cmdEsci As Button
    Friend WithEvents lblTitolo As Windows.Forms.Label
    Friend WithEvents lblTesto As Windows.Forms.Label
    Private WithEvents lnsWattSolare As PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
End Class
