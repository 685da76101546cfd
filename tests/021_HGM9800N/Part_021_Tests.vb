Imports System.IO
Imports HGM9800N

''' <summary>The HPC9800 controller as FrmMain creates it.</summary>
Public Class Part_021_Tests

    Private Shared Function NewController() As HGM9800N.HGM9800N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.Language = Common._Language.简体中文
        Common.TopLable = New Label
        Common.fr = New Form
        Return New HGM9800N.HGM9800N("HPC9800", True)
    End Function

    ''' <summary>Coil n as the stand-in holds it (function 1 over the serial line).</summary>
    Private Shared Function Coil(ByVal n As UShort) As Boolean
        Dim f() As Byte = {1, 1, CByte(n >> 8), CByte(n And 255), 0, 1}
        Common.CRCH = 255 : Common.CRCL = 255
        For Each b In f
            Common.Calc_CRC(b)
        Next
        Common.COM.DiscardInBuffer()
        Common.COM.Write(f.Concat({Common.CRCL, Common.CRCH}).ToArray(), 0, 8)
        Dim r(5) As Byte, got As Integer = 0
        Common.COM.ReadTimeout = 1000
        While got < 6
            got += Common.COM.Read(r, got, 6 - got)
        End While
        Return (r(3) And 1) = 1
    End Function

    <Fact>
    Public Sub EveryTreeNodeOpensItsScreen()
        Dim contr = NewController()
        ' The link is flagged as failed before any screen opens, and the status screen then shows
        ' the "- - -" placeholder checked below.
        Common.ComData_Err = True
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Config", "Monitor", "Adjust"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
        Dim all As New List(Of TreeNode)
        ' Depth-first walk that adds each node before its children, so all holds every node of the
        ' tree in tree order.
        Dim walk As Action(Of TreeNodeCollection) = Sub(c)
                                                        For Each n As TreeNode In c
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(tv.Nodes)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' Every node must open a screen as a child of the MDI frame, captioned with the node's
            ' text, and Common.fr is read after each call as the screen just opened.
            For Each n In all
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
                Select Case n.Name
                    ' For these nodes the test also checks the index, base or label text the
                    ' opened screen was given.
                    Case "Optional3" : Assert.Equal(2, Assert.IsType(Of Frm_Config)(Common.fr).indexInt)
                    Case "Output5_6" : Assert.Equal(3, Assert.IsType(Of Frm_Out_Relay_Com)(Common.fr).baseIndex)
                    Case "Output4" : Assert.Equal("4", Assert.IsType(Of Frm_Out_Delay_User)(Common.fr).Label16.Text)
                    Case "GenStatus" : Assert.Equal("- - -", Assert.IsType(Of Frm_GenStatus)(Common.fr).Label9.Text)
                End Select
            Next
            ' The PLC page is the one default instance: it opens again after the tree closed it.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("PLC")))
            Assert.IsType(Of Frm_PLC)(Common.fr)
            Assert.False(Common.fr.IsDisposed)
            Common.fr.Close()
        End Using
        ' After the frame is disposed, no monitor or calibration read is left requested, and the
        ' event-log request is cleared by hand for the tests that follow.
        Assert.False(Common.ComCmd.ReadMonitorData)
        Assert.False(Common.ComCmd.ReadJZData)
        Common.ComCmd.ReadEventLog = False
    End Sub

    <Fact>
    Public Sub WriteSendsWhatChangedButNotThePasswordAndReadBringsItBackWithTheTexts()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.CancelFlag = False
        ' The first full read fills each ModValue from the controller, which the edits below are
        ' measured against.
        Assert.True(WorkMain_9800N.ReadAllConfig())
        Dim pw = BigConfig_1600.ConfigList(3).ModValue
        ' Xor 5 always yields a value that differs from the one read, so the write has a change to
        ' send.
        Dim v = CUShort(BigConfig_1200.ConfigList(2).ModValue Xor 5)
        BigConfig_1200.ConfigList(2).IndataValue = v
        ' Flipping bit 0 changes the password too, and with IFWriteContrPassword False it must not
        ' be written, as the read-back below shows.
        BigConfig_1600.ConfigList(3).IndataValue = CUShort(pw Xor 1)
        ' The name of input 1 as the controller stores it: "AB" padded with spaces.
        BigConfig_2500.ConfigList(5).IndataValue = &H4241
        ' Registers 6 to 14 complete the input-1 name with spaces.
        For i = 6 To 14
            BigConfig_2500.ConfigList(i).IndataValue = &H2020
        Next
        IFWriteContrPassword = False
        Assert.True(WorkMain_9800N.WriteAllConfig())
        ' The local copies are cleared so that only the following read can bring the values back.
        BigConfig_1200.ConfigList(2).IndataValue = 0
        Config_string.开关量输入口1显示字符串 = ""
        Assert.True(WorkMain_9800N.ReadAllConfig())
        Assert.Equal(v, BigConfig_1200.ConfigList(2).IndataValue)
        Assert.Equal(pw, BigConfig_1600.ConfigList(3).IndataValue)
        Assert.Equal("AB", Config_string.开关量输入口1显示字符串)
        ' With IFWriteContrPassword True the changed password is written as well, and a read of
        ' the 1600 block returns it.
        IFWriteContrPassword = True
        BigConfig_1600.ConfigList(3).IndataValue = CUShort(pw Xor 1)
        Assert.True(WorkMain_9800N.WriteAllConfig() AndAlso BigConfig_1600.ReadConfig())
        Assert.Equal(CUShort(pw Xor 1), BigConfig_1600.ConfigList(3).IndataValue)
        ' IFWriteContrPassword is shared with later tests, so it is put back.
        IFWriteContrPassword = False
    End Sub

    <Fact>
    Public Sub CycleReadsTheAlarmAndSendsTheRemoteCommands()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Common shutdown (bit 3 of status word 0), and a value in the live data (register 47 + 170).
        Assert.True(ReadWriteData(1, 6, 0, &H8) AndAlso ReadWriteData(1, 6, 217, 9810))
        Try
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            ' RealTimeData(170) holds what register 217 was given.
            Assert.Equal(9810US, RealTimeData(170))
            ' Output 1's ON button sends coil 20 on, its OFF button the same coil off.
            RemoteContorlFlag = 1
            Common.ComCmd.RemoteControl = 21
            contr.Main_Cycle()
            ' Two cycles run after each request before it is checked as consumed, for the ON
            ' command and again for the OFF one.
            contr.Main_Cycle()
            Assert.Equal(0, Common.ComCmd.RemoteControl)
            ' Coil reads coil 20 straight over the serial line rather than through the program's
            ' own data.
            Assert.True(Coil(20))
            RemoteContorlFlag = 0
            Common.ComCmd.RemoteControl = 21
            contr.Main_Cycle()
            contr.Main_Cycle()
            Assert.False(Coil(20))
            ' Clearing status word 0 returns the alarm type to no alarm on the next cycle.
            Assert.True(ReadWriteData(1, 6, 0, 0))
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.无报警, Common.AlarmType)
        Finally
            ' The registers are put back to 0 even when an assertion fails, so later tests start
            ' without an alarm.
            ReadWriteData(1, 6, 0, 0)
            ReadWriteData(1, 6, 217, 0)
        End Try
    End Sub

    <Fact>
    Public Sub StatusScreenShowsAUserNamedInputAndItsAlarmUntilTheLinkFails()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Input 1 user-defined (function 0) named "Pump", and its trip bit (word 12, bit 4) the
        ' only trip bit set (words 12 to 15).
        Dim name = {&H7550US, &H706DUS, 0US}
        ' Register 2500 holds input 1's function and register 12 its trip word, and words 13 to 15
        ' are cleared so bit 4 of word 12 is the only trip bit set.
        Assert.True(ReadWriteData(1, 6, 2500, 0) AndAlso ReadWriteData(1, 6, 12, &H10))
        For i = 13 To 15
            Assert.True(ReadWriteData(1, 6, i, 0))
        Next
        ' The name fills registers 2505 to 2507, with the last one zero.
        For i = 0 To 2
            Assert.True(ReadWriteData(1, 6, 2505 + i, name(i)))
        Next
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Monitor").Nodes("GenStatus")))
                Dim st = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                ' Opening the status screen is enough to request monitor reads.
                Assert.True(Common.ComCmd.ReadMonitorData)
                WorkNum = 1
                contr.Main_Cycle()
                Assert.False(Common.ComData_Err)
                ' The screen fills its list on its own time, so messages are pumped for at most
                ' three seconds until an item appears.
                Dim until = Now.AddSeconds(3)
                While st.ListBox2.Items.Count = 0 AndAlso Now < until
                    Application.DoEvents()
                End While
                Assert.Equal("Pump", st.Label56.Text)
                Assert.Equal({"Pump"}, st.ListBox2.Items.Cast(Of String)())
                ' With one trip bit set, the caption is the trip-shutdown text with a count of 1.
                Assert.Equal("跳闸停机(1)", st.Label29.Text)
                ' Once the link is flagged as failed, the screen falls back to the default caption
                ' "输入口1" and hides the alarm list, and messages are pumped again until the label
                ' changes.
                Common.ComData_Err = True
                until = Now.AddSeconds(3)
                While st.Label56.Text = "Pump" AndAlso Now < until
                    Application.DoEvents()
                End While
                Assert.Equal("输入口1", st.Label56.Text)
                Assert.False(st.ListBox2.Visible)
                st.Close()
                ' Closing the screen withdraws the monitor request.
                Assert.False(Common.ComCmd.ReadMonitorData)
            End Using
        Finally
            ReadWriteData(1, 6, 12, 0)
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackWithThePLCAndBadFilesAreRefused()
        Dim contr = NewController()
        Dim file = Path.Combine(Path.GetTempPath(), "p021.hgm")
        BigConfig_5000.ConfigList(121).IndataValue = 4321
        PLC_Count = 2
        PLC_Logic_Data(1, 15) = 77
        PLC_Function_Data(11) = 9
        Config_string.函数1显示字符串 = "F1"
        IFWriteContrPassword = True
        ' The config blocks, the PLC arrays, the display strings and the password flag all go into
        ' the file, and each is then cleared so that only LoadFile can restore it.
        Assert.True(contr.SaveFile(file))
        BigConfig_5000.ConfigList(121).IndataValue = 0
        PLC_Count = 0
        PLC_Logic_Data(1, 15) = 0
        PLC_Function_Data(11) = 0
        Config_string.函数1显示字符串 = ""
        IFWriteContrPassword = False
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_5000.ConfigList(121).IndataValue)
        Assert.Equal(2, PLC_Count)
        Assert.Equal(77, PLC_Logic_Data(1, 15))
        Assert.Equal(9, PLC_Function_Data(11))
        Assert.Equal("F1", Config_string.函数1显示字符串)
        Assert.True(IFWriteContrPassword)
        ' A name that does not end in .hgm is refused on save.
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
        ' Without the IFWriteContrPassword element the file is refused before any value changes.
        IO.File.WriteAllText(file, "<Controller><Config><Config_5000><N0001 Value=""9""/></Config_5000></Config></Controller>")
        Assert.False(contr.LoadFile(file))
        ' The 5000 block's first value stays 0 rather than taking the 9 in the file.
        Assert.Equal(0US, BigConfig_5000.ConfigList(0).IndataValue)
        ' The shared flags are reset for the tests that follow.
        IFWriteContrPassword = False
        PLC_Count = 0
    End Sub

    <Fact>
    Public Sub OldTextFileIsConvertedIntoTheNextFreeName()
        Dim contr = NewController()
        Dim dir = Path.Combine(Path.GetTempPath(), "p021conv")
        ' Starting from an empty directory makes the first converted name old_1.hgm.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "old.cfg")
        ' Five characters a value from position 11; BigConfig_1100 starts at field 110.
        Dim text = New String(" "c, 10) & "  123" & New String(" "c, 545) & "  456"
        Assert.True(contr.ConvertConfigFile(file, text))
        Assert.True(IO.File.Exists(Path.Combine(dir, "old_1.hgm")))
        Assert.Equal(123US, BigConfig_1000.ConfigList(0).IndataValue)
        ' A field of only spaces converts to 0.
        Assert.Equal(0US, BigConfig_1000.ConfigList(1).IndataValue)
        Assert.Equal(456US, BigConfig_1100.ConfigList(0).IndataValue)
        ' Converting the same source again gives old_2.hgm, since old_1.hgm already exists.
        Assert.True(contr.ConvertConfigFile(file, text))
        Assert.True(IO.File.Exists(Path.Combine(dir, "old_2.hgm")))
    End Sub

    <Fact>
    Public Sub TreeInTraditionalChineseAndEnglish()
        Dim tv As New TreeView
        Dim contr = NewController()
        Common.Language = Common._Language.繁体中文
        contr.LoadTree(tv)
        Assert.Equal({"模塊配置", "定時器設置"}, {tv.Nodes(0).Text, tv.Nodes("Config").Nodes("Timer").Text})
        Common.Language = Common._Language.英文
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Timers"}, {tv.Nodes(0).Text, tv.Nodes("Config").Nodes("Timer").Text})
        ' The language is shared state, so it is put back to Simplified Chinese.
        Common.Language = Common._Language.简体中文
    End Sub

    <Fact>
    Public Sub ReadingFillsTheOpenScreenAndItsEditIsWritten()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Registers 1103 and 1107 are set to 9 and 0, which the timer grid shows at rows 3 and 7.
        Assert.True(ReadWriteData(1, 6, 1103, 9) AndAlso ReadWriteData(1, 6, 1107, 0))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Timer")))
            Dim grid = Common.fr.Controls.OfType(Of DataGridView).Single()
            ' Cycle runs six cycles inside Line.Closing and returns what that collects, which is
            ' compared below with the completion message of each command.
            Dim Cycle = Function() Line.Closing(Sub()
                                                    WorkNum = 1
                                                    For i As Integer = 1 To 6
                                                        contr.Main_Cycle()
                                                    Next
                                                End Sub)
            ' The read request fills the open grid, so row 3 shows the 9 written to register 1103.
            Common.ComCmd.RConfig = True
            Assert.Equal({"读取配置完成"}, Cycle())
            Assert.Equal("9", CStr(grid.Rows(3).Cells(1).Value))
            ' The edit to row 7 goes out with the write request and is then read back from
            ' register 1107 with function 3 into InData(0).
            grid.Rows(7).Cells(1).Value = "12"
            IFWriteContrPassword = False
            Common.ComCmd.WConfig = True
            Assert.Equal({"模块配置写入完成"}, Cycle())
            Common.fr.Close()
        End Using
        Assert.True(ReadWriteData(1, 3, 1107, 1))
        Assert.Equal(12US, InData(0))
    End Sub
End Class
