Partial Public Class frmEGO
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell’editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        '
        'ckb3_3
        '
        Me.ckb3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb3_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb3_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb3_3.Name = "ckb3_3"
        Me.ckb3_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb3_3.TabIndex = 145
        Me.ckb3_3.Text = "banco 1"
        Me.ckb3_3.UseVisualStyleBackColor = False
        '
        'ckb3_2
        '
        Me.ckb3_2.AutoSize = True
        Me.ckb3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb3_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb3_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb3_2.Name = "ckb3_2"
        Me.ckb3_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb3_2.TabIndex = 144
        Me.ckb3_2.Text = "banco 1"
        Me.ckb3_2.UseVisualStyleBackColor = False
        '
        'ckb3_1
        '
        Me.ckb3_1.AutoSize = True
        Me.ckb3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb3_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb3_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb3_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb3_1.Name = "ckb3_1"
        Me.ckb3_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb3_1.TabIndex = 143
        Me.ckb3_1.Text = "banco 1"
        Me.ckb3_1.UseVisualStyleBackColor = False
        '
        'gbpOre8
        '
        Me.gbpOre8.Controls.Add(Me.chkOraAbil_8)
        Me.gbpOre8.Controls.Add(Me.ckb8_8)
        Me.gbpOre8.Controls.Add(Me.ckb8_7)
        Me.gbpOre8.Controls.Add(Me.ckb8_6)
        Me.gbpOre8.Controls.Add(Me.ckb8_5)
        Me.gbpOre8.Controls.Add(Me.ckb8_4)
        Me.gbpOre8.Controls.Add(Me.ckb8_3)
        Me.gbpOre8.Controls.Add(Me.ckb8_2)
        Me.gbpOre8.Controls.Add(Me.ckb8_1)
        Me.gbpOre8.Location = New System.Drawing.Point(664, 13)
        Me.gbpOre8.Name = "gbpOre8"
        Me.gbpOre8.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre8.TabIndex = 153
        Me.gbpOre8.TabStop = False
        Me.gbpOre8.Text = " Ore 8 "
        '
        'chkOraAbil_8
        '
        Me.chkOraAbil_8.AutoSize = True
        Me.chkOraAbil_8.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_8.Name = "chkOraAbil_8"
        Me.chkOraAbil_8.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_8.TabIndex = 171
        Me.chkOraAbil_8.UseVisualStyleBackColor = True
        '
        'ckb8_8
        '
        Me.ckb8_8.AutoSize = True
        Me.ckb8_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_8.Location = New System.Drawing.Point(8, 145)
        Me.ckb8_8.Name = "ckb8_8"
        Me.ckb8_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_8.TabIndex = 150
        Me.ckb8_8.Text = "banco 1"
        Me.ckb8_8.UseVisualStyleBackColor = False
        '
        'ckb8_7
        '
        Me.ckb8_7.AutoSize = True
        Me.ckb8_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb8_7.Name = "ckb8_7"
        Me.ckb8_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_7.TabIndex = 149
        Me.ckb8_7.Text = "banco 1"
        Me.ckb8_7.UseVisualStyleBackColor = False
        '
        'ckb8_6
        '
        Me.ckb8_6.AutoSize = True
        Me.ckb8_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb8_6.Name = "ckb8_6"
        Me.ckb8_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_6.TabIndex = 148
        Me.ckb8_6.Text = "banco 1"
        Me.ckb8_6.UseVisualStyleBackColor = False
        '
        'ckb8_5
        '
        Me.ckb8_5.AutoSize = True
        Me.ckb8_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb8_5.Name = "ckb8_5"
        Me.ckb8_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_5.TabIndex = 147
        Me.ckb8_5.Text = "banco 1"
        Me.ckb8_5.UseVisualStyleBackColor = False
        '
        'ckb8_4
        '
        Me.ckb8_4.AutoSize = True
        Me.ckb8_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb8_4.Name = "ckb8_4"
        Me.ckb8_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_4.TabIndex = 146
        Me.ckb8_4.Text = "banco 1"
        Me.ckb8_4.UseVisualStyleBackColor = False
        '
        'ckb8_3
        '
        Me.ckb8_3.AutoSize = True
        Me.ckb8_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb8_3.Name = "ckb8_3"
        Me.ckb8_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_3.TabIndex = 145
        Me.ckb8_3.Text = "banco 1"
        Me.ckb8_3.UseVisualStyleBackColor = False
        '
        'ckb8_2
        '
        Me.ckb8_2.AutoSize = True
        Me.ckb8_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb8_2.Name = "ckb8_2"
        Me.ckb8_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_2.TabIndex = 144
        Me.ckb8_2.Text = "banco 1"
        Me.ckb8_2.UseVisualStyleBackColor = False
        '
        'ckb8_1
        '
        Me.ckb8_1.AutoSize = True
        Me.ckb8_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb8_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb8_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb8_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb8_1.Name = "ckb8_1"
        Me.ckb8_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb8_1.TabIndex = 143
        Me.ckb8_1.Text = "banco 1"
        Me.ckb8_1.UseVisualStyleBackColor = False
        '
        'gbpOre7
        '
        Me.gbpOre7.Controls.Add(Me.chkOraAbil_7)
        Me.gbpOre7.Controls.Add(Me.ckb7_8)
        Me.gbpOre7.Controls.Add(Me.ckb7_7)
        Me.gbpOre7.Controls.Add(Me.ckb7_6)
        Me.gbpOre7.Controls.Add(Me.ckb7_5)
        Me.gbpOre7.Controls.Add(Me.ckb7_4)
        Me.gbpOre7.Controls.Add(Me.ckb7_3)
        Me.gbpOre7.Controls.Add(Me.ckb7_2)
        Me.gbpOre7.Controls.Add(Me.ckb7_1)
        Me.gbpOre7.Location = New System.Drawing.Point(586, 13)
        Me.gbpOre7.Name = "gbpOre7"
        Me.gbpOre7.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre7.TabIndex = 152
        Me.gbpOre7.TabStop = False
        Me.gbpOre7.Text = " Ore 7  "
        '
        'chkOraAbil_7
        '
        Me.chkOraAbil_7.AutoSize = True
        Me.chkOraAbil_7.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_7.Name = "chkOraAbil_7"
        Me.chkOraAbil_7.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_7.TabIndex = 171
        Me.chkOraAbil_7.UseVisualStyleBackColor = True
        '
        'ckb7_8
        '
        Me.ckb7_8.AutoSize = True
        Me.ckb7_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_8.Location = New System.Drawing.Point(8, 145)
        Me.ckb7_8.Name = "ckb7_8"
        Me.ckb7_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_8.TabIndex = 150
        Me.ckb7_8.Text = "banco 1"
        Me.ckb7_8.UseVisualStyleBackColor = False
        '
        'ckb7_7
        '
        Me.ckb7_7.AutoSize = True
        Me.ckb7_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb7_7.Name = "ckb7_7"
        Me.ckb7_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_7.TabIndex = 149
        Me.ckb7_7.Text = "banco 1"
        Me.ckb7_7.UseVisualStyleBackColor = False
        '
        'ckb7_6
        '
        Me.ckb7_6.AutoSize = True
        Me.ckb7_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb7_6.Name = "ckb7_6"
        Me.ckb7_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_6.TabIndex = 148
        Me.ckb7_6.Text = "banco 1"
        Me.ckb7_6.UseVisualStyleBackColor = False
        '
        'ckb7_5
        '
        Me.ckb7_5.AutoSize = True
        Me.ckb7_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb7_5.Name = "ckb7_5"
        Me.ckb7_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_5.TabIndex = 147
        Me.ckb7_5.Text = "banco 1"
        Me.ckb7_5.UseVisualStyleBackColor = False
        '
        'ckb7_4
        '
        Me.ckb7_4.AutoSize = True
        Me.ckb7_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb7_4.Name = "ckb7_4"
        Me.ckb7_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_4.TabIndex = 146
        Me.ckb7_4.Text = "banco 1"
        Me.ckb7_4.UseVisualStyleBackColor = False
        '
        'ckb7_3
        '
        Me.ckb7_3.AutoSize = True
        Me.ckb7_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb7_3.Name = "ckb7_3"
        Me.ckb7_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_3.TabIndex = 145
        Me.ckb7_3.Text = "banco 1"
        Me.ckb7_3.UseVisualStyleBackColor = False
        '
        'ckb7_2
        '
        Me.ckb7_2.AutoSize = True
        Me.ckb7_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb7_2.Name = "ckb7_2"
        Me.ckb7_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_2.TabIndex = 144
        Me.ckb7_2.Text = "banco 1"
        Me.ckb7_2.UseVisualStyleBackColor = False
        '
        'ckb7_1
        '
        Me.ckb7_1.AutoSize = True
        Me.ckb7_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb7_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb7_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb7_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb7_1.Name = "ckb7_1"
        Me.ckb7_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb7_1.TabIndex = 143
        Me.ckb7_1.Text = "banco 1"
        Me.ckb7_1.UseVisualStyleBackColor = False
        '
        'gbpOre6
        '
        Me.gbpOre6.Controls.Add(Me.chkOraAbil_6)
        Me.gbpOre6.Controls.Add(Me.ckb6_7)
        Me.gbpOre6.Controls.Add(Me.ckb6_6)
        Me.gbpOre6.Controls.Add(Me.ckb6_5)
        Me.gbpOre6.Controls.Add(Me.ckb6_4)
        Me.gbpOre6.Controls.Add(Me.ckb6_3)
        Me.gbpOre6.Controls.Add(Me.ckb6_2)
        Me.gbpOre6.Controls.Add(Me.ckb6_1)
        Me.gbpOre6.Location = New System.Drawing.Point(508, 13)
        Me.gbpOre6.Name = "gbpOre6"
        Me.gbpOre6.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre6.TabIndex = 151
        Me.gbpOre6.TabStop = False
        Me.gbpOre6.Text = " Ore 6 "
        '
        'chkOraAbil_6
        '
        Me.chkOraAbil_6.AutoSize = True
        Me.chkOraAbil_6.Location = New System.Drawing.Point(57, 3)
        Me.chkOraAbil_6.Name = "chkOraAbil_6"
        Me.chkOraAbil_6.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_6.TabIndex = 171
        Me.chkOraAbil_6.UseVisualStyleBackColor = True
        '
        'ckb6_7
        '
        Me.ckb6_7.AutoSize = True
        Me.ckb6_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb6_7.Name = "ckb6_7"
        Me.ckb6_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_7.TabIndex = 149
        Me.ckb6_7.Text = "banco 1"
        Me.ckb6_7.UseVisualStyleBackColor = False
        '
        'ckb6_6
        '
        Me.ckb6_6.AutoSize = True
        Me.ckb6_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb6_6.Name = "ckb6_6"
        Me.ckb6_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_6.TabIndex = 148
        Me.ckb6_6.Text = "banco 1"
        Me.ckb6_6.UseVisualStyleBackColor = False
        '
        'ckb6_5
        '
        Me.ckb6_5.AutoSize = True
        Me.ckb6_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb6_5.Name = "ckb6_5"
        Me.ckb6_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_5.TabIndex = 147
        Me.ckb6_5.Text = "banco 1"
        Me.ckb6_5.UseVisualStyleBackColor = False
        '
        'ckb6_4
        '
        Me.ckb6_4.AutoSize = True
        Me.ckb6_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb6_4.Name = "ckb6_4"
        Me.ckb6_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_4.TabIndex = 146
        Me.ckb6_4.Text = "banco 1"
        Me.ckb6_4.UseVisualStyleBackColor = False
        '
        'ckb6_3
        '
        Me.ckb6_3.AutoSize = True
        Me.ckb6_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb6_3.Name = "ckb6_3"
        Me.ckb6_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_3.TabIndex = 145
        Me.ckb6_3.Text = "banco 1"
        Me.ckb6_3.UseVisualStyleBackColor = False
        '
        'ckb6_2
        '
        Me.ckb6_2.AutoSize = True
        Me.ckb6_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb6_2.Name = "ckb6_2"
        Me.ckb6_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_2.TabIndex = 144
        Me.ckb6_2.Text = "banco 1"
        Me.ckb6_2.UseVisualStyleBackColor = False
        '
        'ckb6_1
        '
        Me.ckb6_1.AutoSize = True
        Me.ckb6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb6_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb6_1.Name = "ckb6_1"
        Me.ckb6_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_1.TabIndex = 143
        Me.ckb6_1.Text = "banco 1"
        Me.ckb6_1.UseVisualStyleBackColor = False
        '
        'ckb6_8
        '
        Me.ckb6_8.AutoSize = True
        Me.ckb6_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb6_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb6_8.Location = New System.Drawing.Point(516, 158)
        Me.ckb6_8.Name = "ckb6_8"
        Me.ckb6_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb6_8.TabIndex = 150
        Me.ckb6_8.Text = "banco 1"
        Me.ckb6_8.UseVisualStyleBackColor = False
        '
        'gbpOre11
        '
        Me.gbpOre11.Controls.Add(Me.chkOraAbil_11)
        Me.gbpOre11.Controls.Add(Me.ckb11_8)
        Me.gbpOre11.Controls.Add(Me.ckb11_7)
        Me.gbpOre11.Controls.Add(Me.ckb11_6)
        Me.gbpOre11.Controls.Add(Me.ckb11_5)
        Me.gbpOre11.Controls.Add(Me.ckb11_4)
        Me.gbpOre11.Controls.Add(Me.ckb11_3)
        Me.gbpOre11.Controls.Add(Me.ckb11_2)
        Me.gbpOre11.Controls.Add(Me.ckb11_1)
        Me.gbpOre11.Location = New System.Drawing.Point(898, 13)
        Me.gbpOre11.Name = "gbpOre11"
        Me.gbpOre11.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre11.TabIndex = 156
        Me.gbpOre11.TabStop = False
        Me.gbpOre11.Text = " Ore 11 "
        '
        'chkOraAbil_11
        '
        Me.chkOraAbil_11.AutoSize = True
        Me.chkOraAbil_11.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_11.Name = "chkOraAbil_11"
        Me.chkOraAbil_11.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_11.TabIndex = 171
        Me.chkOraAbil_11.UseVisualStyleBackColor = True
        '
        'ckb11_8
        '
        Me.ckb11_8.AutoSize = True
        Me.ckb11_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_8.Location = New System.Drawing.Point(8, 145)
        Me.ckb11_8.Name = "ckb11_8"
        Me.ckb11_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_8.TabIndex = 150
        Me.ckb11_8.Text = "banco 1"
        Me.ckb11_8.UseVisualStyleBackColor = False
        '
        'ckb11_7
        '
        Me.ckb11_7.AutoSize = True
        Me.ckb11_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb11_7.Name = "ckb11_7"
        Me.ckb11_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_7.TabIndex = 149
        Me.ckb11_7.Text = "banco 1"
        Me.ckb11_7.UseVisualStyleBackColor = False
        '
        'ckb11_6
        '
        Me.ckb11_6.AutoSize = True
        Me.ckb11_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb11_6.Name = "ckb11_6"
        Me.ckb11_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_6.TabIndex = 148
        Me.ckb11_6.Text = "banco 1"
        Me.ckb11_6.UseVisualStyleBackColor = False
        '
        'ckb11_5
        '
        Me.ckb11_5.AutoSize = True
        Me.ckb11_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb11_5.Name = "ckb11_5"
        Me.ckb11_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_5.TabIndex = 147
        Me.ckb11_5.Text = "banco 1"
        Me.ckb11_5.UseVisualStyleBackColor = False
        '
        'ckb11_4
        '
        Me.ckb11_4.AutoSize = True
        Me.ckb11_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb11_4.Name = "ckb11_4"
        Me.ckb11_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_4.TabIndex = 146
        Me.ckb11_4.Text = "banco 1"
        Me.ckb11_4.UseVisualStyleBackColor = False
        '
        'ckb11_3
        '
        Me.ckb11_3.AutoSize = True
        Me.ckb11_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb11_3.Name = "ckb11_3"
        Me.ckb11_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_3.TabIndex = 145
        Me.ckb11_3.Text = "banco 1"
        Me.ckb11_3.UseVisualStyleBackColor = False
        '
        'ckb11_2
        '
        Me.ckb11_2.AutoSize = True
        Me.ckb11_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb11_2.Name = "ckb11_2"
        Me.ckb11_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_2.TabIndex = 144
        Me.ckb11_2.Text = "banco 1"
        Me.ckb11_2.UseVisualStyleBackColor = False
        '
        'ckb11_1
        '
        Me.ckb11_1.AutoSize = True
        Me.ckb11_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb11_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb11_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb11_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb11_1.Name = "ckb11_1"
        Me.ckb11_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb11_1.TabIndex = 143
        Me.ckb11_1.Text = "banco 1"
        Me.ckb11_1.UseVisualStyleBackColor = False
        '
        'gbpOre10
        '
        Me.gbpOre10.Controls.Add(Me.chkOraAbil_10)
        Me.gbpOre10.Controls.Add(Me.ckb10_8)
        Me.gbpOre10.Controls.Add(Me.ckb10_7)
        Me.gbpOre10.Controls.Add(Me.ckb10_6)
        Me.gbpOre10.Controls.Add(Me.ckb10_5)
        Me.gbpOre10.Controls.Add(Me.ckb10_4)
        Me.gbpOre10.Controls.Add(Me.ckb10_3)
        Me.gbpOre10.Controls.Add(Me.ckb10_2)
        Me.gbpOre10.Controls.Add(Me.ckb10_1)
        Me.gbpOre10.Location = New System.Drawing.Point(820, 13)
        Me.gbpOre10.Name = "gbpOre10"
        Me.gbpOre10.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre10.TabIndex = 155
        Me.gbpOre10.TabStop = False
        Me.gbpOre10.Text = " Ore  10 "
        '
        'chkOraAbil_10
        '
        Me.chkOraAbil_10.AutoSize = True
        Me.chkOraAbil_10.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_10.Name = "chkOraAbil_10"
        Me.chkOraAbil_10.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_10.TabIndex = 171
        Me.chkOraAbil_10.UseVisualStyleBackColor = True
        '
        'ckb10_8
        '
        Me.ckb10_8.AutoSize = True
        Me.ckb10_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_8.Location = New System.Drawing.Point(8, 145)
        Me.ckb10_8.Name = "ckb10_8"
        Me.ckb10_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_8.TabIndex = 150
        Me.ckb10_8.Text = "banco 1"
        Me.ckb10_8.UseVisualStyleBackColor = False
        '
        'ckb10_7
        '
        Me.ckb10_7.AutoSize = True
        Me.ckb10_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb10_7.Name = "ckb10_7"
        Me.ckb10_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_7.TabIndex = 149
        Me.ckb10_7.Text = "banco 1"
        Me.ckb10_7.UseVisualStyleBackColor = False
        '
        'ckb10_6
        '
        Me.ckb10_6.AutoSize = True
        Me.ckb10_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb10_6.Name = "ckb10_6"
        Me.ckb10_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_6.TabIndex = 148
        Me.ckb10_6.Text = "banco 1"
        Me.ckb10_6.UseVisualStyleBackColor = False
        '
        'ckb10_5
        '
        Me.ckb10_5.AutoSize = True
        Me.ckb10_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb10_5.Name = "ckb10_5"
        Me.ckb10_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_5.TabIndex = 147
        Me.ckb10_5.Text = "banco 1"
        Me.ckb10_5.UseVisualStyleBackColor = False
        '
        'ckb10_4
        '
        Me.ckb10_4.AutoSize = True
        Me.ckb10_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb10_4.Name = "ckb10_4"
        Me.ckb10_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_4.TabIndex = 146
        Me.ckb10_4.Text = "banco 1"
        Me.ckb10_4.UseVisualStyleBackColor = False
        '
        'ckb10_3
        '
        Me.ckb10_3.AutoSize = True
        Me.ckb10_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb10_3.Name = "ckb10_3"
        Me.ckb10_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_3.TabIndex = 145
        Me.ckb10_3.Text = "banco 1"
        Me.ckb10_3.UseVisualStyleBackColor = False
        '
        'ckb10_2
        '
        Me.ckb10_2.AutoSize = True
        Me.ckb10_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb10_2.Name = "ckb10_2"
        Me.ckb10_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_2.TabIndex = 144
        Me.ckb10_2.Text = "banco 1"
        Me.ckb10_2.UseVisualStyleBackColor = False
        '
        'ckb10_1
        '
        Me.ckb10_1.AutoSize = True
        Me.ckb10_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb10_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb10_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb10_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb10_1.Name = "ckb10_1"
        Me.ckb10_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb10_1.TabIndex = 143
        Me.ckb10_1.Text = "banco 1"
        Me.ckb10_1.UseVisualStyleBackColor = False
        '
        'gbpOre9
        '
        Me.gbpOre9.Controls.Add(Me.chkOraAbil_9)
        Me.gbpOre9.Controls.Add(Me.ckb9_8)
        Me.gbpOre9.Controls.Add(Me.ckb9_7)
        Me.gbpOre9.Controls.Add(Me.ckb9_6)
        Me.gbpOre9.Controls.Add(Me.ckb9_5)
        Me.gbpOre9.Controls.Add(Me.ckb9_4)
        Me.gbpOre9.Controls.Add(Me.ckb9_3)
        Me.gbpOre9.Controls.Add(Me.ckb9_2)
        Me.gbpOre9.Controls.Add(Me.ckb9_1)
        Me.gbpOre9.Location = New System.Drawing.Point(742, 13)
        Me.gbpOre9.Name = "gbpOre9"
        Me.gbpOre9.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre9.TabIndex = 154
        Me.gbpOre9.TabStop = False
        Me.gbpOre9.Text = " Ore  9 "
        '
        'chkOraAbil_9
        '
        Me.chkOraAbil_9.AutoSize = True
        Me.chkOraAbil_9.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_9.Name = "chkOraAbil_9"
        Me.chkOraAbil_9.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_9.TabIndex = 171
        Me.chkOraAbil_9.UseVisualStyleBackColor = True
        '
        'ckb9_8
        '
        Me.ckb9_8.AutoSize = True
        Me.ckb9_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_8.Location = New System.Drawing.Point(8, 145)
        Me.ckb9_8.Name = "ckb9_8"
        Me.ckb9_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_8.TabIndex = 150
        Me.ckb9_8.Text = "banco 1"
        Me.ckb9_8.UseVisualStyleBackColor = False
        '
        'ckb9_7
        '
        Me.ckb9_7.AutoSize = True
        Me.ckb9_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_7.Location = New System.Drawing.Point(8, 127)
        Me.ckb9_7.Name = "ckb9_7"
        Me.ckb9_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_7.TabIndex = 149
        Me.ckb9_7.Text = "banco 1"
        Me.ckb9_7.UseVisualStyleBackColor = False
        '
        'ckb9_6
        '
        Me.ckb9_6.AutoSize = True
        Me.ckb9_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb9_6.Name = "ckb9_6"
        Me.ckb9_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_6.TabIndex = 148
        Me.ckb9_6.Text = "banco 1"
        Me.ckb9_6.UseVisualStyleBackColor = False
        '
        'ckb9_5
        '
        Me.ckb9_5.AutoSize = True
        Me.ckb9_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb9_5.Name = "ckb9_5"
        Me.ckb9_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_5.TabIndex = 147
        Me.ckb9_5.Text = "banco 1"
        Me.ckb9_5.UseVisualStyleBackColor = False
        '
        'ckb9_4
        '
        Me.ckb9_4.AutoSize = True
        Me.ckb9_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb9_4.Name = "ckb9_4"
        Me.ckb9_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_4.TabIndex = 146
        Me.ckb9_4.Text = "banco 1"
        Me.ckb9_4.UseVisualStyleBackColor = False
        '
        'ckb9_3
        '
        Me.ckb9_3.AutoSize = True
        Me.ckb9_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb9_3.Name = "ckb9_3"
        Me.ckb9_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_3.TabIndex = 145
        Me.ckb9_3.Text = "banco 1"
        Me.ckb9_3.UseVisualStyleBackColor = False
        '
        'ckb9_2
        '
        Me.ckb9_2.AutoSize = True
        Me.ckb9_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb9_2.Name = "ckb9_2"
        Me.ckb9_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_2.TabIndex = 144
        Me.ckb9_2.Text = "banco 1"
        Me.ckb9_2.UseVisualStyleBackColor = False
        '
        'ckb9_1
        '
        Me.ckb9_1.AutoSize = True
        Me.ckb9_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb9_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb9_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb9_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb9_1.Name = "ckb9_1"
        Me.ckb9_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb9_1.TabIndex = 143
        Me.ckb9_1.Text = "banco 1"
        Me.ckb9_1.UseVisualStyleBackColor = False
        '
        'gbpOre23
        '
        Me.gbpOre23.Controls.Add(Me.chkOraAbil_23)
        Me.gbpOre23.Controls.Add(Me.ckb23_8)
        Me.gbpOre23.Controls.Add(Me.ckb23_7)
        Me.gbpOre23.Controls.Add(Me.ckb23_6)
        Me.gbpOre23.Controls.Add(Me.ckb23_5)
        Me.gbpOre23.Controls.Add(Me.ckb23_4)
        Me.gbpOre23.Controls.Add(Me.ckb23_3)
        Me.gbpOre23.Controls.Add(Me.ckb23_2)
        Me.gbpOre23.Controls.Add(Me.ckb23_1)
        Me.gbpOre23.Location = New System.Drawing.Point(898, 209)
        Me.gbpOre23.Name = "gbpOre23"
        Me.gbpOre23.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre23.TabIndex = 168
        Me.gbpOre23.TabStop = False
        Me.gbpOre23.Text = " Ore 11 "
        '
        'chkOraAbil_23
        '
        Me.chkOraAbil_23.AutoSize = True
        Me.chkOraAbil_23.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_23.Name = "chkOraAbil_23"
        Me.chkOraAbil_23.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_23.TabIndex = 172
        Me.chkOraAbil_23.UseVisualStyleBackColor = True
        '
        'ckb23_8
        '
        Me.ckb23_8.AutoSize = True
        Me.ckb23_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb23_8.Name = "ckb23_8"
        Me.ckb23_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_8.TabIndex = 150
        Me.ckb23_8.Text = "banco 1"
        Me.ckb23_8.UseVisualStyleBackColor = False
        '
        'ckb23_7
        '
        Me.ckb23_7.AutoSize = True
        Me.ckb23_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb23_7.Name = "ckb23_7"
        Me.ckb23_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_7.TabIndex = 149
        Me.ckb23_7.Text = "banco 1"
        Me.ckb23_7.UseVisualStyleBackColor = False
        '
        'ckb23_6
        '
        Me.ckb23_6.AutoSize = True
        Me.ckb23_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb23_6.Name = "ckb23_6"
        Me.ckb23_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_6.TabIndex = 148
        Me.ckb23_6.Text = "banco 1"
        Me.ckb23_6.UseVisualStyleBackColor = False
        '
        'ckb23_5
        '
        Me.ckb23_5.AutoSize = True
        Me.ckb23_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb23_5.Name = "ckb23_5"
        Me.ckb23_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_5.TabIndex = 147
        Me.ckb23_5.Text = "banco 1"
        Me.ckb23_5.UseVisualStyleBackColor = False
        '
        'ckb23_4
        '
        Me.ckb23_4.AutoSize = True
        Me.ckb23_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb23_4.Name = "ckb23_4"
        Me.ckb23_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_4.TabIndex = 146
        Me.ckb23_4.Text = "banco 1"
        Me.ckb23_4.UseVisualStyleBackColor = False
        '
        'ckb23_3
        '
        Me.ckb23_3.AutoSize = True
        Me.ckb23_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb23_3.Name = "ckb23_3"
        Me.ckb23_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_3.TabIndex = 145
        Me.ckb23_3.Text = "banco 1"
        Me.ckb23_3.UseVisualStyleBackColor = False
        '
        'ckb23_2
        '
        Me.ckb23_2.AutoSize = True
        Me.ckb23_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb23_2.Name = "ckb23_2"
        Me.ckb23_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_2.TabIndex = 144
        Me.ckb23_2.Text = "banco 1"
        Me.ckb23_2.UseVisualStyleBackColor = False
        '
        'ckb23_1
        '
        Me.ckb23_1.AutoSize = True
        Me.ckb23_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb23_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb23_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb23_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb23_1.Name = "ckb23_1"
        Me.ckb23_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb23_1.TabIndex = 143
        Me.ckb23_1.Text = "banco 1"
        Me.ckb23_1.UseVisualStyleBackColor = False
        '
        'gbpOre22
        '
        Me.gbpOre22.Controls.Add(Me.chkOraAbil_22)
        Me.gbpOre22.Controls.Add(Me.ckb22_8)
        Me.gbpOre22.Controls.Add(Me.ckb22_7)
        Me.gbpOre22.Controls.Add(Me.ckb22_6)
        Me.gbpOre22.Controls.Add(Me.ckb22_5)
        Me.gbpOre22.Controls.Add(Me.ckb22_4)
        Me.gbpOre22.Controls.Add(Me.ckb22_3)
        Me.gbpOre22.Controls.Add(Me.ckb22_2)
        Me.gbpOre22.Controls.Add(Me.ckb22_1)
        Me.gbpOre22.Location = New System.Drawing.Point(820, 209)
        Me.gbpOre22.Name = "gbpOre22"
        Me.gbpOre22.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre22.TabIndex = 167
        Me.gbpOre22.TabStop = False
        Me.gbpOre22.Text = " Ore  10 "
        '
        'chkOraAbil_22
        '
        Me.chkOraAbil_22.AutoSize = True
        Me.chkOraAbil_22.Location = New System.Drawing.Point(56, 2)
        Me.chkOraAbil_22.Name = "chkOraAbil_22"
        Me.chkOraAbil_22.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_22.TabIndex = 172
        Me.chkOraAbil_22.UseVisualStyleBackColor = True
        '
        'ckb22_8
        '
        Me.ckb22_8.AutoSize = True
        Me.ckb22_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb22_8.Name = "ckb22_8"
        Me.ckb22_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_8.TabIndex = 150
        Me.ckb22_8.Text = "banco 1"
        Me.ckb22_8.UseVisualStyleBackColor = False
        '
        'ckb22_7
        '
        Me.ckb22_7.AutoSize = True
        Me.ckb22_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb22_7.Name = "ckb22_7"
        Me.ckb22_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_7.TabIndex = 149
        Me.ckb22_7.Text = "banco 1"
        Me.ckb22_7.UseVisualStyleBackColor = False
        '
        'ckb22_6
        '
        Me.ckb22_6.AutoSize = True
        Me.ckb22_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb22_6.Name = "ckb22_6"
        Me.ckb22_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_6.TabIndex = 148
        Me.ckb22_6.Text = "banco 1"
        Me.ckb22_6.UseVisualStyleBackColor = False
        '
        'ckb22_5
        '
        Me.ckb22_5.AutoSize = True
        Me.ckb22_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb22_5.Name = "ckb22_5"
        Me.ckb22_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_5.TabIndex = 147
        Me.ckb22_5.Text = "banco 1"
        Me.ckb22_5.UseVisualStyleBackColor = False
        '
        'ckb22_4
        '
        Me.ckb22_4.AutoSize = True
        Me.ckb22_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb22_4.Name = "ckb22_4"
        Me.ckb22_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_4.TabIndex = 146
        Me.ckb22_4.Text = "banco 1"
        Me.ckb22_4.UseVisualStyleBackColor = False
        '
        'ckb22_3
        '
        Me.ckb22_3.AutoSize = True
        Me.ckb22_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb22_3.Name = "ckb22_3"
        Me.ckb22_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_3.TabIndex = 145
        Me.ckb22_3.Text = "banco 1"
        Me.ckb22_3.UseVisualStyleBackColor = False
        '
        'ckb22_2
        '
        Me.ckb22_2.AutoSize = True
        Me.ckb22_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb22_2.Name = "ckb22_2"
        Me.ckb22_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_2.TabIndex = 144
        Me.ckb22_2.Text = "banco 1"
        Me.ckb22_2.UseVisualStyleBackColor = False
        '
        'ckb22_1
        '
        Me.ckb22_1.AutoSize = True
        Me.ckb22_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb22_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb22_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb22_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb22_1.Name = "ckb22_1"
        Me.ckb22_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb22_1.TabIndex = 143
        Me.ckb22_1.Text = "banco 1"
        Me.ckb22_1.UseVisualStyleBackColor = False
        '
        'gbpOre21
        '
        Me.gbpOre21.Controls.Add(Me.chkOraAbil_21)
        Me.gbpOre21.Controls.Add(Me.ckb21_8)
        Me.gbpOre21.Controls.Add(Me.ckb21_7)
        Me.gbpOre21.Controls.Add(Me.ckb21_6)
        Me.gbpOre21.Controls.Add(Me.ckb21_5)
        Me.gbpOre21.Controls.Add(Me.ckb21_4)
        Me.gbpOre21.Controls.Add(Me.ckb21_3)
        Me.gbpOre21.Controls.Add(Me.ckb21_2)
        Me.gbpOre21.Controls.Add(Me.ckb21_1)
        Me.gbpOre21.Location = New System.Drawing.Point(742, 209)
        Me.gbpOre21.Name = "gbpOre21"
        Me.gbpOre21.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre21.TabIndex = 166
        Me.gbpOre21.TabStop = False
        Me.gbpOre21.Text = " Ore  9 "
        '
        'chkOraAbil_21
        '
        Me.chkOraAbil_21.AutoSize = True
        Me.chkOraAbil_21.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_21.Name = "chkOraAbil_21"
        Me.chkOraAbil_21.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_21.TabIndex = 172
        Me.chkOraAbil_21.UseVisualStyleBackColor = True
        '
        'ckb21_8
        '
        Me.ckb21_8.AutoSize = True
        Me.ckb21_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb21_8.Name = "ckb21_8"
        Me.ckb21_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_8.TabIndex = 150
        Me.ckb21_8.Text = "banco 1"
        Me.ckb21_8.UseVisualStyleBackColor = False
        '
        'ckb21_7
        '
        Me.ckb21_7.AutoSize = True
        Me.ckb21_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb21_7.Name = "ckb21_7"
        Me.ckb21_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_7.TabIndex = 149
        Me.ckb21_7.Text = "banco 1"
        Me.ckb21_7.UseVisualStyleBackColor = False
        '
        'ckb21_6
        '
        Me.ckb21_6.AutoSize = True
        Me.ckb21_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb21_6.Name = "ckb21_6"
        Me.ckb21_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_6.TabIndex = 148
        Me.ckb21_6.Text = "banco 1"
        Me.ckb21_6.UseVisualStyleBackColor = False
        '
        'ckb21_5
        '
        Me.ckb21_5.AutoSize = True
        Me.ckb21_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb21_5.Name = "ckb21_5"
        Me.ckb21_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_5.TabIndex = 147
        Me.ckb21_5.Text = "banco 1"
        Me.ckb21_5.UseVisualStyleBackColor = False
        '
        'ckb21_4
        '
        Me.ckb21_4.AutoSize = True
        Me.ckb21_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb21_4.Name = "ckb21_4"
        Me.ckb21_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_4.TabIndex = 146
        Me.ckb21_4.Text = "banco 1"
        Me.ckb21_4.UseVisualStyleBackColor = False
        '
        'ckb21_3
        '
        Me.ckb21_3.AutoSize = True
        Me.ckb21_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb21_3.Name = "ckb21_3"
        Me.ckb21_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_3.TabIndex = 145
        Me.ckb21_3.Text = "banco 1"
        Me.ckb21_3.UseVisualStyleBackColor = False
        '
        'ckb21_2
        '
        Me.ckb21_2.AutoSize = True
        Me.ckb21_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb21_2.Name = "ckb21_2"
        Me.ckb21_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_2.TabIndex = 144
        Me.ckb21_2.Text = "banco 1"
        Me.ckb21_2.UseVisualStyleBackColor = False
        '
        'ckb21_1
        '
        Me.ckb21_1.AutoSize = True
        Me.ckb21_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb21_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb21_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb21_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb21_1.Name = "ckb21_1"
        Me.ckb21_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb21_1.TabIndex = 143
        Me.ckb21_1.Text = "banco 1"
        Me.ckb21_1.UseVisualStyleBackColor = False
        '
        'gbpOre20
        '
        Me.gbpOre20.Controls.Add(Me.chkOraAbil_20)
        Me.gbpOre20.Controls.Add(Me.ckb20_8)
        Me.gbpOre20.Controls.Add(Me.ckb20_7)
        Me.gbpOre20.Controls.Add(Me.ckb20_6)
        Me.gbpOre20.Controls.Add(Me.ckb20_5)
        Me.gbpOre20.Controls.Add(Me.ckb20_4)
        Me.gbpOre20.Controls.Add(Me.ckb20_3)
        Me.gbpOre20.Controls.Add(Me.ckb20_2)
        Me.gbpOre20.Controls.Add(Me.ckb20_1)
        Me.gbpOre20.Location = New System.Drawing.Point(664, 209)
        Me.gbpOre20.Name = "gbpOre20"
        Me.gbpOre20.Size = New System.Drawing.Size(72, 169)
        Me.gbpOre20.TabIndex = 165
        Me.gbpOre20.TabStop = False
        Me.gbpOre20.Text = " Ore 8 "
        '
        'chkOraAbil_20
        '
        Me.chkOraAbil_20.AutoSize = True
        Me.chkOraAbil_20.Location = New System.Drawing.Point(56, 3)
        Me.chkOraAbil_20.Name = "chkOraAbil_20"
        Me.chkOraAbil_20.Size = New System.Drawing.Size(15, 14)
        Me.chkOraAbil_20.TabIndex = 172
        Me.chkOraAbil_20.UseVisualStyleBackColor = True
        '
        'ckb20_8
        '
        Me.ckb20_8.AutoSize = True
        Me.ckb20_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_8.Location = New System.Drawing.Point(8, 147)
        Me.ckb20_8.Name = "ckb20_8"
        Me.ckb20_8.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_8.TabIndex = 150
        Me.ckb20_8.Text = "banco 1"
        Me.ckb20_8.UseVisualStyleBackColor = False
        '
        'ckb20_7
        '
        Me.ckb20_7.AutoSize = True
        Me.ckb20_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_7.Location = New System.Drawing.Point(8, 129)
        Me.ckb20_7.Name = "ckb20_7"
        Me.ckb20_7.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_7.TabIndex = 149
        Me.ckb20_7.Text = "banco 1"
        Me.ckb20_7.UseVisualStyleBackColor = False
        '
        'ckb20_6
        '
        Me.ckb20_6.AutoSize = True
        Me.ckb20_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_6.Location = New System.Drawing.Point(8, 109)
        Me.ckb20_6.Name = "ckb20_6"
        Me.ckb20_6.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_6.TabIndex = 148
        Me.ckb20_6.Text = "banco 1"
        Me.ckb20_6.UseVisualStyleBackColor = False
        '
        'ckb20_5
        '
        Me.ckb20_5.AutoSize = True
        Me.ckb20_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_5.Location = New System.Drawing.Point(8, 91)
        Me.ckb20_5.Name = "ckb20_5"
        Me.ckb20_5.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_5.TabIndex = 147
        Me.ckb20_5.Text = "banco 1"
        Me.ckb20_5.UseVisualStyleBackColor = False
        '
        'ckb20_4
        '
        Me.ckb20_4.AutoSize = True
        Me.ckb20_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_4.Location = New System.Drawing.Point(8, 72)
        Me.ckb20_4.Name = "ckb20_4"
        Me.ckb20_4.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_4.TabIndex = 146
        Me.ckb20_4.Text = "banco 1"
        Me.ckb20_4.UseVisualStyleBackColor = False
        '
        'ckb20_3
        '
        Me.ckb20_3.AutoSize = True
        Me.ckb20_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_3.Location = New System.Drawing.Point(8, 54)
        Me.ckb20_3.Name = "ckb20_3"
        Me.ckb20_3.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_3.TabIndex = 145
        Me.ckb20_3.Text = "banco 1"
        Me.ckb20_3.UseVisualStyleBackColor = False
        '
        'ckb20_2
        '
        Me.ckb20_2.AutoSize = True
        Me.ckb20_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_2.Location = New System.Drawing.Point(8, 37)
        Me.ckb20_2.Name = "ckb20_2"
        Me.ckb20_2.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_2.TabIndex = 144
        Me.ckb20_2.Text = "banco 1"
        Me.ckb20_2.UseVisualStyleBackColor = False
        '
        'ckb20_1
        '
        Me.ckb20_1.AutoSize = True
        Me.ckb20_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ckb20_1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckb20_1.Location = New System.Drawing.Point(8, 19)
        Me.ckb20_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ckb20_1.Name = "ckb20_1"
        Me.ckb20_1.Size = New System.Drawing.Size(69, 20)
        Me.ckb20_1.TabIndex = 143
        Me.ckb20_1.Text = "banco 1"
        Me.ckb20_1.UseVisualStyleBackColor = False
    End Sub

End Class
