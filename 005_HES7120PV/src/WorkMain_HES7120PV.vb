''' <summary>
''' The communication cycle of the HES7120-PV: each call carries out the configuration read or
''' write that the main window requested in ComCmd, then clears the request.
''' </summary>
Module WorkMain_HES7120PV
    Public Sub Main_BigCycle()
        Dim Ok As Boolean
        ' A call made while a transfer waits for its reply (DoEvents) does nothing.
        If Com_Hold Then Exit Sub
        If ComCmd.RConfig Then
            Ok = BigConfig_PVGenAC.ReadConfig()
            If Ok Then
                ' The open page reloads its controls from the block just read.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
            End If
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.读取配置完成, info_Text.读取数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
        ElseIf ComCmd.WConfig Then
            ' The open page stores its controls into the block; then only the registers that
            ' differ from the controller's values are written.
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True
            Ok = BigConfig_PVGenAC.ReadModValue() AndAlso BigConfig_PVGenAC.WriteConfig()
            EndCommand()
            MsgBox(Info(IIf(Ok, info_Text.写入配置完成, info_Text.写入数据失败)), MsgBoxStyle.Information, Info(info_Text.提示))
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
