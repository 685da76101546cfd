' Holds the controller's PLC program as module-level byte arrays and moves it to and from the
' device over the communication link. WritePLCData() sends it in a fixed order: two opening
' function-9 commands, the row count, then the timer, counter and flag blocks, then the packed
' logic rows, and a closing command. ReadPLCData() reads the count first and then one block laid
' out in the same order, and unpacks it into the same arrays. Both use private frame builders that
' append a CRC, wait on Tmr_Rxd for the reply, set ComData_Err and hold Com_Hold while they run.
' RestoreNode and StoreNode convert one 16-byte logic row to and from a PLC_Condition_Node and its
' labels. GetUnit, GetDisplayStr and GetLanStr choose the unit and language text for those labels.
#Region "Import namespace"
Imports System.Xml.XPath
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.Data.OleDb
Imports NorleNix
#End Region

Module Mod_PLCReadWrite

    '==================================================================
    'PLC功能数据在显示及用户编程时有按条数的数据，在通讯时按字节的数据
    'PLC_Logic_Data为按条的逻辑数据，16个字节
    'PLC_Timer_Data为通讯用时间的数据，40个等级（40字节），在PLC逻辑编程时只有4个等级
    'PLC_Counter_Data为通讯用计数器的数据，40个计数器（40字节），在PLC逻辑编程时只有4个计数器
    'PLC_Function_Data为PLC标志位的数据，
    '==================================================================
    Public PLC_Logic_Data(799, 15) As Byte

    ''' <summary>
    ''' 40 bytes, written as one block to PLC_Addr_Timer and refilled from bytes 0-39 of the read
    ''' block.
    ''' </summary>
    Public PLC_Timer_Data(39) As Byte

    ''' <summary>
    ''' 40 bytes at read offsets 40-79; its write address &amp;H800802A lies 40 bytes past the timer
    ''' address &amp;H8008002.
    ''' </summary>
    Public PLC_Counter_Data(39) As Byte

    ''' <summary>
    ''' 600 bytes at read offsets 80-679; PLC_Addr_Logic (&amp;H80082AA) is &amp;H8008052 plus 600,
    ''' so count, timers, counters, flags and rows sit back to back in both directions.
    ''' </summary>
    Public PLC_Function_Data(599) As Byte

    Public PLC_Debug_Data(202) As UShort

    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean


    ''' <summary>
    ''' Number of logic rows in use. WritePLCData sends only this many rows of PLC_Logic_Data, and
    ''' ReadPLCData refuses counts above 800, the row capacity of that array.
    ''' </summary>
    Public PLC_Count As Integer 'PLC条数

    ''' <summary>
    ''' These write addresses are 32-bit and go into four address bytes of each write frame. The
    ''' count register receives the two count bytes, and each following block starts where the
    ''' previous one ends.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = &H8008000 'PLC条数的寄存器地址
    Public Const PLC_Addr_Timer As UInteger = &H8008002  'PLC定时器等级的起始寄存器地址
    Public Const PLC_Addr_Counter As UInteger = &H800802A 'PLC计数器起始寄存器地址
    Public Const PLC_Addr_Function As UInteger = &H8008052 'PLC标志位寄存器起始地址
    Public Const PLC_Addr_Logic As UInteger = &H80082AA  'PLC逻辑数据的起始寄存器地址

    '读用地址
    Public Const PLC_Addr_ReadData As UShort = &H9C40
    ''' <summary>
    ''' Read addresses are 16-bit, since read frames carry only two address bytes. The count is read
    ''' at PLC_Addr_ReadData and the data block from the register right after it.
    ''' </summary>
    Public Const PLC_Addr_DebugData As UShort = &HC350

    ''' <summary>
    ''' Receive buffer of the private ReadPLCData. It is re-dimensioned to the requested byte count
    ''' on every call, so callers must copy from it before the next read.
    ''' </summary>
    Private tempPLCData() As Byte

    ''' <summary>
    ''' The order matters: the count goes first, then timers, counters, flags and rows. The write
    ''' addresses follow the same order, so the read block comes back in that layout. Any failing
    ''' step resets WorkNum to 0 and returns at once, leaving later blocks unsent and the progress
    ''' bar short of 100.
    ''' </summary>
    Public Sub WritePLCData()
        ' Each frame sent raises the bar by one, up to 97, inside the frame builder; 100 is set
        ' only after every step succeeds.
        FrmMain.ToolStripProgressBar1.Value = 0
        ' Function 9 sends no data; the value 0, then 1 here, and 2 at the end travels in the
        ' frame's length field. The 0 passed as address is replaced by the next YzCode inside the
        ' builder.
        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 0) = False Then
            WorkNum = 0 : Exit Sub
        End If
        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 1) = False Then
            WorkNum = 0 : Exit Sub
        End If
        Call DelayTime(100)
        Dim PLCCountData(1) As Byte '总条数，2个字节
        ' The count is sent low byte first, e.g. 300 = &H12C gives &H2C then &H01; ReadPLCData
        ' rebuilds it the same way.
        PLCCountData(0) = PLC_Count And &HFF
        PLCCountData(1) = PLC_Count >> 8
        If WritePLCData(0, &HA, PLC_Addr_PLCCount, 2, PLCCountData) = False Then '发送通道总数据
            WorkNum = 0 : Exit Sub
        End If
        ' Function 10 writes blocks in frames of at most 52 data bytes, so the 40-byte timer and
        ' counter blocks each fit in one frame.
        If WritePLCData(0, &HA, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data) = False Then '发送定时器时间
            WorkNum = 0 : Exit Sub
        End If
        If WritePLCData(0, &HA, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data) = False Then '发送计数器数据
            WorkNum = 0 : Exit Sub
        End If
        ' 600 bytes need 12 frames: eleven of 52 bytes and one of 28.
        If WritePLCData(0, &HA, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data) = False Then '发送标志位数据
            WorkNum = 0 : Exit Sub
        End If

        ' With no rows, the logic frame is skipped and the closing command follows the flag block
        ' directly.
        If PLC_Count > 0 Then
            Dim ByteData() As Byte
            ' Packs the first PLC_Count rows row after row, e.g. 3 rows give 48 bytes with row 1
            ' starting at index 16, matching the offsets ReadPLCData unpacks from.
            ByteData = TwoToOneArray(PLC_Logic_Data, PLC_Count)
            If WritePLCData(0, &HA, PLC_Addr_Logic, ByteData.Length, ByteData) = False Then '发送PLC逻辑程序
                WorkNum = 0 : Exit Sub
            End If
        End If

        ' Closing command, again with no data and the value 2 in its length field.
        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 2) = False Then
            WorkNum = 0 : Exit Sub
        End If

        FrmMain.ToolStripProgressBar1.Value = 100
    End Sub

    ''' <summary>
    ''' Reads in two steps: one register for the row count, then one block sized from that count. It
    ''' returns False if either read fails, and also if the count exceeds 800; only the failing
    ''' reads reset WorkNum. Rows past the new count keep whatever PLC_Logic_Data held before.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        Dim i As Integer
        Dim j As UShort

        FrmMain.ToolStripProgressBar1.Value = 0
        Frm_PLC.ListBox2.Items.Clear()

        ' ByteSum 2 means one register; the reply's two data bytes land in tempPLCData(0) and (1).
        If ReadPLCData(ModAddr, 3, PLC_Addr_ReadData, 2) = False Then
            WorkNum = 0 : Return False
        End If

        ' Low byte first, e.g. bytes &H2C and &H01 give 300 rows.
        PLC_Count = tempPLCData(0) + tempPLCData(1) * &H100 '条数

        ' Checked before anything is copied, because row 800 and above would index past
        ' PLC_Logic_Data(799, 15).
        If PLC_Count > 800 Then
            Return False
        End If

        FrmMain.ToolStripProgressBar1.Value = 5
        ' Request size in bytes: 16 per row plus 40 timer, 40 counter and 600 flag bytes. For 10
        ' rows that is 840 bytes, or 420 registers, starting one register after the count.
        If ReadPLCData(ModAddr, 3, PLC_Addr_ReadData + 1, (PLC_Count * 16 + 40 + 40 + 600)) = False Then
            WorkNum = 0 : Return False
        End If

        ' Block layout: bytes 0-39 timers, 40-79 counters, 80-679 flags, and from 680 on the logic
        ' rows in order.
        For i = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next
        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next
        For i = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next
        ' With no rows there is nothing to unpack; the timer, counter and flag arrays have already
        ' been refreshed.
        If PLC_Count = 0 Then Return True
        For i = 0 To PLC_Count - 1
            For j = 0 To 15
                ' Row i, byte j comes from index 680 + i * 16 + j, e.g. row 2, byte 5 from index
                ' 717.
                PLC_Logic_Data(i, j) = tempPLCData(680 + i * 16 + j)
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Decodes logic row i of the given array into tempNode as a leaf: byte 4 selects the condition
    ''' type and bytes 5-15 hold its fields, multi-byte values lowest byte first. Bytes 0-3 are not
    ''' read. It fills LblTop with the condition's name and, for instrument and variable conditions,
    ''' LblBottom with the comparison text. StoreNode writes the same layout back.
    ''' </summary>
    Friend Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        Dim unit As String

        tempNode.NodeType = Enum_NodeType.Leaf
        ' Case 0 below takes a two-byte Source from bytes 5-6, e.g. &H03 and &H01 give 259. That
        ' number indexes the ConfigControl output list of the current language.
        tempNode.NodeConditionType = tempPLCData(i, 4)
        Select Case tempPLCData(i, 4)
            Case 0  '开关量输入
                tempNode.Source = tempPLCData(i, 6) * &H100 + tempPLCData(i, 5)
                If InitValue(1) = Enum_language.chinese Then
                    tempNode.LblTop.Text = ConfigControl.Output_C(tempNode.Source)
                ElseIf InitValue(1) = Enum_language.tradition Then
                    tempNode.LblTop.Text = ConfigControl.Output_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = ConfigControl.Output_E(tempNode.Source)
                End If
            Case 1  '计数器
                tempNode.Counter = tempPLCData(i, 5)
                ' Counter and timer numbers are stored from 0 and shown from 1: a stored 0 shows
                ' as "Counter# 1" in English.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & tempNode.Counter + 1
            Case 2  '定时器
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & tempNode.Timer + 1
            Case 3  '仪表数据
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Bytes 8-11 and 12-15 each form a value lowest byte first, passed through Cint32;
                ' e.g. bytes &HE8, &H03, 0, 0 give 1000.
                tempNode.Operator_Value1 = Cint32(tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8))
                tempNode.Operator_Value2 = Cint32(tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 2 ^ 8 + tempPLCData(i, 12))
                ' The name list depends on the language, then on the model in InitValue(0): the
                ' four HGM95x0 models use the bus list, the two 9300 CAN models the CAN list, and
                ' any other model the default list.
                If InitValue(1) = Enum_language.chinese Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = Str_InstrumentBus_C(CInt(tempNode.Instrument))
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            tempNode.LblTop.Text = Str_Instrument9300CAN_C(CInt(tempNode.Instrument))
                        Case Else
                            tempNode.LblTop.Text = Str_Instrument_C(CInt(tempNode.Instrument))
                    End Select
                ElseIf InitValue(1) = Enum_language.tradition Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = Str_InstrumentBus_TW(CInt(tempNode.Instrument))
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            tempNode.LblTop.Text = Str_Instrument9300CAN_TW(CInt(tempNode.Instrument))
                        Case Else
                            tempNode.LblTop.Text = Str_Instrument_TW(CInt(tempNode.Instrument))
                    End Select
                Else    'English
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = Str_InstrumentBus_E(CInt(tempNode.Instrument))
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            tempNode.LblTop.Text = Str_Instrument9300CAN_E(CInt(tempNode.Instrument))
                        Case Else
                            tempNode.LblTop.Text = Str_Instrument_E(CInt(tempNode.Instrument))
                    End Select
                End If
                ' Operator 5 shows a range, "value1 operator value2"; every other operator shows
                ' "operator value1".
                unit = GetUnit(tempNode.Instrument)
                ' The scaling depends on the instrument number and the model: divide by 100 and
                ' show two decimals, divide by 10 and show one, or show the raw number. For
                ' example, instrument 14 with value 2305 shows "230.5A".
                If tempNode.InstrumentOperator_ID = 5 Then '区间比较，需要单独考虑
                    ' The 9300 CAN models get extra one- and two-decimal rules for instruments
                    ' 73-75, 80, 115 and 117, ahead of the rules shared with the other models.
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        Select Case tempNode.Instrument
                            Case 73, 75
                                ' E.g. instrument 75 with 1234 and 1500 shows "12.34deg", then the
                                ' operator text, then "15.00deg".
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 100, "0.00") & unit
                            Case 74, 80, 115, 117
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                            Case 35, 46
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                            Case 6, 13
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 100, "0.00") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                                End Select
                            Case 30, 31, 32, 33
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 100, "0.00") & unit
                            Case 14 To 29
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                                    Case Else
                                        ' Raw integers, with the unit from GetUnit, which is empty
                                        ' for 53 and 54 outside the HGM95x0 models.
                                        tempNode.LblBottom.Text = tempNode.Operator_Value1 & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value2 & unit
                                End Select

                            Case Else
                                tempNode.LblBottom.Text = tempNode.Operator_Value1 & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value2 & unit
                        End Select
                    Else
                        ' Outside the 9300 CAN models, 86, 88 and 91 follow the 53/54 rule: one
                        ' decimal on HGM95x0 models and raw values otherwise.
                        Select Case tempNode.Instrument
                            Case 35, 46
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                            Case 6, 13
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 100, "0.00") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                                End Select
                            Case 30, 31, 32, 33
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 100, "0.00") & unit
                            Case 14 To 29
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                            Case 53, 54, 86, 88, 91
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value2 / 10, "0.0") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = tempNode.Operator_Value1 & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value2 & unit
                                End Select
                            Case Else
                                tempNode.LblBottom.Text = tempNode.Operator_Value1 & unit & Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value2 & unit
                        End Select
                    End If
                Else '其他比较关系，只有一个显示值
                    ' Same scaling rules as the range branch above, but only Operator_Value1 is
                    ' shown, after the operator text.
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        Select Case tempNode.Instrument
                            Case 73, 75
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 100, "0.00") & unit
                            Case 74, 80, 115, 117
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                            Case 35, 46
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                            Case 6, 13
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 100, "0.00") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                                End Select
                            Case 30, 31, 32, 33
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 100, "0.00") & unit
                            Case 14 To 29
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value1 & unit
                                End Select
                            Case Else
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value1 & unit
                        End Select
                    Else
                        Select Case tempNode.Instrument
                            Case 35, 46
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                            Case 6, 13
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 100, "0.00") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                                End Select
                            Case 30, 31, 32, 33
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 100, "0.00") & unit
                            Case 14 To 29
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                            Case 53, 54, 86, 88, 91
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & Format(tempNode.Operator_Value1 / 10, "0.0") & unit
                                    Case Else
                                        tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value1 & unit
                                End Select
                            Case Else
                                tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.InstrumentOperator_ID)) & tempNode.Operator_Value1 & unit
                        End Select
                    End If
                End If
            ' Variables are shown as "X" plus the 1-based number, and their values are shown
            ' unscaled and without units.
            Case 4  '变量
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                ' Same low-byte-first layout as the instrument values in bytes 8-15, but without
                ' Cint32.
                tempNode.VariableValue1 = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8)
                tempNode.VariableValue2 = tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 2 ^ 8 + tempPLCData(i, 12)
                tempNode.LblTop.Text = "X" & tempNode.VariableNum + 1

                If tempNode.VariableOperator_ID = 5 Then '区间比较，需要单独考虑
                    tempNode.LblBottom.Text = tempNode.VariableValue1 & Str_Operator_C(CInt(tempNode.VariableOperator_ID)) & tempNode.VariableValue2
                Else '其他比较关系，只有一个显示值
                    tempNode.LblBottom.Text = Str_Operator_C(CInt(tempNode.VariableOperator_ID)) & tempNode.VariableValue1
                End If
            Case 5  '时间
                ' Each time is two bytes, with byte 9 or 11 printed before the colon and byte 8 or
                ' 10 after it. E.g. byte 9 = 8 and byte 8 = 30 give StartTime &H81E, printed as
                ' "08:30".
                tempNode.StartTime = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * &H100 + tempPLCData(i, 10)
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & (Format(tempNode.StartTime And &HFF, "00")) & "->" & Format(tempNode.EndTime >> 8, "00") & ":" & (Format(tempNode.EndTime And &HFF, "00"))
            Case 6  '星期
                ' Day-of-week is a one-byte bit mask; GetDisplayStr names each set bit.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)
            Case 7  '日
                ' Day-of-month is a four-byte mask from bytes 8-11; bit n selects entry n of the
                ' Str_Day lists.
                tempNode.DayOfMonth = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)
            Case 8  '周
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)
            Case 9  '月
                ' Month is a two-byte mask from bytes 8-9.
                tempNode.Month = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)
            Case 10 '年
                tempNode.Year = tempPLCData(i, 8)
                ' The one-byte year is appended to the text "20".
                tempNode.LblTop.Text = "20" & tempNode.Year
            Case 11 'PLC函数
                ' Two-byte mask from bytes 8-9. Only HGM9310MPU(CAN) uses the Str_Button_10 lists;
                ' every other model, including HGM9320MPU(CAN), uses Str_Button_20.
                tempNode.Buttons = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                If InitValue(0) = "HGM9310MPU(CAN)" Then
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_10_C, Str_Button_10_E, Str_Button_10_TW)
                Else
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_20_C, Str_Button_20_E, Str_Button_20_TW)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The inverse of RestoreNode: stores the node's fields into logic row i in the layout RestoreNode
    ''' reads. Bytes 0-3, and the bytes the node's type does not use, stay as they are.
    ''' </summary>
    Friend Sub StoreNode(ByVal tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        ' b collects the multi-byte values from BitConverter, in machine byte order. at is where
        ' they are copied, byte 8 unless a case moves it. Single-byte cases write the row directly
        ' and leave b empty.
        Dim b() As Byte = {}
        Dim at As Integer = 8
        tempPLCData(i, 4) = tempNode.NodeConditionType
        Select Case tempNode.NodeConditionType
            ' GetBytes yields as many bytes as Source's type has, all copied from byte 5 on;
            ' RestoreNode reads Source from bytes 5-6.
            Case 0 : b = BitConverter.GetBytes(tempNode.Source) : at = 5
            Case 1 : tempPLCData(i, 5) = tempNode.Counter
            Case 2 : tempPLCData(i, 5) = tempNode.Timer
            Case 3
                tempPLCData(i, 5) = tempNode.Instrument : tempPLCData(i, 7) = tempNode.InstrumentOperator_ID
                ' The two values' bytes are placed back to back from byte 8. With four-byte values
                ' they fill bytes 8-15, as RestoreNode reads them.
                b = BitConverter.GetBytes(tempNode.Operator_Value1).Concat(BitConverter.GetBytes(tempNode.Operator_Value2)).ToArray()
            Case 4
                tempPLCData(i, 5) = tempNode.VariableNum : tempPLCData(i, 7) = tempNode.VariableOperator_ID
                b = BitConverter.GetBytes(tempNode.VariableValue1).Concat(BitConverter.GetBytes(tempNode.VariableValue2)).ToArray()
            ' Start and end time are also concatenated from byte 8; RestoreNode expects them at
            ' bytes 8-9 and 10-11.
            Case 5 : b = BitConverter.GetBytes(tempNode.StartTime).Concat(BitConverter.GetBytes(tempNode.EndTime)).ToArray()
            Case 6 : tempPLCData(i, 8) = tempNode.DayOfWeek
            Case 7 : b = BitConverter.GetBytes(tempNode.DayOfMonth)
            Case 8 : tempPLCData(i, 8) = tempNode.WeekInMonth
            ' CUShort limits the mask to two bytes, bytes 8-9. A value above 65535 raises an
            ' OverflowException here.
            Case 9 : b = BitConverter.GetBytes(CUShort(tempNode.Month))
            Case 10 : tempPLCData(i, 8) = tempNode.Year
            Case 11 : b = BitConverter.GetBytes(CUShort(tempNode.Buttons))
        End Select
        ' With b empty, the loop does nothing and only the bytes set in the Select remain changed.
        For j As Integer = 0 To b.Length - 1
            tempPLCData(i, at + j) = b(j)
        Next
    End Sub

    ''' <summary>
    ''' Sends one function-9 command frame, or function-10 data frames of up to 52 bytes each. After
    ''' each frame it waits for a reply whose function byte matches. It works only over the USB HID
    ''' link and returns False at once otherwise. The Addr argument is overwritten with a rolling
    ''' YzCode for each frame.
    ''' </summary>
    Private Function WritePLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing) As Boolean
        '功能说明： 地址增加至地址中，直到相同为止
        '输入参数:
        '   Addr    从站地址
        '   StartAddr   写数据起始地址
        '   DataLeng    写寄存器数量
        '   intDatas：  要写的所有数
        '返回：True 读数据成功    False  写数据失败

        Dim dataSend(0) As Byte
        Dim sendDataLen As UShort = 0
        Dim Send_Datas_Len As UShort
        Dim lngReadDatas As UShort
        Dim lngData_Address As UShort
        Dim temp_StartAddr As UShort         '保存开始读数的地址，在224个字节递增的情况下，需要增加到起始地址上
        Dim intWriteTimeOut As Byte = 3 '写延迟
        Dim intReadTimeOut As Byte = 3 '写延迟
        Dim lngi As UShort
        Dim DataOffset As UShort   '数据位移，从数据返回的第几个字节取数据
        Dim MaxLen As UShort     '未取数据的最大长度
        lngData_Address = 0
        DataOffset = 0
        MaxLen = DataLeng


        ' Leaves before Com_Hold is set, returning False without touching ComData_Err.
        If USB_Com = False Then Exit Function

        On Error GoTo hErr
        ' Com_Hold stays True until the shared exit at hErr, which both the success and error
        ' paths reach.
        Com_Hold = True
        Do
            ' YzCode wraps from 255 to 0 and is then incremented, so frames carry 1 to 255: 254,
            ' 255, 1, 2 and so on.
            If YzCode = 255 Then YzCode = 0  '验证码0-255
            YzCode = YzCode + 1
            Addr = YzCode
            Send_Datas_Len = 52 '发送数组长度
            ' Chunks are at most 52 bytes; a 600-byte block is sent as 52-byte frames until 52 or
            ' fewer remain.
            If DataLeng > Send_Datas_Len Then  '怕帧过长，设立发送长度
                Send_Datas_Len = Send_Datas_Len
            Else
                Send_Datas_Len = DataLeng
            End If

            If FrmMain.ToolStripProgressBar1.Value < 97 Then
                FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
            End If

            WritePLCData = False
            ' Com_Err aborts before the next frame is built, returning False.
            If Com_Err = True Then GoTo hErr
            '1、帧头
            If FunNum = &H9 Then  '因程序与设备组态设置相同的0X10号功能码命令不同，更改为与设定选件相同的9号功能码
                ' 10-byte command: YzCode, function, four address bytes high first, two length
                ' bytes high first, then the CRC low byte and high byte. The CRC registers start
                ' at &HFF and take the first 8 bytes.
                ReDim dataSend(9)
                dataSend(0) = Addr
                dataSend(1) = FunNum
                ' Shift binds tighter than And, so each byte is one 8-bit slice, e.g. &H8008000
                ' gives &H08, &H00, &H80, &H00.
                dataSend(2) = StartAddr >> &H18
                dataSend(3) = StartAddr >> &H10 And &HFF
                dataSend(4) = StartAddr >> &H8 And &HFF
                dataSend(5) = StartAddr And &HFF
                dataSend(6) = Send_Datas_Len >> 8 '数据长
                dataSend(7) = Send_Datas_Len And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For lngi = 0 To 7  'CRC校验
                    Call Calc_CRC(dataSend(lngi))
                Next
                dataSend(8) = CRCL
                dataSend(9) = CRCH
            ElseIf FunNum = 10 Then
                ' A zero-length block sends nothing and returns True.
                If Send_Datas_Len = 0 Then Return True


                ' Frame of 9 + n bytes: 7 header bytes with a single length byte, n data bytes and
                ' 2 CRC bytes. A 52-byte chunk gives 61 bytes.
                ReDim dataSend(7 + Send_Datas_Len + 1)

                dataSend(0) = Addr
                dataSend(1) = FunNum
                ' The target address advances by the bytes already sent, e.g. the second flag
                ' frame starts at &H8008052 + 52 = &H8008086.
                dataSend(2) = (StartAddr + sendDataLen) >> &H18       '写操作起始地址
                dataSend(3) = (StartAddr + sendDataLen) >> &H10 And &HFF
                dataSend(4) = (StartAddr + sendDataLen) >> &H8 And &HFF
                dataSend(5) = (StartAddr + sendDataLen) And &HFF

                dataSend(6) = Send_Datas_Len           '数据长
                For lngi = 0 To Send_Datas_Len - 1
                    ' The source is read from offset sendDataLen, so each frame carries the next
                    ' slice of ByteDatas.
                    dataSend(7 + lngi) = ByteDatas(lngi + sendDataLen)
                Next
                CRCH = &HFF
                CRCL = &HFF
                For lngi = 0 To 6 + Send_Datas_Len
                    Call Calc_CRC(dataSend(lngi))
                Next
                dataSend(7 + Send_Datas_Len) = CRCL
                dataSend(8 + Send_Datas_Len) = CRCH
            End If

            If USB_Com = True Then
                ' WriteReport returning 0 is treated as a failed send.
                If USB_HID.WriteReport(dataSend) = 0 Then
                    GoTo hErr
                End If
            End If
            '接收应答
            ReDim dataSend(9)
            ' The reply buffer is sized like the sent frame: 10 bytes for function 9, 9 + n bytes
            ' for function 10.
            If FunNum = 10 Then ReDim dataSend(7 + Send_Datas_Len + 1)
            ' Polls ReadReport until a report arrives or Tmr_Rxd_Flag turns True after the 300
            ' interval. DoEvents lets other events, the timer's included, run while it waits.
            Tmr_Rxd_Flag = False : Tmr_Rxd.Interval = 300 : Tmr_Rxd.Enabled = True
            Do While Tmr_Rxd_Flag = False
                If USB_HID.ReadReport(dataSend) = True Then Exit Do
                If Tmr_Rxd_Flag = True Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            ' No reply leaves the buffer zero; that, and an exception reply (the function code Or
            ' &H80), fails the write.
            If dataSend(1) <> FunNum Then GoTo hErr
            ' The loop continues with the remaining length until the last chunk has been
            ' acknowledged.
            If DataLeng <= Send_Datas_Len Then  '判断是否继续写下N帧数据
                Exit Do
            Else
                sendDataLen = sendDataLen + Send_Datas_Len
                DataLeng = DataLeng - Send_Datas_Len
            End If
        Loop
        ' Success falls through into hErr, so one exit block sets ComData_Err and clears Com_Hold
        ' for both outcomes. Runtime errors after On Error also land there and return False.
        WritePLCData = True
