Imports System.IO

''' <summary>
''' Startet das Programm wie die My-Anwendung: die Daten liegen, wie nach der Installation, im
''' Data-Ordner des Benutzers, und das Hauptformular ist die Standardinstanz von Form1.
''' </summary>
Public Module Programm
    Public ReadOnly DatenQuelle As String = Path.Combine(AppContext.BaseDirectory, "Data")

    ' Die Standardinstanzen von My.Forms gelten je Faden: F ist die des Oberflächen-Fadens.
    Public F As Form1

    ''' <summary>Ein neues Hauptformular zeigen; zurück kommen die Meldungen beim Start.</summary>
    Public Function Starten() As List(Of String)
        Dim Data As String = Application.LocalUserAppDataPath & "/Data"
        Directory.CreateDirectory(Data)
        For Each Datei In Directory.GetFiles(DatenQuelle)
            File.Copy(Datei, Path.Combine(Data, Path.GetFileName(Datei)), True)
        Next
        Oberflaeche.Tun(Sub()
                            Global.PIC_Com_2._01.My.MyProject.Forms.Form1 = Nothing
                            F = Global.PIC_Com_2._01.My.MyProject.Forms.Form1
                            ' Im Testprozess ist Application.StartupPath der Ordner des Testhosts;
                            ' das Programm liegt mit seinen Werkzeugen im Ausgabeordner der Tests.
                            F.Treiberpfad = AppContext.BaseDirectory.TrimEnd("/"c) & "\Treiber_Win2000_XP\"
                            F.Utilitiespfad = AppContext.BaseDirectory.TrimEnd("/"c) & "\Utilities\"
                        End Sub)
        Return Oberflaeche.MitDialogen(Sub() F.Show())
    End Function

    ''' <summary>Datei → Dateidatensatz laden, im Dialog den Pfad wählen; zurück kommen die Meldungen.</summary>
    Public Function Oeffnen(ByVal Pfad As String) As List(Of String)
        Return Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(F.Menue_Datei_Oeffnen), Oberflaeche.Datei(Pfad))
    End Function

    ''' <summary>Benutzerlevel über den Anmeldedialog wechseln.</summary>
    Public Function Level(ByVal Eintrag As ToolStripMenuItem, ByVal Kennwort As String) As List(Of String)
        Return Oberflaeche.MitDialogen(Sub() Oberflaeche.Klick(Eintrag),
                                       Sub(f)
                                           CType(f, LoginForm1).PasswordTextBox.Text = Kennwort
                                           CType(f, LoginForm1).OK.PerformClick()
                                       End Sub)
    End Function

    ''' <summary>Eine Kopie einer mitgelieferten Vorlage als Datensatz zum Bearbeiten.</summary>
    Public Function Datensatz(ByVal Vorlage As String, Optional ByVal Aendern As Action(Of DataSet) = Nothing) As String
        Dim Ziel As String = Path.Combine(Ordner(), "Datensatz.jsc")
        File.Copy(Path.Combine(DatenQuelle, Vorlage), Ziel)
        If Aendern IsNot Nothing Then
            Dim ds As New DataSet
            ds.ReadXmlSchema(Ziel)
            ds.ReadXml(Ziel)
            Aendern(ds)
            ds.WriteXml(Ziel, XmlWriteMode.WriteSchema)
        End If
        Return Ziel
    End Function

    ''' <summary>Ein neuer leerer Ordner für die Dateien eines Tests.</summary>
    Public Function Ordner() As String
        Dim Pfad As String = Path.Combine(Path.GetTempPath(), "piccom-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pfad)
        Return Pfad
    End Function

    ''' <summary>Wert der Zeile mit der ID in einer .jsc-Datei.</summary>
    Public Function Wert(ByVal Pfad As String, ByVal ID As Integer) As String
        Dim ds As New DataSet
        ds.ReadXmlSchema(Pfad)
        ds.ReadXml(Pfad)
        Return CStr(ds.Tables(0).Select("ID = " & ID)(0)("Wert"))
    End Function
End Module
