Imports HGM9500N_CHP

''' <summary>The HGM9510N-CHP / HGM9520N-CHP controller as FrmMain creates it.</summary>
Public Class Part_019_Tests

    ''' <summary>
    ''' Builds the HGM9510N-CHP controller with the progress bar and English that its screens use;
    ''' calling it again also resets the language.
    ''' </summary>
    Private Shared Function NewContr() As HGM9500N_CHP.HGM9500N_CHP
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.Language = Common._Language.英文
        Return New HGM9500N_CHP.HGM9500N_CHP("HGM9510N-CHP", True)
    End Function

    ''' <summary>Writes registers one by one with the part's own function 6.</summary>
    Private Shared Sub Poke(ByVal Addr As UInteger, ByVal ParamArray Values() As UShort)
        ' Sends one function 6 request per word to consecutive addresses through
        ' Common_9500N.ReadWriteData, with 0 as its first argument. Each request must succeed.
        For i As Integer = 0 To Values.Length - 1
            Assert.True(Common_9500N.ReadWriteData(0, 6, Addr + i, Values(i)))
        Next
    End Sub

    <Fact>
    Public Sub TreeInEachLanguageAndEachNodeOpensItsScreen()
        Dim contr = NewContr()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The top node's text follows Common.Language, so each LoadTree call after a language
        ' change rebuilds the texts.
        Assert.Equal("Module", tv.Nodes(0).Text)
        Common.Language = Common._Language.繁体中文
        contr.LoadTree(tv)
        Assert.Equal("模塊配置", tv.Nodes(0).Text)
        Common.Language = Common._Language.简体中文
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Find with False searches the top level only. The children of the Config node and
            ' then those of the second top node are opened in turn.
            For Each n As TreeNode In tv.Nodes.Find("Config", False)(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            Common.fr.Close()
        End Using
        ' The name passed to the constructor is kept as the configuration name.
        Assert.Equal("HGM9510N-CHP", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub ConfigWrittenAndReadBackAcrossFramesAndThePasswordKeptUnlessAsked()
        Line.UseStandIn()
        NewContr()
        ' ModValue of both blocks is filled from the module first, so the values written below can
        ' be told apart from it.
        Assert.True(BigConfig_Sensor.ReadModValue())
        Assert.True(BigConfig_Module.ReadModValue())
        ' Offset 250 comes back in the third 120-register frame of the read.
        Dim written = CUShort(BigConfig_Sensor.ConfigList(250).ModValue Xor 1)
        BigConfig_Sensor.ConfigList(250).IndataValue = written
        ' The password field gets a changed value, but IFWriteContrPassword = False keeps it from
        ' being written, so the read-back gives the old password.
        Dim password = BigConfig_Module.ConfigList(3).ModValue
        BigConfig_Module.ConfigList(3).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Assert.True(Common_9500N.WriteConfig(BigConfig_Sensor, 0, 10))
        Assert.True(Common_9500N.WriteConfig(BigConfig_Module, 10, 10))
        Assert.True(BigConfig_Sensor.ReadConfig())
        Assert.Equal(written, BigConfig_Sensor.ConfigList(250).IndataValue)
        Assert.True(BigConfig_Module.ReadConfig())
        Assert.Equal(password, BigConfig_Module.ConfigList(3).IndataValue)
    End Sub

    <Fact>
    Public Sub PasswordAcceptedWhenItMatchesAndALineDownFailsTheCheck()
        Line.UseStandIn()
        NewContr()
        Poke(Addr_Config_Module + 3, 4321)
        ' InputPassword matches the 4321 in the password register, and ModPassword is left holding
        ' that value.
        InputPassword = 4321
        Assert.Equal(Common_9500N.ReadPWResult.密码正确, ReadModulePassword())
        Assert.Equal(4321US, ModPassword)
        ' With Com_Err raised, the check reports a communication failure and sets ComData_Err.
        Common.Com_Err = True
        Assert.Equal(Common_9500N.ReadPWResult.通讯失败, ReadModulePassword())
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
        Poke(Addr_Config_Module + 3, 0)
    End Sub

    <Fact>
    Public Sub EventLogNamesAlarmsFromTheUsersConfigDecodesSpnAndClears()
        Line.UseStandIn()
        NewContr()
        ' Input 1's name "AB" as the module holds it; record 0 is its warning (item 80), record 1
        ' an ECU shutdown (item 16) with SPN 0x051234 and FMI 3.
        BigConfig_Input.ConfigList(5).ModValue = &H4241
        ' Two records at 10002 onward, six words each; the last two words of the second record
        ' hold its SPN and FMI.
        Poke(10000, 2, 0)
        Poke(10002, &H450, &H1805, &HA0B, &HC0D, 0, 0, &H210, &H1805, &HA0B, &HC0D, &H3412, &H503)
        Assert.True(ReadEventlog())
        Assert.Equal(2, EventRecord.Length)
        ' The newest record comes first.
        Assert.Equal("Shutdown", EventRecord(0).EventType)
        Assert.Equal("ECU Alarm", EventRecord(0).EventItem)
        Assert.Equal("SPN:332340,FMI:3", EventRecord(0).Remark)
        Assert.Equal("Warning", EventRecord(1).EventType)
        ' The warning's item is the name held at Input offset 5, the two bytes of &H4241.
        Assert.Equal("AB", EventRecord(1).EventItem)
        Assert.Equal("2024-05-10", EventRecord(1).EventDate)
        Assert.Equal("11:12:13", EventRecord(1).EventTime)
        Dim cleared As Boolean
        ' The handler shows that ClearEvent raises Clear_Event; it is removed so later tests do
        ' not set this local.
        Dim h As Common_9500N.Clear_EventEventHandler = Sub() cleared = True
        AddHandler Common_9500N.Clear_Event, h
        Assert.True(ClearEvent())
        RemoveHandler Common_9500N.Clear_Event, h
        Assert.True(cleared)
        ' After clearing, a fresh read returns no records.
        Assert.True(ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub ExtendedLogKeepsDefaultNamesAndBlanksTheRowsBeforeItsSnapshots()
        Line.UseStandIn()
        NewContr()
        BigConfig_Input.ConfigList(5).ModValue = &H4241
        ' One record: 2 snapshots up to row 49 after a wrap (split point 1), so rows 48 to 59 hold data.
        Poke(30000, 1, 0)
        Poke(30002, 2, 1, &H450, &H1805, &HA0B, &HC0D)
        ' 230 at the row's first word and 5000 six words on give "230" and "50.00", the frequency
        ' in hundredths.
        Poke(30008 + 48 * 30, 230, 0, 0, 0, 0, 0, 5000)
        Assert.True(ReadMoreEventlog_Big())
        ' The extended log uses the default input name, not the "AB" set in ModValue.
        Assert.Equal("Digital Input 1", EventRecord(0).EventItem)
        Assert.Equal(30002UI, EventRecord(0).MoreEvent_SmallAddr)
        ' The small read starts at the record's address, 30002, and yields 60 rows here; the 48
        ' rows before the snapshots show "-".
        Assert.True(ReadMoreEventlog_Small(EventRecord(0).MoreEvent_SmallAddr))
        Assert.Equal(60, MoreEventRecord.Length)
        Assert.Equal("-", MoreEventRecord(47).市电UA)
        Assert.Equal("230", MoreEventRecord(48).市电UA)
        Assert.Equal("50.00", MoreEventRecord(48).市电频率)
        Assert.NotEqual("-", MoreEventRecord(50).市电UA)
        Assert.True(ClearMoreEvent())
    End Sub

    <Fact>
    Public Sub MainCycleReadsTheLiveDataAndReportsTheFirstAlarmBit()
        Line.UseStandIn()
        NewContr()
        ' &H10 is bit 4, reported as a warning, and the word itself is copied to RealTimeData(0).
        Poke(0, &H10)
        WorkNum = 1
        Main_BigCycle()
        Assert.Equal(&H10US, RealTimeData(0))
        Assert.Equal(Common._AlarmType.警告, Common.AlarmType)
        ' The shutdown bit wins over the warning bit.
        Poke(0, &H12)
        WorkNum = 1
        Main_BigCycle()
        Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
        ' WorkNum is still 1 after the step.
        Assert.Equal(1, WorkNum)
        Poke(0, 0)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewContr()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p019.hgm")
        BigConfig_EXPAIN24_1.ConfigList(497).IndataValue = 4321
        ' IFWriteContrPassword is saved in the file and comes back True after the load.
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        BigConfig_EXPAIN24_1.ConfigList(497).IndataValue = 0
        IFWriteContrPassword = False
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_EXPAIN24_1.ConfigList(497).IndataValue)
        Assert.True(IFWriteContrPassword)
        ' A .txt name is refused for saving and a missing file for loading, both returning False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
