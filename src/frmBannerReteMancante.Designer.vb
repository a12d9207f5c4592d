<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBannerReteMancante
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBannerReteMancante))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotaleOreMancanzaRete = New System.Windows.Forms.Label()
        Me.lblOraMancanzaRete = New System.Windows.Forms.Label()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.cmdEsci = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pctNetworkLocal = New System.Windows.Forms.PictureBox()
        Me.pctNetworkInternet = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.pctNetworkLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNetworkInternet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'lblTotaleOreMancanzaRete
        '
        Me.lblTotaleOreMancanzaRete.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.lblTotaleOreMancanzaRete, "lblTotaleOreMancanzaRete")
        Me.lblTotaleOreMancanzaRete.Name = "lblTotaleOreMancanzaRete"
        '
        'lblOraMancanzaRete
        '
        Me.lblOraMancanzaRete.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.lblOraMancanzaRete, "lblOraMancanzaRete")
        Me.lblOraMancanzaRete.Name = "lblOraMancanzaRete"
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer1.TabStop = False
        '
        'cmdEsci
        '
        Me.cmdEsci.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.cmdEsci, "cmdEsci")
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'pctNetworkLocal
        '
        Me.pctNetworkLocal.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.pctNetworkLocal, "pctNetworkLocal")
        Me.pctNetworkLocal.Name = "pctNetworkLocal"
        Me.pctNetworkLocal.TabStop = False
        '
        'pctNetworkInternet
        '
        Me.pctNetworkInternet.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.pctNetworkInternet, "pctNetworkInternet")
        Me.pctNetworkInternet.Name = "pctNetworkInternet"
        Me.pctNetworkInternet.TabStop = False
        '
        'frmBannerReteMancante
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.pctNetworkLocal)
        Me.Controls.Add(Me.pctNetworkInternet)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.lblOraMancanzaRete)
        Me.Controls.Add(Me.lblTotaleOreMancanzaRete)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmBannerReteMancante"
        CType(Me.pctNetworkLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNetworkInternet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lblTotaleOreMancanzaRete As Label
    Friend WithEvents lblOraMancanzaRete As Label
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents cmdEsci As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents pctNetworkLocal As PictureBox
    Friend WithEvents pctNetworkInternet As PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
