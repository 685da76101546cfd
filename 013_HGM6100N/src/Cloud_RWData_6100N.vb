' Reads and writes a module's configuration blocks, its monitor registers and its JZ data through
' ReadWriteData and the BigConfig objects. Each public routine moves the shared ProgressBar
' through fixed values and steps through its blocks in a fixed order. On the first failure it
' clears the matching ComCmd flag, hides UI, calls Unlock_Cloud and shows
' Cloud_RetrunData.errorMsg. Register 50 is read at the start of both the read and write paths and
' kept in RealTimeData(50), which later decides how many monitor registers are read.
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP
Imports HGM6100N.WorkMain_6100N
Imports HGM6100N.Common_6100N
Imports HGM6100N.Define_6100N
Imports HGM6100N.ParaSet_6100N
Module Cloud_RWData_6100N

#Region "Cloud_ReadData"
    ''' <summary>
    ''' Set True once a write path gets past the password check; no code here sets it back to False,
    ''' so ReadModulePassword runs only until one write gets that far.
    ''' </summary>
    Private ifReadPassword As Boolean = False
    ''' <summary>
    ''' Reads one block after setting the bar. Failure also calls RestoreInitPassword. True is
    ''' returned on success so callers can chain blocks with an early Exit Sub.
    ''' </summary>
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            RestoreInitPassword()
            Unlock_Cloud()
            MsgBox(Info(info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same pattern as ReadConfig_Cloud but through ReadModValue, and it runs inside
    ''' Cloud_WriteData, so failure clears ComCmd.WConfig and shows the write-failure text.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        If _BigConfig.ReadModValue() = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False

            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Both progress numbers go unchanged to WriteConfig; failure also hides BtnCancel, which
    ''' Cloud_WriteData shows just before the first write.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If (_BigConfig.WriteConfig(_CurrBarValue, _barValue)) = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub Cloud_ReadData()
        ''Reading register values of the real-time data
        'Identify control version
        If ReadWriteData(ModAddr, 3, 50, 1, 0) = False Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' RealTimeData(50) is compared with 53 in Cloud_ReadMonitorData to choose the register
        ' count.
        RealTimeData(50) = InData(0)

        ' Any failing helper has already cleaned up and shown its message, so the sub only needs
        ' to stop.
        If (ReadConfig_Cloud(BigConfig_1000, 40) = False) Then Exit Sub
        ' Runs only when the 1000 block read succeeds; the helper calls it on failure instead.
        RestoreInitPassword()
        If (ReadConfig_Cloud(BigConfig_1106, 60) = False) Then Exit Sub
        If (ReadConfig_Cloud(BigConfig_2000, 70) = False) Then Exit Sub
        ' AndAlso skips the read unless the name matches, so block 2070 is read only for HGM6100N
        ' and block 3000 only for HGM6100CAN; any other name reads neither.
        If ((CurrentDiffName = "HGM6100N") AndAlso (ReadConfig_Cloud(BigConfig_2070, 75) = False)) Then Exit Sub
        If ((CurrentDiffName = "HGM6100CAN") AndAlso (ReadConfig_Cloud(BigConfig_3000, 80) = False)) Then Exit Sub

        Unlock_Cloud()

        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0
        ComCmd.RConfig = False
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ' A True value lets Cloud_WriteData skip its own ReadModValue pass.
        ReadConfig_OK_Flag = True
        Dim msg As String = " = " & Format((Now.Ticks - StartTicks) / (10 ^ 4) / (10 ^ 3), "0.0") & "s"
        msg = ""
        MsgBox(Info(info_Text.读取配置完成) & msg, MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub
#End Region

#Region "Cloud_WriteData"
    Public Sub Cloud_WriteData()
        If ifReadPassword = False Then
            Dim _result = ReadModulePassword()
            ' ReadPWResult.通讯失败 unlocks and reports. ReadPWResult.密码错误 stops without calling
            ' Unlock_Cloud. Any other result continues to the writes.
            If _result = ReadPWResult.通讯失败 Then

                ComCmd.WConfig = False
                Unlock_Cloud()
                MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))

                Exit Sub
            ElseIf _result = ReadPWResult.密码错误 Then
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                Exit Sub
            End If
        End If

        ifReadPassword = True
        ProgressBar.Value = 8
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        ' Register 50 is read again here, so RealTimeData(50) is current even when no
        ' configuration read came first.
        If ReadWriteData(ModAddr, 3, 50, 1, 0) = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        RealTimeData(50) = InData(0)
        ' Without a successful full read, each required block loads module values first. The flag
        ' is set only when every one of them passes.
        If ReadConfig_OK_Flag = False Then
            If (ReadModConfig_Cloud(BigConfig_1000, 10) = False) Then Exit Sub
            If (ReadModConfig_Cloud(BigConfig_1106, 15) = False) Then Exit Sub
            If (ReadModConfig_Cloud(BigConfig_2000, 20) = False) Then Exit Sub
            If ((CurrentDiffName = "HGM6100N") AndAlso (ReadModConfig_Cloud(BigConfig_2070, 75) = False)) Then Exit Sub
            If ((CurrentDiffName = "HGM6100CAN") AndAlso (ReadModConfig_Cloud(BigConfig_3000, 30) = False)) Then Exit Sub
            ReadConfig_OK_Flag = True
        End If

        BtnCancel.Visible = True

        ' Blocks are written in the same order as they are read. The block pairs 1000/30/10,
        ' 1106/40/20 and 2000/60/20 follow, then 80/20 for whichever model block applies.
        If (WriteConfig_Cloud(BigConfig_1000, 30, 10) = False) Then Exit Sub
        If (WriteConfig_Cloud(BigConfig_1106, 40, 20) = False) Then Exit Sub
        If (WriteConfig_Cloud(BigConfig_2000, 60, 20) = False) Then Exit Sub
        If ((CurrentDiffName = "HGM6100N") AndAlso (WriteConfig_Cloud(BigConfig_2070, 80, 20) = False)) Then Exit Sub
        If ((CurrentDiffName = "HGM6100CAN") AndAlso (WriteConfig_Cloud(BigConfig_3000, 80, 20) = False)) Then Exit Sub

        CancelFlag = False
        ComCmd.WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False
        ' Runs only after every write succeeds, and uses the same model selection as the writes.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1106.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        If (CurrentDiffName = "HGM6100N") Then BigConfig_2070.IndataValue_to_ModValue()
        If (CurrentDiffName = "HGM6100CAN") Then BigConfig_3000.IndataValue_to_ModValue()
        Dim msg As String = " = " & Format((Now.Ticks - StartTicks) / (10 ^ 4) / (10 ^ 3), "0.0") & "s"
        msg = ""
        MsgBox(Info(info_Text.模块配置写入完成) & msg, MsgBoxStyle.Information, Info(info_Text.提示))
        Unlock_Cloud()
    End Sub
#End Region

#Region "Cloud_ReadMonitorData"

    ''' <summary>
    ''' Default register count, used when RealTimeData(50) is 0 or at least 53.
    ''' </summary>
    Private Const _DataCount As Integer = 115
    Public Cloud_ReadMonitorData_Flag As Boolean
    Public Cloud_Load_Pic As PictureBox
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Try
            Dim i, DataCount As Integer
            DataCount = _DataCount
            ' Example: a value of 52 reads 98 registers from address 0; 53 or 0 reads 115.
            If (RealTimeData(50) >= 53) Or (RealTimeData(50) = 0) Then
            Else
                DataCount = 98
            End If
            If ReadWriteData(ModAddr, 3, 0, CUShort(DataCount), 0) = False Then
                ' For the hostiderror004 error the user is asked first, and Unlock_Cloud runs only
                ' on OK.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                        Unlock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                End If

                Exit Sub
            Else
                ' Copies InData into RealTimeData at the same indices, leaving entries at
                ' DataCount and above untouched.
                For i = 0 To DataCount - 1
                    RealTimeData(i) = InData(i)
                Next
                ' Write_JZData passes False so its refresh read shows no message of its own.
                If ifMsgOK Then
                    Cloud_Load_Pic.Visible = False
                    MsgBox(Info(info_Text.读数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                Unlock_Cloud()
            End If
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ' Runs on every exit, including Exit Sub and exceptions, so the flag is always cleared
            ' and the picture hidden.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub
#End Region


    Public Sub Write_JZData()
        Try
            ' An empty name stops the write before any password check or register write.
            If Cloud_ContrName = "" Then
                MsgBox(Info(info_Text.请先读一次配置), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Only these two exact names pass; any other name stops here.
            If (Cloud_ContrName <> "HGM6110N/NC") And (Cloud_ContrName <> "HGM6120N/NC") Then
                MsgBox(Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Cloud_Load_Pic.Visible = True
            If ifReadPassword = False Then
                Dim _result = ReadModulePassword()
                If _result = ReadPWResult.通讯失败 Then
                    If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                        If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                            Unlock_Cloud()
                        End If
                    Else
                        Unlock_Cloud()
                        MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    Exit Sub
                ElseIf _result = ReadPWResult.密码错误 Then
                    Exit Sub
                End If
            End If

            ifReadPassword = True
            ' Entries equal to &HFFFF are skipped. Each other entry goes to unit 0 with function 6
            ' at the low 16 bits of ComCmd.WriteJZData plus i. Example: low half &H1000 and i = 3
            ' gives address &H1003.
            For i As Integer = 0 To JZDataBuf.Length - 1 Step 1
                If JZDataBuf(i) <> &HFFFFL Then
                    If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = False Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                        End If

                        ' Also cleared in Finally; this line covers the early exit.
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                End If
            Next
            ' Refreshes RealTimeData after all writes without its own message; that call also
            ' unlocks before the unlock below.
            Cloud_ReadMonitorData(False)
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try

    End Sub
End Module
