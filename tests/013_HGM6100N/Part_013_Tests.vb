Imports HGM6100N

''' <summary>The HGM6110N/NC and HGM6120N/NC controller as FrmMain creates it.</summary>
Public Class Part_013_Tests

    Private Shared Function NewController() As HGM6100N.HGM6100N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        ' FrmMain's module check names the family the cycle serves.
        Common.CurrentDiffName = "HGM6100N"
        Return New HGM6100N.HGM6100N("HGM6120N/NC", True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box the cycle shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' Done is checked after each step, so a run stops as soon as its flag clears. The 20-step
        ' cap keeps a flag that never clears from hanging the test.
        Return Line.Closing(Sub()
                                WorkNum = 1
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    ''' <summary>
    ''' Writes Values to consecutive registers from Addr with function 6, asserting each write, so
    ''' one call can lay out a whole record.
    ''' </summary>
    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            Assert.True(ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n As TreeNode In tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' Here the last child of Module Monitoring is this family's event-log screen.
            Assert.IsType(Of Frm_EventLog_6100N)(Common.fr)
            Common.fr.Close()
        End Using
        Assert.Equal("HGM6120N/NC", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub MonitorCycleReadsTheLiveDataAndAFailedExchangeDropsTheCommands()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register 0 gets 230, version register 50 gets 60 and register 2503 gets 77. The cycle
        ' returns them as RealTimeData(0), RealTimeData(50) and RealTimeData2500(3), since 2503 −
        ' 2500 = 3.
        Poke(0, 230)
        Poke(50, 60)
        Poke(2503, 77)
        Assert.True(ReadWriteData(1, 5, 2, &HFF00))
        Try
            Common.ComCmd.ReadMonitorData = False
            ' Done returns True at once, so exactly one step runs.
            Cycle(contr, Function() True)
            Assert.Equal(230US, RealTimeData(0))
            Assert.Equal(77US, RealTimeData2500(3))
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            ' Before software version 53 only 98 registers are read (the version of the last pass decides).
            Poke(50, 52)
            Poke(100, 9)
            ' The version of the last pass is set to 52, below 53, and RealTimeData(100) is
            ' zeroed. The 9 poked at register 100 must then stay unread, because 98 registers
            ' cover only 0 to 97.
            RealTimeData(50) = 52
            RealTimeData(100) = 0
            Cycle(contr, Function() True)
            Assert.Equal(0US, RealTimeData(100))
            ' With the line down the live-data read fails and the next step drops what was pending.
            Common.ComCmd.RConfig = True
            Common.ComCmd.RemoteControl = 3
            Common.Com_Err = True
            ' The loop ends once RConfig clears, which the failed exchange causes. RemoteControl 3
            ' is dropped along with it.
            Cycle(contr, Function() Not Common.ComCmd.RConfig)
            Assert.True(Common.ComData_Err)
            Assert.Equal(0, Common.ComCmd.RemoteControl)
        Finally
            Common.Com_Err = False
            ReadWriteData(1, 5, 2, 0)
        End Try
    End Sub

    <Fact>
    Public Sub ReadConfigTakesTheBlocksOfTheFamilyButNotTheModulePassword()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register 1005 is entry 5 of block 1000, and register 2071 is entry 1 of block 2070. The
        ' module password is set to 999.
        Poke(1005, 7)
        Poke(Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 999)
        Poke(2071, 45)
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.RConfig = True
        Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
        Assert.Equal(7US, BigConfig_1000.ConfigList(5).IndataValue)
        ' After the read, the password entry holds 318, not the 999 stored on the module.
        Assert.Equal(318US, BigConfig_1000.ConfigList(ParaSet_6100N.Address_Enum.控制器密码).IndataValue)
        Assert.Equal(45US, BigConfig_2070.ConfigList(1).IndataValue)
        ' The scheduled-start block belongs to the HGM6100N only.
        Common.CurrentDiffName = "HGM6100CAN"
        Poke(2071, 46)
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Not Common.ComCmd.RConfig)
        Assert.Equal(45US, BigConfig_2070.ConfigList(1).IndataValue)
        ' The module password goes back to 318 after the test.
        Poke(Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 318)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsTheChangesButNotThePasswordUnlessAsked()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 318)
        ' Registers 2002 and 2073 are zeroed so that reading back 42 and 77 can only come from the
        ' write.
        Poke(2002, 0)
        Poke(2073, 0)
        BigConfig_2000.ConfigList(2).IndataValue = 42
        BigConfig_2070.ConfigList(3).IndataValue = 77
        ' 555 is set for the password, but IFWriteContrPassword False keeps it off the module,
        ' where 318 remains.
        BigConfig_1000.ConfigList(ParaSet_6100N.Address_Enum.控制器密码).IndataValue = 555
        IFWriteContrPassword = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.WConfig = True
        ' One write sends the changes of both blocks 2000 and 2070 and raises a single message.
        Assert.Equal({"Module configuration written!"}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
        Assert.True(ReadWriteData(1, 3, 2002, 1) AndAlso InData(0) = 42)
        Assert.True(ReadWriteData(1, 3, 2073, 1) AndAlso InData(0) = 77)
        Assert.True(ReadWriteData(1, 3, Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 1) AndAlso InData(0) = 318)
    End Sub

    <Fact>
    Public Sub CalibrationWriteSkipsTheEntriesLeftAt65535()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 318)
        Poke(Addr_Adjust_1084, 1, 2, 3)
        ' JZDataBuf holds the values to write. The 65535 in the middle is skipped, so the module
        ' keeps 2 there while 100 and 7 are written.
        JZDataBuf = New Long() {100, 65535, 7}
        ' WriteJZData carries the start address of the calibration write. It is reset to 0 when
        ' done, which ends the loop.
        Common.ComCmd.WriteJZData = Addr_Adjust_1084
        Cycle(contr, Function() Common.ComCmd.WriteJZData = 0)
        Assert.True(ReadWriteData(1, 3, Addr_Adjust_1084, 3))
        Assert.Equal({100US, 2US, 7US}, InData)
    End Sub

    <Fact>
    Public Sub EventLogFormatFollowsTheFirmwareAndClears()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_1000 + ParaSet_6100N.Address_Enum.控制器密码, 318)
        ' Two records of 4 words: a manual start, then an emergency-stop shutdown on 2024-05-06
        ' 07:08:09; a second record as firmware 20 lays it out (21 words a record) with mains UAB 230.
        Poke(EventAddr, 2, 0, &H0, &H1805, &H607, &H809, &H101, &H1805, &H607, &H809)
        ' EventAddr + 23 is the second record in the 21-word layout: 2 header words plus 21 for
        ' the first record. Its fifth word, 230, is the mains UAB value.
        Poke(EventAddr + 23, &H101, &H1805, &H607, &H809, 230)
        Common.ComCmd.ReadMonitorData = False
        ' The same registers are read as version 19 and then as version 20. Both give the same two
        ' events newest first, and only version 20 fills 市电UAB.
        For Each Version As UShort In {19US, 20US}
            Poke(50, Version)
            Common.ComCmd.ReadEventLog = True
            Assert.Equal({"Event log read!"}, Cycle(contr, Function() Not Common.ComCmd.ReadEventLog))
            Assert.Equal({"Emergency Stop", "Manual Start"}, EventRecord.Select(Function(r) r.EventItem))
            Assert.Equal("2024-05-06", EventRecord(0).EventDate)
            Assert.Equal("07:08:09", EventRecord(0).EventTime)
            Assert.Equal(If(Version = 20, "230", Nothing), EventRecord(0).市电UAB)
        Next
        Common.ComCmd.ClrEventLog = True
        ' Clearing through the cycle also raises one message, and a direct ReadEventlog afterwards
        ' finds no records.
        Assert.Equal({"Event log cleared!"}, Cycle(contr, Function() Not Common.ComCmd.ClrEventLog))
        Assert.True(ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub CloudReadTakesTheBlocksAndReleasesTheController()
        Line.UseStandIn()
        ' Register 2005 gets 9 over the default line, to be read through the cloud as entry 5 of
        ' block 2000.
        Poke(2005, 9)
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p013"
        Mod_HTTP.GuidStr = "p013-first"
        Common.ComStyle = Common._ComType.Cloud
        Try
            Dim contr = NewController()
            Common.ComCmd.RConfig = True
            ' A full configuration read over the cloud ends with one completion message.
            Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.Equal(9US, BigConfig_2000.ConfigList(5).IndataValue)
            ' The lock was released, so another program gets through.
            Mod_HTTP.GuidStr = "p013-second"
            ' A different GuidStr can read right afterwards, which shows the configuration read
            ' released the lock. In the CAN tests a second program is refused while the first
            ' still holds it.
            Assert.True(ReadWriteData(1, 3, 2005, 1))
        Finally
            ' Unlock_Cloud and the default line are restored even on failure, so the lock does not
            ' carry into other tests.
            Mod_HTTP.Unlock_Cloud()
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p013.hgm")
        BigConfig_1000.ConfigList(10).IndataValue = 77
        BigConfig_2070.ConfigList(5).IndataValue = 123
        ' IFWriteContrPassword is True when saving and False before loading, so the True
        ' afterwards must come from the file.
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        contr = NewController()
        IFWriteContrPassword = False
        ' The fresh controller gives entry 5 of block 2070 its default 30, replacing the 123 set
        ' before saving.
        Assert.Equal(30US, BigConfig_2070.ConfigList(5).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(77US, BigConfig_1000.ConfigList(10).IndataValue)
        Assert.Equal(123US, BigConfig_2070.ConfigList(5).IndataValue)
        Assert.True(IFWriteContrPassword)
        ' The .txt name is refused, and a missing file makes LoadFile return False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
