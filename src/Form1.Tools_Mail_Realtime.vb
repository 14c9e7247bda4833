Imports System.IO.Ports
Imports System.Management
Imports System.Threading
Imports D2XX_Unit_NET
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '******************************************************************************************************
    'Deklaration
    '******************************************************************************************************




    Function MailsystemCheck() As Boolean
        Dim MSW As Integer
        Dim regKey As RegistryKey = Registry.ClassesRoot.OpenSubKey("mailto\shell\open\command")
        Try
            RegmailString = regKey.GetValue("") 'Rückgabestring speichern
            regKey.Close() 'Key wieder schließen
        Catch e As Exception
            'Hier kann irgendein Fehler aufgetreten sein

        End Try

        ' CompareMethod.Text is a case-insensitive compare. The result is True only if the mailto
        ' handler command contains "Outlook" but not "Express". If the key is missing, the
        ' exception is swallowed and RegmailString keeps its earlier value; when that is Nothing,
        ' InStr gives 0 and the function returns False.
        MSW = InStr(RegmailString, "Express", CompareMethod.Text)
        If MSW = 0 Then
            'Kein Outlook Express
            MSW = InStr(RegmailString, "Outlook", CompareMethod.Text)
            ' Any nonzero position counts as found.
            If MSW Then
                Return True 'Outlook gefunden
            End If
        End If
        Return False
    End Function

    Private Sub S_RW_Fehler_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_RW_Fehler.CheckedChanged
        'Wenn dieser Schalter gesetzt wird, weil ein COM-Port fehlerhaft ist (z.B. bei USB-Strnagls), dann muss das Gerät getrennt werden 
        If S_RW_Fehler.Checked Then
            ' Only checking the box disconnects. Unchecking it does not reconnect.
            G_Disconnect()
        End If
    End Sub

#Region "Schalterseite Geräteinfo"

#Region "Schalter Kopfmenue"

    Private Sub GerätemanagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerätemanagerToolStripMenuItem.Click
        COM_Ports_Visible()
        Devmgr()
    End Sub


    Private Sub GerätemanagerZurücksetzenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerätemanagerZurücksetzenToolStripMenuItem.Click
        COM_Ports_Invisible()
    End Sub


#End Region 'Buttons Quicklinks und KopfMenue/ StartSeite

#Region "Schalter Einstellungen"
    Private Sub AutoGLesenTSMI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoGLesenTSMI.CheckedChanged
        My.Settings.AutoGLesen = AutoGLesenTSMI.CheckState
    End Sub

    Private Sub AutoGVerbindenTSMI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoGVerbindenTSMI.CheckedChanged
        My.Settings.AutoGVerbinden = AutoGVerbindenTSMI.CheckState
    End Sub

#End Region

#Region "Mail Senden"
    Private Sub Menue_Datei_Senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_Datei_Senden.Click
        Dim Anh As String
        Dim Param As Object
        Anh = Me.DateidatensatzSpeichernUnter(False)
        ' This builds four space-separated arguments: Schneidersupport unquoted, then MailDaten, a
        ' fixed note text and the saved file path. Each of the last three is in double quotes so
        ' that spaces survive. If the program cannot be started, the error is shown.
        Param = Schneidersupport + " " + """" + MailDaten + """" + " " + """" + "Anmerkungen zum Datensatz:" + """" + " " + """" + Anh + """"
        Try
            Process.Start("MailSendAttachCmd.exe", Param)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    Private Sub Menue_GDaten_Senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue_GDaten_Senden.Click
        Dim Anh As String
        Dim Param As Object
        Anh = Me.GDatensatzSpeichernUnter(False)
        ' This uses the same argument layout as the file data set, but with MailGDaten and the
        ' device data set file.
        Param = Schneidersupport + " " + """" + MailGDaten + """" + " " + """" + "Anmerkungen zum Datensatz:" + """" + " " + """" + Anh + """"
        Try
            Process.Start("MailSendAttachCmd.exe", Param)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

    Private Sub GPara_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPara_aendern.Click
        GPara_Aender.Show()
    End Sub

    Private Sub DPara_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPara_aendern.Click
        DPara_Aender.Show()
    End Sub

