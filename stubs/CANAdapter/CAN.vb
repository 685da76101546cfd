' Stand-in for the CAN adapter and its driver DLL, which are hardware and are not to be had here.
' Only the VCI_* calls and structures the program makes. The "bus" is a TCP link to the controller
' stand-in (127.0.0.1, port from the CAN_STANDIN_PORT variable, 5021 if unset); each frame crosses
' it as 13 bytes: the ID (4 bytes, low first), DataLen, data0 to data7. Calls return 1 on success,
' 0 on failure, as the program checks.
Imports System.Net.Sockets

Public Class CAN
    Public Structure VCI_CAN_OBJ
        Dim ID As UInteger
        Dim TimeStamp As UInteger
        Dim TimeFlag As Byte
        Dim SendType As Byte
        Dim RemoteFlag As Byte
        Dim ExternFlag As Byte
        Dim DataLen As Byte
        Dim data0 As Byte
        Dim data1 As Byte
        Dim data2 As Byte
        Dim data3 As Byte
        Dim data4 As Byte
        Dim data5 As Byte
        Dim data6 As Byte
        Dim data7 As Byte
    End Structure

    Public Structure VCI_ERR_INFO
        Dim ErrCode As UInteger
    End Structure

    Public Structure VCI_INIT_CONFIG
        Dim AccCode As Integer
        Dim AccMask As Integer
        Dim Filter_Renamed As Byte
        Dim Timing0 As Byte
        Dim Timing1 As Byte
        Dim Mode As Byte
    End Structure

    Private Shared bus As TcpClient
    Private Shared lastError As UInteger

    Public Shared Function VCI_OpenDevice(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal Reserved As Integer) As Integer
        Try
            Dim port As Integer = Val(Environment.GetEnvironmentVariable("CAN_STANDIN_PORT"))
            bus = New TcpClient("127.0.0.1", If(port > 0, port, 5021))
            Return 1
        Catch ex As SocketException
            bus = Nothing
            Return 0
        End Try
    End Function

    Public Shared Function VCI_CloseDevice(ByVal DevType As Integer, ByVal DevIndex As Integer) As Integer
        If bus Is Nothing Then Return 0
        bus.Close()
        bus = Nothing
        Return 1
    End Function

    Public Shared Function VCI_InitCAN(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer, ByRef InitConfig As VCI_INIT_CONFIG) As Integer
        Return If(bus Is Nothing, 0, 1)
    End Function

    Public Shared Function VCI_SetReference(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer, ByVal RefType As Integer, ByRef pData As Integer) As Integer
        Return If(bus Is Nothing, 0, 1)
    End Function

    Public Shared Function VCI_StartCAN(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer) As Integer
        Return If(bus Is Nothing, 0, 1)
    End Function

    Public Shared Function VCI_ResetCAN(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer) As Integer
        Return If(bus Is Nothing, 0, 1)
    End Function

    ''' <summary>Sends Len frames; here the program always sends one, so only pSend itself goes out.</summary>
    Public Shared Function VCI_Transmit(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer, ByRef pSend As VCI_CAN_OBJ, ByVal Len As Integer) As Integer
        If bus Is Nothing Then Return 0
        Dim f() As Byte = {CByte(pSend.ID And 255), CByte((pSend.ID >> 8) And 255), CByte((pSend.ID >> 16) And 255), CByte(pSend.ID >> 24), pSend.DataLen,
                           pSend.data0, pSend.data1, pSend.data2, pSend.data3, pSend.data4, pSend.data5, pSend.data6, pSend.data7}
        Try
            bus.GetStream().Write(f, 0, f.Length)
            Return 1
        Catch ex As Exception
            lastError = 1
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Waits up to WaitTime ms for a frame. The driver fills an array from the address of pReceive;
    ''' a managed caller's ByRef reaches only that first element, so one frame is given at a time.
    ''' </summary>
    Public Shared Function VCI_Receive(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer, ByRef pReceive As VCI_CAN_OBJ, ByVal Len As Integer, ByVal WaitTime As Integer) As Integer
        If bus Is Nothing Then Return 0
        Dim f(12) As Byte
        Dim got As Integer = 0
        Try
            bus.ReceiveTimeout = Math.Max(WaitTime, 1)
            Do While got < 13
                Dim n As Integer = bus.GetStream().Read(f, got, 13 - got)
                If n = 0 Then Return 0
                got += n
            Loop
        Catch ex As Exception
            lastError = 2
            Return 0
        End Try
        pReceive.ID = BitConverter.ToUInt32(f, 0)
        pReceive.DataLen = f(4)
        pReceive.ExternFlag = 1
        pReceive.data0 = f(5) : pReceive.data1 = f(6) : pReceive.data2 = f(7) : pReceive.data3 = f(8)
        pReceive.data4 = f(9) : pReceive.data5 = f(10) : pReceive.data6 = f(11) : pReceive.data7 = f(12)
        Return 1
    End Function

    Public Shared Function VCI_ReadErrInfo(ByVal DevType As Integer, ByVal DevIndex As Integer, ByVal CANIndex As Integer, ByRef pErrInfo As VCI_ERR_INFO) As Integer
        pErrInfo.ErrCode = lastError
        Return 1
    End Function
End Class
