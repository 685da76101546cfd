''' <summary>
''' The communication cycle of the HES9570: each call carries out the configuration read or write
''' that the main window requested in ComCmd, then clears the request; otherwise, while the load
''' levels page is open, it reads the controller's values that the page shows.
''' </summary>
Module WorkMain_HES9570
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
        ElseIf TypeOf fr Is Frm_4LoadLevels AndAlso Not fr.IsDisposed Then
            ' The page shows ModValue, the controller's own values, and dashes on a failed read.
            For Each Block As BigConfig In Blocks()
                If Not Block.ReadModValue() Then Exit For
            Next
        End If
    End Sub

    ''' <summary>Reads every block; the open page then reloads its controls from them.</summary>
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
    ''' The open page stores its controls into the blocks; then, block by block, only the registers
    ''' that differ from the controller's values are written.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        ReadValueFlag = False
        RefreshPage()
        For Each Block As BigConfig In Blocks()
            If Not (Block.ReadModValue() AndAlso Block.WriteConfig()) Then Return False
        Next
        Return True
    End Function

    ''' <summary>Toggles Enabled on the open page, which then loads or stores by ReadValueFlag.</summary>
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
