Partial Class frmEGO
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEGO))
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 38)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 14)
        Me.Label22.TabIndex = 179
        Me.Label22.Text = "3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(5, 21)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 14)
        Me.Label23.TabIndex = 178
        Me.Label23.Text = "2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(5, 3)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 14)
        Me.Label24.TabIndex = 177
        Me.Label24.Text = "1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Location = New System.Drawing.Point(987, 228)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(27, 149)
        Me.Panel4.TabIndex = 171
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(5, 129)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 14)
        Me.Label9.TabIndex = 184
        Me.Label9.Text = "8"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(5, 112)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 14)
        Me.Label10.TabIndex = 183
        Me.Label10.Text = "7"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(5, 93)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 14)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "6"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(5, 75)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 14)
        Me.Label12.TabIndex = 181
        Me.Label12.Text = "5"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(5, 57)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 14)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "4"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(5, 38)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 14)
        Me.Label14.TabIndex = 179
        Me.Label14.Text = "3"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(5, 21)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 14)
        Me.Label15.TabIndex = 178
        Me.Label15.Text = "2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(5, 3)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 14)
        Me.Label16.TabIndex = 177
        Me.Label16.Text = "1"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(987, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(27, 149)
        Me.Panel3.TabIndex = 170
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(5, 129)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 14)
        Me.Label8.TabIndex = 184
        Me.Label8.Text = "8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(5, 112)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 14)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(5, 93)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 14)
        Me.Label6.TabIndex = 182
        Me.Label6.Text = "6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(5, 75)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 14)
        Me.Label5.TabIndex = 181
        Me.Label5.Text = "5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(5, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 14)
        Me.Label4.TabIndex = 180
        Me.Label4.Text = "4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 38)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 14)
        Me.Label3.TabIndex = 179
        Me.Label3.Text = "3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(5, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 14)
        Me.Label2.TabIndex = 178
        Me.Label2.Text = "2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(5, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 14)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdbTutti
        '
        Me.rdbTutti.AutoSize = True
        Me.rdbTutti.Location = New System.Drawing.Point(16, 26)
        Me.rdbTutti.Name = "rdbTutti"
        Me.rdbTutti.Size = New System.Drawing.Size(48, 19)
        Me.rdbTutti.TabIndex = 170
        Me.rdbTutti.TabStop = True
        Me.rdbTutti.Text = "Tutti"
        Me.rdbTutti.UseVisualStyleBackColor = True
        '
        'rdbNessuno
        '
        Me.rdbNessuno.AutoSize = True
        Me.rdbNessuno.Location = New System.Drawing.Point(16, 49)
        Me.rdbNessuno.Name = "rdbNessuno"
        Me.rdbNessuno.Size = New System.Drawing.Size(74, 19)
        Me.rdbNessuno.TabIndex = 171
        Me.rdbNessuno.TabStop = True
        Me.rdbNessuno.Text = "Nessuno"
        Me.rdbNessuno.UseVisualStyleBackColor = True
        '
        'grbAbilitati
        '
        Me.grbAbilitati.Controls.Add(Me.rdbNessuno)
        Me.grbAbilitati.Controls.Add(Me.rdbTutti)
        Me.grbAbilitati.Location = New System.Drawing.Point(1275, 304)
        Me.grbAbilitati.Name = "grbAbilitati"
        Me.grbAbilitati.Size = New System.Drawing.Size(127, 84)
        Me.grbAbilitati.TabIndex = 173
        Me.grbAbilitati.TabStop = False
        Me.grbAbilitati.Text = " Abilitazione "
        Me.grbAbilitati.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1079, 310)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(129, 63)
        Me.Button5.TabIndex = 174
        Me.Button5.Text = "Button5 simulazione"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(14, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(95, 45)
        Me.PictureBox2.TabIndex = 175
        Me.PictureBox2.TabStop = False
        '
        'txtNome1
        '
        Me.txtNome1.ForeColor = System.Drawing.Color.Navy
        Me.txtNome1.Location = New System.Drawing.Point(391, 26)
        Me.txtNome1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome1.Name = "txtNome1"
        Me.txtNome1.Size = New System.Drawing.Size(78, 19)
        Me.txtNome1.TabIndex = 176
        Me.txtNome1.Text = "rele 1"
        Me.txtNome1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(380, 30)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 15)
        Me.Label33.TabIndex = 177
        Me.Label33.Text = "1"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gpbImpostazioni
        '
        Me.gpbImpostazioni.Controls.Add(Me.Label41)
        Me.gpbImpostazioni.Controls.Add(Me.lblEGO_Ritardo)
        Me.gpbImpostazioni.Controls.Add(Me.cmbEGO_Ritardo)
        Me.gpbImpostazioni.Controls.Add(Me.EGO_ckbAbilTutto)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome8)
        Me.gpbImpostazioni.Controls.Add(Me.Label37)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome7)
        Me.gpbImpostazioni.Controls.Add(Me.Label38)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome6)
        Me.gpbImpostazioni.Controls.Add(Me.EGO_TextPorta)
        Me.gpbImpostazioni.Controls.Add(Me.Label39)
        Me.gpbImpostazioni.Controls.Add(Me.lblIOTPorta4)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome5)
        Me.gpbImpostazioni.Controls.Add(Me.lblSONOFFIp4)
        Me.gpbImpostazioni.Controls.Add(Me.Label40)
        Me.gpbImpostazioni.Controls.Add(Me.EGO_TextIp)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome4)
        Me.gpbImpostazioni.Controls.Add(Me.Label36)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome3)
        Me.gpbImpostazioni.Controls.Add(Me.Label35)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome2)
        Me.gpbImpostazioni.Controls.Add(Me.Label34)
        Me.gpbImpostazioni.Controls.Add(Me.txtNome1)
        Me.gpbImpostazioni.Controls.Add(Me.Label33)
        Me.gpbImpostazioni.Controls.Add(Me.ShapeContainer2)
        Me.gpbImpostazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.gpbImpostazioni.ForeColor = System.Drawing.Color.Navy
        Me.gpbImpostazioni.Location = New System.Drawing.Point(123, 7)
        Me.gpbImpostazioni.Name = "gpbImpostazioni"
        Me.gpbImpostazioni.Size = New System.Drawing.Size(821, 94)
        Me.gpbImpostazioni.TabIndex = 178
        Me.gpbImpostazioni.TabStop = False
        Me.gpbImpostazioni.Text = " IMPOSTA "
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 6.26087!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(163, 58)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 12)
        Me.Label41.TabIndex = 196
        Me.Label41.Text = "Sec"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEGO_Ritardo
        '
        Me.lblEGO_Ritardo.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.lblEGO_Ritardo.ForeColor = System.Drawing.Color.Navy
        Me.lblEGO_Ritardo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEGO_Ritardo.Location = New System.Drawing.Point(242, 54)
        Me.lblEGO_Ritardo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEGO_Ritardo.Name = "lblEGO_Ritardo"
        Me.lblEGO_Ritardo.Size = New System.Drawing.Size(120, 20)
        Me.lblEGO_Ritardo.TabIndex = 195
        Me.lblEGO_Ritardo.Text = "Ritardo"
        Me.lblEGO_Ritardo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEGO_Ritardo
        '
        Me.cmbEGO_Ritardo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.cmbEGO_Ritardo.ForeColor = System.Drawing.Color.Navy
        Me.cmbEGO_Ritardo.FormattingEnabled = True
        Me.cmbEGO_Ritardo.Location = New System.Drawing.Point(187, 54)
        Me.cmbEGO_Ritardo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbEGO_Ritardo.Name = "cmbEGO_Ritardo"
        Me.cmbEGO_Ritardo.Size = New System.Drawing.Size(50, 21)
        Me.cmbEGO_Ritardo.TabIndex = 194
        '
        'EGO_ckbAbilTutto
        '
        Me.EGO_ckbAbilTutto.AutoSize = True
        Me.EGO_ckbAbilTutto.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.EGO_ckbAbilTutto.Location = New System.Drawing.Point(188, 27)
        Me.EGO_ckbAbilTutto.Name = "EGO_ckbAbilTutto"
        Me.EGO_ckbAbilTutto.Size = New System.Drawing.Size(71, 18)
        Me.EGO_ckbAbilTutto.TabIndex = 193
        Me.EGO_ckbAbilTutto.Text = "Abilitato"
        Me.EGO_ckbAbilTutto.UseVisualStyleBackColor = True
        '
        'txtNome8
        '
        Me.txtNome8.ForeColor = System.Drawing.Color.Navy
        Me.txtNome8.Location = New System.Drawing.Point(728, 58)
        Me.txtNome8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome8.Name = "txtNome8"
        Me.txtNome8.Size = New System.Drawing.Size(78, 19)
        Me.txtNome8.TabIndex = 190
        Me.txtNome8.Text = "rele 8"
        Me.txtNome8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(716, 62)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 15)
        Me.Label37.TabIndex = 191
        Me.Label37.Text = "8"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome7
        '
        Me.txtNome7.ForeColor = System.Drawing.Color.Navy
        Me.txtNome7.Location = New System.Drawing.Point(612, 58)
        Me.txtNome7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome7.Name = "txtNome7"
        Me.txtNome7.Size = New System.Drawing.Size(78, 19)
        Me.txtNome7.TabIndex = 188
        Me.txtNome7.Text = "rele 7"
        Me.txtNome7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(600, 62)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 15)
        Me.Label38.TabIndex = 189
        Me.Label38.Text = "7"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome6
        '
        Me.txtNome6.ForeColor = System.Drawing.Color.Navy
        Me.txtNome6.Location = New System.Drawing.Point(500, 58)
        Me.txtNome6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome6.Name = "txtNome6"
        Me.txtNome6.Size = New System.Drawing.Size(78, 19)
        Me.txtNome6.TabIndex = 186
        Me.txtNome6.Text = "rele 6"
        Me.txtNome6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(488, 62)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 15)
        Me.Label39.TabIndex = 187
        Me.Label39.Text = "6"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome5
        '
        Me.txtNome5.ForeColor = System.Drawing.Color.Navy
        Me.txtNome5.Location = New System.Drawing.Point(391, 58)
        Me.txtNome5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome5.Name = "txtNome5"
        Me.txtNome5.Size = New System.Drawing.Size(78, 19)
        Me.txtNome5.TabIndex = 184
        Me.txtNome5.Text = "rele 5"
        Me.txtNome5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(379, 62)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(15, 15)
        Me.Label40.TabIndex = 185
        Me.Label40.Text = "5"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome4
        '
        Me.txtNome4.ForeColor = System.Drawing.Color.Navy
        Me.txtNome4.Location = New System.Drawing.Point(728, 26)
        Me.txtNome4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome4.Name = "txtNome4"
        Me.txtNome4.Size = New System.Drawing.Size(78, 19)
        Me.txtNome4.TabIndex = 182
        Me.txtNome4.Text = "rele 4"
        Me.txtNome4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Navy
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(716, 30)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 15)
        Me.Label36.TabIndex = 183
        Me.Label36.Text = "4"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome3
        '
        Me.txtNome3.ForeColor = System.Drawing.Color.Navy
        Me.txtNome3.Location = New System.Drawing.Point(612, 26)
        Me.txtNome3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome3.Name = "txtNome3"
        Me.txtNome3.Size = New System.Drawing.Size(78, 19)
        Me.txtNome3.TabIndex = 180
        Me.txtNome3.Text = "rele 3"
        Me.txtNome3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(600, 29)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 15)
        Me.Label35.TabIndex = 181
        Me.Label35.Text = "3"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome2
        '
        Me.txtNome2.ForeColor = System.Drawing.Color.Navy
        Me.txtNome2.Location = New System.Drawing.Point(500, 26)
        Me.txtNome2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNome2.Name = "txtNome2"
        Me.txtNome2.Size = New System.Drawing.Size(78, 19)
        Me.txtNome2.TabIndex = 178
        Me.txtNome2.Text = "rele 2"
        Me.txtNome2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Navy
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(488, 29)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 15)
        Me.Label34.TabIndex = 179
        Me.Label34.Text = "2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(815, 76)
        Me.ShapeContainer2.TabIndex = 192
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Navy
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 154
        Me.LineShape1.X2 = 154
        Me.LineShape1.Y1 = -2
        Me.LineShape1.Y2 = 65
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Navy
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 367
        Me.LineShape2.X2 = 367
        Me.LineShape2.Y1 = 0
        Me.LineShape2.Y2 = 67
        '
        'lsp1
        '
        Me.lsp1.BorderColor = System.Drawing.Color.Red
        Me.lsp1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lsp1.BorderWidth = 5
        Me.lsp1.Name = "lsp1"
        Me.lsp1.X1 = 1034
        Me.lsp1.X2 = 4
        Me.lsp1.Y1 = 104
        Me.lsp1.Y2 = 104
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(1051, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(90, 71)
        Me.Panel1.TabIndex = 180
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1064, 170)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(76, 66)
        Me.PictureBox1.TabIndex = 181
        Me.PictureBox1.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lsp2, Me.lsp4, Me.lsp3, Me.lsp1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1447, 780)
        Me.ShapeContainer1.TabIndex = 182
        Me.ShapeContainer1.TabStop = False
        '
        'lsp2
        '
        Me.lsp2.BorderColor = System.Drawing.Color.Red
        Me.lsp2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lsp2.BorderWidth = 5
        Me.lsp2.Name = "lsp2"
        Me.lsp2.X1 = 1033
        Me.lsp2.X2 = 1033
        Me.lsp2.Y1 = 504
        Me.lsp2.Y2 = 103
        '
        'lsp4
        '
        Me.lsp4.BorderColor = System.Drawing.Color.Red
        Me.lsp4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lsp4.BorderWidth = 5
        Me.lsp4.Name = "lsp4"
        Me.lsp4.X1 = 7
        Me.lsp4.X2 = 7
        Me.lsp4.Y1 = 505
        Me.lsp4.Y2 = 104
        '
        'lsp3
        '
        Me.lsp3.BorderColor = System.Drawing.Color.Red
        Me.lsp3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lsp3.BorderWidth = 5
        Me.lsp3.Name = "lsp3"
        Me.lsp3.X1 = 1030
        Me.lsp3.X2 = 5
        Me.lsp3.Y1 = 503
        Me.lsp3.Y2 = 503
        '
        'frmEGO
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(1447, 780)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gpbImpostazioni)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.grbAbilitati)
        Me.Controls.Add(Me.PanelOrario)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmEGO"
        Me.Text = "a"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbpOre0.ResumeLayout(False)
        Me.gbpOre0.PerformLayout
        Me.gbpOre1.ResumeLayout(False)
        Me.gbpOre1.PerformLayout
        Me.gbpOre2.ResumeLayout(False)
        Me.gbpOre2.PerformLayout
        Me.gbpOre5.ResumeLayout(False)
        Me.gbpOre5.PerformLayout
        Me.gbpOre4.ResumeLayout(False)
        Me.gbpOre4.PerformLayout
        Me.gbpOre3.ResumeLayout(False)
        Me.gbpOre3.PerformLayout
        Me.gbpOre8.ResumeLayout(False)
        Me.gbpOre8.PerformLayout
        Me.gbpOre7.ResumeLayout(False)
        Me.gbpOre7.PerformLayout
        Me.gbpOre6.ResumeLayout(False)
        Me.gbpOre6.PerformLayout
        Me.gbpOre11.ResumeLayout(False)
        Me.gbpOre11.PerformLayout
        Me.gbpOre10.ResumeLayout(False)
        Me.gbpOre10.PerformLayout
        Me.gbpOre9.ResumeLayout(False)
        Me.gbpOre9.PerformLayout
        Me.gbpOre23.ResumeLayout(False)
        Me.gbpOre23.PerformLayout
        Me.gbpOre22.ResumeLayout(False)
        Me.gbpOre22.PerformLayout
        Me.gbpOre21.ResumeLayout(False)
        Me.gbpOre21.PerformLayout
        Me.gbpOre20.ResumeLayout(False)
        Me.gbpOre20.PerformLayout
        Me.gbpOre19.ResumeLayout(False)
        Me.gbpOre19.PerformLayout
        Me.gbpOre18.ResumeLayout(False)
        Me.gbpOre18.PerformLayout
        Me.gbpOre17.ResumeLayout(False)
        Me.gbpOre17.PerformLayout
        Me.gbpOre16.ResumeLayout(False)
        Me.gbpOre16.PerformLayout
        Me.gbpOre15.ResumeLayout(False)
        Me.gbpOre15.PerformLayout
        Me.gbpOre14.ResumeLayout(False)
        Me.gbpOre14.PerformLayout
        Me.gbpOre13.ResumeLayout(False)
        Me.gbpOre13.PerformLayout
        Me.gbpOre12.ResumeLayout(False)
        Me.gbpOre12.PerformLayout
        Me.PanelOrario.ResumeLayout(False)
        Me.PanelOrario.PerformLayout
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout
        Me.grbAbilitati.ResumeLayout(False)
        Me.grbAbilitati.PerformLayout
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        Me.gpbImpostazioni.ResumeLayout(False)
        Me.gpbImpostazioni.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(False)

End Sub
End Class
