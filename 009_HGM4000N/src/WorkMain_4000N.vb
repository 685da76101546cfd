''' <summary>
''' The communication cycle of the HGM4000N controller, one step a call (the main window's timer
''' calls Main_Cycle): the status coils and live words, remote commands, reading and writing the
''' configuration, the event log and the calibration words.
''' </summary>
Module WorkMain_4000N
    ''' <summary>The blocks in the order they are read and written.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1101, BigConfig_2000, BigConfig_2059, BigConfig_2065}
    End Function

    ''' <summary>
    ''' On the cloud link each request is served at once by Cloud_RWData_4000N. Otherwise WorkNum is
    ''' advanced first, so a step that sets WorkNum to N makes the next call run step N + 1; 0 makes
    ''' it run step 1, which drops every request after a failure.
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComStyle = _ComType.Cloud Then '云端通信
            If ComCmd.RConfig Then
                Cloud_RWData_4000N.Cloud_ReadData()
            ElseIf ComCmd.WConfig Then
                Cloud_RWData_4000N.Cloud_WriteData()
            ElseIf ComCmd.WriteJZData <> 0 Then
                Cloud_RWData_4000N.Write_JZData()
            ElseIf Cloud_RWData_4000N.Cloud_ReadMonitorData_Flag Then
                Cloud_RWData_4000N.Cloud_ReadMonitorData()
            End If
            Exit Sub
        End If
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                ComCmd.RModeConfig = True
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WriteJZData = 0
                AlarmType = _AlarmType.无报警
                NorleNix.Common.ProgressBar.Visible = False
                NorleNix.Common.ProgressBar.Value = 0
                BtnCancel.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                '2-采集并分析实时数据
                If Not ReadLiveData() Then
                    WorkNum = 0
                    Exit Select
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
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 6
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 7
                ElseIf ComCmd.WriteJZData <> 0 Then
                    WorkNum = 8
                Else
                    WorkNum = 1
                End If
            Case 3
                ComCmd.RModeConfig = False
            Case 4
                '4-发送远程控制各参数
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl holds the coil number plus one; &HFF00 switches the coil on.
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00) Then WorkNum = 0
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                '5-读取设置参数
                If Not ComCmd.RConfig Then Exit Select
                Dim ok As Boolean = ReadAllConfig()
                ComCmd.RConfig = False
                NorleNix.Common.ProgressBar.Visible = False
                NorleNix.Common.ProgressBar.Value = 0
                If ok Then
                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    WorkNum = 0
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 6
                '6-写入设置参数
                If Not ComCmd.WConfig Then Exit Select
                ' A communication failure shows a message; a wrong password only drops the request.
                Dim r As ReadPWResult = ReadModulePassword()
                If r <> ReadPWResult.密码正确 Then
                    ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    If r = ReadPWResult.通讯失败 Then MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                BtnCancel.Visible = True
                Dim ok As Boolean = WriteAllConfig()
                BtnCancel.Visible = False
                CancelFlag = False
                ComCmd.WConfig = False
                NorleNix.Common.ProgressBar.Visible = False
                If ok Then
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    WorkNum = 0
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 7
                '7-读历史事件记录
                If Not ComCmd.ReadEventLog Then Exit Select
                Dim ok As Boolean = ReadEventlog()
                ComCmd.ReadEventLog = False
                NorleNix.Common.ProgressBar.Visible = False
                If Not ok Then WorkNum = 0
                MsgBox(Info(If(ok, info_Text.读历史记录成功, info_Text.读历史记录失败)), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 8
                '8-清除历史事件
                If Not ComCmd.ClrEventLog Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                ComCmd.ClrEventLog = False
                If r = ReadPWResult.密码错误 Then Exit Sub
                Dim ok As Boolean = r = ReadPWResult.密码正确 AndAlso ClearEvent()
                MsgBox(Info(If(ok, info_Text.清除历史记录成功, info_Text.清除历史记录失败)), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 9
                '9-写校准数据
                If ComCmd.WriteJZData = 0 Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.密码正确 AndAlso WriteJZData() Then
                    ComCmd.WriteJZData = 0
                    MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    ComCmd.WriteJZData = 0
                    If r <> ReadPWResult.密码错误 Then
                        WorkNum = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status coils into RealTimeByteData (coil 2 the common shutdown alarm, coil 1 the
    ''' common warning, which set AlarmType), the live words into RealTimeData and, while a screen
    ''' asks for them (ComCmd.ReadJZData), the calibration words into JZSJData.
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not ReadWriteData(ModAddr, 1, 0, CoilCount) Then Return False
        If BitByteN(RealTimeByteData(0), 2) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitByteN(RealTimeByteData(0), 1) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        If Not ReadWriteData(ModAddr, 3, 0, MonitorCount) Then Return False
        For i As Integer = 0 To MonitorCount - 1
            RealTimeData(i) = InData(i)
        Next
        If ComCmd.ReadJZData Then
            If Not ReadWriteData(ModAddr, 3, Addr_Adjust_1084, AdjustCount) Then Return False
            For i As Integer = 0 To AdjustCount - 1
                JZSJData(i) = InData(i)
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads every block (the module's password is not kept: its entry goes back to the default),
    ''' then lets the open screen reload from them. The first block that fails stops the read.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        NorleNix.Common.ProgressBar.Visible = True
        For i As Integer = 0 To Blocks.Length - 1
            NorleNix.Common.ProgressBar.Value = (i + 1) * 100 \ Blocks.Length
            If Not Blocks(i).ReadConfig() Then Return False
            If Blocks(i) Is BigConfig_1000 Then RestoreInitPassword()
        Next
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' Lets the open screen store its values, reads what the controller holds, then writes every
    ''' register that differs. The first block that fails (or a cancel) stops the write.
    ''' </summary>
    Public Function WriteAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        NorleNix.Common.ProgressBar.Visible = True
        For Each b In Blocks
            If Not b.ReadModValue() Then Return False
        Next
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).WriteConfig(CByte(i * 100 \ Blocks.Length), CByte(100 \ Blocks.Length)) Then Return False
        Next
        For Each b In Blocks
            b.IndataValue_to_ModValue()
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes JZDataBuf to the registers from the low 16 bits of ComCmd.WriteJZData on, one
    ''' register an entry; entries of 65535 are skipped, so those registers keep their values.
    ''' </summary>
    Public Function WriteJZData() As Boolean
        For i As Integer = 0 To JZDataBuf.Length - 1
            If JZDataBuf(i) <> 65535 Then
                If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Puts the controller-password entry back to its initial value and clears
    ''' IFWriteContrPassword.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(Index_ContrPassword).IndataValue = BigConfig_1000.ConfigList(Index_ContrPassword).InitValue
    End Sub
End Module
