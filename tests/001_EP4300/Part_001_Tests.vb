Imports EP4300

''' <summary>The EP4300 controller as FrmMain creates it.</summary>
Public Class Part_001_Tests

    ''' <summary>
    ''' Flattens the tree in preorder: each node, then all of its descendants, recursively; an empty
    ''' collection yields nothing.
    ''' </summary>
    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub EveryNodeOfTheTreeOpensAScreen()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Dim tv As New TreeView
        Common.Language = Common._Language.英文
        contr.LoadTree(tv)
        Common.Language = Common._Language.简体中文
        contr.LoadTree(tv)
        ' Loading the same TreeView a second time must rebuild it; had the Chinese nodes been
        ' appended, node 0 would still carry the English text.
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        ' Each simulated click writes the node text into TopLable and puts its screen in
        ' Common.fr, so both must exist before the loop.
        Common.TopLable = New Label
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.TopLable.Text)
            Next
            ' The last screen is closed and Common.fr gets a fresh form that is not a child of the
            ' MDI parent being disposed.
            Common.fr.Close()
            Common.fr = New Form
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationIsWrittenAndReadBackInChunks()
        Line.UseStandIn()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Assert.True(Common_EP4300.ReadModConfig(BigConfig_5000, 0))
        Dim last = BigConfig_5000.ConfigList.Count - 1
        ' XOR with 7 flips the low three bits, so the value always differs from the one read, e.g.
        ' 5 becomes 2.
        Dim v = CUShort(BigConfig_5000.ConfigList(last).ModValue Xor 7)
        BigConfig_5000.ConfigList(last).IndataValue = v
        Assert.True(Common_EP4300.WriteConfig(BigConfig_5000, 0, 10))
        ' Zeroing the table entry before reading back proves the value came from the controller,
        ' not from memory.
        BigConfig_5000.ConfigList(last).IndataValue = 0
        Assert.True(Common_EP4300.ReadConfig(BigConfig_5000, 0))
        Assert.Equal(v, BigConfig_5000.ConfigList(last).IndataValue)
        ' With Com_Err forced, a function-3 read fails and ComData_Err reports it; both flags are
        ' shared, so Com_Err is cleared at the end.
        Common.Com_Err = True
        Assert.False(Common_EP4300.ReadWriteData(1, 3, 1000, 1))
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p001.hgm")
        BigConfig_2000.ConfigList(3).IndataValue = 999
        Assert.True(contr.SaveFile(file))
        BigConfig_2000.ConfigList(3).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(999US, BigConfig_2000.ConfigList(3).IndataValue)
        ' Only the .hgm name is accepted: a .txt save and a load of a file that does not exist
        ' both return False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    Private Shared Function NewController() As EP4300.EP4300
        ' The shared progress bar, cancel button and label are replaced before the controller is
        ' built.
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.TopLable = New Label
        Return New EP4300.EP4300("EP4300", True)
    End Function

    ''' <summary>One reset step and one poll of the communication cycle, as FrmMain's timer runs it.</summary>
    Private Shared Sub Poll(ByVal contr As Common)
        ' WorkNum 0 makes the first cycle the reset step and the second the poll.
        WorkNum = 0
        contr.Main_Cycle()
        contr.Main_Cycle()
    End Sub

    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        ' One function-6 write per value at consecutive addresses, e.g. Poke(0, 1234, 0) writes
        ' 1234 to word 0 and 0 to word 1.
        For i As Integer = 0 To Values.Length - 1
            Assert.True(Common_EP4300.ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    Private Shared Sub Wait(ByVal ms As Integer)
        Dim until = Now.AddMilliseconds(ms)
        ' Busy-waits while pumping messages, so timers on open forms keep firing.
        Do While Now < until
            Application.DoEvents()
        Loop
    End Sub

    Private Shared Sub Open(ByVal contr As Common, ByVal Name As String)
        Common.Frm_MDI.Show()
        ' The MDI parent is shown first; the fake node carries the screen key as both Name and
        ' Text.
        contr.TreeViewEvents(New TreeViewEventArgs(New TreeNode With {.Name = Name, .Text = Name}))
    End Sub

    <Fact>
    Public Sub TreeKeepsItsNodesInEachLanguage()
        Dim contr = NewController()
        Dim names As List(Of String) = Nothing
        Dim texts As New List(Of String)
        For Each lang In {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}
            Common.Language = lang
            Dim tv As New TreeView
            contr.LoadTree(tv)
            Dim nodes = AllNodes(tv.Nodes).Select(Function(n) n.Name).ToList()
            If names Is Nothing Then names = nodes
            ' Node names must match the first language's list in order; only the texts change.
            Assert.Equal(names, nodes)
            texts.Add(tv.Nodes("Adjust").Nodes(0).Text)
        Next
        Assert.Equal({"日期/时间及累计数据", "日期/時間及累計數據", "Date/Time and Accumulation"}, texts)
    End Sub

    <Fact>
    Public Sub MonitorScreenFollowsThePollWhoseLengthTheVersionDecides()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Word 83 is the version the poll length follows; word 300 lies past the first 161 words.
        Poke(83, 30)
        Poke(300, 9)
        Assert.True(Common_EP4300.ReadWriteData(1, 5, 2, &HFF00))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            Try
                Open(contr, "GenStatus")
                Assert.True(Common.ComCmd.ReadMonitorData)
                RealTimeData(83) = 30
                Poll(contr)
                Assert.Equal(Common._AlarmType.停机报警, Common.AlarmType)
                ' Gives the screen's refresh time to put the polled word 300 into row 300.
                Wait(1500)
                Dim grid = Common.fr.Controls.OfType(Of DataGridView)().Single()
                Assert.Equal(9US, grid(1, 300).Value)
                ' Below version 25 only the first 161 words are polled.
                RealTimeData(83) = 3
                RealTimeData(300) = 0
                Poll(contr)
                Assert.Equal(0US, RealTimeData(300))
                Assert.Equal(30US, RealTimeData(83))
                Common.fr.Close()
                Assert.False(Common.ComCmd.ReadMonitorData)
            Finally
                ' Runs even on failure, so the coil write of &HFF00 does not leak into later
                ' tests.
                Common_EP4300.ReadWriteData(1, 5, 2, 0)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CanScreenShowsEachChannelWithItsTextScaleAndUnit()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(83, 30)
        Poke(0, 1234, 0)
        Poke(65, 777, 0)
        BigConfig_4000.ConfigList(0).IndataValue = &H694F
        BigConfig_4000.ConfigList(1).IndataValue = &H6C
        BigConfig_4000.ConfigList(2).IndataValue = 0
        BigConfig_5000.ConfigList(7).IndataValue = 1
        BigConfig_5000.ConfigList(8).IndataValue = 8
        ' The same two fields, 25 blocks of 17 entries further on: index 7 + 17 * 25 = 432.
        BigConfig_5000.ConfigList(7 + 17 * 25).IndataValue = 2
        BigConfig_5000.ConfigList(8 + 17 * 25).IndataValue = 1
        Poll(contr)
        ' Shown on its own: a maximised MDI child that sizes itself to its content re-lays itself
        ' out without end under Mono (the tree opens it in the first test).
        Using f As New Frm_Can
            f.Show()
            Dim grid = f.DataGridView1
            Assert.Equal("Oil", grid(1, 0).Value)
            Assert.Equal("123.4kPa", grid(2, 0).Value)
            Assert.Equal("7.77V", grid(6, 0).Value)
            ' With the line failed only the channel names are shown.
            Common.ComData_Err = True
            Wait(500)
            Assert.Equal("CAN25", grid(5, 0).Value)
            Assert.Equal("", grid(6, 0).Value)
            f.Close()
        End Using
        Common.ComData_Err = False
    End Sub

    <Fact>
    Public Sub OldFormatFileConvertsToANewHgmThatOpens()
        Dim contr = NewController()
        Dim old = IO.Path.Combine(IO.Path.GetTempPath(), "p001old.cmd")
        ' Leftovers are removed so the first conversion takes the _1 name.
        For Each f In IO.Directory.GetFiles(IO.Path.GetTempPath(), "p001old_*.hgm")
            IO.File.Delete(f)
        Next
        ' 160 five-digit fields after the header: field 3 loads as 42, field 20 (value 15) loads
        ' as 150, and field 106 lands in BigConfig_1106 entry 0.
        Dim fields = Enumerable.Repeat("00000", 160).ToArray()
        fields(3) = "00042"
        fields(20) = "00015"
        fields(106) = "00007"
        Dim text = "OLDCONFIG:" & String.Concat(fields)
        Assert.True(contr.ConvertConfigFile(old, text))
        ' A second conversion takes the next free name.
        Assert.True(contr.ConvertConfigFile(old, text))
        Dim stem = IO.Path.ChangeExtension(old, Nothing)
        Assert.True(IO.File.Exists(stem & "_2.hgm"))
        ' Cleared first, so the asserts prove the values came from the file.
        BigConfig_1000.ConfigList(3).IndataValue = 0
        BigConfig_1106.ConfigList(0).IndataValue = 0
        Assert.True(contr.LoadFile(stem & "_1.hgm"))
        Assert.Equal(42US, BigConfig_1000.ConfigList(3).IndataValue)
        Assert.Equal(150US, BigConfig_1000.ConfigList(20).IndataValue)
        Assert.Equal(7US, BigConfig_1106.ConfigList(0).IndataValue)
    End Sub

    ''' <summary>Runs the cycle as FrmMain's timer does until Done holds, closing the message boxes it shows.</summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        Return Line.Closing(Sub()
                                ' WorkNum 1 skips the reset step; at most 30 cycles run, and
                                ' Line.Closing returns the texts of the message boxes it closed.
                                WorkNum = 1
                                For i As Integer = 1 To 30
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    <Fact>
    Public Sub WriteAfterReadSendsTheEditButLeavesTheControllersPassword()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_1000 + 73, 1234)
        ContrPassword = 1234
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.RConfig = True
        ' The read must show only its completion message.
        Assert.Equal({Info(info_Text.读取配置完成)}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
        BigConfig_1000.ConfigList(1).IndataValue = 333
        Common.ComCmd.WConfig = True
        Assert.Equal({Info(info_Text.模块配置写入完成)}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
        ' Reading back 74 words from the block's start shows the edit in word 1, while word 73
        ' still holds the controller's 1234.
        Assert.True(Common_EP4300.ReadWriteData(1, 3, Addr_Config_1000, 74))
        Assert.Equal(333US, InData(1))
        Assert.Equal(1234US, InData(73))
    End Sub
End Class
