' Wraps one TCP Socket to a remote device. Connect checks the IP and starts an asynchronous
' connect, whose outcome comes back through ConnectCallback and the OnRetrunInfo event.
' WriteAsyncData discards pending input, sends a request frame as hex text ending in CRLF, and
' starts an asynchronous receive. OnReceive copies the reply into ReadData and sets ReadSuccess,
' which callers poll. ReadSyncData instead blocks until a reply of the length implied by the
' request in write_data has arrived. Failures are reported as InfoNum codes through OnRetrunInfo
' rather than thrown, including from the socket callback threads.
Imports System.Net.Sockets
Imports System.Net

''' <summary>
''' 异步客户端
''' </summary>
' In its own namespace, so that the name TCPClient stays Common.TCPClient, the Modbus TCP client.
Namespace BaseClass
Public Class TCPClient
    Private tcpAsyCl As Socket
    Dim tcpSyncBuffer As Byte()
    Private _connected As Boolean = False

    Private _ip As String
    Private _port As UShort = 9090
    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)
    Public Event OnRetrunInfo As RetrunInfo '处理失败、超时等异常情况
    ''' <summary>
    ''' True while a connect started by Connect has not yet reached ConnectCallback.
    ''' </summary>
    Public AsynConnecting As Boolean

    ''' <summary>
    ''' Codes passed as the third event argument; OnSend and OnReceive pass the literals 4 and 5,
    ''' which are Err_SendFail and Err_ReadFail.
    ''' </summary>
    Public Enum InfoNum As Integer
        Ok_Connect = 0
        Err_IP
        Err_ConTimeout
        Err_ConErr
        Err_SendFail
        Err_ReadFail
    End Enum

    Public ReadOnly Property Connected() As Boolean
        Get
            Return tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected
        End Get
    End Property
    ''' <summary>
    ''' Shared, so setting Timeout on any instance changes it for every instance. It is applied in
    ''' milliseconds when Connect creates the socket, so a change takes effect only from the next
    ''' Connect.
    ''' </summary>
    Private Shared _timeout As UShort = 1000
    Public Property Timeout() As UShort
        Get
            Return _timeout
        End Get
        Set(ByVal value As UShort)
            _timeout = value
        End Set
    End Property

    Public Sub New(ByVal ip As String, ByVal port As UShort)
        _ip = ip
        _port = port
    End Sub

    Private Shared connectDone As Threading.ManualResetEvent = New Threading.ManualResetEvent(False)

    Public Function Connect() As Boolean
        Try
            Dim remoteIP As IPAddress = Nothing
            ' An IP that does not parse is reported as Err_IP with 0xFF in both id fields, and no
            ' socket is created; host names are not resolved.
            If IPAddress.TryParse(_ip, remoteIP) = False Then
                CallReturnInfo(&HFF, &HFF, InfoNum.Err_IP)
                Return False
            End If
            ' The earlier socket, if any, is shut down and closed first, so a reconnect replaces
            ' it.
            Dispose()
            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' These timeouts govern the blocking Receive calls in ReadSyncData, not the
            ' asynchronous connect.
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, CInt(_timeout))
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, CInt(_timeout))
            Dim remoteEndPoint As New IPEndPoint(remoteIP, _port)
            AsynConnecting = True
            tcpAsyCl.BeginConnect(remoteEndPoint, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
            ' True only means the connect was started; success or failure is reported later
            ' through OnRetrunInfo.
            Return True

        Catch ex As Exception
            _connected = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 异步回调函数 - 仅供本函数使用
    ''' </summary>
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        AsynConnecting = False
        Dim soc As Socket = CType(ar.AsyncState, Socket)
        ' Connected is checked before EndConnect. A failed attempt is reported as Err_ConErr with
        ' id 1, and the exception EndConnect raises for it is swallowed.
        If soc.Connected = True Then
            CallReturnInfo(&HFF, &HFF, InfoNum.Ok_Connect)
            soc.EndConnect(ar)
        Else
            CallReturnInfo(&H1, &HFF, InfoNum.Err_ConErr)
            Try
                If Not soc Is Nothing Then
                    soc.EndConnect(ar)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' 触发OnRetrunInfo事件
    ''' </summary>
    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub

    ''' <summary>
    ''' Starts at 257 bytes; ReadSyncData resizes it to the exact reply length, and WriteAsyncData
    ''' then receives into whatever size it last had.
    ''' </summary>
    Private tcpSyncClBuffer(256) As Byte
    Dim ReadByteLen As Integer = 2
    Dim StartByte As Byte = 9
    Dim DataByteLen As Integer = 2
    Public ReadData() As Byte
    Public ReadSuccess As Boolean = False

    Dim write_data() As Byte

    Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean

    End Function

    ''' <summary>
    ''' Reply size comes from the request in write_data, laid out as a Modbus TCP frame: byte 7 is
    ''' the function code and byte 11 the low byte of the register count. A function 3 reply has 9
    ''' header bytes (7-byte header, function code, byte count), so reading 4 registers expects 17
    ''' bytes with data at offsets 9 to 16. Functions 5 and 6 echo a 12-byte frame whose value sits
    ''' at offsets 10 and 11.
    ''' </summary>
    Public Function ReadSyncData(ByRef inData As Byte()) As Boolean
        Select Case write_data(7)
            Case &H3
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
            Case &H6
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case &H5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ReDim tcpSyncClBuffer(0 To ReadByteLen - 1)
                Dim received As Integer = 0
                ' Loops because one Receive may return only part of a reply. Zero bytes means the
                ' peer closed; that, or a receive timeout, ends in Err_ReadFail.
                While received < tcpSyncClBuffer.Length
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, received, tcpSyncClBuffer.Length - received, SocketFlags.None)
                    If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                    received += n
                End While

                'GetReadValue
                ReDim inData(0 To DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
                Return False
            End Try
        Else
            _connected = False
            CallReturnInfo(&H21, write_data(7), InfoNum.Err_ConErr)
            Return False
        End If
    End Function

    Public Sub WriteAsyncData(ByVal dataBuf As Byte())
        ReadSuccess = False
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ' Discards bytes already waiting, so a late reply to an earlier request is not
                ' read as the answer to this one.
                While tcpAsyCl.Available <> 0
                    Dim receiveCount As Integer = tcpAsyCl.Available
                    Dim receiveData As Byte() = New Byte(0 To receiveCount - 1) {}
                    tcpAsyCl.Receive(receiveData)
                End While
                ' The frame is sent as uppercase hex text, not binary: {&H01, &H03} goes out as
                ' the UTF-8 bytes of "0103" followed by CR LF.
                Dim str As String = BitConverter.ToString(dataBuf).Replace("-", "")
                str &= vbCrLf
                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(str)
                tcpAsyCl.BeginSend(data, 0, data.Length, SocketFlags.None, AddressOf Me.OnSend, tcpAsyCl)
                ' Cleared because OnReceive copies the whole buffer, so positions past the
                ' received count read as zero.
                For i As Integer = 0 To tcpSyncClBuffer.Length - 1
                    tcpSyncClBuffer(i) = 0
                Next
                DataSuccess = False
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, AddressOf Me.OnReceive, tcpAsyCl)
            Catch ex As Exception
                ' A failure on a dropped connection starts a reconnect instead of raising an error
                ' event.
                If Not tcpAsyCl.Connected Then
                    Connect()
                Else
                    CallReturnInfo(&HFF, &HFF, InfoNum.Err_SendFail)
                End If
            End Try
        End If
    End Sub  'WriteAsyncData End

    Public DataSuccess As Boolean = False

    Private Sub OnSend(ByVal result As IAsyncResult)
        Try
            CType(result.AsyncState, Socket).EndSend(result)
        Catch ex As Exception
            CallReturnInfo(&HFF, &HFF, 4)
        End Try
    End Sub

    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim count As Integer = 0
        Try
            count = CType(result.AsyncState, Socket).EndReceive(result)
        Catch ex As Exception
            count = 0
        End Try
        ' ReadData receives the entire buffer, not just count bytes, and ReadSuccess is set only
        ' after the copy.
        If count > 0 Then
            ReDim ReadData(0 To tcpSyncClBuffer.Length - 1)
            System.Array.Copy(tcpSyncClBuffer, 0, ReadData, 0, ReadData.Length)
            ReadSuccess = True
        Else
            ReadSuccess = False
            CallReturnInfo(&HFF, &HFF, 5)
        End If
    End Sub


    Public Sub DisConnect()
        Dispose()
    End Sub
    ''' <summary>
    '''清楚socket资源
    ''' </summary>
    Protected Sub Dispose()
        ' Shutdown is tried only on a connected socket, and its errors are ignored. Close runs
        ' either way, and the field is cleared so Connected reads False.
        If tcpAsyCl IsNot Nothing Then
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
End Namespace
