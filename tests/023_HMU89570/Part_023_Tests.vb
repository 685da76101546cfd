Imports HMU8_9570

''' <summary>The HMU8-9570 controller as FrmMain creates it.</summary>
Public Class Part_023_Tests
    Implements IDisposable

    ' The shared state these tests change, put back after each for the parts' tests that follow.
    Private ReadOnly OldCmd As Common.Cmd = Common.ComCmd
    Private ReadOnly OldMDI As Form = Common.Frm_MDI
    Private ReadOnly OldLabel As Label = Common.TopLable
    Private ReadOnly OldLanguage As Common._Language = Common.Language

    ''' <summary>
    ''' xUnit creates a new instance for each test and disposes it afterwards, so the fields hold
    ''' the values from before that test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' NewTree puts a new MDI frame into Common.Frm_MDI, and it is disposed here, with its
        ' screens, only when it is not the saved one.
        If Common.Frm_MDI IsNot OldMDI Then Common.Frm_MDI.Dispose()
        Common.Frm_MDI = OldMDI
        Common.ComCmd = OldCmd
        Common.TopLable = OldLabel
        Common.Language = OldLanguage
        ' ComData_Err is not saved but simply cleared.
        Common.ComData_Err = False
    End Sub

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Pre-order flattening in which each node comes before its children, recursively.
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    ''' <summary>Opens the node's screen in an MDI frame, as the main window's tree does.</summary>
    Private Shared Function Open(ByVal contr As HMU89570, ByVal tv As TreeView, ByVal key As String) As Form
        ' Find with True searches every level, and the first node with the key is used, so
        ' Common.fr is the screen that node opened.
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    ''' <summary>
    ''' The tree is loaded first, then a new Cmd, top label and MDI frame are put in place for the
    ''' screens opened afterwards.
    ''' </summary>
    Private Shared Function NewTree(ByVal contr As HMU89570) As TreeView
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The main window's hidden key adds the clear parameters node under the third root.
        tv.Nodes(2).Nodes.Add("DataAdjust", "Clear Parameters")
        Common.TopLable = New Label
        Common.ComCmd = New Common.Cmd
        Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.Frm_MDI.Show()
        Return tv
    End Function

    <Fact>
    Public Sub EveryNodeOfTheTreeOpensAScreen()
        Common.Language = Common._Language.简体中文
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        Assert.Equal({"模块配置", "模块监控", "数据校准"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        For Each n In AllNodes(tv.Nodes)
            contr.TreeViewEvents(New TreeViewEventArgs(n))
            Assert.Same(Common.Frm_MDI, Common.fr.MdiParent)
            ' For this controller the caption checked is that of the top label.
            Assert.Equal(n.Text, Common.TopLable.Text)
        Next
        ' The last node, the added clear-parameters node, opens the battery-adjust screen, which
        ' requests calibration reads until it closes.
        Assert.IsType(Of Frm_BatAdjust)(Common.fr)
        Assert.True(Common.ComCmd.ReadJZData)
        Common.fr.Close()
        Assert.False(Common.ComCmd.ReadJZData)
        ' Dispose also puts back the language saved before the test.
        Common.Language = Common._Language.English
    End Sub

    <Fact>
    Public Sub ScreenEditsAreWrittenAndReadBack()
        Line.UseStandIn()
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        Dim scr = CType(Open(contr, tv, "NBQSet"), Frm_NBQSet)
        scr.EditConfig_9.CValue = 1234
        scr.ComboBox6.SelectedIndex = 5
        Assert.True(WorkMain_U89570.WriteConfig())
        ' WriteConfig sends the screen's values and ReadConfig puts the controller's values back
        ' on the screen, so zeroing the controls in between proves the round trip.
        scr.EditConfig_9.CValue = 0
        scr.ComboBox6.SelectedIndex = 0
        Assert.True(WorkMain_U89570.ReadConfig())
        Assert.Equal(1234L, scr.EditConfig_9.CValue)
        Assert.Equal(5, scr.ComboBox6.SelectedIndex)
        scr.Close()
    End Sub

    <Fact>
    Public Sub MonitorScreenShowsTheControllerValues()
        Line.UseStandIn()
        Common.Language = Common._Language.English
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        ' Each pair is a register and the value written to it with function 6, and register 100 =
        ' 276 appears as "27.6", in tenths.
        For Each reg In {(100, 276), (18, 513), (68, 402), (201, 5), (200, 0)}
            Assert.True(Common_U89570.ReadWriteData(1, 6, reg.Item1, reg.Item2))
        Next
        Common.ComCmd.ReadMonitorData = True
        ' One cycle with monitor reads requested copies the registers into RealTimeData.
        contr.Main_Cycle()
        Assert.Equal(276US, Define_U89570.RealTimeData(100))
        Dim scr = CType(Open(contr, tv, "SystemStatus"), Frm_Monitor)
        Assert.Equal("27.6", scr.Label135.Text)
        Assert.Equal("Parallel:Power Limit", scr.Label66.Text)
        Assert.Equal("Fault Shutdown", scr.Label185.Text)
        Assert.Equal("PV Alarm(2)", scr.Label163.Text)
        Assert.Equal({"Alarm Bit 0", "Alarm Bit 2"}, scr.ListBox4.Items.Cast(Of String).ToArray)
        Assert.False(scr.Label181.Visible)
        scr.Close()
        ' Closing the screen withdraws the monitor request.
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub

    <Fact>
    Public Sub EnglishMonitorCaptionsTheTotalApparentPower()
        Common.Language = Common._Language.English
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        Dim scr = CType(Open(contr, tv, "SystemStatus"), Frm_Monitor)
        ' The box of l10 shows the total apparent power (总视在功率), as the Chinese views say.
        Assert.Equal("Total Apparent Power", scr.l10.Text)
        scr.Close()
    End Sub

    <Fact>
    Public Sub MonitorScreenFollowsTheControllerOnItsTimer()
        Line.UseStandIn()
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        ' Register 66 is the SOC that Label82 shows.
        Assert.True(Common_U89570.ReadWriteData(1, 6, 66, 0))
        Common.ComCmd.ReadMonitorData = True
        contr.Main_Cycle()
        Dim scr = CType(Open(contr, tv, "SystemStatus"), Frm_Monitor)
        Assert.Equal("0", scr.Label82.Text)
        ' The SOC changes on the controller; the next cycle reads it and the timer shows it.
        Assert.True(Common_U89570.ReadWriteData(1, 6, 66, 77))
        contr.Main_Cycle()
        ' The screen refreshes on its own timer, so messages are pumped for at most two seconds
        ' until Label82 changes.
        Dim Until = Now.AddSeconds(2)
        Do Until scr.Label82.Text <> "0" OrElse Now > Until
            Application.DoEvents()
        Loop
        Assert.Equal("77", scr.Label82.Text)
        scr.Close()
    End Sub

    <Fact>
    Public Sub TimeAndCalibrationWritesReachTheirRegisters()
        Line.UseStandIn()
        Dim contr As New HMU89570("HMU8-9570", True)
        Dim tv = NewTree(contr)
        Dim adj = CType(Open(contr, tv, "TimeAdjust"), Frm_Adjust)
        ' The PC-time button queues a calibration write instead of sending it at once.
        adj.PCTime_Command.PerformClick()
        ' The station rides in the high word, the register (Addr_Monitor + 341) in the low one.
        Assert.Equal(65536UI + 341UI, Common.ComCmd.WriteJZData)
        Dim buf = Define_U89570.JZDataBuf
        adj.TimeSet_Command.PerformClick()
        ' Setting the time keeps the same buffer object.
        Assert.Same(buf, Define_U89570.JZDataBuf)
        ' The first cycle sends the queued write and clears the request. The second reads the
        ' monitor block, where register 341 holds the year modulo 100 and register 342 the month.
        contr.Main_Cycle()
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        contr.Main_Cycle()
        Assert.Equal(CUShort(Now.Month), Define_U89570.RealTimeData(342))
        Assert.Equal(CUShort(Now.Year Mod 100), Define_U89570.RealTimeData(341))
        adj.Close()
        ' Clearing the PCS parameters writes &HFF00 to register 10001; the open screen also reads
        ' the calibration factors (from Addr_Adjust_9000).
        Dim clr = CType(Open(contr, tv, "DataAdjust"), Frm_BatAdjust)
        clr.Button2.PerformClick()
        ' The clear button's write goes out on this cycle, and register 9001, then set to 1000, is
        ' read by the open screen into JZSJData(1), at index register minus 9000.
        contr.Main_Cycle()
        Assert.True(Common_U89570.ReadWriteData(1, 6, 9001, 1000))
        contr.Main_Cycle()
        Assert.Equal(1000US, Define_U89570.JZSJData(1))
        Assert.True(Common_U89570.ReadWriteData(1, 3, 10001, 1))
        Assert.Equal(&HFF00US, Define_U89570.InData(0))
        clr.Close()
    End Sub

    <Fact>
    Public Sub FailedWriteStillClearsTheRequestAndFlagsTheLink()
        Line.UseStandIn()
        ' With Com_Err set the write fails, yet WriteJZData is still cleared so it is not sent
        ' again, and ComData_Err reports the link.
        Common.Com_Err = True
        Define_U89570.JZDataBuf = {1000}
        Common.ComCmd.WriteJZData = 9001
        Assert.False(WorkMain_U89570.WriteJZData())
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New HMU89570("HMU8-9570", True)
        ' With no screen open, SaveFile and LoadFile work on the config blocks alone.
        Common.fr = Nothing
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p023.hgm")
        Define_U89570.BigConfig_SystemExtra.ConfigList(5).IndataValue = 123
        Assert.True(contr.SaveFile(file))
        Define_U89570.BigConfig_SystemExtra.ConfigList(5).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(123US, Define_U89570.BigConfig_SystemExtra.ConfigList(5).IndataValue)
        ' Names other than .hgm are refused on save, as is a file that does not exist on load.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
