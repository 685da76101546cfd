Imports HGM6100CAN

''' <summary>The HGM6110CAN/6120CAN controller as FrmMain creates it.</summary>
Public Class Part_011_Tests

    ''' <summary>
    ''' Sets the shared progress bar, cancel button and language that the controller code reads
    ''' through Common, then builds a fresh controller under the HGM6120CAN name. The tests call it
    ''' to start from new blocks and new state.
    ''' </summary>
    Private Shared Function NewController() As HGM6100CAN.HGM6100CAN
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        ' English is selected because the asserts compare against English texts such as "Module"
        ' and "Emergency Stop".
        Common.Language = Common._Language.英文
        Return New HGM6100CAN.HGM6100CAN("HGM6120CAN", True)
    End Function

    ''' <summary>Runs the communication cycle as FrmMain's timer does, n steps from its start.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal n As Integer)
        ' WorkNum is the shared step counter that Main_Cycle advances. Resetting it to 1 makes
        ' each run begin at the cycle's first step, whatever step an earlier test left it on.
        WorkNum = 1
        For i As Integer = 1 To n
            contr.Main_Cycle()
        Next
    End Sub

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The tree has exactly two top-level nodes. Their texts and their order, Module then
        ' Module Monitoring, are checked together.
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            ' TreeViewEvents opens each screen as a child of Common.Frm_MDI, so the container must
            ' be set before any node is clicked.
            Common.Frm_MDI = mdi
            ' Visits the children of both top nodes in tree order. Each click replaces Common.fr
            ' with the newly opened form, which is titled after its node.
            For Each n As TreeNode In tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' After the loop, Common.fr holds the form of the last node visited, the last child of
            ' Module Monitoring. For this controller that is the event-log screen.
            Assert.IsType(Of Frm_EventLog_6100CAN)(Common.fr)
            Common.fr.Close()
        End Using
        ' The name passed to the constructor ends up in Common.ContrConfigName.
        Assert.Equal("HGM6120CAN", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub MonitorCycleReadsTheLiveDataAndTheStatusScreenShowsIt()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Speed 1500, emergency-stop shutdown (coil 8) and the common shutdown coil (2).
        Assert.True(ReadWriteData(1, 6, 23, 1500))
        ' With function 5, the value &HFF00 switches a coil on and 0 switches it off; the Finally
        ' block uses 0 to undo both coils.
        Assert.True(ReadWriteData(1, 5, 8, &HFF00))
        Assert.True(ReadWriteData(1, 5, 2, &HFF00))
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                ' The container is shown so the child status screen is displayed and can process
                ' the updates pumped below.
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                ' Opening the first child of Module Monitoring gives Frm_GenStatus and sets
                ' ComCmd.ReadMonitorData, the flag under which the cycle reads live data.
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(1).Nodes(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                Assert.True(Common.ComCmd.ReadMonitorData)
                ' One step is enough. It fills RealTimeData, putting 1500 at index Monitor.转速, and
                ' the active shutdown coils leave AlarmType at 报警停机.
                Cycle(contr, 1)
                Assert.Equal(1500US, RealTimeData(Monitor.转速))
                Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
                ' The screen shows the data after a delay. Messages are pumped until both the
                ' speed label and the alarm list hold the new values, or two seconds pass, and the
                ' separate asserts then show which one is missing.
                Dim until = Now.AddSeconds(2)
                Do Until (screen.Label9.Text = "1500 r/min" AndAlso screen.ListBox1.Items.Contains("Emergency Stop")) OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal("1500 r/min", screen.Label9.Text)
                Assert.Contains("Emergency Stop", screen.ListBox1.Items.Cast(Of String))
                ' Closing the status screen clears ReadMonitorData again, so the live-data read
                ' stays tied to that screen being open.
                screen.Close()
                Assert.False(Common.ComCmd.ReadMonitorData)
            End Using
        Finally
            ' Both coils are reset even when an assert fails, so later tests on the same line
            ' start with no shutdown active.
            ReadWriteData(1, 5, 8, 0)
            ReadWriteData(1, 5, 2, 0)
        End Try
    End Sub

    <Fact>
    Public Sub RemoteControlSwitchesItsCoilAndAFailedExchangeDropsTheCommand()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.ComCmd.ReadMonitorData = False
        ' Coil 6 starts off, so a set bit afterwards can only come from the command.
        Assert.True(ReadWriteData(1, 5, 6, 0))
        Common.ComCmd.RemoteControl = 7 ' the Mains Open/Close icon
        ' Four steps from the start let the cycle send the command queued as RemoteControl 7 and
        ' then reset RemoteControl to 0.
        Cycle(contr, 4)
        Assert.Equal(0, Common.ComCmd.RemoteControl)
        ' Reading 8 coils from 0 packs them into RealTimeByteData(0) with coil 0 in the lowest
        ' bit, so bit 6 is the coil the command switched.
        Assert.True(ReadWriteData(1, 1, 0, 8))
        Assert.True(SharedFun.BitByteN(RealTimeByteData(0), 6))
        ' Coil 6 is switched off again so the second half starts from the same state.
        Assert.True(ReadWriteData(1, 5, 6, 0))
        ' With the line down the live-data read fails and the next step drops what was pending.
        Common.ComCmd.RemoteControl = 7
        Common.Com_Err = True
        Cycle(contr, 2)
        ' Com_Err is cleared straight after the two steps so the coil read below goes through.
        ' Coil 6 still off then shows the dropped command was never sent.
        Common.Com_Err = False
        Assert.True(Common.ComData_Err)
        Assert.Equal(0, Common.ComCmd.RemoteControl)
        Assert.True(ReadWriteData(1, 1, 0, 8))
        Assert.False(SharedFun.BitByteN(RealTimeByteData(0), 6))
    End Sub

    <Fact>
    Public Sub WriteConfigSendsOnlyChangesAndSkipsThePasswordUnlessAsked()
        Line.UseStandIn()
        NewController()
        ' ReadModValue loads the module's current values into ModValue, the baseline that
        ' WriteConfig compares IndataValue against to find changes.
        Assert.True(BigConfig_2100.ReadModValue())
        Assert.True(BigConfig_1000.ReadModValue())
        ' XOR with 7 makes the entry differ from the module's value whatever that value is. For
        ' example, 10 becomes 13, so the entry counts as a change.
        BigConfig_2100.ConfigList(3).IndataValue = CUShort(BigConfig_2100.ConfigList(3).ModValue Xor 7)
        Dim password = BigConfig_1000.ConfigList(Config_1000.口令).ModValue
        ' The password entry is changed too. With IFWriteContrPassword False it must stay as it is
        ' on the module, which the assert after ReadConfig checks.
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Assert.True(BigConfig_2100.WriteConfig(0, 10) AndAlso BigConfig_1000.WriteConfig(10, 10))
        Dim written = BigConfig_2100.ConfigList(3).IndataValue
        ' ReadConfig reloads IndataValue from the module, replacing the edited password with the
        ' stored one.
        Assert.True(BigConfig_2100.ReadConfig() AndAlso BigConfig_1000.ReadConfig())
        Assert.Equal(written, BigConfig_2100.ConfigList(3).IndataValue)
        Assert.Equal(password, BigConfig_1000.ConfigList(Config_1000.口令).IndataValue)
        ' A cancelled write stops before sending anything.
        BigConfig_2100.ConfigList(3).IndataValue = CUShort(written Xor 7)
        Common.CancelFlag = True
        Assert.False(BigConfig_2100.WriteConfig(0, 10))
        ' The flag is reset right away so later writes are not cancelled.
        Common.CancelFlag = False
        Assert.True(BigConfig_2100.ReadModValue())
        Assert.Equal(written, BigConfig_2100.ConfigList(3).ModValue)
    End Sub

    <Fact>
    Public Sub TheSameDataIsReadOverTcpAndTheCloud()
        Line.UseStandIn()
        ' Register 50 gets 61 and coil 125 is switched on over the default line, to be read back
        ' over the other transports.
        Assert.True(ReadWriteData(1, 6, 50, 61))
        Assert.True(ReadWriteData(1, 5, 125, &HFF00))
        Line.UseStandInTcp()
        ' From here the reads go over TCP. Function 3 reads three registers starting at 48, so
        ' InData(2) is register 50.
        Assert.True(ReadWriteData(1, 3, 48, 3) AndAlso InData(2) = 61)
        ' All 128 status coils, as the monitor cycle reads them.
        Assert.True(ReadWriteData(1, 1, 0, 128))
        ' Coil 125 falls in byte 125 \ 8 = 15 at bit 125 Mod 8 = 5, and &H20 is bit 5 alone, so
        ' coils 120 to 127 show only that one on.
        Assert.Equal(CByte(&H20), RealTimeByteData(15))
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p011"
        Mod_HTTP.GuidStr = "p011-first"
        ' With ComStyle set to Cloud, ReadWriteData goes through Mod_HTTP. GuidStr tells the
        ' programs apart, which the lock-out below relies on.
        Common.ComStyle = Common._ComType.Cloud
        Try
            ' The first program's read goes through, and reading one register from 50 returns 61
            ' in InData(0).
            Assert.True(ReadWriteData(1, 3, 50, 1) AndAlso InData(0) = 61)
            ' Another program is locked out and told why.
            Mod_HTTP.GuidStr = "p011-second"
            Assert.False(ReadWriteData(1, 3, 50, 1))
            Assert.True(Common.ComData_Err)
            ' The failure message kept in Cloud_RetrunData equals the text GetErrorStr gives for
            ' the hostiderror004 code.
            Assert.Equal(Mod_HTTP.GetErrorStr("hostiderror004"), Mod_HTTP.Cloud_RetrunData.errorMsg)
        Finally
            ' The lock is released under the first GuidStr, the program that holds it. The default
            ' line is then restored before the register and coil are cleared.
            Mod_HTTP.GuidStr = "p011-first"
            Mod_HTTP.Unlock_Cloud()
            Line.UseStandIn()
            ReadWriteData(1, 6, 50, 0)
            ReadWriteData(1, 5, 125, 0)
        End Try
    End Sub

    <Fact>
    Public Sub EventLogComesNewestFirstAndClears()
        Line.UseStandIn()
        NewController()
        ' Two records: a manual start (kind 0, code 0) and an emergency-stop shutdown (kind 1,
        ' code 1) on 2024-05-06 07:08:09; the pointer 0 means the last one stored is the newest.
        Dim regs As UShort() = {2, 0, &H0, &H1805, &H607, &H809, &H101, &H1805, &H607, &H809}
        For i As Integer = 0 To regs.Length - 1
            ' Each word is written with function 6 to consecutive registers from EventAddr.
            Assert.True(ReadWriteData(1, 6, CUShort(EventAddr + i), regs(i)))
        Next
        Assert.True(ReadEventlog())
        ' The emergency stop, stored last, comes back as EventRecord(0).
        Assert.Equal({"Emergency Stop", "Manual Start"}, EventRecord.Select(Function(r) r.EventItem))
        Assert.Equal("2024-05-06", EventRecord(0).EventDate)
        Assert.Equal("07:08:09", EventRecord(0).EventTime)
        ' ClearEvent empties the module's log, so the next read returns no records at all.
        Assert.True(ClearEvent())
        Assert.True(ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p011.hgm")
        ' Values are set in two different blocks so the reload proves both are saved.
        BigConfig_3000.ConfigList(Config_3000.主题选择).IndataValue = 2
        BigConfig_2100.ConfigList(7).IndataValue = 95
        Assert.True(contr.SaveFile(file))
        ' A new controller resets the blocks to their defaults, where 主题选择 is 0, so the later 2
        ' and 95 can only come from the file.
        contr = NewController()
        Assert.Equal(0US, BigConfig_3000.ConfigList(Config_3000.主题选择).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(2US, BigConfig_3000.ConfigList(Config_3000.主题选择).IndataValue)
        Assert.Equal(95US, BigConfig_2100.ConfigList(7).IndataValue)
        ' The .txt name is refused, and LoadFile on a missing file returns False rather than
        ' throwing.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheOpenScreenAndItsEditIsWritten()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Register 1001 gets 7. It appears in grid row 1, the second entry of the first
        ' configuration screen.
        Assert.True(ReadWriteData(1, 6, 1001, 7))
        ' The module password is set to ContrPassword so the write goes ahead without asking for
        ' one.
        Assert.True(ReadWriteData(1, 6, Addr_Config_1000 + Config_1000.口令, ContrPassword))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes(0)))
            ' The opened screen's first control is its grid, with the block's values in column 1.
            Dim grid = Assert.IsType(Of DataGridView)(Common.fr.Controls(0))
            Common.ComCmd.ReadMonitorData = False
            Common.ComCmd.RConfig = True
            ' Line.Closing runs the steps, closes each message box they raise and returns the
            ' texts, so a single completion message is expected.
            Assert.Equal({"Read configuration completed!"}, Line.Closing(Sub() Cycle(contr, 4)))
            Assert.Equal(7, CInt(grid.Rows(1).Cells(1).Value))
            ' Only the grid cell is edited, and the read of register 1001 at the end returns 8. So
            ' the write takes its values from the open screen.
            grid.Rows(1).Cells(1).Value = 8
            Common.ComCmd.WConfig = True
            Assert.Equal({"Module configuration written!"}, Line.Closing(Sub() Cycle(contr, 5)))
            Common.fr.Close()
        End Using
        Assert.True(ReadWriteData(1, 3, 1001, 1) AndAlso InData(0) = 8)
    End Sub

    <Fact>
    Public Sub StatusScreenShowsTheEngineEcuValues()
        Line.UseStandIn()
        Dim contr = NewController()
        ' An engine with ECU (type not 0) and its turbine-inlet temperature.
        Assert.True(ReadWriteData(1, 6, Addr_Config_2000 + Config_2000.发动机类型, 1))
        ' The register address is AddrEcuData plus the EcuData index, and RealEcuData uses the
        ' same index after the cycle.
        Assert.True(ReadWriteData(1, 6, CUShort(AddrEcuData + EcuData.涡前温度), 512))
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(1).Nodes(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                ' One step reads the ECU values into RealEcuData along with the live data.
                Cycle(contr, 1)
                Assert.Equal(512US, RealEcuData(EcuData.涡前温度))
                Dim until = Now.AddSeconds(2)
                ' The label shows the raw 512 with °C, unscaled, once the screen has processed the
                ' update.
                Do Until screen.Label132v.Text = "512 °C" OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal("512 °C", screen.Label132v.Text)
                ' With the engine type not 0, the screen enables its ECU group.
                Assert.True(screen.GroupBox11.Enabled)
                screen.Close()
            End Using
        Finally
            ' Both registers go back to 0 so later tests see an engine without ECU data.
            ReadWriteData(1, 6, Addr_Config_2000 + Config_2000.发动机类型, 0)
            ReadWriteData(1, 6, CUShort(AddrEcuData + EcuData.涡前温度), 0)
        End Try
    End Sub
End Class
