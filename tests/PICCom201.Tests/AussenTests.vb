Imports System.IO
Imports Microsoft.Win32

Public Class AussenTests

    ''' <summary>
    ''' The helper tools and their .log files lie beside the test binaries, so every path in this
    ''' class is relative to this folder.
    ''' </summary>
    Private Shared ReadOnly Bin As String = AppContext.BaseDirectory

    ''' <summary>Wartet, bis die Attrappe ihre Zeile ins Protokoll geschrieben hat, und gibt es zurück.</summary>
    Private Shared Function Protokoll(ByVal Datei As String, ByVal Zeilen As Integer) As String()
        Dim Pfad As String = Path.Combine(Bin, Datei)
        Dim Ende = Date.Now.AddSeconds(20)
        ' Polls every 100 ms for up to 20 seconds until the file exists with at least Zeilen
        ' lines. After a timeout it still reads the file. A missing log then ends in a
        ' FileNotFoundException, and too few lines end in an index error at the caller.
        Do Until (File.Exists(Pfad) AndAlso File.ReadAllLines(Pfad).Length >= Zeilen) OrElse Date.Now > Ende
            Threading.Thread.Sleep(100)
        Loop
        Return File.ReadAllLines(Pfad)
    End Function

    ''' <summary>
    ''' Old logs must go, so Protokoll's line counts only see lines from this test. File.Delete on a
    ''' missing file is not an error.
    ''' </summary>
    Private Shared Sub Loeschen(ByVal ParamArray Dateien() As String)
        For Each d In Dateien
            File.Delete(Path.Combine(Bin, d))
        Next
    End Sub

    <Fact>
    Public Sub Mail_senden_nur_mit_Outlook_Handler_und_mit_Anhang()
        ' With no mailto handler registered, the send entry must stay hidden. The False argument
        ' keeps a missing key from throwing.
        Registry.ClassesRoot.DeleteSubKeyTree("mailto", False)
        Starten()
        Oberflaeche.Tun(Sub() Assert.False(F.Menue_Datei_Senden.Available))

        ' Registers the mail tool as handler, and the later Starten must then pick it up and show
        ' both send entries.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Bin, "MailSendAttachCmd.exe") & """ /registrieren") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Loeschen("MailSendAttachCmd.log")
        ' Die Mailkopie geht nach c:\temp; unter Mono ist das ein Ordner im Arbeitsverzeichnis.
        Directory.CreateDirectory(Path.Combine(Bin, "c:", "temp"))
        Starten()
        Oeffnen(Datensatz("Vorlage_PL12.jsc"))
        Oberflaeche.Tun(Sub()
                            Assert.True(F.Menue_Datei_Senden.Available)
                            Assert.True(F.Menue_GDaten_Senden.Available)
                            Oberflaeche.Klick(F.Menue_Datei_Senden)
                        End Sub)
        Dim Mail = Protokoll("MailSendAttachCmd.log", 1)
        ' The attachment is named after the data set with "-Mail" added. Its ID 100 must still
        ' hold the template's comment.
        Assert.Equal("An: Adresse | Betreff: Dateidatensatz aus paraTEC | Text: Anmerkungen zum Datensatz: | Anhang: 1427G13B01_241105-Mail.jsc", Mail(0))
        Assert.Equal("Standardvorlage L12", Wert(Path.Combine(Bin, "Mail", "1427G13B01_241105-Mail.jsc"), 100))
    End Sub

    <Fact>
    Public Sub Geraetemanager_zeigt_abgezogene_Ports_nur_nach_dem_Einschalten()
        Loeschen("devmgmt.log", "devmgmt.ports")
        Geraet_Starten(Path.Combine(DatenQuelle, "Vorlage_PL12.jsc"))
        Starten()
        Oberflaeche.Tun(Sub() Oberflaeche.Klick(F.GerätemanagerToolStripMenuItem))
        ' Each Gerätemanager click appends one line to devmgmt.log, so the n-th click is read at
        ' index n-1 after waiting for n lines.
        Assert.Contains(Port, Protokoll("devmgmt.log", 1)(0))
        Geraet_Stoppen()
        Oberflaeche.Tun(Sub() Oberflaeche.Klick(F.GerätemanagerToolStripMenuItem))
        ' With the device process stopped, the port is still listed, but marked as missing.
        Assert.Contains(Port & " (nicht vorhanden)", Protokoll("devmgmt.log", 2)(1))
        Oberflaeche.Tun(Sub()
                            Oberflaeche.Klick(F.GerätemanagerZurücksetzenToolStripMenuItem)
                            Devmgr()
                        End Sub)
        ' After the reset, the third listing must no longer name the port at all.
        Assert.DoesNotContain(Port, Protokoll("devmgmt.log", 3)(2))
    End Sub

    <Fact>
    Public Sub Form3_startet_die_FTDI_Werkzeuge_und_zeigt_die_Ordner()
        Loeschen("Utilities/FTClean.log", "Utilities/FTDIUNIN.log", "Treiber_Win2000_XP/DPInst.log", "Treiber_Win2000_XP/FTDIUNIN.log", "devmgmt.log")
        Starten()
        Dim Werkzeuge As Form3 = Nothing
        ' The five tool buttons must run without raising any dialog message.
        Assert.Empty(Oberflaeche.MitDialogen(Sub()
                                                 Werkzeuge = New Form3
                                                 Werkzeuge.Show()
                                                 Oberflaeche.Klick(Werkzeuge.B_FTClean)
                                                 Oberflaeche.Klick(Werkzeuge.B_StandardInstall)
                                                 Oberflaeche.Klick(Werkzeuge.B_Unin1)
                                                 Oberflaeche.Klick(Werkzeuge.B_Unin2)
                                                 Oberflaeche.Klick(Werkzeuge.B_Devmgr)
                                             End Sub))
        ' The variable is read in the test's own process, so the Devmgr button must set it in this
        ' process's environment.
        Assert.Equal("1", Environment.GetEnvironmentVariable("DEVMGR_SHOW_NONPRESENT_DEVICES"))
        Oberflaeche.Tun(Sub() Oberflaeche.Klick(Werkzeuge.B_COM_Ports_Unvisible))
        Assert.Equal("0", Environment.GetEnvironmentVariable("DEVMGR_SHOW_NONPRESENT_DEVICES"))
        Oberflaeche.Tun(Sub()
                            Oberflaeche.Klick(Werkzeuge.B_Dirs)
                            Assert.StartsWith("Application.StartupPath " & Application.StartupPath, Werkzeuge.TextBox1.Text)
                            Assert.Contains("Application.LocalUserAppDataPath " & Application.LocalUserAppDataPath, Werkzeuge.TextBox1.Text)
                            Werkzeuge.Close()
                        End Sub)
        ' Each tool writes one log line, checked after the dialogs are gone; DPInst's line is only
        ' checked for its start.
        Assert.Equal({"FTDI-Treiber und ihre Registry-Einträge entfernen "}, Protokoll("Utilities/FTClean.log", 1))
        Assert.StartsWith("FTDI-Treiber aus ", Protokoll("Treiber_Win2000_XP/DPInst.log", 1)(0))
        Assert.Equal({"FTDI-Treiber deinstallieren nach FTDIUNIN.INI"}, Protokoll("Treiber_Win2000_XP/FTDIUNIN.log", 1))
        Assert.Equal({"FTDI-Treiber deinstallieren nach FTDIUNIN.INI"}, Protokoll("Utilities/FTDIUNIN.log", 1))
        Assert.StartsWith("Anschlüsse (COM & LPT): ", Protokoll("devmgmt.log", 1)(0))
    End Sub

    <Fact>
    Public Sub Fehlendes_Werkzeug_wird_gemeldet()
        Dim Werkzeug As String = Path.Combine(Bin, "Utilities", "FTClean.exe")
        ' The tool is renamed away so that starting it fails. Finally puts it back even when an
        ' assertion fails, since the other tests need it.
        File.Move(Werkzeug, Werkzeug & ".weg")
        Try
            Starten()
            Dim Meldungen = Oberflaeche.MitDialogen(Sub() FTClean())
            Assert.Single(Meldungen)
            ' Exactly one message, made of the tool's full path, then ": " and the error text.
            Assert.StartsWith(F.Utilitiespfad & "FTClean.exe: ", Meldungen(0))
        Finally
            File.Move(Werkzeug & ".weg", Werkzeug)
        End Try
    End Sub

    <Fact>
    Public Sub Dateityp_jsc_wird_registriert()
        Call New FileRegExample().RegisterType()
        Dim Endung = Registry.ClassesRoot.OpenSubKey(".jsc")
        ' The .jsc extension must map to the renriTra type, whose icon and open command point at
        ' the running program.
        Assert.Equal("renriTra", Endung.GetValue(""))
        Assert.Equal("application/renriTra-Datensatz", Endung.GetValue("Content Type"))
        Assert.Equal(Application.StartupPath & "\S-Logo-Star.ico,0", Registry.ClassesRoot.OpenSubKey("renriTra\DefaultIcon").GetValue(""))
        Assert.Equal("""" & Application.ExecutablePath & """ ""%1""", Registry.ClassesRoot.OpenSubKey("renriTra\shell\open\command").GetValue(""))
    End Sub

End Class
