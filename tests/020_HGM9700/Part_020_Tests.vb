Imports System.IO
Imports HGM9700

''' <summary>The HGM9700 controller as FrmMain creates it.</summary>
Public Class Part_020_Tests

    ''' <summary>
    ''' Sets the UI pieces, English and a clear CancelFlag before building a new HGM9700 controller,
    ''' so each test starts from the same shared state.
    ''' </summary>
    Private Shared Function NewController() As HGM9700.HGM9700
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.ProgressBarFont = New ToolStripProgressBar With {.Maximum = 100}
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Common.CancelFlag = False
        Return New HGM9700.HGM9700("HGM9700", True)
    End Function

    ''' <summary>Runs Work, closing each message box and dialog it shows; returns their texts or names.</summary>
    Private Shared Function Closing(ByVal Work As Action) As List(Of String)
        ' Besides message boxes, the password dialog and the Frm_Data window are closed too. They
        ' appear in the list by type name, as "InPW" and "Frm_Data".
        Return Line.Closing(Work, GetType(InPW), GetType(Frm_Data))
    End Function

    ''' <summary>The communication cycle as FrmMain's timer runs it, until Done holds (at most 20 steps).</summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' WorkNum is reset before the steps, and Done is tested after each Main_Cycle. So Done =
        ' True runs one step, and at most 20 steps run otherwise.
        Return Closing(Sub()
                           WorkNum = 1
                           For i As Integer = 1 To 20
                               contr.Main_Cycle()
                               If Done() Then Exit For
                           Next
                       End Sub)
    End Function

    ''' <summary>
    ''' One function 6 request per word, to consecutive addresses; each request must succeed.
    ''' </summary>
    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            Assert.True(ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    ''' <summary>
    ''' Function 3 reads one register, and the value is taken from Define_9700.InData(0).
    ''' </summary>
    Private Shared Function Peek(ByVal Addr As Integer) As UShort
        Assert.True(ReadWriteData(1, 3, CUShort(Addr), 1))
        Return Define_9700.InData(0)
    End Function

    ''' <summary>
    ''' Pre-order walk over the tree, yielding each parent before its children.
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
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The three top nodes in English, in this order.
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Dim opened As New Dictionary(Of String, Form)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' The MDI parent is shown so the child screens are created as its children.
            mdi.Show()
            For Each n As TreeNode In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                ' A sensor page's title adds its parent node's text in brackets, for example
                ' "text(parent)"; other titles equal the node text.
                Assert.Equal(n.Text & If(n.Name.Contains("_Sensor"), "(" & n.Parent.Text & ")", ""), Common.fr.Text)
                ' Screens are kept by node name, so their types and fields can be checked after
                ' the walk.
                opened(n.Name) = Common.fr
            Next
            Common.fr.Close()
        End Using
        Assert.IsType(Of Frm_EXPInput1_8)(opened("ExpInput1-8"))
        Assert.IsType(Of Frm_AIN8_Monitor)(opened("AIN8_Monitor"))
        ' The output delay screen shows the output number 4, and the paired relay page for outputs
        ' 3 and 4 gets baseIndex 2.
        Assert.Equal("4", CType(opened("Output4"), Frm_Out_Delay_User).Label16.Text)
        Assert.Equal(2, CType(opened("Output3_4"), Frm_Out_Relay_Com).baseIndex)
        ' The AIN24 sensors of both modules share numbers: the module comes from SensorType.
        Assert.Equal(_SensorType.EXPAIN24_2, SensorType)
        ' No read flag is left raised after the walk.
        Assert.False(Common.ComCmd.ReadMonitorData Or ComCmd_Loc.ReadAIN8Config)
    End Sub

    <Fact>
    Public Sub TreeInBothChinesesHasTheEnglishKeysWithTheirOwnTexts()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The node keys are taken from the English tree, and both Chinese trees must have the same
        ' keys in the same order.
        Dim keys = AllNodes(tv.Nodes).Select(Function(n) n.Name).ToList()
        For Each lang In {Common._Language.简体中文, Common._Language.繁体中文}
            Common.Language = lang
            contr.LoadTree(tv)
            Assert.Equal(keys, AllNodes(tv.Nodes).Select(Function(n) n.Name))
            Assert.Equal(If(lang = Common._Language.简体中文, "模块配置", "模塊配置"), tv.Nodes(0).Text)
        Next
        ' English is set back for the tests that follow.
        Common.Language = Common._Language.英文
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheBlocksAndWriteAsksThePasswordFirst()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Values in the mains, EXPAIN8 and timer blocks, and 318 in the password register, give
        ' the read something to find.
        Poke(Addr_Config_Mains + 1, 400)
        Poke(Addr_Config_EXPAIN8 + 393, 7)
        Poke(Addr_Config_Module + 3, 318)
        Poke(Addr_Config_Timer + 3, 0)
        Common.ComCmd.RConfig = True
        Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
        Assert.Equal(400US, BigConfig_Mains.ConfigList(1).IndataValue)
        Assert.Equal(7US, BigConfig_EXPAIN8.ConfigList(393).IndataValue)
        ' Timer offset 3 now differs from the 0 just read, so it is the change to write. The
        ' password field differs too, but IFWriteContrPassword is False.
        BigConfig_Timer.ConfigList(3).IndataValue = 42
        BigConfig_Module.ConfigList(3).IndataValue = 1234
        IFWriteContrPassword = False
        Try
            ' A password the program does not hold asks for it; cancelling writes nothing.
            Define_9700.InputPassword = -1
            Common.ComCmd.WConfig = True
            Assert.Equal({"InPW"}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
            ' After cancelling, the device's timer register still holds 0.
            Assert.Equal(0US, Peek(Addr_Config_Timer + 3))
            ' With it every changed register goes, but the password only when asked for.
            Define_9700.InputPassword = 318
            Common.ComCmd.WConfig = True
            Assert.Equal({"Write configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
            Assert.Equal(42US, Peek(Addr_Config_Timer + 3))
            ' The password register keeps 318 even though the block holds 1234, since the password
            ' is only written when asked for.
            Assert.Equal(318US, Peek(Addr_Config_Module + 3))
        Finally
            Poke(Addr_Config_Timer + 3, 0)
            Poke(Addr_Config_Mains + 1, 0)
            Poke(Addr_Config_EXPAIN8 + 393, 0)
            Poke(Addr_Config_Module + 3, 0)
        End Try
    End Sub

    <Fact>
    Public Sub MonitorCycleReadsAlarmsAndLiveDataAndCalibrationSkipsFFFF()
        Line.UseStandIn()
        Dim contr = NewController()
        ' &H8 is bit 3, reported as a fault, and the value at monitor offset 93 reaches
        ' RealTimeData(93) in the same step.
        Poke(0, &H8)
        Poke(Addr_Monitor + 93, 245)
        ' The monitor read flag is raised for a single step and lowered straight after.
        Common.ComCmd.ReadMonitorData = True
        Cycle(contr, Function() True)
        Common.ComCmd.ReadMonitorData = False
        Assert.Equal(Common._AlarmType.故障, Common.AlarmType)
        Assert.Equal(245US, RealTimeData(93))
        Poke(0, 0)
        Poke(Addr_Monitor + 93, 0)
        ' Calibration words: &HFFFF leaves its register as it was.
        Poke(Addr_Adjust_9000 + 35, 5, 6, 7)
        Define_9700.InputPassword = 0
        JZDataBuf = New Long() {1, &HFFFF, 3}
        ' The start address goes in WriteJZData, and the cycle clears it to 0 when the write ends.
        Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 35
        Cycle(contr, Function() Common.ComCmd.WriteJZData = 0)
        Assert.Equal({1US, 6US, 3US}, {Peek(Addr_Adjust_9000 + 35), Peek(Addr_Adjust_9000 + 36), Peek(Addr_Adjust_9000 + 37)})
        Poke(Addr_Adjust_9000 + 35, 0, 0, 0)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackWithThePlcAndBadFilesAreRefused()
        Dim contr = NewController()
        Using f As New Form
            Common.fr = f
            Dim file = Path.Combine(Path.GetTempPath(), "p020.hgm")
            ' A high offset in the second AIN24 block and the PLC tables are set, then zeroed, so
            ' the load must bring them back.
            BigConfig_EXPAIN24_2.ConfigList(517).IndataValue = 4321
            PLC_Count = 2
            PLC_Logic_Data(1, 15) = 99
            PLC_Timer_Data(39) = 5
            IFWriteContrPassword = True
            Assert.True(contr.SaveFile(file))
            BigConfig_EXPAIN24_2.ConfigList(517).IndataValue = 0
            PLC_Logic_Data(1, 15) = 0
            PLC_Timer_Data(39) = 0
            IFWriteContrPassword = False
            Assert.True(contr.LoadFile(file))
            Assert.Equal(4321US, BigConfig_EXPAIN24_2.ConfigList(517).IndataValue)
            Assert.Equal({2, 99, 5}, {PLC_Count, CInt(PLC_Logic_Data(1, 15)), CInt(PLC_Timer_Data(39))})
            Assert.True(IFWriteContrPassword)
            Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
            ' A PLC amount past the logic table refuses the file.
            IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<Amount Value=""2""", "<Amount Value=""691"""))
            Assert.False(contr.LoadFile(file))
            ' Shared PLC and password state is reset for later tests.
            IFWriteContrPassword = False
            PLC_Count = 0
        End Using
    End Sub

    <Fact>
    Public Sub EventLogListsTheEventsAndOpensTheSnapshotsOfOne()
        Line.UseStandIn()
        Dim contr = NewController()
        ' One record: snapshot 1 written, an alarm (type 2, item 3) on 24-01-02 09:30:00.
        Poke(30000, 1, 0)
        Poke(30002, 1, 0, &H203, &H1801, &H209, &H1E00)
        ' Row 49 starts at 30008 + 1470; its first word, 2305, is shown unscaled as "2305".
        Poke(30008 + 49 * 30, 2305)
        Try
            Using frm As New Frm_Event
                frm.Show()
                Common.ComCmd.ReadMoreEventLog_Big = True
                ' The big read ends with a completion message and fills EventRecord, with item 3
                ' named from AlarmStr_E.
                Assert.Equal({"Read event log complete!"}, Cycle(contr, Function() Not Common.ComCmd.ReadMoreEventLog_Big))
                Assert.Equal({"2024-01-02", "09:30:00", AlarmStr_E(3)}, {EventRecord(0).EventDate, EventRecord(0).EventTime, EventRecord(0).EventItem})
                ' The small read takes its start address from the record and opens Frm_Data, which
                ' Closing records by name.
                MoreEventRecord_SmallAddr = EventRecord(0).MoreEvent_SmallAddr
                Common.ComCmd.ReadMoreEventLog_Small = True
                Assert.Equal({"Frm_Data"}, Cycle(contr, Function() Not Common.ComCmd.ReadMoreEventLog_Small))
                ' Snapshots fill from row 49 up as far as the write index reaches.
                Assert.Equal({"-", "2305"}, {MoreEventRecord(48).市电UA, MoreEventRecord(49).市电UA})
                frm.Close()
            End Using
        Finally
            ' Eight words from 30000 and the snapshot row are cleared again.
            Poke(30000, 0, 0, 0, 0, 0, 0, 0, 0)
            Poke(30008 + 49 * 30, 0)
        End Try
    End Sub

    <Fact>
    Public Sub ExpansionInputScreenStoresItsInputsAndRefusesAFunctionTwice()
        NewController()
        ReadValueFlag = False
        ' Each input's function sits 15 offsets after the previous one, starting at offset 2:
        ' input 2 at 17, and input 10 at 2 + 9 × 15 = 137, written here as 122 + 15.
        BigConfig_EXPInput.ConfigList(17).IndataValue = 3
        BigConfig_EXPInput.ConfigList(6).IndataValue = 35
        BigConfig_EXPInput.ConfigList(122 + 15).IndataValue = 7
        Using frm As New Frm_EXPInput1_8
            frm.Show()
            ' The loaded screen shows input 2's stored 3.
            Assert.Equal(3, frm.cboInput_2.SelectedIndex)
            frm.cboInput_1.SelectedIndex = 5
            ' A function another input already has (input 1's here, input 10's in the table) is undone.
            Assert.Equal(2, Closing(Sub()
                                        frm.cboInput_3.SelectedIndex = 5
                                        frm.cboInput_4.SelectedIndex = 7
                                    End Sub).Count)
            Assert.Equal({0, 0}, {frm.cboInput_3.SelectedIndex, frm.cboInput_4.SelectedIndex})
            ' Disabling and enabling the screen comes before the checks that the boxes were
            ' stored: input 1's 5 lands at offset 2, and offset 6 keeps its 35.
            frm.Enabled = False
            frm.Enabled = True
            Assert.Equal(5US, BigConfig_EXPInput.ConfigList(2).IndataValue)
            Assert.Equal(35US, BigConfig_EXPInput.ConfigList(6).IndataValue)
            frm.Close()
        End Using
        ' The block is set back to its initial values for later tests.
        BigConfig_EXPInput.InitValue()
    End Sub

    <Fact>
    Public Sub CalibrationFactorIsQueuedOnlyWithinThirtyPercent()
        NewController()
        Common.Com_Err = False
        Common.ComData_Err = False
        ' RealTimeData(6) = 2200 shows as "220.0", and the stored factor for that channel is
        ' 10000.
        RealTimeData(6) = 2200
        RealTimeData(7) = 0
        JZSJData(7) = 10000
        Using frm As New Frm_Calibrate_VoltCurrent
            frm.Show()
            Dim until = Now.AddSeconds(3)
            ' Messages are pumped for up to 3 seconds until the value label shows 220.0.
            Do Until frm.Label2.Text = "220.0" OrElse Now > until
                Application.DoEvents()
            Loop
            ' 230 against the shown 220.0 is within 30%: 10000 × 230 / 220 ≈ 10454.5, which the
            ' assertion expects queued as 10455 for Addr_Adjust_9000 + 7.
            frm.NumericUpDown1.Value = 230
            frm.Button1.PerformClick()
            Assert.Equal(CUInt(Addr_Adjust_9000 + 7), Common.ComCmd.WriteJZData)
            Assert.Equal(10455L, JZDataBuf(0))
            Common.ComCmd.WriteJZData = 0
            ' 400 against 220.0 is about 82% high, past the 30% limit, so a message is shown and
            ' nothing is queued.
            frm.NumericUpDown1.Value = 400
            Assert.Equal({"The error is too big so it can not write!"}, Closing(Sub() frm.Button1.PerformClick()))
            Assert.Equal(0UI, Common.ComCmd.WriteJZData)
            frm.Close()
        End Using
        ' The calibration read flag is cleared for the next test.
        Common.ComCmd.ReadJZData = False
    End Sub

    <Fact>
    Public Sub CalibrationRowsAreCaptionedInTheOrderTheValuesAreRead()
        Dim contr = NewController()
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' A bare node named DataAdjust is enough to open the calibration screen.
            contr.TreeViewEvents(New TreeViewEventArgs(New TreeNode With {.Name = "DataAdjust"}))
            Dim frm = CType(Common.fr, Frm_Calibrate_VoltCurrent)
            ' The value labels of MainVolt(0..5), GenVolt(0..5), Current(0..3); each row's caption is left of its value.
            Dim values = {frm.Label2, frm.Label3, frm.Label5, frm.Label33, frm.Label35, frm.Label39, frm.Label11, frm.Label9,
                          frm.Label7, frm.Label41, frm.Label43, frm.Label50, frm.Label17, frm.Label15, frm.Label13, frm.Label63}
            ' Each caption is the one control in the same parent with the same Top whose right
            ' edge is at or before the value's left; Single fails if there is none or more than
            ' one.
            Assert.Equal({"U1", "U2", "U3", "U12", "U23", "U31", "U1", "U2", "U3", "U12", "U23", "U31", "I1", "I2", "I3", "In"},
                         values.Select(Function(v) v.Parent.Controls.Cast(Of Control).Single(Function(c) c.Top = v.Top AndAlso c.Right <= v.Left).Text))
            frm.Close()
        End Using
        Common.ComCmd.ReadJZData = False
    End Sub
End Class
