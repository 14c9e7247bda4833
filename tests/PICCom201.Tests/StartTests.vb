''' <summary>
''' Starts the program and checks, on the interface thread, the start-up message, the device-list
''' version, the log text and that the port list matches the computer's serial ports.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_liest_Geraeteliste_und_zeigt_Ports()
        Dim Meldungen = Starten()
        ' The assertions go through Tun because F and its controls belong to the interface thread
        ' that created them.
        Oberflaeche.Tun(Sub()
                            Assert.Contains("Error ProgVersion auswählen", Meldungen)
                            Assert.Equal("1.0", Oberflaeche.Feld(F, "GeraetelistenVersion"))
                            Assert.Contains("PIC-Com erfolgreich gestartet", F.TB_Log.Text)
                            Assert.Equal(My.Computer.Ports.SerialPortNames.Count, F.CB_Com.Items.Count)
                        End Sub)
        Console.WriteLine(String.Join(" | ", Meldungen))
    End Sub

End Class
