' Stand-in for the outside programs that PIC-Com starts and that Windows, Outlook or the FTDI
' driver bring, none of which these machines have. The build copies this one program under each
' name; what it does follows the name it was started under, and it writes what it was given into
' <Name>.log beside itself:
'   MailSendAttachCmd.exe  Empfänger Betreff Text Anhang: records the mail and keeps a copy of the
'                          attachment in Mail/; with /registrieren it registers a mailto handler
'                          that names Outlook, as a mail program's install would.
'   devmgmt.msc            the device manager: lists the serial ports, and the ones seen before but
'                          no longer present only while DEVMGR_SHOW_NONPRESENT_DEVICES=1.
'   FTClean.exe, DPInst.exe, FTDIUNIN.exe: the FTDI driver tools; each says what it was asked to do.
Imports System.IO
Imports Microsoft.Win32

Module Aussenprogramm
    Private ReadOnly Ich As String = Reflection.Assembly.GetEntryAssembly().Location
    Private ReadOnly Ordner As String = Path.GetDirectoryName(Ich)
    Private ReadOnly Name As String = Path.GetFileNameWithoutExtension(Ich)

    Sub Main(ByVal Argumente() As String)
        Select Case Name
            Case "MailSendAttachCmd"
                If Argumente.Length = 1 AndAlso Argumente(0) = "/registrieren" Then
                    Registry.ClassesRoot.CreateSubKey("mailto\shell\open\command").SetValue("", """C:\Program Files\Microsoft Office\Office16\OUTLOOK.EXE"" -c IPM.Note /m ""%1""")
                    Melden("mailto-Handler registriert")
                Else
                    Dim Ablage As String = Path.Combine(Ordner, "Mail")
                    Directory.CreateDirectory(Ablage)
                    File.Copy(Argumente(3), Path.Combine(Ablage, Path.GetFileName(Argumente(3))), True)
                    Melden("An: " & Argumente(0) & " | Betreff: " & Argumente(1) & " | Text: " & Argumente(2) & " | Anhang: " & Path.GetFileName(Argumente(3)))
                End If
            Case "devmgmt"
                Dim Gesehen As String = Path.Combine(Ordner, "devmgmt.ports")
                Dim Vorhanden = System.IO.Ports.SerialPort.GetPortNames()
                Dim Bekannt = If(File.Exists(Gesehen), File.ReadAllLines(Gesehen), New String() {}).Union(Vorhanden).ToArray()
                File.WriteAllLines(Gesehen, Bekannt)
                Dim Liste As New List(Of String)(Vorhanden)
                If Environment.GetEnvironmentVariable("DEVMGR_SHOW_NONPRESENT_DEVICES") = "1" Then
                    Liste.AddRange(Bekannt.Except(Vorhanden).Select(Function(p) p & " (nicht vorhanden)"))
                End If
                Melden("Anschlüsse (COM & LPT): " & String.Join(", ", Liste))
            Case "FTClean"
                Melden("FTDI-Treiber und ihre Registry-Einträge entfernen " & String.Join(" ", Argumente))
            Case "DPInst"
                Melden("FTDI-Treiber aus " & Ordner & " installieren " & String.Join(" ", Argumente))
            Case "FTDIUNIN"
                Melden("FTDI-Treiber deinstallieren nach " & String.Join(" ", Argumente))
        End Select
    End Sub

    Private Sub Melden(ByVal Text As String)
        Console.WriteLine(Name & ": " & Text)
        File.AppendAllText(Path.Combine(Ordner, Name & ".log"), Text & Environment.NewLine)
    End Sub
End Module