#End Region
#Region "RealTimeGroup"

    Function Query_G_Einzelwert(ByVal ZeilenID As String, ByVal Spaltenname As String) As String
        'Zeilen ID muss ein Filterzeilenstring sein also z.B. "id='201'"
        ViewGeraet.RowFilter = ZeilenID 'sucht in Geräteview die gewünschte Zeile
        ' Only the first matching row is used. If the filter matches nothing, Item(0) throws
        ' before the next line runs, so the filter is not cleared.
        Query_G_Einzelwert = ViewGeraet.Item(0).Item(Spaltenname) 'Liest dort die Zeile und gibt die spalte
        ' The full view is restored so that later queries and other users of ViewGeraet start
        ' unfiltered. Every call must therefore pass a complete filter string.
        ViewGeraet.RowFilter = "" 'Filter aufgeben

    End Function

    Function Query_tempView_Einzelwert(ByVal v As DataView, ByVal ZeilenID As String, ByVal Spaltenname As String) As String
        'Zeilen ID muss ein Filterzeilenstring sein also z.B. "id='201'"
        v.RowFilter = ZeilenID 'sucht in der übergebenen view die gewünschte Zeile
        Query_tempView_Einzelwert = v.Item(0).Item(Spaltenname) 'Liest dort die Zeile und gibt den Wert aus der Tabelle
        ' Any filter the caller had set on v is replaced above and then dropped here.
        v.RowFilter = "" 'Filter aufgeben

    End Function

    Private Sub G_RT_Werte_lesen()
        ' Nothing is read when no realtime slots are configured or the device is not marked as
        ' connected. The progress bar is not touched in that case.
        If G_GL_Realtime = 0 Or Not (S_Geraet_connected.Checked) Then Exit Sub
        TSPB_Buffer.Increment(10) 'dummy setzen

        ' G_GL_Realtime counts the realtime slots to read: 1 reads ID 201 only, 2 adds the status
        ' byte from ID 202, 3 adds ID 203 and 4 adds ID 204. A slot that is not configured keeps
        ' its last value. The device is queried in the order 201, 203, 204, 202.
        If G_GL_Realtime >= 1 Then _
            Realtime1 = P_WertUmrechnen(G_Zeichenlesen(Convert.ToInt16(Query_G_Einzelwert("ID='201'", "Wert"))), Query_G_Einzelwert("ID='201'", "Umrechnungsfaktor"))
        '"Wert" Er nimmt aus der Liste der Parameter den Parameter PowerisOK... dann aus der ViewGeräteinfo den Wert und liest über G_Zeichenlesen 3 Zeichen aus. Dann 1 Byte hin und rechnet es über P_WertUmrechnen entsprechend den Faktor1 und 2 in den aktuellen Sollwert.
        If G_GL_Realtime >= 3 Then _
            Realtime3 = P_WertUmrechnen(G_Zeichenlesen(Convert.ToInt16(Query_G_Einzelwert("ID='203'", "Wert"))), Query_G_Einzelwert("ID='203'", "Umrechnungsfaktor"))
        If G_GL_Realtime >= 4 Then _
            Realtime4 = P_WertUmrechnen(G_Zeichenlesen(Convert.ToInt16(Query_G_Einzelwert("ID='204'", "Wert"))), Query_G_Einzelwert("ID='204'", "Umrechnungsfaktor"))
        If G_GL_Realtime >= 2 Then _
            Realtime2_Status = P_WertUmrechnen(G_Zeichenlesen(Convert.ToInt16(Query_G_Einzelwert("ID='202'", "Wert"))), Query_G_Einzelwert("ID='202'", "Umrechnungsfaktor"))

        ' Slot 1 text is refreshed on every read that passes the guard. Slots 3 and 4 are
        ' refreshed only when configured, so their boxes otherwise keep their old text.
        TB_Realtime1.Text = Realtime1 & " "
        L_Realtime1_Art.Text = Query_G_Einzelwert("ID='201'", "Art")
        L_Realtime1_Para_Name.Text = Query_G_Einzelwert("ID='201'", "Para_Name")
        If G_GL_Realtime >= 3 Then
            TB_Realtime3.Text = Realtime3 & " "
            L_Realtime3_Art.Text = Query_G_Einzelwert("ID='203'", "Art")
            L_Realtime3_Para_Name.Text = Query_G_Einzelwert("ID='203'", "Para_Name")
        End If
        If G_GL_Realtime >= 4 Then
            TB_Realtime4.Text = Realtime4 & " "
            L_Realtime4_Art.Text = Query_G_Einzelwert("ID='204'", "Art")
            L_Realtime4_Para_Name.Text = Query_G_Einzelwert("ID='204'", "Para_Name")
        End If


        'Status Bazeug
        If (Realtime2_Status And 1) > 0 Then err1(0) = True Else err1(0) = False
        If (Realtime2_Status And 2) > 0 Then err1(1) = True Else err1(1) = False
        If (Realtime2_Status And 4) > 0 Then err1(2) = True Else err1(2) = False
        If (Realtime2_Status And 8) > 0 Then err1(3) = True Else err1(3) = False
        If (Realtime2_Status And 16) > 0 Then err1(4) = True Else err1(4) = False
        If (Realtime2_Status And 32) > 0 Then err1(5) = True Else err1(5) = False
        If (Realtime2_Status And 64) > 0 Then err1(6) = True Else err1(6) = False
        If (Realtime2_Status And 128) > 0 Then err1(7) = True Else err1(7) = False

        ' err1 holds one flag per status bit, and index n is bit n with value 2^n. For example,
        ' status 5 (binary 00000101) sets indices 0 and 2 and clears the other six.
        RB_Bin_Status0.Checked = err1(0)
        RB_Bin_Status1.Checked = err1(1)
        RB_Bin_Status2.Checked = err1(2)
        RB_Bin_Status3.Checked = err1(3)
        RB_Bin_Status4.Checked = err1(4)
        RB_Bin_Status5.Checked = err1(5)
        RB_Bin_Status6.Checked = err1(6)
        RB_Bin_Status7.Checked = err1(7)

        ' The colour follows the radio button state: a set bit paints its panel OrangeRed and a
        ' clear bit restores the system control colour.
        If RB_Bin_Status0.Checked Then P_Status0.BackColor = Color.OrangeRed Else P_Status0.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status1.Checked Then P_Status1.BackColor = Color.OrangeRed Else P_Status1.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status2.Checked Then P_Status2.BackColor = Color.OrangeRed Else P_Status2.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status3.Checked Then P_Status3.BackColor = Color.OrangeRed Else P_Status3.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status4.Checked Then P_Status4.BackColor = Color.OrangeRed Else P_Status4.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status5.Checked Then P_Status5.BackColor = Color.OrangeRed Else P_Status5.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status6.Checked Then P_Status6.BackColor = Color.OrangeRed Else P_Status6.BackColor = Color.FromKnownColor(KnownColor.Control)
        If RB_Bin_Status7.Checked Then P_Status7.BackColor = Color.OrangeRed Else P_Status7.BackColor = Color.FromKnownColor(KnownColor.Control)

        ' The bar is raised by 10 only while a read is in progress. If a query throws before this
        ' line, it stays raised.
        TSPB_Buffer.Value = TSPB_Buffer.Minimum
    End Sub

    Private Sub B_Realtime_Werte_Lesen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Realtime_Werte_Lesen.Click
        G_RT_Werte_lesen()
    End Sub

    Private Sub NUD_timerupdate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_timerupdate.ValueChanged
        ' The control is in seconds and Timer.Interval is in milliseconds, so 2.5 becomes 2500. A
        ' value of 0 gives Interval 0, which the Windows Forms Timer rejects.
        myTimer.Interval = 1000 * NUD_timerupdate.Value
    End Sub

   
    Private Sub B_G_ExportAlsCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_G_ExportAlsCsv.Click
        DatensatzExportTsv(True, ViewGeraet)
    End Sub


