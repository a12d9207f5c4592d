<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEQ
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
        Me.cmdTornaSetupDaEQ = New System.Windows.Forms.Button()
        Me.lblErrore = New System.Windows.Forms.Label()
        Me.lblAttenderePrego = New System.Windows.Forms.Label()
        Me.gpbContenitoreEQ = New System.Windows.Forms.GroupBox()
        Me.txtQBEQI_10 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_10 = New System.Windows.Forms.Label()
        Me.cmbQBEQI_6 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_8 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_7 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_5 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_4 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_3 = New System.Windows.Forms.ComboBox()
        Me.cmbQBEQI_2 = New System.Windows.Forms.ComboBox()
        Me.lblGo = New System.Windows.Forms.Label()
        Me.chkQBEQI_1 = New System.Windows.Forms.CheckBox()
        Me.lblQBEQI_8 = New System.Windows.Forms.Label()
        Me.txtQBEQI_8 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_7 = New System.Windows.Forms.Label()
        Me.txtQBEQI_7 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_6 = New System.Windows.Forms.Label()
        Me.txtQBEQI_6 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_5 = New System.Windows.Forms.Label()
        Me.txtQBEQI_5 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_4 = New System.Windows.Forms.Label()
        Me.txtQBEQI_4 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_3 = New System.Windows.Forms.Label()
        Me.txtQBEQI_3 = New System.Windows.Forms.TextBox()
        Me.lblQBEQI_2 = New System.Windows.Forms.Label()
        Me.txtQBEQI_2 = New System.Windows.Forms.TextBox()
        Me.chkQBEQI_9 = New System.Windows.Forms.CheckBox()
        Me.txtQBEQI = New System.Windows.Forms.TextBox()
        Me.txtEQ_Time = New System.Windows.Forms.TextBox()
        Me.txtEqGiorno_1 = New System.Windows.Forms.TextBox()
        Me.txtEqGiorno_2 = New System.Windows.Forms.TextBox()
        Me.lblEqUltimaFatta = New System.Windows.Forms.Label()
        Me.gpbEqGestione = New System.Windows.Forms.GroupBox()
        Me.rdbEqGestioneMivobex = New System.Windows.Forms.RadioButton()
        Me.rdbEqGestioneInverter = New System.Windows.Forms.RadioButton()
        Me.gpbContenitoreEQ.SuspendLayout()
        Me.gpbEqGestione.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdTornaSetupDaEQ
        '
        Me.cmdTornaSetupDaEQ.Location = New System.Drawing.Point(123, 442)
        Me.cmdTornaSetupDaEQ.Name = "cmdTornaSetupDaEQ"
        Me.cmdTornaSetupDaEQ.Size = New System.Drawing.Size(80, 43)
        Me.cmdTornaSetupDaEQ.TabIndex = 1
        Me.cmdTornaSetupDaEQ.Text = "Setup"
        Me.cmdTornaSetupDaEQ.UseVisualStyleBackColor = True
        '
        'lblErrore
        '
        Me.lblErrore.BackColor = System.Drawing.Color.Red
        Me.lblErrore.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblErrore.ForeColor = System.Drawing.Color.White
        Me.lblErrore.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrore.Location = New System.Drawing.Point(37, 333)
        Me.lblErrore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblErrore.Name = "lblErrore"
        Me.lblErrore.Size = New System.Drawing.Size(252, 22)
        Me.lblErrore.TabIndex = 3
        Me.lblErrore.Text = "errore"
        Me.lblErrore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAttenderePrego
        '
        Me.lblAttenderePrego.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.lblAttenderePrego.ForeColor = System.Drawing.Color.Red
        Me.lblAttenderePrego.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAttenderePrego.Location = New System.Drawing.Point(101, 9)
        Me.lblAttenderePrego.Name = "lblAttenderePrego"
        Me.lblAttenderePrego.Size = New System.Drawing.Size(129, 22)
        Me.lblAttenderePrego.TabIndex = 6
        Me.lblAttenderePrego.Text = "Attendere, prego ..."
        Me.lblAttenderePrego.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gpbContenitoreEQ
        '
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_10)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_10)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_6)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_8)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_7)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_5)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_4)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_3)
        Me.gpbContenitoreEQ.Controls.Add(Me.cmbQBEQI_2)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblGo)
        Me.gpbContenitoreEQ.Controls.Add(Me.chkQBEQI_1)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_8)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_8)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_7)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_7)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_6)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_6)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_5)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_5)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_4)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_4)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_3)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_3)
        Me.gpbContenitoreEQ.Controls.Add(Me.lblQBEQI_2)
        Me.gpbContenitoreEQ.Controls.Add(Me.txtQBEQI_2)
        Me.gpbContenitoreEQ.Controls.Add(Me.chkQBEQI_9)
        Me.gpbContenitoreEQ.Location = New System.Drawing.Point(17, 34)
        Me.gpbContenitoreEQ.Name = "gpbContenitoreEQ"
        Me.gpbContenitoreEQ.Size = New System.Drawing.Size(299, 296)
        Me.gpbContenitoreEQ.TabIndex = 43
        Me.gpbContenitoreEQ.TabStop = False
        Me.gpbContenitoreEQ.Text = " CONTENITORE "
        '
        'txtQBEQI_10
        '
        Me.txtQBEQI_10.Location = New System.Drawing.Point(198, 231)
        Me.txtQBEQI_10.Name = "txtQBEQI_10"
        Me.txtQBEQI_10.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_10.TabIndex = 70
        Me.txtQBEQI_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_10
        '
        Me.lblQBEQI_10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_10.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_10.Location = New System.Drawing.Point(30, 231)
        Me.lblQBEQI_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_10.Name = "lblQBEQI_10"
        Me.lblQBEQI_10.Size = New System.Drawing.Size(157, 16)
        Me.lblQBEQI_10.TabIndex = 69
        Me.lblQBEQI_10.Text = "Tempo prox eq (ore)"
        Me.lblQBEQI_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbQBEQI_6
        '
        Me.cmbQBEQI_6.FormattingEnabled = True
        Me.cmbQBEQI_6.Location = New System.Drawing.Point(167, 151)
        Me.cmbQBEQI_6.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_6.Name = "cmbQBEQI_6"
        Me.cmbQBEQI_6.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_6.TabIndex = 68
        '
        'cmbQBEQI_8
        '
        Me.cmbQBEQI_8.FormattingEnabled = True
        Me.cmbQBEQI_8.Location = New System.Drawing.Point(167, 201)
        Me.cmbQBEQI_8.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_8.Name = "cmbQBEQI_8"
        Me.cmbQBEQI_8.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_8.TabIndex = 67
        '
        'cmbQBEQI_7
        '
        Me.cmbQBEQI_7.FormattingEnabled = True
        Me.cmbQBEQI_7.Location = New System.Drawing.Point(167, 176)
        Me.cmbQBEQI_7.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_7.Name = "cmbQBEQI_7"
        Me.cmbQBEQI_7.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_7.TabIndex = 66
        '
        'cmbQBEQI_5
        '
        Me.cmbQBEQI_5.FormattingEnabled = True
        Me.cmbQBEQI_5.Location = New System.Drawing.Point(168, 125)
        Me.cmbQBEQI_5.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_5.Name = "cmbQBEQI_5"
        Me.cmbQBEQI_5.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_5.TabIndex = 65
        '
        'cmbQBEQI_4
        '
        Me.cmbQBEQI_4.FormattingEnabled = True
        Me.cmbQBEQI_4.Location = New System.Drawing.Point(168, 101)
        Me.cmbQBEQI_4.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_4.Name = "cmbQBEQI_4"
        Me.cmbQBEQI_4.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_4.TabIndex = 64
        '
        'cmbQBEQI_3
        '
        Me.cmbQBEQI_3.FormattingEnabled = True
        Me.cmbQBEQI_3.Location = New System.Drawing.Point(170, 75)
        Me.cmbQBEQI_3.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_3.Name = "cmbQBEQI_3"
        Me.cmbQBEQI_3.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_3.TabIndex = 63
        '
        'cmbQBEQI_2
        '
        Me.cmbQBEQI_2.FormattingEnabled = True
        Me.cmbQBEQI_2.Location = New System.Drawing.Point(170, 50)
        Me.cmbQBEQI_2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbQBEQI_2.Name = "cmbQBEQI_2"
        Me.cmbQBEQI_2.Size = New System.Drawing.Size(55, 21)
        Me.cmbQBEQI_2.TabIndex = 62
        '
        'lblGo
        '
        Me.lblGo.BackColor = System.Drawing.Color.Red
        Me.lblGo.Font = New System.Drawing.Font("Arial", 8.765218!, System.Drawing.FontStyle.Bold)
        Me.lblGo.ForeColor = System.Drawing.Color.White
        Me.lblGo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGo.Location = New System.Drawing.Point(261, 256)
        Me.lblGo.Name = "lblGo"
        Me.lblGo.Size = New System.Drawing.Size(32, 20)
        Me.lblGo.TabIndex = 55
        Me.lblGo.Text = "GO"
        Me.lblGo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkQBEQI_1
        '
        Me.chkQBEQI_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQBEQI_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkQBEQI_1.ForeColor = System.Drawing.Color.Navy
        Me.chkQBEQI_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkQBEQI_1.Location = New System.Drawing.Point(29, 26)
        Me.chkQBEQI_1.Margin = New System.Windows.Forms.Padding(4)
        Me.chkQBEQI_1.Name = "chkQBEQI_1"
        Me.chkQBEQI_1.Size = New System.Drawing.Size(206, 21)
        Me.chkQBEQI_1.TabIndex = 61
        Me.chkQBEQI_1.Text = "Attivazione"
        Me.chkQBEQI_1.UseVisualStyleBackColor = True
        '
        'lblQBEQI_8
        '
        Me.lblQBEQI_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_8.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_8.Location = New System.Drawing.Point(29, 206)
        Me.lblQBEQI_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_8.Name = "lblQBEQI_8"
        Me.lblQBEQI_8.Size = New System.Drawing.Size(157, 16)
        Me.lblQBEQI_8.TabIndex = 60
        Me.lblQBEQI_8.Text = "Tempo timeout (min)"
        Me.lblQBEQI_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_8
        '
        Me.txtQBEQI_8.Location = New System.Drawing.Point(198, 203)
        Me.txtQBEQI_8.Name = "txtQBEQI_8"
        Me.txtQBEQI_8.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_8.TabIndex = 59
        Me.txtQBEQI_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_7
        '
        Me.lblQBEQI_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_7.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_7.Location = New System.Drawing.Point(29, 181)
        Me.lblQBEQI_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_7.Name = "lblQBEQI_7"
        Me.lblQBEQI_7.Size = New System.Drawing.Size(157, 16)
        Me.lblQBEQI_7.TabIndex = 58
        Me.lblQBEQI_7.Text = "Tempo assorbimento (min)"
        Me.lblQBEQI_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_7
        '
        Me.txtQBEQI_7.Location = New System.Drawing.Point(198, 178)
        Me.txtQBEQI_7.Name = "txtQBEQI_7"
        Me.txtQBEQI_7.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_7.TabIndex = 57
        Me.txtQBEQI_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_6
        '
        Me.lblQBEQI_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_6.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_6.Location = New System.Drawing.Point(29, 152)
        Me.lblQBEQI_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_6.Name = "lblQBEQI_6"
        Me.lblQBEQI_6.Size = New System.Drawing.Size(142, 20)
        Me.lblQBEQI_6.TabIndex = 56
        Me.lblQBEQI_6.Text = "Volt eq"
        Me.lblQBEQI_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_6
        '
        Me.txtQBEQI_6.Location = New System.Drawing.Point(198, 152)
        Me.txtQBEQI_6.Name = "txtQBEQI_6"
        Me.txtQBEQI_6.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_6.TabIndex = 55
        Me.txtQBEQI_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_5
        '
        Me.lblQBEQI_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_5.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_5.Location = New System.Drawing.Point(29, 130)
        Me.lblQBEQI_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_5.Name = "lblQBEQI_5"
        Me.lblQBEQI_5.Size = New System.Drawing.Size(157, 16)
        Me.lblQBEQI_5.TabIndex = 54
        Me.lblQBEQI_5.Text = "Giorni rimanenti (gg)"
        Me.lblQBEQI_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_5
        '
        Me.txtQBEQI_5.Location = New System.Drawing.Point(198, 127)
        Me.txtQBEQI_5.Name = "txtQBEQI_5"
        Me.txtQBEQI_5.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_5.TabIndex = 53
        Me.txtQBEQI_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_4
        '
        Me.lblQBEQI_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_4.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_4.Location = New System.Drawing.Point(29, 104)
        Me.lblQBEQI_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_4.Name = "lblQBEQI_4"
        Me.lblQBEQI_4.Size = New System.Drawing.Size(142, 17)
        Me.lblQBEQI_4.TabIndex = 52
        Me.lblQBEQI_4.Text = "Max carica (A)"
        Me.lblQBEQI_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_4
        '
        Me.txtQBEQI_4.Location = New System.Drawing.Point(198, 101)
        Me.txtQBEQI_4.Name = "txtQBEQI_4"
        Me.txtQBEQI_4.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_4.TabIndex = 51
        Me.txtQBEQI_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_3
        '
        Me.lblQBEQI_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_3.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_3.Location = New System.Drawing.Point(29, 78)
        Me.lblQBEQI_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_3.Name = "lblQBEQI_3"
        Me.lblQBEQI_3.Size = New System.Drawing.Size(157, 17)
        Me.lblQBEQI_3.TabIndex = 50
        Me.lblQBEQI_3.Text = "Intervallo Attivazione (gg)"
        Me.lblQBEQI_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_3
        '
        Me.txtQBEQI_3.Location = New System.Drawing.Point(198, 75)
        Me.txtQBEQI_3.Name = "txtQBEQI_3"
        Me.txtQBEQI_3.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_3.TabIndex = 49
        Me.txtQBEQI_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQBEQI_2
        '
        Me.lblQBEQI_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQBEQI_2.ForeColor = System.Drawing.Color.Navy
        Me.lblQBEQI_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQBEQI_2.Location = New System.Drawing.Point(29, 51)
        Me.lblQBEQI_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQBEQI_2.Name = "lblQBEQI_2"
        Me.lblQBEQI_2.Size = New System.Drawing.Size(157, 20)
        Me.lblQBEQI_2.TabIndex = 48
        Me.lblQBEQI_2.Text = "Tempo Attivazione (min)"
        Me.lblQBEQI_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQBEQI_2
        '
        Me.txtQBEQI_2.Location = New System.Drawing.Point(198, 51)
        Me.txtQBEQI_2.Name = "txtQBEQI_2"
        Me.txtQBEQI_2.Size = New System.Drawing.Size(55, 20)
        Me.txtQBEQI_2.TabIndex = 47
        Me.txtQBEQI_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkQBEQI_9
        '
        Me.chkQBEQI_9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQBEQI_9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkQBEQI_9.ForeColor = System.Drawing.Color.Navy
        Me.chkQBEQI_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkQBEQI_9.Location = New System.Drawing.Point(29, 255)
        Me.chkQBEQI_9.Margin = New System.Windows.Forms.Padding(4)
        Me.chkQBEQI_9.Name = "chkQBEQI_9"
        Me.chkQBEQI_9.Size = New System.Drawing.Size(206, 21)
        Me.chkQBEQI_9.TabIndex = 46
        Me.chkQBEQI_9.Text = "Attivazione immediata"
        Me.chkQBEQI_9.UseVisualStyleBackColor = True
        '
        'txtQBEQI
        '
        Me.txtQBEQI.Location = New System.Drawing.Point(40, 340)
        Me.txtQBEQI.Name = "txtQBEQI"
        Me.txtQBEQI.Size = New System.Drawing.Size(246, 20)
        Me.txtQBEQI.TabIndex = 48
        '
        'txtEQ_Time
        '
        Me.txtEQ_Time.Location = New System.Drawing.Point(346, 330)
        Me.txtEQ_Time.Name = "txtEQ_Time"
        Me.txtEQ_Time.Size = New System.Drawing.Size(82, 20)
        Me.txtEQ_Time.TabIndex = 49
        '
        'txtEqGiorno_1
        '
        Me.txtEqGiorno_1.Location = New System.Drawing.Point(475, 64)
        Me.txtEqGiorno_1.Name = "txtEqGiorno_1"
        Me.txtEqGiorno_1.Size = New System.Drawing.Size(33, 20)
        Me.txtEqGiorno_1.TabIndex = 50
        Me.txtEqGiorno_1.Text = "10"
        Me.txtEqGiorno_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEqGiorno_1.Visible = False
        '
        'txtEqGiorno_2
        '
        Me.txtEqGiorno_2.Location = New System.Drawing.Point(523, 64)
        Me.txtEqGiorno_2.Name = "txtEqGiorno_2"
        Me.txtEqGiorno_2.Size = New System.Drawing.Size(33, 20)
        Me.txtEqGiorno_2.TabIndex = 51
        Me.txtEqGiorno_2.Text = "25"
        Me.txtEqGiorno_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEqGiorno_2.Visible = False
        '
        'lblEqUltimaFatta
        '
        Me.lblEqUltimaFatta.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEqUltimaFatta.ForeColor = System.Drawing.Color.Navy
        Me.lblEqUltimaFatta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEqUltimaFatta.Location = New System.Drawing.Point(472, 97)
        Me.lblEqUltimaFatta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEqUltimaFatta.Name = "lblEqUltimaFatta"
        Me.lblEqUltimaFatta.Size = New System.Drawing.Size(104, 20)
        Me.lblEqUltimaFatta.TabIndex = 52
        Me.lblEqUltimaFatta.Text = "Ultima Eq fatta"
        Me.lblEqUltimaFatta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEqUltimaFatta.Visible = False
        '
        'gpbEqGestione
        '
        Me.gpbEqGestione.Controls.Add(Me.rdbEqGestioneMivobex)
        Me.gpbEqGestione.Controls.Add(Me.rdbEqGestioneInverter)
        Me.gpbEqGestione.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbEqGestione.ForeColor = System.Drawing.Color.Navy
        Me.gpbEqGestione.Location = New System.Drawing.Point(91, 369)
        Me.gpbEqGestione.Name = "gpbEqGestione"
        Me.gpbEqGestione.Size = New System.Drawing.Size(149, 61)
        Me.gpbEqGestione.TabIndex = 147
        Me.gpbEqGestione.TabStop = False
        Me.gpbEqGestione.Text = " GESTIONE EQ "
        '
        'rdbEqGestioneMivobex
        '
        Me.rdbEqGestioneMivobex.AutoSize = True
        Me.rdbEqGestioneMivobex.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbEqGestioneMivobex.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbEqGestioneMivobex.ForeColor = System.Drawing.Color.Navy
        Me.rdbEqGestioneMivobex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbEqGestioneMivobex.Location = New System.Drawing.Point(76, 22)
        Me.rdbEqGestioneMivobex.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbEqGestioneMivobex.Name = "rdbEqGestioneMivobex"
        Me.rdbEqGestioneMivobex.Size = New System.Drawing.Size(55, 31)
        Me.rdbEqGestioneMivobex.TabIndex = 54
        Me.rdbEqGestioneMivobex.TabStop = True
        Me.rdbEqGestioneMivobex.Text = "Mivobex"
        Me.rdbEqGestioneMivobex.UseVisualStyleBackColor = True
        '
        'rdbEqGestioneInverter
        '
        Me.rdbEqGestioneInverter.AutoSize = True
        Me.rdbEqGestioneInverter.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdbEqGestioneInverter.Checked = True
        Me.rdbEqGestioneInverter.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.rdbEqGestioneInverter.ForeColor = System.Drawing.Color.Navy
        Me.rdbEqGestioneInverter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdbEqGestioneInverter.Location = New System.Drawing.Point(11, 21)
        Me.rdbEqGestioneInverter.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbEqGestioneInverter.Name = "rdbEqGestioneInverter"
        Me.rdbEqGestioneInverter.Size = New System.Drawing.Size(55, 31)
        Me.rdbEqGestioneInverter.TabIndex = 53
        Me.rdbEqGestioneInverter.TabStop = True
        Me.rdbEqGestioneInverter.Text = "Inverter"
        Me.rdbEqGestioneInverter.UseVisualStyleBackColor = True
        '
        'frmEQ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(640, 499)
        Me.ControlBox = False
        Me.Controls.Add(Me.gpbEqGestione)
        Me.Controls.Add(Me.lblEqUltimaFatta)
        Me.Controls.Add(Me.txtEqGiorno_2)
        Me.Controls.Add(Me.txtEqGiorno_1)
        Me.Controls.Add(Me.txtEQ_Time)
        Me.Controls.Add(Me.txtQBEQI)
        Me.Controls.Add(Me.gpbContenitoreEQ)
        Me.Controls.Add(Me.lblAttenderePrego)
        Me.Controls.Add(Me.lblErrore)
        Me.Controls.Add(Me.cmdTornaSetupDaEQ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmEQ"
        Me.Text = "frmEQ"
        Me.gpbContenitoreEQ.ResumeLayout(False)
        Me.gpbContenitoreEQ.PerformLayout()
        Me.gpbEqGestione.ResumeLayout(False)
        Me.gpbEqGestione.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdTornaSetupDaEQ As System.Windows.Forms.Button
    Friend WithEvents lblErrore As System.Windows.Forms.Label
    Friend WithEvents lblAttenderePrego As System.Windows.Forms.Label
    Friend WithEvents gpbContenitoreEQ As GroupBox
    Friend WithEvents chkQBEQI_9 As CheckBox
    Friend WithEvents lblQBEQI_2 As Label
    Friend WithEvents txtQBEQI_2 As TextBox
    Friend WithEvents lblQBEQI_3 As Label
    Friend WithEvents txtQBEQI_3 As TextBox
    Friend WithEvents lblQBEQI_4 As Label
    Friend WithEvents txtQBEQI_4 As TextBox
    Friend WithEvents lblQBEQI_5 As Label
    Friend WithEvents txtQBEQI_5 As TextBox
    Friend WithEvents lblQBEQI_8 As Label
    Friend WithEvents txtQBEQI_8 As TextBox
    Friend WithEvents lblQBEQI_7 As Label
    Friend WithEvents txtQBEQI_7 As TextBox
    Friend WithEvents lblQBEQI_6 As Label
    Friend WithEvents txtQBEQI_6 As TextBox
    Friend WithEvents chkQBEQI_1 As CheckBox
    Friend WithEvents txtQBEQI As TextBox
    Friend WithEvents txtEQ_Time As TextBox
    Friend WithEvents lblGo As Label
    Friend WithEvents cmbQBEQI_2 As ComboBox
    Friend WithEvents cmbQBEQI_3 As ComboBox
    Friend WithEvents cmbQBEQI_6 As ComboBox
    Friend WithEvents cmbQBEQI_8 As ComboBox
    Friend WithEvents cmbQBEQI_7 As ComboBox
    Friend WithEvents cmbQBEQI_5 As ComboBox
    Friend WithEvents cmbQBEQI_4 As ComboBox
    Friend WithEvents txtEqGiorno_1 As TextBox
    Friend WithEvents txtEqGiorno_2 As TextBox
    Friend WithEvents lblEqUltimaFatta As Label
    Friend WithEvents gpbEqGestione As GroupBox
    Friend WithEvents rdbEqGestioneMivobex As RadioButton
    Friend WithEvents rdbEqGestioneInverter As RadioButton
    Friend WithEvents txtQBEQI_10 As TextBox
    Friend WithEvents lblQBEQI_10 As Label
End Class
