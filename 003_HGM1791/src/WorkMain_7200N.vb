''' <summary>
''' The communication cycle of the HGM1791 controller, one step a call (the main window's timer
''' calls Main_Cycle): the live status and monitor words, remote commands, reading and writing the
''' configuration.
''' </summary>
Module WorkMain_7200N
    ''' <summary>The blocks in the order they are read and written.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1100, BigConfig_1200, BigConfig_1300, BigConfig_1400, BigConfig_1500, BigConfig_1600, BigConfig_GSM_1700,
                                BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_4000, BigConfig_4100, BigConfig_4200,
                                BigConfig_4500, BigConfig_4600, BigConfig_4700}
    End Function

    ''' <summary>
    ''' WorkNum is advanced first, so a step that sets WorkNum to N makes the next call run step
    ''' N + 1; 0 makes it run step 1, which drops every request after a failure.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                ComCmd.RModeConfig = True
                AlarmType = _AlarmType.无报警
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                If Not ReadLiveData() Then
                    WorkNum = 0
                    Exit Select
                End If
                If ComCmd.ReadMonitorData Then
                    ' The blocks the status screen shows are read again on every eleventh pass.
                    If ReadModdataCount < 10 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        For Each b In New BigConfig() {BigConfig_1200, BigConfig_1600, BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000}
                            If Not b.ReadModValue() Then
                                WorkNum = 0
                                Exit Select
                            End If
                        Next
                    End If
                    ' Requests are served in this order; with none the live read repeats.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 5
                    Else
                        WorkNum = 1
                    End If
                End If
            Case 3
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl is the coil number plus one; the coil is switched on, or off
                    ' when RemoteContorlFlag was cleared for this command.
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), If(RemoteContorlFlag = 0, 0US, &HFF00US)) Then
                        WorkNum = 0
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If ComCmd.RConfig Then
                    If Not ReadAllConfig() Then
                        ' RConfig stays set, so the read is tried again on a later pass.
                        WorkNum = 0
                        Exit Select
                    End If
                    ComCmd.RConfig = False
                    MsgBox(Info(ParaSet_7200N.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                End If
            Case 6
                If ComCmd.WConfig Then
                    Dim ok As Boolean = WriteAllConfig()
                    ComCmd.WConfig = False
                    If ok Then
                        MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    Else
                        WorkNum = 0
                        MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    End If
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status words into RealTimeByteData and the monitor block into RealTimeData, and
    ''' sets AlarmType from the common alarm bits of status word 0.
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_JianKong, Mod_Enum_7200N.JianKong.总数) Then Return False
        For i As Integer = 0 To Mod_Enum_7200N.JianKong.总数 - 1
            RealTimeByteData(i) = InData(i)
        Next
        If BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共停机报警) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共跳闸停机报警) Then
            AlarmType = _AlarmType.跳闸停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共跳闸不停机) Then
            AlarmType = _AlarmType.跳闸不停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共警告报警) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, Mod_Enum_7200N.Monitor.总数) Then Return False
        For i As Integer = 0 To Mod_Enum_7200N.Monitor.总数 - 1
            RealTimeData(i) = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads every block, then lets the open screen reload from them. The first block that fails
    ''' stops the read.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        SetProgress(0)
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).ReadConfig() Then Return False
            SetProgress((i + 1) * 100 \ Blocks.Length)
        Next
        HGM7200NMain_F.Config_to_String()
        ReadValueFlag = True
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' Lets the open screen store its values, reads what the controller holds, then writes every
    ''' register that differs. The first block that fails stops the write.
    ''' </summary>
    Public Function WriteAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        ReadValueFlag = False
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        CancelFlag = False
        SetProgress(0)
        For Each b In Blocks
            If Not b.ReadModValue() Then Return False
        Next
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).WriteConfig(CByte(i * 100 \ Blocks.Length), CByte(100 \ Blocks.Length)) Then Return False
        Next
        Return True
    End Function
End Module
