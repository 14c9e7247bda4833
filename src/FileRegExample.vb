''' <summary>
''' Fills a FileTypeRegistrar for the "jsc" extension with the running executable's path and an icon
''' file from the startup folder, then calls CreateType.
''' </summary>
Public Class FileRegExample 
    Public Sub RegisterType() 
        Dim regHelp As New FileTypeRegistrar 
        With regHelp 
            .FullPath = Application.ExecutablePath
            .FileExtension = "jsc"
            .ContentType = "application/renriTra-Datensatz"
            .IconIndex = "0"
            .IconPath = Application.StartupPath & "\S-Logo-Star.ico"
            .ProperName = "renriTra"
            .CreateType
        End With 
    End Sub 
End Class 
