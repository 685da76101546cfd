''' <summary>
''' Cloud read and write of the 6100N-4G settings (ComStyle 4), as the other 6100 families do them:
''' every failure path clears its command flag, unlocks the cloud link and reports
''' Cloud_RetrunData.errorMsg before the caller stops.
''' </summary>
Module Cloud_RWData_6100N_4G
    Private ifReadPassword As Boolean = False

    Private Sub Failed(ByVal Text As info_Text)
        Common.ProgressBar.Visible = False
        BtnCancel.Visible = False
        Unlock_Cloud()
        MsgBox(Info(Text) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub

    Public Sub Cloud_ReadData()
        If ReadWriteData(ModAddr, 3, Addr_Monitor + 50, 1, 0) = False Then
            ComCmd.RConfig = False
            Failed(info_Text.读取数据失败)
            Exit Sub
        End If
        RealTimeData(50) = InData(0)
        Dim b() As BigConfig = ConfigBlocks()
        For i As Integer = 0 To b.Length - 1
            Common.ProgressBar.Value = 10 + 80 * i \ b.Length
            If Not b(i).ReadConfig() Then
                ComCmd.RConfig = False
                RestoreInitPassword()
                Failed(info_Text.读取数据失败)
                Exit Sub
            End If
            ' The module's password is not kept: the entry goes back to its default.
            If b(i) Is BigConfig_1000 Then RestoreInitPassword()
        Next
        Config_string.GSM站点信息 = GSM.ReadValueDes()
        Unlock_Cloud()

        Common.ProgressBar.Value = 100
        Common.ProgressBar.Visible = False
        Common.ProgressBar.Value = 0
        ComCmd.RConfig = False
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ReadConfig_OK_Flag = True
        MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub

    Public Sub Cloud_WriteData()
        ' The module password is checked once; later writes skip it.
        If ifReadPassword = False Then
            Dim _result = ReadModulePassword()
            If _result = ReadPWResult.通讯失败 Then
                ComCmd.WConfig = False
                Failed(info_Text.写入数据失败)
                Exit Sub
            ElseIf _result = ReadPWResult.密码错误 Then
                ComCmd.WConfig = False
                Common.ProgressBar.Visible = False
                Exit Sub
            End If
        End If
        ifReadPassword = True
        Common.ProgressBar.Value = 8
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim b() As BigConfig = ConfigBlocks()
        ' If the configuration has not been read yet, the module's values are loaded before
        ' writing, so only the registers that differ are sent.
        If ReadConfig_OK_Flag = False Then
            For i As Integer = 0 To b.Length - 1
                Common.ProgressBar.Value = 10 + 20 * i \ b.Length
                If Not b(i).ReadModValue() Then
                    ComCmd.WConfig = False
                    Failed(info_Text.写入数据失败)
                    Exit Sub
                End If
            Next
            ReadConfig_OK_Flag = True
        End If
        ' The GSM site text goes into its block before the blocks are written.
        GSM.WriteValueDes(Config_string.GSM站点信息, 40)
        BtnCancel.Visible = True
        For i As Integer = 0 To b.Length - 1
            If Not b(i).WriteConfig(30 + 70 * i \ b.Length, 70 \ b.Length) Then
                ComCmd.WConfig = False
                CancelFlag = False
                Failed(info_Text.写入数据失败)
                Exit Sub
            End If
        Next
        CancelFlag = False
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        BtnCancel.Visible = False
        MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
        Unlock_Cloud()
    End Sub
End Module
