Imports HGM6100N_4G

''' <summary>The HGM6110N/CAN-4G and HGM6120N/CAN-4G controller as FrmMain creates it.</summary>
Public Class Part_014_Tests

    ''' <summary>
    ''' Sets the shared progress bar, cancel button and English language that the cycle and its
    ''' message texts use, then builds the HGM6120N/CAN-4G variant, so each test starts from freshly
    ''' set Common state.
    ''' </summary>
    Private Shared Function NewController() As HGM6100N_4G.HGM6100N_4G
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        Return New HGM6100N_4G.HGM6100N_4G("HGM6120N/CAN-4G", True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box the cycle shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' WorkNum is put back to 1 before the loop so the cycle starts from that step whatever an
        ' earlier test left. Done is checked after each step, and the cap of 20 steps ends a
        ' command that never finishes instead of hanging the test.
        Return Line.Closing(Sub()
                                WorkNum = 1
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    ''' <summary>
    ''' Writes the values to consecutive registers from Addr, one write (function 6) per value, and
    ''' fails the test on the first write that does not succeed. For example, Poke(2600 + GSM站点信息长度,
    ''' 4, &amp;H4241, &amp;H4443) fills three registers in a row.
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
        ' The tree has exactly two top nodes, so LoadTree builds the tree rather than appending to
        ' an existing one.
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Clicks the children of both top nodes in order. Each click replaces Common.fr with a
            ' new screen parented to mdi and titled like its node.
            For Each n As TreeNode In tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' After the loop Common.fr holds the last node's screen. It is closed here, before the
            ' parent form is disposed.
            Assert.IsType(Of Frm_EventLog_6100N_4G)(Common.fr)
            Common.fr.Close()
        End Using
        ' ContrConfigName keeps the model name that was passed to the constructor.
        Assert.Equal("HGM6120N/CAN-4G", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub ReadConfigTakesEveryBlockButNotTheModulePassword()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register 1005 is offset 5 of block 1000, so it should come back in ConfigList(5). The
        ' password register is set to 999, but the read must leave the local entry at 318.
        Poke(1005, 7)
        Poke(Addr_Config_1000 + 控制器密码, 999)
        Poke(2600 + GSM站点信息长度, 4, &H4241, &H4443)  ' "ABCD"
        ' 2677 is entry 77 of block 2600 (2600 + 77).
        Poke(2677, &HA00)
        ' With no monitor screen open, the cycle serves RConfig directly instead of through the
        ' live-data step.
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.RConfig = True
        Dim Shown = Cycle(contr, Function() Not Common.ComCmd.RConfig)
        Assert.Equal({"Read configuration completed!"}, Shown)
        Assert.Equal(7US, BigConfig_1000.ConfigList(5).IndataValue)
        Assert.Equal(318US, BigConfig_1000.ConfigList(控制器密码).IndataValue)
        Assert.Equal(&HA00US, BigConfig_GSM_2600.ConfigList(77).IndataValue)
        Assert.Equal("ABCD", Config_string.GSM站点信息)
        ' Puts the password register back to 318 for the later tests that expect it there.
        Poke(Addr_Config_1000 + 控制器密码, 318)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsTheChangesAndTheSiteText()
        Line.UseStandIn()
        Dim contr = NewController()
        ' The line holds 318 while the local entry is changed to 555 with IFWriteContrPassword
        ' off. The read-back below must still give 318.
        Poke(Addr_Config_1000 + 控制器密码, 318)
        ' Register 2105 starts at 0, so reading 42 afterwards can only come from the write of
        ' entry 5 of block 2100.
        Poke(2105, 0)
        BigConfig_2100.ConfigList(5).IndataValue = 42
        BigConfig_1000.ConfigList(控制器密码).IndataValue = 555
        IFWriteContrPassword = False
        Config_string.GSM站点信息 = "Site 7"
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.WConfig = True
        Dim Shown = Cycle(contr, Function() Not Common.ComCmd.WConfig)
        Assert.Equal({"Module configuration written!"}, Shown)
        Assert.True(ReadWriteData(1, 3, 2105, 1) AndAlso InData(0) = 42)
        ' The password entry is sent only when asked for.
        Assert.True(ReadWriteData(1, 3, Addr_Config_1000 + 控制器密码, 1) AndAlso InData(0) = 318)
        ' "Site 7" has six characters, so the site block starts with the length word 6, followed
        ' by three words of two characters each.
        Assert.True(ReadWriteData(1, 3, 2600 + GSM站点信息长度, 4))
        Assert.Equal({6US, &H6953US, &H6574US, &H3720US}, InData)
    End Sub

    <Fact>
    Public Sub CloudReadTakesTheBlocksAndReleasesTheController()
        Line.UseStandIn()
        ' The register is set before the switch to the cloud link, so reading 9 into entry 5 of
        ' block 2100 shows the read went through the cloud session.
        Poke(2105, 9)
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p014"
        ' GuidStr names this program's session to the cloud server. Changing it later makes the
        ' next request look like it comes from another program.
        Mod_HTTP.GuidStr = "p014-first"
        Common.ComStyle = Common._ComType.Cloud
        Try
            Dim contr = NewController()
            Common.ComCmd.RConfig = True
            Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.Equal(9US, BigConfig_2100.ConfigList(5).IndataValue)
            ' The lock was released, so another program gets through.
            Mod_HTTP.GuidStr = "p014-second"
            Assert.True(ReadWriteData(1, 3, 2105, 1))
        Finally
            ' Runs even when an assertion fails, so the cloud session is unlocked and the line is
            ' reset before other tests run.
            Mod_HTTP.Unlock_Cloud()
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub FailedLinkEndsTheReadAndDropsEveryCommand()
        Line.UseStandIn()
        Dim contr = NewController()
        ' A pending remote-control command that the failure path must clear.
        Common.ComCmd.RemoteControl = 3
        Common.ComCmd.RConfig = True
        ' Com_Err makes the exchanges fail. It is shared, so the Finally block resets it.
        Common.Com_Err = True
        Try
            Cycle(contr, Function() Not Common.ComCmd.RConfig)
            ' The failed read ends RConfig and raises ComData_Err, but the command reset happens
            ' only on the following step.
            Assert.False(Common.ComCmd.RConfig)
            Assert.True(Common.ComData_Err)
            ' The next step is the one that clears every pending command.
            contr.Main_Cycle()
            Assert.Equal(0, Common.ComCmd.RemoteControl)
        Finally
            Common.Com_Err = False
        End Try
    End Sub

    <Fact>
    Public Sub NoticeChoicesGoToTheirBits()
        NewController()
        BigConfig_GSM_2600.ConfigList(77).IndataValue = &H200      ' bit 9: the second warning
        BigConfig_GSM_2600.ConfigList(80).IndataValue = &H2000     ' bit 13: over current
        Using Detail As New Frm_GSMDetail
            Detail.Show()
            ' CheckBox2 shows word 77 bit 9, CheckBox1 stays clear, and CheckBox17 shows word 80
            ' bit 13.
            Assert.True(Detail.CheckBox2.Checked)
            Assert.False(Detail.CheckBox1.Checked)
            Assert.True(Detail.CheckBox17.Checked)
            Detail.CheckBox2.Checked = False
            Detail.CheckBox23.Checked = True    ' in auto mode: word 78 bit 9
            Detail.CheckBox28.Checked = True    ' not in auto mode: word 82 bit 14
            ' Button1 writes the boxes back into the words. Unchecking CheckBox2 clears word 77 to
            ' 0, the two new ticks give word 78 = &H200 and word 82 = &H4000, and word 80 keeps
            ' &H2000.
            Detail.Button1.PerformClick()
        End Using
        Assert.Equal(0US, BigConfig_GSM_2600.ConfigList(77).IndataValue)
        Assert.Equal(&H200US, BigConfig_GSM_2600.ConfigList(78).IndataValue)
        Assert.Equal(&H2000US, BigConfig_GSM_2600.ConfigList(80).IndataValue)
        Assert.Equal(&H4000US, BigConfig_GSM_2600.ConfigList(82).IndataValue)
    End Sub

    <Fact>
    Public Sub EventLogIsReadNewestFirstAndClearedWhileMonitoring()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_1000 + 控制器密码, 318)
        ' Two records of 21 words: a manual start (kind 0, code 0), then an emergency-stop shutdown
        ' (kind 1, code 1) on 2024-05-06 07:08:09 with mains UAB 230; pointer 0.
        Poke(EventAddr, 2, 0, &H0, &H1805, &H607, &H809)
        ' EventAddr holds the count 2 and the pointer 0. The first record starts at +2, so the
        ' second starts at +2 + 21 = +23.
        Poke(EventAddr + 23, &H101, &H1805, &H607, &H809, 230)
        ' While a monitor screen is open the live-data step hands each command on.
        Common.ComCmd.ReadMonitorData = True
        Try
            Common.ComCmd.ReadEventLog = True
            Assert.Equal({"Event log read!"}, Cycle(contr, Function() Not Common.ComCmd.ReadEventLog))
            ' The record written second is listed first.
            Assert.Equal({"Emergency Stop", "Manual Start"}, EventRecord.Select(Function(r) r.EventItem))
            Assert.Equal("2024-05-06", EventRecord(0).EventDate)
            Assert.Equal("07:08:09", EventRecord(0).EventTime)
            Assert.Equal("230", EventRecord(0).市电UAB)
            Common.ComCmd.ClrEventLog = True
            ' Clearing is also handed on while ReadMonitorData is set.
            Assert.Equal({"Event log cleared!"}, Cycle(contr, Function() Not Common.ComCmd.ClrEventLog))
        Finally
            ' Monitor flag reset in Finally so later tests are not routed through the live-data
            ' step.
            Common.ComCmd.ReadMonitorData = False
        End Try
        ' After the clear, a further read still succeeds and yields no records.
        Assert.True(ReadMoreEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackWithItsSiteTextAndOtherNamesAreRefused()
        Dim contr = NewController()
        ' The .hgm extension is accepted by SaveFile. The same path with .txt is refused, and
        ' LoadFile fails on a file that does not exist.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p014.hgm")
        BigConfig_2500.ConfigList(3).IndataValue = 95
        GSM.WriteValueDes("Yard 3", 40)
        Assert.True(contr.SaveFile(file))
        ' A fresh controller empties the site text, so the "Yard 3" seen after loading can only
        ' come from the file.
        contr = NewController()
        Assert.Equal("", Config_string.GSM站点信息)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(95US, BigConfig_2500.ConfigList(3).IndataValue)
        Assert.Equal("Yard 3", Config_string.GSM站点信息)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub MonitorScreenShowsTheLiveValuesAndFollowsThem()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(50, 58)
        Poke(3, 2301)
        ' Register 50 holds 58 on the line, and the local copy is zeroed so the next pass reads it
        ' again.
        RealTimeData(50) = 0    ' the version word is read again on the next pass
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Monitor").Nodes("GenStatus")))
            Dim Screen = Assert.IsType(Of Frm_GenStatus_6100N_4G)(Common.fr)
            Dim Grid = Screen.Controls.OfType(Of DataGridView).Single()
            ' Runs the cycle until register 3's value reaches RealTimeData(3). No message box is
            ' shown on the way.
            Assert.Empty(Cycle(contr, Function() RealTimeData(3) = 2301))
            Screen.ShowValues()
            ' Row 3, column 1 of the grid shows live register 3.
            Assert.Equal(2301, CInt(Grid.Rows(3).Cells(1).Value))
            Poke(3, 2400)
            Cycle(contr, Function() RealTimeData(3) = 2400)
            Screen.ShowValues()
            Assert.Equal(2400, CInt(Grid.Rows(3).Cells(1).Value))
            Screen.Close()
        End Using
        ' Closing the monitor screen clears ReadMonitorData.
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub
End Class
