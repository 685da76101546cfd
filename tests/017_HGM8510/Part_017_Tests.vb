Imports HGM8510

''' <summary>The HGM8510-M controller as FrmMain creates it.</summary>
Public Class Part_017_Tests

    ''' <summary>
    ''' Fills Common's shared members before building the controller, so every call overwrites
    ''' whatever an earlier test left there. A second call in the same test gives a new HGM8510 over
    ''' those same shared members.
    ''' </summary>
    Private Shared Function NewController() As HGM8510.HGM8510
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.ProgressBarFont = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Common.MainConnContrType = "HGM8510-M"
        ' Common.fr starts as a plain Form rather than Nothing, so checks on Common.fr never meet
        ' Nothing before a screen is opened.
        Common.fr = New Form
        Return New HGM8510.HGM8510("HGM8510-M", True)
    End Function

    ''' <summary>Runs the action and closes each modal box it shows (message boxes, or the forms whose type
    ''' is named); returns the last message's text. The reload flag is cleared first, as the cycle clears
    ''' it after a reload: Mono enables the screen again when the box closes.</summary>
    Private Shared Function Answered(ByVal action As Action, Optional ByVal boxType As String = "MessageBox") As String
        ' Stays Nothing when no matching form appears while the action runs, which is what the
        ' Assert.Null in ScreensWriteNothingBackAfterAReloadThatStopped relies on.
        Dim shown As String = Nothing
        ' The timer has a Tick event, so it is the Windows Forms timer. Its ticks arrive only
        ' while a message loop is pumping, as one does inside a modal box. Each tick, every 100
        ' ms, closes whatever matching forms are open at that moment.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Matches by a part of the type name, such as "MessageBox" or
                                   ' "Frm_curve". ToList copies the matches first, because closing
                                   ' a form removes it from OpenForms while the loop would still
                                   ' be walking it.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains(boxType)).ToList()
                                       Define_8510.ReadValueFlag = False
                                       ' Reads the non-public instance field msgbox_text by
                                       ' reflection. For a form without that field, ?. gives
                                       ' Nothing. Each closed box overwrites shown, so the text of
                                       ' the last box wins.
                                       shown = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
                                       f.Close()
                                   Next
                               End Sub
            ' Started before the action so that boxes the action opens get closed. The Using
            ' disposes the timer once the action returns, so later boxes stay open.
            t.Start()
            action()
        End Using
        Return shown
    End Function

    ''' <summary>Runs the communication cycle as FrmMain's timer does until the request is served; closes
    ''' the message box that ends it and returns that message's text.</summary>
    Private Shared Function CycleUntil(ByVal contr As Common, ByVal served As Func(Of Boolean), Optional ByVal FromStep As Integer = 1) As String
        ' Runs at most 20 passes of Main_Cycle inside Answered. If served never becomes True, the
        ' loop ends after pass 20 and the result is whatever message appeared, possibly Nothing.
        Return Answered(Sub()
                            ' WorkNum is the shared step index the cycle works from.
                            ' TheFirstReadAfterStepsRefusedReads passes the current WorkNum here
                            ' so the cycle is not moved back to step 1.
                            WorkNum = FromStep
                            For i As Integer = 1 To 20
                                contr.Main_Cycle()
                                ' served is checked after each pass, so one pass always runs. With
                                ' Function() True, exactly one pass runs, as the calibration read
                                ' relies on.
                                If served() Then Exit For
                            Next
                        End Sub)
    End Function

    ''' <summary>
    ''' Depth-first and pre-order: each node is followed by all its descendants before its next
    ''' sibling. A root with children A and B, where A has child C, yields root, A, C, B.
    ''' </summary>
    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    ''' <summary>Whether the control draws anything in the area (its whole face if none is given) other
    ''' than the colour the area starts with: Mono draws no line of text that its box cannot hold whole.</summary>
    Private Shared Function Inked(ByVal c As Control, Optional ByVal area As Rectangle = Nothing) As Boolean
        ' A Rectangle left as Nothing is the all-zero default, whose IsEmpty is True, so the whole
        ' client area is used.
        If area.IsEmpty Then area = c.ClientRectangle
        ' Shrinks the area by 2 pixels on every side so a border drawn at its edge is not counted.
        ' For example, a 100×20 area at (0,0) becomes 96×16 at (2,2).
        area.Inflate(-2, -2)
        Using bmp As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
            ' The top-left pixel of the shrunken area is taken as the ground colour. The nested
            ' Any scans column by column and stops at the first pixel that differs.
            Dim ground = bmp.GetPixel(area.Left, area.Top)
            Return Enumerable.Range(area.Left, area.Width).Any(Function(x) Enumerable.Range(area.Top, area.Height).Any(Function(y) bmp.GetPixel(x, y) <> ground))
        End Using
    End Function

    <Fact>
    Public Sub EveryTreeNodeOpensItsScreen()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' Walks every node in the tree, parents included, through AllNodes.
            For Each n In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                ' Nodes after which Common.fr is Nothing are skipped, so the checks below apply
                ' only when a form is current.
                If Common.fr Is Nothing Then Continue For
                ' A screen that opens must be an MDI child of Common.Frm_MDI, and its caption must
                ' equal Common.TopLable's text.
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(Common.TopLable.Text, Common.fr.Text)
                Select Case n.Name
                    Case "Sensor3"
                        Assert.IsType(Of Frm_FlexSensor)(Common.fr)
                        ' Opening the Sensor3 node leaves the shared SelectSensorID at 3.
                        Assert.Equal(3, SelectSensorID)
                    Case "Output2"
                        Assert.Equal("2", Assert.IsType(Of Frm_Out_Delay_User)(Common.fr).Label16.Text)
                    Case "Monitor"
                        Assert.IsType(Of Frm_GenStatus)(Common.fr)
                End Select
            Next
            ' Only the form current after the last node is closed here.
            Common.fr.Close()
        End Using
        ' Opening every screen leaves the configuration name still set to the model the controller
        ' was built with.
        Assert.Equal("HGM8510-M", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsOnlyChangesAndKeepsThePasswordAndMacUnlessAsked()
        Line.UseStandIn()
        NewController()
        ' Reading first fills ModValue with what the controller holds, so the Xor changes below
        ' are measured against the controller's values.
        Assert.True(BigConfig_Sync.ReadModValue() AndAlso BigConfig_Module.ReadModValue())
        ' Xor with a nonzero number always changes a value, so entry 5 is certain to differ from
        ' the controller's value and has to be sent.
        BigConfig_Sync.ConfigList(5).IndataValue = CUShort(BigConfig_Sync.ConfigList(5).ModValue Xor 7)
        Dim password = BigConfig_Module.ConfigList(3).ModValue
        Dim mac = BigConfig_Module.ConfigList(12).ModValue
        ' The password entry (3) and MAC entry (12) are changed too. With both flags False, a
        ' correct write must leave them untouched in the controller.
        BigConfig_Module.ConfigList(3).IndataValue = CUShort(password Xor 1)
        BigConfig_Module.ConfigList(12).IndataValue = CUShort(mac Xor 1)
        IFWriteContrPassword = False
        Common.ComCmd.WriteMAC = False
        Assert.True(BigConfig_Sync.WriteConfig(0, 10) AndAlso BigConfig_Module.WriteConfig(10, 10))
        ' The value that went out is captured before ReadConfig overwrites IndataValue with what
        ' the controller now holds.
        Dim written = BigConfig_Sync.ConfigList(5).IndataValue
        Assert.True(BigConfig_Sync.ReadConfig() AndAlso BigConfig_Module.ReadConfig())
        Assert.Equal(written, BigConfig_Sync.ConfigList(5).IndataValue)
        ' After the read-back, the password and MAC hold the controller's old values, so neither
        ' was sent.
        Assert.Equal(password, BigConfig_Module.ConfigList(3).IndataValue)
        Assert.Equal(mac, BigConfig_Module.ConfigList(12).IndataValue)
        ' Another controller model on the line gets nothing sent.
        Common.MainConnContrType = "HGM9510"
        ' In these tests, function 6 writes one register and function 3 reads registers into
        ' InData. Here a one-register read is refused because the model type no longer matches.
        Assert.False(Common_8510.ReadWriteData(1, 3, 4300, 1))
    End Sub

    <Fact>
    Public Sub UsbLinkFindsTheControllerAndCarriesItsFrames()
        Line.UseStandIn()
        NewController()
        ' Both the style and the USB_Com flag are set, so ReadWriteData goes over the USB path.
        Common.ComStyle = Common._ComType.USB
        Common.USB_Com = True
        Try
            ' Writes 58 to register 1131 and reads it back. InData(0) holding 58 shows that both
            ' frames made the round trip.
            Assert.True(Common_8510.ReadWriteData(1, 6, 1131, 58))
            Assert.True(Common_8510.ReadWriteData(1, 3, 1131, 1))
            Assert.Equal(58US, InData(0))
        Finally
            ' Line.UseStandIn is called again in Finally so later tests do not start with the USB
            ' settings this test made.
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub ReadAndWriteRequestsRunThroughTheCycle()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Preloads two controller registers. After the reads below, 45 appears as BigConfig_Timer
        ' entry 29 and 3 appears as JZSJData(68).
        Assert.True(Common_8510.ReadWriteData(1, 6, 1129, 45) AndAlso Common_8510.ReadWriteData(1, 6, 9000 + 68, 3))
        Common.ComCmd.RConfig = True
        ' The cycle clears RConfig once the read is served, which ends CycleUntil. The result is
        ' the text of the completion box Answered closed.
        Assert.Equal("Read configuration completed!", CycleUntil(contr, Function() Not Common.ComCmd.RConfig))
        Assert.Equal(45, BigConfig_Timer.ConfigList(29).IndataValue)
        ' Only the local value changes. WConfig has to carry it to the controller, and
        ' ReadModValue confirms it landed.
        BigConfig_Timer.ConfigList(29).IndataValue = 46
        ' The module password matches, so no password dialog is asked for.
        InputPassword = BigConfig_Module.ConfigList(3).ModValue
        Common.ComCmd.WConfig = True
        Assert.Equal("Write configuration completed!", CycleUntil(contr, Function() Not Common.ComCmd.WConfig))
        Assert.True(BigConfig_Timer.ReadModValue())
        Assert.Equal(46, BigConfig_Timer.ConfigList(29).ModValue)
        ' The calibration page's request: the 69 calibration words on the next pass.
        Common.ComCmd.ReadJZData = True
        ' ReadJZData is cleared by hand after this single pass instead of being waited on.
        CycleUntil(contr, Function() True)
        Common.ComCmd.ReadJZData = False
        Assert.Equal(3, JZSJData(68))
    End Sub

    ''' <summary>
    ''' The first read after the port is picked: until a read finds the HGM8510-M every step is
    ''' refused and leaves WorkNum at 0, and the one request still reads.
    ''' </summary>
    <Fact>
    Public Sub TheFirstReadAfterStepsRefusedReads()
        Line.UseStandIn()
        Dim contr = NewController()
        ' With no model type, the two passes below are refused, and WorkNum stays at 0 as the
        ' summary states.
        Common.MainConnContrType = ""
        WorkNum = 0
        contr.Main_Cycle()
        contr.Main_Cycle()
        Common.MainConnContrType = "HGM8510-M"
        Common.ComCmd.RConfig = True
        ' The current WorkNum, 0, is passed as FromStep, so the read starts from where the refused
        ' steps left the cycle.
        Assert.Equal("Read configuration completed!", CycleUntil(contr, Function() Not Common.ComCmd.RConfig, WorkNum))
    End Sub

    <Fact>
    Public Sub DisplayModuleSettingsGoOverTheSecondLineAndKeepItsMacUnlessAsked()
        Line.UseStandIn()
        NewController()
        ' The main port is closed, so only COMShow, opened on Line.StandInPort at 9600 baud with
        ' module address 1, can carry these reads and writes.
        Common.COM.Close()
        Common.COMShow = New IO.Ports.SerialPort(Line.StandInPort, 9600)
        Common.COMShow.Open()
        Common.ComStyleShow = Common._ComType.SSerial_Com
        Common.ModAddrShow = 1
        Try
            Assert.True(BigConfig_DisplaySet.ReadModValueShow())
            Dim mac = BigConfig_DisplaySet.ConfigList(17).ModValue
            ' Entry 2 and the MAC entry 17 are both changed with Xor 5. With WriteMAC False, only
            ' entry 2 should reach the controller.
            BigConfig_DisplaySet.ConfigList(2).IndataValue = CUShort(BigConfig_DisplaySet.ConfigList(2).ModValue Xor 5)
            BigConfig_DisplaySet.ConfigList(17).IndataValue = CUShort(mac Xor 5)
            Common.ComCmd.WriteMAC = False
            Assert.True(BigConfig_DisplaySet.WriteConfigShow(0, 10))
            Dim written = BigConfig_DisplaySet.ConfigList(2).IndataValue
            Assert.True(BigConfig_DisplaySet.ReadConfigShow())
            Assert.Equal(written, BigConfig_DisplaySet.ConfigList(2).IndataValue)
            Assert.Equal(mac, BigConfig_DisplaySet.ConfigList(17).IndataValue)
            ' No error flag is left on the second line after the write and read-back.
            Assert.False(Common.ComDataShow_Err)
        Finally
            ' COMShow is closed and the line reset even when an assertion fails, so later tests
            ' get a free port.
            Common.COMShow.Close()
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub MonitorCycleReadsTheAlarmsAndTheStatusScreenListsThem()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Word 0 bit 1 and the first word of the warning group: alarm 0, Emergency Stop.
        Assert.True(Common_8510.ReadWriteData(1, 6, 0, 2) AndAlso Common_8510.ReadWriteData(1, 6, 1, 1))
        ' Outputs with no function and no name set, whatever an earlier read brought in, and in the
        ' controller too, as every eighth pass of the cycle reloads them.
        For Each c In Define_8510.BigConfig_Output.ConfigList
            c.ModValue = 0
        Next
        For i As Integer = 0 To 19
            ' Clears two registers for each of 20 outputs, one at a spacing of 2 from
            ' Addr_Config_Output and one at a spacing of 10 from 106 past it. The periodic reload
            ' therefore brings back zeros too.
            Assert.True(Common_8510.ReadWriteData(1, 6, Addr_Config_Output + 2 * i, 0) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Output + 106 + 10 * i, 0))
        Next
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("GenStatus", True)(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                ' A step that fails restarts the cycle, as the timer would run it again.
                WorkNum = 1
                ' Up to 6 passes, stopping at the first pass that ends with no communication error
                ' and with the alarm type at warning.
                For i As Integer = 1 To 6
                    contr.Main_Cycle()
                    If Not Common.ComData_Err AndAlso Common.AlarmType = Common._AlarmType.警告 Then Exit For
                Next
                Assert.False(Common.ComData_Err)
                Assert.Equal(Common._AlarmType.警告, Common.AlarmType)
                ' The list is filled by the screen, not by the cycle. The loop pumps messages for
                ' up to 2 seconds so the screen can run before the check.
                Dim until = Now.AddSeconds(2)
                Do Until screen.ListBox4.Items.Count > 0 OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Contains("Emergency Stop", screen.ListBox4.Items.Cast(Of String))
                screen.Close()
                ' Closing the status screen clears the monitor read request.
                Assert.False(Common.ComCmd.ReadMonitorData)
            End Using
        Finally
            ' Puts registers 0 and 1 back to 0 so the alarm does not carry into other tests.
            Common_8510.ReadWriteData(1, 6, 0, 0)
            Common_8510.ReadWriteData(1, 6, 1, 0)
        End Try
    End Sub

    <Fact>
    Public Sub EventLogIsReadByClassAndCleared()
        Line.UseStandIn()
        NewController()
        ' Two records, newest last: a block alarm (class 3, item 9) on 24-05-06 07:08:09, then a
        ' trip alarm of the second page (class 10, item 1 = alarm 257).
        Dim regs() As Integer = {2, 0, &H309, &H1805, &H607, &H809, 0, 0, &HA01, &H1805, &H607, &H80A, 0, 0}
        ' The words go into consecutive registers starting at &H2710.
        For i = 0 To regs.Length - 1
            Assert.True(Common_8510.ReadWriteData(1, 6, &H2710 + i, regs(i)))
        Next
        Assert.True(ReadEventlog())
        Assert.Equal(2, EventRecord.Length)
        ' Records come out newest first: index 0 is the trip written last, and index 1 is the
        ' block written first.
        Assert.Equal("Trip", EventRecord(0).EventType)
        Assert.Equal(AlarmStr_E(257), EventRecord(0).EventItem)
        Assert.Equal("Block", EventRecord(1).EventType)
        Assert.Equal(AlarmStr_E(9), EventRecord(1).EventItem)
        Assert.Equal("2024-05-06", EventRecord(1).EventDate)
        Assert.Equal("07:08:09", EventRecord(1).EventTime)
        ' After ClearEvent, a fresh read returns an empty array rather than the two old records.
        Assert.True(ClearEvent())
        Assert.True(ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub GenStatusShowsTheLiveReadingsAndFollowsThem()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Chinese is chosen so that the state text checked below comes from the Chinese strings.
        Common.Language = Common._Language.简体中文
        ' Register 267 (load, RealTimeData(112)) and 295 (the generator's state, 9 normal running).
        Assert.True(Common_8510.ReadWriteData(1, 6, 295, 9))
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("GenStatus", True)(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                ' Two loads in turn show that the screen follows a change and does not just show
                ' the first value it read.
                For Each load As UShort In {55US, 66US}
                    Assert.True(Common_8510.ReadWriteData(1, 6, 267, load))
                    ' Cycles until the load read from register 267 arrives in RealTimeData(112).
                    CycleUntil(contr, Function() RealTimeData(112) = load)
                    Dim until = Now.AddSeconds(3)
                    ' Pumps messages for up to 3 seconds until the label reads the load with " %",
                    ' for example "55 %".
                    Do Until screen.Label26.Text = load & " %" OrElse Now > until
                        Application.DoEvents()
                    Loop
                    Assert.Equal(load & " %", screen.Label26.Text)
                Next
                Assert.Equal("正常运行", screen.Label132.Text)
                ' Inked confirms both labels actually draw their text and do not just hold it.
                Assert.True(Inked(screen.Label132) AndAlso Inked(screen.Label110))
                screen.Close()
            End Using
        Finally
            ' English is restored and both registers are zeroed even if an assertion fails.
            Common.Language = Common._Language.英文
            Common_8510.ReadWriteData(1, 6, 267, 0)
            Common_8510.ReadWriteData(1, 6, 295, 0)
        End Try
    End Sub

    <Fact>
    Public Sub EventLogScreenListsEveryRecordInEachLanguage()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Three records, newest last: a safety stop (class 7, item 1), a block (3, 2) and a trip (9, 3).
        Dim regs() As Integer = {3, 0, &H701, &H1805, &H60A, &HB0C, 0, 0, &H302, &H1805, &H70B, &HC0D, 0, 0, &H903, &H1805, &H80C, &HD0E, 0, 0}
        For i = 0 To regs.Length - 1
            Assert.True(Common_8510.ReadWriteData(1, 6, &H2710 + i, regs(i)))
        Next
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                ' One run until a pass ends without a communication error, before any event screen
                ' opens.
                CycleUntil(contr, Function() Not Common.ComData_Err)
                For Each lan In {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}
                    Common.Language = lan
                    ' The screen is opened again for each language, so each one builds its grid in
                    ' that language.
                    contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("EventLog", True)(0)))
                    Dim screen = Assert.IsType(Of Frm_Event)(Common.fr)
                    ' The button only sets the ReadEventLog request; the cycle serves it and
                    ' clears the flag, which ends CycleUntil.
                    screen.Button1.PerformClick()
                    CycleUntil(contr, Function() Not Common.ComCmd.ReadEventLog)
                    Dim grid = screen.DataGridView1
                    Assert.Equal(3, grid.Rows.Count)
                    ' Rows run newest first, so row 2 is the oldest record, item 1. GetLanString
                    ' picks that item's text from the three alarm tables according to
                    ' Common.Language.
                    Assert.Equal(SharedFun.GetLanString(1, AlarmStr_C, AlarmStr_TW, AlarmStr_E), grid.Item(2, 2).Value)
                    For r As Integer = 0 To 2
                        For Each col In {1, 2}
                            ' Column 1 must hold each record's type and column 2 its item. The
                            ' message names the language, row and column if a cell draws nothing.
                            Assert.Equal(If(col = 1, EventRecord(r).EventType, EventRecord(r).EventItem), grid.Item(col, r).Value)
                            Assert.True(Inked(grid, grid.GetCellDisplayRectangle(col, r, False)), lan & ": row " & r & ", column " & col)
                        Next
                    Next
                    screen.Close()
                Next
            End Using
        Finally
            Common.Language = Common._Language.英文
            ' Zeroes the first of the words written above.
            Common_8510.ReadWriteData(1, 6, &H2710, 0)
        End Try
    End Sub

    <Fact>
    Public Sub SaveFileThenLoadFileRestoresTheSettingsAndThePlc()
        Dim contr = NewController()
        ' The .hgm extension matters: the same save with .xml is refused just below.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p017.hgm")
        BigConfig_Mains.ConfigList(1).IndataValue = 2301
        BigConfig_DisplaySet.ConfigList(24).IndataValue = 7
        ' PLC tables and the password flag are set alongside the config entries, so the file must
        ' carry all of them.
        PLC_Count = 1
        PLC_Logic_Data(0, 15) = 42
        PLC_Function_Data(599) = 3
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".xml")))
        ' A new controller starts Mains entry 1 at 0, as the assertion below shows. The PLC cell
        ' and the password flag are reset by hand so only LoadFile can bring them back.
        contr = NewController()
        IFWriteContrPassword = False
        PLC_Logic_Data(0, 15) = 0
        Assert.Equal(0, BigConfig_Mains.ConfigList(1).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(2301, BigConfig_Mains.ConfigList(1).IndataValue)
        Assert.Equal(7, BigConfig_DisplaySet.ConfigList(24).IndataValue)
        Assert.Equal(1, PLC_Count)
        Assert.Equal(42, PLC_Logic_Data(0, 15))
        Assert.Equal(3, PLC_Function_Data(599))
        Assert.True(IFWriteContrPassword)
        ' A file without its Info section is refused.
        IO.File.WriteAllText(file, "<Controller><Config/></Controller>")
        ' LoadFile returns False for a file without an Info element and does not throw.
        Assert.False(contr.LoadFile(file))
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' A screen writes nothing back when the reload after reading the controller stopped at a value
    ''' past its list, as the boxes then hold the earlier values.
    ''' </summary>
    <Fact>
    Public Sub ScreensWriteNothingBackAfterAReloadThatStopped()
        NewController()
        For Each screen As Form In {New Frm_Output, New Frm_EXPOutput}
            screen.Show()
            ' The output block that belongs to each screen.
            Dim block = If(TypeOf screen Is Frm_Output, BigConfig_Output, BigConfig_EXPOutput)
            ' As a read of the controller brings them: a function past its list, then one within it.
            block.ConfigList(3).IndataValue = 999
            block.ConfigList(33).IndataValue = 4
            ' The reload as the cycle runs it.
            Define_8510.ReadValueFlag = True
            screen.Enabled = False
            Assert.Equal(screen.Text & " - ReadValue() Error!", Answered(Sub() screen.Enabled = True))
            Define_8510.ReadValueFlag = False
            ' Closing the screen shows no box at all, and the two entries keep the values set
            ' above, so nothing was written back.
            Assert.Null(Answered(AddressOf screen.Close))
            Assert.Equal({999, 4}, {CInt(block.ConfigList(3).IndataValue), CInt(block.ConfigList(33).IndataValue)})
        Next
    End Sub

    <Fact>
    Public Sub FuelCurveDialogLeavesTheHeaterSensorAsChosen()
        NewController()
        BigConfig_Sensor.ConfigList(352).IndataValue = 1
        ' Fuel economy enabled, so its curve button is enabled too.
        BigConfig_Sensor.ConfigList(357).IndataValue = 1
        ' The curve index another sensor screen left.
        CurveDefine.Curve_Index = 3
        Dim screen As New Frm_SensorOption
        screen.Show()
        ' Button3 opens the curve dialog, which Answered closes by the type name "Frm_curve".
        ' Closing it must not move entry 352 off 1, whatever Curve_Index another screen left.
        Answered(AddressOf screen.Button3.PerformClick, "Frm_curve")
        screen.Close()
        Assert.Equal(1, CInt(BigConfig_Sensor.ConfigList(352).IndataValue))
    End Sub

    <Fact>
    Public Sub SyncSetButtonWritesItsRegisterThroughTheCycleAndTheScreenShowsTheControllerValue()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register Addr_Config_Sync + 5 is set to 11, and the module password to 0 to match
        ' InputPassword below.
        Assert.True(Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 5, 11) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Module + 3, 0))
        InputPassword = 0
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("SyncControl", True)(0)))
            Dim screen = Assert.IsType(Of Frm_2SyncControl)(Common.fr)
            ' Waits until the cycle has read the controller's 11 into the sync block.
            CycleUntil(contr, Function() BigConfig_Sync.ConfigList(5).ModValue = 11)
            Assert.Equal(11, BigConfig_Sync.ConfigList(5).ModValue)
            ' Slip frequency 0.25 Hz goes out as 25 to register 4305 on the next pass of the cycle.
            screen.MyConAdjust1.CTrackValue = 25
            screen.MyConAdjust1.Controls.OfType(Of Button).First().PerformClick()
            ' The click only queues the write: WriteJZData holds the register address until the
            ' cycle sends it and sets it back to 0.
            Assert.Equal(CUInt(Addr_Config_Sync + 5), Common.ComCmd.WriteJZData)
            CycleUntil(contr, Function() Common.ComCmd.WriteJZData = 0)
            ' A direct read of the register shows that 25 reached the controller.
            Assert.True(Common_8510.ReadWriteData(1, 3, Addr_Config_Sync + 5, 1))
            Assert.Equal(25US, InData(0))
            ' The controller's value must come back through the cycle, and the screen must then
            ' show it scaled, 25 as "0.25Hz", within 3 seconds.
            CycleUntil(contr, Function() BigConfig_Sync.ConfigList(5).ModValue = 25)
            Dim until = Now.AddSeconds(3)
            Do Until screen.MyConAdjust1.CShow = "0.25Hz" OrElse Now > until
                Application.DoEvents()
            Loop
            Assert.Equal("0.25Hz", screen.MyConAdjust1.CShow)
            screen.Close()
            ' Closing the sync screen clears its read request.
            Assert.False(Common.ComCmd.ReadSyncConfig)
        End Using
    End Sub

    <Fact>
    Public Sub PlcTablesAreReadFromTheControllerAndACountPast800IsRefused()
        Line.UseStandIn()
        NewController()
        ' Count 2, timer bytes 7 and 8, two logic rows starting 01 02 and 03 04 (low byte first).
        Assert.True(Common_8510.ReadWriteData(1, 6, 40000, 2) AndAlso Common_8510.ReadWriteData(1, 6, 40001, &H807) AndAlso
                    Common_8510.ReadWriteData(1, 6, 42048, &H201) AndAlso Common_8510.ReadWriteData(1, 6, 42056, &H403))
        Try
            ' Reads the count, timer and logic tables from the registers preloaded above.
            Assert.True(HGM8510.Mod_PLCReadWrite.ReadPLCData())
            Assert.Equal(2, PLC_Count)
            Assert.Equal({7, 8}, {CInt(PLC_Timer_Data(0)), CInt(PLC_Timer_Data(1))})
            Assert.Equal({1, 2, 3, 4}, {CInt(PLC_Logic_Data(0, 0)), CInt(PLC_Logic_Data(0, 1)), CInt(PLC_Logic_Data(1, 0)), CInt(PLC_Logic_Data(1, 1))})
            ' A count of 801 makes the read fail, so 800 is the largest count accepted.
            Assert.True(Common_8510.ReadWriteData(1, 6, 40000, 801))
            Assert.False(HGM8510.Mod_PLCReadWrite.ReadPLCData())
        Finally
            ' The count register is zeroed even if an assertion fails.
            Common_8510.ReadWriteData(1, 6, 40000, 0)
        End Try
    End Sub

    <Fact>
    Public Sub LoadLevelsWithModesPastTheirListsReadsAndKeepsRunning()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Load mode 67 and output mode 121 past their lists; the active target 68 after the mode.
        Assert.True(Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 52, 0) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 67, 20) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 68, 300) AndAlso
                    Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 121, 21))
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("LoadLevels", True)(0)))
                Dim screen = Assert.IsType(Of Frm_4LoadLevels)(Common.fr)
                ' A full configuration read fills the screen, which is already open.
                Common.ComCmd.RConfig = True
                Assert.Equal("Read configuration completed!", CycleUntil(contr, Function() Not Common.ComCmd.RConfig))
                ' The load mode written as 0 to Addr_Config_Sync + 52 shows as the first combo
                ' item, and the target 300 as the track bar value.
                Assert.Equal(0, screen.ComboBox1.SelectedIndex)
                Assert.Equal(300, screen.TrackBar2.Value)
                ' The page's timer shows the modes it cannot name as "---".
                Dim until = Now.AddSeconds(3)
                ' Pumps messages for up to 3 seconds for the screen's timer to fill both labels.
                Do Until (screen.Label17.Text = "---" AndAlso screen.Label1.Text = "---") OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal({"---", "---"}, {screen.Label17.Text, screen.Label1.Text})
                screen.Close()
            End Using
        Finally
            ' The three registers are zeroed even if an assertion fails.
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 67, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 68, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 121, 0)
        End Try
    End Sub

    <Fact>
    Public Sub LoadLevelsStoredInPowerFactorUnitsShowsThePowerFactorAndKeepsTheStoredValue()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Rated 100 kW and 75 kvar; active target 50.0%, reactive 50.0% of the rated kvar, shown in
        ' power-factor units (69 = 1): 50 kW and 37.5 kvar make PF 0.800.
        Assert.True(Common_8510.ReadWriteData(1, 6, Addr_Config_Load + 2, 100) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Load + 3, 75) AndAlso
                    Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 52, 0) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 67, 0) AndAlso
                    Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 68, 500) AndAlso Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 69, 1) AndAlso
                    Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 70, 500))
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find("LoadLevels", True)(0)))
                Dim screen = Assert.IsType(Of Frm_4LoadLevels)(Common.fr)
                Common.ComCmd.RConfig = True
                Assert.Equal("Read configuration completed!", CycleUntil(contr, Function() Not Common.ComCmd.RConfig))
                ' With mode 69 set to 1, the power-factor option is checked. The track bar holds
                ' PF 0.800 as 800, a thousandth per step.
                Assert.True(screen.RadioButton4.Checked)
                Assert.Equal(800, screen.TrackBar3.Value)
                screen.Close()
                ' After closing, the stored reactive target is still 500 and not the power-factor
                ' figure, so the screen does not write its display value back.
                Assert.Equal(500, CInt(BigConfig_Sync.ConfigList(70).IndataValue))
            End Using
        Finally
            ' The rated and target registers are zeroed even if an assertion fails.
            Common_8510.ReadWriteData(1, 6, Addr_Config_Load + 2, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Load + 3, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 68, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 69, 0)
            Common_8510.ReadWriteData(1, 6, Addr_Config_Sync + 70, 0)
        End Try
    End Sub
End Class
