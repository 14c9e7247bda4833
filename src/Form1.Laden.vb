' Prepares the main form when it loads and fills the parameter displays from an XML template.
' Form1_Load sets the title and menu colours for the build variant and points the template and
' device-list paths at the per-user data folder. It then searches COM ports, restores the last
' used port, and sets up logging and tooltips. It hides tabs, starts the cyclic query, opens a
' file given on the command line and shows the mail menu items only if the mail check passes.
' G_param_init reads the template into DSGeraet, keys it on ID and binds views and grid, then
' calls Parameteranzeige_init, which shows or hides controls by button text and by the "na"
' parameter names.
Imports System.ComponentModel
Imports System.Management
Imports System.IO.Ports

Partial Public Class Form1
    Inherits Form


#Region "Deklarationen"

    ''' <summary>
    ''' Shared, so every Form1 instance sees the same value.
    ''' </summary>
    Private Shared Property SmtpMail As Object
#End Region

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        defaultGeraetelistePfad = "Geraeteliste.xml"

        ' ProgVersion selects the window title, and for one variant also the icon and menu
        ' colours; any other value only shows a message box and loading goes on with the designer
        ' title.
        Select Case ProgVersion
            Case "Zallanex"
                Me.Text = "renriTra"
            Case "Lorvelio"
                Me.Text = "renriTra"
            Case "Valdalio"
                Me.Text = "MB Cap Intra"
                icon1 = New Icon(Application.StartupPath & "\MB Cap Ultra Control.ico")
                Me.Icon = icon1
                Me.MenuStrip1.BackColor = Color.Green
                Me.Datei_ToolStripMenuItem.ForeColor = Color.GhostWhite
                Me.Geraet_ToolStripMenuItem.ForeColor = Color.GhostWhite
                Me.Menue_Level_Change.ForeColor = Color.GhostWhite
                Me.ToolsToolStripMenuItem.ForeColor = Color.GhostWhite
                Me.HilfeToolStripMenuItem.ForeColor = Color.GhostWhite

            Case Else
                MsgBox("Error ProgVersion auswählen")
        End Select

        ' Detached while the port list is filled and the saved port is written to CB_Com.Text, so
        ' those changes do not raise the handler; it is attached again near the end of the load.
        RemoveHandler CB_Com.SelectedIndexChanged, AddressOf CB_Com_SelectedIndexChanged

        HasCreated = False

        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        ' The trailing backslash matters because file names are appended directly to
        ' VorlagenFolder here and in both template loaders.
        VorlagenFolder = Application.LocalUserAppDataPath + "\Data\"
        GeraetelistePfad = VorlagenFolder & defaultGeraetelistePfad

        P_Komtest.Enabled = False
        CB_Komtest.Enabled = False

        GeraeteListe_init()
        DroppDown = False
        Com_SucheCOMs(DroppDown, False)

        ' The last used port is put both in the combo box and on the serial port, so a connect can
        ' use it without the user choosing again.
        Me.CB_Com.Text = My.Settings.COM_Port_letzter
        Me.SP.PortName = My.Settings.COM_Port_letzter
        ''----------Button "Verbinden" vorbereiten
        BConnect.Select()
        ''----------Log Eintrag
        TB_Log.Text = "PIC-Com erfolgreich gestartet" & vbCrLf

        ' The log goes next to the executable; the size string is converted to the numeric limit
        ' of 10,000,000 bytes.
        My.Application.Log.DefaultFileLogWriter.Location = Logging.LogFileLocation.ExecutableDirectory
        My.Application.Log.DefaultFileLogWriter.MaxFileSize = "10000000"

        My.Application.Log.WriteEntry(DateTime.Now.ToString + " PIC-Com erfolgreich gestartet von " + My.User.Name)
        My.Application.Log.WriteEntry(DateTime.Now.ToString + " Geräteparametervorlage Brimedex-Parameter_leere_Vorlage_1.0.xml erfolgreich geladen")


        ''-------- Tooltips definieren
        TT_Sammel.SetToolTip(Me.P_Sammel0, "               ")
        TT_Modus.SetToolTip(Me.P_Modus0, "               ")
        TT_TB_Wert.SetToolTip(Me.TB_I12, "          ")
        TT_COM_SucheCOM.IsBalloon = True
        TT_COM_SucheCOM.AutoPopDelay = 15000
        TT_COM_SucheCOM.SetToolTip(Me.BComCheck, "Alle COM-Ports neu detektieren")

        ''--------NUD_Umschalt_auf_Gross
        NUD_Umschalt_auf_Gross(False)

        ' These tabs and PPZ are taken off at startup, so only the remaining tabs are visible
        ' after loading.
        TP_Geraet.Controls.Remove(PPZ)
        TC1.TabPages.Remove(TP_Geraet_Ausf)
        TC1.TabPages.Remove(TP_Datei_Ausf)
        TC1.TabPages.Remove(TP_Komm1)
        TC1.TabPages.Remove(TP_Komm2)
        TC1.TabPages.Remove(TP_Realtime)

        AddHandler CB_Com.SelectedIndexChanged, AddressOf CB_Com_SelectedIndexChanged
        G_Zyklische_Abfrage()

        ''-------- Datei Öffnen in Arguments



        Dim arguments As String() = System.Environment.GetCommandLineArgs()
        ' Element 0 of GetCommandLineArgs is the program itself, so a longer array means a file
        ' was passed, e.g. by opening a file with the program; only the first argument is used.
        If Not arguments.Length = 1 Then

            ' SaveDataPath is set before Datei_Laden runs.
            SaveDataPath = System.IO.Path.GetFullPath(arguments(1))

            ''----- tbox mit Dateiname füllen 
            TBDatei_D.Text = System.IO.Path.GetFileName(arguments(1))

            Datei_Laden()

        End If

        ' The two send menu items are visible exactly when MailsystemCheck returns True.
        If MailsystemCheck() Then
            Me.Menue_Datei_Senden.Visible = True
            Me.Menue_GDaten_Senden.Visible = True
        Else
            Me.Menue_Datei_Senden.Visible = False
            Me.Menue_GDaten_Senden.Visible = False
        End If

        ' The spin box holds seconds and Interval takes milliseconds, so 5 gives 5000.
        myTimer.Interval = NUD_timerupdate.Value * 1000

    End Sub

    ''' <summary>
    ''' Reset clears both tables and schema, so loading a template never merges with the previous
    ''' one; the schema is read before the data so the columns get their declared types.
    ''' </summary>
    Private Sub D_param_init()
        Try
            ''Vorlagentabelle
            VorlagenPfad = VorlagenFolder & GL_GVorlagenname
            DSFileVorlage.Reset()
            DSFileVorlage.ReadXmlSchema(VorlagenPfad)
            DSFileVorlage.ReadXml(VorlagenPfad)
            V_FileVorlage.Table = DSFileVorlage.Tables(0)
            V_FileVorlage.Sort = "ID"
            V_FileVorlage.RowStateFilter = DataViewRowState.CurrentRows
            ' The file grid shows DSFile, not the template just loaded.
            DGV_datei.DataSource = DSFile.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub G_param_init()
        Try
            ''Vorlagentabelle
            VorlagenPfad = VorlagenFolder & GL_GVorlagenname
            DSGeraet.Reset()
            DSGeraet.ReadXmlSchema(VorlagenPfad)
            DSGeraet.ReadXml(VorlagenPfad)
            ' The template's own constraints are replaced by a primary key on ID; duplicate IDs
            ' make Add throw, and the Catch shows that message.
            DSGeraet.Tables(0).Constraints.Clear()
            DSGeraet.Tables(0).Constraints.Add("key1", DSGeraet.Tables(0).Columns("ID"), True)
            ''Geräteübersicht
            TP_Geraet_Ausf.Enabled = True
            ViewGeraet.Table = DSGeraet.Tables(0)
            ' When a loaded file is to be shown, the view is switched to the file's table, so
            ' labels and displays below come from the file rather than the template.
            If (RB_ViewFile.Checked = True) And (S_Datei_geladen.Checked = True) Then 'wenn geladene Datei angezeigt werden soll, nur gefilterte View
                ViewGeraet.Table = DSFile.Tables(0)
            End If
            ' Sorting by ID fixes row positions, which Parameteranzeige_init relies on when it
            ' indexes rows by number.
            ViewGeraet.Sort = "ID"
            ViewGeraet.RowStateFilter = DataViewRowState.CurrentRows
            ' The grid gets a view of its own: the lookups filter ViewGeraet for single rows, and
            ' each filter change would rebuild the grid's rows under a cell being edited.
            DGV_geraet.DataSource = New DataView(ViewGeraet.Table, "", "ID", DataViewRowState.CurrentRows)
            'Parameterlabels einsortieren
            Parameterlabel_aktualisieren(Me.ViewGeraet)

            Parameteranzeige_init(ViewGeraet)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a group or mode button and its panel only when the button has text. v must hold at
    ''' least 33 rows, since rows are read by position; a shorter view throws, and G_param_init
    ''' catches it.
    ''' </summary>
    Private Sub Parameteranzeige_init(v As DataView)

        If (Not RB_Bin_sammel3.Text = "") Then
            'vorhanden
            Me.RB_Bin_sammel3.Visible = True
            Me.P_Sammel3.Visible = True
        Else
            Me.RB_Bin_sammel3.Visible = False
            Me.P_Sammel3.Visible = False
        End If

        If (Not RB_Bin_sammel4.Text = "") Then
            'vorhanden
            Me.RB_Bin_sammel4.Visible = True
            Me.P_Sammel4.Visible = True
        Else
            Me.RB_Bin_sammel4.Visible = False
            Me.P_Sammel4.Visible = False
        End If

        If (Not RB_Bin_sammel5.Text = "") Then
            'vorhanden
            Me.RB_Bin_sammel5.Visible = True
            Me.P_Sammel5.Visible = True
        Else
            Me.RB_Bin_sammel5.Visible = False
            Me.P_Sammel5.Visible = False
        End If

        If (Not RB_Bin_sammel6.Text = "") Then
            'vorhanden
            Me.RB_Bin_sammel6.Visible = True
            Me.P_Sammel6.Visible = True
        Else
            Me.RB_Bin_sammel6.Visible = False
            Me.P_Sammel6.Visible = False
        End If

        If (Not RB_Bin_sammel7.Text = "") Then
            'vorhanden
            Me.RB_Bin_sammel7.Visible = True
            Me.P_Sammel7.Visible = True
        Else
            Me.RB_Bin_sammel7.Visible = False
            Me.P_Sammel7.Visible = False
        End If

        If (Not RB_Bin_modus2.Text = "") Then
            'vorhanden
            Me.RB_Bin_modus2.Visible = True
            Me.P_Modus2.Visible = True
        Else
            Me.RB_Bin_modus2.Visible = False
            Me.P_Modus2.Visible = False
        End If

        If (Not RB_Bin_modus3.Text = "") Then
            'vorhanden
            Me.RB_Bin_modus3.Visible = True
            Me.P_Modus3.Visible = True
        Else
            Me.RB_Bin_modus3.Visible = False
            Me.P_Modus3.Visible = False
        End If


        ' v(27) is the row at position 27 of the sorted view, not necessarily the row whose ID is
        ' 27; a name of "na" hides its label, text box and spin box.
        If (v(27).Item("Para_Name") = "na") Then
            L_I27.Visible = False
            TB_I27.Visible = False
            NUD_I27.Visible = False
        Else
            L_I27.Visible = True
            TB_I27.Visible = True
            NUD_I27.Visible = True
        End If

        ' Position 28 is not checked here, so its controls keep their current visibility.
        If (v(29).Item("Para_Name") = "na") Then
            L_I29.Visible = False
            TB_I29.Visible = False
            NUD_I29.Visible = False
        Else
            L_I29.Visible = True
            TB_I29.Visible = True
            NUD_I29.Visible = True
        End If
        If (v(30).Item("Para_Name") = "na") Then
            L_I30.Visible = False
            TB_I30.Visible = False
            NUD_I30.Visible = False
        Else
            L_I30.Visible = True
            TB_I30.Visible = True
            NUD_I30.Visible = True
        End If
        If (v(31).Item("Para_Name") = "na") Then
            L_I31.Visible = False
            TB_I31.Visible = False
            NUD_I31.Visible = False
        Else
            L_I31.Visible = True
            TB_I31.Visible = True
            NUD_I31.Visible = True
        End If
        If (v(32).Item("Para_Name") = "na") Then
            L_I32.Visible = False
            TB_I32.Visible = False
            NUD_I32.Visible = False
        Else
            L_I32.Visible = True
            TB_I32.Visible = True
            NUD_I32.Visible = True
        End If
    End Sub

#Region "Designer Code"

#End Region

 End Class
