''' <summary>
''' Die Befehle an das Gerät. Jeder Befehl ist ein Byte, dem seine Operanden folgen; das Gerät
''' antwortet mit einem Byte. Ein Byte, das das Gerät nicht kennt, schickt es zurück.
''' </summary>
Public Module Protokoll
    Public Const Befehl_Abfrage As Byte = &H1           ' zyklische Abfrage; Antwort: Antwort_Abfrage
    Public Const Antwort_Abfrage As Byte = &H6
    Public Const Befehl_Freigabe As Byte = &H81         ' mit Freigabe_Schluessel: Schreibfreigabe umschalten
    Public Const Freigabe_Schluessel As Byte = &HAA     ' Antwort: Freigabe_Schluessel
    Public Const Befehl_Lesen As Byte = &H82            ' Adresse; Antwort: das Byte an der Adresse
    Public Const Befehl_Schreiben As Byte = &H83        ' Adresse, Wert; Antwort: das Byte an der Adresse danach
    Public Const Befehl_Init As Byte = &H84             ' Antwort: InitResponse aus der Geräteliste
End Module
