<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParametriVolt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParametriVolt))
        Me.txtQPIRI_17 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_18 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_19 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_14 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_10 = New System.Windows.Forms.TextBox()
        Me.cmbQPIRI_17 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_18 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_19 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_14 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_10 = New System.Windows.Forms.ComboBox()
        Me.txtQPIRI_24 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_11 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_12 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_13 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_15 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_16 = New System.Windows.Forms.TextBox()
        Me.txtQPIRI_26 = New System.Windows.Forms.TextBox()
        Me.cmbQPIRI_24 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_11 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_12 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_13 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_15 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_16 = New System.Windows.Forms.ComboBox()
        Me.cmbQPIRI_26 = New System.Windows.Forms.ComboBox()
        Me.cmdTornaSetupDaParametriVolt = New System.Windows.Forms.Button()
        Me.lblQPIRI_17 = New System.Windows.Forms.Label()
        Me.lblQPIRI_18 = New System.Windows.Forms.Label()
        Me.lblQPIRI_19 = New System.Windows.Forms.Label()
        Me.lblQPIRI_14 = New System.Windows.Forms.Label()
        Me.lblQPIRI_10 = New System.Windows.Forms.Label()
        Me.lblQPIRI_24 = New System.Windows.Forms.Label()
        Me.lblQPIRI_11 = New System.Windows.Forms.Label()
        Me.lblQPIRI_12 = New System.Windows.Forms.Label()
        Me.lblQPIRI_13 = New System.Windows.Forms.Label()
        Me.lblQPIRI_15 = New System.Windows.Forms.Label()
        Me.lblQPIRI_16 = New System.Windows.Forms.Label()
        Me.lblQPIRI_26 = New System.Windows.Forms.Label()
        Me.lblAttenderePrego = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblGo = New System.Windows.Forms.Label()
        Me.lblErrore = New System.Windows.Forms.Label()
        Me.txtQPIRI_115 = New System.Windows.Forms.TextBox()
        Me.cmbQPIRI_115 = New System.Windows.Forms.ComboBox()
        Me.txtQPIRI_116 = New System.Windows.Forms.TextBox()
        Me.cmbQPIRI_116 = New System.Windows.Forms.ComboBox()
        Me.lblMaster = New System.Windows.Forms.Label()
        Me.lblSlave = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtQPIRI_17
        '
        resources.ApplyResources(Me.txtQPIRI_17, "txtQPIRI_17")
        Me.txtQPIRI_17.Name = "txtQPIRI_17"
        '
        'txtQPIRI_18
        '
        resources.ApplyResources(Me.txtQPIRI_18, "txtQPIRI_18")
        Me.txtQPIRI_18.Name = "txtQPIRI_18"
        '
        'txtQPIRI_19
        '
        resources.ApplyResources(Me.txtQPIRI_19, "txtQPIRI_19")
        Me.txtQPIRI_19.Name = "txtQPIRI_19"
        '
        'txtQPIRI_14
        '
        resources.ApplyResources(Me.txtQPIRI_14, "txtQPIRI_14")
        Me.txtQPIRI_14.Name = "txtQPIRI_14"
        '
        'txtQPIRI_10
        '
        resources.ApplyResources(Me.txtQPIRI_10, "txtQPIRI_10")
        Me.txtQPIRI_10.Name = "txtQPIRI_10"
        '
        'cmbQPIRI_17
        '
        Me.cmbQPIRI_17.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_17, "cmbQPIRI_17")
        Me.cmbQPIRI_17.Name = "cmbQPIRI_17"
        '
        'cmbQPIRI_18
        '
        Me.cmbQPIRI_18.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_18, "cmbQPIRI_18")
        Me.cmbQPIRI_18.Name = "cmbQPIRI_18"
        '
        'cmbQPIRI_19
        '
        Me.cmbQPIRI_19.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_19, "cmbQPIRI_19")
        Me.cmbQPIRI_19.Name = "cmbQPIRI_19"
        '
        'cmbQPIRI_14
        '
        Me.cmbQPIRI_14.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_14, "cmbQPIRI_14")
        Me.cmbQPIRI_14.Name = "cmbQPIRI_14"
        '
        'cmbQPIRI_10
        '
        Me.cmbQPIRI_10.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_10, "cmbQPIRI_10")
        Me.cmbQPIRI_10.Name = "cmbQPIRI_10"
        '
        'txtQPIRI_24
        '
        resources.ApplyResources(Me.txtQPIRI_24, "txtQPIRI_24")
        Me.txtQPIRI_24.Name = "txtQPIRI_24"
        '
        'txtQPIRI_11
        '
        resources.ApplyResources(Me.txtQPIRI_11, "txtQPIRI_11")
        Me.txtQPIRI_11.Name = "txtQPIRI_11"
        '
        'txtQPIRI_12
        '
        resources.ApplyResources(Me.txtQPIRI_12, "txtQPIRI_12")
        Me.txtQPIRI_12.Name = "txtQPIRI_12"
        '
        'txtQPIRI_13
        '
        resources.ApplyResources(Me.txtQPIRI_13, "txtQPIRI_13")
        Me.txtQPIRI_13.Name = "txtQPIRI_13"
        '
        'txtQPIRI_15
        '
        resources.ApplyResources(Me.txtQPIRI_15, "txtQPIRI_15")
        Me.txtQPIRI_15.Name = "txtQPIRI_15"
        '
        'txtQPIRI_16
        '
        resources.ApplyResources(Me.txtQPIRI_16, "txtQPIRI_16")
        Me.txtQPIRI_16.Name = "txtQPIRI_16"
        '
        'txtQPIRI_26
        '
        resources.ApplyResources(Me.txtQPIRI_26, "txtQPIRI_26")
        Me.txtQPIRI_26.Name = "txtQPIRI_26"
        '
        'cmbQPIRI_24
        '
        Me.cmbQPIRI_24.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_24, "cmbQPIRI_24")
        Me.cmbQPIRI_24.Name = "cmbQPIRI_24"
        '
        'cmbQPIRI_11
        '
        Me.cmbQPIRI_11.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_11, "cmbQPIRI_11")
        Me.cmbQPIRI_11.Name = "cmbQPIRI_11"
        '
        'cmbQPIRI_12
        '
        Me.cmbQPIRI_12.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_12, "cmbQPIRI_12")
        Me.cmbQPIRI_12.Name = "cmbQPIRI_12"
        '
        'cmbQPIRI_13
        '
        Me.cmbQPIRI_13.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_13, "cmbQPIRI_13")
        Me.cmbQPIRI_13.Name = "cmbQPIRI_13"
        '
        'cmbQPIRI_15
        '
        Me.cmbQPIRI_15.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_15, "cmbQPIRI_15")
        Me.cmbQPIRI_15.Name = "cmbQPIRI_15"
        '
        'cmbQPIRI_16
        '
        Me.cmbQPIRI_16.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_16, "cmbQPIRI_16")
        Me.cmbQPIRI_16.Name = "cmbQPIRI_16"
        '
        'cmbQPIRI_26
        '
        Me.cmbQPIRI_26.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_26, "cmbQPIRI_26")
        Me.cmbQPIRI_26.Name = "cmbQPIRI_26"
        '
        'cmdTornaSetupDaParametriVolt
        '
        resources.ApplyResources(Me.cmdTornaSetupDaParametriVolt, "cmdTornaSetupDaParametriVolt")
        Me.cmdTornaSetupDaParametriVolt.Name = "cmdTornaSetupDaParametriVolt"
        Me.cmdTornaSetupDaParametriVolt.UseVisualStyleBackColor = True
        '
        'lblQPIRI_17
        '
        resources.ApplyResources(Me.lblQPIRI_17, "lblQPIRI_17")
        Me.lblQPIRI_17.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_17.Name = "lblQPIRI_17"
        '
        'lblQPIRI_18
        '
        resources.ApplyResources(Me.lblQPIRI_18, "lblQPIRI_18")
        Me.lblQPIRI_18.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_18.Name = "lblQPIRI_18"
        '
        'lblQPIRI_19
        '
        resources.ApplyResources(Me.lblQPIRI_19, "lblQPIRI_19")
        Me.lblQPIRI_19.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_19.Name = "lblQPIRI_19"
        '
        'lblQPIRI_14
        '
        resources.ApplyResources(Me.lblQPIRI_14, "lblQPIRI_14")
        Me.lblQPIRI_14.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_14.Name = "lblQPIRI_14"
        '
        'lblQPIRI_10
        '
        resources.ApplyResources(Me.lblQPIRI_10, "lblQPIRI_10")
        Me.lblQPIRI_10.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_10.Name = "lblQPIRI_10"
        '
        'lblQPIRI_24
        '
        resources.ApplyResources(Me.lblQPIRI_24, "lblQPIRI_24")
        Me.lblQPIRI_24.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_24.Name = "lblQPIRI_24"
        '
        'lblQPIRI_11
        '
        resources.ApplyResources(Me.lblQPIRI_11, "lblQPIRI_11")
        Me.lblQPIRI_11.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_11.Name = "lblQPIRI_11"
        '
        'lblQPIRI_12
        '
        resources.ApplyResources(Me.lblQPIRI_12, "lblQPIRI_12")
        Me.lblQPIRI_12.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_12.Name = "lblQPIRI_12"
        '
        'lblQPIRI_13
        '
        resources.ApplyResources(Me.lblQPIRI_13, "lblQPIRI_13")
        Me.lblQPIRI_13.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_13.Name = "lblQPIRI_13"
        '
        'lblQPIRI_15
        '
        resources.ApplyResources(Me.lblQPIRI_15, "lblQPIRI_15")
        Me.lblQPIRI_15.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_15.Name = "lblQPIRI_15"
        '
        'lblQPIRI_16
        '
        resources.ApplyResources(Me.lblQPIRI_16, "lblQPIRI_16")
        Me.lblQPIRI_16.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_16.Name = "lblQPIRI_16"
        '
        'lblQPIRI_26
        '
        resources.ApplyResources(Me.lblQPIRI_26, "lblQPIRI_26")
        Me.lblQPIRI_26.ForeColor = System.Drawing.Color.Navy
        Me.lblQPIRI_26.Name = "lblQPIRI_26"
        '
        'lblAttenderePrego
        '
        resources.ApplyResources(Me.lblAttenderePrego, "lblAttenderePrego")
        Me.lblAttenderePrego.ForeColor = System.Drawing.Color.Red
        Me.lblAttenderePrego.Name = "lblAttenderePrego"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'lblGo
        '
        Me.lblGo.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.lblGo, "lblGo")
        Me.lblGo.ForeColor = System.Drawing.Color.White
        Me.lblGo.Name = "lblGo"
        '
        'lblErrore
        '
        Me.lblErrore.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.lblErrore, "lblErrore")
        Me.lblErrore.ForeColor = System.Drawing.Color.White
        Me.lblErrore.Name = "lblErrore"
        '
        'txtQPIRI_115
        '
        resources.ApplyResources(Me.txtQPIRI_115, "txtQPIRI_115")
        Me.txtQPIRI_115.Name = "txtQPIRI_115"
        '
        'cmbQPIRI_115
        '
        Me.cmbQPIRI_115.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_115, "cmbQPIRI_115")
        Me.cmbQPIRI_115.Name = "cmbQPIRI_115"
        '
        'txtQPIRI_116
        '
        resources.ApplyResources(Me.txtQPIRI_116, "txtQPIRI_116")
        Me.txtQPIRI_116.Name = "txtQPIRI_116"
        '
        'cmbQPIRI_116
        '
        Me.cmbQPIRI_116.FormattingEnabled = True
        resources.ApplyResources(Me.cmbQPIRI_116, "cmbQPIRI_116")
        Me.cmbQPIRI_116.Name = "cmbQPIRI_116"
        '
        'lblMaster
        '
        resources.ApplyResources(Me.lblMaster, "lblMaster")
        Me.lblMaster.ForeColor = System.Drawing.Color.Navy
        Me.lblMaster.Name = "lblMaster"
        Me.lblMaster.UseCompatibleTextRendering = True
        '
        'lblSlave
        '
        resources.ApplyResources(Me.lblSlave, "lblSlave")
        Me.lblSlave.ForeColor = System.Drawing.Color.Navy
        Me.lblSlave.Name = "lblSlave"
        Me.lblSlave.UseCompatibleTextRendering = True
        '
        'frmParametriVolt
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSlave)
        Me.Controls.Add(Me.lblMaster)
        Me.Controls.Add(Me.cmbQPIRI_116)
        Me.Controls.Add(Me.txtQPIRI_116)
        Me.Controls.Add(Me.cmbQPIRI_115)
        Me.Controls.Add(Me.txtQPIRI_115)
        Me.Controls.Add(Me.lblErrore)
        Me.Controls.Add(Me.lblGo)
        Me.Controls.Add(Me.lblAttenderePrego)
        Me.Controls.Add(Me.lblQPIRI_26)
        Me.Controls.Add(Me.lblQPIRI_16)
        Me.Controls.Add(Me.lblQPIRI_15)
        Me.Controls.Add(Me.lblQPIRI_13)
        Me.Controls.Add(Me.lblQPIRI_12)
        Me.Controls.Add(Me.lblQPIRI_11)
        Me.Controls.Add(Me.lblQPIRI_24)
        Me.Controls.Add(Me.lblQPIRI_10)
        Me.Controls.Add(Me.lblQPIRI_14)
        Me.Controls.Add(Me.cmbQPIRI_19)
        Me.Controls.Add(Me.lblQPIRI_19)
        Me.Controls.Add(Me.lblQPIRI_18)
        Me.Controls.Add(Me.lblQPIRI_17)
        Me.Controls.Add(Me.cmdTornaSetupDaParametriVolt)
        Me.Controls.Add(Me.cmbQPIRI_26)
        Me.Controls.Add(Me.cmbQPIRI_16)
        Me.Controls.Add(Me.cmbQPIRI_15)
        Me.Controls.Add(Me.cmbQPIRI_13)
        Me.Controls.Add(Me.cmbQPIRI_12)
        Me.Controls.Add(Me.cmbQPIRI_11)
        Me.Controls.Add(Me.cmbQPIRI_24)
        Me.Controls.Add(Me.txtQPIRI_26)
        Me.Controls.Add(Me.txtQPIRI_16)
        Me.Controls.Add(Me.txtQPIRI_15)
        Me.Controls.Add(Me.txtQPIRI_13)
        Me.Controls.Add(Me.txtQPIRI_12)
        Me.Controls.Add(Me.txtQPIRI_11)
        Me.Controls.Add(Me.txtQPIRI_24)
        Me.Controls.Add(Me.cmbQPIRI_10)
        Me.Controls.Add(Me.cmbQPIRI_14)
        Me.Controls.Add(Me.txtQPIRI_18)
        Me.Controls.Add(Me.cmbQPIRI_18)
        Me.Controls.Add(Me.txtQPIRI_17)
        Me.Controls.Add(Me.cmbQPIRI_17)
        Me.Controls.Add(Me.txtQPIRI_10)
        Me.Controls.Add(Me.txtQPIRI_14)
        Me.Controls.Add(Me.txtQPIRI_19)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmParametriVolt"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtQPIRI_17 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_18 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_19 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_14 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_10 As System.Windows.Forms.TextBox
    Friend WithEvents cmbQPIRI_17 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_18 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_19 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_10 As System.Windows.Forms.ComboBox
    Friend WithEvents txtQPIRI_24 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_11 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_12 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_13 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_15 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_16 As System.Windows.Forms.TextBox
    Friend WithEvents txtQPIRI_26 As System.Windows.Forms.TextBox
    Friend WithEvents cmbQPIRI_24 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_16 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQPIRI_26 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdTornaSetupDaParametriVolt As System.Windows.Forms.Button
    Friend WithEvents lblQPIRI_17 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_18 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_19 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_14 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_10 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_24 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_11 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_12 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_13 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_15 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_16 As System.Windows.Forms.Label
    Friend WithEvents lblQPIRI_26 As System.Windows.Forms.Label
    Friend WithEvents lblAttenderePrego As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblGo As System.Windows.Forms.Label
    Friend WithEvents lblErrore As System.Windows.Forms.Label
    Friend WithEvents txtQPIRI_115 As System.Windows.Forms.TextBox
    Friend WithEvents cmbQPIRI_115 As System.Windows.Forms.ComboBox
    Friend WithEvents txtQPIRI_116 As System.Windows.Forms.TextBox
    Friend WithEvents cmbQPIRI_116 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaster As System.Windows.Forms.Label
    Friend WithEvents lblSlave As System.Windows.Forms.Label
End Class