hErr:
        If WritePLCData = False Then
            ComData_Err = True '不隔行显示
            ComData_Err = True
        Else
            ComData_Err = False '不隔行显示
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    ''' <summary>
    ''' Reads ByteSum bytes as ByteSum / 2 holding registers into tempPLCData. Over USB HID it reads
    ''' 93 registers per frame; over other links, 120. Each chunk goes into its byte offset in the
    ''' buffer. There are three tries in all, counted by one tryNum for the whole call rather than
    ''' per chunk.
    ''' </summary>
    Private Function ReadPLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal ByteSum As UShort) As Boolean
        '功能说明： 地址增加至地址中，直到相同为止
        '输入参数:
        '   Addr    从站地址
        '   StartAddr   读数据起始地址
        '   ByteSum     读字节数量
        '返回：True 读数据成功    False  读数据失败

        Dim dataSend(7) As Byte
        Dim sendDataLen As UShort = 0
        Dim MegLen As UShort
        Dim MegPerLeng As UShort     '每帧命令长度，这里取命令的总长度
        Dim MegRetuenLen As UShort     '每帧返回数据长度
        Dim AddrPerLeng As UShort    '每帧命令读数长度，这里取命令的总长度的一半
        Dim Send_Datas_Len As UShort
        Dim temp_Send_Datas_Len As UShort
        Dim lngReadDatas As UShort
        Dim lngData_Address As UShort
        Dim temp_StartAddr As UShort         '保存开始读数的地址，在224个字节递增的情况下，需要增加到起始地址上
        Dim tryNum As Byte = 3      '重试次数
        Dim intWriteTimeOut As Byte = 3 '写延迟
        Dim intReadTimeOut As Byte = 3 '读延迟
        Dim lngi As UShort
        Dim DataOffset As UShort   '数据位移，从数据返回的第几个字节取数据
        Dim MaxLen As UShort     '未取数据的最大长度
        lngData_Address = 0
        DataOffset = 0
        ' Callers pass even byte counts, 2 and 680 + 16 rows, so this gives the exact number of
        ' registers.
        AddrPerLeng = ByteSum / 2
        ' Previous contents are discarded; the buffer holds exactly the requested bytes.
        ReDim tempPLCData(ByteSum - 1)
        On Error GoTo hErr
        Com_Hold = True
        Do
            ' Only over USB HID is the address byte replaced by YzCode; other links keep the Addr
            ' the caller passed.
            If ComStyle = COM_USB_HART Then
                MegPerLeng = 93
                If YzCode = 255 Then YzCode = 0  '验证码0-255
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                MegPerLeng = 120
            End If
            '读数长度
            If AddrPerLeng > MegPerLeng And FunNum = &H3 Then
                Send_Datas_Len = MegPerLeng
            Else
                Send_Datas_Len = AddrPerLeng
            End If

            Do
                ReadPLCData = False
                If FrmMain.ToolStripProgressBar1.Value < 95 Then
                    FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
                End If
                If Com_Err = True Then GoTo hErr
                If ComStyle = COM_TCP_IP Then
                    If TCPClient IsNot Nothing Then
                        If TCPClient.Connected = False Then GoTo hErr
                    End If
                End If

                '1、返回长度
                If FunNum = &H3 Then
                    ' A function-3 reply is address, function, byte count, the data bytes and 2
                    ' CRC bytes, so the data starts at offset 3. 93 registers give a 191-byte
                    ' reply carrying 186 data bytes.
                    MegRetuenLen = Send_Datas_Len * 2 + 5
                    MegLen = MegRetuenLen - 5
                    DataOffset = 3
                ElseIf FunNum = &H5 Then
                    MegRetuenLen = 8
                    MegLen = MegRetuenLen - 6
                    DataOffset = 4
                ElseIf FunNum = &H6 Then
                    MegRetuenLen = 8
                    MegLen = MegRetuenLen - 6
                    DataOffset = 3
                End If

                '2、帧头
                If ComStyle <> COM_TCP_IP Then
                    ReDim dataSend(7)
                    dataSend(0) = Addr
                    dataSend(1) = FunNum
                    ' + binds tighter than >>, so the high address byte comes from the sum: 8-byte
                    ' frame, address and count high byte first, CRC low byte first.
                    dataSend(2) = StartAddr + lngData_Address >> 8    '读操作起始地址
                    dataSend(3) = (StartAddr + lngData_Address) And &HFF
                    dataSend(4) = Send_Datas_Len >> 8
                    dataSend(5) = Send_Datas_Len And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For lngi = 0 To 5  'CRC校验
                        Call Calc_CRC(dataSend(lngi))
                    Next
                    dataSend(6) = CRCL
                    dataSend(7) = CRCH
                End If

                ' Over RS-422 both buffers are emptied before writing, so leftover bytes do not
                ' count toward the expected reply length.
                If ComStyle = COM_USB_HART Then
                    If USB_HID.WriteReport(dataSend) = 0 Then
                        GoTo hErr
                    End If
                ElseIf ComStyle = COM_RS_422 Then
                    com.WriteTimeout = 1000 : com.ReadTimeout = 1000
                    com.DiscardOutBuffer() : com.DiscardInBuffer()
                    com.Write(dataSend, 0, 8)
                End If

                '接收帧
                If MegRetuenLen = 0 Then Exit Function
                ReDim dataSend(MegRetuenLen - 1)

                ' The serial and USB links wait up to 1000 for a reply; the TCP link raises the
                ' interval to 5000 below.
                Tmr_Rxd_Flag = False : Tmr_Rxd.Interval = 1000 : Tmr_Rxd.Enabled = True

                If ComStyle = COM_USB_HART Then
                    Do While Tmr_Rxd_Flag = False
                        If USB_HID.ReadReport(dataSend) = True Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                ElseIf ComStyle = COM_TCP_IP Then
                    If TCPClient Is Nothing Then GoTo hErr
                    Tmr_Rxd.Interval = 5000

                    ' Over TCP no frame is built here: WriteAsyncData takes the address, the count
                    ' and the function code. Its ReadData is later copied from index 0 without a
                    ' CRC check. A timeout spends one try and restarts the inner loop.
                    TCPClient.WriteAsyncData(StartAddr + lngData_Address, Send_Datas_Len, FunNum, Nothing)
                    Do While Tmr_Rxd_Flag = False
                        If TCPClient IsNot Nothing Then
                            If TCPClient.ReadSuccess Then
                                dataSend = TCPClient.ReadData
                                Exit Do
                            End If
                        End If
                        Application.DoEvents()
                    Loop
                    If Tmr_Rxd_Flag Then
                        tryNum = tryNum - 1
                        If tryNum <= 0 Then GoTo hErr
                        Continue Do
                    Else
                        Tmr_Rxd.Enabled = False
                    End If
                ElseIf ComStyle = COM_RS_422 Then
                    Do Until Tmr_Rxd_Flag = True
                        ' Waits until exactly the expected number of bytes is buffered or the
                        ' timer ends. Whatever has arrived is then read, and the rest of the input
                        ' is discarded.
                        If com.BytesToRead = MegRetuenLen Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If com.BytesToRead Then com.Read(dataSend, 0, MegRetuenLen)
                    com.DiscardInBuffer()
                End If

                '3、校验
                If ComStyle <> COM_TCP_IP Then   '以太网取消校验
                    CRCH = &HFF
                    CRCL = &HFF
                    For lngi = 0 To MegRetuenLen - 3   'CRC校验
                        Call Calc_CRC(dataSend(lngi))
                        Application.DoEvents()
                    Next
                End If

                '4、取数据
                If ComStyle = COM_TCP_IP Then
                    ' lngData_Address counts registers, so the byte offset is twice it, e.g. the
                    ' second USB chunk starts at byte 186.
                    For lngi = 0 To MegLen - 1
                        tempPLCData(lngi + lngData_Address * 2) = dataSend(lngi)
                    Next
                    ReadPLCData = True
                ElseIf dataSend(MegRetuenLen - 2) = CRCL And dataSend(MegRetuenLen - 1) = CRCH Then
                    For lngi = 0 To MegLen - 1
                        tempPLCData(lngi + lngData_Address * 2) = dataSend(lngi + DataOffset)
                    Next
                    ReadPLCData = True
                End If
                If ReadPLCData = True Then Exit Do
                ' A bad reply spends one of the three tries for the whole call. When none remain,
                ' ReadPLCData is still False and control goes to hErr.
                tryNum = tryNum - 1 : If tryNum <= 0 Then Exit Do
            Loop
            If ReadPLCData = False Then GoTo hErr
            ' Only function 3 is split across frames: the register address moves on by one chunk,
            ' and the remaining count drops by the same amount.
            If AddrPerLeng > MegPerLeng And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then
                lngData_Address = lngData_Address + MegPerLeng
                AddrPerLeng = AddrPerLeng - MegPerLeng
                MegRetuenLen = 0
            Else
                Exit Do
            End If
        Loop
