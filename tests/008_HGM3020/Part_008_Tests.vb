Imports HGM3020

''' <summary>The HGM3020 controller as FrmMain creates it.</summary>
Public Class Part_008_Tests

    ''' <summary>What FrmMain hands the controller: the bars, the title label and a screen.</summary>
    Private Shared Function NewController() As HGM3020.HGM3020
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.TopLable = New Label
        Common.fr = New Form
        Return New HGM3020.HGM3020("HGM3020", True)
    End Function

    Private Shared Function AllNodes(ByVal Nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Flattens the tree depth first: each node comes just before its children, and the
        ' recursion into n.Nodes reaches every level. So the count and the screen walk below
        ' include nested nodes.
        Return Nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    ''' <summary>Runs the cycle as FrmMain's timer does until Done holds (at most 20 steps), closing its message boxes.</summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' Cycle returns whatever Line.Closing collects while the body runs, and the tests compare
        ' that with completion message texts. WorkNum is set to 1 first so every run starts from
        ' the same step. The loop stops after the first step at which Done holds, or after 20
        ' calls.
        Return Line.Closing(Sub()
                                WorkNum = 1
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    <Fact>
    Public Sub TreeInEachLanguageAndEveryNodeOpensItsScreen()
        Dim tv As New TreeView
        ' In traditional Chinese the first root node reads 模塊配置, while the HGM4000N tests expect
        ' 模块配置 in simplified Chinese. Language is shared, so it is set before each controller is
        ' built.
        Common.Language = Common._Language.繁体中文
        NewController().LoadTree(tv)
        Assert.Equal("模塊配置", tv.Nodes(0).Text)
        Common.Language = Common._Language.英文
        Dim contr = NewController()
        ' This TreeView is loaded a second time. The count of 20 below holds only if LoadTree
        ' leaves just the English tree, without the nodes of the first load.
        contr.LoadTree(tv)
        Assert.Equal(20, AllNodes(tv.Nodes).Count())
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n As TreeNode In AllNodes(tv.Nodes)
                ' Each node event is expected to put a new screen into Common.fr, as a child of
                ' Frm_MDI and titled with the node text.
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' After the depth-first walk, Common.fr holds the last node's screen, which for this
            ' controller is Frm_TimeAdjust_4000N.
            Assert.IsType(Of Frm_TimeAdjust_4000N)(Common.fr)
            Common.fr.Close()
        End Using
        ' Every test shares Language, so it goes back to simplified Chinese here.
        Common.Language = Common._Language.简体中文
        ' The name given to the constructor is expected back in ContrConfigName.
        Assert.Equal("HGM3020", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub WriteSkipsThePasswordAndOldFirmwareReadsShortBlocks()
        Line.UseStandIn()
        NewController()
        ' Function 6 writes one register: register 1603 gets 318 before anything is read.
        Assert.True(Common_3020.ReadWriteData(1, 6, 1603, 318))
        RealTimeData(53) = 20
        ' And, not AndAlso, so both blocks are read even when the first read fails. The same holds
        ' for the writes and reads below.
        Assert.True(BigConfig_1000.ReadModValue() And BigConfig_1600.ReadModValue())
        ' Xor with 5 makes entry 1 differ from the value just read, whatever that value was, so
        ' the write has a change to send.
        BigConfig_1000.ConfigList(1).IndataValue = CUShort(BigConfig_1000.ConfigList(1).ModValue Xor 5)
        ' Entry 3 of block 1600 is register 1603. With IFWriteContrPassword False it is not
        ' written, so the read-back still gives the stored 318 instead of 999.
        BigConfig_1600.ConfigList(3).IndataValue = 999
        IFWriteContrPassword = False
        Assert.True(BigConfig_1000.WriteConfig(0, 10) And BigConfig_1600.WriteConfig(0, 10))
        ' Kept so that the fresh ReadConfig can be compared with what was written.
        Dim written = BigConfig_1000.ConfigList(1).IndataValue
        Assert.True(BigConfig_1000.ReadConfig() And BigConfig_1600.ReadConfig())
        Assert.Equal(written, BigConfig_1000.ConfigList(1).IndataValue)
        Assert.Equal(318US, BigConfig_1600.ConfigList(3).IndataValue)
        Assert.Equal(Common_3020.ReadPWResult.密码正确, Common_3020.ReadModulePassword())
        ' Firmware below 1.3 holds six words of block 1000: the seventh keeps its value.
        Assert.True(Common_3020.ReadWriteData(1, 6, 1006, 7))
        ' With 12 in RealTimeData(53) the read takes the shorter-block case named in the comment
        ' above; with 20 it did not.
        RealTimeData(53) = 12
        ' Register 1006 holds 7. Entry 6 staying 0 after ReadConfig shows the shorter read stopped
        ' before that word.
        BigConfig_1000.ConfigList(6).IndataValue = 0
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(0US, BigConfig_1000.ConfigList(6).IndataValue)
        ' Forcing Com_Err makes the password read report 通讯失败 and set ComData_Err. Com_Err is
        ' shared, so it is cleared again at the end.
        Common.Com_Err = True
        Assert.Equal(Common_3020.ReadPWResult.通讯失败, Common_3020.ReadModulePassword())
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
    End Sub

    <Fact>
    Public Sub PanelKeyAndCalibrationGoOutThroughTheCycle()
        Line.UseStandIn()
        Dim contr = NewController()
        Assert.True(Common_3020.ReadWriteData(1, 6, 1603, 318))
        ' Function 5 writes coil 0, and the value 0 leaves it off.
        Assert.True(Common_3020.ReadWriteData(1, 5, 0, 0))
        Common.ComCmd.ReadMonitorData = False
        Using f As New Frm_GenStatus_3020
            ' OnClick is protected on Control, so it is called through reflection to raise the
            ' picture box's Click as a press would.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox27, {EventArgs.Empty})
        End Using
        ' The click only queues the key: RemoteControl holds Fun_05.开机 plus one, and nothing goes
        ' out until the cycle runs.
        Assert.Equal(CByte(Fun_05.开机 + 1), Common.ComCmd.RemoteControl)
        WorkNum = 1
        ' Three steps from step 1 are expected to reach the step that sends the key and sets
        ' RemoteControl back to 0.
        For i = 1 To 3 : contr.Main_Cycle() : Next
        Assert.Equal(0, CInt(Common.ComCmd.RemoteControl))
        ' Function 1 reads 8 coils from 0, and bit 8 of InData(0) is expected to be set once the
        ' key has gone out.
        Assert.True(Common_3020.ReadWriteData(1, 1, 0, 8))
        Assert.Equal(1, InData(0) >> 8 And 1)
        ' A calibration request jumps to the last step, which skips the words left at &HFFFF.
        Assert.True(Common_3020.ReadWriteData(1, 6, 9001, 44))
        ' Word 0 writes 5 to register 9000. Word 1 is &HFFFF, so register 9001 keeps the 44 stored
        ' above. Word 2 writes 7 to register 9002, giving the 5, 44, 7 read below.
        JZDataBuf = {5, &HFFFF&, 7}
        Common.ComCmd.WriteJZData = Addr_Adjust_9000
        contr.Main_Cycle()
        ' The write step clears the request back to 0 once it is done.
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        Assert.True(Common_3020.ReadWriteData(1, 3, 9000, 3))
        Assert.Equal({5US, 44US, 7US}, InData.Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub TheCloudCarriesTheSameRegistersAsTheLine()
        Line.UseStandIn()
        NewController()
        ' Stored over the line; the cloud read below must return this same value.
        Assert.True(Common_3020.ReadWriteData(1, 6, 1010, 4242))
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p008"
        Mod_HTTP.GuidStr = "first"
        ' From here on, ReadWriteData goes through the server at CloudServer_URL, identified by
        ' YunMaoID and GuidStr.
        Common.ComStyle = Common._ComType.Cloud
        Assert.True(Common_3020.ReadWriteData(1, 3, 1010, 1))
        Assert.Equal(4242US, InData(0))
        ' Releases the cloud lock held under GuidStr "first", then calls UseStandIn again as at
        ' the start of the test.
        Mod_HTTP.Unlock_Cloud()
        Line.UseStandIn()
    End Sub

    <Fact>
    Public Sub EventLogReadsNewestFirstAndClearEmptiesIt()
        Line.UseStandIn()
        NewController()
        ' Two records are laid out, one from 10001 and one from 10006, with 2 stored at 10000.
        ' ReadEventlog is expected to return both.
        Assert.True(Common_3020.ReadWriteData(1, 6, 10000, 2))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10001, 0))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10002, &H100))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10006, 3))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10007, 0))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10008, 0))
        Assert.True(Common_3020.ReadWriteData(1, 6, 10009, &HA05))
        Assert.True(Common_3020.ReadEventlog())
        Assert.Equal(2, EventRecord.Length)
        ' Newest first: EventRecord(0) comes from the words at 10006 to 10009, which form the
        ' record written second.
        Assert.Equal(Common_3020.Info(ParaSet_3020.info_Text.开停机事件), EventRecord(0).EventType)
        Assert.Equal(ParaSet_3020.StartEvent_C(3), EventRecord(0).EventItem)
        ' &HA05 at 10009 has high byte 10 and low byte 5, which matches the expected 00:10:05.
        Assert.Equal("00:10:05", EventRecord(0).EventTime)
        Assert.Equal(ParaSet_3020.EventShutDown_C(0), EventRecord(1).EventItem)
        ' After ClearEvent, the next ReadEventlog finds no records at all.
        Assert.True(Common_3020.ClearEvent())
        Assert.True(Common_3020.ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p008.hgm")
        ' These values are set in memory only, so the save must carry them into the file.
        BigConfig_1200.ConfigList(2).IndataValue = 1234
        BigConfig_2400.ConfigList(7).IndataValue = 9
        Assert.True(contr.SaveFile(file))
        ' The file carries the program's version; under the test runner that is the runner's.
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace(Application.ProductVersion, "6.2.1.0"))
        ' SetInitvalue resets the blocks first, so the asserted 1234 and 9 can only come from the
        ' file.
        Initvalue_3020.SetInitvalue()
        Assert.True(contr.LoadFile(file))
        Assert.Equal(1234US, BigConfig_1200.ConfigList(2).IndataValue)
        Assert.Equal(9US, BigConfig_2400.ConfigList(7).IndataValue)
        ' A name without the .hgm extension makes SaveFile return False, and a file that does not
        ' exist makes LoadFile return False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
        ' A command file: 5-character fields from character 11, block 1100 from field 101 on.
        Dim cmd = IO.Path.Combine(IO.Path.GetTempPath(), "p008_" & Guid.NewGuid().ToString("N") & ".cmd")
        ' 42 fills field 0, the 500 spaces make fields 1 to 100, and 123 falls in field 101, the
        ' first entry of block 1100.
        Dim text = New String(" "c, 10) & "   42" & New String(" "c, 500) & "  123"
        Assert.True(contr.ConvertConfigFile(cmd, text))
        Assert.Equal(42US, BigConfig_1000.ConfigList(0).IndataValue)
        Assert.Equal(123US, BigConfig_1100.ConfigList(0).IndataValue)
        ' The converted settings are saved beside the command file, with .cmd replaced by _1.hgm.
        ' The Guid in the name keeps _1 free.
        Assert.True(IO.File.Exists(cmd.Substring(0, cmd.Length - 4) & "_1.hgm"))
    End Sub

    <Fact>
    Public Sub ReadingFillsTheOpenScreenAndItsEditIsWritten()
        Line.UseStandIn()
        Dim contr = NewController()
        Assert.True(Common_3020.ReadWriteData(1, 6, 1603, 318))
        ' Monitor.软件版本 gets 20 and register 1103 gets 9. Row 3 of the Timer screen is expected to
        ' show register 1103.
        Assert.True(Common_3020.ReadWriteData(1, 6, Addr_Monitor + Monitor.软件版本, 20))
        Assert.True(Common_3020.ReadWriteData(1, 6, 1103, 9))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Opening the Timer node makes Common.fr the screen whose grid the read fills and
            ' whose edit the write sends.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Timer")))
            Dim grid = Common.fr.Controls.OfType(Of DataGridView).Single()
            ' ReadMonitorData is cleared and RConfig is set, so the work the cycle finds pending
            ' is the configuration read. Cycle returns once RConfig drops.
            Common.ComCmd.ReadMonitorData = False
            Common.ComCmd.RConfig = True
            Assert.Equal({Common_3020.Info(ParaSet_3020.info_Text.读取配置完成)}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.Equal("9", CStr(grid.Rows(3).Cells(1).Value))
            ' Row 7 of the same block is register 1107, which the read after the write checks for
            ' 12.
            grid.Rows(7).Cells(1).Value = "12"
            IFWriteContrPassword = False
            Common.ComCmd.WConfig = True
            Assert.Equal({Common_3020.Info(ParaSet_3020.info_Text.模块配置写入完成)}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
            Common.fr.Close()
        End Using
        Assert.True(Common_3020.ReadWriteData(1, 3, 1107, 1))
        Assert.Equal(12US, InData(0))
    End Sub

    <Fact>
    Public Sub StatusScreenShowsTheLiveValuesAndFollowsTheirChanges()
        Line.UseStandIn()
        Dim contr = NewController()
        Using f As New Frm_GenStatus_3020
            f.Show()
            ' The second speed shows that the label follows a change rather than keeping the first
            ' value.
            For Each speed As UShort In {1500US, 1480US}
                Assert.True(Common_3020.ReadWriteData(1, 6, Addr_Monitor + Monitor.转速, speed))
                ' Done returns True, so only one Main_Cycle runs for each speed.
                Cycle(contr, Function() True)
                ' The label may change after the cycle returns, so messages are pumped for up to
                ' three seconds before the check.
                Dim until = Now.AddSeconds(3)
                Do Until f.Label9.Text = speed & " r/min" OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal(speed & " r/min", f.Label9.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CloudCancelEndsTheExchangeAsFailedAndTheNextReadGetsTheValue()
        Line.UseStandIn()
        NewController()
        Assert.True(Common_3020.ReadWriteData(1, 6, 1010, 4242))
        Assert.True(Common_3020.ReadWriteData(1, 6, 1011, 7))
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p008c"
        Mod_HTTP.GuidStr = "first"
        Common.ComStyle = Common._ComType.Cloud
        ' The user has pressed 取消 during a cloud write.
        Common.CancelFlag = True
        ' With CancelFlag set, the cloud read returns False and leaves Com_Hold False.
        Assert.False(Common_3020.ReadWriteData(1, 3, 1010, 1))
        Assert.False(Common.Com_Hold)
        ' ModValue 3 against IndataValue 4 gives the cloud write a changed entry. The write still
        ' fails under the cancel, and Line.Closing closes its message boxes.
        BigConfig_1000.ConfigList(1).ModValue = 3
        BigConfig_1000.ConfigList(1).IndataValue = 4
        Line.Closing(Sub() Assert.False(Cloud_RWData_3020.WriteConfig_Cloud(BigConfig_1000, 30, 10)))
        ' The next read is expected to succeed and return 4242, even though the test never clears
        ' CancelFlag.
        Assert.True(Common_3020.ReadWriteData(1, 3, 1010, 1))
        Assert.Equal(4242US, InData(0))
        Mod_HTTP.Unlock_Cloud()
        Line.UseStandIn()
    End Sub

    <Fact>
    Public Sub CloudReadThatCannotReachTheServerEndsTheRequest()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Port 1 on the local host is not expected to answer, so the cloud exchange cannot
        ' succeed.
        Mod_HTTP.CloudServer_URL = "http://127.0.0.1:1/"
        Common.ComStyle = Common._ComType.Cloud
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Not Common.ComCmd.RConfig)
        ' RConfig is captured and reset, and the line restored, before the assertion, so the
        ' cleanup runs even when the assertion fails.
        Dim pending = Common.ComCmd.RConfig
        Common.ComCmd.RConfig = False
        Line.UseStandIn()
        Assert.False(pending)
    End Sub
End Class
