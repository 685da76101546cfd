''' <summary>
''' The communication cycle of the HGM6110LT / HGM6120LT: the live data every pass, and the
''' commands FrmMain and the screens set in ComCmd (remote control, read and write of the
''' settings).
''' </summary>
Module WorkMain_6100LT
    ''' <summary>
    ''' The value a remote control command writes to its coil: &amp;HFF00 switches it on, 0 off.
    ''' </summary>
    Public RemoteValue As UInt16 = &HFF00

    ''' <summary>
    ''' The setting blocks in the order they are read, written and saved.
    ''' </summary>
    Public Function ConfigBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_2100, BigConfig_3000, BigConfig_4000, BigConfig_4700}
    End Function

    ''' <summary>
    ''' Called once per polling cycle; runs one step of the state machine kept in WorkNum, which is
    ''' incremented first, so setting WorkNum to n inside a case runs Case n+1 next cycle. Case 2
    ''' reads the live data and selects the pending command. Any failed exchange sets WorkNum to 0,
    ''' so the next cycle runs Case 1, which drops every pending command.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                AlarmType = _AlarmType.无报警
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                BtnCancel.Visible = False
                If Com_Err = False Then
                    Com_Refresh = True
                End If
            Case 2
                '2-采集并分析实时数据
                ' Coils 0 to 119 are the fifteen status groups JianKong1 to JianKong15.
                If ReadWriteData(ModAddr, 1, 0, 120) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                ' Coil 2 is the common shutdown alarm and coil 1 the common warning.
                If BitByteN(RealTimeByteData(0), 2) Then
                    AlarmType = _AlarmType.报警停机
                ElseIf BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = _AlarmType.警告
                Else
                    AlarmType = _AlarmType.无报警
                End If
                If ReadWriteData(ModAddr, 3, Addr_Monitor, RealTimeData.Length) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                Array.Copy(InData, RealTimeData, RealTimeData.Length)
                If ReadWriteData(ModAddr, 3, Addr_MCUID, Module_ID.Length) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                Array.Copy(InData, Module_ID, Module_ID.Length)
                ' The Monitor1 block is there from software version 4.2 on; version 0 is taken as new.
                If RealTimeData(50) >= 42 Or RealTimeData(50) = 0 Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor1, RealTimeData1.Length) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    Array.Copy(InData, RealTimeData1, RealTimeData1.Length)
                End If
                ' While the status screen is open the module's blocks 1000 and 2000, which it
                ' shows, are refreshed every 7th pass.
                If ComCmd.ReadMonitorData Then
                    If ReadModdataCount > 5 Then
                        ReadModdataCount = 0
                        If BigConfig_1000.ReadModValue() = False OrElse BigConfig_2000.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Select
                        End If
                    Else
                        ReadModdataCount += 1
                    End If
                End If
                If ComCmd.RemoteControl <> 0 Then
                    WorkNum = 2
                ElseIf ComCmd.RConfig Then
                    WorkNum = 3
                ElseIf ComCmd.WConfig Then
                    WorkNum = 4
                Else
                    WorkNum = 1
                End If
            Case 3
                '3-发送远程控制
                If ComCmd.RemoteControl = 0 Then Exit Select
                ' RemoteControl holds the coil number (Fun_05) plus one.
                If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, RemoteValue) = False Then WorkNum = 0
                ComCmd.RemoteControl = 0
                RemoteValue = &HFF00
            Case 4
                '4-读取设置参数
                If ComCmd.RConfig = False Then Exit Select
                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 0
                Dim Blocks() As BigConfig = ConfigBlocks()
                For i As Integer = 0 To Blocks.Length - 1
                    If Not Blocks(i).ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                        Exit Sub
                    End If
                    ' The module's password is not kept: the entry goes back to its default.
                    If Blocks(i) Is BigConfig_1000 Then RestoreInitPassword()
                    Common.ProgressBar.Value = (i + 1) * 100 \ Blocks.Length
                Next
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                ComCmd.RConfig = False
                ToggleScreen(True)
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 5
                '5-写入设置参数
                If ComCmd.WConfig = False Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then
                    ComCmd.WConfig = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then
                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Exit Sub
                End If
                ' The open screen stores its values into the blocks first.
                ToggleScreen(False)
                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 0
                ' The module values of every block are read before any block is written, so only
                ' the registers that differ are sent.
                Dim Blocks() As BigConfig = ConfigBlocks()
                Dim ok As Boolean = Blocks.All(Function(b) b.ReadModValue())
                BtnCancel.Visible = True
                For i As Integer = 0 To Blocks.Length - 1
                    If Not ok Then Exit For
                    ok = Blocks(i).WriteConfig(i * 100 \ Blocks.Length, 100 \ Blocks.Length)
                Next
                BtnCancel.Visible = False
                CancelFlag = False
                ComCmd.WConfig = False
                Common.ProgressBar.Visible = False
                If Not ok Then
                    WorkNum = 0
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Toggling Enabled makes the open screen reload from the blocks (FromBlocks True) or store
    ''' its values into them. A screen already closed has stored its values when it closed.
    ''' </summary>
    Public Sub ToggleScreen(ByVal FromBlocks As Boolean)
        ReadValueFlag = FromBlocks
        If fr IsNot Nothing AndAlso Not fr.IsDisposed Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        ReadValueFlag = False
    End Sub

    ''' <summary>
    ''' Puts the controller-password entry back to its default and clears IFWriteContrPassword.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = BigConfig_1000.ConfigList(Config_1000.口令).InitValue
    End Sub
End Module
