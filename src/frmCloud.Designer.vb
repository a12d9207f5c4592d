<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloud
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
        Me.rctCloudLog = New System.Windows.Forms.RichTextBox()
        Me.cmdEsci = New System.Windows.Forms.Button()
        Me.cmdCtrlC = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.rct5535 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rctCloudLog
        '
        Me.rctCloudLog.EnableAutoDragDrop = True
        Me.rctCloudLog.Font = New System.Drawing.Font("Consolas", 8.139131!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rctCloudLog.Location = New System.Drawing.Point(28, 22)
        Me.rctCloudLog.Name = "rctCloudLog"
        Me.rctCloudLog.ReadOnly = True
        Me.rctCloudLog.Size = New System.Drawing.Size(422, 241)
        Me.rctCloudLog.TabIndex = 0
        Me.rctCloudLog.Text = ""
        '
        'cmdEsci
        '
        Me.cmdEsci.Location = New System.Drawing.Point(466, 22)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(88, 55)
        Me.cmdEsci.TabIndex = 1
        Me.cmdEsci.Text = "Esci"
        Me.cmdEsci.UseVisualStyleBackColor = True
        '
        'cmdCtrlC
        '
        Me.cmdCtrlC.Location = New System.Drawing.Point(466, 113)
        Me.cmdCtrlC.Name = "cmdCtrlC"
        Me.cmdCtrlC.Size = New System.Drawing.Size(88, 55)
        Me.cmdCtrlC.TabIndex = 2
        Me.cmdCtrlC.Text = "CTRL - C"
        Me.cmdCtrlC.UseVisualStyleBackColor = True
        '
        'cmdErase
        '
        Me.cmdErase.Location = New System.Drawing.Point(471, 210)
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.Size = New System.Drawing.Size(83, 53)
        Me.cmdErase.TabIndex = 3
        Me.cmdErase.Text = "Erase"
        Me.cmdErase.UseVisualStyleBackColor = True
        '
        'rct5535
        '
        Me.rct5535.DetectUrls = False
        Me.rct5535.EnableAutoDragDrop = True
        Me.rct5535.Font = New System.Drawing.Font("Consolas", 8.139131!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rct5535.Location = New System.Drawing.Point(28, 282)
        Me.rct5535.Name = "rct5535"
        Me.rct5535.ReadOnly = True
        Me.rct5535.Size = New System.Drawing.Size(422, 175)
        Me.rct5535.TabIndex = 4
        Me.rct5535.Text = ""
        '
        'frmCloud
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(570, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.rct5535)
        Me.Controls.Add(Me.cmdErase)
        Me.Controls.Add(Me.cmdCtrlC)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.rctCloudLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmCloud"
        Me.Text = "frmCloud"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rctCloudLog As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdEsci As System.Windows.Forms.Button
    Friend WithEvents cmdCtrlC As System.Windows.Forms.Button
    Friend WithEvents cmdErase As System.Windows.Forms.Button
    Friend WithEvents rct5535 As System.Windows.Forms.RichTextBox
End Class
