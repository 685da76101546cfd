''' <summary>
''' The communication cycle of the PCC95, one step a call (Main_Cycle from the main window's
''' timer): the status words and the live data, the running data of the curve screen, remote
''' control, reading and writing the configuration, the adjustment data and the event table.
''' </summary>
Module WorkMain_PCC95
    ''' <summary>Date, time and the accumulated data (JZSJData), from Addr_Adjust_9100.</summary>
    Public BigConfig_Adjust As New BigConfig(New UShort(JZSJData.Length - 1) {}, Addr_Adjust_9100, JZSJData.Length, "Adjust")
    ''' <summary>The event table: the number of records, the newest one's index, its event and time.</summary>
    Public BigConfig_Event As New BigConfig(New UShort(enum_MoreEventRecord_Big.总数 - 1) {}, MoreEventAddr, enum_MoreEventRecord_Big.总数, "Event")

    ''' <summary>
    ''' WorkNum is advanced first, so a step that sets WorkNum to N makes the next call run step
    ''' N + 1. Step 2 reads the live data and points at the step of the first pending request, or
    ''' back at itself; a request's step goes back to step 2 when done. A failure sets WorkNum to
    ''' 0, and step 1 then drops every request. On the cloud link only the configuration is read or
    ''' written.
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComStyle = _ComType.Cloud Then
            If ComCmd.RConfig Then
                ReadAllConfig()
                ComCmd.RConfig = False
                Unlock_Cloud()
            ElseIf ComCmd.WConfig Then
                WriteAllConfig()
                ComCmd.WConfig = False
                Unlock_Cloud()
            End If
            Exit Sub
        End If
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                AlarmType = _AlarmType.无报警
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                If Not ReadLiveData() Then
                    WorkNum = 0
                ElseIf ComCmd.RemoteControl <> 0 Then
                    WorkNum = 2
                ElseIf ComCmd.RConfig Then
                    WorkNum = 3
                ElseIf ComCmd.WConfig Then
                    WorkNum = 4
                Else
                    WorkNum = 1
                End If
            Case 3
                ' RemoteControl is the coil number plus one. The coil is switched on, or off when a
                ' screen cleared RemoteContorlFlag for this command.
                WorkNum = If(ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), If(RemoteContorlFlag = 0, 0US, &HFF00US)), 1, 0)
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 4
                Dim ok As Boolean = ReadAllConfig()
                ComCmd.RConfig = False
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                WorkNum = If(ok, 1, 0)
                MsgBox(Info(If(ok, info_Text.读取配置完成, info_Text.读取数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 5
                Dim ok As Boolean = WriteAllConfig()
                ComCmd.WConfig = False
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                WorkNum = If(ok, 1, 0)
                MsgBox(Info(If(ok, info_Text.模块配置写入完成, info_Text.写入数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status words (from Addr_JianKong) into RealTimeByteData and the live data (from
    ''' Addr_Monitor) into RealTimeData, and sets AlarmType from the common alarm bits of status
    ''' word 0. While the curve screen runs (ReadRunDataFlag) it hands the running data on to
    ''' Mod_RunData; the adjustment data follow ReadJZData, the event table ReadMoreEventLog_Big.
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_JianKong, RealTimeByteData.Length) Then Return False
        Array.Copy(InData, RealTimeByteData, RealTimeByteData.Length)
        Dim W0 As UShort = RealTimeByteData(JianKong.JianKong0)
        If BitUshortN(W0, JianKong0.公共停机报警) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitUshortN(W0, JianKong0.公共跳闸停机报警) Then
            AlarmType = _AlarmType.跳闸停机
        ElseIf BitUshortN(W0, JianKong0.公共跳闸报警) Then
            AlarmType = _AlarmType.跳闸不停机
        ElseIf BitUshortN(W0, JianKong0.公共闭锁报警) Then
            AlarmType = _AlarmType.公共闭锁报警
        ElseIf BitUshortN(W0, JianKong0.公共警告报警) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, RealTimeData.Length) Then Return False
        Array.Copy(InData, RealTimeData, RealTimeData.Length)
        If ReadRunDataFlag Then
            If Not ReadWriteData(ModAddr, 3, AddrRunData, enum_RunData.总数) Then Return False
            Dim RunData(enum_RunData.总数 - 1) As UShort
            Array.Copy(InData, RunData, RunData.Length)
            Mod_RunData.ReceiveData(RunData)
        End If
        If ComCmd.ReadJZData Then
            If Not BigConfig_Adjust.ReadConfig() Then Return False
            Array.Copy(InData, JZSJData, JZSJData.Length)
        End If
        If ComCmd.ReadMoreEventLog_Big Then
            If Not BigConfig_Event.ReadConfig() Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads every block of BigConfigList, then lets the open screen reload from them. The first
    ''' read that fails stops the rest.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        SetProgress(0)
        For i As Integer = 0 To BigConfigList.Count - 1
            If Not BigConfigList(i).ReadConfig() Then Return False
            SetProgress((i + 1) * 100 \ BigConfigList.Count)
        Next
        ReadValueFlag = True
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' Lets the open screen store its values, reads what the controller holds, then writes every
    ''' register that differs. The first block that fails, or CancelFlag, stops the write.
    ''' </summary>
    Public Function WriteAllConfig() As Boolean
        ReadValueFlag = False
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        SetProgress(0)
        For Each b As BigConfig In BigConfigList
            If Not b.ReadModValue() Then Return False
        Next
        For i As Integer = 0 To BigConfigList.Count - 1
            If Not BigConfigList(i).WriteConfig(i * 100 \ BigConfigList.Count, 100 \ BigConfigList.Count) Then Return False
        Next
        Return True
    End Function
End Module
