' Drives a CAN adapter through the CAN.VCI_* calls to exchange register, control, log and curve
' commands with a module, and to push a firmware image in boot mode. OpenClose_CAN opens or closes
' the device and sets the _CAN_ConnectStatus and _CAN_StartStatus flags; when a transmit finally
' fails, the send paths close the device and clear both flags. The methods that expect a reply
' build one extended frame (ExternFlag 1) whose ID packs a priority byte, a command byte, the
' sender and the module address. They transmit it, busy-wait with DoEvents, then poll VCI_Receive
' and check the buffer with CheckData or CheckDataUpdata, copying reply words into the shared
' InReadData, InWriteData or InLogData arrays. Pauses between polls use Tmr_Rxd, whose Elapsed
' handler sets Tmr_Rxd_Flag for the loops spinning on it. The boot methods use priority bytes &H19
' to &H1C and always address module 1.
Imports NorleNix.BaseClass.OPTClass

Public Module CAN_BOOT
    ''' <summary>
    ''' The values equal the second-highest byte of the request IDs built below: Read_Reg 3 in
    ''' &amp;H18030000, Control 5 in &amp;H18050000, Write_Reg 6 in &amp;H18060000, Read_Log 17
    ''' (&amp;H11) in &amp;H18110000, Read_Curve 48 (&amp;H30) in &amp;H18300000, Clear 255
    ''' (&amp;HFF) in &amp;H18FF0000. The ID literals are written out rather than built from these
    ''' members, so changing a value here does not change any frame.
    ''' </summary>
    Public Enum CAN_CMD
        Read_Reg = 3
        Control = 5
        Write_Reg = 6
        Read_Log = 17
        Read_Curve = 48
        Clear = 255

    End Enum
#Region "CAN_P2P"
    ''' <summary>
    ''' PriorityID 24 is &amp;H18, the top byte of every point-to-point ID literal in this module.
    ''' SendAddr is shifted into bits 8-15 of each request ID, and replies are matched with 01 in
    ''' that byte, the value of ResAddr.
    ''' </summary>
    Const PriorityID As UInt32 = 24
    Const SendAddr As UInt32 = &H0
    Const ResAddr As UInt32 = &H1
    Public InData(79) As UInt16
    ''' <summary>
    ''' Single-slot results: CAN_Read stores the register value it read in InReadData(0), while
    ''' CAN_Write1Reg and CAN_Control both store their echoed value in InWriteData(0), so a later
    ''' call of either overwrites the other's result.
    ''' </summary>
    Public InReadData(0) As UInt16
    Public InWriteData(0) As UInt16
    ''' <summary>
    ''' Holds the three 16-bit words from the last CAN_Log reply frame that matched; the slots keep
    ''' their old values when CheckData passes but no frame matches the requested index.
    ''' </summary>
    Public InLogData(2) As UInt16

#Region "CAN_BOOT"
    ''' <summary>
    ''' These priorities, 25 to 28 (&amp;H19 to &amp;H1C), equal the top bytes of the ID literals in
    ''' CAN_UpdataClear, CAN_UpdataSendAll, CAN_UpdataData and CAN_UpdataFinish, in that order.
    ''' </summary>
    Const UpdataPriorityID As UInt32 = 25
    Const AllNumPriorityID As UInt32 = 26
    Const DataPriorityID As UInt32 = 27
    Const FinishPriorityID As UInt32 = 28
#End Region

#End Region
    Public mList As ListBox
#Region "CAN"
    ''' <summary>
    ''' Handshake between the receive loops and the timer: a loop clears the flag, starts Tmr_Rxd as
    ''' a one-shot, and pumps messages with DoEvents until Tmr_Rxd_Tick sets it.
    ''' </summary>
    Public Tmr_Rxd_Flag As Boolean
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' With no synchronizing object, System.Timers.Timer raises Elapsed on a thread-pool thread, so
    ''' this handler only stops the timer and flips the flag. Because callers set AutoReset to
    ''' False, it fires once per wait.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(sender As Object, e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd.Enabled = False
        Tmr_Rxd_Flag = True
    End Sub
    ''' <summary>
    ''' Shows the failure message when a send has failed or the device is not both connected and
    ''' started. Every transmit path that calls it has just set Com_Err and cleared both status
    ''' flags, so from there it always displays.
    ''' </summary>
    Public Sub showMsg()
        If (Com_Err) Or (_CAN_ConnectStatus = False) Or (_CAN_StartStatus = False) Then
            MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Collects every frame in entities whose ID equals ID into dataList. Returns True only if at
    ''' least one frame matched and the data0 bytes of the matches rise by exactly one from each to
    ''' the next. _num starts at Int32.MinValue as a "no frame yet" marker, so the first match is
    ''' never tested. Example: data0 values 4, 5, 6 give True; 4, 6 add both frames to dataList and
    ''' return False. No match, including an empty array, gives False. Every slot of the caller's
    ''' buffer is scanned.
    ''' </summary>
    Public Function CheckData(ByVal entities As CAN.VCI_CAN_OBJ(), ByRef ID As Integer, ByRef dataList As List(Of CAN.VCI_CAN_OBJ)) As Boolean
        Dim _num As Integer = Int32.MinValue
        CheckData = False
        For Each item In entities
            If item.ID = ID Then
                dataList.Add(item)
                ' Val turns the byte into a Double, so the comparison with _num + 1 is numeric.
                ' The frame that breaks the run has already been added to dataList before the loop
                ' exits.
                If (Val(item.data0) <> _num + 1) Then
                    If (_num <> Int32.MinValue) Then
                        CheckData = False
                        Exit For
                    End If
                End If
                _num = Val(item.data0)
                CheckData = True
            End If
        Next
    End Function
    ''' <summary>
    ''' Uses the same filter as CheckData but leaves the loop at the first frame whose ID matches.
    ''' dataList therefore gets at most one frame, and the result is True exactly when such a frame
    ''' exists. At that point _num still holds the starting marker, so the sequence test never
    ''' rejects anything.
    ''' </summary>
    Public Function CheckDataUpdata(ByVal entities As CAN.VCI_CAN_OBJ(), ByRef ID As Integer, ByRef dataList As List(Of CAN.VCI_CAN_OBJ)) As Boolean
        Dim _num As Integer = Int32.MinValue
        CheckDataUpdata = False
        For Each item In entities
            If item.ID = ID Then
                dataList.Add(item)
                If (Val(item.data0) <> _num + 1) Then
                    If (_num <> Int32.MinValue) Then
                        CheckDataUpdata = False
                        Exit For
                    End If
                End If
                _num = Val(item.data0)
                CheckDataUpdata = True
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Toggles the adapter. If either status flag is set, it clears both, closes the device and
    ''' returns False, so the same call serves as disconnect. Otherwise it takes bit timing from
    ''' _CAN_Baud, then opens the device and initialises the channel. For device types 20 and 21 it
    ''' also sets the baud value through VCI_SetReference. Finally it starts the channel; each of
    ''' these calls must return 1. It returns True only after a successful start, which also clears
    ''' Com_Err. With no As clause, the result comes back as Object.
    ''' </summary>
    Public Function OpenClose_CAN(Optional showMSG As Boolean = True)
        Dim can_cfg As CAN.VCI_INIT_CONFIG
        Dim CAN_BaudRate As Integer = 0
        Dim CAN_Timing0 = Val("&H00")
        Dim CAN_Timing1 = Val("&H1C")
        ' Device type 4 takes its speed from the Timing0/Timing1 pair in can_cfg. Types 20 and 21
        ' leave that pair at its defaults and get a single CAN_BaudRate value instead. Any other
        ' device type keeps Timing0 &H00 and Timing1 &H1C with CAN_BaudRate 0. Any _CAN_Baud other
        ' than 125000 or 250000 falls to the 500000 settings.
        Select Case _CAN_Baud
            Case 125000
                If _CAN_DeviceType = 4 Then
                    CAN_Timing0 = Val("&H03")   '波特率125Kbps 
                    CAN_Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    CAN_BaudRate = Val("&H60007")
                End If
            Case 250000
                If _CAN_DeviceType = 4 Then
                    CAN_Timing0 = Val("&H01")   '波特率250Kbps 
                    CAN_Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    CAN_BaudRate = Val("&H1c0008")
                End If
            Case 500000
                If _CAN_DeviceType = 4 Then
                    CAN_Timing0 = Val("&H00")   '波特率500Kbps 
                    CAN_Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    CAN_BaudRate = Val("&H1c0011")
                End If
            Case Else
                If _CAN_DeviceType = 4 Then
                    CAN_Timing0 = Val("&H00")   '波特率500Kbps 
                    CAN_Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    CAN_BaudRate = Val("&H1c0011")
                End If
        End Select
        Dim CAN_AccCode = Val("&H00000000")
        Dim CAN_AccMask As Integer = Val("&HFFFFFFFF")
        ' A flag left set from an earlier session makes this call a close. Both flags are cleared
        ' first, so the next call opens again.
        If (_CAN_StartStatus = True) Or (_CAN_ConnectStatus = True) Then
            _CAN_StartStatus = False
            _CAN_ConnectStatus = False
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            Return False
        End If
        can_cfg.AccCode = CAN_AccCode
        can_cfg.AccMask = CAN_AccMask
        can_cfg.Filter_Renamed = 1
        can_cfg.Mode = 0
        can_cfg.Timing0 = CAN_Timing0
        can_cfg.Timing1 = CAN_Timing1
        ' Failures of open, init and SetReference close the device before returning False; showMSG
        ' only controls whether the message box appears.
        If (CAN.VCI_OpenDevice(_CAN_DeviceType, _CAN_DeviceInd, 0) <> 1) Then '打开设备
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            If (showMSG) Then
                MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
            End If
            Return False
        End If

        If CAN.VCI_InitCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, can_cfg) <> 1 Then '初始化
            If (showMSG) Then
                MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
            End If
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            Return False
        ElseIf CAN_BaudRate <> 0 Then
            If CAN.VCI_SetReference(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, 0, CAN_BaudRate) <> 1 Then
                If (showMSG) Then
                    MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
                End If
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Return False
            End If
            ' _CAN_ConnectStatus is set before the start attempt. If VCI_StartCAN fails, the
            ' channel is reset but not closed, this flag stays True, and execution falls to the
            ' final Return False. The next call then sees the flag and takes the close path.
            _CAN_ConnectStatus = True

            If CAN.VCI_StartCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd) <> 1 Then '开始执行
                If (showMSG) Then
                    MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
                End If
                CAN.VCI_ResetCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd)
            Else
                _CAN_StartStatus = True
                Com_Err = False
                Return True
            End If
        Else
            _CAN_ConnectStatus = True
            If CAN.VCI_StartCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd) <> 1 Then '开始执行
                If (showMSG) Then
                    MsgBox(Mod_Define.Info(Mod_Define.info_Text.通讯失败), MsgBoxStyle.Information, Mod_Define.Info(Mod_Define.info_Text.提示))
                End If
                CAN.VCI_ResetCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd)
            Else
                _CAN_StartStatus = True
                Com_Err = False
                Return True
            End If
        End If
        Return False
    End Function
