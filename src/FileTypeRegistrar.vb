Imports Microsoft.Win32

''' <summary>
''' Registriert einen Dateityp in HKEY_CLASSES_ROOT: Endung, Inhaltstyp, Symbol und den Befehl,
''' der die Datei mit diesem Programm öffnet.
''' </summary>
Public Class FileTypeRegistrar
    Public FullPath As String
    Public FileExtension As String
    Public ContentType As String
    Public IconIndex As String
    Public IconPath As String
    Public ProperName As String

    Public Sub CreateType()
        Dim extKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("." & FileExtension)
        extKey.SetValue("", ProperName)
        extKey.SetValue("Content Type", ContentType)
        extKey.Close()

        Dim typeKey As RegistryKey = Registry.ClassesRoot.CreateSubKey(ProperName)
        typeKey.CreateSubKey("DefaultIcon").SetValue("", IconPath & "," & IconIndex)
        typeKey.CreateSubKey("shell\open\command").SetValue("", """" & FullPath & """ ""%1""")
        typeKey.Close()
    End Sub
End Class
