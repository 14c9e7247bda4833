Imports System.IO

Public Class DateiTests

    ''' <summary>
    ''' Finds the row by its ID value, not by its position in ViewFile. First throws when no row has
    ''' that ID.
    ''' </summary>
    Private Shared Function Zeile(ByVal ID As Integer) As DataRowView
        Return F.ViewFile.Cast(Of DataRowView).First(Function(r) CInt(r("ID")) = ID)
    End Function

    <Fact>
    Public Sub Oeffnen_zeigt_Modell_Versionen_Werte_Bits_und_Kommentar()
        Starten()
        ' Opening the template must raise no message. The expected texts are its values, e.g. ID
        ' 12 = 100 with factor fx0,1 shown as "10 A".
        Assert.Empty(Oeffnen(Datensatz("Vorlage_PL12.jsc")))
        Oberflaeche.Tun(Sub()
                            Assert.True(F.S_Datei_geladen.Checked)
                            Assert.Equal("Lader L12", F.LGeraet_D.Text)
                            Assert.Equal("1427G13", F.LProject_D.Text)
                            Assert.Equal("01.02.00", F.LSWV_D.Text)
                            Assert.Equal("05.11.24 B01", F.LPV_D.Text)
                            Assert.Equal("10 A", F.TB_I12.Text)
                            Assert.Equal("40 °C", F.TB_I15.Text)
                            Assert.Equal("Ladestrom", F.L_I12.Text)
                            ' The template sets bits 0 and 2 and clears bit 1, which makes ID 19
                            ' equal 5.
                            Assert.True(F.RB_Bin_sammel0.Checked)
                            Assert.False(F.RB_Bin_sammel1.Checked)
                            Assert.True(F.RB_Bin_sammel2.Checked)
                            Assert.Equal("Standardvorlage L12", F.TB_comment.Text)
                            Assert.False(F.L_Datei_no.Visible)
                            Assert.True(F.Menue_Datei_Schliessen.Enabled)
                            Assert.True(F.DPara_aendern.Enabled)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Fremdes_Modell_laedt_nach_Warnung_und_Fremddatei_gar_nicht()
        Starten()
        ' Only ID 1 changes to 99. The model is then unknown, so the file loads after a warning
        ' and the model shows as "-".
        Dim Fremd = Datensatz("Vorlage_PL12.jsc", Sub(ds) ds.Tables(0).Select("ID = 1")(0)("Wert") = "99")
        Dim Meldungen = Oeffnen(Fremd)
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Dateisatz ist von einem Gerät das nicht in der Geräteliste definiert ist"))
        Oberflaeche.Tun(Sub()
                            Assert.True(F.S_Datei_geladen.Checked)
                            Assert.Equal("-", F.LGeraet_D.Text)
                        End Sub)

        Starten()
        Dim Liste As String = Path.Combine(Ordner(), "Liste.jsc")
        ' A readable XML file of another layout, given the .jsc extension, must be rejected, and
        ' nothing is loaded.
        File.Copy(Path.Combine(DatenQuelle, "Geraeteliste.xml"), Liste)
        Meldungen = Oeffnen(Liste)
        Assert.Contains(Meldungen, Function(m) m.StartsWith("Datei kann nicht gelesen werden."))
        Oberflaeche.Tun(Sub() Assert.False(F.S_Datei_geladen.Checked))
    End Sub

    <Fact>
    Public Sub Feld_Bit_und_Kommentar_aendern_den_Datensatz()
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub()
                            F.NUD_I12.Value = 150
                            ' The field writes through to the row at once, as a string. 150 times
                            ' the factor 0.1 shows as "15 A".
                            Assert.Equal("150", Zeile(12)("Wert"))
                            Assert.Equal("15 A", F.TB_I12.Text)
                            Oberflaeche.Klick(F.RB_Bin_sammel1)
                            ' Setting bit 1 on top of bits 0 and 2 turns ID 19 from 5 into 7.
                            Assert.Equal("7", Zeile(19)("Wert"))
                            F.TB_comment.Text = "Geändert"
                            Assert.Equal("Geändert", Zeile(100)("Wert"))
                            F.NUD_I32.Value = 7
                            Assert.Equal("7", Zeile(32)("Wert"))
                            ' ID 32 has no unit, so the text is the value and a trailing space.
                            Assert.Equal("7 ", F.TB_I32.Text)
                        End Sub)

        ' Rohdaten der Datei: ein Wert über dem Wmax des Felds
        Level(F.Menue_Level_4, "Tiefspannung")
        Oberflaeche.Tun(Sub() F.TC1.SelectedTab = F.TP_Datei_Ausf)
        ' Typing 250 into the raw grid, above Wmax 200, raises no message for file data. The field
        ' stays capped at 200 and shows 20 A.
        Assert.Empty(Oberflaeche.MitDialogen(Sub() Oberflaeche.Eintippen(F.DGV_datei, 12, "250")))
        Oberflaeche.Tun(Sub()
                            Assert.Equal(200D, F.NUD_I12.Maximum)
                            Assert.Equal("20 A", F.TB_I12.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Umrechnung_na_fx_fz_fa_und_fUa_max()
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub()
                            ' Zeile 29 des Datensatzes: 6 Zellen
                            Assert.Equal(200.0, F.P_WertUmrechnen(200, "NA"))
                            ' Both comma and point work as decimal separator: 200 × 0.5 = 100 and
                            ' 111 × 0.3 = 33.3.
                            Assert.Equal(100.0, F.P_WertUmrechnen(200, "fx0,5"))
                            Assert.Equal(33.3, F.P_WertUmrechnen(111, "fx0.3"))
                            Assert.Equal(120.0, F.P_WertUmrechnen(200, "fz0,1"), 6)
                            ' The two numbers after fa are used as 200 × 0.25 + 3.8 = 53.8.
                            Assert.Equal(53.8, F.P_WertUmrechnen(200, "fa0,25;3.8"), 6)
                            Assert.Equal(16.8, F.P_WertUmrechnen(200, "fUa_max"), 6)
                            ' The code letters must match in case. An unrecognised code yields 0,
                            ' not the raw value.
                            Assert.Equal(0.0, F.P_WertUmrechnen(200, "FX0,5"))
                            ' Replacing the comma keeps the check independent of the culture's
                            ' decimal separator.
                            Assert.Equal("13.5 V", F.TB_I14.Text.Replace(",", "."))
                        End Sub)
    End Sub

    <Fact>
    Public Sub Versionsdialog_aendert_Zeilen_8_bis_11_und_begrenzt_auf_Wmax()
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Dim d As DPara_Aender = Nothing
        Oberflaeche.Tun(Sub()
                            Oberflaeche.Klick(F.DPara_aendern)
                            d = Global.PIC_Com_2._01.My.MyProject.Forms.DPara_Aender
                        End Sub)
        Dim Meldungen = Oberflaeche.MitDialogen(Sub()
                                                    d.TB_Version.Text = "x"
                                                    d.OK_Button.PerformClick()
                                                End Sub)
        ' "x" is rejected with one message. ID 8 keeps its old 1, and the dialog stays open for
        ' another try.
        Assert.Equal({"Bitte nur Zahlen von 0 bis 255 eingeben."}, Meldungen)
        Oberflaeche.Tun(Sub()
                            Assert.Equal("1", Zeile(8)("Wert"))
                            Assert.True(d.Visible)
                        End Sub)
        Meldungen = Oberflaeche.MitDialogen(Sub()
                                                d.TB_Version.Text = "3"
                                                d.TB_Jahr.Text = "25"
                                                d.TB_Monat.Text = "13"
                                                d.TB_Tag.Text = "9"
                                                d.OK_Button.PerformClick()
                                            End Sub)
        ' Month 13 is above WMAX 12, so it is stored as 12. The other three fields are taken
        ' unchanged.
        Assert.Contains(Meldungen, Function(m) m.Contains("ueberschreitet WMAX = 12"))
        Oberflaeche.Tun(Sub()
                            Assert.Equal("3", Zeile(8)("Wert"))
                            Assert.Equal("25", Zeile(9)("Wert"))
                            Assert.Equal("12", Zeile(10)("Wert"))
                            Assert.Equal("9", Zeile(11)("Wert"))
                            Assert.StartsWith("09.", F.LPV_D.Text)
                            ' LPV_D reads day.month.year, then B and a two-digit version. Day 9,
                            ' year 25 and version 3 give "09." and ".25 B03".
                            Assert.EndsWith(".25 B03", F.LPV_D.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Speichern_und_Speichern_unter_mit_zusammengesetztem_Namen()
        Starten()
        Dim Pfad = Datensatz("Vorlage_PL12.jsc")
        Oeffnen(Pfad)
        Oberflaeche.Tun(Sub()
                            F.NUD_I20.Value = 42
                            Oberflaeche.Klick(F.Menue_Datei_DatensatzSpeichern)
                        End Sub)
        ' Plain save writes back to the opened path, checked by reading ID 20 from the file.
        Assert.Equal("42", Wert(Pfad, 20))

        Dim Vorschlag As New List(Of String)
        Dim Neu As String = Path.Combine(Ordner(), "1427G13B01_241105.jsc")
        Oberflaeche.Tun(Sub() F.NUD_I21.Value = 43)
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_DateidatensatzSpeichernUnter), Oberflaeche.Datei(Neu, Vorschlag))
        ' The proposal joins project "1427G13", "B01" for version 1 and the date 05.11.24 as
        ' 241105.
        Assert.Equal("1427G13B01_241105.jsc", Path.GetFileName(Vorschlag(0)))
        Oberflaeche.Tun(Sub() F.NUD_I22.Value = 44)
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_DateidatensatzSpeichernUnter))
        ' Cancelling the unsaved-changes dialog while closing keeps the data set loaded.
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_Schliessen), Sub(f) CType(f, D_DataChanged).Abbrechen_Button.PerformClick())
        Oberflaeche.Tun(Sub() Assert.True(F.S_Datei_geladen.Checked))

        Starten()
        ' A fresh start opens the file saved under the new name, and both changes saved before
        ' must show.
        Assert.Empty(Oeffnen(Neu))
        Oberflaeche.Tun(Sub()
                            Assert.Equal(42D, F.NUD_I20.Value)
                            Assert.Equal(43D, F.NUD_I21.Value)
                        End Sub)
    End Sub

    <Fact>
    Public Sub Schliessen_fragt_nach_Aenderungen()
        Dim Ja As Action(Of Form) = Sub(f) CType(f, D_DataChanged).JA_Button.PerformClick()
        Dim Nein As Action(Of Form) = Sub(f) CType(f, D_DataChanged).Nein_Button.PerformClick()
        Dim Abbrechen As Action(Of Form) = Sub(f) CType(f, D_DataChanged).Abbrechen_Button.PerformClick()
        ' Each case gives the dialog answer, whether the data set stays loaded, and ID 24 in the
        ' file afterwards. Cancel and No both leave 30 on disk, and only Yes saves 25.
        For Each Fall In {(Abbrechen, True, "30"), (Nein, False, "30"), (Ja, False, "25")}
            Starten()
            Dim Pfad = Datensatz("Vorlage_PL12.jsc")
            Oeffnen(Pfad)
            Oberflaeche.Tun(Sub() F.NUD_I24.Value = 25)
            Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_Schliessen), Fall.Item1)
            Oberflaeche.Tun(Sub() Assert.Equal(Fall.Item2, F.S_Datei_geladen.Checked))
            Assert.Equal(Fall.Item3, Wert(Pfad, 24))
        Next

        ' The last case closed the file, so it is opened again in the same instance.
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub() F.NUD_I24.Value = 26)
        ' Cancelling the same dialog from Öffnen keeps the unsaved 26. Cancelling it from Beenden
        ' keeps the window open.
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_Oeffnen), Abbrechen)
        Oberflaeche.Tun(Sub() Assert.Equal("26", Zeile(24)("Wert")))
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Dat_Beenden), Abbrechen)
        Oberflaeche.Tun(Sub() Assert.True(F.Visible))
    End Sub

    <Fact>
    Public Sub Export_als_TSV_mit_Kopfzeile_und_einer_Zeile_je_Parameter()
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Level(F.Menue_Level_4, "Tiefspannung")
        Dim Ziel As String = Path.Combine(Ordner(), "export.tsv")
        Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.B_D_ExportAlsCsv), Oberflaeche.Datei(Ziel))
        Dim Zeilen = File.ReadAllLines(Ziel)
        ' A header line and one line for each of 38 parameters.
        Assert.Equal(39, Zeilen.Length)
        Assert.Equal("ID" & vbTab & "Para_Name_techn" & vbTab & "Wert" & vbTab & "Wmin" & vbTab & "Wmax" & vbTab & "Art" & vbTab & "Umrechnungsfaktor" & vbTab & "Kommentar_techn" & vbTab & "Level", Zeilen(0))
        ' With the header at index 0, index 13 is the ID 12 row. The empty Kommentar_techn gives
        ' two tabs in a row, and the factor keeps its comma.
        Assert.Equal("12" & vbTab & "i_lade" & vbTab & "100" & vbTab & "10" & vbTab & "200" & vbTab & "A" & vbTab & "fx0,1" & vbTab & vbTab & "1", Zeilen(13))
    End Sub

    <Fact>
    Public Sub Benutzerlevel_mit_Kennwort_blenden_Felder_und_Reiter_ein()
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub()
                            Assert.True(F.NUD_I12.Visible)
                            Assert.False(F.NUD_I16.Visible)
                        End Sub)
        ' A wrong password is reported and the level stays 1.
        Assert.Contains("Passwort ist falsch.", Level(F.Menue_Level_2, "falsch"))
        Oberflaeche.Tun(Sub() Assert.Equal(1, Oberflaeche.Feld(F, "Benutzerlevel")))
        Assert.Empty(Level(F.Menue_Level_2, "4321"))
        Oberflaeche.Tun(Sub()
                            ' At level 2, NUD_I16 appears, while NUD_I23 and TP_Komm2 stay hidden
                            ' until level 4.
                            Assert.Equal(2, Oberflaeche.Feld(F, "Benutzerlevel"))
                            Assert.True(F.NUD_I16.Visible)
                            Assert.False(F.NUD_I23.Visible)
                            Assert.DoesNotContain(F.TP_Komm2, F.TC1.TabPages.Cast(Of TabPage))
                        End Sub)
        Assert.Empty(Level(F.Menue_Level_4, "Tiefspannung"))
        Oberflaeche.Tun(Sub()
                            Assert.True(F.NUD_I23.Visible)
                            For Each Reiter In {F.TP_Geraet_Ausf, F.TP_Datei_Ausf, F.TP_Komm1, F.TP_Komm2}
                                Assert.Contains(Reiter, F.TC1.TabPages.Cast(Of TabPage))
                            Next
                        End Sub)
    End Sub

    <Fact>
    Public Sub NUP_Schalter_und_Infofenster()
        Starten()
        Oberflaeche.Tun(Sub()
                            Oberflaeche.Klick(F.Button6_NUP_Umschalt)
                            ' The two buttons switch the spin fields between width 43 and width
                            ' 18.
                            Assert.Equal(43, F.NUD_I12.Width)
                            Oberflaeche.Klick(F.Button6_NUP_Umschalt_klen)
                            Assert.Equal(18, F.NUD_I12.Width)
                            Oberflaeche.Klick(F.Help_Ueber_Menue)
                            Dim Info = Global.PIC_Com_2._01.My.MyProject.Forms.AboutBox1
                            Assert.Equal("About PIC-Com", Info.Text)
                            ' The About box must show the assembly version in four parts.
                            Assert.Equal("Version 2.1.0.0", Info.LabelVersion.Text)
                            Assert.StartsWith("Liest, vergleicht und schreibt", Info.TextBoxDescription.Text)
                            Info.Close()
                        End Sub)
    End Sub

End Class
