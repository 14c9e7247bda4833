' Stand-in for the PIC device that PIC-Com talks to over a serial port; no device is attached to
' these machines. It holds a byte memory (address -> byte), filled at its start from a .jsc data
' set (ID -> Wert), and answers the protocol in src/Protokoll.vb on its standard input and output,
' which geraet.sh joins to the port. Aufruf: Geraet.exe <Datensatz.jsc> <InitResponse> [Speicherabbild]
' After every write it stores its memory, one "Adresse=Wert" line each, in the Speicherabbild file.
' With PICCOM_SCHREIBSCHUTZ=1 it is a write-protected device: it refuses write enable with 00h.
Imports System.IO

Module Geraet
    Private Speicher(255) As Byte
    Private Eingang As Stream = Console.OpenStandardInput()
    Private Ausgang As Stream = Console.OpenStandardOutput()

    Sub Main(ByVal Argumente() As String)
        Dim Datensatz As New DataSet
        Datensatz.ReadXmlSchema(Argumente(0))
        Datensatz.ReadXml(Argumente(0))
        For Each Zeile As DataRow In Datensatz.Tables(0).Rows
            Dim Wert As Byte
            If CInt(Zeile("ID")) <= 255 AndAlso Byte.TryParse(CStr(Zeile("Wert")), Wert) Then Speicher(CInt(Zeile("ID"))) = Wert
        Next
        Dim Init As Byte = CByte(Argumente(1))
        Dim Abbild As String = If(Argumente.Length > 2, Argumente(2), Nothing)
        Dim Freigegeben As Boolean = False
        Dim Schreibschutz As Boolean = Environment.GetEnvironmentVariable("PICCOM_SCHREIBSCHUTZ") = "1"

        Do
            Dim Befehl As Integer = Eingang.ReadByte()
            If Befehl < 0 Then Exit Do
            Select Case Befehl
                Case Befehl_Abfrage
                    Antworten(Antwort_Abfrage)
                Case Befehl_Init
                    Antworten(Init)
                Case Befehl_Lesen
                    Antworten(Speicher(Lesen()))
                Case Befehl_Schreiben
                    Dim Adresse As Byte = Lesen()
                    Dim Wert As Byte = Lesen()
                    If Freigegeben Then Speicher(Adresse) = Wert
                    If Abbild IsNot Nothing Then File.WriteAllLines(Abbild, Enumerable.Range(0, 256).Select(Function(a) a & "=" & Speicher(a)))
                    Antworten(Speicher(Adresse))
                Case Befehl_Freigabe
                    Dim Schluessel As Byte = Lesen()
                    If Schreibschutz Then
                        Antworten(0)
                    Else
                        If Schluessel = Freigabe_Schluessel Then Freigegeben = Not Freigegeben
                        Antworten(Schluessel)
                    End If
                Case Else
                    Antworten(CByte(Befehl))
            End Select
        Loop
    End Sub

    Private Function Lesen() As Byte
        Return CByte(Eingang.ReadByte())
    End Function

    Private Sub Antworten(ByVal Wert As Byte)
        Ausgang.WriteByte(Wert)
        Ausgang.Flush()
    End Sub
End Module
