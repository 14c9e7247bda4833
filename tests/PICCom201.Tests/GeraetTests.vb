Imports System.IO

Public Class GeraetTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the class after each test. Disconnecting first and then stopping the device
    ''' makes the next test's Verbunden start with device memory fresh from its own data set.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Oberflaeche.Tun(Sub() If Not F.IsDisposed Then F.G_Disconnect())
        Geraet_Stoppen()
    End Sub

    Private Shared Function Geaendert(ByVal ID As Integer, ByVal Wert As String) As String
        ' Returns a copy of the template with one ID's Wert replaced. It serves either as device
        ' memory through Verbunden or as a file to open.
        Return Datensatz("Vorlage_PL12.jsc", Sub(ds) ds.Tables(0).Select("ID = " & ID)(0)("Wert") = Wert)
    End Function

    <Fact>
    Public Sub Verbinden_findet_Modell_und_liest_automatisch()
        ' Default template with auto-read on. Connecting must identify the model and fill the
        ' device view without any message.
        Dim Meldungen = Verbunden()
        Oberflaeche.Tun(Sub()
                            Assert.Empty(Meldungen)
                            Assert.True(F.S_Geraet_connected.Checked)
                            Assert.Equal("Lader L12", F.LGName.Text)
                            Assert.Equal("Lader L12", F.L_GL_GName_zuvor.Text)
                            Assert.Equal("1427G13", F.LProject_G1.Text)
                            Assert.Equal("01.02.00", F.LSWV_G1.Text)
                            Assert.True(F.S_Geraet_geladen.Checked)
                            Assert.Equal("10 A", F.TB_I12.Text)
                            Assert.Contains(F.TP_Realtime, F.TC1.TabPages.Cast(Of TabPage))
                            Assert.False(F.L_Geraet_no.Visible)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Port_wird_gelistet_freigegeben_und_verbindet_bei_Auswahl()
        ' Erster Start ohne Einstellungsdatei: Auto-Auslesen aus, Beenden speichert; der nächste
        ' Start liest die Einstellungen aus der Datei.
        For Each Datei In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            ' Only config files under this test host's folders are deleted, so the first Starten
            ' runs on the default settings.
            If Datei.Contains("PICCom201.Tests") Then File.Delete(Datei)
        Next
        ' Reload drops the cached settings so they are read again from the now missing file.
        Global.PIC_Com_2._01.My.MySettings.Default.Reload()
        Starten()
        Oberflaeche.Tun(Sub() Oberflaeche.Klick(F.AutoGLesenTSMI))
        ' Beenden saves the setting, so after the second reload and start the entry must stay
        ' unchecked.
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Dat_Beenden))
        Global.PIC_Com_2._01.My.MySettings.Default.Reload()
        Starten()
        Oberflaeche.Tun(Sub() Assert.False(F.AutoGLesenTSMI.Checked))

        Geraet_Starten(Path.Combine(DatenQuelle, "Vorlage_PL12.jsc"))
        Starten()
        ' Port list and connect button can be disabled for a while after Starten, so the test
        ' waits until both are usable.
        Oberflaeche.Warten(Function() F.CB_Com.Enabled AndAlso F.BConnect.Enabled)
        Oberflaeche.Tun(Sub()
                            ' Clearing the list first proves that BComCheck lists the port anew.
                            ' The drop-down it opens is closed again.
                            F.CB_Com.Items.Clear()
                            Oberflaeche.Klick(F.BComCheck)
                            F.CB_Com.DroppedDown = False
                            Assert.StartsWith("COM-Ports gefunden: ", F.TB_Log.Text)
                            Assert.Contains(Port, F.CB_Com.Items.Cast(Of String))
                            Assert.True(F.BConnect.Enabled)
                            ' The selection is cleared before AutoGVerbinden is switched on.
                            ' Selecting the port then connects by itself, without BConnect.
                            F.CB_Com.SelectedIndex = -1
                            F.AutoGVerbindenTSMI.Checked = True
                            Assert.True(Global.PIC_Com_2._01.My.MySettings.Default.AutoGVerbinden)
                            F.CB_Com.SelectedItem = Port
                            Assert.True(F.S_Geraet_connected.Checked)
                            ' The checkbox writes the setting through, as checked above, so it is
                            ' switched off again here.
                            F.AutoGVerbindenTSMI.Checked = False
                        End Sub)
    End Sub

    <Fact>
    Public Sub Lesen_zeigt_die_Bytes_des_Geraets()
        ' The device holds 120 at ID 12. With auto-read off, nothing is loaded until B_GLesen.
        Verbunden(Geaendert(12, "120"), Auslesen:=False)
        Oberflaeche.Tun(Sub()
                            Assert.False(F.S_Geraet_geladen.Checked)
                            Oberflaeche.Klick(F.B_GLesen)
                            Assert.True(F.S_Geraet_geladen.Checked)
                            ' 120 × 0.1 shows as "12 A". The raw 120 must appear in both the view
                            ' and grid row 12.
                            Assert.Equal("12 A", F.TB_I12.Text)
                            Assert.Equal("120", F.ViewGeraet(12)("Wert"))
                            Assert.Equal("120", F.DGV_geraet.Rows(12).Cells("Wert").Value)
                            Assert.True(F.RB_Bin_sammel2.Checked)
                            Assert.Equal("Standardvorlage L12", F.TB_comment.Text)
                            Assert.Equal("1427G13", F.LProject_G2.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Geraeteansicht_auffrischen_zeigt_wieder_die_Geraetedaten()
        Verbunden(Geaendert(12, "120"))
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub()
                            ' The opened file holds 100 at ID 12 and the device holds 120. The
                            ' field shows 10 A for the file until refresh returns to TP_Geraet
                            ' with 12 A.
                            Assert.Equal("10 A", F.TB_I12.Text)
                            Oberflaeche.Klick(F.B_G_Parameter_Refresh)
                            Assert.Same(F.TP_Geraet, F.TC1.SelectedTab)
                            Assert.Equal("12 A", F.TB_I12.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Versionsdialog_des_Geraets_aendert_den_Zwischenspeicher()
        Verbunden()
        Dim d As GPara_Aender = Nothing
        Oberflaeche.Tun(Sub()
                            Oberflaeche.Klick(F.GPara_aendern)
                            d = Global.PIC_Com_2._01.My.MyProject.Forms.GPara_Aender
                        End Sub)
        Dim Meldungen = Oberflaeche.MitDialogen(Sub()
                                                    d.TB_Version.Text = "300"
                                                    d.OK_Button.PerformClick()
                                                End Sub)
        ' 300 is outside the byte range and is rejected. ID 8 keeps 1, and the dialog stays open.
        Assert.Equal({"Bitte nur Zahlen von 0 bis 255 eingeben."}, Meldungen)
        Oberflaeche.Tun(Sub()
                            Assert.Equal("1", F.ViewGeraet(8)("Wert"))
                            Assert.True(d.Visible)
                        End Sub)
        Oberflaeche.MitDialogen(Sub()
                                    d.TB_Version.Text = "4"
                                    d.TB_Tag.Text = "6"
                                    d.OK_Button.PerformClick()
                                End Sub)
        Oberflaeche.Tun(Sub()
                            Assert.Equal("4", F.ViewGeraet(8)("Wert"))
                            ' Day 6 and version 4 replace the old values, while month and year
                            ' stay from the device data. Only the program's copy is checked here,
                            ' not the device memory.
                            Assert.Equal("06.11.24 B04", F.LPV_G1.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Zurueckschreiben_schreibt_ab_ID_8_und_sperrt_danach()
        Verbunden()
        Oberflaeche.Tun(Sub()
                            F.NUD_I20.Value = 77
                            Oberflaeche.Klick(F.RB_Bin_sammel1)
                            Oberflaeche.Klick(F.B_Gschreiben)
                        End Sub)
        ' Both the field value 77 and the bit change to 7 must reach the device memory.
        Assert.Equal(77, Speicher(20))
        Assert.Equal(7, Speicher(19))
        Oberflaeche.Tun(Sub() F.G_Zeichenschreiben(21, 99))
        ' The device stores a write only while write enable is toggled on. 21 still holding 30
        ' after the direct write of 99 shows write enable was off by then. The Abbild is rewritten
        ' anyway, so Speicher can read it.
        Assert.Equal(30, Speicher(21))
    End Sub

    <Fact>
    Public Sub Rohdaten_Aenderung_wird_auf_Grenzwerte_geprueft()
        Verbunden()
        Level(F.Menue_Level_4, "Tiefspannung")
        Oberflaeche.Tun(Sub() F.TC1.SelectedTab = F.TP_Geraet_Ausf)
        ' 120 lies within Wmin and Wmax, so no message appears.
        Assert.Empty(Oberflaeche.MitDialogen(Sub() Oberflaeche.Eintippen(F.DGV_geraet, 12, "120")))
        Oberflaeche.Tun(Sub()
                            Assert.Equal("120", F.ViewGeraet(12)("Wert"))
                            Assert.Equal("12 A", F.TB_I12.Text)
                        End Sub)
        Dim Meldungen = Oberflaeche.MitDialogen(Sub() Oberflaeche.Eintippen(F.DGV_geraet, 12, "250"))
        ' 250 is above WMAX 200: a warning appears, view and grid are cut to 200, and writing
        ' sends that 200 to address 12.
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Ladestrom = 250  ueberschreitet WMAX = 200."))
        Oberflaeche.Tun(Sub()
                            Assert.Equal("200", F.ViewGeraet(12)("Wert"))
                            Assert.Equal("200", F.DGV_geraet.Rows(12).Cells("Wert").Value)
                            Assert.Equal("20 A", F.TB_I12.Text)
                            Oberflaeche.Klick(F.B_Gschreiben)
                        End Sub)
        Assert.Equal(200, Speicher(12))
    End Sub

    <Fact>
    Public Sub Vergleich_meldet_nur_abweichende_Parameter()
        Verbunden()
        Oeffnen(Geaendert(22, "9"))
        Dim Meldungen = Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Geraet_GDatenMitDateidatenVergleichen))
        ' Only ID 22 differs, file 9 against device 5, so exactly one message appears.
        Assert.Equal({"Nachlaufzeit = 9 in Datei ist unterschiedlich zu dem Wert im Gerät = 5"}, Meldungen)
    End Sub

    <Fact>
    Public Sub Datei_ins_Geraet_schreiben_und_verifizieren()
        Verbunden()
        Oeffnen(Geaendert(23, "101"))
        Dim Meldungen = Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Geraet_DateiparameterInsGeraetSchreibenUndVerifizieren))
        Assert.Empty(Meldungen)
        ' The changed ID 23 must be in device memory, with no message and a success line in the
        ' log.
        Assert.Equal(101, Speicher(23))
        Oberflaeche.Tun(Sub() Assert.Contains("ins Gerät geschrieben und verifiziert", F.TB_Log.Text))
    End Sub

    <Fact>
    Public Sub Geraetedaten_als_Datensatz_speichern_und_wieder_oeffnen()
        Verbunden(Geaendert(24, "44"))
        Dim Vorschlag As New List(Of String)
        Dim Ziel As String = Path.Combine(Ordner(), "Geraet.jsc")
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Geraet_GeraetedatenAlsDateidatensatzSpeichern), Oberflaeche.Datei(Ziel, Vorschlag))
        ' The suggested name comes from the device's project and version data, the same way as for
        ' a file.
        Assert.Equal("1427G13B01_241105.jsc", Vorschlag(0))
        Oberflaeche.Tun(Sub() F.G_Disconnect())
        Starten()
        ' A fresh start opens the saved file, which must show the device's model and the 44 read
        ' from its ID 24.
        Assert.Empty(Oeffnen(Ziel))
        Oberflaeche.Tun(Sub()
                            Assert.Equal("Lader L12", F.LGeraet_D.Text)
                            Assert.Equal(44D, F.NUD_I24.Value)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Echtzeitwerte_und_Statusbits_im_Takt()
        Verbunden()
        ' 0.5 s becomes a timer interval of 500 ms. The test waits until a tick has filled
        ' TB_Realtime1.
        Oberflaeche.Tun(Sub() F.NUD_timerupdate.Value = 0.5D)
        Oberflaeche.Warten(Function() F.TB_Realtime1.Text.Trim() <> "")
        Oberflaeche.Tun(Sub()
                            Assert.Equal(500, F.myTimer.Interval)
                            Assert.Equal(20.1F, F.Realtime1)
                            ' The text is the value and a space, because the unit sits in its own
                            ' label.
                            Assert.Equal(F.Realtime1 & " ", F.TB_Realtime1.Text)
                            Assert.Equal("V", F.L_Realtime1_Art.Text)
                            Assert.Equal("Batteriespannung", F.L_Realtime1_Para_Name.Text)
                            Assert.Equal(31.0F, F.Realtime4)
                            Assert.Equal("°C", F.L_Realtime4_Art.Text)
                            ' 202 = 11001010b
                            Assert.Equal({False, True, False, True, False, False, True, True},
                                         {F.RB_Bin_Status0.Checked, F.RB_Bin_Status1.Checked, F.RB_Bin_Status2.Checked, F.RB_Bin_Status3.Checked,
                                          F.RB_Bin_Status4.Checked, F.RB_Bin_Status5.Checked, F.RB_Bin_Status6.Checked, F.RB_Bin_Status7.Checked})
                            ' Status bit 1 is set in 202, and P_Status1 turns OrangeRed.
                            Assert.Equal(Drawing.Color.OrangeRed, F.P_Status1.BackColor)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Testreiter_sendet_gibt_frei_und_schreibt()
        Verbunden()
        Level(F.Menue_Level_4, "Tiefspannung")
        Dim Meldungen = Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.CB_Komtest))
        ' Switching the test tab on raises exactly one message before P_Komtest is enabled.
        Assert.Single(Meldungen)
        Oberflaeche.Tun(Sub()
                            Assert.True(F.P_Komtest.Enabled)
                            F.NUD_TestSenden.Value = 85
                            Oberflaeche.Klick(F.B_Testsenden)
                            ' The reply shown in TB_GInit must begin with the sent value 85.
                            Assert.StartsWith("85", F.TB_GInit.Text)
                            Oberflaeche.Klick(F.B_Schreibfreigabe)
                            Assert.StartsWith("Schreibfreigabe umgeschaltet", F.TB_GInit.Text)
                            F.NUD_Speicheradresse.Value = 30
                            F.NUD_Schreibwert.Value = 9
                            Oberflaeche.Klick(F.B_Testschreiben)
                            ' The timer is stopped and the text cleared, so "20.1 " can only come
                            ' from the manual read.
                            F.myTimer.Stop()
                            F.TB_Realtime1.Text = ""
                            Oberflaeche.Klick(F.B_Realtime_Werte_Lesen)
                            Assert.Equal("20.1 ", F.TB_Realtime1.Text)
                        End Sub)
        ' Write enable was toggled on just before, so the test write of 9 to address 30 reaches
        ' memory.
        Assert.Equal(9, Speicher(30))
    End Sub

    <Fact>
    Public Sub Trennen_und_Beenden_fragt_und_schreibt_geaenderte_Geraetedaten()
        Verbunden()
        Oberflaeche.Tun(Sub()
                            Assert.True(F.BDisconnect.Visible)
                            Assert.False(F.BConnect.Visible)
                            Oberflaeche.Klick(F.BDisconnect)
                            Assert.True(F.BConnect.Visible)
                            Assert.False(F.BDisconnect.Visible)
                            ' Disconnecting swaps the two buttons, clears the connected state and
                            ' disables reading.
                            Assert.False(F.S_Geraet_connected.Checked)
                            Assert.False(F.B_GLesen.Enabled)
                            Assert.True(F.L_Geraet_no.Visible)
                        End Sub)
        Oberflaeche.Tun(Sub() F.CB_Com.SelectedItem = Port)
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.BConnect))
        Oberflaeche.Tun(Sub() F.NUD_I20.Value = 66)
        ' Beenden with an unsaved device change asks through G_DataChanged. Ja must write 66 to ID
        ' 20 before the program ends.
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Dat_Beenden), Sub(d) CType(d, G_DataChanged).JA_Button.PerformClick())
        Assert.Equal(66, Speicher(20))
    End Sub

    <Fact>
    Public Sub Geraet_antwortet_nicht_mehr_trennt_die_Verbindung()
        Verbunden()
        ' The device process stops right after connecting. The next timer polling at 0.5 s gets no
        ' answer, and the program must log this and disconnect.
        Geraet_Stoppen()
        Oberflaeche.Tun(Sub() F.NUD_timerupdate.Value = 0.5D)
        Oberflaeche.Warten(Function() Not F.S_Geraet_connected.Checked)
        Oberflaeche.Tun(Sub()
                            Assert.False(F.S_Geraet_connected.Checked)
                            Assert.Contains("Geraet antwortet nicht", F.TB_Log.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Verweigerte_Schreibfreigabe_wird_gemeldet()
        Verbunden(Schreibschutz:=True)
        Oberflaeche.Tun(Sub() F.NUD_I20.Value = 12)
        Dim Meldungen = Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.B_Gschreiben))
        ' The write-protected device answers write enable with 0, and the message quotes that
        ' reply.
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Gerät bringt kein AA bzw 170 als Bestätigung! Zurück kam '0'."))
        ' Geraet_Starten deleted the Abbild, and any write command would rewrite it. So the
        ' missing file shows no write was sent after the refusal.
        Assert.False(File.Exists(Abbild))
    End Sub

    <Fact>
    Public Sub Unbekanntes_Geraet_wird_nicht_verbunden()
        Dim Meldungen = Verbunden(Geaendert(1, "99"))
        ' With ID 1 = 99, the device reports "9927G13" instead of "1427G13". The connection is
        ' refused with this one message.
        Assert.Equal({"Gerät 9927G13 mit 33 Parametern ist nicht in der Geräteliste definiert."}, Meldungen)
        Oberflaeche.Tun(Sub() Assert.False(F.S_Geraet_connected.Checked))
    End Sub

End Class
