' Stand-in for FTDI's D2XX driver module, which calls FTD2XX.DLL, a Windows DLL that these machines
' lack. It keeps the members the program calls: FT_OK, the device count and Sleep. On Linux an
' attached FTDI adapter shows up as a /dev/ttyUSB* port, so those ports are counted.
Namespace Global
    Public Module D2XX_Unit_NET
        Public Const FT_OK As Integer = 0

        Public Function FT_CreateDeviceInfoList(ByRef lpdwNumDevs As Integer) As Integer
            lpdwNumDevs = System.IO.Directory.GetFiles("/dev", "ttyUSB*").Length
            Return FT_OK
        End Function

        Public Sub Sleep(ByVal dwMilliseconds As Integer)
            System.Threading.Thread.Sleep(dwMilliseconds)
        End Sub
    End Module
End Namespace
