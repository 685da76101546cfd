Imports System.IO
Imports PCC95

''' <summary>The PCC95 controller as FrmMain creates it: its tree, screens, files and cycle.</summary>
Public Class Part_025_Tests

    ''' <summary>
    ''' Every test starts here, and every step before the constructor fills shared state in Common:
    ''' English text, progress bar, top label and a cleared CancelFlag. The save/load test relies on
    ''' a second call resetting the blocks and PLC_Count, as its assertion of PLC_Count = 0 shows.
    ''' </summary>
    Private Shared Function NewController() As PCC95.PCC95
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.Language = Common._Language.英文
        Common.TopLable = New Label
        ' Gives Common.fr a plain form, so a test that never opens a screen does not see a screen
        ' left by an earlier test.
        Common.fr = New Form
        Common.CancelFlag = False
        Return New PCC95.PCC95("PCC95", True)
    End Function

    ''' <summary>Writes one holding register of the stand-in through the part's own write path.</summary>
    Private Shared Sub SetReg(ByVal addr As UShort, ByVal value As UShort)
        ' Station 1, function 6 (Modbus write single register). The assertion stops the test if
        ' the write is refused, so later checks never read a register that was never set.
        Assert.True(ReadWriteData(1, 6, addr, value))
    End Sub

    ''' <summary>Coil n as the stand-in holds it (function 1 over the serial line).</summary>
    Private Shared Function Coil(ByVal n As UShort) As Boolean
        ' Modbus RTU read-coils request for one coil: station 1, function 1, start address high
        ' and low byte, quantity 0 and 1; for n = 20 the frame is {1, 1, 0, 20, 0, 1}.
        Dim f() As Byte = {1, 1, CByte(n >> 8), CByte(n And 255), 0, 1}
        ' Calc_CRC accumulates into CRCH and CRCL, so both are preset to 255 before each frame;
        ' otherwise the previous frame's CRC would carry into this one.
        Common.CRCH = 255 : Common.CRCL = 255
        For Each b In f
            Common.Calc_CRC(b)
        Next
        ' Drops bytes left from the cycle's earlier traffic, so they are not taken as the start of
        ' this reply.
        Common.COM.DiscardInBuffer()
        ' The CRC goes out low byte first, giving the 8-byte frame the count asks for.
        Common.COM.Write(f.Concat({Common.CRCL, Common.CRCH}).ToArray(), 0, 8)
        ' A one-coil reply is 6 bytes: station, function, byte count, one data byte and two CRC
        ' bytes.
        Dim r(5) As Byte, got As Integer = 0
        Common.COM.ReadTimeout = 1000
        ' Read may return fewer bytes than asked, so the loop adds up until all 6 arrive; with no
        ' reply the 1000 ms ReadTimeout throws rather than hanging.
        While got < 6
            got += Common.COM.Read(r, got, 6 - got)
        End While
        ' Byte 3 is the data byte, and its bit 0 is the one requested coil; the reply's CRC is not
        ' checked.
        Return (r(3) And 1) = 1
    End Function

    <Fact>
    Public Sub EveryTreeNodeOpensItsScreen()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Only the top-level names are compared, and in order; their child nodes are gathered by
        ' the walk below.
        Assert.Equal({"Config", "Monitor", "Adjust"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
        Dim all As New List(Of TreeNode)
        ' The lambda calls itself through the captured variable, which already holds it when walk
        ' first runs; it collects parents before their children, top-level nodes included.
        Dim walk As Action(Of TreeNodeCollection) = Sub(c)
                                                        For Each n As TreeNode In c
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(tv.Nodes)
        ' Each screen must come up with Common.Frm_MDI as its MdiParent, so a shown MDI container
        ' is supplied for the whole loop.
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            For Each n In all
                ' Each call replaces Common.fr with the node's screen; the checks below read that
                ' new form.
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
                Assert.Equal(n.Text, Common.TopLable.Text)
                ' These nodes share a form class with other nodes, so the case checks the value
                ' that tells them apart, or the ComCmd flag that the node raises instead.
                Select Case n.Name
                    Case "Optional3" : Assert.Equal(2, Assert.IsType(Of Frm_Config)(Common.fr).indexInt)
                    Case "Output5_6" : Assert.Equal(3, Assert.IsType(Of Frm_Out_Relay_Com)(Common.fr).baseIndex)
                    Case "Output4" : Assert.Equal("4", Assert.IsType(Of Frm_Out_Delay_User)(Common.fr).Label16.Text)
                    Case "BMS" : Assert.IsType(Of Frm_BMS)(Common.fr)
                    Case "PCS" : Assert.IsType(Of Frm_PCS)(Common.fr)
                    Case "GenStatus" : Assert.IsType(Of Frm_GenStatus)(Common.fr)
                    Case "RunData" : Assert.IsType(Of Frm_RunData)(Common.fr)
                    Case "EventLog" : Assert.True(Common.ComCmd.ReadMoreEventLog_Big)
                    Case "TimeAdjust" : Assert.True(Common.ComCmd.ReadJZData)
                End Select
            Next
            ' Closes the last screen the loop opened before the PLC page is opened again.
            Common.fr.Close()
            ' The PLC page is the one default instance: it opens again after the tree closed it.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("PLC")))
            ' Opening Module in between puts a different form in Common.fr, so the next call must
            ' bring the PLC page back itself.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Module")))
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("PLC")))
            Assert.IsType(Of Frm_PLC)(Common.fr)
            ' A closed form is disposed, so a page that was not disposed proves that a live PLC
            ' page came back.
            Assert.False(Common.fr.IsDisposed)
            Common.fr.Close()
        End Using
        ' The pages that asked the cycle for a table stopped asking when they closed.
        Assert.False(Common.ComCmd.ReadMoreEventLog_Big)
        Assert.False(Common.ComCmd.ReadJZData)
    End Sub

    <Fact>
    Public Sub SaveFileThenLoadFileRestoresTheBlocksAndThePlc()
        Dim contr = NewController()
        ' A .hgm name in the temp folder; the test deletes the file at its end.
        Dim hgm = Path.Combine(Path.GetTempPath(), "part025.hgm")
        BigConfig_PCS.ConfigList(Config_PCS.额定有功功率).IndataValue = 1234
        BigConfig_Sync.ConfigList(77).IndataValue = 7
        PLC_Count = 2
        PLC_Logic_Data(1, 15) = 99
        PLC_Timer_Data(3) = 5
        IFWriteContrPassword = True
        ' The flag and the PLC values set above go into the file, along with the two block values.
        Assert.True(contr.SaveFile(hgm))
        ' The test expects a .txt extension to be refused.
        Assert.False(contr.SaveFile(Path.ChangeExtension(hgm, ".txt")))
        ' The test also expects a name that is only the extension to be refused.
        Assert.False(contr.SaveFile(".hgm"))
        ' Resets the blocks and PLC_Count; PLC_Logic_Data and the password flag are cleared by
        ' hand next, so their values after the load can only come from the file.
        NewController()
        PLC_Logic_Data(1, 15) = 0
        IFWriteContrPassword = False
        Assert.Equal(0, PLC_Count)
        Assert.True(contr.LoadFile(hgm))
        Assert.Equal(1234US, BigConfig_PCS.ConfigList(Config_PCS.额定有功功率).IndataValue)
        Assert.Equal(7US, BigConfig_Sync.ConfigList(77).IndataValue)
        Assert.Equal(2, PLC_Count)
        Assert.Equal(99, PLC_Logic_Data(1, 15))
        Assert.Equal(5, PLC_Timer_Data(3))
        Assert.True(IFWriteContrPassword)
        ' A file without the password flag, or no XML at all, loads nothing.
        File.WriteAllText(hgm, "<Controller><Config><Config_PCS><N0001 Value=""9""/></Config_PCS></Config></Controller>")
        ' The file is valid XML but lacks the password flag, so the load must return False.
        Assert.False(contr.LoadFile(hgm))
        ' Checks that the refused file changed no value, not even partly.
        Assert.NotEqual(9US, BigConfig_PCS.ConfigList(0).IndataValue)
        File.WriteAllText(hgm, "not xml")
        ' Text that is not XML makes the load return False rather than throw.
        Assert.False(contr.LoadFile(hgm))
        File.Delete(hgm)
    End Sub

    <Fact>
    Public Sub ConvertConfigFileTakesTheBusAndTimerFieldsIntoANewFile()
        Dim contr = NewController()
        ' This file need not exist: its content is passed as a string, and only the name is used
        ' to build the new file's name.
        Dim old = Path.Combine(Path.GetTempPath(), "part025old.cfg")
        Dim made = Path.Combine(Path.GetTempPath(), "part025old_1.hgm")
        ' Deleted first, so File.Exists below proves that this run made the file.
        File.Delete(made)
        ' Five characters a field: the bus fields from the third on, the timer fields from the 113th.
        Dim fields(150) As String
        For i = 0 To fields.Length - 1
            fields(i) = Format(i, "00000")
        Next
        Assert.True(contr.ConvertConfigFile(old, String.Join("", fields)))
        Assert.True(File.Exists(made))
        ' Bus entry k takes field k + 2: entry 0 gets 2 and entry 29 gets 31, while the timer's
        ' first entry takes field 112.
        Assert.Equal(2US, BigConfig_Bus.ConfigList(0).IndataValue)
        Assert.Equal(31US, BigConfig_Bus.ConfigList(29).IndataValue)
        Assert.Equal(112US, BigConfig_Timer.ConfigList(0).IndataValue)
        File.Delete(made)
    End Sub

    <Fact>
    Public Sub WriteSendsWhatChangedButNotThePasswordAndReadBringsItBack()
        Line.UseStandIn()
        NewController()
        ' The first read fills each ModValue with the controller's value; the write then compares
        ' against it to find what changed.
        Assert.True(WorkMain_PCC95.ReadAllConfig())
        Dim pw = BigConfig_Module.ConfigList(Config_Module.口令设置).ModValue
        ' Xor 5 always gives a value unlike ModValue (10 becomes 15), so the write must send it.
        Dim v = CUShort(BigConfig_PCS.ConfigList(Config_PCS.PCS开机延时).ModValue Xor 5)
        BigConfig_PCS.ConfigList(Config_PCS.PCS开机延时).IndataValue = v
        BigConfig_Module.ConfigList(Config_Module.口令设置).IndataValue = CUShort(pw Xor 1)
        IFWriteContrPassword = False
        ' The flag is off, so of the two changed values only the delay may reach the controller.
        Assert.True(WorkMain_PCC95.WriteAllConfig())
        ' Zeroed so that only the next read can bring the written value back.
        BigConfig_PCS.ConfigList(Config_PCS.PCS开机延时).IndataValue = 0
        Assert.True(WorkMain_PCC95.ReadAllConfig())
        Assert.Equal(v, BigConfig_PCS.ConfigList(Config_PCS.PCS开机延时).IndataValue)
        Assert.Equal(pw, BigConfig_Module.ConfigList(Config_Module.口令设置).IndataValue)
        ' With the flag the password goes too; a cancelled write stops at the first change.
        IFWriteContrPassword = True
        BigConfig_Module.ConfigList(Config_Module.口令设置).IndataValue = CUShort(pw Xor 1)
        ' AndAlso reads the block back only if the write succeeded.
        Assert.True(WorkMain_PCC95.WriteAllConfig() AndAlso BigConfig_Module.ReadConfig())
        Assert.Equal(CUShort(pw Xor 1), BigConfig_Module.ConfigList(Config_Module.口令设置).IndataValue)
        IFWriteContrPassword = False
        ' A change is needed for the cancelled write to reach a send at all.
        BigConfig_PCS.ConfigList(0).IndataValue = CUShort(BigConfig_PCS.ConfigList(0).ModValue Xor 1)
        Common.CancelFlag = True
        Assert.False(WorkMain_PCC95.WriteAllConfig())
        ' Put back so the shared flag does not cancel later calls; NewController clears it too.
        Common.CancelFlag = False
    End Sub

    <Fact>
    Public Sub CycleReadsTheLiveDataThatTheStatusScreenShowsAndSendsTheRemoteCommands()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Common shutdown (word 0 bit 1), shutdown alarm 18 (word 2 bit 2), input 3 and the battery voltage.
        SetReg(0, 1 << JianKong0.公共停机报警)
        SetReg(2, 1 << 2)
        SetReg(106, 1 << JianKong106.输入口3状态)
        ' Raw 2405 is shown below as "240.5 V", the value divided by ten.
        SetReg(Addr_Monitor + Monitor.电池电压, 2405)
        ' The registers stay set in the controller that the serial line reaches, so Finally zeroes
        ' them even when an assert fails.
        Try
            ' The test sets WorkNum to 1 before the one Main_Cycle whose reads it checks.
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            Assert.Equal(2405US, RealTimeData(Monitor.电池电压))
            Using screen As New Frm_GenStatus
                screen.Show()
                Assert.Equal("240.5 V", screen.Label10.Text)
                Assert.Contains("Alarm 18", screen.ListBox1.Items.Cast(Of String))
                ' Input 3's bit is the only one set in register 106, so PictureBox3 shows 开关_合 and
                ' PictureBox1 shows 开关_断.
                Assert.Same(Global.PCC95.My.Resources.开关_合, screen.PictureBox3.Image)
                Assert.Same(Global.PCC95.My.Resources.开关_断, screen.PictureBox1.Image)
                ' Output 1's ON button sends coil 20 on (command 21), its OFF button the same coil off
                ' (the designer hides the buttons).
                screen.Button1.Visible = True
                screen.Button2.Visible = True
                screen.Button1.PerformClick()
                Assert.Equal(21, Common.ComCmd.RemoteControl)
                ' Two cycles pass before the test expects the command to be sent and RemoteControl
                ' cleared to 0.
                contr.Main_Cycle()
                contr.Main_Cycle()
                Assert.Equal(0, Common.ComCmd.RemoteControl)
                ' The coil is read straight from the controller, not from the program's own state.
                Assert.True(Coil(20))
                screen.Button2.PerformClick()
                contr.Main_Cycle()
                contr.Main_Cycle()
                Assert.False(Coil(20))
                screen.Close()
            End Using
        Finally
            ' The battery-voltage register is not reset here.
            SetReg(0, 0)
            SetReg(2, 0)
            SetReg(106, 0)
        End Try
    End Sub

    <Fact>
    Public Sub RunningDataScreenDrawsWhatTheCycleReadsWhileStarted()
        Line.UseStandIn()
        Dim contr = NewController()
        ' 1234 is the raw word; the chart below plots it divided by ten, as 123.4.
        SetReg(AddrRunData, 1234)
        Using screen As New Frm_RunData
            screen.Show()
            ' Button2 sets Common.ReadRunDataFlag, which is what makes the cycle read this data.
            screen.Button2.PerformClick()
            Assert.True(Common.ReadRunDataFlag)
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal({123.4}, screen.AxTChart1.Series(0).Values)
            screen.Button4.PerformClick()
            Assert.False(Common.ReadRunDataFlag)
            WorkNum = 1
            ' Once the flag is cleared, a further cycle adds no point to the chart.
            contr.Main_Cycle()
            Assert.Single(screen.AxTChart1.Series(0).Values)
            screen.Close()
        End Using
        ' Reset after the screen closes; this reset is not in a Finally block.
        SetReg(AddrRunData, 0)
    End Sub

    <Fact>
    Public Sub PcsScreenShowsTheBlockAfterAReadAndStoresItsEdits()
        NewController()
        ' The port value doubles as the combo index: 1 shows "CAN", 0 shows "RS485" and index 2 is
        ' stored back as 2.
        BigConfig_PCS.ConfigList(Config_PCS.通讯端口).IndataValue = 1
        BigConfig_PCS.ConfigList(Config_PCS.VSG使能).IndataValue = 1
        Using screen As New Frm_PCS
            screen.Show()
            Assert.Equal("CAN", screen.ComboBox2.Text)
            Assert.True(screen.Panel3.Enabled)
            screen.ComboBox2.SelectedIndex = 2
            screen.CheckBox5.Checked = False
            Assert.False(screen.Panel3.Enabled)
            ' Before a write the cycle lets the screen store its edits; after a read it reloads.
            ReadValueFlag = False
            ' Turning Enabled off and on raises the screen's EnabledChanged handling, which reads
            ' ReadValueFlag to choose between storing the edits and reloading the block.
            screen.Enabled = False : screen.Enabled = True
            Assert.Equal(2US, BigConfig_PCS.ConfigList(Config_PCS.通讯端口).IndataValue)
            ' The unticked CheckBox5 is stored as 0.
            Assert.Equal(0US, BigConfig_PCS.ConfigList(Config_PCS.VSG使能).IndataValue)
            BigConfig_PCS.ConfigList(Config_PCS.通讯端口).IndataValue = 0
            ReadValueFlag = True
            screen.Enabled = False : screen.Enabled = True
            ' Cleared again so that later toggles store rather than reload.
            ReadValueFlag = False
            Assert.Equal("RS485", screen.ComboBox2.Text)
            screen.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReadGoesOverTcpTooAndFailsWithoutALink()
        Line.UseStandIn()
        NewController()
        ' Set over the serial path before the switch, so the TCP read below must fetch a value
        ' written by another route.
        SetReg(Addr_Config_PCS + Config_PCS.PCS开机延时, 321)
        Try
            Line.UseStandInTcp()
            Assert.True(BigConfig_PCS.ReadConfig())
            Assert.Equal(321US, BigConfig_PCS.ConfigList(Config_PCS.PCS开机延时).ModValue)
            ' A link in error sends nothing and leaves the block as it was.
            Common.Com_Err = True
            Assert.False(BigConfig_PCS.ReadModValue())
            Assert.True(Common.ComData_Err)
        Finally
            ' Restores the serial link even if an assert fails.
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub TreeFollowsEachOfTheThreeLanguages()
        Dim contr = NewController()
        Dim tv As New TreeView
        ' Each tuple holds a language and the expected texts of the Config node and of its Battery
        ' child.
        For Each l In {(Common._Language.Simplified, "模块配置", "供电电池电压设置"), (Common._Language.Traditional, "模塊配置", "供電電池電壓設置"), (Common._Language.英文, "Module", "Supply Voltage")}
            Common.Language = l.Item1
            ' The same TreeView is loaded three times; Count staying 3 shows that each load
            ' replaces the nodes rather than adding to them.
            contr.LoadTree(tv)
            Assert.Equal(l.Item2, tv.Nodes("Config").Text)
            Assert.Equal(l.Item3, tv.Nodes("Config").Nodes("Battery").Text)
            Assert.Equal(3, tv.Nodes.Count)
        Next
    End Sub

    <Fact>
    Public Sub BmsScreenShowsTheStandInsValuesAfterARead()
        Line.UseStandIn()
        NewController()
        ' Eleven words go to consecutive registers from Addr_Config_BMS.
        Dim v() As UShort = {1, 2, 1, 77, 10, 0, 0, 9, 503, 9, 1}
        For i = 0 To v.Length - 1
            SetReg(CUShort(Addr_Config_BMS + i), v(i))
        Next
        Using screen As New Frm_BMS
            ' This screen is not opened through the tree, so the test puts it in Common.fr itself
            ' before the read.
            Common.fr = screen
            screen.Show()
            Assert.True(WorkMain_PCC95.ReadAllConfig())
            Assert.Equal(1, screen.ComboBox1.SelectedIndex)
            Assert.Equal(2, screen.ComboBox2.SelectedIndex)
            Assert.Equal(1, screen.ComboBox4.SelectedIndex)
            Assert.Equal(77L, screen.EditConfig_1.CValue)
            Assert.Equal(9L, screen.IpAddr1.Addr4)
            Assert.Equal(503D, screen.NumericUpDown1.Value)
            Assert.Equal(9L, screen.EditConfig_3.CValue)
            screen.Close()
        End Using
        ' Leaves a plain form in Common.fr instead of the closed screen.
        Common.fr = New Form
    End Sub
End Class
