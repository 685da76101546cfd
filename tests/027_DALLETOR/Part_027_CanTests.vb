Imports DALLETOR

''' <summary>
''' The DALLETOR-SWT jobs over CAN (NorleNix.CAN_BOOT through the CAN adapter's stand-in), against a
''' controller stand-in that serves the CAN link: registers start at zero, the live stream is
''' registers 0-79, the event log registers 30000 + 3n.
''' </summary>
Public Class Part_027_CanTests

    Private Shared Function UseCan() As DALLETOR.DALLETOR
        Dim contr = Part_027_Tests.NewController()
        If Not Common._CAN_StartStatus Then Assert.True(CAN_BOOT.OpenClose_CAN(False))
        Common.ModAddr = 1
        Return contr
    End Function

    ''' <summary>Runs the communication cycle as FrmMain's timer does until done holds, 40 steps at most.</summary>
    Private Shared Sub CycleUntil(ByVal contr As Common, ByVal done As Func(Of Boolean))
        For i As Integer = 1 To 40
            If done() Then Exit Sub
            contr.Main_Cycle()
        Next
    End Sub

    <Fact>
    Public Sub WriteConfigSendsOnlyChangesAndKeepsThePasswordUnlessAsked()
        UseCan()
        ' The controller holds the password this program has proved.
        Assert.True(CAN_BOOT.CAN_Write1Reg(1, 1601, Common_1548.InputPassword))
        Assert.True(WorkMain_1548.readConfig(True))
        Dim written = CUShort(BigConfig_1100.ConfigList(Config_1100.带载转速).ModValue Xor 7)
        BigConfig_1100.ConfigList(Config_1100.带载转速).IndataValue = written
        Dim password = BigConfig_1600.ConfigList(Config_1600.口令设置).ModValue
        BigConfig_1600.ConfigList(Config_1600.口令设置).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Assert.True(WorkMain_1548.wirteConfig())
        Assert.True(CAN_BOOT.CAN_Read(1, 1101))
        Assert.Equal(written, CAN_BOOT.InReadData(0))
        Assert.True(CAN_BOOT.CAN_Read(1, 1601))
        Assert.Equal(password, CAN_BOOT.InReadData(0))
        ' The controller's password is still the one proved (none), so the write goes on without asking.
        Assert.Equal(Common_1548.ReadPWResult.密码正确, Common_1548.ReadModulePassword())
    End Sub

    <Fact>
    Public Sub CycleStreamsTheLiveWordsWhileAskedAndSendsRemoteCommands()
        Dim contr = UseCan()
        Assert.True(CAN_BOOT.CAN_Write1Reg(1, Monitor.母线电压, 540))
        Assert.True(CAN_BOOT.CAN_Write1Reg(1, Monitor.JianKong0, 1 << JianKong0.公共停机报警))
        Try
            Array.Clear(RealTimeData, 0, RealTimeData.Length)
            NotifyStart = True
            WorkNum = 0
            CycleUntil(contr, Function() RealTimeData(Monitor.母线电压) = 540 AndAlso RealTimeData(Monitor.JianKong0) <> 0)
            Assert.Equal(1, NotifyState)
            Assert.Equal(540US, RealTimeData(Monitor.母线电压))
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            ' A command goes out on the step after a poll (4) and is then cleared; a failed one restarts (0).
            Common.ComCmd.RemoteControl = Config_Fun05.遥控复位 + 1
            CycleUntil(contr, Function() Common.ComCmd.RemoteControl = 0)
            Assert.Equal(4, WorkNum)
            NotifyStop = True
            CycleUntil(contr, Function() Not NotifyStop)
            Assert.Equal(0, NotifyState)
            Assert.True(CAN_BOOT.CAN_Read(1, Notify_Addr))
            Assert.Equal(0US, CAN_BOOT.InReadData(0))
        Finally
            CAN_BOOT.CAN_Write1Reg(1, Monitor.母线电压, 0)
            CAN_BOOT.CAN_Write1Reg(1, Monitor.JianKong0, 0)
            NotifyStart = False
            NotifyStop = False
        End Try
    End Sub

    <Fact>
    Public Sub EventLogReadsTheRecordsAndClearEmptiesIt()
        UseCan()
        ' Two records: remote start on day 12 of month 5, then an emergency-stop shutdown.
        Dim log() As Integer = {2, 0, 0, &H2, 2024, &HC05, &H100, 2024, &HD06}
        For i As Integer = 0 To log.Length - 1
            Assert.True(CAN_BOOT.CAN_Write1Reg(1, 30000 + i, log(i)))
        Next
        Assert.True(WorkMain_1548.ReadMoreEventlog())
        Assert.Equal(2, EventRecord.Length)
        Assert.Equal("Remote Start", EventRecord(0).EventItem)
        Assert.Equal("2024 : 5 : 12", EventRecord(0).EventDate)
        Assert.Equal(Common_1548.Info(ParaSet_1548.info_Text.停机报警事件), EventRecord(1).EventType)
        Assert.Equal("Emergency Stop", EventRecord(1).EventItem)
        Assert.True(WorkMain_1548.ClearEvent(0))
        Assert.True(WorkMain_1548.ReadMoreEventlog())
        Assert.Empty(EventRecord)
    End Sub
End Class
