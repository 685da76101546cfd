Imports NorleNix.Common

''' <summary>
''' The configuration read and write that Main_BigCycle runs on the cloud link (ComStyle 4). Each
''' step goes through ReadWriteData, and a failing step has already cleared its request flag and
''' told the user. The server keeps the controller locked to this program until each job unlocks it.
''' </summary>
Module Cloud_RWData_EP4300
    ''' <summary>
    ''' Runs in block order: each ReadConfig loads one block into both IndataValue and ModValue. A
    ''' failing block has already cleared RConfig, hidden the bar and shown the message, so Exit Sub
    ''' only has to leave, and Finally still unlocks.
    ''' </summary>
    Public Sub Cloud_ReadData()
        Try
            ProgressBar.Visible = True
            If ReadConfig(BigConfig_1000, 40) = False Then Exit Sub
            ' Runs once block 1000, which holds the module password at entry 73, has been read;
            ' ReadConfig's failure path calls it too.
            RestoreInitPassword()
            If ReadConfig(BigConfig_1106, 50) = False Then Exit Sub
            If ReadConfig(BigConfig_2000, 60) = False Then Exit Sub
            If ReadConfig(BigConfig_4000, 65) = False Then Exit Sub
            If ReadConfig(BigConfig_4500, 70) = False Then Exit Sub
            If ReadConfig(BigConfig_4600, 75) = False Then Exit Sub
            If ReadConfig(BigConfig_4700, 80) = False Then Exit Sub
            If ReadConfig(BigConfig_5000, 85) = False Then Exit Sub
            If ReadConfig(BigConfig_10000, 90) = False Then Exit Sub

            ' Shows 100, then hides the bar and resets it to 0 so the next job starts its bar from
            ' zero.
            ProgressBar.Value = 100
            ProgressBar.Visible = False
            ProgressBar.Value = 0
            ComCmd.RConfig = False
            ' ReadValueFlag is True only across this Enabled toggle, and the register-list forms
            ' return it from ReadFlag.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            ' Tells Cloud_WriteData that ModValue is current, so it can skip fetching module
            ' values before writing.
            Mod_HTTP.ReadConfig_OK_Flag = True
            MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            Mod_HTTP.Unlock_Cloud()
        End Try
    End Sub

    Public Sub Cloud_WriteData()
        Try
            ' 通讯失败 reports a write failure. 密码错误 stops quietly, since ReadModulePassword has
            ' already asked for the password. 密码正确 falls through to the write.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub
            End Select

            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True
            ProgressBar.Visible = True
            ' The module values are fetched only when no full read has been made on this link yet.
            If Mod_HTTP.ReadConfig_OK_Flag = False Then
                ' ReadModValue updates only ModValue, so screen edits survive and the compare in
                ' WriteConfig runs against the module.
                If ReadModConfig(BigConfig_1000, 5) = False Then Exit Sub
                If ReadModConfig(BigConfig_1106, 10) = False Then Exit Sub
                If ReadModConfig(BigConfig_2000, 15) = False Then Exit Sub
                If ReadModConfig(BigConfig_4000, 16) = False Then Exit Sub
                If ReadModConfig(BigConfig_4500, 17) = False Then Exit Sub
                If ReadModConfig(BigConfig_4600, 18) = False Then Exit Sub
                If ReadModConfig(BigConfig_4700, 19) = False Then Exit Sub
                If ReadModConfig(BigConfig_5000, 20) = False Then Exit Sub
                If ReadModConfig(BigConfig_10000, 25) = False Then Exit Sub
                Mod_HTTP.ReadConfig_OK_Flag = True
            End If

            ' Cancel is offered only while writing; BigConfig.WriteConfig checks CancelFlag before
            ' each changed entry and stops there.
            BtnCancel.Visible = True
            ' The second argument is where the bar starts and the third its span. For block 1000
            ' the bar shows 30 + Int(i * 10 / count), rising from 30 toward 40.
            If WriteConfig(BigConfig_1000, 30, 10) = False Then Exit Sub
            If WriteConfig(BigConfig_1106, 40, 10) = False Then Exit Sub
            If WriteConfig(BigConfig_2000, 50, 10) = False Then Exit Sub
            If WriteConfig(BigConfig_4000, 60, 5) = False Then Exit Sub
            If WriteConfig(BigConfig_4500, 65, 5) = False Then Exit Sub
            If WriteConfig(BigConfig_4600, 70, 5) = False Then Exit Sub
            If WriteConfig(BigConfig_4700, 75, 5) = False Then Exit Sub
            If WriteConfig(BigConfig_5000, 80, 10) = False Then Exit Sub
            If WriteConfig(BigConfig_10000, 90, 10) = False Then Exit Sub

            BtnCancel.Visible = False
            CancelFlag = False
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            ' What was written is now what the module holds, so the next write sends only new edits.
            For Each Block As BigConfig In {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_4000, BigConfig_4500, BigConfig_4600, BigConfig_4700, BigConfig_5000, BigConfig_10000}
                For Each Item As Config In Block.ConfigList
                    Item.ModValue = Item.IndataValue
                Next
            Next
            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ' Runs on every exit, including early Exit Sub and exceptions, so the cloud controller
            ' is always unlocked.
            Mod_HTTP.Unlock_Cloud()
        End Try
    End Sub
End Module