#End Region

#Region "Export als TsvFile"
    Private Sub B_D_ExportAlsCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D_ExportAlsCsv.Click
        DatensatzExportTsv(True, ViewFile)
    End Sub

#End Region

#Region " Nummeric updown test "

    '/*Das werden die Min-Max-Werte*/
    Public Function NUDs_MinMax_zurücksetzen() As Object
        ' All nineteen editors get the range of one byte, 0..255. When Maximum is set to 255, a
        ' current value above 255 is pulled down to it.
        NUD_I12.Minimum = 0
        NUD_I13.Minimum = 0
        NUD_I14.Minimum = 0
        NUD_I15.Minimum = 0
        NUD_I16.Minimum = 0
        NUD_I17.Minimum = 0
        NUD_I18.Minimum = 0
        NUD_I20.Minimum = 0
        NUD_I21.Minimum = 0
        NUD_I22.Minimum = 0
        NUD_I23.Minimum = 0
        NUD_I24.Minimum = 0
        NUD_I25.Minimum = 0
        NUD_I26.Minimum = 0
        NUD_I27.Minimum = 0
        NUD_I29.Minimum = 0
        NUD_I30.Minimum = 0
        NUD_I31.Minimum = 0
        NUD_I32.Minimum = 0

        NUD_I12.Maximum = 255
        NUD_I13.Maximum = 255
        NUD_I14.Maximum = 255
        NUD_I15.Maximum = 255
        NUD_I16.Maximum = 255
        NUD_I17.Maximum = 255
        NUD_I18.Maximum = 255
        NUD_I20.Maximum = 255
        NUD_I21.Maximum = 255
        NUD_I22.Maximum = 255
        NUD_I23.Maximum = 255
        NUD_I24.Maximum = 255
        NUD_I25.Maximum = 255
        NUD_I26.Maximum = 255
        NUD_I27.Maximum = 255
        NUD_I29.Maximum = 255
        NUD_I30.Maximum = 255
        NUD_I31.Maximum = 255
        NUD_I32.Maximum = 255

    End Function

#End Region

End Class
