' Runs the cloud read and write sequences for the module: reading a version word and five
' configuration blocks, writing those five blocks back, reading the 107-value monitor table, and
' writing the JZ buffer one entry at a time. Each sequence stops at its first failed step. The
' three wrapper functions turn a failed block call into shared cleanup: they clear a ComCmd flag,
' hide the progress controls, unlock the cloud session and show the error text from
' Cloud_RetrunData. The blocks always go in the order 1000, 1101, 2000, 2059, 2065.
' ReadConfig_OK_Flag, set by a full read, lets a later write skip reloading module values, and
' ifReadPassword limits the password check to the first write that passes it.
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP

Module Cloud_RWData_4000N

    ''' <summary>
    ''' Cleared when the monitor read fails, and again in that read's Finally block, so it is False
    ''' once Cloud_ReadMonitorData returns by any path.
    ''' </summary>
    Public Cloud_ReadMonitorData_Flag As Boolean
    ''' <summary>
    ''' Set to True once a password check passes in Cloud_WriteData or Write_JZData. Nothing in this
    ''' module resets it, so every later call skips ReadModulePassword.
    ''' </summary>
    Dim ifReadPassword As Boolean = False
    ''' <summary>
    ''' Write_JZData shows this picture while it works, and both Finally blocks hide it again.
    ''' </summary>
    Public Cloud_Load_Pic As PictureBox


    ''' <summary>
    ''' The progress bar moves to _barValue before the read, so a failure leaves the bar hidden at
    ''' that step. Returning False lets the caller end its chain with a single Exit Sub.
    ''' </summary>
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            WorkMain_4000N.RestoreInitPassword()
            Unlock_Cloud()
            MsgBox(Info(ParaSet_4000N.info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Used only by the write path when no full read has succeeded yet. It loads module values with
    ''' ReadModValue, and a failure is reported as a write failure with the WConfig flag cleared.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_4000N.info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Unlike the read wrappers, this one also hides BtnCancel, which Cloud_WriteData shows just
    ''' before the first write.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_4000N.info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Sub Cloud_ReadData()
        ' Function &H3 reads one value from address 50, and the result arrives in InData(0).
        If Not ReadWriteData(ModAddr, &H3, 50, 1, 0) Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            Exit Sub
        End If
        RealTimeData(50) = InData(0) '版本信息


        ' Progress rises in steps of ten, from 40 for block 1000 to 80 for block 2065, then jumps
        ' to 100 on success.
        If Not ReadConfig_Cloud(BigConfig_1000, 40) Then Exit Sub
        WorkMain_4000N.RestoreInitPassword()

        If Not ReadConfig_Cloud(BigConfig_1101, 50) Then Exit Sub
        If Not ReadConfig_Cloud(BigConfig_2000, 60) Then Exit Sub

        If Not ReadConfig_Cloud(BigConfig_2059, 70) Then Exit Sub

        If Not ReadConfig_Cloud(BigConfig_2065, 80) Then Exit Sub

        Unlock_Cloud()
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0
        ComCmd.RConfig = False
        ReadValueFlag = True

        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ' Once this is True, Cloud_WriteData skips its ReadModConfig stage and writes straight
        ' away.
        ReadConfig_OK_Flag = True
        Dim sTime As String = " = " + Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") + "s"
        sTime = ""
        MsgBox(Info(ParaSet_4000N.info_Text.读取配置完成) + sTime, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))


    End Sub


    Public Sub Cloud_WriteData()
        '读模块密码
        If Not ifReadPassword Then
            ' On 密码错误 this exits without unlocking or showing a message here. Only a communication
            ' failure unlocks the session and reports the error text.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_4000N.info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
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

        If Not ReadWriteData(ModAddr, &H3, 50, 1, 0) Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            Exit Sub
        End If
        RealTimeData(50) = InData(0) '版本信息

        ' Without a prior full read, module values are loaded first, with progress moving from 10
        ' to 30, so that the writes below work from current values.
        If Not ReadConfig_OK_Flag Then
            If Not ReadModConfig_Cloud(BigConfig_1000, 10) Then Exit Sub
            If Not ReadModConfig_Cloud(BigConfig_1101, 15) Then Exit Sub
            If Not ReadModConfig_Cloud(BigConfig_2000, 20) Then Exit Sub
            If Not ReadModConfig_Cloud(BigConfig_2059, 25) Then Exit Sub
            If Not ReadModConfig_Cloud(BigConfig_2065, 30) Then Exit Sub
            ReadConfig_OK_Flag = True
        End If

        BtnCancel.Visible = True
        ' In each pair the first value plus the second gives the next first value: 30+10=40,
        ' 40+20=60, 60+20=80, 80+10=90, and the last write ends at 90+10=100.
        If Not WriteConfig_Cloud(BigConfig_1000, 30, 10) Then Exit Sub

        If Not WriteConfig_Cloud(BigConfig_1101, 40, 20) Then Exit Sub
        If Not WriteConfig_Cloud(BigConfig_2000, 60, 20) Then Exit Sub
        If Not WriteConfig_Cloud(BigConfig_2059, 80, 10) Then Exit Sub
        If Not WriteConfig_Cloud(BigConfig_2065, 90, 10) Then Exit Sub
        CancelFlag = False

        ComCmd.WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False

        ' Reached only when all five writes succeed, so a failed write leaves every block
        ' unconverted.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1101.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        BigConfig_2059.IndataValue_to_ModValue()
        BigConfig_2065.IndataValue_to_ModValue()
        Dim sTime As String = " = " + Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") + "s"
        sTime = ""
        MsgBox(Info(ParaSet_4000N.info_Text.模块配置写入完成) + sTime, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
        Unlock_Cloud()

    End Sub

    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)

        Try
            ' Reads 107 values from address 0, which matches the copy loop over indices 0 to 106.
            If Not ReadWriteData(ModAddr, &H3, 0, 107, 0) Then
                ' This error text means another machine holds the lock. The session is unlocked
                ' only if the user picks OK; on Cancel it stays locked.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Info(ParaSet_4000N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_4000N.info_Text.提示)) = MsgBoxResult.Ok Then
                        Unlock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_4000N.info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
                End If
                ' Exit Sub inside Try still runs the Finally block, so the flag and picture are
                ' reset on this path too.
                Exit Sub
            End If
            For I As Integer = 0 To 106
                RealTimeData(I) = InData(I)
            Next
            ' Write_JZData passes False here, so only its own success message appears after the
            ' refresh.
            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(ParaSet_4000N.info_Text.读数据成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
            End If
            Unlock_Cloud()

        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(ParaSet_4000N.info_Text.提示))
        Finally
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try

    End Sub

    Public Sub Write_JZData()
        Try
            Dim I As Integer
            ' An empty controller name means no configuration has been read yet. Exit Try skips
            ' the Catch but still runs Finally, which clears WriteJZData.
            If Cloud_ContrName = "" Then
                MsgBox(Info(ParaSet_4000N.info_Text.请先读一次配置), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
                Exit Try
            End If
            If Cloud_ContrName <> "HGM6110N/NC" And _
                Cloud_ContrName <> "HGM6120N/NC" Then
                MsgBox(Info(ParaSet_4000N.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
                Exit Try
            End If
            Cloud_Load_Pic.Visible = True

            '读模块密码
            If Not ifReadPassword Then
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(ParaSet_4000N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_4000N.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                                Exit Try
                            Else
                                Exit Try
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_4000N.info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
                        End If
                        Exit Try
                    Case ReadPWResult.密码错误
                        Exit Try
                End Select
            End If
            ifReadPassword = True

            For I = 0 To JZDataBuf.Length - 1
                ' Entries equal to 65535 are skipped, so only changed values get written.
                If JZDataBuf(I) <> 65535 Then
                    ' Function &H6 writes one value at address 0 + ComCmd.WriteJZData + I. For
                    ' example, with I = 3 the value JZDataBuf(3) goes to the base register plus 3.
                    If Not ReadWriteData(0, &H6, ComCmd.WriteJZData + I, JZDataBuf(I), 0) Then

                        '这里要清_WriteJZData，不然下次还会触发写
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(ParaSet_4000N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_4000N.info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_4000N.info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
                        End If
                        ComCmd.WriteJZData = 0
                        Exit Try
                    End If
                End If
            Next
            ' Refreshes the monitor table so that RealTimeData reflects the values just written.
            Cloud_ReadMonitorData(False)
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(ParaSet_4000N.info_Text.写数据成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_4000N.info_Text.提示))
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(ParaSet_4000N.info_Text.提示))
        Finally
            ' Runs on every exit path, including success, validation failures and exceptions.
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub
End Module
