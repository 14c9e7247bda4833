Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label26.Location = New System.Drawing.Point(240, 237)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 20)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Neu1"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Location = New System.Drawing.Point(240, 203)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(68, 20)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Shut_abs_z"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Location = New System.Drawing.Point(247, 169)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 20)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "Shut_abf_z"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(247, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 20)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "Shut_i_z"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(247, 102)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 20)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Shut_g_z"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Location = New System.Drawing.Point(247, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 20)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "delta_Utest"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(247, 33)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 20)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "Tempmax"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label33.Location = New System.Drawing.Point(13, 307)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 20)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Ent_Z"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Location = New System.Drawing.Point(13, 272)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 20)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "BTestZ"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Location = New System.Drawing.Point(13, 236)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 20)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "UBtest"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Location = New System.Drawing.Point(13, 202)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 20)
        Me.Label36.TabIndex = 15
        Me.Label36.Text = "Utief"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Location = New System.Drawing.Point(13, 170)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 20)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Ua_max"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Location = New System.Drawing.Point(5, 135)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 20)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "UB_OK_Aus"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Location = New System.Drawing.Point(2, 102)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 20)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "UB_OK_Ein"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Location = New System.Drawing.Point(13, 68)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 20)
        Me.Label40.TabIndex = 15
        Me.Label40.Text = "Usoll25"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NumericUpDown2.Location = New System.Drawing.Point(314, 307)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown2.TabIndex = 14
        Me.Label41.Location = New System.Drawing.Point(13, 34)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 20)
        Me.Label41.TabIndex = 15
        Me.Label41.Text = "Usoll10"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NumericUpDown3.Location = New System.Drawing.Point(314, 274)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown3.TabIndex = 14
        Me.NumericUpDown4.Location = New System.Drawing.Point(314, 239)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown4.TabIndex = 14
        Me.NumericUpDown5.Location = New System.Drawing.Point(314, 205)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown5.TabIndex = 14
        Me.NumericUpDown6.Location = New System.Drawing.Point(314, 171)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown6.TabIndex = 13
        Me.NumericUpDown7.Location = New System.Drawing.Point(314, 137)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown7.TabIndex = 12
        Me.NumericUpDown8.Location = New System.Drawing.Point(314, 103)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown8.TabIndex = 11
        Me.NumericUpDown9.Location = New System.Drawing.Point(314, 69)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown9.TabIndex = 10
        Me.NumericUpDown10.Location = New System.Drawing.Point(314, 35)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown10.TabIndex = 9
        Me.NumericUpDown11.Location = New System.Drawing.Point(80, 307)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown11.TabIndex = 8
        Me.NumericUpDown12.Location = New System.Drawing.Point(80, 272)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown12.TabIndex = 7
        Me.NumericUpDown13.Location = New System.Drawing.Point(80, 238)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown13.TabIndex = 6
        Me.NumericUpDown14.Location = New System.Drawing.Point(80, 204)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown14.TabIndex = 5
        Me.NumericUpDown15.Location = New System.Drawing.Point(80, 170)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown15.TabIndex = 4
        Me.NumericUpDown16.Location = New System.Drawing.Point(80, 136)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown16.TabIndex = 3
        Me.NumericUpDown17.Location = New System.Drawing.Point(80, 102)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown17.TabIndex = 2
        Me.NumericUpDown18.Location = New System.Drawing.Point(80, 68)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown18.TabIndex = 1
        Me.NumericUpDown19.Location = New System.Drawing.Point(80, 34)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown19.TabIndex = 0
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Location = New System.Drawing.Point(481, 222)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 72)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Betriebsart einstellen"
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 22)
        Me.Panel2.TabIndex = 23
        Me.Panel3.Location = New System.Drawing.Point(3, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(180, 22)
        Me.Panel3.TabIndex = 23
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton1.Location = New System.Drawing.Point(10, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(193, 19)
        Me.RadioButton1.TabIndex = 20
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Shutdown auch im Netzbetrieb"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Location = New System.Drawing.Point(3, 42)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 22)
        Me.Panel5.TabIndex = 23
        Me.Panel6.Location = New System.Drawing.Point(3, 21)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(180, 22)
        Me.Panel6.TabIndex = 23
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton2.Location = New System.Drawing.Point(10, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(140, 19)
        Me.RadioButton2.TabIndex = 20
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Invertierter Shutdown"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel11)
        Me.GroupBox2.Controls.Add(Me.Panel13)
        Me.GroupBox2.Controls.Add(Me.Panel14)
        Me.GroupBox2.Location = New System.Drawing.Point(481, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(186, 124)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sammel-Meldungen aktivieren"
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Controls.Add(Me.RadioButton3)
        Me.Panel7.Location = New System.Drawing.Point(3, 19)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(180, 22)
        Me.Panel7.TabIndex = 23
        Me.Panel9.Location = New System.Drawing.Point(3, 21)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(180, 22)
        Me.Panel9.TabIndex = 23
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton3.Location = New System.Drawing.Point(10, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(124, 19)
        Me.RadioButton3.TabIndex = 20
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Batteriekreisfehler"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Controls.Add(Me.RadioButton4)
        Me.Panel11.Location = New System.Drawing.Point(3, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(180, 22)
        Me.Panel11.TabIndex = 23
        Me.Panel12.Location = New System.Drawing.Point(3, 21)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(180, 22)
        Me.Panel12.TabIndex = 23
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton4.Location = New System.Drawing.Point(10, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(102, 19)
        Me.RadioButton4.TabIndex = 20
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Keine Batterie"
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.Panel13.Controls.Add(Me.RadioButton5)
        Me.Panel13.Location = New System.Drawing.Point(3, 65)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(180, 22)
        Me.Panel13.TabIndex = 23
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton5.Location = New System.Drawing.Point(10, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(125, 19)
        Me.RadioButton5.TabIndex = 20
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "UB < -Vorwarnung"
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.Panel14.Controls.Add(Me.RadioButton6)
        Me.Panel14.Location = New System.Drawing.Point(3, 89)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(180, 22)
        Me.Panel14.TabIndex = 23
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton6.Location = New System.Drawing.Point(10, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(173, 19)
        Me.RadioButton6.TabIndex = 20
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Batterietemperatur zu hoch"
        Me.RadioButton6.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(846, 361)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Rohdaten aus Datei"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Size = New System.Drawing.Size(840, 355)
        Me.DataGridView1.TabIndex = 0
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(846, 361)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Rohdaten aus Gerät"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.myTimer.Interval = 1000
        Me.OFD_Vorlageoeffnen.FileName = "OpenFileDialog1"
        Me.DSGeraet.DataSetName = "GS"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel1.Text = "."
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TSPB_Buffer})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 640)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(845, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.TSPB_Buffer.Name = "TSPB_Buffer"
        Me.TSPB_Buffer.Size = New System.Drawing.Size(100, 16)
        Me.TSPB_Buffer.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.SP_Buffer_Timer.Interval = 500
        Me.ContextHelpProvider.HelpNamespace = "C:\VB.Net\Hilfe\PIC-Com\PIC-Com-Help-version.htm"
        Me.DSGeraeteliste.DataSetName = "GLS"
        Me.SP.PortName = "  - - -  "
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Panel2.Controls.Add(Me.TC1)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Size = New System.Drawing.Size(845, 616)
        Me.SplitContainer1.SplitterDistance = 90
        Me.SplitContainer1.TabIndex = 37
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.P_Geraet_Kurzinfo)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB_Com)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BComCheck)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BConnect)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LGName)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BDisconnect)
        Me.SplitContainer2.Panel1MinSize = 405
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel15)
        Me.SplitContainer2.Size = New System.Drawing.Size(847, 90)
        Me.SplitContainer2.SplitterDistance = 405
        Me.SplitContainer2.TabIndex = 0
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(399, 6)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(324, 159)
        Me.FlowLayoutPanel1.TabIndex = 39
        Me.LGName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LGName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGName.Location = New System.Drawing.Point(14, 47)
        Me.LGName.Name = "LGName"
        Me.LGName.Size = New System.Drawing.Size(151, 25)
        Me.LGName.TabIndex = 14
        Me.LGName.Text = " ---"
        Me.LGName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DSFileVorlage.DataSetName = "FVS"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 662)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(788, 587)
        Me.Name = "Form1"
        Me.Text = " "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TC1.ResumeLayout(False)
        Me.TP_Geraet.ResumeLayout(False)
        Me.PPZ.ResumeLayout(False)
        Me.PPZ.PerformLayout()
        CType(Me.NUD_I14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Sammel.ResumeLayout(False)
        Me.P_Sammel5.ResumeLayout(False)
        Me.P_Sammel5.PerformLayout()
        Me.P_Sammel0.ResumeLayout(False)
        Me.P_Sammel0.PerformLayout()
        Me.P_Sammel1.ResumeLayout(False)
        Me.P_Sammel1.PerformLayout()
        Me.P_Sammel2.ResumeLayout(False)
        Me.P_Sammel2.PerformLayout()
        Me.P_Sammel7.ResumeLayout(False)
        Me.P_Sammel7.PerformLayout()
        Me.P_Sammel3.ResumeLayout(False)
        Me.P_Sammel3.PerformLayout()
        Me.GB_modus.ResumeLayout(False)
        Me.P_Modus3.ResumeLayout(False)
        Me.P_Modus3.PerformLayout()
        Me.P_Modus2.ResumeLayout(False)
        Me.P_Modus2.PerformLayout()
        Me.P_Modus0.ResumeLayout(False)
        Me.P_Modus0.PerformLayout()
        Me.P_Modus1.ResumeLayout(False)
        Me.P_Modus1.PerformLayout()
        CType(Me.NUD_I29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_I22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Datei.ResumeLayout(False)
        Me.TP_Datei.PerformLayout()
        Me.TP_Realtime.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.P_Status6.ResumeLayout(False)
        Me.P_Status6.PerformLayout()
        Me.P_Status2.ResumeLayout(False)
        Me.P_Status2.PerformLayout()
        Me.P_Status3.ResumeLayout(False)
        Me.P_Status3.PerformLayout()
        Me.P_Status5.ResumeLayout(False)
        Me.P_Status5.PerformLayout()
        Me.PP_Realtime.ResumeLayout(False)
        Me.PP_Realtime.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.P_Status0.ResumeLayout(False)
        Me.P_Status0.PerformLayout()
        Me.P_Status1.ResumeLayout(False)
        Me.P_Status1.PerformLayout()
        Me.P_Status4.ResumeLayout(False)
        Me.P_Status4.PerformLayout()
        Me.P_Status7.ResumeLayout(False)
        Me.P_Status7.PerformLayout()
        CType(Me.NUD_timerupdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Geraet_Ausf.ResumeLayout(False)
        CType(Me.DGV_geraet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Datei_Ausf.ResumeLayout(False)
        CType(Me.DGV_datei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Komm1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TP_Komm2.ResumeLayout(False)
        Me.TP_Komm2.PerformLayout()
        Me.P_Sammel4.ResumeLayout(False)
        Me.P_Sammel4.PerformLayout()
        Me.P_Sammel6.ResumeLayout(False)
        Me.P_Sammel6.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GB_Komtest.ResumeLayout(False)
        Me.GB_Komtest.PerformLayout()
        Me.P_Komtest.ResumeLayout(False)
        Me.P_Komtest.PerformLayout()
        CType(Me.NUD_TestSenden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Speicheradresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Schreibwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Geraet_Kurzinfo.ResumeLayout(False)
        Me.P_Geraet_Kurzinfo.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.DSFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSGeraet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DSGeraeteliste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DSFileVorlage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
