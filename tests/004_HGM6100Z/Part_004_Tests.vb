Imports HGM6100Z

''' <summary>The HGM6110Z/6120Z controller as FrmMain creates it.</summary>
Public Class Part_004_Tests

    <Fact>
    Public Sub TreeInEachLanguageAndItsNodesOpenTheirScreens()
        ' A fresh controller built with the same arguments FrmMain uses, then loaded three times
        ' into one TreeView. Each LoadTree rebuilds node 0's text in whichever language
        ' Common.Language holds at that moment.
        Dim contr As New HGM6100Z.HGM6100Z("HGM6110Z", True)
        Dim tv As New TreeView
        Common.Language = Common._Language.英文
        contr.LoadTree(tv)
        Assert.Equal("Module", tv.Nodes(0).Text)
        Common.Language = Common._Language.繁体中文
        contr.LoadTree(tv)
        Assert.Equal("模塊配置", tv.Nodes(0).Text)
        Common.Language = Common._Language.简体中文
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Every child of the second top-level node is opened in turn. Each one must produce a
            ' screen parented to the MDI form and titled exactly like its node.
            For Each n As TreeNode In tv.Nodes(1).Nodes
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' The last screen is closed and Common.fr is replaced with a plain Form, so later code
            ' that reaches Common.fr does not find a closed screen.
            Common.fr.Close()
            Common.fr = New Form
        End Using
        ' Building the controller records its name in Common.ContrConfigName.
        Assert.Equal("HGM6110Z", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub WriteConfigSkipsThePasswordUnlessAskedAndReadsBack()
        Line.UseStandIn()
        Dim contr As New HGM6100Z.HGM6100Z("HGM6110Z", True)
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        ' ReadModValue fills ModValue from the controller first, so the Xor 1 edits below are sure
        ' to differ from what the controller holds.
        Assert.True(BigConfig_1000.ReadModValue())
        BigConfig_1000.ConfigList(5).IndataValue = CUShort(BigConfig_1000.ConfigList(5).ModValue Xor 1)
        Dim password = BigConfig_1000.ConfigList(73).ModValue
        ' The item 73 edit also differs from the controller, but with IFWriteContrPassword False
        ' it must not be written. The read-back below shows item 73's ModValue unchanged.
        BigConfig_1000.ConfigList(73).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        ' The value just written is kept so ReadConfig can be checked to bring the same value back
        ' into IndataValue.
        Assert.True(BigConfig_1000.WriteConfig(0, 10))
        Dim written = BigConfig_1000.ConfigList(5).IndataValue
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(written, BigConfig_1000.ConfigList(5).IndataValue)
        Assert.Equal(password, BigConfig_1000.ConfigList(73).ModValue)
    End Sub

    Private Shared Function NewController() As HGM6100Z.HGM6100Z
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        Return New HGM6100Z.HGM6100Z("HGM6110Z", True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box it shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' WorkNum is set to 1 before the steps, so every run starts from the same WorkNum whatever
        ' an earlier test left. Line.Closing collects and closes the message boxes the steps
        ' raise.
        Return Line.Closing(Sub()
                                WorkNum = 1
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            ' ReadWriteData with code 6 writes a single register, one address per value, so
            ' Poke(5, a, b) fills registers 5 and 6.
            Assert.True(ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    ''' <summary>Opens the tree node Key under Parent as FrmMain does and returns its screen.</summary>
    Private Shared Function Open(ByVal contr As Common, ByVal Parent As String, ByVal Key As String) As Form
        Dim tv As New TreeView
        contr.LoadTree(tv)
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(Parent).Nodes(Key)))
        Return Common.fr
    End Function

    <Fact>
    Public Sub MonitorScreenFollowsTheLiveDataAndAFailedExchangeDropsTheCommands()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(0, 230)
        ' Code 5 with &HFF00 switches coil 2 on, the Modbus encoding for ON. The first cycle below
        ' then reports AlarmType 报警停机; the Finally switches it off again with 0.
        Assert.True(ReadWriteData(1, 5, 2, &HFF00))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            Try
                ' Opening a Monitor screen returns a form that holds exactly one grid; Single
                ' fails if there are none or several.
                Dim grid = Open(contr, "Monitor", "GenStatus").Controls.OfType(Of DataGridView).Single()
                Cycle(contr, Function() True)
                Assert.Equal(230US, RealTimeData(0))
                Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
                Poke(0, 231)
                Cycle(contr, Function() True)
                ' The screen's own timer shows the new value within a second.
                Dim until = Now.AddSeconds(3)
                ' The screen refreshes on its own timer, so the loop pumps messages until row 0
                ' shows the new value or three seconds pass.
                Do Until CStr(grid.Rows(0).Cells(1).Value) = "231" OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal("231", CStr(grid.Rows(0).Cells(1).Value))
                Common.fr.Close()
                ' With the line down the live-data read fails and the next step drops what was pending.
                Common.ComCmd.RConfig = True
                ' Com_Err makes the live-data exchange fail. The loop stops as soon as the pending
                ' RConfig has been cleared, so at most 20 steps run.
                Common.Com_Err = True
                Cycle(contr, Function() Not Common.ComCmd.RConfig)
                Assert.True(Common.ComData_Err)
                Assert.False(Common.ComCmd.RConfig)
            Finally
                Common.Com_Err = False
                ' Com_Err and coil 2 are reset even when an assertion fails, so later tests start
                ' with a working line and no alarm.
                ReadWriteData(1, 5, 2, 0)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheOpenScreenButNotTheModulePassword()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register 1073 lines up with item 73 of BigConfig_1000, 1106 with item 0 of
        ' BigConfig_1106, and 2003 with row 3 of the Config_2000 screen. The asserts below follow
        ' that address-equals-base-plus-index layout.
        Poke(1073, 999)
        Poke(1106, 12)
        Poke(2003, 45)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            Dim grid = Open(contr, "Config", "Config_2000").Controls.OfType(Of DataGridView).Single()
            Common.ComCmd.RConfig = True
            ' One RConfig request yields exactly one message box, and its text is returned by
            ' Cycle.
            Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.Equal("45", CStr(grid.Rows(3).Cells(1).Value))
            Common.fr.Close()
        End Using
        Assert.Equal(12US, BigConfig_1106.ConfigList(0).IndataValue)
        ' Item 73 keeps 318 although the controller holds 999, because a configuration read does
        ' not take the module password. Register 1073 is then set back to the 318 the other tests
        ' expect.
        Assert.Equal(318US, BigConfig_1000.ConfigList(73).IndataValue)
        Poke(1073, 318)
    End Sub

    <Fact>
    Public Sub EventLogIsReadInTheFirmwaresLayoutAndClearedFromItsScreen()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(1073, 318)
        ' Two records of 4 words: a manual stop, then an under-speed shutdown on 2024-05-06
        ' 07:08:09; as firmware 13 lays them out (21 words a record) the second one also has mains UAB 230.
        Poke(&H2710, 2, 0, &H1, &H1805, &H607, &H809, &H103, &H1805, &H607, &H809)
        ' The word at &H2710 is the record count. In the 21-word layout the second record starts
        ' at &H2710 + 2 + 21 = &H2710 + 23, while the 4-word layout reads it from &H2716, written
        ' above. Its fifth word is only read by the wider layout.
        Poke(&H2710 + 23, &H103, &H1805, &H607, &H809, 230)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            ' Shown, so that the screen's buttons can be clicked.
            mdi.Show()
            Dim screen = Assert.IsType(Of Frm_EventLog_6100Z)(Open(contr, "Monitor", "EventLog"))
            For Each Version As UShort In {12US, 13US}
                ' Register 50 selects the record layout, and one plain cycle lets the controller
                ' pick up the new number before Btn_Read is pressed.
                Poke(50, Version)
                Cycle(contr, Function() True)
                screen.Btn_Read.PerformClick()
                Assert.Equal({"Event log read!"}, Cycle(contr, Function() Not Common.ComCmd.ReadEventLog))
                ' The list shows the records in reverse order of storage, so the second record
                ' poked appears first and is EventRecord(0).
                Assert.Equal({"Under Speed", "Manual Stop"}, screen.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
                Assert.Equal("2024-05-06", EventRecord(0).EventDate)
                Assert.Equal("07:08:09", EventRecord(0).EventTime)
                Assert.Equal(If(Version = 13, "230", Nothing), EventRecord(0).市电UAB)
            Next
            screen.Btn_Clear.PerformClick()
            Assert.Equal({"Event log cleared!"}, Cycle(contr, Function() Not Common.ComCmd.ClrEventLog))
            Assert.Empty(screen.ListView1.Items)
            screen.Close()
        End Using
        ' After the clear, both words at &H2710 read back as 0, so the record count is gone.
        Assert.True(ReadWriteData(1, 3, &H2710, 2) AndAlso InData(0) = 0 AndAlso InData(1) = 0)
    End Sub

    <Fact>
    Public Sub ModulePasswordIsAskedForAndOnlyTheRightOneLetsTheCommandThrough()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(1073, 999)
        ' Register 2001 starts at 0 and &H2710 holds one record. These are the two values the
        ' refused write and the accepted clear are checked against.
        Poke(2001, 0)
        Poke(&H2710, 1)
        Try
            ' Refused: the dialog is closed and nothing is written.
            BigConfig_2000.ConfigList(1).IndataValue = 66
            Common.ComCmd.WConfig = True
            ' Line.Closing is told to close InPW dialogs too. The only window the refused write
            ' raises is the password dialog, and register 2001 stays 0.
            Assert.Equal({"InPW"}, Line.Closing(Sub() Cycle(contr, Function() Not Common.ComCmd.WConfig), GetType(InPW)))
            Assert.True(ReadWriteData(1, 3, 2001, 1) AndAlso InData(0) = 0)
            ' The module's password typed in: the event log is cleared.
            Using Answer As New Timer With {.Interval = 50}
                ' The timer answers every open InPW with 999, the value poked into register 1073,
                ' and presses OK. The clear then goes through and the record count drops from 1 to
                ' 0.
                AddHandler Answer.Tick, Sub()
                                            For Each f In Application.OpenForms.OfType(Of InPW).ToList()
                                                f.TextBox1.Text = "999"
                                                f.Btn_OK.PerformClick()
                                            Next
                                        End Sub
                Answer.Start()
                Common.ComCmd.ClrEventLog = True
                Assert.Equal({"Event log cleared!"}, Cycle(contr, Function() Not Common.ComCmd.ClrEventLog))
            End Using
            Assert.True(ReadWriteData(1, 3, &H2710, 1) AndAlso InData(0) = 0)
        Finally
            ' Register 1073 goes back to 318 even if an assertion fails, since other tests expect
            ' that password.
            Poke(1073, 318)
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New HGM6100Z.HGM6100Z("HGM6110Z", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p004.hgm")
        BigConfig_2000.ConfigList(3).IndataValue = 4321
        Assert.True(contr.SaveFile(file))
        BigConfig_2000.ConfigList(3).IndataValue = 0
        ' LoadFile brings back the 4321 saved before the item was zeroed.
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_2000.ConfigList(3).IndataValue)
        ' Only .hgm names are accepted: a .txt save is refused, and so is loading a file that does
        ' not exist.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
