''' <summary>
''' The communication cycle of the HMU8-9570: each call carries out one request the main window
''' or a screen set in ComCmd (configuration read or write, a calibration or time write), then
''' clears it; otherwise, while the monitoring or a calibration screen is open, it reads the
''' values they show.
''' </summary>
Module WorkMain_U89570
    Public Sub Main_BigCycle()
        Dim Ok As Boolean
        ' A call made while a transfer waits for its reply (DoEvents) does nothing.
        If Com_Hold Then Exit Sub
        If ComCmd.RConfig Then
            Ok = ReadConfig()
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.读取配置完成, info_Text.读取数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
        ElseIf ComCmd.WConfig Then
            Ok = WriteConfig()
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.写入配置完成, info_Text.写入数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
        ElseIf ComCmd.WriteJZData > 0 Then
            WriteJZData()
        ElseIf ComCmd.ReadMonitorData Or ComCmd.ReadJZData Then
            ReadMonitor()
        End If
    End Sub

    ''' <summary>Reads every block; the open screen then reloads its controls from them.</summary>
    Public Function ReadConfig() As Boolean
        For Each Block As BigConfig In Blocks()
            If Not Block.ReadConfig() Then Return False
        Next
        ReadValueFlag = True
        RefreshPage()
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' The open screen stores its controls into the blocks; then, block by block, only the
    ''' registers that differ from the controller's values are written.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        ReadValueFlag = False
        RefreshPage()
        For Each Block As BigConfig In Blocks()
            If Not (Block.ReadModValue() AndAlso Block.WriteConfig()) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads the monitoring registers into RealTimeData and, while a calibration screen is open
    ''' (ReadJZData), the calibration factors into JZSJData.
    ''' </summary>
    Public Function ReadMonitor() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, MonitorLeng) Then Return False
        Array.Copy(InData, RealTimeData, MonitorLeng)
        If ComCmd.ReadJZData Then
            If Not ReadWriteData(ModAddr, 3, Addr_Adjust_9000, JZSJData.Length) Then Return False
            Array.Copy(InData, JZSJData, JZSJData.Length)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends JZDataBuf, one register each (function 6), from the register in the low 16 bits of
    ''' ComCmd.WriteJZData on, to the station in its high bits; the request is cleared either way.
    ''' </summary>
    Public Function WriteJZData() As Boolean
        Dim Station As Byte = ComCmd.WriteJZData >> 16
        Dim StartAddr As UInteger = ComCmd.WriteJZData And &HFFFF
        WriteJZData = True
        For i As Integer = 0 To JZDataBuf.Length - 1
            If Not ReadWriteData(Station, 6, StartAddr + i, JZDataBuf(i)) Then
                WriteJZData = False
                Exit For
            End If
        Next
        ComCmd.WriteJZData = 0
    End Function

    ''' <summary>Toggles Enabled on the open screen, which then loads or stores by ReadValueFlag.</summary>
    Public Sub RefreshPage()
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If
    End Sub

    ''' <summary>Clears the request and hides the main window's progress bar.</summary>
    Private Sub EndCommand()
        ComCmd.RConfig = False
        ComCmd.WConfig = False
        If Common.ProgressBar IsNot Nothing Then
            Common.ProgressBar.Visible = False
            Common.ProgressBar.Value = 0
        End If
    End Sub
End Module
