<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllarme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAllarme))
        Me.frmDaAllarmeAMain = New System.Windows.Forms.Button()
        Me.lblDescrizioneAllarme = New System.Windows.Forms.Label()
        Me.chkAllarmeLampeggiaAncora = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'frmDaAllarmeAMain
        '
        resources.ApplyResources(Me.frmDaAllarmeAMain, "frmDaAllarmeAMain")
        Me.frmDaAllarmeAMain.Name = "frmDaAllarmeAMain"
        Me.frmDaAllarmeAMain.UseVisualStyleBackColor = True
        '
        'lblDescrizioneAllarme
        '
        resources.ApplyResources(Me.lblDescrizioneAllarme, "lblDescrizioneAllarme")
        Me.lblDescrizioneAllarme.Name = "lblDescrizioneAllarme"
        '
        'chkAllarmeLampeggiaAncora
        '
        resources.ApplyResources(Me.chkAllarmeLampeggiaAncora, "chkAllarmeLampeggiaAncora")
        Me.chkAllarmeLampeggiaAncora.Name = "chkAllarmeLampeggiaAncora"
        Me.chkAllarmeLampeggiaAncora.UseVisualStyleBackColor = True
        '
        'frmAllarme
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.chkAllarmeLampeggiaAncora)
        Me.Controls.Add(Me.lblDescrizioneAllarme)
        Me.Controls.Add(Me.frmDaAllarmeAMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmAllarme"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents frmDaAllarmeAMain As Button
    Friend WithEvents lblDescrizioneAllarme As Label
    Friend WithEvents chkAllarmeLampeggiaAncora As CheckBox
End Class
