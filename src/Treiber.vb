''' <summary>
''' FTDI-Adapter zählen sowie Treiber- und Gerätemanager-Werkzeuge starten. Die Programme liegen
''' in Form1.Treiberpfad und Form1.Utilitiespfad neben dem Programm.
''' </summary>
Public Module Treiber
    Public FT_Status As Integer
    Public FT_Device_Count As Integer

    ' Der Status geht an FT_Status und wird zurückgegeben, die Anzahl steht danach in FT_Device_Count.
    Public Function GetFTDeviceCount() As Integer
        FT_Status = FT_CreateDeviceInfoList(FT_Device_Count)
        Return FT_Status
    End Function

    ' Nicht vorhandene Geräte (abgezogene COM-Ports) zeigt der Gerätemanager nur, wenn diese
    ' Variable beim Start gesetzt ist; er erbt sie von diesem Prozess.
    Public Sub COM_Ports_Visible()
        Environment.SetEnvironmentVariable("DEVMGR_SHOW_NONPRESENT_DEVICES", "1")
    End Sub

    Public Sub COM_Ports_Invisible()
        Environment.SetEnvironmentVariable("DEVMGR_SHOW_NONPRESENT_DEVICES", "0")
    End Sub

    Public Sub Devmgr()
        Programm_Starten("devmgmt.msc", "")
    End Sub

    Public Sub FTClean()
        Programm_Starten(Form1.Utilitiespfad & "FTClean.exe", "")
    End Sub

    Public Sub StandardInstall()
        Programm_Starten(Form1.Treiberpfad & "DPInst.exe", "")
    End Sub

    Public Sub FTUninst1()
        Programm_Starten(Form1.Treiberpfad & "FTDIUNIN.exe", "FTDIUNIN.INI")
    End Sub

    Public Sub FTUninst2()
        Programm_Starten(Form1.Utilitiespfad & "FTDIUNIN.exe", "FTDIUNIN.INI")
    End Sub

    Private Sub Programm_Starten(ByVal Programm As String, ByVal Argumente As String)
        Try
            Process.Start(Programm, Argumente)
        Catch ex As Exception
            MsgBox(Programm & ": " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
