' Stand-in for FTDI's D2XX driver module and the relay board behind it (a Windows DLL and a USB
' device, neither to be had here): only the calls that Form1 makes. The board is the file that
' the environment variable FTD2XX_DEVICE names. It is plugged in while that file exists; it holds
' the output byte as 8 binary digits, bit 7 first, and every read comes from it.
Module D2XX_Unit_NET

    Public Const FT_OK As Integer = 0
    Public Const FT_INVALID_HANDLE As Integer = 1
    Public Const FT_DEVICE_NOT_FOUND As Integer = 2
    Public Const FT_IO_ERROR As Integer = 4

    Private DevicePath As String

    ' Opens board number intDeviceNumber; the file stands for the first and only board.
    Public Function FT_Open(ByVal intDeviceNumber As Integer, ByRef lngHandle As Integer) As Integer
        Dim path As String = Environment.GetEnvironmentVariable("FTD2XX_DEVICE")
        If intDeviceNumber <> 0 OrElse String.IsNullOrEmpty(path) OrElse Not System.IO.File.Exists(path) Then
            Return FT_DEVICE_NOT_FOUND
        End If
        DevicePath = path
        lngHandle = 1
        Return FT_OK
    End Function

    Public Function FT_SetBitMode(ByVal lngHandle As Integer, ByVal intMask As Byte, ByVal intMode As Byte) As Integer
        Return FT_GetStatus(lngHandle, 0, 0, 0)
    End Function

    ' Reads the pins back from the board.
    Public Function FT_GetBitMode(ByVal lngHandle As Integer, ByRef intData As Byte) As Integer
        Dim status As Integer = FT_GetStatus(lngHandle, 0, 0, 0)
        If status <> FT_OK Then Return status
        intData = Convert.ToByte(System.IO.File.ReadAllText(DevicePath).Trim(), 2)
        Return FT_OK
    End Function

    ' Sets the pins to the first byte of the buffer.
    Public Function FT_Write_Bytes(ByVal lngHandle As Integer, ByRef lpszBuffer As Byte, ByVal lngBufferSize As Integer, ByRef lngBytesWritten As Integer) As Integer
        lngBytesWritten = 0
        Dim status As Integer = FT_GetStatus(lngHandle, 0, 0, 0)
        If status <> FT_OK Then Return status
        System.IO.File.WriteAllText(DevicePath, Convert.ToString(lpszBuffer, 2).PadLeft(8, "0"c))
        lngBytesWritten = lngBufferSize
        Return FT_OK
    End Function

    ' Fails once the board is unplugged, that is once its file is gone.
    Public Function FT_GetStatus(ByVal lngHandle As Integer, ByRef lngRxBytes As Integer, ByRef lngTxBytes As Integer, ByRef lngEventsDWord As Integer) As Integer
        If lngHandle <> 1 OrElse DevicePath Is Nothing Then Return FT_INVALID_HANDLE
        If Not System.IO.File.Exists(DevicePath) Then Return FT_IO_ERROR
        lngRxBytes = 0
        lngTxBytes = 0
        lngEventsDWord = 0
        Return FT_OK
    End Function

End Module
