''' <summary>
''' The communication cycle of the HES9510: each call carries out what the main window or a screen
''' requested in ComCmd (configuration read or write, remote control), then clears the request.
''' </summary>
Module WorkMain_HES9510
    ''' <summary>The configuration blocks a read or write goes through, in order.</summary>
    Private Function Blocks() As BigConfig()
        Return {BigConfig_Bus, BigConfig_Timer, BigConfig_PVSet, BigConfig_PVLoad, BigConfig_Switch, BigConfig_Module,
                BigConfig_Sensor, BigConfig_Input, BigConfig_Output, BigConfig_Energy, BigConfig_EXPInput, BigConfig_EXPOutput, BigConfig_EXPAIN8}
    End Function

    Public Sub Main_BigCycle()
        Dim Ok As Boolean
        ' A call made while a transfer waits for its reply (DoEvents) does nothing.
        If Com_Hold Then Exit Sub
        If ComCmd.RConfig Then
            Ok = True
            For Each b As BigConfig In Blocks()
                If Not b.ReadConfig() Then Ok = False : Exit For
                StepProgress()
            Next
            If Ok Then
                ' The open page reloads its controls from the blocks just read.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
            End If
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.读取配置完成, info_Text.读取数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
        ElseIf ComCmd.WConfig Then
            ' The open page stores its controls into the blocks; then only the registers that
            ' differ from the controller's values are written.
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True
            Ok = True
            For Each b As BigConfig In Blocks()
                If Not (b.ReadModValue() AndAlso b.WriteConfig()) Then Ok = False : Exit For
                StepProgress()
            Next
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.模块配置写入完成, info_Text.写入数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
        ElseIf ComCmd.RemoteControl <> 0 Then
            ' RemoteControl is the coil number plus one; function 5 switches the coil on (&HFF00),
            ' or off (0) when the screen cleared RemoteContorlFlag. The request is cleared either way.
            ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, IIf(RemoteContorlFlag = 0, 0US, &HFF00US))
            RemoteContorlFlag = 1
            ComCmd.RemoteControl = 0
        End If
    End Sub

    Private Sub StepProgress()
        If Common.ProgressBar IsNot Nothing AndAlso Common.ProgressBar.Value < 95 Then Common.ProgressBar.Value += 7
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