' Shared exit, as in WritePLCData: ComData_Err reflects the result and Com_Hold is released.
hErr:
        If ReadPLCData = False Then
            ComData_Err = True '不隔行显示
            ComData_Err = True
        Else
            ComData_Err = False '不隔行显示
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    ''' <summary>
    ''' Flattens a two-dimensional array row by row, so element (i, j) lands at i * columns + j.
    ''' Nums -1 takes every row; any other value takes the first Nums rows. Nums 0 gives an empty
    ''' array, and Nums above the row count raises an IndexOutOfRangeException.
    ''' </summary>
    Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        Dim i, j As Integer
        '没有指定数组个数的情况
        If Nums = -1 Then
            Dim tempData() As Byte
            ReDim tempData(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    tempData(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return tempData
        End If

        Dim allData() As Byte
        ReDim allData(Nums * Source.GetLength(1) - 1)

        For i = 0 To Nums - 1
            For j = 0 To Source.GetLength(1) - 1
                allData(i * Source.GetLength(1) + j) = Source(i, j)
            Next
        Next
        Return allData


    End Function

    ''' <summary>
    ''' The two 9300 CAN models are checked against their own table first. Numbers not listed there
    ''' fall through to the shared table below, so one instrument number can get different units per
    ''' model. E.g. 74 gives "%" on a 9300 CAN model but "" elsewhere, and 75 gives "deg" there and
    ''' "°C" elsewhere.
    ''' </summary>
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            '9300带.数据的字符串列表
            Select Case InstrumentValue
                Case 73
                    Return ""
                Case 74, 117
                    Return "%"
                Case 75
                    Return "deg"
                Case 76, 83, 109, 110, 114, 118, 119, 120
                    Return "kPa"
                Case 77, 81, 84 To 105, 108, 111 To 113, 121
                    Return "°C"
                Case 78, 79
                    Return "%"
                Case 80, 106, 107
                    Return "%"
                Case 115
                    Return "L/h"
                Case 116
                    Return "L"
                Case 82
                    Return "g/h"
            End Select
        End If


        Select Case InstrumentValue
            ' Cases are tried in order; 53 and 54 give a unit only on the four HGM95x0 models.
            Case 0 To 5, 7 To 12
                Return "V"
            Case 6, 13
                Return "Hz"
            Case 14 To 17
                Return "A"
            Case 18 To 21
                Return "kW"
            Case 53
                Select Case InitValue(0)
                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                        Return "kW"
                    Case Else
                        Return ""
                End Select
            Case 54
                Select Case InitValue(0)
                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                        Return "kvar"
                    Case Else
                        Return ""
                End Select
            Case 22 To 25
                Return "kvar"
            Case 26 To 29
                Return "kVA"
            Case 34
                Return "r/min"
            Case 35, 46
                Return "V"
            Case 36, 75, 78, 80, 83, 84
                Return "°C"
            Case 37, 81, 82, 85, 89, 90
                Return "kPa"
            Case 38, 76, 77, 79, 88, 91
                Return "%"
            Case 39, 40
                Return ""
            Case 41, 44, 45
                Return "kWh"
            Case 42
                Return "kvarh"
            Case 43
                Return "kVAh"
            Case 47, 49, 51
                Return "h"
            Case 48, 50, 52
                Return ""
            Case 86
                Return "L/h"
            Case 87
                Return "L"
            Case Else
                Return ""
        End Select

    End Function


    ''' <summary>
    ''' Treats value as a bit mask: bit i set appends entry i of the language's list, with commas
    ''' between entries. Bits past the end of the list are ignored. E.g. value 5 with the list {"A",
    ''' "B", "C"} gives "A,C". Zero returns the "not used" text of the current language.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInteger, ByVal Str_C() As String, ByVal Str_E() As String, ByVal Str_TW() As String) As String

        Dim Getvalue As String
        Dim i As Integer
        Dim strArray() As String
        If InitValue(1) = Enum_language.chinese Then
            If value = 0 Then Return "未使用"
            strArray = Str_C
        ElseIf InitValue(1) = Enum_language.tradition Then
            If value = 0 Then Return "未使用"
            strArray = Str_TW
        Else
            If value = 0 Then Return "No Used"
            strArray = Str_E
        End If
        Getvalue = ""
        For i = 0 To strArray.Length - 1
            If (value >> i And &H1) = 1 Then
                ' The first name is added without a leading comma; later names follow a comma.
                Getvalue = IIf(Getvalue = "", "", Getvalue & ",") & strArray(i)
            End If
        Next
        Return Getvalue

    End Function

    ''' <summary>
    ''' Chooses by the language in InitValue(1). Any setting other than the two Chinese ones gets
    ''' the English text.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If InitValue(1) = Enum_language.chinese Then
            Return Str_C
        ElseIf InitValue(1) = Enum_language.tradition Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function

End Module
