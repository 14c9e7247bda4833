Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Startet und stoppt die Geräte-Attrappe aus stubs/Geraet an /dev/ttyUSB0 und liest ihren
''' Speicher aus dem Abbild, das sie nach jedem Schreiben ablegt.
''' </summary>
Public Module Attrappe
    ''' <summary>
    ''' Repository root, five directories above the test binaries; Skript finds
    ''' stubs/Geraet/geraet.sh below it.
    ''' </summary>
    Public ReadOnly Wurzel As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../.."))
    ''' <summary>
    ''' Geraet_Starten deletes this file before each start, and the device rewrites all 256
    ''' "Adresse=Wert" lines on every write command. The file's absence therefore means no write
    ''' command has reached the device since it started.
    ''' </summary>
    Public ReadOnly Abbild As String = Path.Combine(Path.GetTempPath(), "piccom-speicher.txt")
    ''' <summary>
    ''' Every test uses this one port and the one Abbild file, which is why test parallelisation is
    ''' switched off for the assembly.
    ''' </summary>
    Public Const Port As String = "/dev/ttyUSB0"

    Public Sub Geraet_Starten(ByVal Datensatz As String, Optional ByVal Schreibschutz As Boolean = False)
        File.Delete(Abbild)
        ' The 65 goes to the device as the byte it sends back for the init command.
        Skript("start """ & Datensatz & """ 65 " & Abbild, Schreibschutz)
    End Sub

    Public Sub Geraet_Stoppen()
        Skript("stop", False)
    End Sub

    Private Sub Skript(ByVal Argumente As String, ByVal Schreibschutz As Boolean)
        Dim Start As New ProcessStartInfo("bash", """" & Path.Combine(Wurzel, "stubs/Geraet/geraet.sh") & """ " & Argumente) With {.UseShellExecute = False}
        ' Set only in the child's environment, so only this device start refuses write enable by
        ' answering 0.
        If Schreibschutz Then Start.EnvironmentVariables("PICCOM_SCHREIBSCHUTZ") = "1"
        Using p = Process.Start(Start)
            p.WaitForExit()
        End Using
    End Sub

    Public Function Speicher(ByVal Adresse As Integer) As Integer
        ' Line n holds address n, so "20=77" yields 77 for address 20. It throws when no write
        ' command has come in since the start, because the file is then missing.
        Return CInt(File.ReadAllLines(Abbild)(Adresse).Split("="c)(1))
    End Function

    ''' <summary>Gerät mit der Vorlage starten, Programm starten, Port wählen und verbinden.</summary>
    Public Function Verbunden(Optional ByVal Datensatz As String = Nothing, Optional ByVal Auslesen As Boolean = True, Optional ByVal Schreibschutz As Boolean = False) As List(Of String)
        ' Without a data set, the device starts from the PL12 template. Auto-read and the port are
        ' set before BConnect, so the connect click already uses them.
        Geraet_Starten(If(Datensatz, Path.Combine(DatenQuelle, "Vorlage_PL12.jsc")), Schreibschutz)
        Starten()
        Oberflaeche.Tun(Sub()
                            F.AutoGLesenTSMI.Checked = Auslesen
                            F.CB_Com.SelectedItem = Port
                        End Sub)
        Return Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.BConnect))
    End Function
End Module
