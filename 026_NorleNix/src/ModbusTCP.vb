' Modbus TCP client over one socket, with a connect step and two ways to send a request and
' collect its reply. Connect starts an asynchronous connect whose outcome, like each failure, is
' reported through OnRetrunInfo with an InfoNum code. CreateReadHeader builds the request into
' write_data, and its function code then fixes ReadByteLen, StartByte and DataByteLen.
' WriteSyncData then ReadSyncData send and block for the reply; WriteAsyncData sends and receives
' through callbacks, leaving the payload in ReadData and setting ReadSuccess. _asyncBusy allows
' one asynchronous request outstanding at a time.
Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports System.Threading
Imports System

Public Class ModbusTCP

    Private tcpAsyCl As Socket
    Private tcpSyncBuffer As Byte()
    Private _connected As Boolean = False
    ''' <summary>
    ''' Shared, so setting Timeout on any instance changes it for all; it reaches the socket only
    ''' inside Connect, so a new value takes effect at the next Connect, and it bounds only the
    ''' blocking Send and Receive of the synchronous path.
    ''' </summary>
    Private Shared _timeout As UShort = 1000
    Private Shared connectDone As New ManualResetEvent(False)
    Private _ip As String
    Private _port As UShort = 502
    Private write_data() As Byte
    ''' <summary>
    ''' Reply buffer, reallocated to the exact expected reply size before each receive, so its
    ''' Length is what the receive loops wait for.
    ''' </summary>
    Private tcpSyncClBuffer As Byte() = New Byte(256) {}
    ''' <summary>
    ''' Expected reply length, payload offset within the reply and payload length; set from the last
    ''' request's function code and used once the reply is in.
    ''' </summary>
    Private ReadByteLen As Integer = 2
    Private StartByte As Byte = 9
    Private DataByteLen As Byte = 2
    ''' <summary>
    ''' True from BeginConnect until ConnectCallback runs, so callers can poll it to wait out a
    ''' connect.
    ''' </summary>
    Public AsynConnecting As Boolean = False
    ''' <summary>
    ''' 0 while no asynchronous request is outstanding, 1 while one is; an Integer so Interlocked
    ''' can test and set it atomically from the caller's thread and the callback threads.
    ''' </summary>
    Private _asyncBusy As Integer = 0
    ''' <summary>
    ''' Bytes of the current asynchronous reply received so far, summed across however many receives
    ''' it takes.
    ''' </summary>
    Private _received As Integer = 0

    ''' <summary>
    ''' ErrorNum carries an InfoNum value; id and funNum are whatever the raising call passes, 255
    ''' where no request applies.
    ''' </summary>
    Public Delegate Sub RetrunInfo(id As UShort, funNum As Byte, ErrorNum As Byte)

    Public Event OnRetrunInfo As RetrunInfo

    ''' <summary>
    ''' Payload of the last successful asynchronous reply, a fresh array per reply; meaningful only
    ''' once ReadSuccess is True.
    ''' </summary>
    Public ReadData() As Byte
    Public ReadSuccess As Boolean = False

    ''' <summary>
    ''' CallReturnInfo is given these as raw numbers (0, 1, 3, 4, 5), not by name.
    ''' </summary>
    Public Enum InfoNum
        Ok_Connect = 0              '连接成功
        Err_IP = 1                  '连接测试失败
        Err_ConTimeout = 2          '连接超时
        Err_ConErr = 3              '连接失败
        Err_SendFail = 4
        Err_ReadFail = 5
    End Enum

    Public Sub New(ip As String, port As UShort)
        _ip = ip
        _port = port
    End Sub
    '是否连接
    Public ReadOnly Property Connected As Boolean
        Get
            ' False before Connect, after DisConnect, and whenever the socket reports it is no
            ' longer connected.
            Return Not tcpAsyCl Is Nothing AndAlso tcpAsyCl.Connected
        End Get
    End Property
    '超时
    Public Property Timeout As UShort
        Get
            Return _timeout
        End Get
        Set(value As UShort)
            _timeout = value
        End Set
    End Property
    '连接
    Public Function Connect() As Boolean
        Try
            Dim IP_ADD As IPAddress = Nothing
            ' An address that does not parse raises code 1 and returns without touching the
            ' current socket.
            If Not IPAddress.TryParse(_ip, IP_ADD) Then
                CallReturnInfo(255, 255, 1)
                Return False
            End If

            ' The old socket is closed first; a receive still pending on it completes, but
            ' OnReceive ignores it since it is no longer tcpAsyCl, and the busy flag is cleared so
            ' the new socket starts free.
            Dispose()
            Interlocked.Exchange(_asyncBusy, 0)
            Me.tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            Me.tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, CInt(_timeout))
            Me.tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, CInt(_timeout))

            Dim ipep As New IPEndPoint(IP_ADD, CInt(_port))
            AsynConnecting = True
            ' Returns True as soon as the attempt starts; the result arrives later through
            ' ConnectCallback as code 0 or 3.
            Me.tcpAsyCl.BeginConnect(ipep, New AsyncCallback(AddressOf Me.ConnectCallback), tcpAsyCl)
            Return True
        Catch ex As Exception
            _connected = False
            Return False
        End Try
    End Function

    Private Sub ConnectCallback(ar As IAsyncResult)
        ' Runs on a thread-pool thread, so OnRetrunInfo handlers raised here and in the other
        ' callbacks are not on the caller's thread.
        AsynConnecting = False
        Dim client As Socket = DirectCast(ar.AsyncState, Socket)
        ' On failure EndConnect is still called to finish the asynchronous operation, and the
        ' exception it throws is dropped because code 3 has already been raised.
        If client.Connected Then
            CallReturnInfo(255, 255, 0)
            client.EndConnect(ar)
        Else
            CallReturnInfo(1, 255, 3)
            Try
                If Not client Is Nothing Then
                    client.EndConnect(ar)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    'return info
    Protected Overridable Sub CallReturnInfo(id As UShort, funNum As Byte, InfoNum As Byte)
        ' With no handler attached nothing happens; being Overridable, a derived class can take
        ' the codes in place of the event.
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub
    '创建一个报头，用于传输modbustcp指令
    Private Function CreateReadHeader(id As UShort, startAddress As UShort, length As UShort, FunNum As Byte, Optional WriteData As Byte() = Nothing) As Byte()
        ' MBAP header plus request: transaction id, protocol id 0, length 6 (unit id and five PDU
        ' bytes), unit id 0, function code, start address and quantity, each 16-bit value high
        ' byte first. Example: id 3, start 100, length 10, function 3 gives 00 03 00 00 00 06 00
        ' 03 00 64 00 0A.
        Dim buffer As Byte() = New Byte(11) {}
        buffer(0) = CByte(id >> 8)
        buffer(1) = CByte(id And 255)
        buffer(2) = 0
        buffer(3) = 0
        buffer(4) = 0
        buffer(5) = 6
        buffer(6) = 0
        buffer(7) = FunNum
        buffer(8) = CByte(startAddress >> 8)
        buffer(9) = CByte(startAddress And 255)
        buffer(10) = CByte(length >> 8)
        buffer(11) = CByte(length And 255)
        ' Functions 15 and 16 go on with the byte count and the bytes to write; for other
        ' functions the callers' buffer is their serial frame, which is not sent.
        If WriteData IsNot Nothing AndAlso (FunNum = 15 OrElse FunNum = 16) Then
            ' For function 16 with 4 data bytes the buffer grows to 17 bytes, the length field
            ' becomes 11 (7 + 4) and byte 12 holds the byte count 4.
            ReDim Preserve buffer(12 + WriteData.Length)
            buffer(5) = CByte(7 + WriteData.Length)
            buffer(12) = CByte(WriteData.Length)
            Array.Copy(WriteData, 0, buffer, 13, WriteData.Length)
        End If
        Return buffer
    End Function
    '同步发送数据
    Public Function WriteSyncData(startAddress As UShort, length As UShort, FunNum As Byte) As Boolean
        If Not tcpAsyCl Is Nothing AndAlso tcpAsyCl.Connected Then
            ' The function code is passed as the transaction id too, so each request's id equals
            ' its function code.
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try
                ' Send only; the reply waits in the socket until ReadSyncData reads it.
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                Call CallReturnInfo(FunNum, FunNum, 4)
                Return False
            End Try
        Else
            _connected = False
            Call CallReturnInfo(2, FunNum, 3)
            Return False
        End If
    End Function
    '同步读取
    Public Function ReadSyncData(ByRef inData As Byte()) As Boolean
        ' write_data must come from an earlier WriteSyncData or WriteAsyncData call, as it is read
        ' here before any check. A function 3 reply has 9 header bytes (7 MBAP, function code,
        ' byte count) then two bytes per register: a quantity of 10 gives 29 bytes, 20 payload
        ' bytes from index 9. Functions 5 and 6 echo address and value in 12 bytes, the value
        ' being the two bytes from index 10.
        Select Case write_data(7)
            Case 3
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
            Case 6
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select
        If Not tcpAsyCl Is Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ReDim tcpSyncClBuffer(0 To ReadByteLen - 1)
                ' Blocks for up to Timeout milliseconds per receive; a timeout or a closed
                ' connection throws and is reported as code 5.
                Dim received As Integer = 0
                While received < tcpSyncClBuffer.Length
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, received, tcpSyncClBuffer.Length - received, SocketFlags.None)
                    ' Receive returns 0 only when the peer has closed, which would otherwise loop
                    ' forever; throwing routes it to the code 5 report.
                    If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                    received += n
                End While
                ReDim inData(0 To DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                Call CallReturnInfo(write_data(7), write_data(7), 5)
                Return False
            End Try
        Else
            _connected = False
            Call CallReturnInfo(33, write_data(7), 3)
            Return False
        End If
    End Function
    '异步发送数据
    Public Sub WriteAsyncData(startAddress As UShort, length As UShort, FunNum As Byte, Optional WriteData As Byte() = Nothing)
        ' Atomically claims the single outstanding-request slot: 0 becomes 1 and the call goes on;
        ' any other value means the slot was already taken.
        If Interlocked.CompareExchange(_asyncBusy, 1, 0) <> 0 Then
            ' The previous reply has not come: the connection is made again, so that it cannot be
            ' taken for a later request's reply.
            Connect()
            CallReturnInfo(FunNum, FunNum, 4)
            Return
        End If
        ' Cleared before the send so a caller polling ReadSuccess cannot take the previous reply
        ' for this one.
        ReadSuccess = False
        If Not tcpAsyCl Is Nothing AndAlso tcpAsyCl.Connected Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum, WriteData)
            Try
                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, New AsyncCallback(AddressOf OnSend), tcpAsyCl)
                Select Case write_data(7)
                    Case 3
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                    Case 6
                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case 5
                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case 15, 16
                        ' The reply echoes the start address and the count.
                        ReadByteLen = 12
                        StartByte = 8
                        DataByteLen = 4
                    Case Else
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                End Select
                ' OnReceive copies out of this buffer using the StartByte and DataByteLen set
                ' here. A new request made before that reply has arrived reconnects instead.
                ReDim tcpSyncClBuffer(0 To ReadByteLen - 1)
                _received = 0
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), tcpAsyCl)
            Catch ex As Exception
                ' Frees the slot because no callback will; the socket is rebuilt only if it has
                ' dropped.
                Interlocked.Exchange(_asyncBusy, 0)
                If Not tcpAsyCl.Connected Then
                    Connect()
                End If
            End Try
        Else
            ' Not connected: the slot is freed and the call returns without raising any code.
            Interlocked.Exchange(_asyncBusy, 0)
        End If
    End Sub

    Private Sub OnSend(result As IAsyncResult)
        Try
            DirectCast(result.AsyncState, Socket).EndSend(result)
        Catch ex As Exception
            CallReturnInfo(255, 255, 4)
        End Try
    End Sub

    Private Sub OnReceive(result As IAsyncResult)
        Dim n As Integer = 0
        Try
            ' A failed EndReceive counts as zero bytes, the same as a closed connection.
            n = DirectCast(result.AsyncState, Socket).EndReceive(result)
        Catch ex As Exception
            n = 0
        End Try
        ' The receive of a connection closed since is no reply to the requests of this one.
        If result.AsyncState IsNot tcpAsyCl Then Return
        _received += n
        ' A reply split across segments is read on until the length in its header is in.
        If n > 0 AndAlso _received < tcpSyncClBuffer.Length AndAlso (_received < 6 OrElse _received < 6 + tcpSyncClBuffer(4) * 256 + tcpSyncClBuffer(5)) Then
            Try
                DirectCast(result.AsyncState, Socket).BeginReceive(tcpSyncClBuffer, _received, tcpSyncClBuffer.Length - _received, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), result.AsyncState)
                Return
            Catch ex As Exception
                n = 0
            End Try
        End If
        ' Reached for a closed connection, a failed EndReceive or a failed re-arm: the slot is
        ' freed and code 5 raised.
        If n = 0 Then
            ReadSuccess = False
            Interlocked.Exchange(_asyncBusy, 0)
            CallReturnInfo(255, 255, 5)
            Return
        End If
        ' ReadData is filled and ReadSuccess set before the slot is freed, so a poller that sees
        ' ReadSuccess True finds ReadData complete, and a new request cannot clear ReadSuccess
        ' before it is set.
        ReDim ReadData(0 To DataByteLen - 1)
        Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
        ReadSuccess = True
        Interlocked.Exchange(_asyncBusy, 0)
    End Sub
    '断开连接
    Public Sub DisConnect()
        Dispose()
    End Sub
    Protected Sub Dispose()
        ' Shutdown is tried only on a connected socket and its errors ignored; Close and the
        ' Nothing assignment then follow, which makes Connected return False.
        If Not tcpAsyCl Is Nothing Then
            If tcpAsyCl.Connected Then
                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)
                Catch ex As Exception
                End Try
            End If
            tcpAsyCl.Close()
            tcpAsyCl = Nothing
        End If
    End Sub
End Class
