' Declares the designer-generated part of a Windows Forms window: the controls it holds, plus a
' block of form-level state fields. The controls include numeric spinners, radio buttons nested in
' panels and group boxes, tab pages, a data grid, a timer, an open-file dialog, a DataSet, a
' status strip, a progress bar, menu items and export buttons. Each control field is declared
' WithEvents, so handlers marked with Handles attach to it when the field is assigned. None of the
' state fields is initialized here, so strings, objects and arrays start as Nothing, numbers at
' zero and flags at False until a method of the partial class sets them.
Imports System.Xml
Imports System
Imports System.Data

Imports System.Text       'Für StringBuilder
Imports System.Drawing


Imports System.Runtime.InteropServices

Imports Microsoft.Win32
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend fields can be reached from any code in the same assembly, not only from the form, and
    ''' WithEvents makes each new assignment detach handlers from the old control and attach them to
    ''' the new one.
    ''' </summary>
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each NumericUpDown keeps its value as a Decimal held between its Minimum and Maximum, so
    ''' code that reads Value gets a number already in that range.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons that share one parent container switch each other off, so whichever panel or
    ''' group box a radio button is placed in decides which buttons form one choice.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a Tick handler may update these
    ''' controls directly but freezes the window for as long as it runs.
    ''' </summary>
    Friend WithEvents myTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when a file was picked, and FileName is meaningful
    ''' only after that result.
    ''' </summary>
    Friend WithEvents OFD_Vorlageoeffnen As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A DataSet holds its tables in memory and can load or save them as XML through ReadXml and
    ''' WriteXml.
    ''' </summary>
    Friend WithEvents DSGeraet As System.Data.DataSet
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents LProject_G2 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents LSWV_G2 As System.Windows.Forms.Label
    Friend WithEvents LPV_G2 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents LProject_D As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LSWV_D As System.Windows.Forms.Label
    Friend WithEvents LPV_D As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents LKommentar_G2 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents LKommentar_D As System.Windows.Forms.Label
    Friend WithEvents PPZ As System.Windows.Forms.Panel
    Friend WithEvents Menue_Datei_DatensatzSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue_Datei_DateidatensatzSpeichernUnter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TP_Komm2 As System.Windows.Forms.TabPage
    Friend WithEvents GB_Komtest As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Komtest As System.Windows.Forms.CheckBox
    Friend WithEvents P_Komtest As System.Windows.Forms.Panel
    ''' <summary>
    ''' Setting a ProgressBar Value outside Minimum to Maximum throws ArgumentOutOfRangeException,
    ''' so code that advances it must stay inside that range.
    ''' </summary>
    Friend WithEvents PrB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents NUD_TestSenden As System.Windows.Forms.NumericUpDown
    Friend WithEvents TB_GInit As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents PP_Realtime As System.Windows.Forms.Panel
    Friend WithEvents L_Geraet_Realtime_no As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents P_Sammel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents RB_Bin_sammel5 As System.Windows.Forms.RadioButton
    Friend WithEvents B_G_ExportAlsCsv As System.Windows.Forms.Button
    Friend WithEvents B_D_ExportAlsCsv As System.Windows.Forms.Button


    ''' <summary>
    ''' Class-level Dim fields are Private, so these path strings are visible only inside Form1 and
    ''' start as Nothing until assigned.
    ''' </summary>
    Dim defaultGeraetelistePfad As String

    Dim SaveDataPath As String                                  'Das Arbeitsverzeichnis
    Dim VorlagenFolder As String                                'der Unterordner für die Vorlagendateien
    Dim VorlagenPfad As String                                  'Pfad für Standardvorlagendateien
    Dim GeraetelistePfad As String                              'Pfad für die Liste, die ein Gerätemodell aus realitätsnahem Namen, XML (abstraktem Namen) und Vorlage zuordnet
    Dim GeraetelistenVersion As String
    Dim SaveSchemaPath As String
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Private HasCreated As Boolean                               'Flag: Verzeichnis bereits angelegt
    Private sw_index_D As String                                'Strings, die ich kurz zwischenspeichere
    Private sw_index_G As String
    Private param_index_D As String
    Private param_index_G As String
    Private pproject_ID_D As String
    Private pproject_ID_G As String
    Private pkommentar_D As String
    Private pkommentar_G As String
    Private ViewAusfComment As String
    Private ViewAusfKommentar As String
    Private Initstring As String

    ''' <summary>
    ''' Declared As Object so that any column value fits, including DBNull.Value taken from a
    ''' DataRow cell; comparisons and arithmetic on these fields are late-bound and resolved at run
    ''' time.
    ''' </summary>
    Dim GL_GName As Object                                      'Spaltenwerte aus der Geräteliste
    Dim GL_TechnName As Object
    Dim GL_Baudrate As Object
    Dim GL_Databits As Object
    Dim GL_Parity As Object
    Dim GL_StopBits As Object
    Dim GL_RTSEnable As Object
    Dim GL_DTREnable As Object
    Dim GL_InitResponse As Object
    Dim GL_projekt_j As Object
    Dim GL_projekt_kw As Object
    Dim GL_projekt_z As Object
    Dim GL_index_s_j As Object
    Dim GL_index_s_m As Object
    Dim GL_index_s_t As Object
    Dim GL_anz_para As Object                                   'Anzahl freier Parameter
    Dim GL_GVorlagenname As Object                              'Vorlagendateiname
    Dim GL_Realtime As Object

    Dim GL_VdS As Object

    ''' <summary>
    ''' Also Object, so comparing it with GL_GName uses late-bound equality, and Nothing compared
    ''' with a string is treated like an empty string.
    ''' </summary>
    Dim GL_GName_zuvor As Object

    Dim gz As Integer                                           'Mehrzweck-Hilfsvariable, Mehrzweck-Hilfszähler
    Dim Geraet_von_Zallanex As Boolean
    ''' <summary>
    ''' Starts at 0, the same value as a first-row index, so 0 alone does not show whether a search
    ''' has set it.
    ''' </summary>
    Dim Geraet_gefunden_index As Integer

    Dim project_D As Object                                     'Mehrzwecktemp.

    ''' <summary>
    ''' Public, so other classes can read and change these counts directly.
    ''' </summary>
    Public D_Parameterzeilen As Integer                         'Länge
    Public G_Parameterzeilen As Integer                         'Länge
    Dim G_GL_Realtime As Integer

    'Sachen zu Sammel-, Modus- und Statusbits
    Dim zellen As Byte
    ''' <summary>
    ''' A Byte carries eight bits; bit n is tested with (SammelByte And (1 &lt;&lt; n)) &lt;&gt; 0,
    ''' so a value of 5, binary 00000101, has bits 0 and 2 set.
    ''' </summary>
    Dim SammelByte As Byte                                      'Hier speichere ich das Sammelbyte
    Dim ModusByte As Byte                                       'Modusbyte

    ''' <summary>
    ''' Only declared: a New DataTable and the ID and Wert columns must be created and added before
    ''' any rows are, or the first use throws NullReferenceException.
    ''' </summary>
    Dim G_table As DataTable                                    'Hilfstabelle
    Dim ID As DataColumn                                        'Hilfstabellenspalten
    Dim Wert As DataColumn
    ''' <summary>
    ''' A DataRow comes from the table's NewRow with that table's columns, and it counts as part of
    ''' the table only after Rows.Add.
    ''' </summary>
    Dim G_row As DataRow                                        'Hilfstabellenzeile

    Dim Sammel0_Level As String                                 'Benutzerlevel
    Dim Sammel1_Level As String
    Dim Sammel2_Level As String
    Dim Sammel3_Level As String
    Dim Sammel4_Level As String
    Dim Sammel5_Level As String
    Dim Sammel6_Level As String
    Dim Sammel7_Level As String
    ''' <summary>
    ''' Unlike the Sammel and Status levels, which are String, the Modus levels are Integer; four
    ''' scalar Modus levels are declared here, while the Modus level arrays run from 0 to 7.
    ''' </summary>
    Dim Modus0_Level As Integer
    Dim Modus1_Level As Integer
    Dim Modus2_Level As Integer
    Dim Modus3_Level As Integer
    Dim Status0_Level As String
    Dim Status1_Level As String
    Dim Status2_Level As String
    Dim Status3_Level As String
    Dim Status4_Level As String
    Dim Status5_Level As String
    Dim Status6_Level As String
    Dim Status7_Level As String
    ''' <summary>
    ''' Integer counters start at 0 until they are set.
    ''' </summary>
    Dim Anzahl_Sammelbits As Integer                                      'Anzahl Sammelbits
    Dim Anzahl_Modusbits As Integer
    Dim Anzahl_Statusbits As Integer
    ''' <summary>
    ''' Typed as the base Array class, so elements are read through GetValue or late-bound indexing
    ''' and come back as Object; until an array is assigned, reading Length throws
    ''' NullReferenceException.
    ''' </summary>
    Dim Sammeltext_Array As Array
    Dim Modustext_Array As Array
    Dim Statustext_Array As Array
    Dim Sammel0_Level_Array As Array                                  'Level
    Dim Sammel1_Level_Array As Array
    Dim Sammel2_Level_Array As Array
    Dim Sammel3_Level_Array As Array
    Dim Sammel4_Level_Array As Array
    Dim Sammel5_Level_Array As Array
    Dim Sammel6_Level_Array As Array
    Dim Sammel7_Level_Array As Array
    Dim Modus0_Level_Array As Array
    Dim Modus1_Level_Array As Array
    Dim Modus2_Level_Array As Array
    Dim Modus3_Level_Array As Array
    Dim Modus4_Level_Array As Array
    Dim Modus5_Level_Array As Array
    Dim Modus6_Level_Array As Array
    Dim Modus7_Level_Array As Array
    Dim Status0_Level_Array As Array
    Dim Status1_Level_Array As Array
    Dim Status2_Level_Array As Array
    Dim Status3_Level_Array As Array
    Dim Status4_Level_Array As Array
    Dim Status5_Level_Array As Array
    Dim Status6_Level_Array As Array
    Dim Status7_Level_Array As Array

    Dim SammelTooltipkommentar As String                        'Kommentar fürs Tooltip
    ''' <summary>
    ''' Like the other Array fields, this one stays Nothing until it is assigned.
    ''' </summary>
    Dim Sammeltooltip_Array As Array

    Dim ModusTooltipkommentar As String
    Dim Modustooltip_Array As Array

    Dim StatusTooltipkommentar As String
    Dim Statustooltip_Array As Array

    Dim SaveAsName As String
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim G_Sicherung_Abbrechen As Boolean

    ''' <summary>
    ''' Public, so any class can read or replace this string.
    ''' </summary>
    Public pwd As String
    Dim Zallanexsupport As String

    ''' <summary>
    ''' An Icon wraps an unmanaged handle, which is released only by Dispose.
    ''' </summary>
    Private icon1 As System.Drawing.Icon

    ''' <summary>
    ''' Single keeps about seven significant digits, so a value such as 0.1 is stored approximately
    ''' and exact equality tests on these fields can fail.
    ''' </summary>
    Public Realtime3 As Single
    Public Realtime4 As Single
    Public Realtime1 As Single
    ''' <summary>
    ''' A Byte status value, limited to 0 through 255 like the other Byte fields.
    ''' </summary>
    Public Realtime2_Status As Byte

End Class
