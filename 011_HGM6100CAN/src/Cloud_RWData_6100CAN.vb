' Reads and writes a controller's configuration blocks and live values over the cloud link through
' ReadWriteData and five BigConfig objects, keeping the progress bar, cancel button and wait
' picture in step. Cloud_ReadData reads value 50 and then each block in a fixed order.
' Cloud_WriteData checks the module password once per session, fills the blocks from the module if
' no full read has succeeded yet, and then writes each block. The three block helpers do their own
' cleanup and reporting on failure, so callers only return. Write_JZData writes a word buffer one
' register at a time and then silently refreshes the monitor values.
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP

Module Cloud_RWData_6100CAN
    ''' <summary>
    ''' This flag is module-level and is never reset here. Once a write routine passes the password
    ''' step, later calls in the same session skip ReadModulePassword.
    ''' </summary>
    Dim ifReadPassword As Boolean = False
    ''' <summary>
    ''' Cloud_ReadMonitorData clears this in its Finally block, so the flag is False after every
    ''' monitor read, whether it succeeded or failed.
    ''' </summary>
    Public Cloud_ReadMonitorData_Flag As Boolean
    ''' <summary>
    ''' The wait picture is shown by Write_JZData and hidden in both Finally blocks, so it must be
    ''' assigned before either routine runs.
    ''' </summary>
    Public Cloud_Load_Pic As PictureBox

    ''' <summary>
    ''' The bar is set before the read, so it shows the step now running. On failure the helper
    ''' clears the read command, hides the bar, restores the initial password, unlocks and shows
    ''' Cloud_RetrunData.errorMsg.
    ''' </summary>
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        If _BigConfig.ReadConfig() = False Then

            ComCmd.RConfig = False
            ProgressBar.Visible = False
            WorkMain_6100CAN.RestoreInitPassword()

            Unlock_Cloud()

            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' This works like ReadConfig_Cloud but calls ReadModValue for the write path. On failure it
    ''' clears WConfig, reports the write-failure text and does not restore the password.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        If _BigConfig.ReadModValue() = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False


            Unlock_Cloud()

            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Both numbers are passed to WriteConfig as bytes, so each must be within 0 to 255 or CByte
    ''' throws. It also hides the cancel button that Cloud_WriteData shows just before the writes.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If _BigConfig.WriteConfig(CByte(_CurrBarValue), CByte(_barValue)) = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False

            Unlock_Cloud()
            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Sub Cloud_ReadData()


        ' This reads one value at address 50 into InData(0). No helper runs here, so the cleanup
        ' on failure is done inline.
        If ReadWriteData(ModAddr, 3, 50, 1, 0) = False Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            Exit Sub
        End If
        RealTimeData(50) = InData(0)

        ' Blocks are read in this order with bar values 40, 60, 70, 75 and 80. Any failure stops
        ' the sequence because the helper has already cleaned up.
        If ReadConfig_Cloud(BigConfig_1000, 40) = False Then
            Exit Sub
        End If

        WorkMain_6100CAN.RestoreInitPassword()  '1000参数设置中的重设初始密码导致2000起参数全局初始化值错误

        If ReadConfig_Cloud(BigConfig_1106, 60) = False Then
            Exit Sub
        End If
        If ReadConfig_Cloud(BigConfig_2000, 70) = False Then
            Exit Sub
        End If
        If ReadConfig_Cloud(BigConfig_2100, 75) = False Then
            Exit Sub
        End If
        If ReadConfig_Cloud(BigConfig_3000, 80) = False Then
            Exit Sub
        End If

        Unlock_Cloud()

        ' The bar is reset to 0 after hiding, so the next operation starts from empty.
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0

        ComCmd.RConfig = False
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False

        ' With this flag set, Cloud_WriteData skips reading block values back from the module.
        ReadConfig_OK_Flag = True


        Dim str As String = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        str = ""
        MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.读取配置完成) & str, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
    End Sub

    Public Sub Cloud_WriteData()
        ' The password is checked on the first call only. On the 通讯失败 result the routine unlocks
        ' and reports. On 密码错误 it returns without unlocking or a message. Any other result
        ' continues.
        If ifReadPassword = False Then
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    Unlock_Cloud()
                    MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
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

        ' This is the same single read at address 50 as in Cloud_ReadData.
        If ReadWriteData(ModAddr, 3, 50, 1, 0) = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            Exit Sub
        End If
        RealTimeData(50) = InData(0)


        ' If no full read has succeeded, each block is filled from the module with ReadModValue at
        ' bar steps 10 to 30. The flag is then set so later writes skip this step.
        If ReadConfig_OK_Flag = False Then
            If ReadModConfig_Cloud(BigConfig_1000, 10) = False Then Exit Sub

            If ReadModConfig_Cloud(BigConfig_1106, 15) = False Then Exit Sub

            If ReadModConfig_Cloud(BigConfig_2000, 20) = False Then Exit Sub

            If ReadModConfig_Cloud(BigConfig_2100, 25) = False Then Exit Sub

            If ReadModConfig_Cloud(BigConfig_3000, 30) = False Then Exit Sub

            ReadConfig_OK_Flag = True
        End If


        Dim str As String
        BtnCancel.Visible = True
        ' In each call the two numbers add up to the next call's first number: 30+10=40, 40+20=60,
        ' 60+10=70, 70+10=80 and 80+20=100.
        If WriteConfig_Cloud(BigConfig_1000, 30, 10) = False Then Exit Sub
        If WriteConfig_Cloud(BigConfig_1106, 40, 20) = False Then Exit Sub


        If WriteConfig_Cloud(BigConfig_2000, 60, 10) = False Then Exit Sub

        If WriteConfig_Cloud(BigConfig_2100, 70, 10) = False Then Exit Sub

        If WriteConfig_Cloud(BigConfig_3000, 80, 20) = False Then Exit Sub


        ' CancelFlag and the write command are cleared only when every block has been written.
        CancelFlag = False
        ComCmd.WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False

        ' Each block runs IndataValue_to_ModValue only after all five writes have succeeded. A
        ' failed write skips this for every block.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1106.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        BigConfig_2100.IndataValue_to_ModValue()
        BigConfig_3000.IndataValue_to_ModValue()

        str = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        str = ""

        MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.模块配置写入完成) & str, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
        ' Unlock happens after the message box closes, so the lock stays held while it is open.
        Unlock_Cloud()

    End Sub

    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Try
            ' This reads 98 values starting at address 0, which fill InData(0) to InData(97).
            If ReadWriteData(ModAddr, 3, 0, 98, 0) = False Then
                ' This error string means another machine holds the lock. Unlock_Cloud runs only
                ' if the user presses OK. On Cancel the routine exits without unlocking.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示)) = MsgBoxResult.Ok Then
                        Unlock_Cloud()
                        Exit Sub
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()

                    MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
                End If

                Exit Sub
            End If

            For k As Integer = 0 To 97
                RealTimeData(k) = InData(k)
            Next
            ' Write_JZData passes False here so it can refresh the values without showing a
            ' success message.
            If ifMsgOK = True Then
                '05.01.19 读数据时，无需显示等待图片
                Cloud_Load_Pic.Visible = False
                MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.读数据成功), MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
            End If


            Unlock_Cloud()

        Catch ex As Exception
            ' Any exception shows only a generic message. Finally still clears the flag and hides
            ' the picture.
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
        Finally
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

    Public Sub Write_JZData()
        Try
            ' An empty Cloud_ContrName stops the routine with a prompt. Only the two listed model
            ' names are allowed to continue.
            If Cloud_ContrName = "" Then
                MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.请先读一次配置), MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
                Exit Sub
            End If
            If Cloud_ContrName <> "HGM6110CAN" And Cloud_ContrName <> "HGM6120CAN" Then
                MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
                Exit Sub
            End If
            Cloud_Load_Pic.Visible = True
            ' This is the same once-per-session password gate as in Cloud_WriteData, with the lock
            ' prompt added. The 密码错误 result exits silently and relies on Finally for cleanup.
            If ifReadPassword = False Then
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                                Exit Sub
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
                        End If
                        Exit Sub
                    Case ReadPWResult.密码错误
                        Exit Sub
                End Select
            End If
            ifReadPassword = True
            Dim i As Integer
            ' Entries equal to &HFFFF are skipped. Entry i goes to device 0 at register
            ' (WriteJZData And &HFFFF) + i; for example, a low word of &H1000 with i = 3 writes
            ' register &H1003. A sum above 65535 makes the UInt16 conversion throw, and the Catch
            ' block reports it.
            For i = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) <> &HFFFFL Then
                    If ReadWriteData(0, 6, CType(CLng(ComCmd.WriteJZData And &HFFFFUL) + i, UInt16), CType(JZDataBuf(i), UInt16), 0) = False Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
                        End If
                        ' WriteJZData is cleared here before the early exit and cleared again in
                        ' Finally.
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                End If
            Next

            ' This silent refresh unlocks on its own success and hides the picture in its Finally
            ' block. The lines after it show the result and unlock once more.
            Cloud_ReadMonitorData(False)

            Cloud_Load_Pic.Visible = False
            MsgBox(Common_6100CAN.Info(ParaSet_6100CAN.info_Text.写数据成功), MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
            Unlock_Cloud()

        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Common_6100CAN.Info(ParaSet_6100CAN.info_Text.提示))
        Finally
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try

    End Sub

End Module
