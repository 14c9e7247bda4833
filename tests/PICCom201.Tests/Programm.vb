Imports System.IO

''' <summary>
''' Startet das Programm wie die My-Anwendung: die Daten liegen, wie nach der Installation, im
''' Data-Ordner des Benutzers, und das Hauptformular ist die Standardinstanz von Form1.
''' </summary>
Public Module Programm
    Public ReadOnly DatenQuelle As String = Path.Combine(AppContext.BaseDirectory, "Data")

    Public ReadOnly Property F As Form1
        Get
            Return Global.PIC_Com_2._01.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Ein neues Hauptformular zeigen; zurück kommen die Meldungen beim Start.</summary>
    Public Function Starten() As List(Of String)
        Dim Data As String = Application.LocalUserAppDataPath & "/Data"
        Directory.CreateDirectory(Data)
        For Each Datei In Directory.GetFiles(DatenQuelle)
            File.Copy(Datei, Path.Combine(Data, Path.GetFileName(Datei)), True)
        Next
        Oberflaeche.Tun(Sub() Global.PIC_Com_2._01.My.MyProject.Forms.Form1 = Nothing)
        Return Oberflaeche.MitDialogen(Sub() F.Show())
    End Function

    ''' <summary>Eine Kopie einer mitgelieferten Vorlage als Datensatz zum Bearbeiten.</summary>
    Public Function Datensatz(ByVal Vorlage As String) As String
        Dim Ziel As String = Path.Combine(Path.GetTempPath(), "piccom-test-" & Guid.NewGuid().ToString("N") & ".jsc")
        File.Copy(Path.Combine(DatenQuelle, Vorlage), Ziel)
        Return Ziel
    End Function
End Module
