' Mirrors the device's PLC logic configuration in module-level buffers. The buffers are the six
' definition byte blocks, up to 690 logic rows of 16 bytes, and PLC_Count. WritePLCData packs them
' and sends a fixed sequence of ReadWriteData frames: disable, clear, definition block, logic
' rows, enable. ReadPLCData reads them back from register space and fills the same buffers from
' InData, which it reads right after each ReadWriteData call. RestoreNode decodes one logic row
' into a PLC_Condition_Node's fields and label text, using GetUnit, GetDisplayStr and GetLanStr to
' pick wording by Common.Language.
Imports NorleNix

Module Mod_PLCReadWrite
    ''' <summary>
    ''' Up to 690 logic rows of 16 bytes. Only the first PLC_Count rows are sent or refreshed.
    ''' RestoreNode reads byte 4 as the condition type, bytes 5-7 as source, index or operator, and
    ''' bytes 8-15 as two little-endian 32-bit values.
    ''' </summary>
    Public PLC_Logic_Data(689, 15) As Byte
    ''' <summary>
    ''' Number of valid logic rows. It goes out as a two-byte little-endian header, and ReadPLCData
    ''' refuses a device count above the 690 rows of PLC_Logic_Data.
    ''' </summary>
    Public PLC_Count As Integer
    ''' <summary>
    ''' The six definition blocks hold 40+40+600+80+440+1680 = 2880 bytes in all. That is exactly
    ''' the 1440 registers ReadPLCData fetches, and its slice boundaries depend on these sizes.
    ''' </summary>
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte
    Public PLC_Debug_Data(322) As UInt16
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    Public PLC_Debug_Use_CycleTimer(19) As Boolean
    Public PLC_Debug_Use_CommRT(79) As Boolean

    ''' <summary>
    ''' 32-bit write addresses. Each block's address is the previous address plus the previous
    ''' block's size: Counter &amp;H818002A is Timer &amp;H8180002 + 40, and CustomDis &amp;H81804B2
    ''' is CommRT &amp;H81802FA + 440. So one packed frame written at PLC_Addr_PLCCount puts every
    ''' block at its own constant. Logic rows are written separately from PLC_Addr_Logic.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInt32 = &H8180000
    Public Const PLC_Addr_Timer As UInt32 = &H8180002
    Public Const PLC_Addr_Counter As UInt32 = &H818002A
    Public Const PLC_Addr_Function As UInt32 = &H8180052
    Public Const PLC_Addr_CycleTimer As UInt32 = &H81802AA
    Public Const PLC_Addr_CommRT As UInt32 = &H81802FA
    Public Const PLC_Addr_CustomDis As UInt32 = &H81804B2
    Public Const PLC_Addr_Logic As UInt32 = &H8181000
    ''' <summary>
    ''' 16-bit register addresses used for reading. The saved count sits at PLC_Addr_ReadData, the
    ''' definition blocks start one register after it, and the logic rows come from
    ''' PLC_Addr_ReadDataLogic.
    ''' </summary>
    Public Const PLC_Addr_ReadData As UInt16 = &H9C40
    Public Const PLC_Addr_ReadDataLogic As UInt16 = &HA440
    Public Const PLC_Addr_DebugData As UInt16 = &HE678

    ''' <summary>
    ''' Scratch buffer shared by the two reads in ReadPLCData, holding the byte-unpacked InData of
    ''' the latest read.
    ''' </summary>
    Private tempPLCData() As Byte
    ''' <summary>
    ''' ReDim without Preserve gives fresh zero-filled arrays of the same sizes. PLC_Logic_Data and
    ''' the debug arrays are not reset, but with PLC_Count at 0 WritePLCData sends no logic rows.
    ''' </summary>
    Public Sub InitPLC()
        PLC_Count = 0
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
        ReDim PLC_CycleTimer_Data(79)
        ReDim PLC_CommRT_Data(439)
        ReDim PLC_CustomDis_Data(1679)
    End Sub
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    Public Function WritePLCData() As Boolean
        ' The result starts False, so every early Return and the swallowed exception report
        ' failure; only reaching the end sets True.
        WritePLCData = False
        Try
            Common.ProgressBar.Value = 10
            ' First step of the fixed sequence: mode 9 with value 0 marks the configuration as not
            ' in effect before anything is overwritten. The matching value-2 frame at the end
            ' switches it back on.
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) = False Then     '写PLC序列帧 1:配置不生效 
                ' Every failure path resets WorkNum to 0 before returning False.
                WorkNum = 0
                Return WritePLCData
            End If

            DelayTime(10)

            ' Value 1 clears all stored configuration, so the blocks below are written into an
            ' empty configuration.
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) = False Then     '清除所有配置
                WorkNum = 0
                Return WritePLCData
            End If
            DelayTime(250) '清除很耗时 保证时间

            '数据格式 第1,2字节 为logic个数数据 然后是其他定义数据 再后是logic定义数据

            Dim index As Integer
            Dim temp1(1) As Byte
            ' Count split low byte first, e.g. 300 = &H12C gives &H2C, &H01.
            temp1(0) = PLC_Count And &HFF
            temp1(1) = (PLC_Count >> 8)
            Dim TotalData() As Byte
            Dim DataLength As Integer

            ' ReDim takes an upper bound, so 2 + 2880 makes 2883 bytes. After the copies below
            ' fill bytes 0-2881, the last byte stays zero.
            ReDim TotalData(2 + PLC_Timer_Data.Length + PLC_Counter_Data.Length _
                            + PLC_Function_Data.Length + PLC_CycleTimer_Data.Length + PLC_CommRT_Data.Length _
                             + PLC_CustomDis_Data.Length)

            ' The copy order must match the address constants, since the device places each block
            ' by its offset from PLC_Addr_PLCCount.
            index = 0
            temp1.CopyTo(TotalData, index)
            index = index + temp1.Length
            PLC_Timer_Data.CopyTo(TotalData, index)
            index = index + PLC_Timer_Data.Length
            PLC_Counter_Data.CopyTo(TotalData, index)
            index = index + PLC_Counter_Data.Length
            PLC_Function_Data.CopyTo(TotalData, index)
            index = index + PLC_Function_Data.Length
            PLC_CycleTimer_Data.CopyTo(TotalData, index)
            index = index + PLC_CycleTimer_Data.Length
            PLC_CommRT_Data.CopyTo(TotalData, index)
            index = index + PLC_CommRT_Data.Length
            PLC_CustomDis_Data.CopyTo(TotalData, index)
            index = index + PLC_CustomDis_Data.Length
            DataLength = TotalData.Length
            ' Pads up to a multiple of 32 bytes: 2883 Mod 32 = 3, so index = 2883 + 32 - 3 - 1 =
            ' 2911, a length of 2912 = 91 × 32. A length already a multiple of 32 still gains 32
            ' zero bytes. Preserve keeps the copied data.
            index = DataLength + 32 - (DataLength Mod 32) - 1
            ReDim Preserve TotalData(index)
            ' Mode 10 writes the whole padded block, count header first, starting at
            ' PLC_Addr_PLCCount.
            If ReadWriteData(0, 10, PLC_Addr_PLCCount, TotalData.Length, TotalData, 20, 70) = False Then
                ' Failing here or later returns after the clear step, without the final value-2
                ' frame being sent.
                WorkNum = 0
                Return WritePLCData
            End If

            DelayTime(100)

            '=============================================================

            If PLC_Count > 0 Then
                Dim temp2() As Byte
                ' Flattens only the first PLC_Count rows, e.g. 3 rows give 48 bytes, which the
                ' padding below rounds to 64.
                temp2 = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                DataLength = temp2.Length
                index = DataLength + 32 - (DataLength Mod 32) - 1
                ReDim Preserve temp2(index)
                If ReadWriteData(0, 10, PLC_Addr_Logic, temp2.Length, temp2, 70, 95) = False Then
                    WorkNum = 0
                    Return WritePLCData
                End If

                DelayTime(100)
            End If
            '===============================================================

            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, -1, -1) = False Then     '写PLC序列帧 2:配置生效
                WorkNum = 0
                Return WritePLCData
            End If
            ' Reached only after the mode-9 value-2 frame, which puts the new configuration into
            ' effect, has succeeded.
            WritePLCData = True
            Common.ProgressBar.Value = 100
        Catch ex As Exception

        End Try

    End Function
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    Public Function ReadPLCData() As Boolean
        ' The list is emptied even when the read then fails.
        Frm_PLC.ListBox2.Items.Clear()
        ' Reads a single register at Common.ModAddr (writes use station 0), so InData(0) holds the
        ' saved logic count.
        If ReadWriteData(Common.ModAddr, 3, PLC_Addr_ReadData, 1, Nothing, -1, -1) = False Then    '读取PLC保存个数
            WorkNum = 0
            Return False
        End If
        Dim i, j As Int16
        Dim k As Integer
        Dim m As UInt16
        ' A count above the number of logic rows is rejected before any definition data is read,
        ' and the previous count is kept.
        If InData(0) > PLC_Logic_Data.GetLength(0) Then
            Return False
        End If
        ' PLC_Count is updated before the definition read. If that read fails, the count is new
        ' while the buffers keep their old contents.
        PLC_Count = InData(0)
        i = -1
        j = -1
        ' 1440 registers = 2880 bytes, exactly the six blocks. There is no count header here,
        ' because the count came from the previous read.
        If ReadWriteData(Common.ModAddr, 3, PLC_Addr_ReadData + 1, 1440, Nothing, 75, 85) = False Then    '读取PLC定义数据
            WorkNum = 0
            Return False
        End If
        ' Each 16-bit word is split low byte first, e.g. &H1234 becomes &H34, &H12, matching the
        ' little-endian layout WritePLCData packs.
        ReDim tempPLCData((InData.Length * 2) - 1)
        For k = 0 To InData.Length - 1
            tempPLCData(k * 2) = InData(k) And &HFF
            tempPLCData(k * 2 + 1) = InData(k) >> 8
        Next
        ' Slice boundaries follow the block sizes: 0-39 timers, 40-79 counters, 80-679 functions,
        ' 680-759 cycle timers, 760-1199 remote values, 1200-2879 custom display.
        For k = 0 To 39         '定时器定义
            PLC_Timer_Data(k) = tempPLCData(k)
        Next
        For k = 40 To 40 + 39   '计数器定义
            PLC_Counter_Data(k - 40) = tempPLCData(k)
        Next
        For k = 80 To 679       '逻辑功能定义
            PLC_Function_Data(k - 80) = tempPLCData(k)
        Next
        For k = 680 To 759       '周期定时器定义
            PLC_CycleTimer_Data(k - 680) = tempPLCData(k)
        Next
        For k = 760 To 1199       '通讯远程量定义

            PLC_CommRT_Data(k - 760) = tempPLCData(k)
        Next
        For k = 1200 To 2879      '自定义显示定义
            PLC_CustomDis_Data(k - 1200) = tempPLCData(k)
        Next

        ' With zero rows no logic data is read, and existing rows in PLC_Logic_Data are left as
        ' they were.
        If PLC_Count = 0 Then Return True
        ' 16 bytes per row is 8 registers, e.g. a count of 3 reads 24 registers.
        If ReadWriteData(Common.ModAddr, 3, PLC_Addr_ReadDataLogic, PLC_Count * 16 / 2, Nothing, 85, 98) = False Then
            WorkNum = 0
            Return False
        End If
        ReDim tempPLCData((InData.Length * 2) - 1)
        For k = 0 To InData.Length - 1
            tempPLCData(k * 2) = InData(k) And &HFF
            tempPLCData(k * 2 + 1) = InData(k) >> 8
        Next

        ' Row k takes bytes k*16 to k*16+15, e.g. row 2 gets bytes 32-47.
        For k = 0 To PLC_Count - 1
            For m = 0 To 15
                PLC_Logic_Data(k, m) = tempPLCData(k * 16 + m)
            Next
        Next
        Return True
    End Function
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        ' Decodes row i of a 16-byte-per-row array into tempNode. Byte 4 selects which fields are
        ' filled and how LblTop and LblBottom are worded for the current language.
        Dim temp As String
        tempNode.NodeType = Enum_NodeType.Leaf  '条件节点默认叶子
        tempNode.NodeConditionType = tempPLCData(i, 4)
        ' A type without a Case here leaves only NodeType and NodeConditionType set, and the
        ' labels untouched.
        Select Case tempPLCData(i, 4)
            Case 0 '开关量输入
                ' 16-bit source index from bytes 5 (low) and 6 (high), e.g. 3 and 1 give 259. It
                ' indexes the output name table for the active language.
                tempNode.Source = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)
                If Common.Language = Common._Language.Chinese Then
                    tempNode.LblTop.Text = ParaSet_8510.Output_10_C(tempNode.Source)
                ElseIf Common.Language = Common._Language.Taiwanese Then
                    tempNode.LblTop.Text = ParaSet_8510.Output_10_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = ParaSet_8510.Output_10_E(tempNode.Source)
                End If
            Case 1 '计数器
                ' Indexes are stored 0-based and shown 1-based, e.g. 0 shows as "Counter# 1" in
                ' English.
                tempNode.Counter = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & tempNode.Counter + 1
            Case 2 '定时器
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & tempNode.Timer + 1
            Case 3 '设备量
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Bytes 8-11 form a little-endian 32-bit value built in Double before
                ' SharedFun.Cint32. E.g. &H88, &H13, 0, 0 gives 5000; bytes 12-15 give the second
                ' value the same way.
                tempNode.Operator_Value1 = SharedFun.Cint32(tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.Operator_Value2 = SharedFun.Cint32(tempPLCData(i, 15) * 16777216.0 + tempPLCData(i, 14) * 65536.0 + tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12))
                If Common.Language = Common._Language.Chinese Then
                    tempNode.LblTop.Text = Str_InstrumentBus_C(tempNode.Instrument)
                ElseIf Common.Language = Common._Language.Taiwanese Then
                    tempNode.LblTop.Text = Str_InstrumentBus_TW(tempNode.Instrument)
                Else
                    tempNode.LblTop.Text = Str_InstrumentBus_E(tempNode.Instrument)
                End If
                temp = GetUnit(tempNode.Instrument)
                ' Operator ID 5 shows both values as a range around the operator text. Any other
                ' operator shows the operator followed by Value1 only.
                If tempNode.InstrumentOperator_ID = 5 Then
                    Select Case tempNode.Instrument
                        ' These codes are shown in tenths with GetUnit's suffix, e.g. 253 on code
                        ' 35 gives "25.3°C".
                        Case 35, 46
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & temp & Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                & Format(tempNode.Operator_Value2 / 10, "0.0") & temp
                        ' Hundredths, e.g. 5000 on code 6 gives "50.00Hz". Codes 30-33 have no
                        ' case in GetUnit, so they get an empty suffix.
                        Case 6, 13, 30, 31, 32, 33
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & temp & Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                & Format(tempNode.Operator_Value2 / 100, "0.00") & temp
                        Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 53, 54
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & temp & Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                & Format(tempNode.Operator_Value2 / 10, "0.0") & temp
                        ' Any other code shows the raw integer without scaling.
                        Case Else
                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & temp & Str_Operator_C(tempNode.InstrumentOperator_ID) _
                            & tempNode.Operator_Value2 & temp
                    End Select
                Else
                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                    & Format(tempNode.Operator_Value1 / 10, "0.0") & temp
                        Case 6, 13, 30, 31, 32, 33
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                    & Format(tempNode.Operator_Value1 / 100, "0.00") & temp
                        Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 53, 54
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                    & Format(tempNode.Operator_Value1 / 10, "0.0") & temp
                        Case Else
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) _
                                    & tempNode.Operator_Value1 & temp
                    End Select
                End If
            Case 4 '变量
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = SharedFun.Cint32(tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.VariableValue2 = SharedFun.Cint32(tempPLCData(i, 15) * 16777216.0 + tempPLCData(i, 14) * 65536.0 + tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12))
                ' Variables are numbered from X1, so stored index 0 shows as "X1".
                tempNode.LblTop.Text = "X" & tempNode.VariableNum + 1
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 _
                         & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) _
                            & tempNode.VariableValue1
                End If

            Case 5 '时间段
                ' The high byte is shown before the colon and the low byte after. E.g. byte 8 = 30
                ' and byte 9 = 8 give &H081E, shown as "08:30".
                tempNode.StartTime = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * 256 + tempPLCData(i, 10)
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & Format(tempNode.StartTime And &HFF, "00") _
                    & "->" & Format(tempNode.EndTime >> 8, "00") & ":" & Format(tempNode.EndTime And &HFF, "00")
            Case 6 '时间段
                ' Weekday selection is a bit mask, and GetDisplayStr turns each set bit into a
                ' name.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)
            Case 7 '时间段
                ' Day-of-month mask spans all 32 bits of bytes 8-11, hence the unsigned
                ' conversion.
                tempNode.DayOfMonth = CUInt(tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)
            Case 8 '时间段
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)
            Case 9 '时间段
                tempNode.Month = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)
            Case 10 '时间段
                tempNode.Year = tempPLCData(i, 8)
                ' Two-digit year after "20", e.g. 24 gives "2024".
                tempNode.LblTop.Text = "20" & tempNode.Year
            Case 11
                tempNode.Buttons = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_20_C, Str_Button_20_E, Str_Button_20_TW)
            Case 13
                ' 16-bit parameter address from bytes 5 and 6, shown as "P" followed by the
                ' address, with values and operator laid out as in the variable case.
                tempNode.Parameter_Address = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = SharedFun.Cint32(tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.VariableValue2 = SharedFun.Cint32(tempPLCData(i, 15) * 16777216.0 + tempPLCData(i, 14) * 65536.0 + tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12))
                tempNode.LblTop.Text = "P" & tempNode.Parameter_Address
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 _
                        & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) _
                        & tempNode.VariableValue1
                End If

            Case 12 '周期定时器
                tempNode.Timer = tempPLCData(i, 5)
                ' Cycle timers are shown 1-based like ordinary timers.
                tempNode.LblTop.Text = GetLanStr("周期定时器 ", "Timer# ", "周期定時器 ") & tempNode.Timer + 1
            Case 14
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = SharedFun.Cint32(tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.VariableValue2 = SharedFun.Cint32(tempPLCData(i, 15) * 16777216.0 + tempPLCData(i, 14) * 65536.0 + tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12))
                ' Byte 5 indexes the Str_CommRT name table instead of being shown as a number.
                tempNode.LblTop.Text = Str_CommRT(tempNode.VariableNum)
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 _
                         & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) _
                            & tempNode.VariableValue1
                End If
        End Select
    End Sub
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    ''' <summary>
    ''' 二维转一维
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Int16 = -1) As Byte()
        ' Flattens row by row: element (i, j) goes to i * columns + j, e.g. (2, 5) of a 16-column
        ' array lands at 37.
        Dim i, j As Int32
        ' The default -1 takes every row, giving Source.Length bytes.
        If Nums = -1 Then
            Dim temp((Source.Length - 1)) As Byte
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        Else
            ' Takes only the first Nums rows, e.g. 3 rows of 16 give 48 bytes. Nums = 0 gives an
            ' empty array, and Nums must not exceed the row count or indexing runs past the
            ' source.
            Dim temp((Nums * Source.GetLength(1)) - 1) As Byte
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        End If
    End Function
    ''' <summary>
    ''' Maps an instrument code to the unit suffix appended to values in RestoreNode. Codes without
    ''' a case, and the codes grouped with "", give an empty string.
    ''' </summary>
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        Select Case InstrumentValue
            Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12 '电压
                Return "V"
            Case 6, 13
                Return "Hz"
            Case 14, 15, 16, 17 '电流
                Return "A"
            Case 18, 19, 20, 21, 53 '有功功率
                Return "kW"
            Case 22, 23, 24, 25, 54 '无功功率
                Return "kvar"
            Case 26, 27, 28, 29 '视在功率
                Return "kVA"
            Case 34 '转速
                Return "r/min"
            Case 35, 46 '温度
                Return "°C"
            Case 36, 37, 38, 39, 40 ' 功率因数
                Return ""
            Case 41, 44, 45 '有功电能 
                Return "kWh"
            Case 42 '无功电能
                Return "kvarh"
            Case 43 '视在电能
                Return "kVAh"
            Case 47, 49, 51 '电度
                Return "h"
            Case 48, 50, 52 '电度
                Return ""
            Case Else
                Return ""
        End Select
    End Function
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    '=============================================================================================================================================
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, ByVal Str_E() As String, ByVal Str_TW() As String) As String
        ' Turns a bit mask into comma-separated names, using bit i for entry i of the language's
        ' table. Bits at or beyond the table length are ignored.
        Dim temp As String
        Dim i As Int32
        Dim Str() As String
        ' A zero mask returns the "unused" wording instead of an empty list.
        If Common.Language = Common._Language.Chinese Then
            If value = 0 Then Return "未使用"
            Str = Str_C
        ElseIf Common.Language = Common._Language.Taiwanese Then
            If value = 0 Then Return "未使用"
            Str = Str_TW
        Else
            If value = 0 Then Return "No Used"
            Str = Str_E
        End If
        temp = ""
        For i = 0 To Str.Length - 1
            ' E.g. value 5 has bits 0 and 2 set, giving Str(0) & "," & Str(2). A nonzero mask with
            ' no bit inside the table returns "".
            If ((value >> i) And 1) = 1 Then
                temp = IIf(temp = "", "", temp & ",") & Str(i)
            End If
        Next
        Return temp
    End Function
    ''' <summary>
    ''' Picks one of three literal strings by Common.Language. Any language other than Chinese or
    ''' Taiwanese gets the English string.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If Common.Language = Common._Language.Chinese Then
            Return Str_C
        ElseIf Common.Language = Common._Language.Taiwanese Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function
End Module
