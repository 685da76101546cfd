' Drives cloud-side exchanges with the controller through ReadWriteData and eleven BigConfig
' blocks: a full configuration read, a full configuration write, a monitor snapshot read and a
' write of JZDataBuf values. Each path reports progress through Common.ProgressBar, usually ends
' with Unlock_Cloud, and shows failures with Cloud_RetrunData.errorMsg. The read and write paths
' walk the blocks BigConfig_1000 to BigConfig_2400 in a fixed order and stop at the first block
' that fails. ReadConfig_OK_Flag and ifReadPassword carry state between calls, so a write after a
' successful read skips its read-back pass, and the module password is read at most once.
Imports NorleNix

Module Cloud_RWData_3020
    ''' <summary>
    ''' Becomes True once a password check has not stopped a write; after that, Cloud_WriteData and
    ''' Write_JZData skip Common_3020.ReadModulePassword. Nothing in this module sets it back to
    ''' False.
    ''' </summary>
    Private ifReadPassword As Boolean = False
#Region "云控录屏读数据写数据"
    Public Cloud_ReadMonitorData_Flag As Boolean
    ''' <summary>
    ''' Loading indicator that is hidden in the Finally blocks below, so it must refer to a
    ''' PictureBox before those methods run.
    ''' </summary>
    Public Cloud_Load_Pic As PictureBox

    ''' <summary>
    ''' Sets the bar to _barValue before reading, so the value marks where this block starts. On
    ''' failure it clears RConfig, hides the bar, restores the initial password and unlocks before
    ''' the message, then returns False so Cloud_ReadData stops.
    ''' </summary>
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        Common.ProgressBar.Value = _barValue

        If _BigConfig.ReadConfig = False Then
            ComCmd.RConfig = False
            Common.ProgressBar.Visible = False
            WorkMain_3020.RestoreInitPassword()
            Unlock_Cloud()
            MsgBox(Info(ParaSet_3020.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Write-path read-back of one block through ReadModValue. A failure clears WConfig rather than
    ''' RConfig, shows the write-failure text and does not restore the password.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        Common.ProgressBar.Value = _barValue
        If _BigConfig.ReadModValue = False Then
            ComCmd.WConfig = False
            Common.ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_3020.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' WriteConfig moves the bar itself from _CurrBarValue by up to _barValue. A failure also hides
    ''' BtnCancel and resets CancelFlag, because the cancel button is shown only during the write
    ''' phase.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then
            ComCmd.WConfig = False
            Common.ProgressBar.Visible = False
            BtnCancel.Visible = False
            CancelFlag = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_3020.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    '云控读数据
    Public Sub Cloud_ReadData()

        ' Reads the single register 53 (function code 3, count 1) into RealTimeData(53) before any
        ' block. If this fails, no message is shown; only the flag, the bar and the lock are
        ' reset.
        If ReadWriteData(ModAddr, 3, 53, 1, 0) = False Then
            ComCmd.RConfig = False
            Common.ProgressBar.Visible = False
            Unlock_Cloud()
            Return
        End If
        RealTimeData(53) = InData(0)
        ' The bar rises from 5 to 80 across the blocks. Any failure returns at once, and later
        ' blocks keep their earlier contents.
        If ReadConfig_Cloud(BigConfig_1000, 5) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1100, 10) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1200, 15) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1300, 20) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1400, 30) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1500, 40) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_1600, 45) = False Then
            Return
        End If
        ' The initial password is restored on the success path too, between BigConfig_1600 and
        ' BigConfig_1700.
        WorkMain_3020.RestoreInitPassword()
        If ReadConfig_Cloud(BigConfig_1700, 50) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_2000, 60) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_2300, 70) = False Then
            Return
        End If
        If ReadConfig_Cloud(BigConfig_2400, 80) = False Then
            Return
        End If
        ' The bar is hidden and then reset to 0, so the next operation starts from an empty bar.
        Unlock_Cloud()
        Common.ProgressBar.Value = 100
        Common.ProgressBar.Visible = False
        Common.ProgressBar.Value = 0
        ComCmd.RConfig = False

        ' ReadValueFlag is True only while fr.Enabled is switched off and on again.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ' Lets Cloud_WriteData skip its ReadModConfig_Cloud pass.
        ReadConfig_OK_Flag = True
        ' Ticks are 100 ns units, so /10000 gives ms and /1000 gives seconds: 35,000,000 ticks
        ' gives " = 3.5s". str is then emptied, so the message shows only the completion text.
        Dim str As String = " = " & Format((DateAndTime.Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"

        str = ""

        MsgBox(Info(ParaSet_3020.info_Text.读取配置完成) & str, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))

    End Sub
    '云控 写数据
    Public Sub Cloud_WriteData()
        ' Only the first call reads the password. 通讯失败 unlocks and reports the error. 密码错误 returns
        ' with no unlock and no message. Any other result falls through.
        If ifReadPassword = False Then
            Select Case Common_3020.ReadModulePassword()
                Case Common_3020.ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_3020.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                    Return
                Case Common_3020.ReadPWResult.密码错误
                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Return
            End Select
        End If
        ifReadPassword = True
        ' The bar starts at 8, but the read-back pass sets it to values from 5 to 30 before
        ' writing begins at 30.
        Common.ProgressBar.Value = 8
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        If ReadWriteData(ModAddr, 3, 53, 1, 0) = False Then
            ComCmd.WConfig = False
            Common.ProgressBar.Visible = False
            Unlock_Cloud()
            Return
        End If
        RealTimeData(53) = InData(0)
        ' Read-back runs only while no full read or read-back has completed. Once it succeeds, the
        ' flag stays True.
        If ReadConfig_OK_Flag = False Then
            If ReadModConfig_Cloud(BigConfig_1000, 5) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1100, 10) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1200, 12) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1300, 14) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1400, 16) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1500, 18) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1600, 20) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_1700, 22) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_2000, 24) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_2300, 26) = False Then
                Return
            End If
            If ReadModConfig_Cloud(BigConfig_2400, 30) = False Then
                Return
            End If
            ReadConfig_OK_Flag = True
        End If
        ' Each block starts where the previous one ended (start plus span): 1000 runs 30+10=40,
        ' 1100 runs 40+5=45, and 2400 runs 90+10=100.
        BtnCancel.Visible = True
        If WriteConfig_Cloud(BigConfig_1000, 30, 10) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1100, 40, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1200, 45, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1300, 50, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1400, 55, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1500, 60, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1600, 65, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_1700, 70, 5) = False Then
            Return
        End If

        If WriteConfig_Cloud(BigConfig_2000, 75, 5) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_2300, 80, 10) = False Then
            Return
        End If
        If WriteConfig_Cloud(BigConfig_2400, 90, 10) = False Then
            Return
        End If

        CancelFlag = False

        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        BtnCancel.Visible = False
        ' Runs for all eleven blocks only after every write has succeeded; a failure at any block
        ' returns before reaching these calls.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1100.IndataValue_to_ModValue()
        BigConfig_1200.IndataValue_to_ModValue()
        BigConfig_1300.IndataValue_to_ModValue()
        BigConfig_1400.IndataValue_to_ModValue()
        BigConfig_1500.IndataValue_to_ModValue()
        BigConfig_1600.IndataValue_to_ModValue()
        BigConfig_1700.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        BigConfig_2300.IndataValue_to_ModValue()
        BigConfig_2400.IndataValue_to_ModValue()
        Dim str As String = " = " & Format((DateAndTime.Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        str = ""
        MsgBox(Info(ParaSet_3020.info_Text.模块配置写入完成) & str, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))

        ' Unlike the read path, the lock is released only after the user closes the completion
        ' message.
        Unlock_Cloud()
    End Sub
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Try
            ' Reads 85 registers starting at Mod_Enum_3020.Addr_Monitor in one request.
            If ReadWriteData(ModAddr, 3, Mod_Enum_3020.Addr_Monitor, 85, 0) = False Then
                ' For the hostiderror004 error, the user is asked whether to unlock, and Cancel
                ' leaves the lock as it is. Every other failure clears the flag, unlocks and
                ' reports.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Info(ParaSet_3020.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(ParaSet_3020.info_Text.提示)) = MsgBoxResult.Ok Then
                        Unlock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_3020.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                End If

                Return
            End If
            ' Copies InData(0..84) into the same indices of RealTimeData, including index 53.
            For i As Integer = 0 To 85 - 1
                RealTimeData(i) = InData(i)
            Next
            ' Write_JZData passes False to refresh silently and then shows its own message.
            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(ParaSet_3020.info_Text.读数据成功), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))

            End If
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
        Finally
            ' Runs on every exit, including the early Return and the Catch path.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub
    Public Sub Write_JZData()
        Try

            ' Requires a non-empty Cloud_ContrName that matches one of the two listed names before
            ' anything is sent.
            If Cloud_ContrName = "" Then
                MsgBox(Info(ParaSet_3020.info_Text.请先读一次配置), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                Return
            End If
            If Cloud_ContrName <> "HGM6110N/NC" And Cloud_ContrName <> "HGM6120N/NC" Then
                MsgBox(Info(ParaSet_3020.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                Return
            End If
            Cloud_Load_Pic.Visible = True

            ' Same once-only password gate as Cloud_WriteData. Here, 通讯失败 with hostiderror004 asks
            ' before unlocking, and 密码错误 returns without touching any flags.
            If ifReadPassword = False Then
                Select Case Common_3020.ReadModulePassword()
                    Case Common_3020.ReadPWResult.通讯失败
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(ParaSet_3020.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(ParaSet_3020.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_3020.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                        End If
                        Return
                    Case Common_3020.ReadPWResult.密码错误
                        Return
                End Select
            End If
            ifReadPassword = True

            ' Entries equal to 65535 are skipped. Each other entry i is written alone with
            ' function code 6 to device 0 at ComCmd.WriteJZData + i. For example, the buffer {10,
            ' 65535, 20} with base 100 writes 10 to 100 and 20 to 102.
            For i As Integer = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) <> 65535 Then
                    If ReadWriteData(0, 6, ComCmd.WriteJZData + i, JZDataBuf(i), 0) = False Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(ParaSet_3020.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(ParaSet_3020.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_3020.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                        End If
                        ' The base address is cleared here and again in Finally, so callers must
                        ' set ComCmd.WriteJZData before every call.
                        ComCmd.WriteJZData = 0
                        Return
                    End If
                End If
            Next
            ' Refreshes RealTimeData without a message; this call also unlocks and hides
            ' Cloud_Load_Pic itself.
            Cloud_ReadMonitorData(False)
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(ParaSet_3020.info_Text.写数据成功), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
        Finally
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

#End Region

End Module
