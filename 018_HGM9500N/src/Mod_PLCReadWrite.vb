' Moves a controller's PLC program between the PC and the device, and turns stored logic rows into
' display nodes. The program is held in module-level byte arrays: timers, counters, functions, the
' optional cycle-timer, CommRT and custom-display blocks, and up to 690 logic rows of 16 bytes
' each. WritePLCData sends those arrays through Common_9500N.ReadWriteData in a fixed order:
' opening commands, then the data blocks, then a closing command. ReadPLCData fills the arrays
' back from Define_9500N.InData. RestoreNode decodes one row into labels with the help of GetUnit,
' GetDisplayStr and GetLanStr. In both directions, RealTimeData(169) decides whether the three
' extra blocks exist and where the logic rows start.
Imports System.Math

Module Mod_PLCReadWrite
    ''' <summary>
    ''' The addresses below are chained, so each block starts where the previous block's byte length
    ''' ends: Timer is base+2 (after the 2-byte count), Counter base+42, Function base+82,
    ''' CycleTimer base+682, CommRT base+762 and CustomDis base+1202. Each offset minus 2 equals the
    ''' byte offset ReadPLCData uses for that block inside its buffer.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = &H8018000
    Public Const PLC_Addr_Timer As UInteger = PLC_Addr_PLCCount + 2
    Public Const PLC_Addr_Counter As UInteger = PLC_Addr_Timer + 40
    Public Const PLC_Addr_Function As UInteger = PLC_Addr_Counter + 40
    Public Const PLC_Addr_CycleTimer As UInteger = PLC_Addr_Function + 600
    Public Const PLC_Addr_CommRT As UInteger = PLC_Addr_CycleTimer + 80
    Public Const PLC_Addr_CustomDis As UInteger = PLC_Addr_CommRT + 440


    ''' <summary>
    ''' In the V17 layout, logic rows start right after the Function block at base+682, the same
    ''' address that V18 gives to CycleTimer. In V18 they follow CustomDis at base+2882. These match
    ''' buffer offsets 680 and 2880 in ReadPLCData.
    ''' </summary>
    Public Const PLC_Addr_LogicV17 As UInteger = PLC_Addr_CycleTimer
    Public Const PLC_Addr_LogicV18 As UInteger = PLC_Addr_CustomDis + 1680

    ''' <summary>
    ''' ReadPLCData uses these same two values, written as literals, for its first read address.
    ''' </summary>
    Public Const PLC_Addr_ReadDataV17 As UShort = &H9C40
    Public Const PLC_Addr_ReadDataV18 As UShort = &HA7F8
    ''' <summary>
    ''' Number of used logic rows. Only rows 0 to PLC_Count-1 of PLC_Logic_Data are sent or filled,
    ''' and ReadPLCData refuses device counts above 690.
    ''' </summary>
    Public PLC_Count As Int32


    ''' <summary>
    ''' One 16-byte row per logic entry, 690 rows in all. RestoreNode reads byte 4 as the condition
    ''' type and bytes 5 to 15 as its operands.
    ''' </summary>
    Public PLC_Logic_Data(689, 15) As Byte
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte

    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte

    Public PLC_Debug_Data(322) As UShort
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    Public PLC_Debug_Use_CycleTimer(19) As Boolean
    Public PLC_Debug_Use_CommRT(79) As Boolean

    '跟踪数据
    Public Const PLC_Addr_DebugData As UShort = &HC350
    ''' <summary>
    ''' Byte copy of the last read, rebuilt by ReadPLCData on every call with two bytes per received
    ''' register, low byte first.
    ''' </summary>
    Private tempPLCData() As Byte

    '初始化PLC的数据
    Public Sub InitPLC()
        ' Only the count and the section arrays are reset. PLC_Logic_Data keeps its rows, but with
        ' a count of zero WritePLCData sends none of them.
        PLC_Count = 0
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
        ReDim PLC_CycleTimer_Data(79)
        ReDim PLC_CommRT_Data(439)
        ReDim PLC_CustomDis_Data(1679)
    End Sub

    '写PLC的数据
    Public Function WritePLCData() As Boolean
        ' Any failed transfer sets Define_9500N.WorkNum to 0 and returns False. An exception is
        ' caught with no action, so it also yields False, and the progress bar stays where it
        ' stopped.
        WritePLCData = False
        Try
            NorleNix.Common.ProgressBar.Value = 10
            ' Opening handshake: function 9 is sent to the count address with fourth argument 0,
            ' then 1 after a pause, before any data goes out. The same function with 2 closes the
            ' sequence at the end, so every data write sits between these commands.
            If (Common_9500N.ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) = False) Then '命令
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(10) '延时10mS
            If (Common_9500N.ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) = False) Then '命令
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(250) '延时250mS 
            Dim Temp(1) As Byte
            ' The count is sent low byte first; for example, 300 gives Temp(0)=44 and Temp(1)=1.
            Temp(0) = PLC_Count And &HFF '传送的LOGIC个数
            Temp(1) = PLC_Count >> 8

            If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_PLCCount, 2, Temp, 20, 25) = False) Then '命令+PLC个数
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(100) '延时100mS 
            ' Each block is written with its full array length to its chained address, with a 100
            ' ms pause after each write. The two trailing arguments rise through the sequence from
            ' 10 toward 95.
            If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data, 25, 28) = False) Then  '传送Timer
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(100) '延时100mS 
            If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data, 28, 30) = False) Then  '传送Counter
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(100) '延时100mS 
            If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data, 35, 40) = False) Then  '传送Function
                Define_9500N.WorkNum = 0
                Exit Function
            End If
            DelayTime(100) '延时100mS 

            ' The three extra blocks are written only when RealTimeData(169) is 18 or more. The
            ' logic write below uses the matching test to choose LogicV18, so the set of blocks
            ' and the logic address always agree.
            If Define_9500N.RealTimeData(169) >= 18 Then
                If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_CycleTimer, PLC_CycleTimer_Data.Length, PLC_CycleTimer_Data, 45, 50) = False) Then  '传送CycleTimer
                    Define_9500N.WorkNum = 0
                    Exit Function
                End If
                DelayTime(100) '延时100mS
                If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_CommRT, PLC_CommRT_Data.Length, PLC_CommRT_Data, 50, 55) = False) Then  '传送CommRT
                    Define_9500N.WorkNum = 0
                    Exit Function
                End If
                DelayTime(100) '延时100mS
                If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_CustomDis, PLC_CustomDis_Data.Length, PLC_CustomDis_Data, 55, 70) = False) Then  '传送Customer
                    Define_9500N.WorkNum = 0
                    Exit Function
                End If
                DelayTime(100) '延时100mS
            End If

            If PLC_Count > 0 Then
                ' Only the first PLC_Count rows are flattened, so the logic write is PLC_Count*16
                ' bytes long; 5 rows give 80 bytes.
                Dim tempLogic() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                If Define_9500N.RealTimeData(169) < 18 Then
                    If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_LogicV17, tempLogic.Length, tempLogic, 70, 95) = False) Then  '传送Logic
                        Define_9500N.WorkNum = 0
                        Exit Function
                    End If
                Else
                    If (Common_9500N.ReadWriteData(0, 10, PLC_Addr_LogicV18, tempLogic.Length, tempLogic, 70, 95) = False) Then  '传送Logic
                        Define_9500N.WorkNum = 0
                        Exit Function
                    End If
                End If
                DelayTime(100) '延时100mS
            End If

            ' Closing command, sent with trailing -1 arguments. Reaching the end of this call is
            ' the only path that returns True and sets the progress bar to 100.
            If (Common_9500N.ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, -1, -1) = False) Then '命令
                Define_9500N.WorkNum = 0
                Exit Function
            End If

            WritePLCData = True
            NorleNix.Common.ProgressBar.Value = 100

        Catch ex As Exception
        End Try
    End Function

    '读PLC的数据
    Public Function ReadPLCData() As Boolean
        ' Clears the form's second list box before reading; nothing later in this function adds to
        ' it.
        Frm_PLC.ListBox2.Items.Clear()
        Dim i As Int32
        Dim j As UShort
        Dim DelayTimeLow As Int16
        Dim DelayTimeHight As Int16
        Dim ReadAddress As UInt16
        ' The start register depends on RealTimeData(169): &H9C40 below 18, &HA7F8 otherwise. The
        ' single register read there holds the logic count.
        If Define_9500N.RealTimeData(169) < 18 Then
            ReadAddress = &H9C40
        Else
            ReadAddress = &HA7F8
        End If

        If (Common_9500N.ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddress, 1, Nothing, -1, -1) = False) Then  '有些读取的是Nothing，有些是empty,用Nothing时，写数据时，发送数据变了
            Define_9500N.WorkNum = 0
            Return False
        End If
        ' A count above 690 would not fit in PLC_Logic_Data, so it is refused before PLC_Count
        ' changes. A count of exactly 690 fills rows 0 to 689.
        If Define_9500N.InData(0) > 690 Then
            Return False
        End If
        PLC_Count = Define_9500N.InData(0)
        DelayTimeLow = -1
        DelayTimeHight = -1
        ' Both trailing arguments stay -1 for small programs and become 40 and 100 once more than
        ' 10 rows are expected.
        If PLC_Count > 10 Then
            DelayTimeLow = 40
            DelayTimeHight = 100
        End If

        If Define_9500N.RealTimeData(169) < 18 Then
            ' The requested length is PLC_Count*16 plus the fixed block sizes: 680 in the V17
            ' layout and 2880 in V18. For example, 5 rows give 760 and 2960.
            If (Common_9500N.ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddress + 1, PLC_Count * 16 + 40 + 40 + 600, Nothing, DelayTimeLow, DelayTimeHight) = False) Then 'PLC的数据
                Define_9500N.WorkNum = 0
                Return False
            End If
        Else
            If (Common_9500N.ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddress + 1, PLC_Count * 16 + 40 + 40 + 600 + 80 + 440 + 1680, Nothing, DelayTimeLow, DelayTimeHight) = False) Then 'PLC的数据
                Define_9500N.WorkNum = 0
                Return False
            End If
        End If
        ' Each register is split low byte first, so &H1234 becomes &H34 then &H12. All fixed
        ' offsets below index this byte buffer, starting from the register after the count.
        ReDim tempPLCData(Define_9500N.InData.Length * 2 - 1)
        For i = 0 To Define_9500N.InData.Length - 1
            tempPLCData(i * 2) = (Define_9500N.InData(i)) And &HFF
            tempPLCData(i * 2 + 1) = Define_9500N.InData(i) >> 8
        Next
        '处理Timer
        For i = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next
        '处理Counter
        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next
        '处理Function
        For i = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        '处理CycleTimer
        If Define_9500N.RealTimeData(169) >= 18 Then
            ' Offsets 680 to 2879 hold the three extra blocks only in V18. In V17 the logic rows
            ' begin at 680 instead, and these three arrays keep their previous contents.
            For i = 680 To 759
                PLC_CycleTimer_Data(i - 680) = tempPLCData(i)
            Next
            '处理CommRT
            For i = 760 To 1199
                PLC_CommRT_Data(i - 760) = tempPLCData(i)
            Next
            '处理CustomerDisplay
            For i = 1200 To 2879
                PLC_CustomDis_Data(i - 1200) = tempPLCData(i)
            Next
        End If


        '处理Logic
        If PLC_Count = 0 Then
            Return True ' 没有PLC的条目
        End If
        ' Row i, byte j comes from buffer index 680 + i*16 + j in V17, or 2880 + i*16 + j in V18.
        ' For example, row 2, byte 4 in V18 is index 2916.
        For i = 0 To PLC_Count - 1
            If Define_9500N.RealTimeData(169) < 18 Then
                For j = 0 To 15
                    PLC_Logic_Data(i, j) = tempPLCData(680 + i * 16 + j)
                Next
            Else
                For j = 0 To 15
                    PLC_Logic_Data(i, j) = tempPLCData(2880 + i * 16 + j)
                Next
            End If
        Next
        Return True

    End Function

    '把原始的数据转换为Node
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        ' Decodes row i of a logic table into a leaf node. Byte 4 picks the condition type, and
        ' the remaining bytes fill the fields and the top and bottom labels that type uses. A type
        ' with no Case arm keeps only its type and leaf setting.
        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)
        Select Case tempPLCData(i, 4)
            Case 0  'Source
                ' The source index is bytes 5 and 6 read little-endian, so &H2C and &H01 give 300.
                ' The label list depends on the language and on whether the configuration is
                ' HGM9510N/HV.
                tempNode.Source = (tempPLCData(i, 6) * 256 + tempPLCData(i, 5))
                If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = ParaSet_9500N.Output_10_C(tempNode.Source)
                    Else
                        tempNode.LblTop.Text = ParaSet_9500N.Output_20_C(tempNode.Source)
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = ParaSet_9500N.Output_10_TW(tempNode.Source)
                    Else
                        tempNode.LblTop.Text = ParaSet_9500N.Output_20_TW(tempNode.Source)
                    End If
                Else
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = ParaSet_9500N.Output_10_E(tempNode.Source)
                    Else
                        tempNode.LblTop.Text = ParaSet_9500N.Output_20_E(tempNode.Source)
                    End If

                End If
            Case 1  'Counter
                tempNode.Counter = tempPLCData(i, 5)
                ' The stored index is zero-based and the label shows it plus one, so byte 0 reads
                ' "Counter# 1" in English.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") + CStr(tempNode.Counter + 1)
            Case 2  'Timer
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") + CStr(tempNode.Timer + 1)
            Case 3  'Instrument
                tempNode.Instrument = tempPLCData(i, 5)
                ' Byte 7 is the comparison operator. Bytes 8 to 11 and 12 to 15 are two 32-bit
                ' little-endian operands.
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' The ^ operator makes the sum a Double, and CUInt turns it back into an unsigned
                ' 32-bit value before NorleNix.SharedFun.Cint32. Bytes 10 27 00 00 give 10000.
                tempNode.Operator_Value1 = NorleNix.SharedFun.Cint32(CUInt(tempPLCData(i, 11) * 256 ^ 3 + tempPLCData(i, 10) * 256 ^ 2 + tempPLCData(i, 9) * 256 + tempPLCData(i, 8)))
                tempNode.Operator_Value2 = NorleNix.SharedFun.Cint32(CUInt(tempPLCData(i, 15) * 256 ^ 3 + tempPLCData(i, 14) * 256 ^ 2 + tempPLCData(i, 13) * 256 + tempPLCData(i, 12)))
                If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_10_C(tempNode.Instrument)
                    Else
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_20_C(tempNode.Instrument)
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_10_TW(tempNode.Instrument)
                    Else
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_20_TW(tempNode.Instrument)
                    End If
                Else
                    If NorleNix.Common.ContrConfigName = "HGM9510N/HV" Then
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_10_E(tempNode.Instrument)
                    Else
                        tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_20_E(tempNode.Instrument)
                    End If
                End If
                Dim Unit As String = GetUnit(tempNode.Instrument)
                ' Operator 5 shows both operands as a pair; any other operator shows only the
                ' first. Scaling follows the instrument: instrument 6 with value 5000 is divided
                ' by 100 and shown as 50.00Hz. The operator text comes from Str_Operator_C in
                ' every language.
                If tempNode.InstrumentOperator_ID = 5 Then
                    Select Case tempNode.Instrument
                        Case 35, 46, 110, 111
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") + Unit + PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value2 / 10, "0.0") + Unit
                        Case 6, 13, 30 To 33
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") + Unit + PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value2 / 100, "0.00") + Unit
                        Case 0 To 5, 7 To 12, 14 To 29, 53, 54, 121 To 140, 157, 166, 181, 190
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") + Unit + PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value2 / 10, "0.0") + Unit
                        Case Else
                            tempNode.LblBottom.Text = CStr(tempNode.Operator_Value1) + Unit + PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + CStr(tempNode.Operator_Value2) + Unit
                    End Select
                Else
                    ' This branch lists more instruments than the pair branch, with divisors of
                    ' 10, 100, 1000 and 10000. Instruments in no list are shown unscaled.
                    Select Case tempNode.Instrument
                        Case 35, 46, 110, 111
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value1 / 10, "0.0") + Unit
                        Case 6, 13, 30 To 33, 143, 144, 146, 149, 150
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value1 / 100, "0.00") + Unit
                        Case 0 To 5, 7 To 12, 14 To 29, 53, 54, 86, 90, 92, 95 To 99, 103, 104, 112 To 115, 121 To 140, 142, 148, 151 To 153, 157, 166, 181, 190
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value1 / 10, "0.0") + Unit
                        Case 154, 155
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value1 / 1000, "0.000") + Unit
                        Case 147
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + Format(tempNode.Operator_Value1 / 10000, "0.0000") + Unit
                        Case Else
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) + CStr(tempNode.Operator_Value1) + Unit
                    End Select
                End If

            Case 4  'variable
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                ' Uses the same four-byte little-endian layout as the instrument case, but the sum
                ' goes straight into the field without CUInt or Cint32.
                tempNode.VariableValue1 = (tempPLCData(i, 11) * 256 ^ 3 + tempPLCData(i, 10) * 256 ^ 2 + tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.VariableValue2 = (tempPLCData(i, 15) * 256 ^ 3 + tempPLCData(i, 14) * 256 ^ 2 + tempPLCData(i, 13) * 256 + tempPLCData(i, 12))
                tempNode.LblTop.Text = "X" + CStr(tempNode.VariableNum + 1)     'X的取值范围0-11，在这里要加1
                If (tempNode.VariableOperator_ID = 5) Then ' " <->"
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) + PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue1)
                End If
            Case 5  'RN
                ' Each time is a 16-bit value whose high byte is shown before the colon and low
                ' byte after it, both as two digits. For example, byte 8=30 and byte 9=7 give
                ' 1822, shown as 07:30.
                tempNode.StartTime = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * 256 + tempPLCData(i, 10)
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") + ":" + Format(tempNode.StartTime And &HFF, "00") + "->" + Format(tempNode.EndTime >> 8, "00") + ":" + Format(tempNode.EndTime And &HFF, "00")
            Case 6  'Week
                tempNode.DayOfWeek = tempPLCData(i, 8)
                ' The weekday selection is a bitmask expanded by GetDisplayStr, and a value of 0
                ' shows the not-used text.
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, PLC_Define.Str_Week_C, PLC_Define.Str_Week_E, PLC_Define.Str_Week_TW)
            Case 7  'Day
                ' Four bytes form a 32-bit mask, one bit per entry of the day label arrays.
                tempNode.DayOfMonth = (tempPLCData(i, 11) * 256 ^ 3 + tempPLCData(i, 10) * 256 ^ 2 + tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, PLC_Define.Str_Day_C, PLC_Define.Str_Day_E, PLC_Define.Str_Day_TW)
            Case 8  'WeekInMonth
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, PLC_Define.Str_WeekInMonth_C, PLC_Define.Str_WeekInMonth_E, PLC_Define.Str_WeekInMonth_TW)
            Case 9  'Month
                tempNode.Month = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, PLC_Define.Str_Month_C, PLC_Define.Str_Month_E, PLC_Define.Str_Month_TW)
            Case 10  'Year
                tempNode.Year = tempPLCData(i, 8)
                ' Byte 8 is appended to "20" without padding, so a value of 5 shows "205".
                tempNode.LblTop.Text = "20" + CStr(tempNode.Year)
            Case 11  'Button
                tempNode.Buttons = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_20_C, PLC_Define.Str_Button_20_E, PLC_Define.Str_Button_20_TW)
            Case 13
                ' The parameter address comes from bytes 5 and 6 and is shown as stored, without
                ' adding one. The operator and operands use the same layout as the variable case.
                tempNode.Parameter_Address = (tempPLCData(i, 6) * 256 + tempPLCData(i, 5))
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = (tempPLCData(i, 11) * 256 ^ 3 + tempPLCData(i, 10) * 256 ^ 2 + tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.VariableValue2 = (tempPLCData(i, 15) * 256 ^ 3 + tempPLCData(i, 14) * 256 ^ 2 + tempPLCData(i, 13) * 256 + tempPLCData(i, 12))
                tempNode.LblTop.Text = "P" + CStr(tempNode.Parameter_Address)
                If (tempNode.VariableOperator_ID = 5) Then ' " <->"
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) + PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue1)
                End If
            Case 12
                ' The cycle-timer index shares the Timer field with type 2, and its English label
                ' is the same as an ordinary timer's.
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("周期定时器 ", "Timer# ", "周期定時器 ") + CStr(tempNode.Timer + 1)
            Case 14
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = (tempPLCData(i, 11) * 256 ^ 3 + tempPLCData(i, 10) * 256 ^ 2 + tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.VariableValue2 = (tempPLCData(i, 15) * 256 ^ 3 + tempPLCData(i, 14) * 256 ^ 2 + tempPLCData(i, 13) * 256 + tempPLCData(i, 12))
                ' Byte 5 selects the CommRT label directly, with no offset added.
                tempNode.LblTop.Text = PLC_Define.Str_CommRT(tempNode.VariableNum)
                If (tempNode.VariableOperator_ID = 5) Then ' " <->"
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) + PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) + CStr(tempNode.VariableValue1)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Flattens a two-dimensional byte array row by row, placing element (i, j) at i*columns + j.
    ''' With Nums = -1 every row is copied; otherwise only the first Nums rows are. For example,
    ''' Nums 2 with 16 columns gives 32 bytes, with (1, 3) at index 19.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Int16 = -1) As Byte()
        Dim i As Integer
        Dim j As Integer
        If Nums = -1 Then
            Dim tempOneArray(Source.Length - 1) As Byte
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    tempOneArray(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return tempOneArray
        Else
            Dim tempOneArray(Nums * Source.GetLength(1) - 1) As Byte
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    tempOneArray(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return tempOneArray
        End If
    End Function

    ''' <summary>
    ''' Maps an instrument number to its unit text. Numbers in no Case, as well as 39, 40, 48, 50,
    ''' 52, 154 and 155, return an empty string.
    ''' </summary>
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        GetUnit = ""
        Select Case InstrumentValue
            Case 0 To 5, 7 To 12
                GetUnit = "V"
            Case 6, 13
                GetUnit = "Hz"
            Case 14 To 17
                GetUnit = "A"
            Case 18 To 21, 53
                GetUnit = "kW"
            Case 22 To 25, 54
                GetUnit = "kvar"
            Case 26 To 29
                GetUnit = "kVA"
            Case 34, 156, 180, 204, 205
                GetUnit = "r/min"
            Case 35, 46, 110, 111
                GetUnit = "V"
            Case 36, 83 To 84, 88, 93 To 94, 108 To 109, 116, 121 To 141, 157, 166, 181, 190
                GetUnit = "°C"
            Case 37, 85, 87, 96 To 97, 100, 102 To 103, 105 To 107, 118, 145 To 146
                GetUnit = "kPa"
            Case 38, 86, 89, 92, 95, 98 To 99, 101, 104, 112 To 115, 119 To 120, 144, 147, 151 To 152
                GetUnit = "%"
            Case 39, 40
                GetUnit = ""
            Case 41, 44, 45
                GetUnit = "kWh"
            Case 42
                GetUnit = "kvarh"
            Case 43
                GetUnit = "kVAh"
            Case 47, 49, 51, 148
                GetUnit = "h"
            Case 48, 50, 52, 154, 155
                GetUnit = ""
            Case 90
                GetUnit = "L/h"
            Case 91
                GetUnit = "L"
            Case 117
                GetUnit = "g/h"
            Case 142
                GetUnit = "CA"
            Case 149
                GetUnit = "deg"
            Case 153
                GetUnit = "m³/h"
        End Select
    End Function


    ''' <summary>
    ''' Turns a bitmask into a comma-separated list, where bit i selects entry i of the current
    ''' language's array; 5 gives entries 0 and 2. A value of zero returns a not-used text instead,
    ''' and bits at or beyond the array length are ignored.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, ByVal Str_E() As String, ByVal Str_TW() As String) As String
        Dim tempStr() As String
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            If value = 0 Then
                Return "未使用"
            End If
            tempStr = Str_C
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
            If value = 0 Then
                Return "未使用"
            End If
            tempStr = Str_TW
        Else
            If value = 0 Then
                Return "No Used"
            End If
            tempStr = Str_E
        End If
        GetDisplayStr = ""
        Dim i As Integer
        For i = 0 To tempStr.Length - 1
            If ((value >> i) And &H1) = 1 Then
                GetDisplayStr = IIf(GetDisplayStr = "", "", GetDisplayStr + ",") + tempStr(i)
            End If
        Next
    End Function

    ''' <summary>
    ''' Picks one of three texts by the current language; any language other than the two Chinese
    ''' ones gets the English text.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String

        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Return Str_C
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
            Return Str_TW
        Else
            Return Str_E
        End If

    End Function


End Module
