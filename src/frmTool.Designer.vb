<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTool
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
        Me.components = New System.ComponentModel.Container()
        Me.gpbComandoDiretto = New System.Windows.Forms.GroupBox()
        Me.txtComandoDiretto = New System.Windows.Forms.TextBox()
        Me.cmdInviaDiretto = New System.Windows.Forms.Button()
        Me.gpbComandoPreimpostato = New System.Windows.Forms.GroupBox()
        Me.lblFirmware = New System.Windows.Forms.Label()
        Me.cmdComandoPreimpostato = New System.Windows.Forms.Button()
        Me.rdbPCP03 = New System.Windows.Forms.RadioButton()
        Me.rdbPCP02 = New System.Windows.Forms.RadioButton()
        Me.rdbPCP01 = New System.Windows.Forms.RadioButton()
        Me.rdbPCP00 = New System.Windows.Forms.RadioButton()
        Me.rdbPOP02 = New System.Windows.Forms.RadioButton()
        Me.rdbPOP01 = New System.Windows.Forms.RadioButton()
        Me.rdbPOP00 = New System.Windows.Forms.RadioButton()
        Me.rdbQPIGS2 = New System.Windows.Forms.RadioButton()
        Me.rdbQPIGS = New System.Windows.Forms.RadioButton()
        Me.rdbQPIRI = New System.Windows.Forms.RadioButton()
        Me.rdbQPIWS = New System.Windows.Forms.RadioButton()
        Me.rdbQVFW = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdCTRL_C = New System.Windows.Forms.Button()
        Me.cmdCancella = New System.Windows.Forms.Button()
        Me.cmdTornaMainDaTool = New System.Windows.Forms.Button()
        Me.lblRighello = New System.Windows.Forms.Label()
        Me.lblLogCopiato = New System.Windows.Forms.Label()
        Me.TimerLogCopiato = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAvviso = New System.Windows.Forms.Timer(Me.components)
        Me.lblAvviso = New System.Windows.Forms.Label()
        Me.gpbComandoDiretto.SuspendLayout()
        Me.gpbComandoPreimpostato.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpbComandoDiretto
        '
        Me.gpbComandoDiretto.Controls.Add(Me.txtComandoDiretto)
        Me.gpbComandoDiretto.Controls.Add(Me.cmdInviaDiretto)
        Me.gpbComandoDiretto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbComandoDiretto.ForeColor = System.Drawing.Color.Navy
        Me.gpbComandoDiretto.Location = New System.Drawing.Point(12, 14)
        Me.gpbComandoDiretto.Name = "gpbComandoDiretto"
        Me.gpbComandoDiretto.Size = New System.Drawing.Size(205, 71)
        Me.gpbComandoDiretto.TabIndex = 0
        Me.gpbComandoDiretto.TabStop = False
        Me.gpbComandoDiretto.Text = " COMANDO DIRETTO "
        '
        'txtComandoDiretto
        '
        Me.txtComandoDiretto.Location = New System.Drawing.Point(15, 27)
        Me.txtComandoDiretto.Name = "txtComandoDiretto"
        Me.txtComandoDiretto.Size = New System.Drawing.Size(76, 19)
        Me.txtComandoDiretto.TabIndex = 1
        Me.txtComandoDiretto.Text = "QID"
        '
        'cmdInviaDiretto
        '
        Me.cmdInviaDiretto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.139131!)
        Me.cmdInviaDiretto.Location = New System.Drawing.Point(108, 20)
        Me.cmdInviaDiretto.Name = "cmdInviaDiretto"
        Me.cmdInviaDiretto.Size = New System.Drawing.Size(82, 34)
        Me.cmdInviaDiretto.TabIndex = 0
        Me.cmdInviaDiretto.Text = "Invia"
        Me.cmdInviaDiretto.UseVisualStyleBackColor = True
        '
        'gpbComandoPreimpostato
        '
        Me.gpbComandoPreimpostato.BackColor = System.Drawing.Color.LightBlue
        Me.gpbComandoPreimpostato.Controls.Add(Me.lblFirmware)
        Me.gpbComandoPreimpostato.Controls.Add(Me.cmdComandoPreimpostato)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPCP03)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPCP02)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPCP01)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPCP00)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPOP02)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPOP01)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbPOP00)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbQPIGS2)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbQPIGS)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbQPIRI)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbQPIWS)
        Me.gpbComandoPreimpostato.Controls.Add(Me.rdbQVFW)
        Me.gpbComandoPreimpostato.Controls.Add(Me.ShapeContainer2)
        Me.gpbComandoPreimpostato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbComandoPreimpostato.ForeColor = System.Drawing.Color.Navy
        Me.gpbComandoPreimpostato.Location = New System.Drawing.Point(256, 14)
        Me.gpbComandoPreimpostato.Name = "gpbComandoPreimpostato"
        Me.gpbComandoPreimpostato.Size = New System.Drawing.Size(696, 97)
        Me.gpbComandoPreimpostato.TabIndex = 1
        Me.gpbComandoPreimpostato.TabStop = False
        Me.gpbComandoPreimpostato.Text = " COMANDO PREIMPOSTATO "
        '
        'lblFirmware
        '
        Me.lblFirmware.BackColor = System.Drawing.Color.LightBlue
        Me.lblFirmware.Location = New System.Drawing.Point(462, 16)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Size = New System.Drawing.Size(194, 19)
        Me.lblFirmware.TabIndex = 14
        Me.lblFirmware.Text = "Firmware"
        Me.lblFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdComandoPreimpostato
        '
        Me.cmdComandoPreimpostato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.139131!)
        Me.cmdComandoPreimpostato.Location = New System.Drawing.Point(577, 54)
        Me.cmdComandoPreimpostato.Name = "cmdComandoPreimpostato"
        Me.cmdComandoPreimpostato.Size = New System.Drawing.Size(82, 34)
        Me.cmdComandoPreimpostato.TabIndex = 13
        Me.cmdComandoPreimpostato.Text = "Invia"
        Me.cmdComandoPreimpostato.UseVisualStyleBackColor = True
        '
        'rdbPCP03
        '
        Me.rdbPCP03.AutoSize = True
        Me.rdbPCP03.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPCP03.Location = New System.Drawing.Point(440, 67)
        Me.rdbPCP03.Name = "rdbPCP03"
        Me.rdbPCP03.Size = New System.Drawing.Size(59, 18)
        Me.rdbPCP03.TabIndex = 12
        Me.rdbPCP03.Text = "PCP03"
        Me.rdbPCP03.UseVisualStyleBackColor = True
        '
        'rdbPCP02
        '
        Me.rdbPCP02.AutoSize = True
        Me.rdbPCP02.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPCP02.Location = New System.Drawing.Point(337, 67)
        Me.rdbPCP02.Name = "rdbPCP02"
        Me.rdbPCP02.Size = New System.Drawing.Size(59, 18)
        Me.rdbPCP02.TabIndex = 11
        Me.rdbPCP02.Text = "PCP02"
        Me.rdbPCP02.UseVisualStyleBackColor = True
        '
        'rdbPCP01
        '
        Me.rdbPCP01.AutoSize = True
        Me.rdbPCP01.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPCP01.Location = New System.Drawing.Point(242, 67)
        Me.rdbPCP01.Name = "rdbPCP01"
        Me.rdbPCP01.Size = New System.Drawing.Size(59, 18)
        Me.rdbPCP01.TabIndex = 10
        Me.rdbPCP01.Text = "PCP01"
        Me.rdbPCP01.UseVisualStyleBackColor = True
        '
        'rdbPCP00
        '
        Me.rdbPCP00.AutoSize = True
        Me.rdbPCP00.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPCP00.Location = New System.Drawing.Point(145, 67)
        Me.rdbPCP00.Name = "rdbPCP00"
        Me.rdbPCP00.Size = New System.Drawing.Size(59, 18)
        Me.rdbPCP00.TabIndex = 9
        Me.rdbPCP00.Text = "PCP00"
        Me.rdbPCP00.UseVisualStyleBackColor = True
        '
        'rdbPOP02
        '
        Me.rdbPOP02.AutoSize = True
        Me.rdbPOP02.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPOP02.Location = New System.Drawing.Point(337, 43)
        Me.rdbPOP02.Name = "rdbPOP02"
        Me.rdbPOP02.Size = New System.Drawing.Size(59, 18)
        Me.rdbPOP02.TabIndex = 7
        Me.rdbPOP02.Text = "POP02"
        Me.rdbPOP02.UseVisualStyleBackColor = True
        '
        'rdbPOP01
        '
        Me.rdbPOP01.AutoSize = True
        Me.rdbPOP01.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPOP01.Location = New System.Drawing.Point(242, 43)
        Me.rdbPOP01.Name = "rdbPOP01"
        Me.rdbPOP01.Size = New System.Drawing.Size(59, 18)
        Me.rdbPOP01.TabIndex = 6
        Me.rdbPOP01.Text = "POP01"
        Me.rdbPOP01.UseVisualStyleBackColor = True
        '
        'rdbPOP00
        '
        Me.rdbPOP00.AutoSize = True
        Me.rdbPOP00.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbPOP00.Location = New System.Drawing.Point(145, 43)
        Me.rdbPOP00.Name = "rdbPOP00"
        Me.rdbPOP00.Size = New System.Drawing.Size(59, 18)
        Me.rdbPOP00.TabIndex = 5
        Me.rdbPOP00.Text = "POP00"
        Me.rdbPOP00.UseVisualStyleBackColor = True
        '
        'rdbQPIGS2
        '
        Me.rdbQPIGS2.AutoSize = True
        Me.rdbQPIGS2.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQPIGS2.Location = New System.Drawing.Point(337, 19)
        Me.rdbQPIGS2.Name = "rdbQPIGS2"
        Me.rdbQPIGS2.Size = New System.Drawing.Size(64, 18)
        Me.rdbQPIGS2.TabIndex = 4
        Me.rdbQPIGS2.Text = "QPIGS2"
        Me.rdbQPIGS2.UseVisualStyleBackColor = True
        '
        'rdbQPIGS
        '
        Me.rdbQPIGS.AutoSize = True
        Me.rdbQPIGS.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQPIGS.Location = New System.Drawing.Point(242, 19)
        Me.rdbQPIGS.Name = "rdbQPIGS"
        Me.rdbQPIGS.Size = New System.Drawing.Size(58, 18)
        Me.rdbQPIGS.TabIndex = 3
        Me.rdbQPIGS.Text = "QPIGS"
        Me.rdbQPIGS.UseVisualStyleBackColor = True
        '
        'rdbQPIRI
        '
        Me.rdbQPIRI.AutoSize = True
        Me.rdbQPIRI.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQPIRI.Location = New System.Drawing.Point(145, 19)
        Me.rdbQPIRI.Name = "rdbQPIRI"
        Me.rdbQPIRI.Size = New System.Drawing.Size(53, 18)
        Me.rdbQPIRI.TabIndex = 2
        Me.rdbQPIRI.Text = "QPIRI"
        Me.rdbQPIRI.UseVisualStyleBackColor = True
        '
        'rdbQPIWS
        '
        Me.rdbQPIWS.AutoSize = True
        Me.rdbQPIWS.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQPIWS.Location = New System.Drawing.Point(30, 43)
        Me.rdbQPIWS.Name = "rdbQPIWS"
        Me.rdbQPIWS.Size = New System.Drawing.Size(60, 18)
        Me.rdbQPIWS.TabIndex = 1
        Me.rdbQPIWS.Text = "QPIWS"
        Me.rdbQPIWS.UseVisualStyleBackColor = True
        '
        'rdbQVFW
        '
        Me.rdbQVFW.AutoSize = True
        Me.rdbQVFW.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbQVFW.Location = New System.Drawing.Point(30, 19)
        Me.rdbQVFW.Name = "rdbQVFW"
        Me.rdbQVFW.Size = New System.Drawing.Size(57, 18)
        Me.rdbQVFW.TabIndex = 0
        Me.rdbQVFW.Text = "QVFW"
        Me.rdbQVFW.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4})
        Me.ShapeContainer2.Size = New System.Drawing.Size(690, 79)
        Me.ShapeContainer2.TabIndex = 15
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.Navy
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 113
        Me.LineShape4.X2 = 113
        Me.LineShape4.Y1 = 7
        Me.LineShape4.Y2 = 68
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Lucida Console", 8.139131!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(10, 155)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1084, 112)
        Me.ListBox1.TabIndex = 2
        '
        'cmdCTRL_C
        '
        Me.cmdCTRL_C.Location = New System.Drawing.Point(9, 314)
        Me.cmdCTRL_C.Name = "cmdCTRL_C"
        Me.cmdCTRL_C.Size = New System.Drawing.Size(82, 34)
        Me.cmdCTRL_C.TabIndex = 3
        Me.cmdCTRL_C.Text = "CTRL - C"
        Me.cmdCTRL_C.UseVisualStyleBackColor = True
        '
        'cmdCancella
        '
        Me.cmdCancella.Location = New System.Drawing.Point(115, 314)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(82, 34)
        Me.cmdCancella.TabIndex = 4
        Me.cmdCancella.Text = "Cancella"
        Me.cmdCancella.UseVisualStyleBackColor = True
        '
        'cmdTornaMainDaTool
        '
        Me.cmdTornaMainDaTool.Location = New System.Drawing.Point(269, 314)
        Me.cmdTornaMainDaTool.Name = "cmdTornaMainDaTool"
        Me.cmdTornaMainDaTool.Size = New System.Drawing.Size(82, 34)
        Me.cmdTornaMainDaTool.TabIndex = 5
        Me.cmdTornaMainDaTool.Text = "Main"
        Me.cmdTornaMainDaTool.UseVisualStyleBackColor = True
        '
        'lblRighello
        '
        Me.lblRighello.BackColor = System.Drawing.Color.LightBlue
        Me.lblRighello.Font = New System.Drawing.Font("Lucida Console", 8.139131!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRighello.Location = New System.Drawing.Point(167, 124)
        Me.lblRighello.Name = "lblRighello"
        Me.lblRighello.Size = New System.Drawing.Size(927, 30)
        Me.lblRighello.TabIndex = 6
        Me.lblRighello.Text = "1234567890123456789012345678901234567890123456789012345678901234567890123456789012" &
    "345678901234567890123456789012345"
        '
        'lblLogCopiato
        '
        Me.lblLogCopiato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogCopiato.ForeColor = System.Drawing.Color.Red
        Me.lblLogCopiato.Location = New System.Drawing.Point(400, 280)
        Me.lblLogCopiato.Name = "lblLogCopiato"
        Me.lblLogCopiato.Size = New System.Drawing.Size(688, 68)
        Me.lblLogCopiato.TabIndex = 7
        Me.lblLogCopiato.Text = "log copiato"
        Me.lblLogCopiato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerLogCopiato
        '
        '
        'TimerAvviso
        '
        '
        'lblAvviso
        '
        Me.lblAvviso.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvviso.ForeColor = System.Drawing.Color.Red
        Me.lblAvviso.Location = New System.Drawing.Point(400, 219)
        Me.lblAvviso.Name = "lblAvviso"
        Me.lblAvviso.Size = New System.Drawing.Size(688, 68)
        Me.lblAvviso.TabIndex = 8
        Me.lblAvviso.Text = "avviso"
        Me.lblAvviso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTool
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(1109, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAvviso)
        Me.Controls.Add(Me.lblLogCopiato)
        Me.Controls.Add(Me.lblRighello)
        Me.Controls.Add(Me.cmdTornaMainDaTool)
        Me.Controls.Add(Me.cmdCancella)
        Me.Controls.Add(Me.cmdCTRL_C)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.gpbComandoPreimpostato)
        Me.Controls.Add(Me.gpbComandoDiretto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmTool"
        Me.Text = "frmTool"
        Me.gpbComandoDiretto.ResumeLayout(False)
        Me.gpbComandoDiretto.PerformLayout()
        Me.gpbComandoPreimpostato.ResumeLayout(False)
        Me.gpbComandoPreimpostato.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbComandoDiretto As System.Windows.Forms.GroupBox
    Friend WithEvents txtComandoDiretto As System.Windows.Forms.TextBox
    Friend WithEvents cmdInviaDiretto As System.Windows.Forms.Button
    Friend WithEvents gpbComandoPreimpostato As System.Windows.Forms.GroupBox
    Friend WithEvents rdbQVFW As System.Windows.Forms.RadioButton
    Friend WithEvents cmdComandoPreimpostato As System.Windows.Forms.Button
    Friend WithEvents rdbPCP03 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPCP02 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPCP01 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPCP00 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPOP02 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPOP01 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPOP00 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQPIGS2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQPIGS As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQPIRI As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQPIWS As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdCTRL_C As System.Windows.Forms.Button
    Friend WithEvents cmdCancella As System.Windows.Forms.Button
    Friend WithEvents cmdTornaMainDaTool As System.Windows.Forms.Button
    Friend WithEvents lblFirmware As System.Windows.Forms.Label
    Friend WithEvents lblRighello As System.Windows.Forms.Label
    Friend WithEvents lblLogCopiato As System.Windows.Forms.Label
    Friend WithEvents TimerLogCopiato As System.Windows.Forms.Timer
    Friend WithEvents TimerAvviso As System.Windows.Forms.Timer
    Friend WithEvents lblAvviso As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
