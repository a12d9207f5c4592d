<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParametriFlag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParametriFlag))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkLcdLight = New System.Windows.Forms.CheckBox()
        Me.chkLcdDefault = New System.Windows.Forms.CheckBox()
        Me.chkPowerSaving = New System.Windows.Forms.CheckBox()
        Me.chkFaultCodeRecord = New System.Windows.Forms.CheckBox()
        Me.chkAutoRestartOL = New System.Windows.Forms.CheckBox()
        Me.chkOTAutoRestart = New System.Windows.Forms.CheckBox()
        Me.chkBeepSourceInterrupt = New System.Windows.Forms.CheckBox()
        Me.chkBypass = New System.Windows.Forms.CheckBox()
        Me.chkBuzzer = New System.Windows.Forms.CheckBox()
        Me.lblErrore = New System.Windows.Forms.Label()
        Me.cmdTornaSetupDaParametri = New System.Windows.Forms.Button()
        Me.lblAttenderePrego = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkLcdLight)
        Me.Panel1.Controls.Add(Me.chkLcdDefault)
        Me.Panel1.Controls.Add(Me.chkPowerSaving)
        Me.Panel1.Controls.Add(Me.chkFaultCodeRecord)
        Me.Panel1.Controls.Add(Me.chkAutoRestartOL)
        Me.Panel1.Controls.Add(Me.chkOTAutoRestart)
        Me.Panel1.Controls.Add(Me.chkBeepSourceInterrupt)
        Me.Panel1.Controls.Add(Me.chkBypass)
        Me.Panel1.Controls.Add(Me.chkBuzzer)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chkLcdLight
        '
        resources.ApplyResources(Me.chkLcdLight, "chkLcdLight")
        Me.chkLcdLight.ForeColor = System.Drawing.Color.Navy
        Me.chkLcdLight.Name = "chkLcdLight"
        Me.chkLcdLight.UseVisualStyleBackColor = True
        '
        'chkLcdDefault
        '
        resources.ApplyResources(Me.chkLcdDefault, "chkLcdDefault")
        Me.chkLcdDefault.ForeColor = System.Drawing.Color.Navy
        Me.chkLcdDefault.Name = "chkLcdDefault"
        Me.chkLcdDefault.UseVisualStyleBackColor = True
        '
        'chkPowerSaving
        '
        resources.ApplyResources(Me.chkPowerSaving, "chkPowerSaving")
        Me.chkPowerSaving.ForeColor = System.Drawing.Color.Navy
        Me.chkPowerSaving.Name = "chkPowerSaving"
        Me.chkPowerSaving.UseVisualStyleBackColor = True
        '
        'chkFaultCodeRecord
        '
        resources.ApplyResources(Me.chkFaultCodeRecord, "chkFaultCodeRecord")
        Me.chkFaultCodeRecord.ForeColor = System.Drawing.Color.Navy
        Me.chkFaultCodeRecord.Name = "chkFaultCodeRecord"
        Me.chkFaultCodeRecord.UseVisualStyleBackColor = True
        '
        'chkAutoRestartOL
        '
        resources.ApplyResources(Me.chkAutoRestartOL, "chkAutoRestartOL")
        Me.chkAutoRestartOL.ForeColor = System.Drawing.Color.Navy
        Me.chkAutoRestartOL.Name = "chkAutoRestartOL"
        Me.chkAutoRestartOL.UseVisualStyleBackColor = True
        '
        'chkOTAutoRestart
        '
        resources.ApplyResources(Me.chkOTAutoRestart, "chkOTAutoRestart")
        Me.chkOTAutoRestart.ForeColor = System.Drawing.Color.Navy
        Me.chkOTAutoRestart.Name = "chkOTAutoRestart"
        Me.chkOTAutoRestart.UseVisualStyleBackColor = True
        '
        'chkBeepSourceInterrupt
        '
        resources.ApplyResources(Me.chkBeepSourceInterrupt, "chkBeepSourceInterrupt")
        Me.chkBeepSourceInterrupt.ForeColor = System.Drawing.Color.Navy
        Me.chkBeepSourceInterrupt.Name = "chkBeepSourceInterrupt"
        Me.chkBeepSourceInterrupt.UseVisualStyleBackColor = True
        '
        'chkBypass
        '
        resources.ApplyResources(Me.chkBypass, "chkBypass")
        Me.chkBypass.ForeColor = System.Drawing.Color.Navy
        Me.chkBypass.Name = "chkBypass"
        Me.chkBypass.UseVisualStyleBackColor = True
        '
        'chkBuzzer
        '
        resources.ApplyResources(Me.chkBuzzer, "chkBuzzer")
        Me.chkBuzzer.ForeColor = System.Drawing.Color.Navy
        Me.chkBuzzer.Name = "chkBuzzer"
        Me.chkBuzzer.UseVisualStyleBackColor = True
        '
        'lblErrore
        '
        Me.lblErrore.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.lblErrore, "lblErrore")
        Me.lblErrore.ForeColor = System.Drawing.Color.White
        Me.lblErrore.Name = "lblErrore"
        '
        'cmdTornaSetupDaParametri
        '
        resources.ApplyResources(Me.cmdTornaSetupDaParametri, "cmdTornaSetupDaParametri")
        Me.cmdTornaSetupDaParametri.Name = "cmdTornaSetupDaParametri"
        Me.cmdTornaSetupDaParametri.UseVisualStyleBackColor = True
        '
        'lblAttenderePrego
        '
        resources.ApplyResources(Me.lblAttenderePrego, "lblAttenderePrego")
        Me.lblAttenderePrego.ForeColor = System.Drawing.Color.Red
        Me.lblAttenderePrego.Name = "lblAttenderePrego"
        '
        'frmParametriFlag
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAttenderePrego)
        Me.Controls.Add(Me.cmdTornaSetupDaParametri)
        Me.Controls.Add(Me.lblErrore)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmParametriFlag"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents chkFaultCodeRecord As CheckBox
    Friend WithEvents chkAutoRestartOL As CheckBox
    Friend WithEvents chkOTAutoRestart As CheckBox
    Friend WithEvents chkBeepSourceInterrupt As CheckBox
    Friend WithEvents chkBypass As CheckBox
    Friend WithEvents chkBuzzer As CheckBox
    Friend WithEvents lblErrore As Label
    Friend WithEvents cmdTornaSetupDaParametri As Button
    Friend WithEvents lblAttenderePrego As Label
    Friend WithEvents chkPowerSaving As CheckBox
    Friend WithEvents chkLcdLight As CheckBox
    Friend WithEvents chkLcdDefault As CheckBox
End Class
