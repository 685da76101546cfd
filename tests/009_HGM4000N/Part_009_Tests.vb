Imports HGM4000N

''' <summary>The HGM4010N/4020N controller as FrmMain creates it.</summary>
Public Class Part_009_Tests

    ''' <summary>What FrmMain hands the controller: the bars, the title label and a screen.</summary>
    Private Shared Function NewController(ByVal Name As String) As HGM4000N.HGM4000N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.TopLable = New Label
        Common.fr = New Form
        Return New HGM4000N.HGM4000N(Name, True)
    End Function

    Private Shared Function AllNodes(ByVal Nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Flattens the tree depth first, each node before its children, down to every level.
        Return Nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub OnlyThe4020HasMainsAndEveryNodeOpensItsScreen()
        Dim tv As New TreeView
        Common.Language = Common._Language.英文
        ' The 4010N name builds a tree with no Mains node under Config; the 4020N name adds it.
        NewController("HGM4010N/NC/CAN").LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        Common.Language = Common._Language.简体中文
        Dim contr = NewController("HGM4020N/NC/CAN")
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n As TreeNode In AllNodes(tv.Nodes)
                ' Each node is expected to open a screen parented to Frm_MDI and titled with the
                ' node text.
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' Only the last screen opened is closed here.
            Common.fr.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LiveCycleTakesTheAlarmFromTheCoilsAndDropsEverythingOnFailure()
        Line.UseStandIn()
        Dim contr = NewController("HGM4020N/NC/CAN")
        ' Register 50 gets 61, coil 1 is set off and coil 2 on.
        Assert.True(ReadWriteData(1, 6, 50, 61))
        Assert.True(ReadWriteData(1, 5, 1, 0))
        Assert.True(ReadWriteData(1, 5, 2, &HFF00))
        ' Starting at step 0, two calls are expected to pass the live-data step. That step copies
        ' register 50 into RealTimeData and sets AlarmType from the coils, and coil 2 gives 报警停机.
        WorkNum = 0
        contr.Main_Cycle()
        contr.Main_Cycle()
        Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
        Assert.Equal(61US, RealTimeData(50))
        Assert.True(ReadWriteData(1, 5, 2, 0))
        Assert.True(ReadWriteData(1, 5, 1, &HFF00))
        ' With coil 2 off and coil 1 on, a single step from 1 gives 警告.
        WorkNum = 1
        contr.Main_Cycle()
        Assert.Equal(Common._AlarmType.警告, Common.AlarmType)
        Assert.True(ReadWriteData(1, 5, 1, 0))
        ' A failed exchange sends the cycle back to the step that drops every request.
        Common.ComCmd.RConfig = True
        ' Com_Err makes the step fail, so WorkNum goes back to 0 and ComData_Err is set.
        Common.Com_Err = True
        WorkNum = 1
        contr.Main_Cycle()
        Assert.Equal(0, CInt(WorkNum))
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
        ' Step 0 then drops the pending RConfig request.
        contr.Main_Cycle()
        Assert.False(Common.ComCmd.RConfig)
    End Sub

    <Fact>
    Public Sub WriteSkipsThePasswordAndTheWordsTheFirmwareLacksThenReadsBack()
        Line.UseStandIn()
        NewController("HGM4020N/NC/CAN")
        ' Register 1073 is entry 73 of block 1000 and register 2141 is entry 76 of block 2065. 318
        ' and 0 are the values they must keep.
        Assert.True(ReadWriteData(1, 6, 1073, 318))
        Assert.True(ReadWriteData(1, 6, 2141, 0))
        ' Firmware 57 holds the block 2065 only up to entry 74.
        Assert.True(ReadWriteData(1, 6, 50, 57))
        ' ReadLiveData loads register 50 into RealTimeData, which decides how much of block 2065
        ' the write covers.
        Assert.True(WorkMain_4000N.ReadLiveData())
        BigConfig_1000.ConfigList(5).IndataValue = 1234
        BigConfig_1000.ConfigList(73).IndataValue = 999
        BigConfig_2065.ConfigList(10).IndataValue = 4321
        BigConfig_2065.ConfigList(76).IndataValue = 77
        IFWriteContrPassword = False
        ' With IFWriteContrPassword False entry 73 is skipped, and firmware 57 ends block 2065
        ' before entry 76. So 1073 stays 318 and 2141 stays 0.
        Assert.True(WorkMain_4000N.WriteAllConfig())
        Assert.True(ReadWriteData(1, 3, 1073, 1))
        Assert.Equal(318US, InData(0))
        Assert.True(ReadWriteData(1, 3, 2141, 1))
        Assert.Equal(0US, InData(0))
        ' Cleared in memory so that the values after ReadAllConfig can only come from the
        ' controller.
        BigConfig_1000.ConfigList(5).IndataValue = 0
        BigConfig_2065.ConfigList(10).IndataValue = 0
        Assert.True(WorkMain_4000N.ReadAllConfig())
        Assert.Equal(1234US, BigConfig_1000.ConfigList(5).IndataValue)
        Assert.Equal(4321US, BigConfig_2065.ConfigList(10).IndataValue)
        Assert.Equal(318US, BigConfig_1000.ConfigList(73).IndataValue)
        ' Firmware 80 holds all 79 words, so entry 76 is written now.
        Assert.True(ReadWriteData(1, 6, 50, 80))
        Assert.True(WorkMain_4000N.ReadLiveData())
        BigConfig_2065.ConfigList(76).IndataValue = 77
        ' With firmware 80, entries 0 to 78 are written, so entry 76 now reaches register 2141.
        Assert.True(WorkMain_4000N.WriteAllConfig())
        Assert.True(ReadWriteData(1, 3, 2141, 1))
        Assert.Equal(77US, InData(0))
    End Sub

    <Fact>
    Public Sub TheAdjustScreenWritesOnlyTheEditedWordsFromRegisterZeroOn()
        Line.UseStandIn()
        NewController("HGM4020N/NC/CAN")
        ' Registers 0 and 3 both start at 5.
        Assert.True(ReadWriteData(1, 6, 0, 5))
        Assert.True(ReadWriteData(1, 6, 3, 5))
        Using f As New Frm_TimeAdjust_4000N
            Dim grid = f.Controls.OfType(Of DataGridView).First()
            grid.Rows(3).Cells(1).Value = "9"
            ' Tag True marks row 3 as edited. Btn_Write_Click is then called directly, as a press
            ' would call it.
            grid.Rows(3).Tag = True
            f.Btn_Write_Click(Nothing, EventArgs.Empty)
        End Using
        ' Register 0 is asked for with bit 16 set, as 0 means no request.
        Assert.Equal(&H10000UI, Common.ComCmd.WriteJZData)
        ' WriteJZData sends the queued request, and the request is cleared by hand afterwards.
        Assert.True(WorkMain_4000N.WriteJZData())
        Common.ComCmd.WriteJZData = 0
        Assert.True(ReadWriteData(1, 3, 0, 4))
        Assert.Equal(5US, InData(0))
        ' Register 3 now holds the edited 9, and register 0 still holds 5.
        Assert.Equal(9US, InData(3))
    End Sub

    <Fact>
    Public Sub TcpAndCloudCarryTheSameRegistersAndTheCloudTellsOfALockHeldElsewhere()
        Line.UseStandIn()
        NewController("HGM4010N/NC/CAN")
        Assert.True(ReadWriteData(1, 6, 1010, 4242))
        Common.TCPClient = New ModbusTCP("127.0.0.1", Line.StandInTcpPort)
        Common.TCPClient.Connect()
        ' Polled every 10 ms for up to three seconds, since Connected may not hold yet when
        ' Connect returns.
        Dim until = Now.AddSeconds(3)
        Do Until Common.TCPClient.Connected OrElse Now > until
            Threading.Thread.Sleep(10)
        Loop
        Common.ComStyle = Common._ComType.TCP_IP
        Assert.True(BigConfig_1000.ReadModValue())
        ' Entry 10 of block 1000 is register 1010, so the TCP read gives the 4242 stored over the
        ' line.
        Assert.Equal(4242US, BigConfig_1000.ConfigList(10).ModValue)
        Common.TCPClient.DisConnect()
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p009"
        Mod_HTTP.GuidStr = "first"
        Common.ComStyle = Common._ComType.Cloud
        Assert.True(ReadWriteData(1, 3, 1010, 1))
        Assert.Equal(4242US, InData(0))
        Mod_HTTP.GuidStr = "second"
        ' Under the second GuidStr the lock is held by "first", so the read fails with the text
        ' GetErrorStr gives for hostiderror004.
        Assert.False(ReadWriteData(1, 3, 1010, 1))
        Assert.Equal(Mod_HTTP.GetErrorStr("hostiderror004"), Mod_HTTP.Cloud_RetrunData.errorMsg)
        ' The holder's GuidStr is restored before Unlock_Cloud, so the lock taken under "first" is
        ' the one released.
        Mod_HTTP.GuidStr = "first"
        Mod_HTTP.Unlock_Cloud()
        Line.UseStandIn()
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOlderFilesHoldThe2060BlockOneLater()
        Dim contr = NewController("HGM4020N/NC/CAN")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p009.hgm")
        BigConfig_1000.ConfigList(3).IndataValue = 4321
        BigConfig_2059.ConfigList(0).IndataValue = 11
        BigConfig_2059.ConfigList(1).IndataValue = 22
        BigConfig_2065.ConfigList(78).IndataValue = 7
        Assert.True(contr.SaveFile(file))
        SetVersion(file, "4.9.0.3")
        Initvalue_4000N.SetInitvalue()
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_1000.ConfigList(3).IndataValue)
        Assert.Equal(11US, BigConfig_2059.ConfigList(0).IndataValue)
        Assert.Equal(7US, BigConfig_2065.ConfigList(78).IndataValue)
        SetVersion(file, "4.9.0.2")
        Initvalue_4000N.SetInitvalue()
        Assert.True(contr.LoadFile(file))
        Assert.Equal(750US, BigConfig_2059.ConfigList(0).IndataValue)
        Assert.Equal(11US, BigConfig_2059.ConfigList(1).IndataValue)
        ' A .txt name is refused by SaveFile, and a file that does not exist is refused by
        ' LoadFile.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
        ' A command file: 5-character fields from character 11, block 1101 from field 101 on.
        Dim cmd = IO.Path.Combine(IO.Path.GetTempPath(), "p009_" & Guid.NewGuid().ToString("N") & ".cmd")
        ' Same layout as the HGM3020 test, but for this controller field 101 starts block 1101.
        Dim text = New String(" "c, 10) & "   42" & New String(" "c, 500) & "  123"
        Assert.True(contr.ConvertConfigFile(cmd, text))
        Assert.Equal(42US, BigConfig_1000.ConfigList(0).IndataValue)
        Assert.Equal(123US, BigConfig_1101.ConfigList(0).IndataValue)
        Assert.True(IO.File.Exists(cmd.Substring(0, cmd.Length - 4) & "_1.hgm"))
    End Sub

    ''' <summary>The program version a file was saved by decides the layout LoadFile expects.</summary>
    Private Shared Sub SetVersion(ByVal File As String, ByVal Version As String)
        ' Loads the saved file as XML, sets the first Version element found anywhere in it, and
        ' saves over the same file.
        Dim doc = XDocument.Load(File)
        doc.Descendants("Version").First().Value = Version
        doc.Save(File)
    End Sub
End Class
