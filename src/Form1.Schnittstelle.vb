Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Schnittstelle und Geräteverbindung"

    ''' <summary>
    ''' Füllt CB_Com mit den seriellen Ports des Rechners; ein noch vorhandener gewählter Port
    ''' bleibt gewählt, sonst wird der erste gefundene gewählt.
    ''' </summary>
    Sub Com_SucheCOMs(ByVal Aufklappen As Boolean, ByVal Melden As Boolean)
        Dim Auswahl As String = CB_Com.Text
        CB_Com.Items.Clear()
        For Each COM As String In My.Computer.Ports.SerialPortNames
            CB_Com.Items.Add(COM)
        Next
        CB_Com.Text = Auswahl
        If CB_Com.SelectedIndex < 0 And CB_Com.Items.Count > 0 Then CB_Com.SelectedIndex = 0
        ' Log lines are put in front of the existing text, so the newest entry is always on top.
        If Melden Then TB_Log.Text = "COM-Ports gefunden: " & CB_Com.Items.Count & vbCrLf & TB_Log.Text
        If Aufklappen Then CB_Com.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Füllt die GL_-Felder aus der Zeile der Geräteliste.
    ''' </summary>
    Sub GL_1Zeile_lesen(ByVal Zeile As Integer)
        ' The row is taken from the underlying table, not the view, so its position follows the
        ' table's row order and ignores any sort or filter on V_GeraeteListe. Zeile must be from 0
        ' to Rows.Count - 1.
        Dim GL_Zeile As DataRow = V_GeraeteListe.Table.Rows(Zeile)
        GL_GName = GL_Zeile("GName")
        GL_TechnName = GL_Zeile("TechnName")
        GL_Baudrate = GL_Zeile("Baudrate")
        GL_Databits = GL_Zeile("Databits")
        GL_Parity = GL_Zeile("Parity")
        GL_StopBits = GL_Zeile("StopBits")
        GL_RTSEnable = GL_Zeile("RTSEnable")
        GL_DTREnable = GL_Zeile("DTREnable")
        GL_InitResponse = GL_Zeile("InitResponse")
        GL_projekt_j = GL_Zeile("projekt_j")
        GL_projekt_kw = GL_Zeile("projekt_kw")
        GL_projekt_z = GL_Zeile("projekt_z")
        GL_index_s_j = GL_Zeile("index_s_j")
        GL_index_s_m = GL_Zeile("index_s_m")
        GL_index_s_t = GL_Zeile("index_s_t")
        GL_anz_para = GL_Zeile("anz_para")
        GL_GVorlagenname = GL_Zeile("GVorlagenname")
        GL_Realtime = GL_Zeile("Realtime")
        GL_VdS = GL_Zeile("VdS")
    End Sub

    ''' <summary>
    ''' Öffnet den Port mit den Schnittstellenwerten der Gerätelistenzeile in den GL_-Feldern und
    ''' prüft die Antwort auf den Init-Befehl. Passt sie nicht, wird der Port wieder geschlossen.
    ''' </summary>
    Private Function G_Init() As Boolean
        Try
            SP.BaudRate = GL_Baudrate
            SP.DataBits = GL_Databits
            ' Enum.Parse takes the stored text as an enum member name or number, and a value it
            ' does not know throws into the Catch below.
            SP.Parity = [Enum].Parse(GetType(Parity), GL_Parity)
            SP.StopBits = [Enum].Parse(GetType(StopBits), GL_StopBits)
            SP.RtsEnable = GL_RTSEnable
            SP.DtrEnable = GL_DTREnable
            SP.ReadTimeout = GL_Lesetimeout
            SP.WriteTimeout = GL_Schreibtimeout
            SP.Open()
            ' Stale bytes are dropped so that the single ReadByte below sees only the reply to the
            ' init command.
            SP.DiscardInBuffer()
            SP.BaseStream.WriteByte(Befehl_Init)
            Initstring = CStr(SP.ReadByte())
            ' Both sides are compared as decimal text, e.g. a reply byte 65 gives "65" and matches
            ' an InitResponse of 65.
            If Initstring = CStr(GL_InitResponse) Then Return True
        Catch ex As Exception
        End Try
        ' Every failure, whether timeout, busy port, bad setting or wrong reply, ends here. The
        ' port is closed, so the next device-list row can reopen it with its own settings.
        SP.Close()
        Return False
    End Function

    ''' <summary>
    ''' Verbindet mit dem Gerät am gewählten Port: Init, Projekt und Parameterzahl lesen, das Modell
    ''' in der Geräteliste suchen und seine Vorlage laden.
    ''' </summary>
    Sub Connect()
        Geraet_gefunden = False
        S_RW_Fehler.Checked = False
        ' PortName cannot be changed on an open port, so any earlier connection is closed first.
        If SP.IsOpen Then SP.Close()
        SP.PortName = CB_Com.SelectedItem
        ' The first row whose init reply matches wins. After the loop the port is open only if
        ' some G_Init returned True.
        For gz = 0 To V_GeraeteListe.Table.Rows.Count - 1
            GL_1Zeile_lesen(gz)
            If G_Init() Then Exit For
        Next
        If Not SP.IsOpen Then
            MsgBox(Standardschnittstellenfehlermeldung)
            Exit Sub
        End If

        G_Version_Lesen()
        ' This second pass overwrites the GL_ fields again, so afterwards they hold the matched
        ' row, or the last row when nothing matched.
        For gz = 0 To V_GeraeteListe.Table.Rows.Count - 1
            GL_1Zeile_lesen(gz)
            ' The four list fields are joined without separators, e.g. projekt_j 12, projekt_kw
            ' 34, projekt_z 5 and anz_para 64 give "1234G564". This must equal pproject_ID_G
            ' followed by G_Parameterzeilen.
            If (GL_projekt_j & GL_projekt_kw & "G" & GL_projekt_z & GL_anz_para) = (pproject_ID_G & G_Parameterzeilen) Then Geraet_gefunden = True : Exit For
        Next
        If Not Geraet_gefunden Then
            G_Disconnect()
            MsgBox("Gerät " & pproject_ID_G & " mit " & G_Parameterzeilen & " Parametern ist nicht in der Geräteliste definiert.")
            Exit Sub
        End If
        ' gz keeps its value after Exit For, so it is the index of the matched row.
        Geraet_gefunden_index = gz

        ' This is set before S_Geraet_connected is checked, because that checkbox's handler reads
        ' G_GL_Realtime to decide whether to show the realtime tab.
        G_GL_Realtime = GL_Realtime
        G_param_init()
        S_Geraet_connected.Checked = True
        LGName.Text = GL_GName
        My.Settings.GL_GName_zuvor = GL_GName
        ' Form1_Load puts this port back into CB_Com and SP on the next start.
        My.Settings.COM_Port_letzter = SP.PortName
        TB_Log.Text = "Verbunden mit " & GL_GName & " (" & GL_TechnName & ") an " & SP.PortName & vbCrLf & TB_Log.Text
        My.Application.Log.WriteEntry(Date.Now.ToString & " Verbunden mit " & GL_GName & " an " & SP.PortName)
        If AutoGLesenTSMI.Checked Then G_Auslesen()
    End Sub

    Sub G_Disconnect()
        Try
            SP.Close()
        Catch ex As Exception
        End Try
        ' The log entry is written only while the flag is still set, so a repeated disconnect logs
        ' nothing.
        If S_Geraet_connected.Checked Then TB_Log.Text = "Verbindung zu " & LGName.Text & " getrennt" & vbCrLf & TB_Log.Text
        S_Geraet_connected.Checked = False
        LGName.Text = " ---"
    End Sub

#End Region

#Region "Lesen und Schreiben"

    ''' <summary>
    ''' Das Byte des Geräts an der Adresse. Ein Fehler setzt S_RW_Fehler, was die Verbindung trennt,
    ''' und gibt 0 zurück.
    ''' </summary>
    Function G_Zeichenlesen(ByVal Adresse As Integer) As Byte
        Try
            ' The protocol for a read is a command byte, then the address byte, and the device
            ' answers with one byte. An address above 255 fails the Byte conversion and takes the
            ' error path.
            SP.BaseStream.WriteByte(Befehl_Lesen)
            SP.BaseStream.WriteByte(Adresse)
            Return SP.ReadByte()
        Catch ex As Exception
            TimeoutFlag = True
            TB_Log.Text = "Fehler beim Lesen von Adresse " & Adresse & ": " & ex.Message & vbCrLf & TB_Log.Text
            S_RW_Fehler.Checked = True
            ' A returned 0 cannot be told apart from a real 0, so callers must check S_RW_Fehler.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Schreibt den Wert an die Adresse; das Gerät antwortet mit dem Byte, das danach dort steht.
    ''' Weicht es ab oder kommt keine Antwort, wird S_RW_Fehler gesetzt.
    ''' </summary>
    Sub G_Zeichenschreiben(ByVal Adresse As Integer, ByVal Wert As Byte)
        Try
            SP.BaseStream.WriteByte(Befehl_Schreiben)
            SP.BaseStream.WriteByte(Adresse)
            SP.BaseStream.WriteByte(Wert)
            If SP.ReadByte() = Wert Then Exit Sub
            TB_Log.Text = "Gerät hat Adresse " & Adresse & " nicht geschrieben" & vbCrLf & TB_Log.Text
        Catch ex As Exception
            TimeoutFlag = True
            TB_Log.Text = "Fehler beim Schreiben von Adresse " & Adresse & ": " & ex.Message & vbCrLf & TB_Log.Text
        End Try
        S_RW_Fehler.Checked = True
    End Sub

    ''' <summary>
    ''' Liest die G_Parameterzeilen Bytes des Geräts in die Gerätetabelle.
    ''' </summary>
    Sub G_Komplettlesen()
        Busy = True
        For i As Integer = 0 To G_Parameterzeilen - 1
            ' View position i is used as device address i, which relies on the ID sort. On an
            ' error the failed position is first set to the returned 0, and then the loop stops.
            ViewGeraet(i)("Wert") = G_Zeichenlesen(i)
            If S_RW_Fehler.Checked Then Exit For
        Next
        ' AcceptChanges also runs after an aborted read, so the values just read count as
        ' unchanged in the Modified check made when closing.
        DSGeraet.AcceptChanges()
        Busy = False
    End Sub

    ''' <summary>
    ''' Schreibt die Gerätetabelle ab ID 8 ins Gerät, zwischen Schreibfreigabe und Sperre.
    ''' </summary>
    Sub G_Schreiben()
        Busy = True
        If G_Schreibfreigabe() Then
            ' Addresses 0 to 7 are skipped. With G_Parameterzeilen = 64 this writes addresses 8 to
            ' 63, which is 56 bytes.
            For i As Integer = 8 To G_Parameterzeilen - 1
                G_Zeichenschreiben(i, ViewGeraet(i)("Wert"))
                If S_RW_Fehler.Checked Then Exit For
            Next
            If Not S_RW_Fehler.Checked Then
                ' The second G_Schreibfreigabe call runs only after a write with no error.
                G_Schreibfreigabe()
                TB_Log.Text = "Gerätedaten ins Gerät " & GL_GName & " geschrieben" & vbCrLf & TB_Log.Text
            End If
        End If
        Busy = False
    End Sub

    ''' <summary>
    ''' Liest das Gerät aus und zeigt seine Daten.
    ''' </summary>
    Sub G_Auslesen()
        G_Komplettlesen()
        If S_RW_Fehler.Checked Then
            ' The flag is cleared here, so the next read starts clean. The port stays open, and
            ' S_Geraet_geladen is not set.
            S_RW_Fehler.Checked = False
            Exit Sub
        End If
        S_Geraet_geladen.Checked = True
        G_Versionenausgabe()
        G_Parameter_Geraet_refresh()
        TB_Log.Text = "Gerätedaten aus " & GL_GName & " gelesen" & vbCrLf & TB_Log.Text
    End Sub

    ''' <summary>
    ''' Zeigt in TSPB_Buffer, wie viele Bytes im Empfangspuffer warten.
    ''' </summary>
    Sub Com_RefreshBufferAnzeige()
        TSPB_Buffer.Maximum = SP.ReadBufferSize
        ' A ProgressBar rejects a Value above Maximum, so the byte count is clamped.
        TSPB_Buffer.Value = Math.Min(SP.BytesToRead, TSPB_Buffer.Maximum)
    End Sub

#End Region

#Region "Schalter"

    Private Sub BComCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BComCheck.Click
        Com_SucheCOMs(True, True)
    End Sub

    Private Sub BConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BConnect.Click
        Connect()
    End Sub

    Private Sub BDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDisconnect.Click
        G_Disconnect()
    End Sub

    Private Sub B_GLesen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_GLesen.Click
        G_Auslesen()
    End Sub

    Private Sub B_G_Parameter_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_G_Parameter_Refresh.Click
        G_Parameter_Geraet_refresh()
    End Sub

    Private Sub B_Schreibfreigabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Schreibfreigabe.Click
        If G_Schreibfreigabe() Then TB_GInit.Text = "Schreibfreigabe umgeschaltet" & vbNewLine & TB_GInit.Text
    End Sub

    Private Sub B_Testschreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Testschreiben.Click
        G_Zeichenschreiben(NUD_Speicheradresse.Value, NUD_Schreibwert.Value)
        ' This log line shows the requested value whether or not the write succeeded.
        TB_GInit.Text = "Adresse " & NUD_Speicheradresse.Value & " = " & NUD_Schreibwert.Value & vbNewLine & TB_GInit.Text
        Com_RefreshBufferAnzeige()
    End Sub

    ''' <summary>
    ''' Gibt frei, was Verbindung, geladene Gerätedaten und geladene Datei erlauben.
    ''' </summary>
    Private Sub Freigaben_setzen()
        ' All three status checkboxes call this on every change, so each enable state is worked
        ' out again from the three flags together.
        Dim verbunden As Boolean = S_Geraet_connected.Checked
        Dim g_geladen As Boolean = S_Geraet_geladen.Checked
        Dim d_geladen As Boolean = S_Datei_geladen.Checked
        B_GLesen.Enabled = verbunden
        CB_Komtest.Enabled = verbunden
        B_Gschreiben.Enabled = verbunden And g_geladen
        Menue_Geraet_ParameterZurückschreiben.Enabled = verbunden And g_geladen
        B_Phys_Vergleich.Enabled = verbunden And d_geladen
        B_D_InsGeraet_und_Verify.Enabled = verbunden And d_geladen
        Menue_Geraet_GDatenMitDateidatenVergleichen.Enabled = verbunden And d_geladen
        Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren.Enabled = verbunden And d_geladen
        B_G_Parameter_Refresh.Enabled = g_geladen
        Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern.Enabled = g_geladen
        Menue_GDaten_Senden.Enabled = g_geladen
        GPara_aendern.Enabled = g_geladen
        Menue_Datei_Schliessen.Enabled = d_geladen
        Menue_Datei_DatensatzSpeichern.Enabled = d_geladen
        Menue_Datei_DateidatensatzSpeichernUnter.Enabled = d_geladen
        Menue_Datei_Senden.Enabled = d_geladen
        DPara_aendern.Enabled = d_geladen
    End Sub

    Private Sub S_Geraet_connected_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Geraet_connected.CheckedChanged
        Verbunden = S_Geraet_connected.Checked
        Freigaben_setzen()
        If Not Verbunden Then CB_Komtest.Checked = False
        BConnect.Visible = Not Verbunden
        BDisconnect.Visible = Verbunden
        L_Geraet_no.Visible = Not Verbunden
        L_Geraet_Realtime_no.Visible = Not Verbunden
        PP_Realtime.Enabled = Verbunden
        ' The page is always removed first and only inserted again when needed, so repeated
        ' connects never add it twice.
        TC1.TabPages.Remove(TP_Realtime)
        If Verbunden And G_GL_Realtime > 0 Then TC1.TabPages.Insert(2, TP_Realtime)
        ' The timer is started on connect but is not stopped here on disconnect.
        If Verbunden Then myTimer.Start()
    End Sub

    Private Sub S_Geraet_geladen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Geraet_geladen.CheckedChanged
        Freigaben_setzen()
        GPara_aendern.Visible = S_Geraet_geladen.Checked
        If S_Geraet_geladen.Checked Then Anzeige_Level_Label_aendern(ViewGeraet, Benutzerlevel)
    End Sub

    Private Sub S_Datei_geladen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Datei_geladen.CheckedChanged
        Freigaben_setzen()
        DPara_aendern.Visible = S_Datei_geladen.Checked
        L_Datei_no.Visible = Not S_Datei_geladen.Checked
        If S_Datei_geladen.Checked Then
            LGeraet_D.Text = GL_GName
            Anzeige_Level_Label_aendern(ViewFile, Benutzerlevel)
        Else
            LGeraet_D.Text = "-"
            ' PPZ has only one parent, and without a loaded file it no longer belongs on the file
            ' tab.
            TP_Datei.Controls.Remove(PPZ)
        End If
    End Sub

#End Region

End Class