#Region "CAN_P2P"
    ''' <summary>
    ''' Reads one 16-bit register from module ModAddr by sending the register address as two bytes.
    ''' It makes up to three passes: each transmits, waits about 30 ms, then tries VCI_Receive up to
    ''' five times with 200 ms timer waits between tries. On a valid reply it fills InReadData(0),
    ''' clears ComData_Err and returns True. After the third failed pass it sets ComData_Err and
    ''' returns False. A transmit failure closes the device and returns at once without a message.
    ''' </summary>
    Public Function CAN_Read(ByVal ModAddr As UInt16, ByVal startAddr As UInt32) As Boolean
        Dim num As UInt16
        ' Slot 0 carries the outgoing request and is also passed to VCI_Receive with a count of
        ' 400, and CheckData then scans all 401 slots. The request fields are rebuilt at the top
        ' of every pass.
        Dim CANBuff(400) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16

        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            ' Request ID layout: priority &H18 in bits 24-31, command 3 (Read_Reg) in bits 16-23,
            ' SendAddr in bits 8-15 and ModAddr in bits 0-7. With ModAddr 2: &H18030000 Or 0 Or 2
            ' = &H18030002. A ModAddr above 255 would spill into the sender byte.
            CANBuff(0).ID = &H18030000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 2 '定义长度
            ' The address goes out little-endian: startAddr &H0123 gives data0 &H23 and data1
            ' &H01.
            CANBuff(0).data0 = (startAddr And &HFF)
            CANBuff(0).data1 = (startAddr >> 8)
            CANBuff(0).data2 = 0 '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data3 = 0
            CANBuff(0).data4 = 0
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据 
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                Return False
            End If
            Com_Err = False
            Dim _now As Long = Now.Ticks
            Do
                ' Now.Ticks counts 100 ns units, so 300000 ticks is 30 ms. The loop keeps pumping
                ' window messages with DoEvents during the wait.
                If Now.Ticks - _now > 300000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            For num = 0 To 4
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 400, 3000)
                ' recNum is UInt16, so this test only catches a count of 0. In that case the
                ' adapter's error info is read into err and the loop moves on to the timer wait.
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    ' The reply is matched with 01 in the sender byte and the module address in
                    ' the low byte, e.g. &H18030102 for module 2.
                    Dim ID As Integer = &H18030100 Or ModAddr
                    If (CheckData(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            ' Only frames that echo the requested address are used, and
                            ' data2/data3 give the value little-endian: data2 &H34 with data3 &H12
                            ' yields &H1234. If CheckData passes but no frame echoes startAddr,
                            ' InReadData(0) keeps its old value and True is still returned.
                            If (((Val(tmp.data1) << 8) + tmp.data0) = startAddr) Then
                                InReadData(0) = (Val(tmp.data3) << 8) + tmp.data2
                            End If
                        Next
                        ComData_Err = False
                        Return True
                    End If
                End If
                ' The flag is cleared before the timer is enabled, so a stale True from an earlier
                ' wait cannot end this one early.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 200
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            ' retRecieveNum runs 3, 2, 1: the passes at 3 and 2 decrement and retry, and the pass
            ' at 1 gives up, for three transmissions in all.
            If (retRecieveNum <= 1) Then
                ComData_Err = True
                Return False
            End If

            retRecieveNum -= 1
        Loop
    End Function
    ''' <summary>
    ''' Writes data to the register at startAddr with command 6 (Write_Reg), sending four bytes: the
    ''' address, then the value, each little-endian. The retry pattern matches CAN_Read, except for
    ''' six receive tries per pass with 500 ms waits, and a send failure also shows the failure
    ''' message. The echoed value lands in InWriteData(0). When all three passes fail it returns
    ''' False without touching ComData_Err.
    ''' </summary>
    Public Function CAN_Write1Reg(ByVal ModAddr As UInt16, ByVal startAddr As UInt32, ByVal data As Integer) As Boolean
        Dim num As UInt16
        Dim CANBuff(400) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16


        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H18060000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 4 '定义长度
            CANBuff(0).data0 = (startAddr And &HFF)
            CANBuff(0).data1 = (startAddr >> 8)
            ' The value goes out as a low byte and the next byte: 1000 (&H03E8) gives data2 &HE8
            ' and data3 &H03.
            CANBuff(0).data2 = (data And &HFF)
            CANBuff(0).data3 = (data >> 8)
            CANBuff(0).data4 = 0 '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                showMsg()
                Return False
            End If
            Com_Err = False
            Dim _now As Long = Now.Ticks
            Do
                If Now.Ticks - _now > 300000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            For num = 0 To 5
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 400, 2000) '没有收到，继续接收  
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    ' The reply ID has the same layout as the request with 01 in the sender byte,
                    ' e.g. &H18060102 for module 2.
                    Dim ID As Integer = &H18060100 Or ModAddr
                    If (CheckData(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            If (((Val(tmp.data1) << 8) + tmp.data0) = startAddr) Then
                                InWriteData(0) = (Val(tmp.data3) << 8) + tmp.data2
                            End If
                        Next
                        ComData_Err = False
                        Return True
                    End If
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 500
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            If (retRecieveNum <= 1) Then
                Return False
            End If

            retRecieveNum -= 1
        Loop
    End Function
    ''' <summary>
    ''' Sends command 5 (Control) with the same address/value payload and the same three-pass retry
    ''' as CAN_Write1Reg. It differs in using a 200-slot buffer and only 10 ms timer waits between
    ''' its six receive tries. The echoed value is stored in InWriteData(0), the slot CAN_Write1Reg
    ''' also uses.
    ''' </summary>
    Public Function CAN_Control(ByVal ModAddr As UInt16, ByVal startAddr As UInt32, ByVal data As Integer) As Boolean
        Dim num As UInt16
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16


        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H18050000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 4 '定义长度
            CANBuff(0).data0 = (startAddr And &HFF)
            CANBuff(0).data1 = (startAddr >> 8)
            CANBuff(0).data2 = (data And &HFF)
            CANBuff(0).data3 = (data >> 8)
            CANBuff(0).data4 = 0 '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                showMsg()
                Return False
            End If
            Com_Err = False
            Dim _now As Long = Now.Ticks
            Do
                If Now.Ticks - _now > 300000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            For num = 0 To 5
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 200, 1000) '没有收到，继续接收  
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    ' Reply ID for command 5, e.g. &H18050102 for module 2.
                    Dim ID As Integer = &H18050100 Or ModAddr
                    If (CheckData(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            If (((Val(tmp.data1) << 8) + tmp.data0) = startAddr) Then
                                InWriteData(0) = (Val(tmp.data3) << 8) + tmp.data2
                            End If
                        Next
                        ComData_Err = False
                        Return True
                    End If
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 10
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            If (retRecieveNum <= 1) Then
                Return False
            End If

            retRecieveNum -= 1
        Loop
    End Function
    ''' <summary>
    ''' Requests log entry num with command 17 (&amp;H11, Read_Log), sending num as two
    ''' little-endian bytes, then waits about 50 ms (500000 ticks) before polling. Retries follow
    ''' CAN_Control: three passes, six receive tries each, 10 ms apart. The reply fills InLogData
    ''' with three 16-bit words, laid out differently for num 0 than for other values.
    ''' </summary>
    Public Function CAN_Log(ByVal ModAddr As UInt16, ByVal num As Integer) As Boolean
        Dim num1 As UInt16
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16


        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H18110000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 4 '定义长度
            CANBuff(0).data0 = (num And &HFF)
            CANBuff(0).data1 = (num >> 8)
            CANBuff(0).data2 = 0 '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data3 = 0
            CANBuff(0).data4 = 0
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                showMsg()

                Return False
            End If
            Com_Err = False
            Dim _now As Long = Now.Ticks
            Do
                If Now.Ticks - _now > 500000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            For num1 = 0 To 5
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 200, 1000) '没有收到，继续接收  
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    Dim ID As Integer = &H18110100 Or ModAddr
                    If (CheckData(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            ' For num 0, every matching frame overwrites InLogData from
                            ' data0-data5, so the last frame wins. For other values, only frames
                            ' whose data0 equals num are used, and the words come from
                            ' data2-data7. Example: data2 &H10 with data3 &H00 gives InLogData(0)
                            ' = 16.
                            If (num = 0) Then
                                InLogData(0) = (Val(tmp.data1) << 8) + tmp.data0
                                InLogData(1) = (Val(tmp.data3) << 8) + tmp.data2
                                InLogData(2) = (Val(tmp.data5) << 8) + tmp.data4
                            Else
                                If (tmp.data0 = num) Then
                                    InLogData(0) = (Val(tmp.data3) << 8) + tmp.data2
                                    InLogData(1) = (Val(tmp.data5) << 8) + tmp.data4
                                    InLogData(2) = (Val(tmp.data7) << 8) + tmp.data6
                                End If
                            End If
                        Next
                        ComData_Err = False
                        Return True
                    End If
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 10
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            If (retRecieveNum <= 1) Then
                Return False
            End If

            retRecieveNum -= 1
        Loop
    End Function
    ''' <summary>
    ''' Sends command &amp;HFF (Clear) with data and pwd as two little-endian 16-bit values and
    ''' reads no reply. A successful transmit alone returns True and clears both error flags. A
    ''' transmit failure closes the device and shows the failure message.
    ''' </summary>
    Public Function CAN_Clear(ByVal ModAddr As UInt16, ByVal data As Integer, ByVal pwd As Integer) As Boolean
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO


        CANBuff(0).ExternFlag = 1
        CANBuff(0).RemoteFlag = 0
        CANBuff(0).SendType = 0
        CANBuff(0).ID = &H18FF0000 Or SendAddr << 8 Or ModAddr '定义ID
        CANBuff(0).DataLen = 4 '定义长度
        CANBuff(0).data0 = (data And &HFF)
        CANBuff(0).data1 = (data >> 8)
        CANBuff(0).data2 = (pwd And &HFF)
        CANBuff(0).data3 = (pwd >> 8)
        CANBuff(0).data4 = 0 '定义数据,如果DataLen>1，可以依次发下去
        CANBuff(0).data5 = 0
        CANBuff(0).data6 = 0
        CANBuff(0).data7 = 0
        '发送数据
        If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)

            Com_Err = True
            _CAN_ConnectStatus = False
            _CAN_StartStatus = False
            showMsg()
            Return False
        End If
        Com_Err = False

        ComData_Err = False
        Return True
    End Function
    ''' <summary>
    ''' Always addresses module 1, whatever ModAddr is passed, with command &amp;H30 (Read_Curve),
    ''' so the ID is &amp;H18300001. The payload is a fixed 1 in data0, then num, num1 and num2 as
    ''' single bytes. Like CAN_Clear, it returns True on a successful transmit without reading a
    ''' reply.
    ''' </summary>
    Public Function CAN_Curve(ByVal ModAddr As UInt16, ByVal num As Integer, ByVal num1 As Integer, ByVal num2 As Integer) As Boolean
        ModAddr = 1
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim retRecieveNum As UInt16 = 3
        CANBuff(0).ExternFlag = 1
        CANBuff(0).RemoteFlag = 0
        CANBuff(0).SendType = 0
        CANBuff(0).ID = &H18300000 Or SendAddr << 8 Or ModAddr '定义ID
        CANBuff(0).DataLen = 4 '定义长度
        CANBuff(0).data0 = &H1
        CANBuff(0).data1 = num
        CANBuff(0).data2 = num1 '定义数据,如果DataLen>1，可以依次发下去
        CANBuff(0).data3 = num2
        CANBuff(0).data4 = 0
        CANBuff(0).data5 = 0
        CANBuff(0).data6 = 0
        CANBuff(0).data7 = 0
        '发送数据
        If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)

            Com_Err = True
            _CAN_ConnectStatus = False
            _CAN_StartStatus = False
            showMsg()
            Return False
        End If
        Com_Err = False

        ComData_Err = False
        Return True
    End Function
#End Region
#Region "CAN_BOOT"
    ''' <summary>
    ''' Sends cmd once on &amp;H19060001 (module forced to 1) without reading a reply, then waits
    ''' about 100 ms (1000000 ticks). It then hands over to CAN_UpdataClear, which resends and waits
    ''' for the acknowledgement. The follow-up always uses cmd 30, not the cmd passed in, and its
    ''' result becomes this call's result.
    ''' </summary>
    Public Function CAN_UpdataClearFirst(ByVal ModAddr As UInt16, ByVal cmd As UInt16) As Boolean
        ModAddr = 1
        Dim CANBuff(50) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim retRecieveNum As UInt16 = 3
        CANBuff(0).ExternFlag = 1
        CANBuff(0).RemoteFlag = 0
        CANBuff(0).SendType = 0
        CANBuff(0).ID = &H19060000 Or SendAddr << 8 Or ModAddr '定义ID
        CANBuff(0).DataLen = 2 '定义长度
        CANBuff(0).data0 = cmd '定义数据,如果DataLen>1，可以依次发下去
        CANBuff(0).data1 = 0
        CANBuff(0).data2 = 0
        CANBuff(0).data3 = 0
        CANBuff(0).data4 = 0
        CANBuff(0).data5 = 0
        CANBuff(0).data6 = 0
        CANBuff(0).data7 = 0
        '发送数据
        If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
            CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            Com_Err = True
            _CAN_ConnectStatus = False
            _CAN_StartStatus = False
            showMsg()

            Return False
        End If

        Dim _now As Long = Now.Ticks
        Do
            If Now.Ticks - _now > 1000000 Then
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop
        ' Common.ModAddr is passed, but CAN_UpdataClear sets ModAddr to 1 on entry, so this value
        ' does not reach the frame.
        Return CAN_UpdataClear(Common.ModAddr, 30)
    End Function
    ''' <summary>
    ''' Sends cmd on priority &amp;H19 to module 1 and waits for an acknowledgement whose data0 is
    ''' 1. It allows ten passes. Each transmits, waits about 20 ms, polls VCI_Receive six times with
    ''' 2 ms waits, and pauses another 5 ms before the next pass. After the tenth failed pass it
    ''' sets ComData_Err and returns False; a send failure closes the device at once.
    ''' </summary>
    Public Function CAN_UpdataClear(ByVal ModAddr As UInt16, ByVal cmd As UInt16) As Boolean
        ModAddr = 1
        Dim num As UInt16
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16
        Dim retRecieveNum As UInt16 = 10
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H19060000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 2 '定义长度
            CANBuff(0).data0 = cmd '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data1 = 0
            CANBuff(0).data2 = 0
            CANBuff(0).data3 = 0
            CANBuff(0).data4 = 0
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                showMsg()

                Return False
            End If
            Com_Err = False


            Dim _now As Long = Now.Ticks
            Do
                If Now.Ticks - _now > 200000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            For num = 0 To 5
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 200, 2000) '没有收到，继续接收  
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    ' Because SendAddr is 0, the acknowledgement is matched on the request's own
                    ' ID, &H19060001. CheckDataUpdata keeps only the first matching frame, so that
                    ' frame's data0 alone decides success; any other value leads to the next
                    ' receive try.
                    Dim ID As Integer = &H19060000 Or ModAddr
                    If (CheckDataUpdata(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            If (tmp.data0 = 1) Then
                                Return True
                            End If
                        Next
                        ' Reached when a reply arrived but did not acknowledge; the success path
                        ' returns before this point.
                        ComData_Err = False

                    End If
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 2
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            ' retRecieveNum counts down from 10, so the request goes out ten times before the call
            ' gives up.
            If (retRecieveNum <= 1) Then
                ComData_Err = True
                Return False
            End If
            retRecieveNum -= 1
            ' A 5 ms one-shot wait separates passes, using the same flag handshake as the per-try
            ' wait.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 5
            Tmr_Rxd.Enabled = True

            Do While Not Tmr_Rxd_Flag
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
        Loop

    End Function
    ''' <summary>
    ''' Sends the total frame count as a one-byte payload on priority 26 (&amp;H1A). No reply is
    ''' read, and a transmit failure after the last retry closes the device.
    ''' </summary>
    Public Function CAN_UpdataSendAll(ByVal ModAddr As UInt16, ByVal num As UInt16) As Boolean
        ' Overwriting ModAddr fixes the ID at &H1A060001. Transmission is tried up to four times,
        ' as retRecieveNum steps 3, 2, 1, 0 before the close path is taken. Success leaves
        ' ComData_Err as it was.
        ModAddr = 1
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H1A060000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 1 '定义长度
            ' DataLen is 1, so only data0 goes out and num is expected to fit in one byte.
            CANBuff(0).data0 = num '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data1 = 0
            CANBuff(0).data2 = 0
            CANBuff(0).data3 = 0
            CANBuff(0).data4 = 0
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                If (retRecieveNum <= 0) Then
                    CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)

                    Com_Err = True
                    _CAN_ConnectStatus = False
                    _CAN_StartStatus = False
                    showMsg()
                    Return False
                End If
                retRecieveNum -= 1
                Continue Do
            End If
            Com_Err = False

            Return True
        Loop

    End Function
    ''' <summary>
    ''' Sends chunk num (counted from 1) of the hex image in data as one frame on priority &amp;H1B
    ''' to module 1. data0 carries a countdown and up to seven image bytes follow. The hex string is
    ''' converted again on every attempt. Transmit failures are retried like CAN_UpdataSendAll, up
    ''' to four attempts, and no reply is read.
    ''' </summary>
    Public Function CAN_UpdataData(ByVal ModAddr As UInt16, ByVal num As UInt16, ByVal data As String, ByVal max As UInt16) As Boolean
        ModAddr = 1
        Dim CANBuff(200) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim retRecieveNum As UInt16 = 3
        Dim datas As Byte()

        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            datas = HexStringToByteArray(data)
            CANBuff(0).ID = &H1B060000 Or SendAddr << 8 Or ModAddr '定义ID

            ' Chunk num covers bytes (num-1)*7 to num*7-1, so it is full when the image has at
            ' least num*7 bytes. data0 = max - num + 1 counts down: with max 3, chunks 1, 2 and 3
            ' carry 3, 2 and 1. num is expected to run from 1 to the number of chunks.
            If (datas.Length >= num * 7) Then
                CANBuff(0).DataLen = 8
                CANBuff(0).data0 = max - num + 1
                CANBuff(0).data1 = datas(0 + (num - 1) * 7)
                CANBuff(0).data2 = datas(1 + (num - 1) * 7)
                CANBuff(0).data3 = datas(2 + (num - 1) * 7)
                CANBuff(0).data4 = datas(3 + (num - 1) * 7)
                CANBuff(0).data5 = datas(4 + (num - 1) * 7)
                CANBuff(0).data6 = datas(5 + (num - 1) * 7)
                CANBuff(0).data7 = datas(6 + (num - 1) * 7)
            Else
                ' Partial last chunk: for a 20-byte image, chunk 3 starts at byte 14 and mod1 = 20
                ' Mod 7 = 6, giving DataLen 7. data0 is forced to 1, data1-data6 take bytes 14-19,
                ' and data7 is zero. A full last chunk also carries 1 when max equals the chunk
                ' count.
                Dim mod1 = datas.Length Mod 7
                CANBuff(0).DataLen = mod1 + 1
                CANBuff(0).data0 = 1
                CANBuff(0).data1 = IIf(mod1 >= 1, datas(0 + (num - 1) * 7), 0)
                If (mod1 >= 2) Then
                    CANBuff(0).data2 = datas(1 + (num - 1) * 7)
                Else
                    CANBuff(0).data2 = 0
                End If
                If (mod1 >= 3) Then
                    CANBuff(0).data3 = datas(2 + (num - 1) * 7)
                Else
                    CANBuff(0).data3 = 0
                End If
                If (mod1 >= 4) Then
                    CANBuff(0).data4 = datas(3 + (num - 1) * 7)
                Else
                    CANBuff(0).data4 = 0
                End If
                If (mod1 >= 5) Then
                    CANBuff(0).data5 = datas(4 + (num - 1) * 7)
                Else
                    CANBuff(0).data5 = 0
                End If
                If (mod1 >= 6) Then
                    CANBuff(0).data6 = datas(5 + (num - 1) * 7)
                Else
                    CANBuff(0).data6 = 0
                End If
                If (mod1 >= 7) Then
                    CANBuff(0).data7 = datas(6 + (num - 1) * 7)
                Else
                    CANBuff(0).data7 = 0
                End If

            End If

            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                If (retRecieveNum <= 0) Then
                    CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)

                    Com_Err = True
                    _CAN_ConnectStatus = False
                    _CAN_StartStatus = False
                    showMsg()
                    Return False
                End If
                retRecieveNum -= 1
                Continue Do
            End If
            Com_Err = False

            Return True
        Loop

    End Function
    ''' <summary>
    ''' Turns a hex string into bytes two characters at a time with Convert.ToByte in base 16. A
    ''' trailing odd character is skipped because the loop stops at Length - 2, so "0A1" gives
    ''' {&amp;H0A}. An empty string gives an empty array, and a non-hex pair throws FormatException.
    ''' </summary>
    Public Function HexStringToByteArray(hexString As String) As Byte()
        Dim byteList As New List(Of Byte)()

        For i As Integer = 0 To hexString.Length - 2 Step 2
            Dim byteString As String = hexString.Substring(i, 2)
            Dim byteValue As Byte = Convert.ToByte(byteString, 16)
            byteList.Add(byteValue)
        Next

        Return byteList.ToArray()
    End Function
    ''' <summary>
    ''' Sends data0 0 and data1 1 on priority &amp;H1C to module 1 and waits for an acknowledgement
    ''' with data0 1, matched on the request's own ID, &amp;H1C060001. It makes three passes, each
    ''' with a 60 ms wait and receive tries 10 ms apart. After the last failed pass it sets
    ''' ComData_Err and returns False.
    ''' </summary>
    Public Function CAN_UpdataFinish(ByVal ModAddr As UInt16) As Boolean
        ModAddr = 1
        Dim num As UInt16
        Dim CANBuff(300) As CAN.VCI_CAN_OBJ
        Dim err As CAN.VCI_ERR_INFO
        Dim recNum As UInt16
        Dim retRecieveNum As UInt16 = 3
        Do
            CANBuff(0).ExternFlag = 1
            CANBuff(0).RemoteFlag = 0
            CANBuff(0).SendType = 0
            CANBuff(0).ID = &H1C060000 Or SendAddr << 8 Or ModAddr '定义ID
            CANBuff(0).DataLen = 2 '定义长度

            CANBuff(0).data0 = 0
            CANBuff(0).data1 = 1
            CANBuff(0).data2 = 0 '定义数据,如果DataLen>1，可以依次发下去
            CANBuff(0).data3 = 0
            CANBuff(0).data4 = 0
            CANBuff(0).data5 = 0
            CANBuff(0).data6 = 0
            CANBuff(0).data7 = 0
            '发送数据
            If (CAN.VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 1) <> 1) Then
                CAN.VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Com_Err = True
                _CAN_ConnectStatus = False
                _CAN_StartStatus = False
                showMsg()

                Return False
            End If
            Com_Err = False

            Dim _now As Long = Now.Ticks
            Do
                If Now.Ticks - _now > 600000 Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' num runs 0 To 12, giving thirteen receive tries per pass against six in the other
            ' exchanges.
            For num = 0 To 12
                recNum = CAN.VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, CANBuff(0), 300, 2000) '没有收到，继续接收  
                If (recNum <= 0) Then
                    CAN.VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
                Else
                    '检查有效数据，并返回以信息列表
                    Dim datalist As New List(Of CAN.VCI_CAN_OBJ)
                    Dim ID As Integer = &H1C060000 Or ModAddr
                    If (CheckDataUpdata(CANBuff, ID, datalist)) Then
                        For item = 0 To datalist.Count - 1
                            Dim tmp = datalist(item)
                            If (tmp.data0 = 1) Then
                                Return True
                            End If
                        Next
                        ComData_Err = False
                    End If
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.AutoReset = False
                Tmr_Rxd.Interval = 10
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Next
            ' Same countdown as CAN_Read: the passes at 3 and 2 retry, and the pass at 1 gives up.
            If (retRecieveNum <= 1) Then
                ComData_Err = True
                Return False
            End If
            retRecieveNum -= 1
        Loop

    End Function
#End Region
#End Region
End Module
