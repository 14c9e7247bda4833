' Saves the file and device parameter sets, exports a view as tab-separated text, and handles the
' main form's menus, grids, serial test and tab switching. Both save functions first build a
' default name from fixed rows of their dataset, then either let the user pick a target in the
' shared save dialog or write into a temp folder and return that path for mailing. Closing runs
' both change queries, and either one can keep the form open. The user-level menu items behave
' like one single-choice group, and a login dialog guards the higher levels. Grid edits trigger
' the limit check and a refresh of the derived values, and switching tabs moves one shared panel
' to the active tab.
Option Explicit On
Imports System
Imports System.IO.Ports
Imports System.Data

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With OpenFileDialog True, the user picks a target and the function returns the dialog's
    ''' FileName, whether or not anything was written. With False, no dialog appears and it returns
    ''' the path of a copy written to c:\temp.
    ''' </summary>
    Public Function DateidatensatzSpeichernUnter(ByRef OpenFileDialog As Boolean) As String

        Dim DRow As DataRow
        Dim Dateiname = ""

        '' Dateinamen hinzufügen
        DRow = DSFile.Tables(0).Rows(1)
        ' The name is built from the "Wert" column of rows 1, 2, 3 and 8 to 11, each formatted by
        ' CStr2, with "G", "B" and "_" as separators. For example, row values 5, 3, 2, 1, 10, 4,
        ' 20 give "0503G02B01_100420". A value outside 0–255 fails the conversion to Byte and
        ' throws here, before any dialog opens.
        Dateiname = CStr2(DRow.Item("Wert"))
        DRow = DSFile.Tables(0).Rows(2)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "G"
        DRow = DSFile.Tables(0).Rows(3)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "B"
        DRow = DSFile.Tables(0).Rows(8)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "_"
        DRow = DSFile.Tables(0).Rows(9)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))
        DRow = DSFile.Tables(0).Rows(10)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))
        DRow = DSFile.Tables(0).Rows(11)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))

        If OpenFileDialog = True Then
            Try
                With CFD_SaveXMLFile
                    .Title = "Datensatz als XML-Dokument speichern"
                    .Filter = "JSC files (*.jsc)|*.jsc|All files (*.*)|*.*"
                    .FileName = Dateiname & ".jsc"
                    Dim fd As System.Windows.Forms.DialogResult
                    fd = CFD_SaveXMLFile.ShowDialog()
                    Dateiname = .FileName

                    ' Nothing is written when the dialog is cancelled or when the chosen name is
                    ' empty.
                    If Dateiname <> "" And fd <> Windows.Forms.DialogResult.Cancel Then
                        ' The schema is written with the data, so the file can be read back with
                        ' its column types.
                        DSFile.WriteXml(Dateiname, XmlWriteMode.WriteSchema)
                        TB_Log.Text = "Datensatz " & Dateiname & " erfolgreich gespeichert" & vbNewLine & TB_Log.Text
                        My.Application.Log.WriteEntry(DateTime.Now.ToString & " Datensatz " & Dateiname & " erfolgreich gespeichert")
                        '' Das Accept ist hier wichtig, damit man sie nachher nicht zum speichern angeboten wird
                        DSFileVorlage.AcceptChanges()
                        ' Both sets are marked unchanged only after the write, so the closing query
                        ' no longer offers them for saving.
                        DSFile.AcceptChanges()
                    End If
                End With
            Catch ex As Exception
                ' A failed write is only reported; the caller still receives the chosen file name.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
            ' The name is returned even when the dialog was cancelled. Only the dialog branch
            ' marks the datasets as unchanged; the mail branch leaves their change state as it is.
            Return Dateiname
        Else
            '' Wird nur des Mails wegen abgewickelt.
            If Not IO.Directory.Exists("c:\temp") Then
                IO.Directory.CreateDirectory("c:\temp")
            End If

            '' Gleichen Dateiname löschen
            Dim Pfad_Name As String
            ' The fixed folder and the "-Mail" suffix give every mail copy of the same parameter
            ' set the same path.
            Pfad_Name = "c:\temp\" & Dateiname & "-Mail.jsc"

            ' File.Delete does not throw when the file is absent, so the first mail copy needs no
            ' existence check.
            IO.File.Delete(Pfad_Name)
            '' Dann rausschreiben
            DSFile.WriteXml(Pfad_Name, XmlWriteMode.WriteSchema)
            '' Sozusagen durchreichen
            Return Pfad_Name
        End If

    End Function

    Private Sub Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Click
        GDatensatzSpeichernUnter(True)
    End Sub

    ''' <summary>
    ''' Builds the default name from the device dataset using the same row scheme as the file save
    ''' above. Unlike that function, it does not call AcceptChanges after writing, so a later
    ''' closing query still sees the device changes.
    ''' </summary>
    Public Function GDatensatzSpeichernUnter(ByRef OpenFileDialog As Boolean) As String
        Dim DRow As DataRow
        Dim Dateiname = ""
        '' Dateinamen hinzufügen
        DRow = DSGeraet.Tables(0).Rows(1)
        ' The same rows and separators as in DateidatensatzSpeichernUnter, taken from DSGeraet.
        Dateiname = CStr2(DRow.Item("Wert"))
        DRow = DSGeraet.Tables(0).Rows(2)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "G"
        DRow = DSGeraet.Tables(0).Rows(3)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "B"
        DRow = DSGeraet.Tables(0).Rows(8)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert")) & "_"
        DRow = DSGeraet.Tables(0).Rows(9)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))
        DRow = DSGeraet.Tables(0).Rows(10)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))
        DRow = DSGeraet.Tables(0).Rows(11)
        Dateiname = Dateiname & CStr2(DRow.Item("Wert"))


        If OpenFileDialog = True Then
            Try
                With CFD_SaveXMLFile
                    .Title = "Datensatz als XML-Dokument speichern"
                    .Filter = "JSC files (*.jsc)|*.jsc|All files (*.*)|*.*"
                    .FileName = Dateiname & ".jsc"
                    Dim fd As System.Windows.Forms.DialogResult
                    fd = CFD_SaveXMLFile.ShowDialog()
                    Dateiname = .FileName
                    ' As above, a cancelled dialog or an empty name skips the write.
                    If Dateiname <> "" And fd <> Windows.Forms.DialogResult.Cancel Then
                        DSGeraet.WriteXml(Dateiname, XmlWriteMode.WriteSchema)
                    End If
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
            Return Dateiname
        Else
            '' Wird nur des Mails wegen abgewickelt.
            If Not IO.Directory.Exists("c:\temp") Then
                IO.Directory.CreateDirectory("c:\temp")
            End If

            '' Gleichen Dateiname löschen
            Dim Pfad_Name As String
            ' The mail copy of the device data uses the same c:\temp path pattern as the file
            ' data, so the two overwrite each other when their name rows are equal.
            Pfad_Name = "c:\temp\" & Dateiname & "-Mail.jsc"

            IO.File.Delete(Pfad_Name)
            '' Dann rausschreiben
            DSGeraet.WriteXml(Pfad_Name, XmlWriteMode.WriteSchema)
            '' Sozusagen durchreichen
            Return Pfad_Name
        End If

    End Function




    ''' <summary>
    ''' Writes the rows of the given view as tab-separated text with a header line, after the user
    ''' picks a target.
    ''' </summary>
    Public Function DatensatzExportTsv(ByRef OpenFileDialog As Boolean, ByVal v As DataView) As String
        Try
            Dim Dateiname = ""
            '' Dateinamen hinzufügen
            Dateiname = v(1).Item("Wert")
            Dateiname = Dateiname & v(2).Item("Wert") & "G"
            Dateiname = Dateiname & v(3).Item("Wert") & "B"
            Dateiname = Dateiname & v(8).Item("Wert") & "_"
            Dateiname = Dateiname & v(9).Item("Wert")
            Dateiname = Dateiname & v(10).Item("Wert")
            Dateiname = Dateiname & v(11).Item("Wert")

            With CFD_SaveXMLFile
                .Title = "Datensatz als XML-Dokument speichern"
                ' The filter text says CSV, but the file is tab-separated, as the vbTab joins
                ' below show.
                .Filter = "CSV files (*.tsv)|*.tsv|All files (*.*)|*.*"
                .FileName = Dateiname & ".tsv"
                Dim fd As System.Windows.Forms.DialogResult
                fd = CFD_SaveXMLFile.ShowDialog()
                Dateiname = .FileName
                If Dateiname <> "" And fd <> Windows.Forms.DialogResult.Cancel Then
                    Using Schreiber As New System.IO.StreamWriter(Dateiname, False)
                        ' The header lists nine columns in the same order as the data line below.
                        ' The last header, "Level", is filled from the column "L".
                        Dim Zeile = "ID" & vbTab & "Para_Name_techn" & vbTab & "Wert" & vbTab & "Wmin" & vbTab & "Wmax" & vbTab & "Art" & vbTab & "Umrechnungsfaktor" & vbTab & "Kommentar_techn" & vbTab & "Level"
                        Schreiber.WriteLine(Zeile)
                        ' The loop count comes from the view's underlying table, while the rows
                        ' are read through the view.
                        For i As Integer = 0 To v.Table.Rows.Count - 1
                            Dim Datenzeile As String = v.Item(i).Item("ID") & vbTab & v.Item(i).Item("Para_Name_techn") & vbTab & v.Item(i).Item("Wert") & vbTab _
                            & v.Item(i).Item("Wmin") & vbTab & v.Item(i).Item("Wmax") & vbTab & v.Item(i).Item("Art") & vbTab _
                             & v.Item(i).Item("Umrechnungsfaktor") & vbTab & v.Item(i).Item("Kommentar_techn") & vbTab & v.Item(i).Item("L")
                            Schreiber.WriteLine(Datenzeile)
                        Next
                    End Using
                End If
            End With

            ' When a name was chosen, the returned path is the written file. When an exception
            ' occurs, the message is shown and the function ends without a Return, so it yields
            ' Nothing.
            Return Dateiname
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    Private Sub Menue_Dat_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Dat_Beenden.Click

        App_Schliessen()

    End Sub

    ''' <summary>
    ''' The settings are saved before Close. They stay saved even if the Closing handler then
    ''' cancels the close.
    ''' </summary>
    Public Sub App_Schliessen()
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only rows in the Modified state count as changes; added or deleted rows don't trigger the
    ''' query. The result is kept in the field G_Sicherung_Abbrechen, which is also returned.
    ''' </summary>
    Private Function G_Veraenderte_Daten_Abfrage_Abbruch()
        '' Wenn Daten geändert wurden
        If DSGeraet.HasChanges(DataRowState.Modified) Then
            '' ruf die Abfrage auf 12.7.09
            If S_Geraet_connected.Checked = False Then
                ' Only a warning: the data can't be written to a disconnected device, so the user
                ' is told to cancel and save to a file instead.
                MsgBox("Es wurden Gerätedaten verändert. Aber die Geräteverbindung wurde getrennt." & vbNewLine _
                    & "Um die geänderten Daten zu sichern müssen Sie zunächst abbrechen und dann die Daten als Datei sichern")
            End If
            '' Kommt beim Schliessen und laden einer vorlage und neuer Parameter
            Select Case G_DataChanged.ShowDialog()
                ' Cancel in the query dialog asks the caller to stop closing or loading.
                Case Windows.Forms.DialogResult.Cancel
                    G_Sicherung_Abbrechen = True
                ' OK writes the changes to the device before the caller continues.
                Case Windows.Forms.DialogResult.OK
                    '' Schreibe Daten in Gerät geschrieben
                    G_Schreiben()
                    G_Sicherung_Abbrechen = False
                Case Windows.Forms.DialogResult.No
                    G_Sicherung_Abbrechen = False
            End Select
        Else
            G_Sicherung_Abbrechen = False
        End If
        ' A dialog result other than Cancel, OK or No leaves the field at its previous value.
        Return G_Sicherung_Abbrechen
    End Function


    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        '' Fall D_Abbruch = true Datei nicht mehr haben will, aber Gerät will, dann Sicherung abbrechen, also auch schliessen abbrechen = e.cancel = true
        Dim c1, c2 As Boolean
        ' Both queries are called in turn, so the user may see two dialogs. The form stays open if
        ' either one asks to cancel.
        If D_Veraenderte_Daten_Abfrage_Abbruch() = False Then c1 = False Else c1 = True
        If G_Veraenderte_Daten_Abfrage_Abbruch() = False Then c2 = False Else c2 = True
        If c1 Or c2 Then e.Cancel = True Else e.Cancel = False
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when wired elsewhere.
    ''' </summary>
    Private Sub Menue_Datei_LeereVorlageLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DateiNameTmp = ""
        Try
            ' The name is cleared first, so a cancelled dialog leaves DateiNameTmp empty and the
            ' reload below is skipped.
            OFD_Vorlageoeffnen.FileName = ""
            OFD_Vorlageoeffnen.Dispose()
            With OFD_Vorlageoeffnen
                .Title = "Vorlage aus XML-Datei laden"
                .Filter = "JSC files (*.jsc)|*.jsc|All files (*.*)|*.*"
                .ShowDialog()
                DateiNameTmp = .FileName
            End With
            Try
                ' A failure while disposing is only shown as a message; loading goes on after it.
                DSGeraet.Dispose()
                DSGeraet.Tables(0).Dispose()
            Catch ex As Exception
                MsgBox("Clear geht nicht")
            End Try
            If DateiNameTmp <> "" Then
                ' VorlagenPfad must be set before G_param_init, which loads the parameters from
                ' it.
                VorlagenPfad = DateiNameTmp
                G_param_init()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    Private Sub Help_Ueber_Menue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help_Ueber_Menue.Click
        AboutBox1.Show()
    End Sub

    Private Sub DGV_geraet_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV_geraet.CellBeginEdit
        ' The loop matches at most one index, so it warns once for rows 0–7. It doesn't set
        ' e.Cancel, so the edit still goes ahead.
        For i As Integer = 0 To 7
            If DGV_geraet.CurrentCell.RowIndex = i Then
                MsgBox("Die Werte ID = 0 - 7 im Gerät sind Read-Only")
            End If
        Next
    End Sub

    ''' <summary>
    ''' After every cell change in the device grid, the values are checked against their limits, the
    ''' derived values are refilled and the version display is renewed from the cache.
    ''' </summary>
    Private Sub DGV_geraet_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_geraet.CellValueChanged
        P_Grenzwert_Check(ViewGeraet, G_Parameterzeilen)
        P_WerteFuellen(G_Parameterzeilen)
        G_Version_aus_Cache()
    End Sub

    Private Sub DGV_datei_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV_datei.CellBeginEdit
        For i As Integer = 0 To 7
            If DGV_datei.CurrentCell.RowIndex = i Then
                MsgBox("Die Werte ID = 0 - 7 sollten hier nicht verändert werden, sie sind im Gerät Read-Only")
            End If
        Next
    End Sub

    ''' <summary>
    ''' The same refresh chain for the file grid, using the file view and the file's parameter rows,
    ''' with the version read from the file.
    ''' </summary>
    Private Sub DGV_datei_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_datei.CellValueChanged
        P_Grenzwert_Check(V_FileVorlage, D_Parameterzeilen)
        P_WerteFuellen(D_Parameterzeilen)
        D_Version_Lesen()
    End Sub

    Private Sub B_Testsenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Testsenden.Click
        ' Sends the spin box value as one character, then waits 200 ms so the device's answer can
        ' reach the input buffer.
        SP.Write(Chr(NUD_TestSenden.Value))
        D2XX_Unit_NET.Sleep(200)
        If SP.BytesToRead > 0 Then
            ' Only one received byte is shown, newest at the top of the log; any further bytes
            ' stay in the buffer for the display refresh.
            TB_GInit.Text = SP.ReadByte() & vbNewLine & TB_GInit.Text
        End If
        Com_RefreshBufferAnzeige()
    End Sub

    ''' <summary>
    ''' Pads to two digits: 7 becomes "07", while 12 and 200 are left as they are.
    ''' </summary>
    Public Function CStr2(ByVal datum As Byte) As String
        Dim str As String
        str = CStr(datum)
        If Len(str) = 1 Then str = "0" & str
        CStr2 = str
    End Function

    ''' <summary>
    ''' True when every field holds a number from 0 to 255, the range of one parameter byte;
    ''' otherwise a message is shown and False returned. The two version dialogs check with it.
    ''' </summary>
    Public Function Bytefelder_pruefen(ByVal ParamArray Felder() As TextBox) As Boolean
        For Each TB As TextBox In Felder
            ' TryParse into Byte rejects empty text, signs, decimals and values above 255. The
            ' check stops at the first bad field, so only one message appears.
            If Not Byte.TryParse(TB.Text, Nothing) Then
                MsgBox("Bitte nur Zahlen von 0 bis 255 eingeben.")
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Picking a port enables the connect button and, when auto-connect is ticked, connects at
    ''' once. The timer is started in either case.
    ''' </summary>
    Private Sub CB_Com_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Com.SelectedIndexChanged
        BConnect.Enabled = True
        '' Autoconnect
        If AutoGVerbindenTSMI.Checked Then
            Connect()
        End If
        myTimer.Start()
    End Sub

    Private Sub CB_Com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Com.Click
    End Sub

    Private Sub Button6_NUP_Umschalt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6_NUP_Umschalt.Click
        NUD_Umschalt_auf_Gross(True)
    End Sub

    Private Sub Button6_NUP_Umschalt_klen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6_NUP_Umschalt_klen.Click
        NUD_Umschalt_auf_Gross(False)
    End Sub

    ''' <summary>
    ''' A control can have only one parent, so the shared panel PPZ is removed from one tab before
    ''' it is added to the other.
    ''' </summary>
    Private Sub TC1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC1.SelectedIndexChanged
        '' Für die LED der Realtimeparameter auf Datei- und Gerätetab unterzuordnen
        If TC1.SelectedTab.Name = TP_Datei.Name And S_Datei_geladen.Checked = True Then
            TP_Geraet.Controls.Remove(PPZ)
            TP_Datei.Controls.Add(PPZ)
            L_Datei_no.Visible = False
            G_Parameter_ausfuehrlich(ViewFile)
        End If
        ' On the device tab with a connected device and loaded data, the "no data" labels are
        ' hidden and the realtime panel is enabled.
        If TC1.SelectedTab.Name = TP_Geraet.Name And S_Geraet_connected.Checked = True And S_Geraet_geladen.Checked = True Then
            TP_Datei.Controls.Remove(PPZ)
            TP_Geraet.Controls.Add(PPZ)
            L_Geraet_no.Visible = False
            L_Geraet_zg.Visible = False
            L_Geraet_Realtime_no.Visible = False
            PP_Realtime.Enabled = True
            If S_Geraet_geladen.Checked Then G_Parameter_ausfuehrlich(ViewGeraet)
        End If
        ' With loaded data but no connection, the panel still moves, but the labels are shown and
        ' the realtime panel is disabled.
        If TC1.SelectedTab.Name = TP_Geraet.Name And S_Geraet_connected.Checked = False And S_Geraet_geladen.Checked = True Then
            TP_Datei.Controls.Remove(PPZ)
            TP_Geraet.Controls.Add(PPZ)
            L_Geraet_no.Visible = True
            L_Geraet_zg.Visible = True
            L_Geraet_Realtime_no.Visible = True
            PP_Realtime.Enabled = False
            If S_Geraet_geladen.Checked Then G_Parameter_ausfuehrlich(ViewGeraet)
        End If
    End Sub


    ''' <summary>
    ''' Unchecks every level item except the chosen one, so the menu acts as a single choice. A
    ''' level outside 1 to 4 unchecks nothing but is still stored.
    ''' </summary>
    Private Sub Benutzerlevel_aenderung(ByVal Level As Integer)
        If (Level = 1) Then
            Menue_Level_2.Checked = False
            Menue_Level_3.Checked = False
            Menue_Level_4.Checked = False
        End If
        If (Level = 2) Then
            Menue_Level_Standard.Checked = False
            Menue_Level_3.Checked = False
            Menue_Level_4.Checked = False
        End If
        If (Level = 3) Then
            Menue_Level_Standard.Checked = False
            Menue_Level_2.Checked = False
            Menue_Level_4.Checked = False
        End If
        If (Level = 4) Then
            Menue_Level_Standard.Checked = False
            Menue_Level_2.Checked = False
            Menue_Level_3.Checked = False
        End If
        Benutzerlevel = Level
        ' The level-dependent labels and tabs are only redrawn once file or device data is loaded.
        If S_Geraet_geladen.Checked = True Or S_Datei_geladen.Checked = True Then
            Anzeige_Level_Label_aendern(ViewAusf, Benutzerlevel)
            Anzeige_Level_Tabs_aendern(ViewAusf, Benutzerlevel)
        End If
    End Sub

    Private Sub Menue_Level_Standard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Level_Standard.Click
        ' If the click left the item unchecked, it is checked again, so one level always stays
        ' selected.
        If Menue_Level_Standard.CheckState = CheckState.Checked Then Benutzerlevel_aenderung(1) Else Menue_Level_Standard.Checked = True
    End Sub

    Private Sub Menue_Level_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Level_2.Click
        ' The higher levels need the login first; a failed login unchecks the item that was just
        ' clicked.
        If Authent(2) = True Then
            If Menue_Level_2.CheckState = CheckState.Checked Then Benutzerlevel_aenderung(2) Else Menue_Level_2.Checked = True
        Else
            Menue_Level_2.Checked = False
        End If
    End Sub
    Private Sub Menue_Level_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Level_3.Click
        If Authent(3) = True Then
            If Menue_Level_3.CheckState = CheckState.Checked Then Benutzerlevel_aenderung(3) Else Menue_Level_3.Checked = True
        Else
            Menue_Level_3.Checked = False
        End If
    End Sub

    Private Sub Menue_Level_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Level_4.Click
        If Authent(4) = True Then
            If Menue_Level_4.CheckState = CheckState.Checked Then Benutzerlevel_aenderung(4) Else Menue_Level_4.Checked = True
        Else
            Menue_Level_4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the login dialog modally, then compares the pwd value it left behind with the text for
    ''' the requested level. The text "nothing" returns False without a message; any other mismatch
    ''' shows falschpasswort. Levels other than 2 to 4 always return False.
    ''' </summary>
    Private Function Authent(ByVal pwd_level As Integer)
        LoginForm1.ShowDialog()
        Select Case pwd_level
            Case 2
                If pwd = "nothing" Then Return False
                If pwd = "4321" Then
                    Return True
                Else
                    MsgBox(falschpasswort)
                    Return False
                End If
            Case 3
                If pwd = "nothing" Then Return False
                If pwd = "2060" Then
                    Return True
                Else
                    MsgBox(falschpasswort)
                    Return False
                End If
            Case 4
                If pwd = "nothing" Then Return False
                If pwd = "Tiefspannung" Then
                    Return True
                Else
                    MsgBox(falschpasswort)
                    Return False
                End If
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Used by both the menu item and the write button.
    ''' </summary>
    Private Sub Menue_Geraet_ParameterZurückschreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Geraet_ParameterZurückschreiben.Click, B_Gschreiben.Click
        G_Schreiben()
        ' After a read/write error, the device is disconnected and the error flag reset. Otherwise
        ' the written data is accepted as unchanged, so closing won't ask about it again.
        If S_RW_Fehler.Checked Then G_Disconnect() : S_RW_Fehler.Checked = False Else DSGeraet.AcceptChanges()
    End Sub

    Private Sub Menue_Geraet_GDatenMitDateidatenVergleichen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Geraet_GDatenMitDateidatenVergleichen.Click
        Phys_Vergleich()
        ' The log entry is written without checking what the comparison found.
        TB_Log.Text = "Parameter aus Datei " & SaveDataPath & " und dem Gerät erfogreich verglichen" & vbNewLine & TB_Log.Text
        My.Application.Log.WriteEntry(DateTime.Now.ToString & " Parameter aus Datei " & SaveDataPath & " und dem Gerät erfogreich verglichen")
    End Sub

    Private Sub Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Click
        ' The file parameters are written to the device first, and the comparison afterwards
        ' serves as the check.
        D_insGeraet()
        Phys_Vergleich()
        TB_Log.Text = "Parameter aus Datei " & SaveDataPath & " ins Gerät geschrieben und verifiziert" & vbNewLine & TB_Log.Text
        My.Application.Log.WriteEntry(DateTime.Now.ToString & " Parameter aus Datei " & SaveDataPath & " ins Gerät geschrieben und verifiziert")
    End Sub

End Class
