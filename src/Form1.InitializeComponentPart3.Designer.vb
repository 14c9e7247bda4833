Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()


        '
        'B_D_InsGeraet_und_Verify
        '
        Me.B_D_InsGeraet_und_Verify.TabIndex = 31
        Me.B_D_InsGeraet_und_Verify.Text = "Dateidaten ins Gerät schreiben und verifizieren"
        Me.B_D_InsGeraet_und_Verify.UseVisualStyleBackColor = True
        '
        'B_GLesen
        '
        Me.B_GLesen.Enabled = False
        Me.B_GLesen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_GLesen.Location = New System.Drawing.Point(330, 30)
        Me.B_GLesen.Name = "B_GLesen"
        Me.B_GLesen.Size = New System.Drawing.Size(149, 23)
        Me.B_GLesen.TabIndex = 18
        Me.B_GLesen.Text = "Rohdaten aus Gerät lesen"
        Me.B_GLesen.UseVisualStyleBackColor = True
        '
        'B_Gschreiben
        '
        Me.B_Gschreiben.Enabled = False
        Me.B_Gschreiben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Gschreiben.Location = New System.Drawing.Point(330, 61)
        Me.B_Gschreiben.Name = "B_Gschreiben"
        Me.B_Gschreiben.Size = New System.Drawing.Size(149, 38)
        Me.B_Gschreiben.TabIndex = 18
        Me.B_Gschreiben.Text = "Gerätedaten ins Gerät zurückschreiben"
        Me.B_Gschreiben.UseVisualStyleBackColor = True
        '
        'B_Phys_Vergleich
        '
        Me.B_Phys_Vergleich.Enabled = False
        Me.B_Phys_Vergleich.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Phys_Vergleich.Location = New System.Drawing.Point(83, 30)
        Me.B_Phys_Vergleich.Name = "B_Phys_Vergleich"
        Me.B_Phys_Vergleich.Size = New System.Drawing.Size(149, 47)
        Me.B_Phys_Vergleich.TabIndex = 29
        Me.B_Phys_Vergleich.Text = "Dateidaten mit Daten im Gerät vergleichen"
        Me.B_Phys_Vergleich.UseVisualStyleBackColor = True
        '
        'TP_Komm2
        '
        Me.TP_Komm2.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Komm2.Controls.Add(Me.B_D_ExportAlsCsv)
        Me.TP_Komm2.Controls.Add(Me.B_G_ExportAlsCsv)
        Me.TP_Komm2.Controls.Add(Me.B_Realtime_Werte_Lesen)
        Me.TP_Komm2.Controls.Add(Me.S_RW_Fehler)
        Me.TP_Komm2.Controls.Add(Me.P_Sammel4)
        Me.TP_Komm2.Controls.Add(Me.B_G_Parameter_Refresh)
        Me.TP_Komm2.Controls.Add(Me.P_Sammel6)
        Me.TP_Komm2.Controls.Add(Me.S_Geraet_geladen)
        Me.TP_Komm2.Controls.Add(Me.S_Datei_geladen)
        Me.TP_Komm2.Controls.Add(Me.Button6_NUP_Umschalt_klen)
        Me.TP_Komm2.Controls.Add(Me.Button6_NUP_Umschalt)
        Me.TP_Komm2.Controls.Add(Me.Panel16)
        Me.TP_Komm2.Controls.Add(Me.S_Geraet_connected)
        Me.TP_Komm2.Controls.Add(Me.GB_Komtest)
        Me.TP_Komm2.Controls.Add(Me.L_GL_GName_zuvor)
        Me.TP_Komm2.Location = New System.Drawing.Point(4, 22)
        Me.TP_Komm2.Name = "TP_Komm2"
        Me.TP_Komm2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Komm2.Size = New System.Drawing.Size(837, 496)
        Me.TP_Komm2.TabIndex = 4
        Me.TP_Komm2.Text = "Kommunikation testen"
        '
        'B_D_ExportAlsCsv
        '
        Me.B_D_ExportAlsCsv.Location = New System.Drawing.Point(571, 346)
        Me.B_D_ExportAlsCsv.Name = "B_D_ExportAlsCsv"
        Me.B_D_ExportAlsCsv.Size = New System.Drawing.Size(135, 25)
        Me.B_D_ExportAlsCsv.TabIndex = 53
        Me.B_D_ExportAlsCsv.Text = "Datei-Export als Tsv"
        Me.B_D_ExportAlsCsv.UseVisualStyleBackColor = True
        '
        'B_G_ExportAlsCsv
        '
        Me.B_G_ExportAlsCsv.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_G_ExportAlsCsv.Location = New System.Drawing.Point(571, 315)
        Me.B_G_ExportAlsCsv.Name = "B_G_ExportAlsCsv"
        Me.B_G_ExportAlsCsv.Size = New System.Drawing.Size(135, 25)
        Me.B_G_ExportAlsCsv.TabIndex = 52
        Me.B_G_ExportAlsCsv.Text = "Geraet-Export als Tsv"
        Me.B_G_ExportAlsCsv.UseVisualStyleBackColor = True
        '
        'B_Realtime_Werte_Lesen
        '
        Me.B_Realtime_Werte_Lesen.Location = New System.Drawing.Point(371, 386)
        Me.B_Realtime_Werte_Lesen.Name = "B_Realtime_Werte_Lesen"
        Me.B_Realtime_Werte_Lesen.Size = New System.Drawing.Size(119, 23)
        Me.B_Realtime_Werte_Lesen.TabIndex = 51
        Me.B_Realtime_Werte_Lesen.Text = "RealtimeWerte"
        Me.B_Realtime_Werte_Lesen.UseVisualStyleBackColor = True
        '
        'S_RW_Fehler
        '
        Me.S_RW_Fehler.AutoSize = True
        Me.S_RW_Fehler.Location = New System.Drawing.Point(523, 221)
        Me.S_RW_Fehler.Name = "S_RW_Fehler"
        Me.S_RW_Fehler.Size = New System.Drawing.Size(104, 19)
        Me.S_RW_Fehler.TabIndex = 43
        Me.S_RW_Fehler.Text = "S_RW_Fehler"
        Me.S_RW_Fehler.UseVisualStyleBackColor = True
        '
        'P_Sammel4
        '
        Me.P_Sammel4.Controls.Add(Me.Panel21)
        Me.P_Sammel4.Controls.Add(Me.RB_Bin_sammel4)
        Me.P_Sammel4.Location = New System.Drawing.Point(99, 383)
        Me.P_Sammel4.Name = "P_Sammel4"
        Me.P_Sammel4.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel4.TabIndex = 41
        '
        'Panel21
        '
        Me.Panel21.Location = New System.Drawing.Point(3, 21)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(180, 22)
        Me.Panel21.TabIndex = 23
        '
        'RB_Bin_sammel4
        '
        Me.RB_Bin_sammel4.AutoSize = True
        Me.RB_Bin_sammel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel4.Location = New System.Drawing.Point(10, 3)
        Me.RB_Bin_sammel4.Name = "RB_Bin_sammel4"
        Me.RB_Bin_sammel4.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel4.TabIndex = 20
        Me.RB_Bin_sammel4.TabStop = True
        Me.RB_Bin_sammel4.UseVisualStyleBackColor = True
        '
        'B_G_Parameter_Refresh
        '
        Me.B_G_Parameter_Refresh.Enabled = False
        Me.B_G_Parameter_Refresh.Location = New System.Drawing.Point(559, 49)
        Me.B_G_Parameter_Refresh.Name = "B_G_Parameter_Refresh"
        Me.B_G_Parameter_Refresh.Size = New System.Drawing.Size(79, 40)
        Me.B_G_Parameter_Refresh.TabIndex = 39
        Me.B_G_Parameter_Refresh.Text = "Refresh Gerätedaten"
        Me.B_G_Parameter_Refresh.UseVisualStyleBackColor = True
        '
        'P_Sammel6
        '
        Me.P_Sammel6.Controls.Add(Me.RB_Bin_sammel6)
        Me.P_Sammel6.Location = New System.Drawing.Point(99, 429)
        Me.P_Sammel6.Name = "P_Sammel6"
        Me.P_Sammel6.Size = New System.Drawing.Size(180, 22)
        Me.P_Sammel6.TabIndex = 39
        '
        'RB_Bin_sammel6
        '
        Me.RB_Bin_sammel6.AutoSize = True
        Me.RB_Bin_sammel6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_Bin_sammel6.Location = New System.Drawing.Point(10, 4)
        Me.RB_Bin_sammel6.Name = "RB_Bin_sammel6"
        Me.RB_Bin_sammel6.Size = New System.Drawing.Size(14, 13)
        Me.RB_Bin_sammel6.TabIndex = 20
        Me.RB_Bin_sammel6.TabStop = True
        Me.RB_Bin_sammel6.UseVisualStyleBackColor = True
        '
        'S_Geraet_geladen
        '
        Me.S_Geraet_geladen.AutoSize = True
        Me.S_Geraet_geladen.Location = New System.Drawing.Point(523, 162)
        Me.S_Geraet_geladen.Name = "S_Geraet_geladen"
        Me.S_Geraet_geladen.Size = New System.Drawing.Size(131, 19)
        Me.S_Geraet_geladen.TabIndex = 39
        Me.S_Geraet_geladen.Text = "S_Geraet_geladen"
        Me.S_Geraet_geladen.UseVisualStyleBackColor = True
        '
        'S_Datei_geladen
        '
        Me.S_Datei_geladen.AutoSize = True
        Me.S_Datei_geladen.Location = New System.Drawing.Point(523, 190)
        Me.S_Datei_geladen.Name = "S_Datei_geladen"
        Me.S_Datei_geladen.Size = New System.Drawing.Size(123, 19)
        Me.S_Datei_geladen.TabIndex = 38
        Me.S_Datei_geladen.Text = "S_Datei_geladen"
        Me.S_Datei_geladen.UseVisualStyleBackColor = True
        '
        'Button6_NUP_Umschalt_klen
        '
        Me.Button6_NUP_Umschalt_klen.Location = New System.Drawing.Point(381, 349)
        Me.Button6_NUP_Umschalt_klen.Name = "Button6_NUP_Umschalt_klen"
        Me.Button6_NUP_Umschalt_klen.Size = New System.Drawing.Size(88, 30)
        Me.Button6_NUP_Umschalt_klen.TabIndex = 37
        Me.Button6_NUP_Umschalt_klen.Text = "NUP_Klein"
        Me.Button6_NUP_Umschalt_klen.UseVisualStyleBackColor = True
        '
        'Button6_NUP_Umschalt
        '
        Me.Button6_NUP_Umschalt.Location = New System.Drawing.Point(381, 325)
        Me.Button6_NUP_Umschalt.Name = "Button6_NUP_Umschalt"
        Me.Button6_NUP_Umschalt.Size = New System.Drawing.Size(88, 30)
        Me.Button6_NUP_Umschalt.TabIndex = 36
        Me.Button6_NUP_Umschalt.Text = "NUP_Gross"
        Me.Button6_NUP_Umschalt.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label49)
        Me.Panel16.Controls.Add(Me.LProject_G2)
        Me.Panel16.Controls.Add(Me.Label54)
        Me.Panel16.Controls.Add(Me.Label55)
        Me.Panel16.Controls.Add(Me.Label56)
        Me.Panel16.Controls.Add(Me.LSWV_G2)
        Me.Panel16.Controls.Add(Me.LKommentar_G2)
        Me.Panel16.Controls.Add(Me.LPV_G2)
        Me.Panel16.Location = New System.Drawing.Point(43, 300)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(223, 77)
        Me.Panel16.TabIndex = 35
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 57)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(75, 15)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "Kommentar:"
        '
        'LProject_G2
        '
        Me.LProject_G2.AutoSize = True
        Me.LProject_G2.Location = New System.Drawing.Point(52, 9)
        Me.LProject_G2.Name = "LProject_G2"
        Me.LProject_G2.Size = New System.Drawing.Size(14, 15)
        Me.LProject_G2.TabIndex = 6
        Me.LProject_G2.Text = "- "
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(102, 15)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Software Version:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 15)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Projekt:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(3, 41)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(112, 15)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "Parameter Version:"
        '
        'LSWV_G2
        '
        Me.LSWV_G2.AutoSize = True
        Me.LSWV_G2.Location = New System.Drawing.Point(99, 24)
        Me.LSWV_G2.Name = "LSWV_G2"
        Me.LSWV_G2.Size = New System.Drawing.Size(14, 15)
        Me.LSWV_G2.TabIndex = 2
        Me.LSWV_G2.Text = "- "
        '
        'LKommentar_G2
        '
        Me.LKommentar_G2.AutoSize = True
        Me.LKommentar_G2.Location = New System.Drawing.Point(65, 57)
        Me.LKommentar_G2.Name = "LKommentar_G2"
        Me.LKommentar_G2.Size = New System.Drawing.Size(14, 15)
        Me.LKommentar_G2.TabIndex = 4
        Me.LKommentar_G2.Text = "- "
        '
        'LPV_G2
        '
        Me.LPV_G2.AutoSize = True
        Me.LPV_G2.Location = New System.Drawing.Point(99, 41)
        Me.LPV_G2.Name = "LPV_G2"
        Me.LPV_G2.Size = New System.Drawing.Size(14, 15)
        Me.LPV_G2.TabIndex = 4
        Me.LPV_G2.Text = "- "
        '
        'S_Geraet_connected
        '
        Me.S_Geraet_connected.AutoSize = True
        Me.S_Geraet_connected.Location = New System.Drawing.Point(523, 137)
        Me.S_Geraet_connected.Name = "S_Geraet_connected"
        Me.S_Geraet_connected.Size = New System.Drawing.Size(143, 19)
        Me.S_Geraet_connected.TabIndex = 29
        Me.S_Geraet_connected.Text = "S_Geraet_connected"
        Me.S_Geraet_connected.UseVisualStyleBackColor = True
        '
        'GB_Komtest
        '
        Me.GB_Komtest.Controls.Add(Me.CB_Komtest)
        Me.GB_Komtest.Controls.Add(Me.P_Komtest)
        Me.GB_Komtest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GB_Komtest.Location = New System.Drawing.Point(43, 19)
        Me.GB_Komtest.Name = "GB_Komtest"
        Me.GB_Komtest.Size = New System.Drawing.Size(391, 259)
        Me.GB_Komtest.TabIndex = 28
        Me.GB_Komtest.TabStop = False
        Me.GB_Komtest.Text = "Kommunikation testen"
        '
        'CB_Komtest
        '
        Me.CB_Komtest.AutoSize = True
        Me.CB_Komtest.Location = New System.Drawing.Point(119, 3)
        Me.CB_Komtest.Name = "CB_Komtest"
        Me.CB_Komtest.Size = New System.Drawing.Size(16, 15)
        Me.CB_Komtest.TabIndex = 18
        Me.CB_Komtest.UseVisualStyleBackColor = True
        '
        'P_Komtest
        '
        Me.P_Komtest.Controls.Add(Me.Label2)
        Me.P_Komtest.Controls.Add(Me.PrB1)
        Me.P_Komtest.Controls.Add(Me.NUD_TestSenden)
        Me.P_Komtest.Controls.Add(Me.TB_GInit)
        Me.P_Komtest.Controls.Add(Me.NumericUpDown20)
        Me.P_Komtest.Controls.Add(Me.Label44)
        Me.P_Komtest.Controls.Add(Me.B_Testsenden)
        Me.P_Komtest.Controls.Add(Me.B_Testschreiben)
        Me.P_Komtest.Controls.Add(Me.Label47)
        Me.P_Komtest.Controls.Add(Me.Label45)
        Me.P_Komtest.Controls.Add(Me.NUD_Speicheradresse)
        Me.P_Komtest.Controls.Add(Me.Label46)
        Me.P_Komtest.Controls.Add(Me.Button4)
        Me.P_Komtest.Controls.Add(Me.NUD_Schreibwert)
        Me.P_Komtest.Controls.Add(Me.Label42)
        Me.P_Komtest.Controls.Add(Me.B_Schreibfreigabe)
        Me.P_Komtest.Controls.Add(Me.Label43)
        Me.P_Komtest.Controls.Add(Me.NumericUpDown21)
        Me.P_Komtest.Controls.Add(Me.Button5)
        Me.P_Komtest.Location = New System.Drawing.Point(15, 19)
        Me.P_Komtest.Name = "P_Komtest"
        Me.P_Komtest.Size = New System.Drawing.Size(370, 219)
        Me.P_Komtest.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 15)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Antwort"
        '
        'PrB1
        '
        Me.PrB1.Location = New System.Drawing.Point(291, 18)
        Me.PrB1.Name = "PrB1"
        Me.PrB1.Size = New System.Drawing.Size(63, 20)
        Me.PrB1.Step = 1
        Me.PrB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrB1.TabIndex = 15
        '
        'NUD_TestSenden
        '
        Me.NUD_TestSenden.Location = New System.Drawing.Point(18, 18)
        Me.NUD_TestSenden.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_TestSenden.Name = "NUD_TestSenden"
        Me.NUD_TestSenden.Size = New System.Drawing.Size(43, 20)
        Me.NUD_TestSenden.TabIndex = 11
        '
        'TB_GInit
        '
        Me.TB_GInit.Location = New System.Drawing.Point(211, 28)
        Me.TB_GInit.Multiline = True
        Me.TB_GInit.Name = "TB_GInit"
        Me.TB_GInit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_GInit.Size = New System.Drawing.Size(61, 180)
        Me.TB_GInit.TabIndex = 13
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Location = New System.Drawing.Point(18, 18)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown20.TabIndex = 11
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(69, 158)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(32, 15)
        Me.Label44.TabIndex = 22
        Me.Label44.Text = "Wert"
        '
        'B_Testsenden
        '
        Me.B_Testsenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Testsenden.Location = New System.Drawing.Point(18, 44)
        Me.B_Testsenden.Name = "B_Testsenden"
        Me.B_Testsenden.Size = New System.Drawing.Size(137, 23)
        Me.B_Testsenden.TabIndex = 6
        Me.B_Testsenden.Text = "Kommunikationstest"
        Me.B_Testsenden.UseVisualStyleBackColor = True
        '
        'B_Testschreiben
        '
        Me.B_Testschreiben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Testschreiben.Location = New System.Drawing.Point(19, 182)
        Me.B_Testschreiben.Name = "B_Testschreiben"
        Me.B_Testschreiben.Size = New System.Drawing.Size(137, 23)
        Me.B_Testschreiben.TabIndex = 23
        Me.B_Testschreiben.Text = "Schreibe Wert"
        Me.B_Testschreiben.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(64, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 15)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "SendeCode"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(69, 132)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 15)
        Me.Label45.TabIndex = 20
        Me.Label45.Text = "Speicheradresse"
        '
        'NUD_Speicheradresse
        '
        Me.NUD_Speicheradresse.Location = New System.Drawing.Point(19, 130)
        Me.NUD_Speicheradresse.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUD_Speicheradresse.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUD_Speicheradresse.Name = "NUD_Speicheradresse"
        Me.NUD_Speicheradresse.Size = New System.Drawing.Size(43, 20)
        Me.NUD_Speicheradresse.TabIndex = 19
        Me.NUD_Speicheradresse.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(69, 158)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 15)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "Wert"
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(18, 44)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(137, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Kommunikationstest"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NUD_Schreibwert
        '
        Me.NUD_Schreibwert.Location = New System.Drawing.Point(19, 156)
        Me.NUD_Schreibwert.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_Schreibwert.Name = "NUD_Schreibwert"
        Me.NUD_Schreibwert.Size = New System.Drawing.Size(43, 20)
        Me.NUD_Schreibwert.TabIndex = 21
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(64, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 15)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "SendeCode"
        '
        'B_Schreibfreigabe
        '
        Me.B_Schreibfreigabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Schreibfreigabe.Location = New System.Drawing.Point(18, 101)
        Me.B_Schreibfreigabe.Name = "B_Schreibfreigabe"
        Me.B_Schreibfreigabe.Size = New System.Drawing.Size(137, 23)
        Me.B_Schreibfreigabe.TabIndex = 24
        Me.B_Schreibfreigabe.Text = "Schreiben freigeben"
        Me.B_Schreibfreigabe.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(69, 132)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 15)
        Me.Label43.TabIndex = 20
        Me.Label43.Text = "Speicheradresse"
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Location = New System.Drawing.Point(19, 130)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown21.TabIndex = 19
        Me.NumericUpDown21.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(19, 182)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(137, 23)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "Schreibe Wert"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'L_GL_GName_zuvor
        '
        Me.L_GL_GName_zuvor.AutoSize = True
        Me.L_GL_GName_zuvor.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "GL_GName_zuvor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.L_GL_GName_zuvor.Location = New System.Drawing.Point(44, 380)
        Me.L_GL_GName_zuvor.Name = "L_GL_GName_zuvor"
        Me.L_GL_GName_zuvor.Size = New System.Drawing.Size(25, 15)
        Me.L_GL_GName_zuvor.TabIndex = 40
        Me.L_GL_GName_zuvor.Text = My.MySettings.Default.GL_GName_zuvor
        '
        'P_Geraet_Kurzinfo
        '
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.LProject_G1)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.Label58)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.Label59)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.LSWV_G1)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.LPV_G1)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.GPara_aendern)
        Me.P_Geraet_Kurzinfo.Controls.Add(Me.Label60)
        Me.P_Geraet_Kurzinfo.Location = New System.Drawing.Point(170, 6)
        Me.P_Geraet_Kurzinfo.Name = "P_Geraet_Kurzinfo"
        Me.P_Geraet_Kurzinfo.Size = New System.Drawing.Size(223, 77)
        Me.P_Geraet_Kurzinfo.TabIndex = 36
        '
        'LProject_G1
        '
        Me.LProject_G1.AutoSize = True
        Me.LProject_G1.Location = New System.Drawing.Point(57, 9)
        Me.LProject_G1.Name = "LProject_G1"
        Me.LProject_G1.Size = New System.Drawing.Size(16, 15)
        Me.LProject_G1.TabIndex = 6
        Me.LProject_G1.Text = "..."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(102, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Software Version:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(3, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(48, 15)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "Projekt:"
        '
        'LSWV_G1
        '
        Me.LSWV_G1.AutoSize = True
        Me.LSWV_G1.Location = New System.Drawing.Point(109, 24)
        Me.LSWV_G1.Name = "LSWV_G1"
        Me.LSWV_G1.Size = New System.Drawing.Size(16, 15)
        Me.LSWV_G1.TabIndex = 2
        Me.LSWV_G1.Text = "..."
        '
        'LPV_G1
        '
        Me.LPV_G1.AutoSize = True
        Me.LPV_G1.Location = New System.Drawing.Point(113, 41)
        Me.LPV_G1.Name = "LPV_G1"
        Me.LPV_G1.Size = New System.Drawing.Size(16, 15)
        Me.LPV_G1.TabIndex = 4
        Me.LPV_G1.Text = "..."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(3, 41)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 15)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "Parameter Version:"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.TBDatei_D)
        Me.Panel15.Controls.Add(Me.LGeraet_D)
        Me.Panel15.Controls.Add(Me.Label53)
        Me.Panel15.Controls.Add(Me.LProject_D)
        Me.Panel15.Controls.Add(Me.Label50)
        Me.Panel15.Controls.Add(Me.Label52)
        Me.Panel15.Controls.Add(Me.LSWV_D)
        Me.Panel15.Controls.Add(Me.LKommentar_D)
        Me.Panel15.Controls.Add(Me.LPV_D)
        Me.Panel15.Controls.Add(Me.DPara_aendern)
        Me.Panel15.Controls.Add(Me.Label51)
        Me.Panel15.Location = New System.Drawing.Point(4, 6)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(414, 77)
        Me.Panel15.TabIndex = 35
        '
        'TBDatei_D
        '
        Me.TBDatei_D.BackColor = System.Drawing.SystemColors.Control
        Me.TBDatei_D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBDatei_D.Location = New System.Drawing.Point(183, 6)
        Me.TBDatei_D.MinimumSize = New System.Drawing.Size(223, 13)
        Me.TBDatei_D.Name = "TBDatei_D"
        Me.TBDatei_D.Size = New System.Drawing.Size(223, 13)
        Me.TBDatei_D.TabIndex = 43
        Me.TBDatei_D.Text = "."
        Me.TBDatei_D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LGeraet_D
        '
        Me.LGeraet_D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LGeraet_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGeraet_D.Location = New System.Drawing.Point(233, 25)
        Me.LGeraet_D.Name = "LGeraet_D"
        Me.LGeraet_D.Size = New System.Drawing.Size(144, 25)
        Me.LGeraet_D.TabIndex = 40
        Me.LGeraet_D.Text = " ---"
        Me.LGeraet_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(75, 15)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Kommentar:"
        '
        'LProject_D
        '
        Me.LProject_D.AutoSize = True
        Me.LProject_D.Location = New System.Drawing.Point(58, 9)
        Me.LProject_D.Name = "LProject_D"
        Me.LProject_D.Size = New System.Drawing.Size(16, 15)
        Me.LProject_D.TabIndex = 6
        Me.LProject_D.Text = "..."
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(102, 15)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Software Version:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 9)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 15)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "Projekt:"
        '
        'LSWV_D
        '
        Me.LSWV_D.AutoSize = True
        Me.LSWV_D.Location = New System.Drawing.Point(106, 24)
        Me.LSWV_D.Name = "LSWV_D"
        Me.LSWV_D.Size = New System.Drawing.Size(16, 15)
        Me.LSWV_D.TabIndex = 2
        Me.LSWV_D.Text = "..."
        '
        'LKommentar_D
        '
        Me.LKommentar_D.AutoSize = True
        Me.LKommentar_D.Location = New System.Drawing.Point(64, 57)
        Me.LKommentar_D.Name = "LKommentar_D"
        Me.LKommentar_D.Size = New System.Drawing.Size(16, 15)
        Me.LKommentar_D.TabIndex = 4
        Me.LKommentar_D.Text = "..."
        '
        'LPV_D
        '
        Me.LPV_D.AutoSize = True
        Me.LPV_D.Location = New System.Drawing.Point(113, 41)
        Me.LPV_D.Name = "LPV_D"
        Me.LPV_D.Size = New System.Drawing.Size(16, 15)
        Me.LPV_D.TabIndex = 4
        Me.LPV_D.Text = "..."
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 41)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(112, 15)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Parameter Version:"
        '
        'BConnect
        '
        Me.BConnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BConnect.Location = New System.Drawing.Point(93, 13)
        Me.BConnect.Name = "BConnect"
        Me.BConnect.Size = New System.Drawing.Size(72, 22)
        Me.BConnect.TabIndex = 2
        Me.BConnect.Text = "Verbinden"
        Me.BConnect.UseVisualStyleBackColor = True
        '
        'BDisconnect
        '
        Me.BDisconnect.FlatAppearance.BorderSize = 0
        Me.BDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BDisconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BDisconnect.Location = New System.Drawing.Point(93, 13)
        Me.BDisconnect.Name = "BDisconnect"
        Me.BDisconnect.Size = New System.Drawing.Size(72, 22)
        Me.BDisconnect.TabIndex = 3
        Me.BDisconnect.Text = "Trennen"
        Me.BDisconnect.UseVisualStyleBackColor = True
        '
        'BComCheck
        '
        Me.BComCheck.FlatAppearance.BorderSize = 0
        Me.BComCheck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BComCheck.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.BComCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BComCheck.Location = New System.Drawing.Point(14, 12)
        Me.BComCheck.Name = "BComCheck"
        Me.BComCheck.Size = New System.Drawing.Size(15, 21)
        Me.BComCheck.TabIndex = 4
        Me.BComCheck.Text = "S"
        Me.BComCheck.UseVisualStyleBackColor = True
        '
        'CB_Com
        '
        Me.CB_Com.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_Com.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CB_Com.FormattingEnabled = True
        Me.CB_Com.IntegralHeight = False
        Me.CB_Com.ItemHeight = 14
        Me.CB_Com.Location = New System.Drawing.Point(28, 12)
        Me.CB_Com.Name = "CB_Com"
        Me.CB_Com.Size = New System.Drawing.Size(58, 22)
        Me.CB_Com.TabIndex = 5
        '
        'OFD_OpenXMLFile
        '
        Me.OFD_OpenXMLFile.RestoreDirectory = True
        '
        'DSFile
        '
        Me.DSFile.DataSetName = "FS"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(846, 361)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Kommunikation"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(36, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Text = "  ..."
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(263, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "COM-Suche"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(181, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Disconnect"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(118, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Connect"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.NumericUpDown1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.TextBox4)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.TextBox6)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.TextBox9)
        Me.TabPage2.Controls.Add(Me.TextBox10)
        Me.TabPage2.Controls.Add(Me.TextBox11)
        Me.TabPage2.Controls.Add(Me.TextBox12)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.TextBox15)
        Me.TabPage2.Controls.Add(Me.TextBox16)
        Me.TabPage2.Controls.Add(Me.TextBox17)
        Me.TabPage2.Controls.Add(Me.TextBox18)
        Me.TabPage2.Controls.Add(Me.TextBox19)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.NumericUpDown2)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.NumericUpDown3)
        Me.TabPage2.Controls.Add(Me.NumericUpDown4)
        Me.TabPage2.Controls.Add(Me.NumericUpDown5)
        Me.TabPage2.Controls.Add(Me.NumericUpDown6)
        Me.TabPage2.Controls.Add(Me.NumericUpDown7)
        Me.TabPage2.Controls.Add(Me.NumericUpDown8)
        Me.TabPage2.Controls.Add(Me.NumericUpDown9)
        Me.TabPage2.Controls.Add(Me.NumericUpDown10)
        Me.TabPage2.Controls.Add(Me.NumericUpDown11)
        Me.TabPage2.Controls.Add(Me.NumericUpDown12)
        Me.TabPage2.Controls.Add(Me.NumericUpDown13)
        Me.TabPage2.Controls.Add(Me.NumericUpDown14)
        Me.TabPage2.Controls.Add(Me.NumericUpDown15)
        Me.TabPage2.Controls.Add(Me.NumericUpDown16)
        Me.TabPage2.Controls.Add(Me.NumericUpDown17)
        Me.TabPage2.Controls.Add(Me.NumericUpDown18)
        Me.TabPage2.Controls.Add(Me.NumericUpDown19)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(846, 361)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Ausführliche Dateiparameter"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox1.Location = New System.Drawing.Point(575, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(13, 20)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(478, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 16)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Zellen"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(526, 36)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(42, 22)
        Me.NumericUpDown1.TabIndex = 17
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox2.Location = New System.Drawing.Point(363, 306)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(74, 20)
        Me.TextBox2.TabIndex = 16
        Me.TextBox2.Text = " "
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox3.Location = New System.Drawing.Point(363, 273)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(74, 20)
        Me.TextBox3.TabIndex = 16
        Me.TextBox3.Text = " "
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox4.Location = New System.Drawing.Point(363, 238)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(74, 20)
        Me.TextBox4.TabIndex = 16
        Me.TextBox4.Text = " "
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox5.Location = New System.Drawing.Point(363, 204)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(74, 20)
        Me.TextBox5.TabIndex = 16
        Me.TextBox5.Text = " "
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox6.Location = New System.Drawing.Point(363, 170)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(74, 20)
        Me.TextBox6.TabIndex = 16
        Me.TextBox6.Text = " "
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox7.Location = New System.Drawing.Point(363, 137)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(74, 20)
        Me.TextBox7.TabIndex = 16
        Me.TextBox7.Text = " "
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox8.Location = New System.Drawing.Point(363, 103)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(74, 20)
        Me.TextBox8.TabIndex = 16
        Me.TextBox8.Text = " "
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox9.Location = New System.Drawing.Point(363, 68)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(74, 20)
        Me.TextBox9.TabIndex = 16
        Me.TextBox9.Text = " "
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox10.Location = New System.Drawing.Point(363, 34)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(74, 20)
        Me.TextBox10.TabIndex = 16
        Me.TextBox10.Text = " "
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox11.Location = New System.Drawing.Point(129, 307)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(74, 20)
        Me.TextBox11.TabIndex = 16
        Me.TextBox11.Text = " "
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox12.Location = New System.Drawing.Point(129, 272)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(74, 20)
        Me.TextBox12.TabIndex = 16
        Me.TextBox12.Text = " "
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox13.Location = New System.Drawing.Point(129, 238)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(74, 20)
        Me.TextBox13.TabIndex = 16
        Me.TextBox13.Text = " "
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox14.Location = New System.Drawing.Point(129, 204)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(74, 20)
        Me.TextBox14.TabIndex = 16
        Me.TextBox14.Text = " "
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox15.Location = New System.Drawing.Point(129, 170)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(74, 20)
        Me.TextBox15.TabIndex = 16
        Me.TextBox15.Text = " "
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox16.Location = New System.Drawing.Point(129, 136)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(74, 20)
        Me.TextBox16.TabIndex = 16
        Me.TextBox16.Text = " "
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox17.Location = New System.Drawing.Point(129, 102)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(74, 20)
        Me.TextBox17.TabIndex = 16
        Me.TextBox17.Text = " "
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox18.Location = New System.Drawing.Point(129, 68)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(74, 20)
        Me.TextBox18.TabIndex = 16
        Me.TextBox18.Text = " "
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox19.Location = New System.Drawing.Point(129, 34)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(74, 20)
        Me.TextBox19.TabIndex = 16
        Me.TextBox19.Text = " "
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(240, 305)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 20)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Neu3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(240, 272)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 20)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Neu2"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
    End Sub
End Class
