' Runs the cloud-side read and write sequences over three BigConfig blocks (1000, 1106 and 2000),
' a 324-value live-data read, and a write of JZDataBuf entries. It updates the shared ProgressBar,
' BtnCancel and Cloud_Load_Pic as it goes. Each step helper clears its command flag, calls
' Unlock_Cloud and shows Cloud_RetrunData.errorMsg before it returns False, so callers only need
' to exit. The module-level ifReadPassword lets both write paths skip the password check once one
' of them has passed it. ReadConfig_OK_Flag lets a write skip reloading module values after a full
' read.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Imports NorleNix.Mod_HTTP
Imports EP4301.ParaSet_EP4301

Module Cloud_RWData_EP4301
    Public Cloud_Load_Pic As PictureBox
    ''' <summary>
    ''' Shared by Cloud_WriteData and Write_JZData. It is set True once a password check does not
    ''' end in one of the handled failures and is never reset here, so later writes skip
    ''' ReadModulePassword.
    ''' </summary>
    Dim ifReadPassword As Boolean = False
    ''' <summary>
    ''' Sets the bar to _barValue before the read, so the value marks where that block starts. On
    ''' failure it clears RConfig, hides the bar, restores the initial password and unlocks before
    ''' showing the error.
    ''' </summary>
    Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            RestoreInitPassword()
            Unlock_Cloud()
            MsgBox(Info(info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Handles failure the same way as ReadConfig_Cloud, but for ReadModValue. It clears WConfig
    ''' instead and does not restore the password.
    ''' </summary>
    Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadModValue() = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Leaves progress to WriteConfig, which receives both values. On failure it also hides the
    ''' cancel button and clears CancelFlag, both of which the write sequence sets up before its
    ''' writes.
    ''' </summary>
    Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            CancelFlag = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads blocks 1000, 1106 and 2000 in that order at 40, 60 and 70 percent. The first failure
    ''' stops the sequence, and ReadConfig_Cloud has already done the cleanup.
    ''' </summary>
    Public Sub Cloud_ReadData()
        If ReadConfig_Cloud(BigConfig_1000, 40) = False Then
            Exit Sub
        End If
        ' Restores the initial password only after block 1000 has been read, before the remaining
        ' blocks.
        RestoreInitPassword()

        If ReadConfig_Cloud(BigConfig_1106, 60) = False Then
            Exit Sub
        End If

        If ReadConfig_Cloud(BigConfig_2000, 70) = False Then
            Exit Sub
        End If

        Unlock_Cloud()

        ' Shows 100, then hides the bar and resets it to 0 for the next run.
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0

        ComCmd.RConfig = False
        ' ReadValueFlag is True only around the toggle below, then drops back to False.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ' Lets Cloud_WriteData skip its own module-value reads.
        ReadConfig_OK_Flag = True

        Dim ErrorStr As String = " = " + Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") + "s"
        ErrorStr = ""
        MsgBox(Info(info_Text.读取配置完成) + ErrorStr, MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub
    ''' <summary>
    ''' Checks the password first unless that has already been done. A comms failure unlocks and
    ''' reports; a wrong password only clears WConfig and hides the bar. Any other result continues.
    ''' </summary>
    Public Sub Cloud_WriteData()
        If ifReadPassword = False Then
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    Unlock_Cloud()
                    MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub
            End Select

        End If
        ifReadPassword = True

        ProgressBar.Value = 8
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        ' Without a prior full read, the module values of all three blocks are loaded first at 10,
        ' 15 and 20 percent. Any failure aborts before anything is written.
        If ReadConfig_OK_Flag = False Then
            If ReadModConfig_Cloud(BigConfig_1000, 10) = False Then
                Exit Sub
            End If
            If ReadModConfig_Cloud(BigConfig_1106, 15) = False Then
                Exit Sub
            End If
            If ReadModConfig_Cloud(BigConfig_2000, 20) = False Then
                Exit Sub
            End If
            ReadConfig_OK_Flag = True
        End If

        BtnCancel.Visible = True

        ' The pairs (30,10), (40,20) and (60,20) go to WriteConfig unchanged. 30 plus 10 gives the
        ' second start of 40, and 40 plus 20 gives the third start of 60.
        If WriteConfig_Cloud(BigConfig_1000, 30, 10) = False Then
            Exit Sub
        End If

        If WriteConfig_Cloud(BigConfig_1106, 40, 20) = False Then
            Exit Sub
        End If

        If WriteConfig_Cloud(BigConfig_2000, 60, 20) = False Then
            Exit Sub
        End If

        CancelFlag = False
        ComCmd.WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False
        ' Reached only after all three writes succeed, so a failed write leaves every block's
        ' module values untouched.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1106.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        Dim ErrorStr As String = " = " + Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") + "s"
        ErrorStr = ""
        MsgBox(Info(info_Text.模块配置写入完成) + ErrorStr, MsgBoxStyle.Information, Info(info_Text.提示))
        Unlock_Cloud()
    End Sub
    ''' <summary>
    ''' Cleared by the Finally block on every exit from Cloud_ReadMonitorData; this module never
    ''' sets it True.
    ''' </summary>
    Public Cloud_ReadMonitorData_Flag As Boolean
    ''' <summary>
    ''' Passing False skips the success message and leaves hiding the loading picture to Finally,
    ''' which lets Write_JZData refresh the data silently.
    ''' </summary>
    Public Sub Cloud_ReadMonitorData(Optional ifMsgOK As Boolean = True)
        Try
            ' Reads 324 values from address 0 of ModAddr. If the error equals
            ' GetErrorStr("hostiderror004"), the user is only asked whether to unlock; any other
            ' error unlocks and reports.
            If ReadWriteData(ModAddr, &H3, 0, 324, 0) = False Then
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                        Unlock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                Exit Sub
            End If

            ' Copies indices 0 to 323, the same count requested above.
            For i As Integer = 0 To 323
                RealTimeData(i) = InData(i)
            Next

            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(info_Text.读数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
            End If
            Unlock_Cloud()
            Exit Sub
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ' Finally also runs after the Exit Sub paths, so the flag and the loading picture are
            ' reset on every exit.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub
    Public Sub Write_JZData()
        Try
            ' An empty Cloud_ContrName stops with a prompt. After that, only the two listed names
            ' are accepted.
            If Cloud_ContrName = "" Then
                MsgBox(Info(info_Text.请先读一次配置), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            If Cloud_ContrName <> "HGM6110N/CAN-4G" And Cloud_ContrName <> "HGM6120N/CAN-4G" Then
                MsgBox(Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            Cloud_Load_Pic.Visible = True
            ' Uses the same password gate as Cloud_WriteData, adding the hostiderror004 unlock
            ' prompt on a comms failure. A wrong password exits here without a message.
            If ifReadPassword = False Then
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        Exit Sub
                    Case ReadPWResult.密码错误
                        Exit Sub
                End Select
            End If
            ifReadPassword = True

            ' Entries equal to &HFFFF are skipped. Each other entry i is written alone with code 6
            ' to address (WriteJZData And &HFFFF) + i; for example, a low word of &H100 and i = 3
            ' gives &H103. The first failing write ends the loop.
            For i As Integer = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) <> &HFFFF Then
                    If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                End If
            Next
            ' Reloads RealTimeData after the writes, before success is shown.
            Cloud_ReadMonitorData(False)
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
            Unlock_Cloud()
            Exit Sub
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ' Cleared on every exit, including exceptions, so a stale base address is not reused.
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

End Module
