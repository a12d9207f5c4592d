Partial Class frmEGO
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.gbpOre19.Controls.Add(Me.chkOraAbil_19)
        Me.gbpOre19.Controls.Add(Me.ckb19_8)
        Me.gbpOre19.Controls.Add(Me.ckb19_7)
        Me.gbpOre19.Controls.Add(Me.ckb19_6)
        Me.gbpOre19.Controls.Add(Me.ckb19_5)
        Me.gbpOre19.Controls.Add(Me.ckb19_4)
        Me.gbpOre19.Controls.Add(Me.ckb19_3)
        Me.gbpOre19.Controls.Add(Me.ckb19_2)
        Me.gbpOre19.Controls.Add(Me.ckb19_1)
        Me.gbpOre19.Location = New System.Drawing.Point(586, 209)
        Me.gbpOre19.Name = "gbpOre19"
        Me.gbpOre19.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre19.TabIndex = 164
        Me.gbpOre19.TabStop = False
        Me.gbpOre19.Text = " Ore 7  "
        '
        'chkOraAbil_19
        '
        Me.chkOraAbil_19.AutoSize = True
        Me.chkOraAbil_19.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_19.Name = "chkOraAbil_19"
        Me.chkOraAbil_19.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_19.TabIndex = 172
        Me.chkOraAbil_19.UseVisualStyleBackColor = True
        '
        'ckb19_8
        '
        Me.ckb19_8.AutoSize = True
        Me.ckb19_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb19_8.Name = "ckb19_8"
        Me.ckb19_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_8.TabIndex = 150
        Me.ckb19_8.Text = "banco 1"
        Me.ckb19_8.UseVisualStyleBackColor = False
        '
        'ckb19_7
        '
        Me.ckb19_7.AutoSize = True
        Me.ckb19_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb19_7.Name = "ckb19_7"
        Me.ckb19_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_7.TabIndex = 149
        Me.ckb19_7.Text = "banco 1"
        Me.ckb19_7.UseVisualStyleBackColor = False
        '
        'ckb19_6
        '
        Me.ckb19_6.AutoSize = True
        Me.ckb19_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb19_6.Name = "ckb19_6"
        Me.ckb19_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_6.TabIndex = 148
        Me.ckb19_6.Text = "banco 1"
        Me.ckb19_6.UseVisualStyleBackColor = False
        '
        'ckb19_5
        '
        Me.ckb19_5.AutoSize = True
        Me.ckb19_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb19_5.Name = "ckb19_5"
        Me.ckb19_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_5.TabIndex = 147
        Me.ckb19_5.Text = "banco 1"
        Me.ckb19_5.UseVisualStyleBackColor = False
        '
        'ckb19_4
        '
        Me.ckb19_4.AutoSize = True
        Me.ckb19_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb19_4.Name = "ckb19_4"
        Me.ckb19_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_4.TabIndex = 146
        Me.ckb19_4.Text = "banco 1"
        Me.ckb19_4.UseVisualStyleBackColor = False
        '
        'ckb19_3
        '
        Me.ckb19_3.AutoSize = True
        Me.ckb19_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb19_3.Name = "ckb19_3"
        Me.ckb19_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_3.TabIndex = 145
        Me.ckb19_3.Text = "banco 1"
        Me.ckb19_3.UseVisualStyleBackColor = False
        '
        'ckb19_2
        '
        Me.ckb19_2.AutoSize = True
        Me.ckb19_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb19_2.Name = "ckb19_2"
        Me.ckb19_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_2.TabIndex = 144
        Me.ckb19_2.Text = "banco 1"
        Me.ckb19_2.UseVisualStyleBackColor = False
        '
        'ckb19_1
        '
        Me.ckb19_1.AutoSize = True
        Me.ckb19_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb19_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb19_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb19_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb19_1.Name = "ckb19_1"
        Me.ckb19_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb19_1.TabIndex = 143
        Me.ckb19_1.Text = "banco 1"
        Me.ckb19_1.UseVisualStyleBackColor = False
        '
        'gbpOre18
        '
        Me.gbpOre18.Controls.Add(Me.chkOraAbil_18)
        Me.gbpOre18.Controls.Add(Me.ckb18_8)
        Me.gbpOre18.Controls.Add(Me.ckb18_7)
        Me.gbpOre18.Controls.Add(Me.ckb18_6)
        Me.gbpOre18.Controls.Add(Me.ckb18_5)
        Me.gbpOre18.Controls.Add(Me.ckb18_4)
        Me.gbpOre18.Controls.Add(Me.ckb18_3)
        Me.gbpOre18.Controls.Add(Me.ckb18_2)
        Me.gbpOre18.Controls.Add(Me.ckb18_1)
        Me.gbpOre18.Location = New System.Drawing.Point(508, 209)
        Me.gbpOre18.Name = "gbpOre18"
        Me.gbpOre18.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre18.TabIndex = 163
        Me.gbpOre18.TabStop = False
        Me.gbpOre18.Text = " Ore 6 "
        '
        'chkOraAbil_18
        '
        Me.chkOraAbil_18.AutoSize = True
        Me.chkOraAbil_18.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_18.Name = "chkOraAbil_18"
        Me.chkOraAbil_18.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_18.TabIndex = 172
        Me.chkOraAbil_18.UseVisualStyleBackColor = True
        '
        'ckb18_8
        '
        Me.ckb18_8.AutoSize = True
        Me.ckb18_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb18_8.Name = "ckb18_8"
        Me.ckb18_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_8.TabIndex = 150
        Me.ckb18_8.Text = "banco 1"
        Me.ckb18_8.UseVisualStyleBackColor = False
        '
        'ckb18_7
        '
        Me.ckb18_7.AutoSize = True
        Me.ckb18_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb18_7.Name = "ckb18_7"
        Me.ckb18_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_7.TabIndex = 149
        Me.ckb18_7.Text = "banco 1"
        Me.ckb18_7.UseVisualStyleBackColor = False
        '
        'ckb18_6
        '
        Me.ckb18_6.AutoSize = True
        Me.ckb18_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb18_6.Name = "ckb18_6"
        Me.ckb18_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_6.TabIndex = 148
        Me.ckb18_6.Text = "banco 1"
        Me.ckb18_6.UseVisualStyleBackColor = False
        '
        'ckb18_5
        '
        Me.ckb18_5.AutoSize = True
        Me.ckb18_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb18_5.Name = "ckb18_5"
        Me.ckb18_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_5.TabIndex = 147
        Me.ckb18_5.Text = "banco 1"
        Me.ckb18_5.UseVisualStyleBackColor = False
        '
        'ckb18_4
        '
        Me.ckb18_4.AutoSize = True
        Me.ckb18_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb18_4.Name = "ckb18_4"
        Me.ckb18_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_4.TabIndex = 146
        Me.ckb18_4.Text = "banco 1"
        Me.ckb18_4.UseVisualStyleBackColor = False
        '
        'ckb18_3
        '
        Me.ckb18_3.AutoSize = True
        Me.ckb18_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb18_3.Name = "ckb18_3"
        Me.ckb18_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_3.TabIndex = 145
        Me.ckb18_3.Text = "banco 1"
        Me.ckb18_3.UseVisualStyleBackColor = False
        '
        'ckb18_2
        '
        Me.ckb18_2.AutoSize = True
        Me.ckb18_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb18_2.Name = "ckb18_2"
        Me.ckb18_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_2.TabIndex = 144
        Me.ckb18_2.Text = "banco 1"
        Me.ckb18_2.UseVisualStyleBackColor = False
        '
        'ckb18_1
        '
        Me.ckb18_1.AutoSize = True
        Me.ckb18_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb18_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb18_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb18_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb18_1.Name = "ckb18_1"
        Me.ckb18_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb18_1.TabIndex = 143
        Me.ckb18_1.Text = "banco 1"
        Me.ckb18_1.UseVisualStyleBackColor = False
        '
        'gbpOre17
        '
        Me.gbpOre17.Controls.Add(Me.chkOraAbil_17)
        Me.gbpOre17.Controls.Add(Me.ckb17_8)
        Me.gbpOre17.Controls.Add(Me.ckb17_7)
        Me.gbpOre17.Controls.Add(Me.ckb17_6)
        Me.gbpOre17.Controls.Add(Me.ckb17_5)
        Me.gbpOre17.Controls.Add(Me.ckb17_4)
        Me.gbpOre17.Controls.Add(Me.ckb17_3)
        Me.gbpOre17.Controls.Add(Me.ckb17_2)
        Me.gbpOre17.Controls.Add(Me.ckb17_1)
        Me.gbpOre17.Location = New System.Drawing.Point(430, 209)
        Me.gbpOre17.Name = "gbpOre17"
        Me.gbpOre17.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre17.TabIndex = 162
        Me.gbpOre17.TabStop = False
        Me.gbpOre17.Text = " Ore 5 "
        '
        'chkOraAbil_17
        '
        Me.chkOraAbil_17.AutoSize = True
        Me.chkOraAbil_17.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_17.Name = "chkOraAbil_17"
        Me.chkOraAbil_17.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_17.TabIndex = 171
        Me.chkOraAbil_17.UseVisualStyleBackColor = True
        '
        'ckb17_8
        '
        Me.ckb17_8.AutoSize = True
        Me.ckb17_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb17_8.Name = "ckb17_8"
        Me.ckb17_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_8.TabIndex = 150
        Me.ckb17_8.Text = "banco 1"
        Me.ckb17_8.UseVisualStyleBackColor = False
        '
        'ckb17_7
        '
        Me.ckb17_7.AutoSize = True
        Me.ckb17_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb17_7.Name = "ckb17_7"
        Me.ckb17_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_7.TabIndex = 149
        Me.ckb17_7.Text = "banco 1"
        Me.ckb17_7.UseVisualStyleBackColor = False
        '
        'ckb17_6
        '
        Me.ckb17_6.AutoSize = True
        Me.ckb17_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb17_6.Name = "ckb17_6"
        Me.ckb17_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_6.TabIndex = 148
        Me.ckb17_6.Text = "banco 1"
        Me.ckb17_6.UseVisualStyleBackColor = False
        '
        'ckb17_5
        '
        Me.ckb17_5.AutoSize = True
        Me.ckb17_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb17_5.Name = "ckb17_5"
        Me.ckb17_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_5.TabIndex = 147
        Me.ckb17_5.Text = "banco 1"
        Me.ckb17_5.UseVisualStyleBackColor = False
        '
        'ckb17_4
        '
        Me.ckb17_4.AutoSize = True
        Me.ckb17_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb17_4.Name = "ckb17_4"
        Me.ckb17_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_4.TabIndex = 146
        Me.ckb17_4.Text = "banco 1"
        Me.ckb17_4.UseVisualStyleBackColor = False
        '
        'ckb17_3
        '
        Me.ckb17_3.AutoSize = True
        Me.ckb17_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb17_3.Name = "ckb17_3"
        Me.ckb17_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_3.TabIndex = 145
        Me.ckb17_3.Text = "banco 1"
        Me.ckb17_3.UseVisualStyleBackColor = False
        '
        'ckb17_2
        '
        Me.ckb17_2.AutoSize = True
        Me.ckb17_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb17_2.Name = "ckb17_2"
        Me.ckb17_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_2.TabIndex = 144
        Me.ckb17_2.Text = "banco 1"
        Me.ckb17_2.UseVisualStyleBackColor = False
        '
        'ckb17_1
        '
        Me.ckb17_1.AutoSize = True
        Me.ckb17_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb17_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb17_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb17_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb17_1.Name = "ckb17_1"
        Me.ckb17_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb17_1.TabIndex = 143
        Me.ckb17_1.Text = "banco 1"
        Me.ckb17_1.UseVisualStyleBackColor = False
        '
        'gbpOre16
        '
        Me.gbpOre16.Controls.Add(Me.chkOraAbil_16)
        Me.gbpOre16.Controls.Add(Me.ckb16_8)
        Me.gbpOre16.Controls.Add(Me.ckb16_7)
        Me.gbpOre16.Controls.Add(Me.ckb16_6)
        Me.gbpOre16.Controls.Add(Me.ckb16_5)
        Me.gbpOre16.Controls.Add(Me.ckb16_4)
        Me.gbpOre16.Controls.Add(Me.ckb16_3)
        Me.gbpOre16.Controls.Add(Me.ckb16_2)
        Me.gbpOre16.Controls.Add(Me.ckb16_1)
        Me.gbpOre16.Location = New System.Drawing.Point(352, 209)
        Me.gbpOre16.Name = "gbpOre16"
        Me.gbpOre16.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre16.TabIndex = 161
        Me.gbpOre16.TabStop = False
        Me.gbpOre16.Text = " Ore 4 "
        '
        'chkOraAbil_16
        '
        Me.chkOraAbil_16.AutoSize = True
        Me.chkOraAbil_16.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_16.Name = "chkOraAbil_16"
        Me.chkOraAbil_16.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_16.TabIndex = 171
        Me.chkOraAbil_16.UseVisualStyleBackColor = True
        '
        'ckb16_8
        '
        Me.ckb16_8.AutoSize = True
        Me.ckb16_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb16_8.Name = "ckb16_8"
        Me.ckb16_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_8.TabIndex = 150
        Me.ckb16_8.Text = "banco 1"
        Me.ckb16_8.UseVisualStyleBackColor = False
        '
        'ckb16_7
        '
        Me.ckb16_7.AutoSize = True
        Me.ckb16_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb16_7.Name = "ckb16_7"
        Me.ckb16_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_7.TabIndex = 149
        Me.ckb16_7.Text = "banco 1"
        Me.ckb16_7.UseVisualStyleBackColor = False
        '
        'ckb16_6
        '
        Me.ckb16_6.AutoSize = True
        Me.ckb16_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb16_6.Name = "ckb16_6"
        Me.ckb16_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_6.TabIndex = 148
        Me.ckb16_6.Text = "banco 1"
        Me.ckb16_6.UseVisualStyleBackColor = False
        '
        'ckb16_5
        '
        Me.ckb16_5.AutoSize = True
        Me.ckb16_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb16_5.Name = "ckb16_5"
        Me.ckb16_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_5.TabIndex = 147
        Me.ckb16_5.Text = "banco 1"
        Me.ckb16_5.UseVisualStyleBackColor = False
        '
        'ckb16_4
        '
        Me.ckb16_4.AutoSize = True
        Me.ckb16_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb16_4.Name = "ckb16_4"
        Me.ckb16_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_4.TabIndex = 146
        Me.ckb16_4.Text = "banco 1"
        Me.ckb16_4.UseVisualStyleBackColor = False
        '
        'ckb16_3
        '
        Me.ckb16_3.AutoSize = True
        Me.ckb16_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb16_3.Name = "ckb16_3"
        Me.ckb16_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_3.TabIndex = 145
        Me.ckb16_3.Text = "banco 1"
        Me.ckb16_3.UseVisualStyleBackColor = False
        '
        'ckb16_2
        '
        Me.ckb16_2.AutoSize = True
        Me.ckb16_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb16_2.Name = "ckb16_2"
        Me.ckb16_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_2.TabIndex = 144
        Me.ckb16_2.Text = "banco 1"
        Me.ckb16_2.UseVisualStyleBackColor = False
        '
        'ckb16_1
        '
        Me.ckb16_1.AutoSize = True
        Me.ckb16_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb16_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb16_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb16_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb16_1.Name = "ckb16_1"
        Me.ckb16_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb16_1.TabIndex = 143
        Me.ckb16_1.Text = "banco 1"
        Me.ckb16_1.UseVisualStyleBackColor = False
        '
        'gbpOre15
        '
        Me.gbpOre15.Controls.Add(Me.chkOraAbil_15)
        Me.gbpOre15.Controls.Add(Me.ckb15_8)
        Me.gbpOre15.Controls.Add(Me.ckb15_7)
        Me.gbpOre15.Controls.Add(Me.ckb15_6)
        Me.gbpOre15.Controls.Add(Me.ckb15_5)
        Me.gbpOre15.Controls.Add(Me.ckb15_4)
        Me.gbpOre15.Controls.Add(Me.ckb15_3)
        Me.gbpOre15.Controls.Add(Me.ckb15_2)
        Me.gbpOre15.Controls.Add(Me.ckb15_1)
        Me.gbpOre15.Location = New System.Drawing.Point(274, 209)
        Me.gbpOre15.Name = "gbpOre15"
        Me.gbpOre15.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre15.TabIndex = 160
        Me.gbpOre15.TabStop = False
        Me.gbpOre15.Text = " Ore 3 "
        '
        'chkOraAbil_15
        '
        Me.chkOraAbil_15.AutoSize = True
        Me.chkOraAbil_15.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_15.Name = "chkOraAbil_15"
        Me.chkOraAbil_15.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_15.TabIndex = 171
        Me.chkOraAbil_15.UseVisualStyleBackColor = True
        '
        'ckb15_8
        '
        Me.ckb15_8.AutoSize = True
        Me.ckb15_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb15_8.Name = "ckb15_8"
        Me.ckb15_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_8.TabIndex = 150
        Me.ckb15_8.Text = "banco 1"
        Me.ckb15_8.UseVisualStyleBackColor = False
        '
        'ckb15_7
        '
        Me.ckb15_7.AutoSize = True
        Me.ckb15_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb15_7.Name = "ckb15_7"
        Me.ckb15_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_7.TabIndex = 149
        Me.ckb15_7.Text = "banco 1"
        Me.ckb15_7.UseVisualStyleBackColor = False
        '
        'ckb15_6
        '
        Me.ckb15_6.AutoSize = True
        Me.ckb15_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb15_6.Name = "ckb15_6"
        Me.ckb15_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_6.TabIndex = 148
        Me.ckb15_6.Text = "banco 1"
        Me.ckb15_6.UseVisualStyleBackColor = False
        '
        'ckb15_5
        '
        Me.ckb15_5.AutoSize = True
        Me.ckb15_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb15_5.Name = "ckb15_5"
        Me.ckb15_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_5.TabIndex = 147
        Me.ckb15_5.Text = "banco 1"
        Me.ckb15_5.UseVisualStyleBackColor = False
        '
        'ckb15_4
        '
        Me.ckb15_4.AutoSize = True
        Me.ckb15_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb15_4.Name = "ckb15_4"
        Me.ckb15_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_4.TabIndex = 146
        Me.ckb15_4.Text = "banco 1"
        Me.ckb15_4.UseVisualStyleBackColor = False
        '
        'ckb15_3
        '
        Me.ckb15_3.AutoSize = True
        Me.ckb15_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb15_3.Name = "ckb15_3"
        Me.ckb15_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_3.TabIndex = 145
        Me.ckb15_3.Text = "banco 1"
        Me.ckb15_3.UseVisualStyleBackColor = False
        '
        'ckb15_2
        '
        Me.ckb15_2.AutoSize = True
        Me.ckb15_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb15_2.Name = "ckb15_2"
        Me.ckb15_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_2.TabIndex = 144
        Me.ckb15_2.Text = "banco 1"
        Me.ckb15_2.UseVisualStyleBackColor = False
        '
        'ckb15_1
        '
        Me.ckb15_1.AutoSize = True
        Me.ckb15_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb15_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb15_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb15_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb15_1.Name = "ckb15_1"
        Me.ckb15_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb15_1.TabIndex = 143
        Me.ckb15_1.Text = "banco 1"
        Me.ckb15_1.UseVisualStyleBackColor = False
        '
        'gbpOre14
        '
        Me.gbpOre14.Controls.Add(Me.chkOraAbil_14)
        Me.gbpOre14.Controls.Add(Me.ckb14_8)
        Me.gbpOre14.Controls.Add(Me.ckb14_7)
        Me.gbpOre14.Controls.Add(Me.ckb14_6)
        Me.gbpOre14.Controls.Add(Me.ckb14_5)
        Me.gbpOre14.Controls.Add(Me.ckb14_4)
        Me.gbpOre14.Controls.Add(Me.ckb14_3)
        Me.gbpOre14.Controls.Add(Me.ckb14_2)
        Me.gbpOre14.Controls.Add(Me.ckb14_1)
        Me.gbpOre14.Location = New System.Drawing.Point(196, 209)
        Me.gbpOre14.Name = "gbpOre14"
        Me.gbpOre14.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre14.TabIndex = 159
        Me.gbpOre14.TabStop = False
        Me.gbpOre14.Text = " Ore 2"
        '
        'chkOraAbil_14
        '
        Me.chkOraAbil_14.AutoSize = True
        Me.chkOraAbil_14.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_14.Name = "chkOraAbil_14"
        Me.chkOraAbil_14.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_14.TabIndex = 171
        Me.chkOraAbil_14.UseVisualStyleBackColor = True
        '
        'ckb14_8
        '
        Me.ckb14_8.AutoSize = True
        Me.ckb14_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb14_8.Name = "ckb14_8"
        Me.ckb14_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_8.TabIndex = 150
        Me.ckb14_8.Text = "banco 1"
        Me.ckb14_8.UseVisualStyleBackColor = False
        '
        'ckb14_7
        '
        Me.ckb14_7.AutoSize = True
        Me.ckb14_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb14_7.Name = "ckb14_7"
        Me.ckb14_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_7.TabIndex = 149
        Me.ckb14_7.Text = "banco 1"
        Me.ckb14_7.UseVisualStyleBackColor = False
        '
        'ckb14_6
        '
        Me.ckb14_6.AutoSize = True
        Me.ckb14_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb14_6.Name = "ckb14_6"
        Me.ckb14_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_6.TabIndex = 148
        Me.ckb14_6.Text = "banco 1"
        Me.ckb14_6.UseVisualStyleBackColor = False
        '
        'ckb14_5
        '
        Me.ckb14_5.AutoSize = True
        Me.ckb14_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb14_5.Name = "ckb14_5"
        Me.ckb14_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_5.TabIndex = 147
        Me.ckb14_5.Text = "banco 1"
        Me.ckb14_5.UseVisualStyleBackColor = False
        '
        'ckb14_4
        '
        Me.ckb14_4.AutoSize = True
        Me.ckb14_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb14_4.Name = "ckb14_4"
        Me.ckb14_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_4.TabIndex = 146
        Me.ckb14_4.Text = "banco 1"
        Me.ckb14_4.UseVisualStyleBackColor = False
        '
        'ckb14_3
        '
        Me.ckb14_3.AutoSize = True
        Me.ckb14_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb14_3.Name = "ckb14_3"
        Me.ckb14_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_3.TabIndex = 145
        Me.ckb14_3.Text = "banco 1"
        Me.ckb14_3.UseVisualStyleBackColor = False
        '
        'ckb14_2
        '
        Me.ckb14_2.AutoSize = True
        Me.ckb14_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb14_2.Name = "ckb14_2"
        Me.ckb14_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_2.TabIndex = 144
        Me.ckb14_2.Text = "banco 1"
        Me.ckb14_2.UseVisualStyleBackColor = False
        '
        'ckb14_1
        '
        Me.ckb14_1.AutoSize = True
        Me.ckb14_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb14_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb14_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb14_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb14_1.Name = "ckb14_1"
        Me.ckb14_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb14_1.TabIndex = 143
        Me.ckb14_1.Text = "banco 1"
        Me.ckb14_1.UseVisualStyleBackColor = False
        '
        'gbpOre13
        '
        Me.gbpOre13.Controls.Add(Me.chkOraAbil_13)
        Me.gbpOre13.Controls.Add(Me.ckb13_8)
        Me.gbpOre13.Controls.Add(Me.ckb13_7)
        Me.gbpOre13.Controls.Add(Me.ckb13_6)
        Me.gbpOre13.Controls.Add(Me.ckb13_5)
        Me.gbpOre13.Controls.Add(Me.ckb13_4)
        Me.gbpOre13.Controls.Add(Me.ckb13_3)
        Me.gbpOre13.Controls.Add(Me.ckb13_2)
        Me.gbpOre13.Controls.Add(Me.ckb13_1)
        Me.gbpOre13.Location = New System.Drawing.Point(118, 209)
        Me.gbpOre13.Name = "gbpOre13"
        Me.gbpOre13.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre13.TabIndex = 158
        Me.gbpOre13.TabStop = False
        Me.gbpOre13.Text = " Ore 1"
        '
        'chkOraAbil_13
        '
        Me.chkOraAbil_13.AutoSize = True
        Me.chkOraAbil_13.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_13.Name = "chkOraAbil_13"
        Me.chkOraAbil_13.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_13.TabIndex = 171
        Me.chkOraAbil_13.UseVisualStyleBackColor = True
        '
        'ckb13_8
        '
        Me.ckb13_8.AutoSize = True
        Me.ckb13_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb13_8.Name = "ckb13_8"
        Me.ckb13_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_8.TabIndex = 150
        Me.ckb13_8.Text = "banco 1"
        Me.ckb13_8.UseVisualStyleBackColor = False
        '
        'ckb13_7
        '
        Me.ckb13_7.AutoSize = True
        Me.ckb13_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb13_7.Name = "ckb13_7"
        Me.ckb13_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_7.TabIndex = 149
        Me.ckb13_7.Text = "banco 1"
        Me.ckb13_7.UseVisualStyleBackColor = False
        '
        'ckb13_6
        '
        Me.ckb13_6.AutoSize = True
        Me.ckb13_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb13_6.Name = "ckb13_6"
        Me.ckb13_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_6.TabIndex = 148
        Me.ckb13_6.Text = "banco 1"
        Me.ckb13_6.UseVisualStyleBackColor = False
        '
        'ckb13_5
        '
        Me.ckb13_5.AutoSize = True
        Me.ckb13_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb13_5.Name = "ckb13_5"
        Me.ckb13_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_5.TabIndex = 147
        Me.ckb13_5.Text = "banco 1"
        Me.ckb13_5.UseVisualStyleBackColor = False
        '
        'ckb13_4
        '
        Me.ckb13_4.AutoSize = True
        Me.ckb13_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb13_4.Name = "ckb13_4"
        Me.ckb13_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_4.TabIndex = 146
        Me.ckb13_4.Text = "banco 1"
        Me.ckb13_4.UseVisualStyleBackColor = False
        '
        'ckb13_3
        '
        Me.ckb13_3.AutoSize = True
        Me.ckb13_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb13_3.Name = "ckb13_3"
        Me.ckb13_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_3.TabIndex = 145
        Me.ckb13_3.Text = "banco 1"
        Me.ckb13_3.UseVisualStyleBackColor = False
        '
        'ckb13_2
        '
        Me.ckb13_2.AutoSize = True
        Me.ckb13_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb13_2.Name = "ckb13_2"
        Me.ckb13_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_2.TabIndex = 144
        Me.ckb13_2.Text = "banco 1"
        Me.ckb13_2.UseVisualStyleBackColor = False
        '
        'ckb13_1
        '
        Me.ckb13_1.AutoSize = True
        Me.ckb13_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb13_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb13_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb13_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb13_1.Name = "ckb13_1"
        Me.ckb13_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb13_1.TabIndex = 143
        Me.ckb13_1.Text = "banco 1"
        Me.ckb13_1.UseVisualStyleBackColor = False
        '
        'gbpOre12
        '
        Me.gbpOre12.Controls.Add(Me.chkOraAbil_12)
        Me.gbpOre12.Controls.Add(Me.ckb12_8)
        Me.gbpOre12.Controls.Add(Me.ckb12_7)
        Me.gbpOre12.Controls.Add(Me.ckb12_6)
        Me.gbpOre12.Controls.Add(Me.ckb12_5)
        Me.gbpOre12.Controls.Add(Me.ckb12_4)
        Me.gbpOre12.Controls.Add(Me.ckb12_3)
        Me.gbpOre12.Controls.Add(Me.ckb12_2)
        Me.gbpOre12.Controls.Add(Me.ckb12_1)
        Me.gbpOre12.Location = New System.Drawing.Point(40, 209)
        Me.gbpOre12.Name = "gbpOre12"
        Me.gbpOre12.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre12.TabIndex = 157
        Me.gbpOre12.TabStop = False
        Me.gbpOre12.Text = "Ore 12"
        '
        'chkOraAbil_12
        '
        Me.chkOraAbil_12.AutoSize = True
        Me.chkOraAbil_12.Location = New System.Drawing.Point(57, 2)
        Me.chkOraAbil_12.Name = "chkOraAbil_12"
        Me.chkOraAbil_12.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_12.TabIndex = 171
        Me.chkOraAbil_12.UseVisualStyleBackColor = True
        '
        'ckb12_8
        '
        Me.ckb12_8.AutoSize = True
        Me.ckb12_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb12_8.Name = "ckb12_8"
        Me.ckb12_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_8.TabIndex = 150
        Me.ckb12_8.Text = "banco 1"
        Me.ckb12_8.UseVisualStyleBackColor = False
        '
        'ckb12_7
        '
        Me.ckb12_7.AutoSize = True
        Me.ckb12_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb12_7.Name = "ckb12_7"
        Me.ckb12_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_7.TabIndex = 149
        Me.ckb12_7.Text = "banco 1"
        Me.ckb12_7.UseVisualStyleBackColor = False
        '
        'ckb12_6
        '
        Me.ckb12_6.AutoSize = True
        Me.ckb12_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb12_6.Name = "ckb12_6"
        Me.ckb12_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_6.TabIndex = 148
        Me.ckb12_6.Text = "banco 1"
        Me.ckb12_6.UseVisualStyleBackColor = False
        '
        'ckb12_5
        '
        Me.ckb12_5.AutoSize = True
        Me.ckb12_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb12_5.Name = "ckb12_5"
        Me.ckb12_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_5.TabIndex = 147
        Me.ckb12_5.Text = "banco 1"
        Me.ckb12_5.UseVisualStyleBackColor = False
        '
        'ckb12_4
        '
        Me.ckb12_4.AutoSize = True
        Me.ckb12_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb12_4.Name = "ckb12_4"
        Me.ckb12_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_4.TabIndex = 146
        Me.ckb12_4.Text = "banco 1"
        Me.ckb12_4.UseVisualStyleBackColor = False
        '
        'ckb12_3
        '
        Me.ckb12_3.AutoSize = True
        Me.ckb12_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb12_3.Name = "ckb12_3"
        Me.ckb12_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_3.TabIndex = 145
        Me.ckb12_3.Text = "banco 1"
        Me.ckb12_3.UseVisualStyleBackColor = False
        '
        'ckb12_2
        '
        Me.ckb12_2.AutoSize = True
        Me.ckb12_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb12_2.Name = "ckb12_2"
        Me.ckb12_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_2.TabIndex = 144
        Me.ckb12_2.Text = "banco 1"
        Me.ckb12_2.UseVisualStyleBackColor = False
        '
        'ckb12_1
        '
        Me.ckb12_1.AutoSize = True
        Me.ckb12_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb12_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb12_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb12_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb12_1.Name = "ckb12_1"
        Me.ckb12_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb12_1.TabIndex = 143
        Me.ckb12_1.Text = "banco 1"
        Me.ckb12_1.UseVisualStyleBackColor = False
        '
        'PanelOrario
        '
        Me.PanelOrario.BackColor = System.Drawing.Color.LightBlue
        Me.PanelOrario.Controls.Add(Me.ckb6_8)
        Me.PanelOrario.Controls.Add(Me.Panel6)
        Me.PanelOrario.Controls.Add(Me.Panel5)
        Me.PanelOrario.Controls.Add(Me.Panel4)
        Me.PanelOrario.Controls.Add(Me.Panel3)
        Me.PanelOrario.Controls.Add(Me.gbpOre0)
        Me.PanelOrario.Controls.Add(Me.gbpOre23)
        Me.PanelOrario.Controls.Add(Me.gbpOre1)
        Me.PanelOrario.Controls.Add(Me.gbpOre22)
        Me.PanelOrario.Controls.Add(Me.gbpOre2)
        Me.PanelOrario.Controls.Add(Me.gbpOre21)
        Me.PanelOrario.Controls.Add(Me.gbpOre3)
        Me.PanelOrario.Controls.Add(Me.gbpOre20)
        Me.PanelOrario.Controls.Add(Me.gbpOre4)
        Me.PanelOrario.Controls.Add(Me.gbpOre19)
        Me.PanelOrario.Controls.Add(Me.gbpOre5)
        Me.PanelOrario.Controls.Add(Me.gbpOre18)
        Me.PanelOrario.Controls.Add(Me.gbpOre6)
        Me.PanelOrario.Controls.Add(Me.gbpOre17)
        Me.PanelOrario.Controls.Add(Me.gbpOre7)
        Me.PanelOrario.Controls.Add(Me.gbpOre16)
        Me.PanelOrario.Controls.Add(Me.gbpOre8)
        Me.PanelOrario.Controls.Add(Me.gbpOre15)
        Me.PanelOrario.Controls.Add(Me.gbpOre9)
        Me.PanelOrario.Controls.Add(Me.gbpOre14)
        Me.PanelOrario.Controls.Add(Me.gbpOre10)
        Me.PanelOrario.Controls.Add(Me.gbpOre13)
        Me.PanelOrario.Controls.Add(Me.gbpOre11)
        Me.PanelOrario.Controls.Add(Me.gbpOre12)
        Me.PanelOrario.Location = New System.Drawing.Point(10, 110)
        Me.PanelOrario.Name = "PanelOrario"
        Me.PanelOrario.Size = New System.Drawing.Size(1018, 391)
        Me.PanelOrario.TabIndex = 169
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Location = New System.Drawing.Point(3, 228)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(27, 149)
        Me.Panel6.TabIndex = 185
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(5, 129)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 14)
        Me.Label25.TabIndex = 184
        Me.Label25.Text = "8"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(5, 112)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 14)
        Me.Label26.TabIndex = 183
        Me.Label26.Text = "7"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(5, 93)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 14)
        Me.Label27.TabIndex = 182
        Me.Label27.Text = "6"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(5, 75)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(13, 14)
        Me.Label28.TabIndex = 181
        Me.Label28.Text = "5"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(5, 57)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 14)
        Me.Label29.TabIndex = 180
        Me.Label29.Text = "4"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(5, 38)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 14)
        Me.Label30.TabIndex = 179
        Me.Label30.Text = "3"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(5, 21)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 14)
        Me.Label31.TabIndex = 178
        Me.Label31.Text = "2"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(5, 3)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 14)
        Me.Label32.TabIndex = 177
        Me.Label32.Text = "1"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Location = New System.Drawing.Point(3, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(27, 149)
        Me.Panel5.TabIndex = 185
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(5, 129)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 14)
        Me.Label17.TabIndex = 184
        Me.Label17.Text = "8"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(5, 112)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 14)
        Me.Label18.TabIndex = 183
        Me.Label18.Text = "7"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(5, 93)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 14)
        Me.Label19.TabIndex = 182
        Me.Label19.Text = "6"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(5, 75)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 14)
        Me.Label20.TabIndex = 181
        Me.Label20.Text = "5"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(5, 57)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 14)
        Me.Label21.TabIndex = 180
        Me.Label21.Text = "4"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub
End Class
