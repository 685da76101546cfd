Imports NorleNix.Common
Imports NorleNix.Mod_HTTP

''' <summary>
''' Reading and writing the configuration through the cloud (ComStyle 4): the same blocks as the
''' serial cycle, each request an RTU frame that Mod_HTTP carries; the lock is released at the end.
''' </summary>
Module Cloud_RWData_7200N
    Private Sub CloudFailed(ByVal Text As ParaSet_7200N.info_Text)
        ProgressBar.Visible = False
        Unlock_Cloud()
        MsgBox(Info(Text) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_7200N.info_Text.提示))
    End Sub

    Public Sub Cloud_ReadData()
        ComCmd.RConfig = False
        ProgressBar.Visible = True
        Dim n As Integer = 0
        For Each Block In AllBlocks()
            ProgressBar.Value = 10 + 85 * n \ AllBlocks().Length
            If Not Block.ReadConfig() Then
                WorkMain_7200N.RestoreInitPassword()
                CloudFailed(ParaSet_7200N.info_Text.读取数据失败)
                Exit Sub
            End If
            n += 1
        Next
        WorkMain_7200N.RestoreInitPassword()
        HGM7200NMain_F.Config_to_String()
        Unlock_Cloud()
        ProgressBar.Value = 0
        ProgressBar.Visible = False
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ReadConfig_OK_Flag = True
        MsgBox(Info(ParaSet_7200N.info_Text.读取配置完成), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_7200N.info_Text.提示))
    End Sub

    Public Sub Cloud_WriteData()
        ComCmd.WConfig = False
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                CloudFailed(ParaSet_7200N.info_Text.写入数据失败)
                Exit Sub
            Case ReadPWResult.密码错误
                Exit Sub
        End Select
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        ProgressBar.Visible = True
        ' The labels go into their registers; new glyphs cannot be sent this way.
        Flag_WriteNewWord = False
        HGM7200NMain_F.String_to_Config()
        GSM.WriteValueDes(Config_string.GSM站点信息, 40)
        ' The controller's values are read once, before the first write after connecting.
        If Not ReadConfig_OK_Flag Then
            For Each Block In AllBlocks()
                If Not Block.ReadModValue() Then
                    CloudFailed(ParaSet_7200N.info_Text.写入数据失败)
                    Exit Sub
                End If
            Next
            ReadConfig_OK_Flag = True
        End If
        Dim n As Integer = 0
        For Each Block In AllBlocks()
            If Not Block.WriteConfig(10 + 85 * n \ AllBlocks().Length, 85 \ AllBlocks().Length) Then
                CloudFailed(ParaSet_7200N.info_Text.写入数据失败)
                Exit Sub
            End If
            n += 1
        Next
        CancelFlag = True
        ProgressBar.Visible = False
        Unlock_Cloud()
        MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_7200N.info_Text.提示))
    End Sub
End Module
