<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVersioneInUso = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVersioneDisponibile = New System.Windows.Forms.Label()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.Text = "Versione in uso"
        Me.Controls.Add(Me.Label1)
        '
        'lblVersioneInUso
        '
        Me.lblVersioneInUso.Location = New System.Drawing.Point(180, 20)
        Me.lblVersioneInUso.Name = "lblVersioneInUso"
        Me.lblVersioneInUso.Size = New System.Drawing.Size(150, 20)
        Me.lblVersioneInUso.Text = ""
        Me.Controls.Add(Me.lblVersioneInUso)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.Text = "Versione disponibile"
        Me.Controls.Add(Me.Label2)
        '
        'lblVersioneDisponibile
        '
        Me.lblVersioneDisponibile.Location = New System.Drawing.Point(180, 50)
        Me.lblVersioneDisponibile.Name = "lblVersioneDisponibile"
        Me.lblVersioneDisponibile.Size = New System.Drawing.Size(150, 20)
        Me.lblVersioneDisponibile.Text = ""
        Me.Controls.Add(Me.lblVersioneDisponibile)
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Location = New System.Drawing.Point(230, 85)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(100, 28)
        Me.cmdChiudi.Text = "Chiudi"
        Me.Controls.Add(Me.cmdChiudi)
        '
        'frmUpdate
        '
        Me.ClientSize = New System.Drawing.Size(349, 148)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVersioneInUso As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblVersioneDisponibile As System.Windows.Forms.Label
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
End Class
