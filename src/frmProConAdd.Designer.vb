<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProConAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProConAdd))
        Me.cmdTornaSetupDaParametriVolt = New System.Windows.Forms.Button()
        Me.frmConsumoGenerale = New System.Windows.Forms.GroupBox()
        Me.lblConGenerale = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.frmConsumoInverter = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblConGeneraleInverter = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.frmProduzione = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.frmConsumoGenerale.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmConsumoInverter.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmProduzione.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTornaSetupDaParametriVolt
        '
        resources.ApplyResources(Me.cmdTornaSetupDaParametriVolt, "cmdTornaSetupDaParametriVolt")
        Me.cmdTornaSetupDaParametriVolt.Name = "cmdTornaSetupDaParametriVolt"
        Me.cmdTornaSetupDaParametriVolt.UseVisualStyleBackColor = True
        '
        'frmConsumoGenerale
        '
        Me.frmConsumoGenerale.Controls.Add(Me.lblConGenerale)
        Me.frmConsumoGenerale.Controls.Add(Me.Label1)
        Me.frmConsumoGenerale.Controls.Add(Me.PictureBox4)
        resources.ApplyResources(Me.frmConsumoGenerale, "frmConsumoGenerale")
        Me.frmConsumoGenerale.Name = "frmConsumoGenerale"
        Me.frmConsumoGenerale.TabStop = False
        '
        'lblConGenerale
        '
        Me.lblConGenerale.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblConGenerale, "lblConGenerale")
        Me.lblConGenerale.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblConGenerale.Name = "lblConGenerale"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'frmConsumoInverter
        '
        Me.frmConsumoInverter.Controls.Add(Me.PictureBox5)
        Me.frmConsumoInverter.Controls.Add(Me.lblConGeneraleInverter)
        Me.frmConsumoInverter.Controls.Add(Me.Label3)
        Me.frmConsumoInverter.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.frmConsumoInverter, "frmConsumoInverter")
        Me.frmConsumoInverter.Name = "frmConsumoInverter"
        Me.frmConsumoInverter.TabStop = False
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'lblConGeneraleInverter
        '
        Me.lblConGeneraleInverter.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.lblConGeneraleInverter, "lblConGeneraleInverter")
        Me.lblConGeneraleInverter.ForeColor = System.Drawing.Color.AliceBlue
        Me.lblConGeneraleInverter.Name = "lblConGeneraleInverter"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'frmProduzione
        '
        Me.frmProduzione.Controls.Add(Me.Label14)
        Me.frmProduzione.Controls.Add(Me.PictureBox2)
        Me.frmProduzione.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.frmProduzione, "frmProduzione")
        Me.frmProduzione.Name = "frmProduzione"
        Me.frmProduzione.TabStop = False
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label2.Name = "Label2"
        '
        'frmProConAdd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.frmProduzione)
        Me.Controls.Add(Me.frmConsumoInverter)
        Me.Controls.Add(Me.frmConsumoGenerale)
        Me.Controls.Add(Me.cmdTornaSetupDaParametriVolt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmProConAdd"
        Me.frmConsumoGenerale.ResumeLayout(False)
        Me.frmConsumoGenerale.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmConsumoInverter.ResumeLayout(False)
        Me.frmConsumoInverter.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmProduzione.ResumeLayout(False)
        Me.frmProduzione.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdTornaSetupDaParametriVolt As Button
    Friend WithEvents frmConsumoGenerale As GroupBox
    Friend WithEvents lblConGenerale As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents frmConsumoInverter As GroupBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents lblConGeneraleInverter As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents frmProduzione As GroupBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
End Class
