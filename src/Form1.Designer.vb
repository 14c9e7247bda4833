Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.L_Realtime4_Art = New System.Windows.Forms.Label
        Me.Menue_Level_Change = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Level_Standard = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Level_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Level_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Level_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.GPara_aendern = New System.Windows.Forms.Button
        Me.DPara_aendern = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Datei_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Datei_Oeffnen = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Datei_Schliessen = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Datei_DatensatzSpeichern = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Datei_DateidatensatzSpeichernUnter = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Datei_Senden = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Dat_Beenden = New System.Windows.Forms.ToolStripMenuItem
        Me.Geraet_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Geraet_ParameterZurückschreiben = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Geraet_GDatenMitDateidatenVergleichen = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren = New System.Windows.Forms.ToolStripMenuItem
        Me.Menue_GDaten_Senden = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GerätemanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GerätemanagerZurücksetzenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoGVerbindenTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoGLesenTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Help_Ueber_Menue = New System.Windows.Forms.ToolStripMenuItem
        Me.TC1 = New System.Windows.Forms.TabControl
        Me.TP_Geraet = New System.Windows.Forms.TabPage
        Me.L_Geraet_zg = New System.Windows.Forms.Label
        Me.L_Geraet_no = New System.Windows.Forms.Label
        Me.PPZ = New System.Windows.Forms.Panel
        Me.L_comment = New System.Windows.Forms.Label
        Me.TB_I22 = New System.Windows.Forms.TextBox
        Me.TB_comment = New System.Windows.Forms.TextBox
        Me.TB_I32 = New System.Windows.Forms.TextBox
        Me.L_I32 = New System.Windows.Forms.Label
        Me.NUD_I14 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I32 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I15 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I16 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I17 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I18 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I20 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I21 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I13 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I12 = New System.Windows.Forms.NumericUpDown
        Me.TB_I31 = New System.Windows.Forms.TextBox
        Me.TB_I14 = New System.Windows.Forms.TextBox
        Me.TB_I30 = New System.Windows.Forms.TextBox
        Me.TB_I12 = New System.Windows.Forms.TextBox
        Me.TB_I27 = New System.Windows.Forms.TextBox
        Me.TB_I13 = New System.Windows.Forms.TextBox
        Me.TB_I26 = New System.Windows.Forms.TextBox
        Me.TB_I15 = New System.Windows.Forms.TextBox
        Me.TB_I25 = New System.Windows.Forms.TextBox
        Me.TB_I16 = New System.Windows.Forms.TextBox
        Me.TB_I24 = New System.Windows.Forms.TextBox
        Me.TB_I17 = New System.Windows.Forms.TextBox
        Me.TB_I23 = New System.Windows.Forms.TextBox
        Me.GB_Sammel = New System.Windows.Forms.GroupBox
        Me.P_Sammel5 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel5 = New System.Windows.Forms.RadioButton
        Me.P_Sammel0 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel0 = New System.Windows.Forms.RadioButton
        Me.P_Sammel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel1 = New System.Windows.Forms.RadioButton
        Me.P_Sammel2 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel2 = New System.Windows.Forms.RadioButton
        Me.P_Sammel7 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel7 = New System.Windows.Forms.RadioButton
        Me.P_Sammel3 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel3 = New System.Windows.Forms.RadioButton
        Me.GB_modus = New System.Windows.Forms.GroupBox
        Me.P_Modus3 = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.RB_Bin_modus3 = New System.Windows.Forms.RadioButton
        Me.P_Modus2 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.RB_Bin_modus2 = New System.Windows.Forms.RadioButton
        Me.P_Modus0 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RB_Bin_modus0 = New System.Windows.Forms.RadioButton
        Me.P_Modus1 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RB_Bin_modus1 = New System.Windows.Forms.RadioButton
        Me.NUD_I29 = New System.Windows.Forms.NumericUpDown
        Me.L_I29 = New System.Windows.Forms.Label
        Me.TB_I29 = New System.Windows.Forms.TextBox
        Me.L_I12 = New System.Windows.Forms.Label
        Me.L_I22 = New System.Windows.Forms.Label
        Me.L_I23 = New System.Windows.Forms.Label
        Me.L_I13 = New System.Windows.Forms.Label
        Me.L_I24 = New System.Windows.Forms.Label
        Me.L_I25 = New System.Windows.Forms.Label
        Me.L_I14 = New System.Windows.Forms.Label
        Me.L_I26 = New System.Windows.Forms.Label
        Me.L_I27 = New System.Windows.Forms.Label
        Me.L_I15 = New System.Windows.Forms.Label
        Me.L_I30 = New System.Windows.Forms.Label
        Me.L_I31 = New System.Windows.Forms.Label
        Me.NUD_I31 = New System.Windows.Forms.NumericUpDown
        Me.L_I16 = New System.Windows.Forms.Label
        Me.NUD_I30 = New System.Windows.Forms.NumericUpDown
        Me.TB_I21 = New System.Windows.Forms.TextBox
        Me.NUD_I27 = New System.Windows.Forms.NumericUpDown
        Me.NUD_I26 = New System.Windows.Forms.NumericUpDown
        Me.TB_I20 = New System.Windows.Forms.TextBox
        Me.NUD_I25 = New System.Windows.Forms.NumericUpDown
        Me.L_I21 = New System.Windows.Forms.Label
        Me.NUD_I24 = New System.Windows.Forms.NumericUpDown
        Me.TB_I18 = New System.Windows.Forms.TextBox
        Me.NUD_I23 = New System.Windows.Forms.NumericUpDown
        Me.L_I17 = New System.Windows.Forms.Label
        Me.NUD_I22 = New System.Windows.Forms.NumericUpDown
        Me.L_I20 = New System.Windows.Forms.Label
        Me.L_I18 = New System.Windows.Forms.Label
        Me.TP_Datei = New System.Windows.Forms.TabPage
        Me.L_Datei_no = New System.Windows.Forms.Label
        Me.TP_Realtime = New System.Windows.Forms.TabPage
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.P_Status6 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status6 = New System.Windows.Forms.RadioButton
        Me.P_Status2 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status2 = New System.Windows.Forms.RadioButton
        Me.P_Status3 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status3 = New System.Windows.Forms.RadioButton
        Me.P_Status5 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status5 = New System.Windows.Forms.RadioButton
        Me.L_Geraet_Realtime_no = New System.Windows.Forms.Label
        Me.PP_Realtime = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_Realtime3_Art = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.P_Status0 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status0 = New System.Windows.Forms.RadioButton
        Me.P_Status1 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status1 = New System.Windows.Forms.RadioButton
        Me.P_Status4 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status4 = New System.Windows.Forms.RadioButton
        Me.P_Status7 = New System.Windows.Forms.Panel
        Me.RB_Bin_Status7 = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.TB_Realtime1 = New System.Windows.Forms.TextBox
        Me.NUD_timerupdate = New System.Windows.Forms.NumericUpDown
        Me.TB_Realtime3 = New System.Windows.Forms.TextBox
        Me.TB_Realtime4 = New System.Windows.Forms.TextBox
        Me.L_Realtime4_Para_Name = New System.Windows.Forms.Label
        Me.L_Realtime3_Para_Name = New System.Windows.Forms.Label
        Me.L_Realtime1_Art = New System.Windows.Forms.Label
        Me.L_Realtime1_Para_Name = New System.Windows.Forms.Label
        Me.TP_Geraet_Ausf = New System.Windows.Forms.TabPage
        Me.DGV_geraet = New System.Windows.Forms.DataGridView
        Me.TP_Datei_Ausf = New System.Windows.Forms.TabPage
        Me.DGV_datei = New System.Windows.Forms.DataGridView
        Me.TP_Komm1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RB_ViewFile = New System.Windows.Forms.RadioButton
        Me.RB_VFV = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TB_Log = New System.Windows.Forms.TextBox
        Me.B_D_InsGeraet_und_Verify = New System.Windows.Forms.Button
        Me.B_GLesen = New System.Windows.Forms.Button
        Me.B_Gschreiben = New System.Windows.Forms.Button
        Me.B_Phys_Vergleich = New System.Windows.Forms.Button
        Me.TP_Komm2 = New System.Windows.Forms.TabPage
        Me.B_D_ExportAlsCsv = New System.Windows.Forms.Button
        Me.B_G_ExportAlsCsv = New System.Windows.Forms.Button
        Me.B_Realtime_Werte_Lesen = New System.Windows.Forms.Button
        Me.S_RW_Fehler = New System.Windows.Forms.CheckBox
        Me.P_Sammel4 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel4 = New System.Windows.Forms.RadioButton
        Me.B_G_Parameter_Refresh = New System.Windows.Forms.Button
        Me.P_Sammel6 = New System.Windows.Forms.Panel
        Me.RB_Bin_sammel6 = New System.Windows.Forms.RadioButton
        Me.S_Geraet_geladen = New System.Windows.Forms.CheckBox
        Me.S_Datei_geladen = New System.Windows.Forms.CheckBox
        Me.Button6_NUP_Umschalt_klen = New System.Windows.Forms.Button
        Me.Button6_NUP_Umschalt = New System.Windows.Forms.Button
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.LProject_G2 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.LSWV_G2 = New System.Windows.Forms.Label
        Me.LKommentar_G2 = New System.Windows.Forms.Label
        Me.LPV_G2 = New System.Windows.Forms.Label
        Me.S_Geraet_connected = New System.Windows.Forms.CheckBox
        Me.GB_Komtest = New System.Windows.Forms.GroupBox
        Me.CB_Komtest = New System.Windows.Forms.CheckBox
        Me.P_Komtest = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PrB1 = New System.Windows.Forms.ProgressBar
        Me.NUD_TestSenden = New System.Windows.Forms.NumericUpDown
        Me.TB_GInit = New System.Windows.Forms.TextBox
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Label44 = New System.Windows.Forms.Label
        Me.B_Testsenden = New System.Windows.Forms.Button
        Me.B_Testschreiben = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.NUD_Speicheradresse = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.NUD_Schreibwert = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.B_Schreibfreigabe = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.L_GL_GName_zuvor = New System.Windows.Forms.Label
        Me.P_Geraet_Kurzinfo = New System.Windows.Forms.Panel
        Me.LProject_G1 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.LSWV_G1 = New System.Windows.Forms.Label
        Me.LPV_G1 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.TBDatei_D = New System.Windows.Forms.TextBox
        Me.LGeraet_D = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.LProject_D = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LSWV_D = New System.Windows.Forms.Label
        Me.LKommentar_D = New System.Windows.Forms.Label
        Me.LPV_D = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.BConnect = New System.Windows.Forms.Button
        Me.BDisconnect = New System.Windows.Forms.Button
        Me.BComCheck = New System.Windows.Forms.Button
        Me.CB_Com = New System.Windows.Forms.ComboBox
        Me.OFD_OpenXMLFile = New System.Windows.Forms.OpenFileDialog
        Me.DSFile = New System.Data.DataSet
        Me.CFD_SaveXMLFile = New System.Windows.Forms.SaveFileDialog
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.myTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OFD_Vorlageoeffnen = New System.Windows.Forms.OpenFileDialog
        Me.DSGeraet = New System.Data.DataSet
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSPB_Buffer = New System.Windows.Forms.ToolStripProgressBar
        Me.SP_Buffer_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextHelpProvider = New System.Windows.Forms.HelpProvider
        Me.DSGeraeteliste = New System.Data.DataSet
        Me.SP = New System.IO.Ports.SerialPort(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.LGName = New System.Windows.Forms.Label
        Me.DSFileVorlage = New System.Data.DataSet
        Me.MenuStrip1.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.TP_Geraet.SuspendLayout()
        Me.PPZ.SuspendLayout()
        CType(Me.NUD_I14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Sammel.SuspendLayout()
        Me.P_Sammel5.SuspendLayout()
        Me.P_Sammel0.SuspendLayout()
        Me.P_Sammel1.SuspendLayout()
        Me.P_Sammel2.SuspendLayout()
        Me.P_Sammel7.SuspendLayout()
        Me.P_Sammel3.SuspendLayout()
        Me.GB_modus.SuspendLayout()
        Me.P_Modus3.SuspendLayout()
        Me.P_Modus2.SuspendLayout()
        Me.P_Modus0.SuspendLayout()
        Me.P_Modus1.SuspendLayout()
        CType(Me.NUD_I29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_I22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Datei.SuspendLayout()
        Me.TP_Realtime.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.P_Status6.SuspendLayout()
        Me.P_Status2.SuspendLayout()
        Me.P_Status3.SuspendLayout()
        Me.P_Status5.SuspendLayout()
        Me.PP_Realtime.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.P_Status0.SuspendLayout()
        Me.P_Status1.SuspendLayout()
        Me.P_Status4.SuspendLayout()
        Me.P_Status7.SuspendLayout()
        CType(Me.NUD_timerupdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Geraet_Ausf.SuspendLayout()
        CType(Me.DGV_geraet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Datei_Ausf.SuspendLayout()
        CType(Me.DGV_datei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Komm1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TP_Komm2.SuspendLayout()
        Me.P_Sammel4.SuspendLayout()
        Me.P_Sammel6.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GB_Komtest.SuspendLayout()
        Me.P_Komtest.SuspendLayout()
        CType(Me.NUD_TestSenden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Speicheradresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Schreibwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Geraet_Kurzinfo.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.DSFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSGeraet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DSGeraeteliste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DSFileVorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Realtime4_Art
        '
        Me.L_Realtime4_Art.Location = New System.Drawing.Point(114, 170)
        Me.L_Realtime4_Art.Name = "L_Realtime4_Art"
        Me.L_Realtime4_Art.Size = New System.Drawing.Size(44, 20)
        Me.L_Realtime4_Art.TabIndex = 18
        Me.L_Realtime4_Art.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Menue_Level_Change
        '
        Me.Menue_Level_Change.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue_Level_Standard, Me.Menue_Level_2, Me.Menue_Level_3, Me.Menue_Level_4})
        Me.Menue_Level_Change.Name = "Menue_Level_Change"
        Me.Menue_Level_Change.Size = New System.Drawing.Size(96, 20)
        Me.Menue_Level_Change.Text = "Benutzerlevel"
        '
        'Menue_Level_Standard
        '
        Me.Menue_Level_Standard.Checked = True
        Me.Menue_Level_Standard.CheckOnClick = True
        Me.Menue_Level_Standard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menue_Level_Standard.Name = "Menue_Level_Standard"
        Me.Menue_Level_Standard.Size = New System.Drawing.Size(191, 22)
        Me.Menue_Level_Standard.Text = "Standard"
        '
        'Menue_Level_2
        '
        Me.Menue_Level_2.CheckOnClick = True
        Me.Menue_Level_2.Name = "Menue_Level_2"
        Me.Menue_Level_2.Size = New System.Drawing.Size(191, 22)
        Me.Menue_Level_2.Text = "Level 2"
        '
        'Menue_Level_3
        '
        Me.Menue_Level_3.CheckOnClick = True
        Me.Menue_Level_3.Name = "Menue_Level_3"
        Me.Menue_Level_3.Size = New System.Drawing.Size(191, 22)
        Me.Menue_Level_3.Text = "Level 3"
        '
        'Menue_Level_4
        '
        Me.Menue_Level_4.CheckOnClick = True
        Me.Menue_Level_4.Name = "Menue_Level_4"
        Me.Menue_Level_4.Size = New System.Drawing.Size(191, 22)
        Me.Menue_Level_4.Text = "Technischer Service"
        '
        'GPara_aendern
        '
        Me.GPara_aendern.BackColor = System.Drawing.SystemColors.Control
        Me.GPara_aendern.Enabled = False
        Me.GPara_aendern.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.GPara_aendern.Location = New System.Drawing.Point(189, 40)
        Me.GPara_aendern.Name = "GPara_aendern"
        Me.GPara_aendern.Size = New System.Drawing.Size(14, 14)
        Me.GPara_aendern.TabIndex = 44
        Me.GPara_aendern.UseVisualStyleBackColor = False
        Me.GPara_aendern.Visible = False
        '
        'DPara_aendern
        '
        Me.DPara_aendern.Enabled = False
        Me.DPara_aendern.Location = New System.Drawing.Point(192, 41)
        Me.DPara_aendern.Name = "DPara_aendern"
        Me.DPara_aendern.Size = New System.Drawing.Size(14, 14)
        Me.DPara_aendern.TabIndex = 45
        Me.DPara_aendern.UseVisualStyleBackColor = False
        Me.DPara_aendern.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Datei_ToolStripMenuItem, Me.Geraet_ToolStripMenuItem, Me.Menue_Level_Change, Me.ToolsToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(845, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Datei_ToolStripMenuItem
        '
        Me.Datei_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue_Datei_Oeffnen, Me.Menue_Datei_Schliessen, Me.Menue_Datei_DatensatzSpeichern, Me.Menue_Datei_DateidatensatzSpeichernUnter, Me.Menue_Datei_Senden, Me.Menue_Dat_Beenden})
        Me.Datei_ToolStripMenuItem.Name = "Datei_ToolStripMenuItem"
        Me.Datei_ToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.Datei_ToolStripMenuItem.Text = "Datei"
        '
        'Menue_Datei_Oeffnen
        '
        Me.Menue_Datei_Oeffnen.Name = "Menue_Datei_Oeffnen"
        Me.Menue_Datei_Oeffnen.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Datei_Oeffnen.Text = "Dateidatensatz laden"
        '
        'Menue_Datei_Schliessen
        '
        Me.Menue_Datei_Schliessen.Enabled = False
        Me.Menue_Datei_Schliessen.Name = "Menue_Datei_Schliessen"
        Me.Menue_Datei_Schliessen.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Datei_Schliessen.Text = "Dateidatensatz schliessen"
        '
        'Menue_Datei_DatensatzSpeichern
        '
        Me.Menue_Datei_DatensatzSpeichern.Enabled = False
        Me.Menue_Datei_DatensatzSpeichern.Name = "Menue_Datei_DatensatzSpeichern"
        Me.Menue_Datei_DatensatzSpeichern.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Datei_DatensatzSpeichern.Text = "Dateidatensatz speichern"
        '
        'Menue_Datei_DateidatensatzSpeichernUnter
        '
        Me.Menue_Datei_DateidatensatzSpeichernUnter.Enabled = False
        Me.Menue_Datei_DateidatensatzSpeichernUnter.Name = "Menue_Datei_DateidatensatzSpeichernUnter"
        Me.Menue_Datei_DateidatensatzSpeichernUnter.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Datei_DateidatensatzSpeichernUnter.Text = "Dateidatensatz speichern unter"
        '
        'Menue_Datei_Senden
        '
        Me.Menue_Datei_Senden.Enabled = False
        Me.Menue_Datei_Senden.Name = "Menue_Datei_Senden"
        Me.Menue_Datei_Senden.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Datei_Senden.Text = "Dateidatensatz senden"
        Me.Menue_Datei_Senden.Visible = False
        '
        'Menue_Dat_Beenden
        '
        Me.Menue_Dat_Beenden.Name = "Menue_Dat_Beenden"
        Me.Menue_Dat_Beenden.Size = New System.Drawing.Size(253, 22)
        Me.Menue_Dat_Beenden.Text = "Beenden"
        '
        'Geraet_ToolStripMenuItem
        '
        Me.Geraet_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue_Geraet_ParameterZurückschreiben, Me.Menue_Geraet_GDatenMitDateidatenVergleichen, Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern, Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren, Me.Menue_GDaten_Senden})
        Me.Geraet_ToolStripMenuItem.Name = "Geraet_ToolStripMenuItem"
        Me.Geraet_ToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.Geraet_ToolStripMenuItem.Text = "Gerät"
        '
        'Menue_Geraet_ParameterZurückschreiben
        '
        Me.Menue_Geraet_ParameterZurückschreiben.Enabled = False
        Me.Menue_Geraet_ParameterZurückschreiben.Name = "Menue_Geraet_ParameterZurückschreiben"
        Me.Menue_Geraet_ParameterZurückschreiben.Size = New System.Drawing.Size(371, 22)
        Me.Menue_Geraet_ParameterZurückschreiben.Text = "Geräteparameter zurückschreiben"
        '
        'Menue_Geraet_GDatenMitDateidatenVergleichen
        '
        Me.Menue_Geraet_GDatenMitDateidatenVergleichen.Enabled = False
        Me.Menue_Geraet_GDatenMitDateidatenVergleichen.Name = "Menue_Geraet_GDatenMitDateidatenVergleichen"
        Me.Menue_Geraet_GDatenMitDateidatenVergleichen.Size = New System.Drawing.Size(371, 22)
        Me.Menue_Geraet_GDatenMitDateidatenVergleichen.Text = "Geräteparameter mit Dateiparametern vergleichen"
        '
        'Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern
        '
        Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Enabled = False
        Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Name = "Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern"
        Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Size = New System.Drawing.Size(371, 22)
        Me.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Text = "Gerätedaten als Dateidatensatz speichern unter"
        '
        'Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren
        '
        Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Enabled = False
        Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Name = "Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren"
        Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Size = New System.Drawing.Size(371, 22)
        Me.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Text = "Dateiparameter ins Gerät schreiben und verifizieren"
        '
        'Menue_GDaten_Senden
        '
        Me.Menue_GDaten_Senden.Enabled = False
        Me.Menue_GDaten_Senden.Name = "Menue_GDaten_Senden"
        Me.Menue_GDaten_Senden.Size = New System.Drawing.Size(371, 22)
        Me.Menue_GDaten_Senden.Text = "Gerätedatensatz senden"
        Me.Menue_GDaten_Senden.Visible = False
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerätemanagerToolStripMenuItem, Me.GerätemanagerZurücksetzenToolStripMenuItem, Me.AutoGVerbindenTSMI, Me.AutoGLesenTSMI})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'GerätemanagerToolStripMenuItem
        '
        Me.GerätemanagerToolStripMenuItem.Name = "GerätemanagerToolStripMenuItem"
        Me.GerätemanagerToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.GerätemanagerToolStripMenuItem.Text = "Gerätemanager starten"
        '
        'GerätemanagerZurücksetzenToolStripMenuItem
        '
        Me.GerätemanagerZurücksetzenToolStripMenuItem.Name = "GerätemanagerZurücksetzenToolStripMenuItem"
        Me.GerätemanagerZurücksetzenToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.GerätemanagerZurücksetzenToolStripMenuItem.Text = "Gerätemanager zurücksetzen"
        '
        'AutoGVerbindenTSMI
        '
        Me.AutoGVerbindenTSMI.Checked = My.MySettings.Default.AutoGVerbinden
        Me.AutoGVerbindenTSMI.CheckOnClick = True
        Me.AutoGVerbindenTSMI.Name = "AutoGVerbindenTSMI"
        Me.AutoGVerbindenTSMI.Size = New System.Drawing.Size(340, 22)
        Me.AutoGVerbindenTSMI.Text = "Gerät automatisch verbinden beim Selektieren"
        Me.AutoGVerbindenTSMI.Visible = False
        '
        'AutoGLesenTSMI
        '
        Me.AutoGLesenTSMI.Checked = My.MySettings.Default.AutoGLesen
        Me.AutoGLesenTSMI.CheckOnClick = True
        Me.AutoGLesenTSMI.CheckState = If(My.MySettings.Default.AutoGLesen, System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
        Me.AutoGLesenTSMI.Name = "AutoGLesenTSMI"
        Me.AutoGLesenTSMI.Size = New System.Drawing.Size(340, 22)
        Me.AutoGLesenTSMI.Text = "Gerät automatisch auslesen beim Verbinden"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help_Ueber_Menue})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'Help_Ueber_Menue
        '
        Me.Help_Ueber_Menue.Name = "Help_Ueber_Menue"
        Me.Help_Ueber_Menue.Size = New System.Drawing.Size(157, 22)
        Me.Help_Ueber_Menue.Text = "Über PIC-Com"
        '
        'TC1
        '
        Me.TC1.AccessibleName = ""
        Me.TC1.Controls.Add(Me.TP_Geraet)
        Me.TC1.Controls.Add(Me.TP_Datei)
        Me.TC1.Controls.Add(Me.TP_Realtime)
        Me.TC1.Controls.Add(Me.TP_Geraet_Ausf)
        Me.TC1.Controls.Add(Me.TP_Datei_Ausf)
        Me.TC1.Controls.Add(Me.TP_Komm1)
        Me.TC1.Controls.Add(Me.TP_Komm2)
        Me.TC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC1.Location = New System.Drawing.Point(0, 0)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(845, 522)
        Me.TC1.TabIndex = 1
        '
        'TP_Geraet
        '
        Me.TP_Geraet.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Geraet.Controls.Add(Me.L_Geraet_zg)
        Me.TP_Geraet.Controls.Add(Me.L_Geraet_no)
        Me.TP_Geraet.Controls.Add(Me.PPZ)
        Me.TP_Geraet.Location = New System.Drawing.Point(4, 22)
        Me.TP_Geraet.Name = "TP_Geraet"
        Me.TP_Geraet.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Geraet.Size = New System.Drawing.Size(837, 496)
        Me.TP_Geraet.TabIndex = 2
        Me.TP_Geraet.Text = "   Geräteparameter   "
        '
        'L_Geraet_zg
        '
        Me.L_Geraet_zg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Geraet_zg.Location = New System.Drawing.Point(170, 17)
        Me.L_Geraet_zg.Name = "L_Geraet_zg"
        Me.L_Geraet_zg.Size = New System.Drawing.Size(246, 16)
        Me.L_Geraet_zg.TabIndex = 38
        Me.L_Geraet_zg.Text = "Daten sind zwischengespeichert ..."
        Me.L_Geraet_zg.Visible = False
        '
        'L_Geraet_no
        '
        Me.L_Geraet_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Geraet_no.Location = New System.Drawing.Point(16, 17)
        Me.L_Geraet_no.Name = "L_Geraet_no"
        Me.L_Geraet_no.Size = New System.Drawing.Size(173, 16)
        Me.L_Geraet_no.TabIndex = 37
        Me.L_Geraet_no.Text = "Kein Gerät verbunden ..."
        '
        'PPZ
        '
        Me.PPZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PPZ.Controls.Add(Me.L_comment)
        Me.PPZ.Controls.Add(Me.TB_I22)
        Me.PPZ.Controls.Add(Me.TB_comment)
        Me.PPZ.Controls.Add(Me.TB_I32)
        Me.PPZ.Controls.Add(Me.L_I32)
        Me.PPZ.Controls.Add(Me.NUD_I14)
        Me.PPZ.Controls.Add(Me.NUD_I32)
        Me.PPZ.Controls.Add(Me.NUD_I15)
        Me.PPZ.Controls.Add(Me.NUD_I16)
        Me.PPZ.Controls.Add(Me.NUD_I17)
        Me.PPZ.Controls.Add(Me.NUD_I18)
        Me.PPZ.Controls.Add(Me.NUD_I20)
        Me.PPZ.Controls.Add(Me.NUD_I21)
        Me.PPZ.Controls.Add(Me.NUD_I13)
        Me.PPZ.Controls.Add(Me.NUD_I12)
        Me.PPZ.Controls.Add(Me.TB_I31)
        Me.PPZ.Controls.Add(Me.TB_I14)
        Me.PPZ.Controls.Add(Me.TB_I30)
        Me.PPZ.Controls.Add(Me.TB_I12)
        Me.PPZ.Controls.Add(Me.TB_I27)
        Me.PPZ.Controls.Add(Me.TB_I13)
        Me.PPZ.Controls.Add(Me.TB_I26)
        Me.PPZ.Controls.Add(Me.TB_I15)
        Me.PPZ.Controls.Add(Me.TB_I25)
        Me.PPZ.Controls.Add(Me.TB_I16)
        Me.PPZ.Controls.Add(Me.TB_I24)
        Me.PPZ.Controls.Add(Me.TB_I17)
        Me.PPZ.Controls.Add(Me.TB_I23)
        Me.PPZ.Controls.Add(Me.GB_Sammel)
        Me.PPZ.Controls.Add(Me.GB_modus)
        Me.PPZ.Controls.Add(Me.NUD_I29)
        Me.PPZ.Controls.Add(Me.L_I29)
        Me.PPZ.Controls.Add(Me.TB_I29)
        Me.PPZ.Controls.Add(Me.L_I12)
        Me.PPZ.Controls.Add(Me.L_I22)
        Me.PPZ.Controls.Add(Me.L_I23)
        Me.PPZ.Controls.Add(Me.L_I13)
        Me.PPZ.Controls.Add(Me.L_I24)
        Me.PPZ.Controls.Add(Me.L_I25)
        Me.PPZ.Controls.Add(Me.L_I14)
        Me.PPZ.Controls.Add(Me.L_I26)
        Me.PPZ.Controls.Add(Me.L_I27)
        Me.PPZ.Controls.Add(Me.L_I15)
        Me.PPZ.Controls.Add(Me.L_I30)
        Me.PPZ.Controls.Add(Me.L_I31)
        Me.PPZ.Controls.Add(Me.NUD_I31)
        Me.PPZ.Controls.Add(Me.L_I16)
        Me.PPZ.Controls.Add(Me.NUD_I30)
        Me.PPZ.Controls.Add(Me.TB_I21)
        Me.PPZ.Controls.Add(Me.NUD_I27)
        Me.PPZ.Controls.Add(Me.NUD_I26)
        Me.PPZ.Controls.Add(Me.TB_I20)
        Me.PPZ.Controls.Add(Me.NUD_I25)
        Me.PPZ.Controls.Add(Me.L_I21)
        Me.PPZ.Controls.Add(Me.NUD_I24)
        Me.PPZ.Controls.Add(Me.TB_I18)
        Me.PPZ.Controls.Add(Me.NUD_I23)
        Me.PPZ.Controls.Add(Me.L_I17)
        Me.PPZ.Controls.Add(Me.NUD_I22)
        Me.PPZ.Controls.Add(Me.L_I20)
        Me.PPZ.Controls.Add(Me.L_I18)
        Me.PPZ.Location = New System.Drawing.Point(35, 50)
        Me.PPZ.Name = "PPZ"
        Me.PPZ.Size = New System.Drawing.Size(768, 418)
        Me.PPZ.TabIndex = 36
        '
        'L_comment
        '
        Me.L_comment.AutoSize = True
        Me.L_comment.Location = New System.Drawing.Point(589, 373)
        Me.L_comment.Name = "L_comment"
        Me.L_comment.Size = New System.Drawing.Size(72, 15)
        Me.L_comment.TabIndex = 38
        Me.L_comment.Text = "Kommentar"
        '
        'TB_I22
        '
        Me.TB_I22.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I22.Location = New System.Drawing.Point(393, 15)
        Me.TB_I22.Name = "TB_I22"
        Me.TB_I22.ReadOnly = True
        Me.TB_I22.Size = New System.Drawing.Size(74, 20)
        Me.TB_I22.TabIndex = 16
        Me.TB_I22.Text = " "
        Me.TB_I22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_comment
        '
        Me.TB_comment.Location = New System.Drawing.Point(539, 352)
        Me.TB_comment.Name = "TB_comment"
        Me.TB_comment.Size = New System.Drawing.Size(186, 20)
        Me.TB_comment.TabIndex = 37
        '
        'TB_I32
        '
        Me.TB_I32.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I32.Location = New System.Drawing.Point(638, 15)
        Me.TB_I32.Name = "TB_I32"
        Me.TB_I32.ReadOnly = True
        Me.TB_I32.Size = New System.Drawing.Size(74, 20)
        Me.TB_I32.TabIndex = 16
        Me.TB_I32.Text = " "
        Me.TB_I32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L_I32
        '
        Me.L_I32.Location = New System.Drawing.Point(499, 11)
        Me.L_I32.Name = "L_I32"
        Me.L_I32.Size = New System.Drawing.Size(134, 26)
        Me.L_I32.TabIndex = 15
        Me.L_I32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUD_I14
        '
        Me.NUD_I14.Location = New System.Drawing.Point(222, 96)
        Me.NUD_I14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I14.Name = "NUD_I14"
        Me.NUD_I14.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I14.TabIndex = 2
        '
        'NUD_I32
        '
        Me.NUD_I32.Location = New System.Drawing.Point(714, 15)
        Me.NUD_I32.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I32.Name = "NUD_I32"
        Me.NUD_I32.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I32.TabIndex = 14
        '
        'NUD_I15
        '
        Me.NUD_I15.Location = New System.Drawing.Point(222, 137)
        Me.NUD_I15.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I15.Name = "NUD_I15"
        Me.NUD_I15.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I15.TabIndex = 3
        '
        'NUD_I16
        '
        Me.NUD_I16.Location = New System.Drawing.Point(222, 178)
        Me.NUD_I16.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I16.Name = "NUD_I16"
        Me.NUD_I16.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I16.TabIndex = 4
        '
        'NUD_I17
        '
        Me.NUD_I17.Location = New System.Drawing.Point(222, 219)
        Me.NUD_I17.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I17.Name = "NUD_I17"
        Me.NUD_I17.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I17.TabIndex = 5
        '
        'NUD_I18
        '
        Me.NUD_I18.Location = New System.Drawing.Point(222, 260)
        Me.NUD_I18.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I18.Name = "NUD_I18"
        Me.NUD_I18.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I18.TabIndex = 6
        '
        'NUD_I20
        '
        Me.NUD_I20.Location = New System.Drawing.Point(222, 301)
        Me.NUD_I20.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I20.Name = "NUD_I20"
        Me.NUD_I20.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I20.TabIndex = 7
        '
        'NUD_I21
        '
        Me.NUD_I21.Location = New System.Drawing.Point(222, 342)
        Me.NUD_I21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I21.Name = "NUD_I21"
        Me.NUD_I21.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I21.TabIndex = 8
        '
        'NUD_I13
        '
        Me.NUD_I13.Location = New System.Drawing.Point(222, 55)
        Me.NUD_I13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I13.Name = "NUD_I13"
        Me.NUD_I13.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I13.TabIndex = 1
        '
        'NUD_I12
        '
        Me.NUD_I12.Location = New System.Drawing.Point(222, 14)
        Me.NUD_I12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I12.Name = "NUD_I12"
        Me.NUD_I12.Size = New System.Drawing.Size(43, 20)
        Me.NUD_I12.TabIndex = 0
        '
        'TB_I31
        '
        Me.TB_I31.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I31.Location = New System.Drawing.Point(392, 343)
        Me.TB_I31.Name = "TB_I31"
        Me.TB_I31.ReadOnly = True
        Me.TB_I31.Size = New System.Drawing.Size(74, 20)
        Me.TB_I31.TabIndex = 16
        Me.TB_I31.Text = " "
        Me.TB_I31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I14
        '
        Me.TB_I14.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I14.Location = New System.Drawing.Point(146, 96)
        Me.TB_I14.Name = "TB_I14"
        Me.TB_I14.ReadOnly = True
        Me.TB_I14.Size = New System.Drawing.Size(74, 20)
        Me.TB_I14.TabIndex = 16
        Me.TB_I14.Text = " "
        Me.TB_I14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I30
        '
        Me.TB_I30.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I30.Location = New System.Drawing.Point(392, 301)
        Me.TB_I30.Name = "TB_I30"
        Me.TB_I30.ReadOnly = True
        Me.TB_I30.Size = New System.Drawing.Size(74, 20)
        Me.TB_I30.TabIndex = 16
        Me.TB_I30.Text = " "
        Me.TB_I30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I12
        '
        Me.TB_I12.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I12.Location = New System.Drawing.Point(146, 14)
        Me.TB_I12.Name = "TB_I12"
        Me.TB_I12.ReadOnly = True
        Me.TB_I12.Size = New System.Drawing.Size(74, 20)
        Me.TB_I12.TabIndex = 16
        Me.TB_I12.Text = " "
        Me.TB_I12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I27
        '
        Me.TB_I27.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I27.Location = New System.Drawing.Point(393, 220)
        Me.TB_I27.Name = "TB_I27"
        Me.TB_I27.ReadOnly = True
        Me.TB_I27.Size = New System.Drawing.Size(74, 20)
        Me.TB_I27.TabIndex = 16
        Me.TB_I27.Text = " "
        Me.TB_I27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I13
        '
        Me.TB_I13.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I13.Location = New System.Drawing.Point(146, 55)
        Me.TB_I13.Name = "TB_I13"
        Me.TB_I13.ReadOnly = True
        Me.TB_I13.Size = New System.Drawing.Size(74, 20)
        Me.TB_I13.TabIndex = 16
        Me.TB_I13.Text = " "
        Me.TB_I13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I26
        '
        Me.TB_I26.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I26.Location = New System.Drawing.Point(393, 179)
        Me.TB_I26.Name = "TB_I26"
        Me.TB_I26.ReadOnly = True
        Me.TB_I26.Size = New System.Drawing.Size(74, 20)
        Me.TB_I26.TabIndex = 16
        Me.TB_I26.Text = " "
        Me.TB_I26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I15
        '
        Me.TB_I15.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I15.Location = New System.Drawing.Point(146, 137)
        Me.TB_I15.Name = "TB_I15"
        Me.TB_I15.ReadOnly = True
        Me.TB_I15.Size = New System.Drawing.Size(74, 20)
        Me.TB_I15.TabIndex = 16
        Me.TB_I15.Text = " "
        Me.TB_I15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I25
        '
        Me.TB_I25.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I25.Location = New System.Drawing.Point(393, 139)
        Me.TB_I25.Name = "TB_I25"
        Me.TB_I25.ReadOnly = True
        Me.TB_I25.Size = New System.Drawing.Size(74, 20)
        Me.TB_I25.TabIndex = 16
        Me.TB_I25.Text = " "
        Me.TB_I25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I16
        '
        Me.TB_I16.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I16.Location = New System.Drawing.Point(146, 178)
        Me.TB_I16.Name = "TB_I16"
        Me.TB_I16.ReadOnly = True
        Me.TB_I16.Size = New System.Drawing.Size(74, 20)
        Me.TB_I16.TabIndex = 16
        Me.TB_I16.Text = " "
        Me.TB_I16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_I24
        '
        Me.TB_I24.BackColor = System.Drawing.SystemColors.Window
        Me.TB_I24.Location = New System.Drawing.Point(393, 98)
        Me.TB_I24.Name = "TB_I24"
        Me.TB_I24.ReadOnly = True
        Me.TB_I24.Size = New System.Drawing.Size(74, 20)
        Me.TB_I24.TabIndex = 16
        Me.TB_I24.Text = " "
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
