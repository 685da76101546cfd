Imports NorleNix.CAN_BOOT

''' <summary>
''' Messages and the module password check of the DALLETOR-SWT controller.
''' </summary>
Module Common_1548
    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_1548.info_Text) As String
        Return GetLanString(inftxt, ParaSet_1548.info_Text_C, ParaSet_1548.info_Text_TW, ParaSet_1548.info_Text_E)
    End Function

    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    ''' <summary>The password last read from the controller (register 1601).</summary>
    Public ModPassword As UShort
    ''' <summary>The password the user has proved; the dialog is not shown again while it matches.</summary>
    Public InputPassword As UShort

    ''' <summary>
    ''' Reads the controller password (register 1601 over CAN). When it differs from the one the user
    ''' last proved, the InPW dialog decides: OK (the right password typed) counts as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not CAN_Read(ModAddr, Addr_1600 + Config_1600.口令设置) Then Return ReadPWResult.通讯失败
        ModPassword = InReadData(0)
        If ModPassword <> InputPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() <> DialogResult.OK Then Return ReadPWResult.密码错误
            End Using
            InputPassword = ModPassword
        End If
        Return ReadPWResult.密码正确
    End Function
End Module
