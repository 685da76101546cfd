Imports HGM9500N

''' <summary>The HGM9510N/HV and HGM9520N/HV controller as FrmMain creates it.</summary>
Public Class Part_018_Tests

    ''' <summary>
    ''' Each test calls this first, so the shared UI pieces and the English language are set again
    ''' before the controller is built. The default name gives the HGM9520N/HV. Passing another name
    ''' changes Common.ContrConfigName, as the tree test checks.
    ''' </summary>
    Private Shared Function NewController(Optional ByVal Name As String = "HGM9520N/HV") As HGM9500N.HGM9500N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.ProgressBarFont = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Return New HGM9500N.HGM9500N(Name, True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box (and the password dialog) it shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' WorkNum is reset to 1 before the steps, and Done is tested only after each Main_Cycle,
        ' so Done = True runs exactly one step. If Done never holds, the loop stops after 20 steps
        ' and the caller's assertions decide. InPW is passed so the password dialog is closed too,
        ' and its name appears in the returned list.
        Return Line.Closing(Sub()
                                WorkNum = 1
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub, GetType(InPW))
    End Function

    ''' <summary>
    ''' Writes each value with Modbus function 6 (write single register) to consecutive addresses,
    ''' one request per word. So Poke(a, 0, 3, 0) sets a, a+1 and a+2, and each request must
    ''' succeed.
    ''' </summary>
    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            Assert.True(ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    ''' <summary>
    ''' Reads one register with function 3 and returns the first word of Define_9500N.InData, where
    ''' the reply lands.
    ''' </summary>
    Private Shared Function Peek(ByVal Addr As Integer) As UShort
        Assert.True(ReadWriteData(1, 3, CUShort(Addr), 1))
        Return Define_9500N.InData(0)
    End Function

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Only the two top nodes are checked here; the walk below covers every node under them.
        Assert.Equal({"Configuration", "Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Dim opened As New Dictionary(Of String, Type)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Each node opens its screen into Common.fr. The opened dictionary is keyed by node
            ' name, so a name seen twice keeps the type of the later form.
            For Each n As TreeNode In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
                opened(n.Name) = Common.fr.GetType()
            Next
            ' Only the last screen opened is closed here.
            Common.fr.Close()
        End Using
        Assert.Equal(GetType(Frm_GenStatus), opened("GenStatus"))
        Assert.Equal(GetType(Frm_THD), opened("THD"))
        Assert.Equal(GetType(Frm_PressureSensorECU), opened("PressureSensorECU"))
        Assert.Equal(GetType(Frm_Module), opened("Module"))
        ' The HGM9510N/HV has no mains, so no mains page.
        contr = NewController("HGM9510N/HV")
        contr.LoadTree(tv)
        Assert.Empty(tv.Nodes.Find("Mains", True))
        Assert.Equal("HGM9510N/HV", Common.ContrConfigName)
    End Sub

    ''' <summary>
    ''' Depth-first walk: each node is yielded before its children, so a parent always comes before
    ''' its subtree.
    ''' </summary>
    Private Shared Iterator Function AllNodes(ByVal Nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In Nodes
            Yield n
            For Each c In AllNodes(n.Nodes)
                Yield c
            Next
        Next
    End Function

    <Fact>
    Public Sub ReadConfigTakesTheBlocksTheVersionHas()
        Line.UseStandIn()
        Dim contr = NewController()
        ' 59 goes into the version register (read back as RealTimeData(169)), below both the 60
        ' and 66 thresholds noted in the assertions. The charger register is given 1, so a read
        ' that took that block would show it.
        Poke(Addr_Monitor + 169, 59)
        Poke(Addr_Config_Mains + 1, 400)
        Poke(8600 + 34, 1)
        Poke(5300, 77)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Raising RConfig starts the read; the cycle clears it when done, which ends the loop.
        Common.ComCmd.RConfig = True
        Dim Shown = Cycle(contr, Function() Not Common.ComCmd.RConfig)
        Assert.Equal({"Read configuration completed!"}, Shown)
        ' The 400 poked at mains offset 1 reaches the block, and the 59 reaches the live copy of
        ' the version.
        Assert.Equal(400US, BigConfig_Mains.ConfigList(1).IndataValue)
        Assert.Equal(59US, RealTimeData(169))
        ' Below version 60 there is no AIN23 module, below 66 no charger: their defaults stay.
        Assert.Equal(InitValue_Config_EXPAIN23_1(0), BigConfig_EXPAIN23_1.ConfigList(0).IndataValue)
        Assert.Equal(InitValue_Config_8600(34), BigConfig_8600.ConfigList(34).IndataValue)
        ' The tree greys the pages of the blocks the controller does not have.
        Assert.Equal(SystemColors.GrayText, tv.Nodes.Find("AIN23_1", True)(0).ForeColor)
        Assert.Equal(SystemColors.WindowText, tv.Nodes.Find("AIN8", True)(0).ForeColor)
        ' The version register is set back to 0 for the tests that follow.
        Poke(Addr_Monitor + 169, 0)
    End Sub

    <Fact>
    Public Sub WriteConfigWritesOnlyChangedRegistersAfterThePassword()
        Line.UseStandIn()
        Dim contr = NewController()
        ' 66 enables the charger block, and the module's password register holds 318.
        Poke(Addr_Monitor + 169, 66)
        Poke(Addr_Config_Module + 3, 318)
        Poke(Addr_Config_Timer + 2, 9)
        ' The local version copy is zeroed while the device holds 66; the assertion on 8600+34
        ' shows the charger register is still written.
        RealTimeData(169) = 0
        ' Timer offset 2 equals the device's 9, so it is unchanged. Offset 3 at 42 differs and is
        ' the change to be written.
        BigConfig_Timer.ConfigList(2).IndataValue = 9
        BigConfig_Timer.ConfigList(3).IndataValue = 42
        BigConfig_8600.ConfigList(34).IndataValue = 1
        Try
            ' A password the program does not hold asks for it; cancelling writes nothing.
            Define_9500N.InputPassword = -1
            Common.ComCmd.WConfig = True
            Dim Shown = Cycle(contr, Function() Not Common.ComCmd.WConfig)
            ' Only the password dialog is shown and closed, so no completion message follows and
            ' timer offset 3 keeps its old value.
            Assert.Equal({"InPW"}, Shown)
            Assert.NotEqual(42US, Peek(Addr_Config_Timer + 3))
            ' With the password known every changed register goes, and the charger block (66 on).
            Define_9500N.InputPassword = 318
            Common.ComCmd.WConfig = True
            Shown = Cycle(contr, Function() Not Common.ComCmd.WConfig)
            Assert.Equal({"Write configuration completed!"}, Shown)
            Assert.Equal(42US, Peek(Addr_Config_Timer + 3))
            Assert.Equal(1US, Peek(8600 + 34))
        Finally
            ' Registers are reset in Finally, so a failed assertion still leaves them at 0 for
            ' later tests.
            Poke(Addr_Config_Timer + 3, 0)
            Poke(8600 + 34, 0)
            Poke(Addr_Monitor + 169, 0)
        End Try
    End Sub

    <Fact>
    Public Sub CalibrationWriteSkipsFFFFWords()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_Module + 3, 318)
        ' The program's password matches the device's 318, so no dialog is expected and the
        ' returned list is not checked.
        Define_9500N.InputPassword = 318
        ' Device words 0, 3, 0 and buffer 5, &HFFFF, 7 give 5, 3, 7: the middle word is not sent,
        ' so the 3 stays.
        Poke(Addr_Adjust_9000, 0, 3, 0)
        JZDataBuf = {5, &HFFFF, 7}
        ' WriteJZData holds the start address, and the cycle sets it back to 0 when the write is
        ' done.
        Common.ComCmd.WriteJZData = Addr_Adjust_9000
        Cycle(contr, Function() Common.ComCmd.WriteJZData = 0)
        Assert.Equal({5US, 3US, 7US}, {Peek(Addr_Adjust_9000), Peek(Addr_Adjust_9000 + 1), Peek(Addr_Adjust_9000 + 2)})
        Poke(Addr_Adjust_9000, 0, 0, 0)
    End Sub

    <Fact>
    Public Sub TheFirstAlarmBitFoundSetsTheAlarm()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.ComCmd.ReadUnicode = False
        Try
            ' Shutdown (bit 1) wins over trip (bit 3); bit 2 (indication) is checked after bit 7.
            For Each c In {({&HAUS}, Common._AlarmType.ShutDuanAlarm), ({&H84US}, Common._AlarmType.McbNoCloseAlarm), ({&H4US}, Common._AlarmType.HelpAlarm), ({0US}, Common._AlarmType.NoAlarm)}
                Poke(0, c.Item1(0))
                Cycle(contr, Function() True)
                Assert.Equal(c.Item2, Common.AlarmType)
            Next
        Finally
            Poke(0, 0)
        End Try
    End Sub

    <Fact>
    Public Sub SaveFileThenLoadFileGivesTheSameConfiguration()
        Dim contr = NewController()
        Common.fr = New Form
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "part018.hgm")
        ' Values in two blocks and in the PLC tables are set, so each part of the file is checked
        ' after loading.
        BigConfig_Sync.ConfigList(169).IndataValue = 1234
        BigConfig_EXPAIN24_2.ConfigList(0).IndataValue = 77
        PLC_Count = 2
        PLC_Logic_Data(1, 15) = 9
        PLC_Timer_Data(3) = 4
        ' A name not ending in .hgm is refused, and SaveFile returns False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.True(contr.SaveFile(file))
        ' A new controller resets PLC_Count to 0, and the logic cell is zeroed by hand, so the
        ' values seen after LoadFile must come from the file.
        contr = NewController()
        PLC_Logic_Data(1, 15) = 0
        Assert.Equal(0, PLC_Count)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(1234US, BigConfig_Sync.ConfigList(169).IndataValue)
        Assert.Equal(77US, BigConfig_EXPAIN24_2.ConfigList(0).IndataValue)
        Assert.Equal(2, PLC_Count)
        Assert.Equal(9, PLC_Logic_Data(1, 15))
        Assert.Equal(4, PLC_Timer_Data(3))
        ' A file that is not the program's XML loads nothing.
        IO.File.WriteAllText(file, "Ver 1.0")
        Assert.False(contr.LoadFile(file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub GenStatusShowsTheLiveEngineSpeedAndFollowsIt()
        Line.UseStandIn()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Try
            ' 15 goes into the version register for this screen and is cleared again in Finally.
            Poke(Addr_Monitor + 169, 15)
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                ' The MDI parent is shown so the child screen runs and can update while DoEvents
                ' pumps messages.
                mdi.Show()
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("GenStatus", True)(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                For Each speed As UShort In {1500US, 1800US}
                    ' Register 212 is poked, and the cycle runs until the value appears at
                    ' RealTimeData(92). The label should then follow, for example 1500 shows as
                    ' "1500r/min".
                    Poke(212, speed)
                    Cycle(contr, Function() RealTimeData(92) = speed)
                    ' Messages are pumped for up to 3 seconds so the screen can update the label.
                    ' Using two speeds shows that it follows a change, not only the first value.
                    Dim until = Now.AddSeconds(3)
                    Do Until screen.Label9.Text = speed & "r/min" OrElse Now > until
                        Application.DoEvents()
                    Loop
                    Assert.Equal(speed & "r/min", screen.Label9.Text)
                Next
                screen.Close()
            End Using
        Finally
            Poke(212, 0)
            Poke(Addr_Monitor + 169, 0)
            RealTimeData(169) = 0
        End Try
    End Sub

    <Fact>
    Public Sub ALineThatDropsFailsTheStepAndTheCycleGoesOn()
        ' A serial line of its own, whose far end then goes away as when the stand-in stops.
        Dim link = IO.Path.Combine(IO.Path.GetTempPath(), "part018-line")
        ' Old links from an earlier run are removed, so the wait below sees only the new ones.
        IO.File.Delete(link)
        IO.File.Delete(link & "-far")
        ' socat makes two linked pseudo-terminals, reachable at link and link-far; the wait gives
        ' it up to 5 seconds to create them.
        Dim socat = Process.Start(New ProcessStartInfo("socat", "pty,rawer,link=" & link & " pty,rawer,link=" & link & "-far") With {.UseShellExecute = False})
        Dim until = Now.AddSeconds(5)
        Do Until IO.File.Exists(link & "-far") OrElse Now > until
            Threading.Thread.Sleep(10)
        Loop
        ' The current port is kept and put back in Finally.
        Dim standIn = Common.COM
        Common.COM = New IO.Ports.SerialPort(link, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One)
        Try
            Common.COM.Open()
            Common.ComStyle = Common._ComType.COM
            Common.Com_Err = False
            ' Killing socat after the port is open removes the far end, so the next exchange on
            ' the line fails.
            socat.Kill()
            socat.WaitForExit()
            Dim contr = NewController()
            Common.ComCmd.ReadUnicode = False
            ' One step is enough: the failed exchange sets ComData_Err.
            Cycle(contr, Function() True)
            Assert.True(Common.ComData_Err)
        Finally
            Common.COM.Dispose()
            Common.COM = standIn
            ' socat is killed here as well in case an assertion failed before the kill above.
            If Not socat.HasExited Then socat.Kill()
            IO.File.Delete(link)
            IO.File.Delete(link & "-far")
        End Try
    End Sub

    <Fact>
    Public Sub AReadWithTooManyLogicRowsKeepsTheRowsHeld()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.fr = New Form
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "part018-plc.hgm")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        PLC_Count = 2
        Poke(Addr_Monitor + 169, 59)
        ' 700 is put at the PLC read address, more logic rows than the read takes, with the
        ' version register at 59.
        Poke(PLC_Addr_ReadDataV18, 700)
        Try
            Common.ComCmd.RConfig = True
            Dim Shown = Cycle(contr, Function() Not Common.ComCmd.RConfig)
            ' Exactly one message is shown, ending in "[PLC]", and the read still finishes.
            Assert.Single(Shown)
            Assert.EndsWith("[PLC]", Shown(0))
            ' The configuration held, with its two logic rows, can still be saved.
            Assert.Equal(2, PLC_Count)
            Assert.True(contr.SaveFile(file))
        Finally
            Poke(PLC_Addr_ReadDataV18, 0)
            Poke(Addr_Monitor + 169, 0)
            IO.File.Delete(file)
        End Try
    End Sub
End Class
