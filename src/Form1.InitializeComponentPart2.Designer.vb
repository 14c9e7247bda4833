Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'TB_I24
        '
        Me.TB_I24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I17
        '
        Me.TB_I17.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I17.Location = New System.Drawing.Point(146, 219)
        Me.TB_I17.Name = "TB_I17"
        Me.TB_I17.ReadOnly = True
        Me.TB_I17.Size = New System.Drawing.Size(74, 20)
        Me.TB_I17.TabIndex = 16
        Me.TB_I17.Text = " "
        Me.TB_I17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I23
        '
        Me.TB_I23.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I23.Location = New System.Drawing.Point(393, 56)
        Me.TB_I23.Name = "TB_I23"
        Me.TB_I23.ReadOnly = True
        Me.TB_I23.Size = New System.Drawing.Size(74, 20)
        Me.TB_I23.TabIndex = 16
        Me.TB_I23.Text = " "
        Me.TB_I23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_Sammel
        '
        Me.GB_Sammel.Controls.Add(Me.P_Sammel5)
        Me.GB_Sammel.Controls.Add(Me.P_Sammel0)
        Me.GB_Sammel.Controls.Add(Me.P_Sammel1)
        Me.GB_Sammel.Controls.Add(Me.P_Sammel2)
        Me.GB_Sammel.Controls.Add(Me.P_Sammel7)
        Me.GB_Sammel.Controls.Add(Me.P_Sammel3)
        Me.GB_Sammel.Location = New System.Drawing.Point(539, 43)
        Me.GB_Sammel.Name = "GB_Sammel"
        Me.GB_Sammel.Size = New System.Drawing.Size(186, 167)
        Me.GB_Sammel.TabIndex = 21
        Me.GB_Sammel.TabStop = False
        Me.GB_Sammel.Text = "Sammel-Störmeldungen aktivieren"
        '
        'P_Sammel5
        '
        Me.P_Sammel5.Controls.Add(Me.Panel23)
        Me.P_Sammel5.Controls.Add(Me.RB_Bin_sammel5)
        Me.P_Sammel5.Location = New System.Drawing.Point(3, 137)
        Me.P_Sammel5.Name = "P_Sammel5"
        Me.P_Sammel5.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel5.TabIndex = 43
        '
        'Panel23
        '
        Me.Panel23.Location = New System.Drawing.Point(3, 21)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(180, 22)
        Me.Panel23.TabIndex = 23
        '
        'RB_Bin_sammel5
        '
        Me.RB_Bin_sammel5.AutoSize = True
        Me.RB_Bin_sammel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel5.Location = New System.Drawing.Point(10, 2)
        Me.RB_Bin_sammel5.Name = "RB_Bin_sammel5"
        Me.RB_Bin_sammel5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel5.TabIndex = 20
        Me.RB_Bin_sammel5.TabStop = True
        Me.RB_Bin_sammel5.UseVisualStyleBackColor = True
        '
        'P_Sammel0
        '
        Me.P_Sammel0.Controls.Add(Me.Panel1)
        Me.P_Sammel0.Controls.Add(Me.RB_Bin_sammel0)
        Me.P_Sammel0.Location = New System.Drawing.Point(3, 19)
        Me.P_Sammel0.Name = "P_Sammel0"
        Me.P_Sammel0.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel0.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(3, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 22)
        Me.Panel1.TabIndex = 23
        '
        'RB_Bin_sammel0
        '
        Me.RB_Bin_sammel0.AutoSize = True
        Me.RB_Bin_sammel0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel0.Location = New System.Drawing.Point(10, 3)
        Me.RB_Bin_sammel0.Name = "RB_Bin_sammel0"
        Me.RB_Bin_sammel0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel0.TabIndex = 20
        Me.RB_Bin_sammel0.TabStop = True
        Me.RB_Bin_sammel0.UseVisualStyleBackColor = True
        '
        'P_Sammel1
        '
        Me.P_Sammel1.Controls.Add(Me.Panel4)
        Me.P_Sammel1.Controls.Add(Me.RB_Bin_sammel1)
        Me.P_Sammel1.Location = New System.Drawing.Point(3, 42)
        Me.P_Sammel1.Name = "P_Sammel1"
        Me.P_Sammel1.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel1.TabIndex = 23
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(3, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(180, 22)
        Me.Panel4.TabIndex = 23
        '
        'RB_Bin_sammel1
        '
        Me.RB_Bin_sammel1.AutoSize = True
        Me.RB_Bin_sammel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel1.Location = New System.Drawing.Point(10, 2)
        Me.RB_Bin_sammel1.Name = "RB_Bin_sammel1"
        Me.RB_Bin_sammel1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel1.TabIndex = 20
        Me.RB_Bin_sammel1.TabStop = True
        Me.RB_Bin_sammel1.UseVisualStyleBackColor = True
        '
        'P_Sammel2
        '
        Me.P_Sammel2.Controls.Add(Me.RB_Bin_sammel2)
        Me.P_Sammel2.Location = New System.Drawing.Point(3, 65)
        Me.P_Sammel2.Name = "P_Sammel2"
        Me.P_Sammel2.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel2.TabIndex = 23
        '
        'RB_Bin_sammel2
        '
        Me.RB_Bin_sammel2.AutoSize = True
        Me.RB_Bin_sammel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel2.Location = New System.Drawing.Point(10, 3)
        Me.RB_Bin_sammel2.Name = "RB_Bin_sammel2"
        Me.RB_Bin_sammel2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel2.TabIndex = 20
        Me.RB_Bin_sammel2.TabStop = True
        Me.RB_Bin_sammel2.UseVisualStyleBackColor = True
        '
        'P_Sammel7
        '
        Me.P_Sammel7.Controls.Add(Me.RB_Bin_sammel7)
        Me.P_Sammel7.Location = New System.Drawing.Point(3, 112)
        Me.P_Sammel7.Name = "P_Sammel7"
        Me.P_Sammel7.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel7.TabIndex = 40
        '
        'RB_Bin_sammel7
        '
        Me.RB_Bin_sammel7.AutoSize = True
        Me.RB_Bin_sammel7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel7.Location = New System.Drawing.Point(10, 3)
        Me.RB_Bin_sammel7.Name = "RB_Bin_sammel7"
        Me.RB_Bin_sammel7.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel7.TabIndex = 20
        Me.RB_Bin_sammel7.TabStop = True
        Me.RB_Bin_sammel7.UseVisualStyleBackColor = True
        '
        'P_Sammel3
        '
        Me.P_Sammel3.Controls.Add(Me.RB_Bin_sammel3)
        Me.P_Sammel3.Location = New System.Drawing.Point(3, 88)
        Me.P_Sammel3.Name = "P_Sammel3"
        Me.P_Sammel3.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel3.TabIndex = 23
        '
        'RB_Bin_sammel3
        '
        Me.RB_Bin_sammel3.AutoSize = True
        Me.RB_Bin_sammel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel3.Location = New System.Drawing.Point(10, 3)
        Me.RB_Bin_sammel3.Name = "RB_Bin_sammel3"
        Me.RB_Bin_sammel3.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel3.TabIndex = 20
        Me.RB_Bin_sammel3.TabStop = True
        Me.RB_Bin_sammel3.UseVisualStyleBackColor = True
        '
        'GB_modus
        '
        Me.GB_modus.Controls.Add(Me.P_Modus3)
        Me.GB_modus.Controls.Add(Me.P_Modus2)
        Me.GB_modus.Controls.Add(Me.P_Modus0)
        Me.GB_modus.Controls.Add(Me.P_Modus1)
        Me.GB_modus.Location = New System.Drawing.Point(539, 222)
        Me.GB_modus.Name = "GB_modus"
        Me.GB_modus.Size = New System.Drawing.Size(186, 123)
        Me.GB_modus.TabIndex = 21
        Me.GB_modus.TabStop = False
        Me.GB_modus.Text = "Betriebsart einstellen"
        '
        'P_Modus3
        '
        Me.P_Modus3.Controls.Add(Me.Panel22)
        Me.P_Modus3.Controls.Add(Me.RB_Bin_modus3)
        Me.P_Modus3.Location = New System.Drawing.Point(3, 90)
        Me.P_Modus3.Name = "P_Modus3"
        Me.P_Modus3.Size = New System.Drawing.Size(180, 22)
        Me.P_Modus3.TabIndex = 39
        '
        'Panel22
        '
        Me.Panel22.Location = New System.Drawing.Point(3, 21)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(180, 22)
        Me.Panel22.TabIndex = 23
        '
        'RB_Bin_modus3
        '
        Me.RB_Bin_modus3.AutoSize = True
        Me.RB_Bin_modus3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_modus3.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_modus3.Name = "RB_Bin_modus3"
        Me.RB_Bin_modus3.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_modus3.TabIndex = 20
        Me.RB_Bin_modus3.TabStop = True
        Me.RB_Bin_modus3.UseVisualStyleBackColor = True
        '
        'P_Modus2
        '
        Me.P_Modus2.Controls.Add(Me.Panel20)
        Me.P_Modus2.Controls.Add(Me.RB_Bin_modus2)
        Me.P_Modus2.Location = New System.Drawing.Point(3, 66)
        Me.P_Modus2.Name = "P_Modus2"
        Me.P_Modus2.Size = New System.Drawing.Size(180, 22)
        Me.P_Modus2.TabIndex = 24
        '
        'Panel20
        '
        Me.Panel20.Location = New System.Drawing.Point(3, 21)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(180, 22)
        Me.Panel20.TabIndex = 23
        '
        'RB_Bin_modus2
        '
        Me.RB_Bin_modus2.AutoSize = True
        Me.RB_Bin_modus2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_modus2.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_modus2.Name = "RB_Bin_modus2"
        Me.RB_Bin_modus2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_modus2.TabIndex = 20
        Me.RB_Bin_modus2.TabStop = True
        Me.RB_Bin_modus2.UseVisualStyleBackColor = True
        '
        'P_Modus0
        '
        Me.P_Modus0.Controls.Add(Me.Panel8)
        Me.P_Modus0.Controls.Add(Me.RB_Bin_modus0)
        Me.P_Modus0.Location = New System.Drawing.Point(3, 19)
        Me.P_Modus0.Name = "P_Modus0"
        Me.P_Modus0.Size = New System.Drawing.Size(180, 22)
        Me.P_Modus0.TabIndex = 23
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(3, 21)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(180, 22)
        Me.Panel8.TabIndex = 23
        '
        'RB_Bin_modus0
        '
        Me.RB_Bin_modus0.AutoSize = True
        Me.RB_Bin_modus0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_modus0.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_modus0.Name = "RB_Bin_modus0"
        Me.RB_Bin_modus0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_modus0.TabIndex = 20
        Me.RB_Bin_modus0.TabStop = True
        Me.RB_Bin_modus0.UseVisualStyleBackColor = True
        '
        'P_Modus1
        '
        Me.P_Modus1.Controls.Add(Me.Panel10)
        Me.P_Modus1.Controls.Add(Me.RB_Bin_modus1)
        Me.P_Modus1.Location = New System.Drawing.Point(3, 42)
        Me.P_Modus1.Name = "P_Modus1"
        Me.P_Modus1.Size = New System.Drawing.Size(180, 22)
        Me.P_Modus1.TabIndex = 23
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(3, 21)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(180, 22)
        Me.Panel10.TabIndex = 23
        '
        'RB_Bin_modus1
        '
        Me.RB_Bin_modus1.AutoSize = True
        Me.RB_Bin_modus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_modus1.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_modus1.Name = "RB_Bin_modus1"
        Me.RB_Bin_modus1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_modus1.TabIndex = 20
        Me.RB_Bin_modus1.TabStop = True
        Me.RB_Bin_modus1.UseVisualStyleBackColor = True
        '
        'NUD_I29
        '
        Me.NUD_I29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_I29.Location = New System.Drawing.Point(470, 262)
        Me.NUD_I29.Name = "NUD_I29"
        Me.NUD_I29.Size = New System.Drawing.Size(42, 22)
        Me.NUD_I29.TabIndex = 17
        '
        'L_I29
        '
        Me.L_I29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_I29.Location = New System.Drawing.Point(255, 259)
        Me.L_I29.Name = "L_I29"
        Me.L_I29.Size = New System.Drawing.Size(134, 26)
        Me.L_I29.TabIndex = 18
        Me.L_I29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L_I29.Visible = False
        '
        'TB_I29
        '
        Me.TB_I29.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I29.Location = New System.Drawing.Point(393, 262)
        Me.TB_I29.Name = "TB_I29"
        Me.TB_I29.Size = New System.Drawing.Size(75, 20)
        Me.TB_I29.TabIndex = 19
        Me.TB_I29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_I29.Visible = False
        '
        'L_I12
        '
        Me.L_I12.Location = New System.Drawing.Point(7, 11)
        Me.L_I12.Name = "L_I12"
        Me.L_I12.Size = New System.Drawing.Size(134, 26)
        Me.L_I12.TabIndex = 15
        Me.L_I12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I22
        '
        Me.L_I22.Location = New System.Drawing.Point(254, 11)
        Me.L_I22.Name = "L_I22"
        Me.L_I22.Size = New System.Drawing.Size(134, 26)
        Me.L_I22.TabIndex = 15
        Me.L_I22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I23
        '
        Me.L_I23.Location = New System.Drawing.Point(254, 52)
        Me.L_I23.Name = "L_I23"
        Me.L_I23.Size = New System.Drawing.Size(134, 26)
        Me.L_I23.TabIndex = 15
        Me.L_I23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I13
        '
        Me.L_I13.Location = New System.Drawing.Point(7, 52)
        Me.L_I13.Name = "L_I13"
        Me.L_I13.Size = New System.Drawing.Size(134, 26)
        Me.L_I13.TabIndex = 15
        Me.L_I13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I24
        '
        Me.L_I24.Location = New System.Drawing.Point(254, 94)
        Me.L_I24.Name = "L_I24"
        Me.L_I24.Size = New System.Drawing.Size(134, 26)
        Me.L_I24.TabIndex = 15
        Me.L_I24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I25
        '
        Me.L_I25.Location = New System.Drawing.Point(254, 135)
        Me.L_I25.Name = "L_I25"
        Me.L_I25.Size = New System.Drawing.Size(134, 26)
        Me.L_I25.TabIndex = 15
        Me.L_I25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I14
        '
        Me.L_I14.Location = New System.Drawing.Point(7, 93)
        Me.L_I14.Name = "L_I14"
        Me.L_I14.Size = New System.Drawing.Size(134, 26)
        Me.L_I14.TabIndex = 15
        Me.L_I14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I26
        '
        Me.L_I26.Location = New System.Drawing.Point(254, 175)
        Me.L_I26.Name = "L_I26"
        Me.L_I26.Size = New System.Drawing.Size(134, 26)
        Me.L_I26.TabIndex = 15
        Me.L_I26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I27
        '
        Me.L_I27.Location = New System.Drawing.Point(254, 216)
        Me.L_I27.Name = "L_I27"
        Me.L_I27.Size = New System.Drawing.Size(134, 26)
        Me.L_I27.TabIndex = 15
        Me.L_I27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I15
        '
        Me.L_I15.Location = New System.Drawing.Point(7, 133)
        Me.L_I15.Name = "L_I15"
        Me.L_I15.Size = New System.Drawing.Size(134, 26)
        Me.L_I15.TabIndex = 15
        Me.L_I15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I30
        '
        Me.L_I30.Location = New System.Drawing.Point(253, 297)
        Me.L_I30.Name = "L_I30"
        Me.L_I30.Size = New System.Drawing.Size(134, 26)
        Me.L_I30.TabIndex = 15
        Me.L_I30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I31
        '
        Me.L_I31.Location = New System.Drawing.Point(253, 339)
        Me.L_I31.Name = "L_I31"
        Me.L_I31.Size = New System.Drawing.Size(134, 26)
        Me.L_I31.TabIndex = 15
        Me.L_I31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUD_I31
        '
        Me.NUD_I31.Location = New System.Drawing.Point(468, 343)
        Me.NUD_I31.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I31.Name = "NUD_I31"
        Me.NUD_I31.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I31.TabIndex = 14
        '
        'L_I16
        '
        Me.L_I16.Location = New System.Drawing.Point(7, 175)
        Me.L_I16.Name = "L_I16"
        Me.L_I16.Size = New System.Drawing.Size(134, 26)
        Me.L_I16.TabIndex = 15
        Me.L_I16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUD_I30
        '
        Me.NUD_I30.Location = New System.Drawing.Point(468, 301)
        Me.NUD_I30.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I30.Name = "NUD_I30"
        Me.NUD_I30.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I30.TabIndex = 14
        '
        'TB_I21
        '
        Me.TB_I21.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I21.Location = New System.Drawing.Point(146, 342)
        Me.TB_I21.Name = "TB_I21"
        Me.TB_I21.ReadOnly = True
        Me.TB_I21.Size = New System.Drawing.Size(74, 20)
        Me.TB_I21.TabIndex = 16
        Me.TB_I21.Text = " "
        Me.TB_I21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_I27
        '
        Me.NUD_I27.Location = New System.Drawing.Point(469, 220)
        Me.NUD_I27.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I27.Name = "NUD_I27"
        Me.NUD_I27.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I27.TabIndex = 14
        '
        'NUD_I26
        '
        Me.NUD_I26.Location = New System.Drawing.Point(469, 179)
        Me.NUD_I26.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I26.Name = "NUD_I26"
        Me.NUD_I26.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I26.TabIndex = 13
        '
        'TB_I20
        '
        Me.TB_I20.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I20.Location = New System.Drawing.Point(146, 301)
        Me.TB_I20.Name = "TB_I20"
        Me.TB_I20.ReadOnly = True
        Me.TB_I20.Size = New System.Drawing.Size(74, 20)
        Me.TB_I20.TabIndex = 16
        Me.TB_I20.Text = " "
        Me.TB_I20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_I25
        '
        Me.NUD_I25.Location = New System.Drawing.Point(469, 138)
        Me.NUD_I25.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I25.Name = "NUD_I25"
        Me.NUD_I25.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I25.TabIndex = 12
        '
        'L_I21
        '
        Me.L_I21.Location = New System.Drawing.Point(7, 339)
        Me.L_I21.Name = "L_I21"
        Me.L_I21.Size = New System.Drawing.Size(134, 26)
        Me.L_I21.TabIndex = 15
        Me.L_I21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUD_I24
        '
        Me.NUD_I24.Location = New System.Drawing.Point(469, 97)
        Me.NUD_I24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I24.Name = "NUD_I24"
        Me.NUD_I24.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I24.TabIndex = 11
        '
        'TB_I18
        '
        Me.TB_I18.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I18.Location = New System.Drawing.Point(146, 260)
        Me.TB_I18.Name = "TB_I18"
        Me.TB_I18.ReadOnly = True
        Me.TB_I18.Size = New System.Drawing.Size(74, 20)
        Me.TB_I18.TabIndex = 16
        Me.TB_I18.Text = " "
        Me.TB_I18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_I23
        '
        Me.NUD_I23.Location = New System.Drawing.Point(469, 56)
        Me.NUD_I23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I23.Name = "NUD_I23"
        Me.NUD_I23.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I23.TabIndex = 10
        '
        'L_I17
        '
        Me.L_I17.Location = New System.Drawing.Point(7, 214)
        Me.L_I17.Name = "L_I17"
        Me.L_I17.Size = New System.Drawing.Size(134, 26)
        Me.L_I17.TabIndex = 15
        Me.L_I17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUD_I22
        '
        Me.NUD_I22.Location = New System.Drawing.Point(469, 15)
        Me.NUD_I22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I22.Name = "NUD_I22"
        Me.NUD_I22.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I22.TabIndex = 9
        '
        'L_I20
        '
        Me.L_I20.Location = New System.Drawing.Point(7, 298)
        Me.L_I20.Name = "L_I20"
        Me.L_I20.Size = New System.Drawing.Size(134, 26)
        Me.L_I20.TabIndex = 15
        Me.L_I20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_I18
        '
        Me.L_I18.Location = New System.Drawing.Point(7, 255)
        Me.L_I18.Name = "L_I18"
        Me.L_I18.Size = New System.Drawing.Size(134, 26)
        Me.L_I18.TabIndex = 15
        Me.L_I18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TP_Datei
        '
        Me.TP_Datei.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Datei.Controls.Add(Me.L_Datei_no)
        Me.TP_Datei.Location = New System.Drawing.Point(4, 22)
        Me.TP_Datei.Name = "TP_Datei"
        Me.TP_Datei.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Datei.Size = New System.Drawing.Size(837, 496)
        Me.TP_Datei.TabIndex = 5
        Me.TP_Datei.Text = "   Dateiparameter   "
        '
        'L_Datei_no
        '
        Me.L_Datei_no.AutoSize = True
        Me.L_Datei_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Datei_no.Location = New System.Drawing.Point(16, 17)
        Me.L_Datei_no.Name = "L_Datei_no"
        Me.L_Datei_no.Size = New System.Drawing.Size(222, 16)
        Me.L_Datei_no.TabIndex = 0
        Me.L_Datei_no.Text = "Kein Dateidatensatz geöffnet ..."
        '
        'TP_Realtime
        '
        Me.TP_Realtime.Controls.Add(Me.Panel17)
        Me.TP_Realtime.Controls.Add(Me.L_Geraet_Realtime_no)
        Me.TP_Realtime.Controls.Add(Me.PP_Realtime)
        Me.TP_Realtime.Location = New System.Drawing.Point(4, 22)
        Me.TP_Realtime.Name = "TP_Realtime"
        Me.TP_Realtime.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Realtime.Size = New System.Drawing.Size(837, 496)
        Me.TP_Realtime.TabIndex = 6
        Me.TP_Realtime.Text = "Real-Time"
        Me.TP_Realtime.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.P_Status6)
        Me.Panel17.Controls.Add(Me.P_Status2)
        Me.Panel17.Controls.Add(Me.P_Status3)
        Me.Panel17.Controls.Add(Me.P_Status5)
        Me.Panel17.Location = New System.Drawing.Point(121, 359)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(484, 109)
        Me.Panel17.TabIndex = 77
        Me.Panel17.Visible = False
        '
        'P_Status6
        '
        Me.P_Status6.Controls.Add(Me.RB_Bin_Status6)
        Me.P_Status6.Location = New System.Drawing.Point(268, 57)
        Me.P_Status6.Name = "P_Status6"
        Me.P_Status6.Size = New System.Drawing.Size(150, 22)
        Me.P_Status6.TabIndex = 49
        '
        'RB_Bin_Status6
        '
        Me.RB_Bin_Status6.AutoSize = True
        Me.RB_Bin_Status6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status6.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status6.Name = "RB_Bin_Status6"
        Me.RB_Bin_Status6.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status6.TabIndex = 20
        Me.RB_Bin_Status6.TabStop = True
        Me.RB_Bin_Status6.UseVisualStyleBackColor = True
        '
        'P_Status2
        '
        Me.P_Status2.Controls.Add(Me.RB_Bin_Status2)
        Me.P_Status2.Location = New System.Drawing.Point(52, 19)
        Me.P_Status2.Name = "P_Status2"
        Me.P_Status2.Size = New System.Drawing.Size(150, 22)
        Me.P_Status2.TabIndex = 46
        '
        'RB_Bin_Status2
        '
        Me.RB_Bin_Status2.AutoSize = True
        Me.RB_Bin_Status2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status2.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status2.Name = "RB_Bin_Status2"
        Me.RB_Bin_Status2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status2.TabIndex = 20
        Me.RB_Bin_Status2.TabStop = True
        Me.RB_Bin_Status2.UseVisualStyleBackColor = True
        '
        'P_Status3
        '
        Me.P_Status3.Controls.Add(Me.RB_Bin_Status3)
        Me.P_Status3.Location = New System.Drawing.Point(52, 55)
        Me.P_Status3.Name = "P_Status3"
        Me.P_Status3.Size = New System.Drawing.Size(150, 22)
        Me.P_Status3.TabIndex = 25
        '
        'RB_Bin_Status3
        '
        Me.RB_Bin_Status3.AutoSize = True
        Me.RB_Bin_Status3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status3.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status3.Name = "RB_Bin_Status3"
        Me.RB_Bin_Status3.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status3.TabIndex = 20
        Me.RB_Bin_Status3.TabStop = True
        Me.RB_Bin_Status3.UseVisualStyleBackColor = True
        '
        'P_Status5
        '
        Me.P_Status5.Controls.Add(Me.RB_Bin_Status5)
        Me.P_Status5.Location = New System.Drawing.Point(268, 19)
        Me.P_Status5.Name = "P_Status5"
        Me.P_Status5.Size = New System.Drawing.Size(150, 22)
        Me.P_Status5.TabIndex = 47
        '
        'RB_Bin_Status5
        '
        Me.RB_Bin_Status5.AutoSize = True
        Me.RB_Bin_Status5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status5.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status5.Name = "RB_Bin_Status5"
        Me.RB_Bin_Status5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status5.TabIndex = 20
        Me.RB_Bin_Status5.TabStop = True
        Me.RB_Bin_Status5.UseVisualStyleBackColor = True
        '
        'L_Geraet_Realtime_no
        '
        Me.L_Geraet_Realtime_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Geraet_Realtime_no.Location = New System.Drawing.Point(18, 17)
        Me.L_Geraet_Realtime_no.Name = "L_Geraet_Realtime_no"
        Me.L_Geraet_Realtime_no.Size = New System.Drawing.Size(173, 16)
        Me.L_Geraet_Realtime_no.TabIndex = 76
        Me.L_Geraet_Realtime_no.Text = "Kein Gerät verbunden ..."
        '
        'PP_Realtime
        '
        Me.PP_Realtime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PP_Realtime.Controls.Add(Me.Label1)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime3_Art)
        Me.PP_Realtime.Controls.Add(Me.GroupBox5)
        Me.PP_Realtime.Controls.Add(Me.Label22)
        Me.PP_Realtime.Controls.Add(Me.TB_Realtime1)
        Me.PP_Realtime.Controls.Add(Me.NUD_timerupdate)
        Me.PP_Realtime.Controls.Add(Me.TB_Realtime3)
        Me.PP_Realtime.Controls.Add(Me.TB_Realtime4)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime4_Para_Name)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime4_Art)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime3_Para_Name)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime1_Art)
        Me.PP_Realtime.Controls.Add(Me.L_Realtime1_Para_Name)
        Me.PP_Realtime.Location = New System.Drawing.Point(35, 50)
        Me.PP_Realtime.Name = "PP_Realtime"
        Me.PP_Realtime.Size = New System.Drawing.Size(768, 263)
        Me.PP_Realtime.TabIndex = 75
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(686, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 15)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "sec"
        '
        'L_Realtime3_Art
        '
        Me.L_Realtime3_Art.Location = New System.Drawing.Point(114, 117)
        Me.L_Realtime3_Art.Name = "L_Realtime3_Art"
        Me.L_Realtime3_Art.Size = New System.Drawing.Size(44, 20)
        Me.L_Realtime3_Art.TabIndex = 17
        Me.L_Realtime3_Art.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.P_Status0)
        Me.GroupBox5.Controls.Add(Me.P_Status1)
        Me.GroupBox5.Controls.Add(Me.P_Status4)
        Me.GroupBox5.Controls.Add(Me.P_Status7)
        Me.GroupBox5.Location = New System.Drawing.Point(379, 37)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(172, 174)
        Me.GroupBox5.TabIndex = 54
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Statusmeldungen"
        '
        'P_Status0
        '
        Me.P_Status0.Controls.Add(Me.RB_Bin_Status0)
        Me.P_Status0.Location = New System.Drawing.Point(15, 26)
        Me.P_Status0.Name = "P_Status0"
        Me.P_Status0.Size = New System.Drawing.Size(150, 22)
        Me.P_Status0.TabIndex = 24
        '
        'RB_Bin_Status0
        '
        Me.RB_Bin_Status0.AutoSize = True
        Me.RB_Bin_Status0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status0.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status0.Name = "RB_Bin_Status0"
        Me.RB_Bin_Status0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status0.TabIndex = 20
        Me.RB_Bin_Status0.TabStop = True
        Me.RB_Bin_Status0.UseVisualStyleBackColor = True
        '
        'P_Status1
        '
        Me.P_Status1.Controls.Add(Me.RB_Bin_Status1)
        Me.P_Status1.Location = New System.Drawing.Point(15, 59)
        Me.P_Status1.Name = "P_Status1"
        Me.P_Status1.Size = New System.Drawing.Size(150, 22)
        Me.P_Status1.TabIndex = 26
        '
        'RB_Bin_Status1
        '
        Me.RB_Bin_Status1.AutoSize = True
        Me.RB_Bin_Status1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status1.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status1.Name = "RB_Bin_Status1"
        Me.RB_Bin_Status1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status1.TabIndex = 20
        Me.RB_Bin_Status1.TabStop = True
        Me.RB_Bin_Status1.UseVisualStyleBackColor = True
        '
        'P_Status4
        '
        Me.P_Status4.Controls.Add(Me.RB_Bin_Status4)
        Me.P_Status4.Location = New System.Drawing.Point(15, 93)
        Me.P_Status4.Name = "P_Status4"
        Me.P_Status4.Size = New System.Drawing.Size(150, 22)
        Me.P_Status4.TabIndex = 45
        '
        'RB_Bin_Status4
        '
        Me.RB_Bin_Status4.AutoSize = True
        Me.RB_Bin_Status4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status4.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status4.Name = "RB_Bin_Status4"
        Me.RB_Bin_Status4.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status4.TabIndex = 20
        Me.RB_Bin_Status4.TabStop = True
        Me.RB_Bin_Status4.UseVisualStyleBackColor = True
        '
        'P_Status7
        '
        Me.P_Status7.Controls.Add(Me.RB_Bin_Status7)
        Me.P_Status7.Location = New System.Drawing.Point(15, 128)
        Me.P_Status7.Name = "P_Status7"
        Me.P_Status7.Size = New System.Drawing.Size(150, 22)
        Me.P_Status7.TabIndex = 48
        '
        'RB_Bin_Status7
        '
        Me.RB_Bin_Status7.AutoSize = True
        Me.RB_Bin_Status7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_Status7.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_Status7.Name = "RB_Bin_Status7"
        Me.RB_Bin_Status7.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_Status7.TabIndex = 20
        Me.RB_Bin_Status7.TabStop = True
        Me.RB_Bin_Status7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(626, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(111, 38)
        Me.Label22.TabIndex = 74
        Me.Label22.Text = "Timer/Update Intervall"
        '
        'TB_Realtime1
        '
        Me.TB_Realtime1.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Realtime1.Location = New System.Drawing.Point(53, 61)
        Me.TB_Realtime1.Name = "TB_Realtime1"
        Me.TB_Realtime1.ReadOnly = True
        Me.TB_Realtime1.Size = New System.Drawing.Size(60, 20)
        Me.TB_Realtime1.TabIndex = 20
        Me.TB_Realtime1.Text = " "
        Me.TB_Realtime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_timerupdate
        '
        Me.NUD_timerupdate.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "NUD_Timer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NUD_timerupdate.DecimalPlaces = 1
        Me.ContextHelpProvider.SetHelpString(Me.NUD_timerupdate, "trewtret")
        Me.NUD_timerupdate.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUD_timerupdate.Location = New System.Drawing.Point(639, 60)
        Me.NUD_timerupdate.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NUD_timerupdate.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUD_timerupdate.Name = "NUD_timerupdate"
        Me.ContextHelpProvider.SetShowHelp(Me.NUD_timerupdate, True)
        Me.NUD_timerupdate.Size = New System.Drawing.Size(44, 20)
        Me.NUD_timerupdate.TabIndex = 73
        Me.NUD_timerupdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_timerupdate.Value = My.MySettings.Default.NUD_Timer
        '
        'TB_Realtime3
        '
        Me.TB_Realtime3.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Realtime3.Location = New System.Drawing.Point(53, 117)
        Me.TB_Realtime3.Name = "TB_Realtime3"
        Me.TB_Realtime3.ReadOnly = True
        Me.TB_Realtime3.Size = New System.Drawing.Size(60, 20)
        Me.TB_Realtime3.TabIndex = 21
        Me.TB_Realtime3.Text = " "
        Me.TB_Realtime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_Realtime4
        '
        Me.TB_Realtime4.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Realtime4.Location = New System.Drawing.Point(53, 170)
        Me.TB_Realtime4.Name = "TB_Realtime4"
        Me.TB_Realtime4.ReadOnly = True
        Me.TB_Realtime4.Size = New System.Drawing.Size(60, 20)
        Me.TB_Realtime4.TabIndex = 22
        Me.TB_Realtime4.Text = " "
        Me.TB_Realtime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L_Realtime4_Para_Name
        '
        Me.L_Realtime4_Para_Name.Location = New System.Drawing.Point(155, 162)
        Me.L_Realtime4_Para_Name.Name = "L_Realtime4_Para_Name"
        Me.L_Realtime4_Para_Name.Size = New System.Drawing.Size(95, 35)
        Me.L_Realtime4_Para_Name.TabIndex = 53
        Me.L_Realtime4_Para_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Realtime3_Para_Name
        '
        Me.L_Realtime3_Para_Name.Location = New System.Drawing.Point(155, 113)
        Me.L_Realtime3_Para_Name.Name = "L_Realtime3_Para_Name"
        Me.L_Realtime3_Para_Name.Size = New System.Drawing.Size(95, 35)
        Me.L_Realtime3_Para_Name.TabIndex = 52
        Me.L_Realtime3_Para_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Realtime1_Art
        '
        Me.L_Realtime1_Art.Location = New System.Drawing.Point(114, 61)
        Me.L_Realtime1_Art.Name = "L_Realtime1_Art"
        Me.L_Realtime1_Art.Size = New System.Drawing.Size(44, 20)
        Me.L_Realtime1_Art.TabIndex = 19
        Me.L_Realtime1_Art.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Realtime1_Para_Name
        '
        Me.L_Realtime1_Para_Name.Location = New System.Drawing.Point(155, 54)
        Me.L_Realtime1_Para_Name.Name = "L_Realtime1_Para_Name"
        Me.L_Realtime1_Para_Name.Size = New System.Drawing.Size(95, 35)
        Me.L_Realtime1_Para_Name.TabIndex = 51
        Me.L_Realtime1_Para_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TP_Geraet_Ausf
        '
        Me.TP_Geraet_Ausf.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Geraet_Ausf.Controls.Add(Me.DGV_geraet)
        Me.TP_Geraet_Ausf.Location = New System.Drawing.Point(4, 22)
        Me.TP_Geraet_Ausf.Name = "TP_Geraet_Ausf"
        Me.TP_Geraet_Ausf.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Geraet_Ausf.Size = New System.Drawing.Size(837, 496)
        Me.TP_Geraet_Ausf.TabIndex = 3
        Me.TP_Geraet_Ausf.Text = "Rohdaten aus Gerät"
        '
        'DGV_geraet
        '
        Me.DGV_geraet.AllowUserToAddRows = False
        Me.DGV_geraet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV_geraet.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_geraet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_geraet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_geraet.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_geraet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_geraet.Location = New System.Drawing.Point(3, 3)
        Me.DGV_geraet.Name = "DGV_geraet"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_geraet.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_geraet.Size = New System.Drawing.Size(831, 490)
        Me.DGV_geraet.TabIndex = 0
        '
        'TP_Datei_Ausf
        '
        Me.TP_Datei_Ausf.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Datei_Ausf.Controls.Add(Me.DGV_datei)
        Me.TP_Datei_Ausf.Location = New System.Drawing.Point(4, 22)
        Me.TP_Datei_Ausf.Name = "TP_Datei_Ausf"
        Me.TP_Datei_Ausf.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Datei_Ausf.Size = New System.Drawing.Size(837, 496)
        Me.TP_Datei_Ausf.TabIndex = 1
        Me.TP_Datei_Ausf.Text = "Rohdaten aus Datei"
        '
        'DGV_datei
        '
        Me.DGV_datei.AllowUserToAddRows = False
        Me.DGV_datei.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV_datei.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_datei.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_datei.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_datei.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_datei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_datei.Enabled = False
        Me.DGV_datei.Location = New System.Drawing.Point(3, 3)
        Me.DGV_datei.Name = "DGV_datei"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_datei.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_datei.Size = New System.Drawing.Size(831, 490)
        Me.DGV_datei.TabIndex = 0
        '
        'TP_Komm1
        '
        Me.TP_Komm1.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Komm1.Controls.Add(Me.GroupBox3)
        Me.TP_Komm1.Controls.Add(Me.GroupBox4)
        Me.TP_Komm1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TP_Komm1.Location = New System.Drawing.Point(4, 22)
        Me.TP_Komm1.Name = "TP_Komm1"
        Me.TP_Komm1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Komm1.Size = New System.Drawing.Size(837, 496)
        Me.TP_Komm1.TabIndex = 0
        Me.TP_Komm1.Text = "Kommunikation"
        Me.TP_Komm1.ToolTipText = "6 mal 0 senden"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB_ViewFile)
        Me.GroupBox3.Controls.Add(Me.RB_VFV)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(19, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(178, 93)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Quelle der Felder und Hilfstexte"
        '
        'RB_ViewFile
        '
        Me.RB_ViewFile.AutoSize = True
        Me.RB_ViewFile.Location = New System.Drawing.Point(20, 54)
        Me.RB_ViewFile.Name = "RB_ViewFile"
        Me.RB_ViewFile.Size = New System.Drawing.Size(131, 19)
        Me.RB_ViewFile.TabIndex = 36
        Me.RB_ViewFile.Text = "Aus Dateidatensatz"
        Me.RB_ViewFile.UseVisualStyleBackColor = True
        '
        'RB_VFV
        '
        Me.RB_VFV.AutoSize = True
        Me.RB_VFV.Checked = True
        Me.RB_VFV.Location = New System.Drawing.Point(20, 28)
        Me.RB_VFV.Name = "RB_VFV"
        Me.RB_VFV.Size = New System.Drawing.Size(166, 19)
        Me.RB_VFV.TabIndex = 35
        Me.RB_VFV.TabStop = True
        Me.RB_VFV.Text = "Aus paraTEC Sourcecode"
        Me.RB_VFV.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TB_Log)
        Me.GroupBox4.Controls.Add(Me.B_D_InsGeraet_und_Verify)
        Me.GroupBox4.Controls.Add(Me.B_GLesen)
        Me.GroupBox4.Controls.Add(Me.B_Gschreiben)
        Me.GroupBox4.Controls.Add(Me.B_Phys_Vergleich)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(3, 134)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(581, 358)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Daten bearbeiten"
        '
        'TB_Log
        '
        Me.TB_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Log.Location = New System.Drawing.Point(52, 189)
        Me.TB_Log.Margin = New System.Windows.Forms.Padding(12)
        Me.TB_Log.Multiline = True
        Me.TB_Log.Name = "TB_Log"
        Me.TB_Log.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Log.Size = New System.Drawing.Size(493, 147)
        Me.TB_Log.TabIndex = 32
        '
        'B_D_InsGeraet_und_Verify
        '
        Me.B_D_InsGeraet_und_Verify.Enabled = False
        Me.B_D_InsGeraet_und_Verify.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_D_InsGeraet_und_Verify.Location = New System.Drawing.Point(83, 85)
        Me.B_D_InsGeraet_und_Verify.Name = "B_D_InsGeraet_und_Verify"
        Me.B_D_InsGeraet_und_Verify.Size = New System.Drawing.Size(149, 75)
    End Sub

End Class
