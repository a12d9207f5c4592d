<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.cmdAvanti = New System.Windows.Forms.Button()
        Me.cmdEsci = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdb12 = New System.Windows.Forms.RadioButton()
        Me.rdb48 = New System.Windows.Forms.RadioButton()
        Me.rdb24 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbSerialiDisponibili = New System.Windows.Forms.ComboBox()
        Me.rdbCOM = New System.Windows.Forms.RadioButton()
        Me.rdbUSB = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbLinguaggio = New System.Windows.Forms.ComboBox()
        Me.lblDomanda = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAvanti
        '
        resources.ApplyResources(Me.cmdAvanti, "cmdAvanti")
        Me.cmdAvanti.Name = "cmdAvanti"
        Me.cmdAvanti.UseVisualStyleBackColor = True
        '
        'cmdEsci
        '
        resources.ApplyResources(Me.cmdEsci, "cmdEsci")
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.rdb12)
        Me.GroupBox1.Controls.Add(Me.rdb48)
        Me.GroupBox1.Controls.Add(Me.rdb24)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rdb12
        '
        resources.ApplyResources(Me.rdb12, "rdb12")
        Me.rdb12.ForeColor = System.Drawing.Color.Navy
        Me.rdb12.Name = "rdb12"
        Me.rdb12.TabStop = True
        Me.rdb12.UseVisualStyleBackColor = True
        '
        'rdb48
        '
        resources.ApplyResources(Me.rdb48, "rdb48")
        Me.rdb48.ForeColor = System.Drawing.Color.Navy
        Me.rdb48.Name = "rdb48"
        Me.rdb48.TabStop = True
        Me.rdb48.UseVisualStyleBackColor = True
        '
        'rdb24
        '
        resources.ApplyResources(Me.rdb24, "rdb24")
        Me.rdb24.ForeColor = System.Drawing.Color.Navy
        Me.rdb24.Name = "rdb24"
        Me.rdb24.TabStop = True
        Me.rdb24.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbSerialiDisponibili)
        Me.GroupBox2.Controls.Add(Me.rdbCOM)
        Me.GroupBox2.Controls.Add(Me.rdbUSB)
        Me.GroupBox2.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmbSerialiDisponibili
        '
        Me.cmbSerialiDisponibili.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSerialiDisponibili, "cmbSerialiDisponibili")
        Me.cmbSerialiDisponibili.Name = "cmbSerialiDisponibili"
        '
        'rdbCOM
        '
        resources.ApplyResources(Me.rdbCOM, "rdbCOM")
        Me.rdbCOM.ForeColor = System.Drawing.Color.Navy
        Me.rdbCOM.Name = "rdbCOM"
        Me.rdbCOM.TabStop = True
        Me.rdbCOM.UseVisualStyleBackColor = True
        '
        'rdbUSB
        '
        resources.ApplyResources(Me.rdbUSB, "rdbUSB")
        Me.rdbUSB.ForeColor = System.Drawing.Color.Navy
        Me.rdbUSB.Name = "rdbUSB"
        Me.rdbUSB.TabStop = True
        Me.rdbUSB.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbLinguaggio)
        Me.GroupBox3.Controls.Add(Me.lblDomanda)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'cmbLinguaggio
        '
        Me.cmbLinguaggio.FormattingEnabled = True
        resources.ApplyResources(Me.cmbLinguaggio, "cmbLinguaggio")
        Me.cmbLinguaggio.Name = "cmbLinguaggio"
        '
        'lblDomanda
        '
        Me.lblDomanda.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.lblDomanda, "lblDomanda")
        Me.lblDomanda.Name = "lblDomanda"
        '
        'frmStart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.cmdAvanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmStart"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdAvanti As Button
    Friend WithEvents cmdEsci As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdb48 As RadioButton
    Friend WithEvents rdb24 As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbSerialiDisponibili As ComboBox
    Friend WithEvents rdbCOM As RadioButton
    Friend WithEvents rdbUSB As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents cmbLinguaggio As ComboBox
    Friend WithEvents lblDomanda As Label
    Friend WithEvents rdb12 As RadioButton
End Class
