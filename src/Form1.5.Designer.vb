Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents B_Testsenden As System.Windows.Forms.Button
    Friend WithEvents B_Testschreiben As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents NUD_Speicheradresse As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NUD_Schreibwert As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents B_Schreibfreigabe As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TSPB_Buffer As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SP_Buffer_Timer As System.Windows.Forms.Timer
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help_Ueber_Menue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextHelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents TB_comment As System.Windows.Forms.TextBox
    Friend WithEvents L_comment As System.Windows.Forms.Label
    Friend WithEvents P_Geraet_Kurzinfo As System.Windows.Forms.Panel
    Friend WithEvents LProject_G1 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents LSWV_G1 As System.Windows.Forms.Label
    Friend WithEvents LPV_G1 As System.Windows.Forms.Label
    Friend WithEvents DSGeraeteliste As System.Data.DataSet
    Friend WithEvents LGName As System.Windows.Forms.Label

    Friend WithEvents P_Modus2 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents RB_Bin_modus2 As System.Windows.Forms.RadioButton
    Friend WithEvents B_G_Parameter_Refresh As System.Windows.Forms.Button
    Friend WithEvents S_Geraet_connected As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Log As System.Windows.Forms.TextBox
    Friend WithEvents B_D_InsGeraet_und_Verify As System.Windows.Forms.Button
    Friend WithEvents B_GLesen As System.Windows.Forms.Button
    Friend WithEvents B_Gschreiben As System.Windows.Forms.Button
    Friend WithEvents B_Phys_Vergleich As System.Windows.Forms.Button
    Friend WithEvents Button6_NUP_Umschalt As System.Windows.Forms.Button
    Friend WithEvents Button6_NUP_Umschalt_klen As System.Windows.Forms.Button

    Friend WithEvents TP_Datei As System.Windows.Forms.TabPage
    Friend WithEvents S_Datei_geladen As System.Windows.Forms.CheckBox
    Friend WithEvents S_Geraet_geladen As System.Windows.Forms.CheckBox
    Friend WithEvents L_Datei_no As System.Windows.Forms.Label
    Friend WithEvents L_Geraet_no As System.Windows.Forms.Label
    Friend WithEvents L_Geraet_zg As System.Windows.Forms.Label
    Friend WithEvents L_GL_GName_zuvor As System.Windows.Forms.Label
    Friend WithEvents Menue_Dat_Beenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Geraet_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Level_Standard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Level_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Level_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Level_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LGeraet_D As System.Windows.Forms.Label
    Friend WithEvents Menue_Geraet_ParameterZurückschreiben As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Geraet_GDatenMitDateidatenVergleichen As System.Windows.Forms.ToolStripMenuItem
End Class
