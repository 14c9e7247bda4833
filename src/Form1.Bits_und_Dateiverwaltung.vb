' Keeps the collective-selection bits and the operating-mode bits of the form in step with the
' parameter table, and opens, checks, closes and saves the data-set file. Each bit handler flips
' its entry in the Sammel or Modus array and mirrors it on its radio button.
' Bin_Werte_aktualisieren then repacks the arrays into SammelByte and ModusByte and writes them
' into rows 19 and 28 of ViewAusf. Opening a file goes from the menu handler through Datei_Laden
' to D_Datei_oeffnen, D_Detektieren and D_Datei_initialisieren. SaveDataPath, DSFile,
' DSFileVorlage and the S_Datei_geladen checkbox are the state these steps share, and the checkbox
' serves as the "file loaded" flag.
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '###############################################
    '#######################################################################################################################
    '############################################## BINÄR eingaben Bits ####################################################SUBs Bit-Eingabe##########
    '#######################################################################################################################
    '#######################################################################################################################

    Private Sub RB_Bin_sammel1_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel1.Click
        ' Each click flips the array entry and sets Checked to match, so the radio button works
        ' like a checkbox; the array, not the control, holds the state, and the control is only a
        ' mirror of it.
        If Sammel(1) = True Then
            Sammel(1) = False
            Me.RB_Bin_sammel1.Checked = False
        ElseIf Sammel(1) = False Then
            Sammel(1) = True
            Me.RB_Bin_sammel1.Checked = True
        End If
        ' The bytes are repacked before the refresh so that ViewAusf already holds the new value.
        ' The bit refresh runs only when both S_Geraet_geladen and S_Datei_geladen are ticked.
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If

    End Sub
    ''' <summary>
    ''' Same toggle-and-repack pattern as above, for Sammel(2), which becomes mask &amp;H4.
    ''' </summary>
    Private Sub RB_Bin_sammel2_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel2.Click
        If Sammel(2) = True Then
            Sammel(2) = False
            Me.RB_Bin_sammel2.Checked = False
        ElseIf Sammel(2) = False Then
            Sammel(2) = True
            Me.RB_Bin_sammel2.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Sammel(3), mask &amp;H8.
    ''' </summary>
    Private Sub RB_Bin_sammel3_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel3.Click
        If Sammel(3) = True Then
            Sammel(3) = False
            Me.RB_Bin_sammel3.Checked = False
        ElseIf Sammel(3) = False Then
            Sammel(3) = True
            Me.RB_Bin_sammel3.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Sammel(4), mask &amp;H10.
    ''' </summary>
    Private Sub RB_Bin_sammel4_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel4.Click
        If Sammel(4) = True Then
            Sammel(4) = False
            Me.RB_Bin_sammel4.Checked = False
        ElseIf Sammel(4) = False Then
            Sammel(4) = True
            Me.RB_Bin_sammel4.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Sammel(5), mask &amp;H20.
    ''' </summary>
    Private Sub RB_Bin_sammel5_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel5.Click
        If Sammel(5) = True Then
            Sammel(5) = False
            Me.RB_Bin_sammel5.Checked = False
        ElseIf Sammel(5) = False Then
            Sammel(5) = True
            Me.RB_Bin_sammel5.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Sammel(6), mask &amp;H40.
    ''' </summary>
    Private Sub RB_Bin_sammel6_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel6.Click
        If Sammel(6) = True Then
            Sammel(6) = False
            Me.RB_Bin_sammel6.Checked = False
        ElseIf Sammel(6) = False Then
            Sammel(6) = True
            Me.RB_Bin_sammel6.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Sammel(7), mask &amp;H80, the top bit of SammelByte.
    ''' </summary>
    Private Sub RB_Bin_sammel7_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_sammel7.Click
        If Sammel(7) = True Then
            Sammel(7) = False
            Me.RB_Bin_sammel7.Checked = False
        ElseIf Sammel(7) = False Then
            Sammel(7) = True
            Me.RB_Bin_sammel7.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub                                  '####
    ''' <summary>
    ''' The mode handlers use the same toggle pattern on the Modus array, whose four entries map to
    ''' bits 0 to 3 of ModusByte.
    ''' </summary>
    Private Sub RB_Bin_modus0_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_modus0.Click
        If Modus(0) = True Then
            Modus(0) = False
            Me.RB_Bin_modus0.Checked = False
        ElseIf Modus(0) = False Then
            Modus(0) = True
            Me.RB_Bin_modus0.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Modus(1), mask 2.
    ''' </summary>
    Private Sub RB_Bin_modus1_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_modus1.Click
        If Modus(1) = True Then
            Modus(1) = False
            Me.RB_Bin_modus1.Checked = False
        ElseIf Modus(1) = False Then
            Modus(1) = True
            Me.RB_Bin_modus1.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Modus(2), mask 4.
    ''' </summary>
    Private Sub RB_Bin_modus2_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_modus2.Click
        If Modus(2) = True Then
            Modus(2) = False
            Me.RB_Bin_modus2.Checked = False
        ElseIf Modus(2) = False Then
            Modus(2) = True
            Me.RB_Bin_modus2.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Modus(3), mask 8.
    ''' </summary>
    Private Sub RB_Bin_modus3_Clicked(sender As Object, e As EventArgs) Handles RB_Bin_modus3.Click
        If Modus(3) = True Then
            Modus(3) = False
            Me.RB_Bin_modus3.Checked = False
        ElseIf Modus(3) = False Then
            Modus(3) = True
            Me.RB_Bin_modus3.Checked = True
        End If
        Call Bin_Werte_aktualisieren()
        If Me.S_Geraet_geladen.Checked = True And Me.S_Datei_geladen.Checked = True Then
            Call P_WerteRefresh_Bits()
        End If
    End Sub
    '###############################################################################################################################################Sub Bit-Eingabe##########
    Public Sub Bin_Werte_aktualisieren()
        ' A set flag ORs in its bit, and a cleared flag ANDs with the inverted mask; every other
        ' bit is kept. For example, with SammelByte = &H05 and only Sammel(1) changed to True, the
        ' Or &H2 gives &H07. All eight bits are written, so SammelByte follows Sammel(0..7)
        ' completely.
        Try
            'Vorselektionen  Byte bearbeiten
            If Sammel(0) = True Then SammelByte = SammelByte Or &H1 Else SammelByte = SammelByte And &HFE
            If Sammel(1) = True Then SammelByte = SammelByte Or &H2 Else SammelByte = SammelByte And &HFD
            If Sammel(2) = True Then SammelByte = SammelByte Or &H4 Else SammelByte = SammelByte And &HFB
            If Sammel(3) = True Then SammelByte = SammelByte Or &H8 Else SammelByte = SammelByte And &HF7
            If Sammel(4) = True Then SammelByte = SammelByte Or &H10 Else SammelByte = SammelByte And &HEF
            If Sammel(5) = True Then SammelByte = SammelByte Or &H20 Else SammelByte = SammelByte And &HDF
            If Sammel(6) = True Then SammelByte = SammelByte Or &H40 Else SammelByte = SammelByte And &HBF
            If Sammel(7) = True Then SammelByte = SammelByte Or &H80 Else SammelByte = SammelByte And &H7F

            ' Row 19 of ViewAusf receives the collective byte. Indexing a row that does not exist
            ' throws, and the Catch below reports it.
            ViewAusf(19)("Wert") = SammelByte                   'in Parametertabelle schreiben
            'Betriebsarten    Byte bearbeiten                    von links nach rechts: bit0, bit1, bit2, bit3
            If Modus(0) = True Then ModusByte = ModusByte Or 1 Else ModusByte = ModusByte And &HFE
            ' Only bits 0 to 3 of ModusByte are written; bits 4 to 7 keep whatever value ModusByte
            ' already had.
            If Modus(1) = True Then ModusByte = ModusByte Or 2 Else ModusByte = ModusByte And &HFD
            If Modus(2) = True Then ModusByte = ModusByte Or 4 Else ModusByte = ModusByte And &HFB
            If Modus(3) = True Then ModusByte = ModusByte Or 8 Else ModusByte = ModusByte And &HF7

            ' Row 28 of ViewAusf receives the mode byte.
            ViewAusf(28)("Wert") = ModusByte                  'in Parametertabelle schreiben
        Catch ex As Exception
            ' The exception is only reported. If it occurs between the two writes, SammelByte can
            ' already be in the table while ModusByte is not.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub                                                        '####
    '#######################################################################################################################################    Bits
    '#############       Dateiverwaltung
    Private Sub Menue_Datei_Oeffnen_Click(sender As Object, e As EventArgs) Handles Menue_Datei_Oeffnen.Click
        Try
            ' A file that is already open is closed first. D_Datei_schliessen returns False when
            ' the user cancels the unsaved-changes prompt, and the open is then abandoned.
            If S_Datei_geladen.Checked Then
                If D_Datei_schliessen() = False Then Exit Sub
            End If
            OFD_OpenXMLFile.Dispose()
            ' FileName is emptied before the dialog is shown. If the user cancels, FileName stays
            ' empty, and that empty SaveDataPath is what tells Datei_Laden that nothing was
            ' chosen; the result of ShowDialog itself is not checked.
            OFD_OpenXMLFile.FileName = ""
            With OFD_OpenXMLFile
                .Title = "Datensatz aus JSC-Datei laden"
                .Filter = "JSC files (*.jsc)|*.jsc"
                .ShowDialog()
                SaveDataPath = .FileName

                ' On cancel, Path.GetFileName of an empty path is empty, so the text box is
                ' cleared.
                Me.TBDatei_D.Text = Path.GetFileName(SaveDataPath)

            End With

            ' Datei_Laden is called even after a cancel; it tests SaveDataPath itself.
            Call Datei_Laden()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub                                                        '####
    Private Sub Datei_Laden()                                                        '####
        Try
            ' Errors while clearing are ignored so that loading can go on. This clearing happens
            ' before the empty-path test, so a cancelled dialog still empties the datasets.
            Try                                                           ' clear the dataset (all tables)
                DSFile.Reset()
                DSFile.Tables(0).Clear()
                DSFileVorlage.Tables(0).Clear()
            Catch ex As Exception
            End Try

            If Not SaveDataPath = "" Then                                          ' User has selected and clicked OK

                ' The tab pages and the grid are enabled before the read succeeds, and a failed
                ' read below leaves them enabled.
                TP_Datei_Ausf.Enabled = True
                TP_Geraet.Enabled = True

                DGV_datei.Enabled = True
                If D_Datei_oeffnen() = False Then                         '(The Filename and DSfile are known here)
                    MsgBox("Datei kann nicht gelesen werden. Erwartet wurde eine paraTEC Datensatz-Datei.")
                    Exit Sub
                End If
                ' With no device connected or loaded, any readable file is accepted, even for an
                ' unknown device. Otherwise the else branch requires the file to match the device.
                If S_Geraet_connected.Checked = False And S_Geraet_geladen.Checked = False Then

                    ' D_Detektieren runs a second time below. That call repeats the device-list
                    ' scan and its log lines, and its result is used only to blank the device
                    ' label.
                    If D_Detektieren() = False Then MsgBox("Dateisatz ist von einem Gerät das nicht in der Geräteliste definiert ist. Mögliche Ursache: Datensatz wurde verändert oder diese Software muß aktualisiert werden. Der Datensatz wird aber trotzdem geladen.")
                    D_Datei_initialisieren()
                    S_Datei_geladen.Checked = True
                    If D_Detektieren() = False Then
                        LGeraet_D.Text = "-"
                    End If
                    ' Together with the next block, this lets every tab except TP_Datei_Ausf end
                    ' on TP_Datei after passing through TP_Geraet; if TP_Datei_Ausf is selected,
                    ' it stays selected.
                    If Not TC1.SelectedTab.Name = "TP_Datei_Ausf" Then                '!!!! notendiger workaround. irgend was bewirkt eine refresh auf Tb_Geraet sonst


                        TC1.SelectedTab = TP_Datei
                    End If
                    If TC1.SelectedTab.Name = "TP_Datei" Then                     '!!!! notendiger workaround. irgend was bewirkt eine refresh auf Tb_G
                        TC1.SelectedTab = TP_Geraet
                        TC1.SelectedTab = TP_Datei
                    End If
                Else         '!!! (zweiter Block nach der Geräteverbindung, f. Fall Datei kommt nach Verbindung)
                    Dim GL_gerät As Object                                   'Gerätename aus den Geräteeinstellungen
                    ' Builds the connected device's identifier in the same form that D_Detektieren
                    ' builds from the device list. For example, rows 1 to 3 holding "14", "07" and
                    ' "3" give "1407G3".
                    GL_gerät = ViewGeraet(1)("Wert") & ViewGeraet(2)("Wert") & "G" & ViewGeraet(3)("Wert")
                    If D_Detektieren() = True Then
                        ' The identifier and the parameter count are joined and then compared, so
                        ' a match needs both to agree. The inner test then tells a different
                        ' device apart from the same device with a different parameter count.
                        If Not ((project_D & D_Parameterzeilen) = (GL_gerät & G_Parameterzeilen)) Then
                            If Not (project_D = GL_gerät) Then
                                MsgBox("Datei-Datensatz ist von einem anderen Gerät (" & project_D & ", " & GL_GName & ") als das verbundene Gerät." & vbNewLine &
                                             "Der Datensatz wird nicht geladen. Um ihn zu bearbeiten starten sie die Applikation neu und öffnen nur den Datensatz.")
                            Else
                                MsgBox("Datei-Datensatz ist nicht kompatibel (Die Anzahl der Parameter im Gerät beträgt " & G_Parameterzeilen & ", die Zahl in der Datei beträgt " & D_Parameterzeilen & ")" & vbNewLine &
                                             "Der Datensatz wird nicht geladen. Um ihn zu bearbeiten starten sie die Applikation neu und öffnen nur den Datensatz.")
                            End If


                            ' On a mismatch the file is dropped: its rows are cleared, the grid is
                            ' disabled, the loaded flag is reset, the PPZ control is removed from
                            ' TP_Datei and the info labels are reset to "-".
                            OFD_OpenXMLFile.Dispose()
                            DSFile.Tables(0).Clear()
                            DGV_datei.Enabled = False
                            S_Datei_geladen.Checked = False
                            TP_Datei.Controls.Remove(PPZ)                                       '######
                            Me.TBDatei_D.Text = "-"
                            Me.LGeraet_D.Text = "-"
                            Me.LSWV_D.Text = "-"
                            Me.LPV_D.Text = "-"
                            Me.LProject_D.Text = "-"
                            Me.LKommentar_D.Text = "-"


                        Else
                            ' On a match the file is initialised and marked loaded, and the load
                            ' is logged to TB_Log and to the application log. Of the paths shown,
                            ' only this one enables the write-to-device menu item.
                            D_Datei_initialisieren()
                            S_Datei_geladen.Checked = True
                            TB_Log.Text = "Datensatz " & SaveDataPath & " erfolgreich geladen" & vbNewLine & TB_Log.Text
                            My.Application.Log.WriteEntry(Date.Now.ToString & " Datensatz " & SaveDataPath & " erfolgreich geladen")
                            ' Gets the file view and its parameter count from D_Parameterzeilen.
                            P_Grenzwert_Check(ViewFile, D_Parameterzeilen)
                            Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Enabled = True
                            ' The same tab-switching sequence as in the branch without a device.
                            If Not TC1.SelectedTab.Name = "TP_Datei_Ausf" Then                '!!!! notendiger workaround. irgend was bewirkt eine refresh auf Tb_Geraet sonst
                                TC1.SelectedTab = TP_Datei
                            End If
                            If TC1.SelectedTab.Name = "TP_Datei" Then                     '!!!! notendiger workaround. irgend was bewirkt eine refresh auf Tb_G
                                TC1.SelectedTab = TP_Geraet
                                TC1.SelectedTab = TP_Datei
                            End If
                        End If
                    End If
                End If
            End If                                                  ' Nothing has been selected in the OpenFileDialog

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns an Object holding a Boolean. Each device-list row is read in
    ''' order, with one log line per row. The scan stops at the first row whose identifier and
    ''' parameter count match the file. With an empty list it returns False at once.
    ''' </summary>
    Function D_Detektieren()
        For gz = 0 To Me.V_GeraeteListe.Table.Rows.Count - 1      'herausfinden welches Gerät
            Call GL_1Zeile_lesen(gz)
            Me.TB_Log.Text = "Versuch die Datei " & SaveDataPath & " zu öffnen. Lesen der Geraeteliste gestartet mit " & GL_GName & "(" & GL_TechnName & ")" & vbNewLine & TB_Log.Text
            My.Application.Log.WriteEntry(Date.Now.ToString & " Versuch die Datei " & SaveDataPath & " zu öffnen. Lesen der Geraeteliste gestartet mit " & GL_GName & "(" & GL_TechnName & ")")
            Dim GL_gerät As Object                                   'Gerätename aus den Geräteeinstellungen
            GL_gerät = GL_projekt_j & GL_projekt_kw & "G" & GL_projekt_z
            ' For example, GL_gerät "1407G3" with GL_anz_para 120 gives "1407G3120", which must
            ' equal project_D joined with D_Parameterzeilen.
            If (GL_gerät & GL_anz_para) = (project_D & D_Parameterzeilen) Then

                Return True   'Gerät gefunden

            End If
        Next
        Return False      'Kein Gerät in der Geräteliste im Datensatz gefunden
    End Function

    ''' <summary>
    ''' Returns no value and is called only as a statement. D_param_init runs first so that both
    ''' datasets are adapted before the row-0 comparison and the displays are built.
    ''' </summary>
    Private Function D_Datei_initialisieren()

        Me.TB_Log.Text = "Datei für Gerät " & GL_GName & "(" & GL_TechnName & ") geöffnet" & vbNewLine & TB_Log.Text
        My.Application.Log.WriteEntry(Date.Now.ToString & " Datei für Gerät " & GL_GName & "(" & GL_TechnName & ") geöffnet")

        Call D_param_init()                                            'die beiden DS denen der Geräteauswahl anpassen

        ' A mismatch only warns and loading continues. The message treats the value in row 0 as
        ' the parameter count.
        If Not ViewFile(0)("Wert") = V_FileVorlage(0)("Wert") Then MsgBox("Parameterzahl in Zeile 1 (" & ViewFile(0)("Wert") & ") im Datensatz ist unterschiedlich zur Gerätevorlage (" & V_FileVorlage(0)("Wert") & ")")
        Call NUDs_MinMax_zurücksetzen()
        ' G_Parameter_ausfuehrlich always works on ViewFile. RB_VFV only decides whether the
        ' labels and the display come from the template or from the file.
        Call G_Parameter_ausfuehrlich(ViewFile)
        If RB_VFV.Checked = True Then
            Call Parameterlabel_aktualisieren(V_FileVorlage)                '2014-02-07
            Call Parameteranzeige_init(V_FileVorlage)
        Else
            Call Parameterlabel_aktualisieren(ViewFile)
            Call Parameteranzeige_init(ViewFile)
        End If


    End Function

    ''' <summary>
    ''' Copies Wert, Wmin and Wmax row by row for as many rows as the template has, so ViewFile
    ''' needs at least that many rows. AcceptChanges afterwards marks the template as unchanged.
    ''' </summary>
    Function D_VFV_Merge_mit_ViewFile()
        Dim para As Integer
        For para = 0 To (V_FileVorlage.Count - 1)               'solange wie die rows der Parametertabelle
            V_FileVorlage(para)("Wert") = ViewFile(para)("Wert")
            V_FileVorlage(para)("Wmin") = ViewFile(para)("Wmin")
            V_FileVorlage(para)("Wmax") = ViewFile(para)("Wmax")

        Next
        DSFileVorlage.AcceptChanges()
    End Function

    Private Sub Menue_Datei_Schliessen_Click(sender As Object, e As EventArgs) Handles Menue_Datei_Schliessen.Click
        Call D_Datei_schliessen()
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels and True once the tables are cleared. The Close menu
    ''' handler ignores the result.
    ''' </summary>
    Function D_Datei_schliessen()
        If D_Veraenderte_Daten_Abfrage_Abbruch() = True Then Return False    'wenn abgebrochen dann zurücksrung
        OFD_OpenXMLFile.Dispose()
        ' Clear removes the rows but keeps the table, so the grid stays bound to it.
        DSFile.Tables(0).Clear()                            'dSet datasource of DGV
        DSFileVorlage.Tables(0).Clear()                     'Tabelle referenziert bleibt aber so geAendert
        S_Datei_geladen.Checked = False
        Return True
    End Function

    Private Function D_Veraenderte_Daten_Abfrage_Abbruch()                                                ' ABfrage bei Veraenderungen
        ' Only rows in the Modified state trigger the prompt; added or deleted rows alone do not.
        If DSFile.HasChanges(DataRowState.Modified) Then

            Select Case D_DataChanged.ShowDialog()
                Case DialogResult.OK
                    ' OK saves to the path the file was opened from, including its schema, and
                    ' then allows the close. No discards the changes, and Cancel returns True to
                    ' stop the close.
                    DSFile.WriteXml(SaveDataPath, XmlWriteMode.WriteSchema)
                    Return False
                Case DialogResult.No
                    Return False
                Case DialogResult.Cancel
                    Return True
            End Select
        Else
            Return False
        End If


    End Function

    Private Sub Menue_Datei_DatensatzSpeichern_Click(sender As Object, e As EventArgs) Handles Menue_Datei_DatensatzSpeichern.Click

        ' Writes to the path from the last open without asking. AcceptChanges runs afterwards, so
        ' rows are marked unchanged only once the write has not thrown, and a later close will
        ' then not prompt.
        DSFile.WriteXml(SaveDataPath, XmlWriteMode.WriteSchema)
        DSFileVorlage.AcceptChanges()                         'ViewFilevorlage geändert !!!
        DSFile.AcceptChanges()
        Me.TB_Log.Text = "Datensatz " & SaveDataPath & " erfolgreich gespeichert" & vbNewLine & TB_Log.Text
        My.Application.Log.WriteEntry(Date.Now.ToString & " Datensatz " & SaveDataPath & " erfolgreich gespeichert")
    End Sub

    Private Sub Menue_Datei_DateidatensatzSpeichernUnter_Click(sender As Object, e As EventArgs) Handles Menue_Datei_DateidatensatzSpeichernUnter.Click

        ' Unlike the plain save above, nothing here writes or accepts changes directly;
        ' DateidatensatzSpeichernUnter does all of that work.
        Call DateidatensatzSpeichernUnter(True)
    End Sub

End Class
