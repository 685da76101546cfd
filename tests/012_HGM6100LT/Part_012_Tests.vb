Imports HGM6100LT

''' <summary>The HGM6110LT/6120LT controller as FrmMain creates it.</summary>
Public Class Part_012_Tests

    ''' <summary>
    ''' The model name is a parameter so the tests can build either HGM6110LT or HGM6120LT. The
    ''' shared progress bar, cancel button and English texts are set before construction.
    ''' </summary>
    Private Shared Function NewController(ByVal Name As String) As HGM6100LT.HGM6100LT
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        Return New HGM6100LT.HGM6100LT(Name, True)
    End Function

    ''' <summary>Runs the communication cycle as FrmMain's timer does, n steps from WorkNum on.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal From As Byte, ByVal n As Integer)
        ' Starting at From rather than at a fixed step lets a test choose where the cycle begins.
        ' Every test here passes 1.
        WorkNum = From
        For i As Integer = 1 To n
            contr.Main_Cycle()
        Next
    End Sub

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController("HGM6120LT")
        ' Offline: the status screen opens with its fields blank.
        Common.ComData_Err = True
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n As TreeNode In tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' For this controller the last child of Module Monitoring is the status screen.
            Assert.IsType(Of Frm_GenStatus)(Common.fr)
            Common.fr.Close()
        End Using
        ' The name passed to NewController ends up in Common.ContrConfigName.
        Assert.Equal("HGM6120LT", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub CycleReadsTheLiveDataTheStatusScreenShowsItAndItsButtonsSwitchTheRemoteOutput()
        Line.UseStandIn()
        Dim contr = NewController("HGM6110LT")
        ' Speed 1500, emergency stop (coil 8), the common shutdown (coil 2) and output 1 set to the
        ' remote output function 29. Software version 4.1 (register 50): from 4.2 on the screen
        ' compares the PC version with Application.ProductVersion, the test runner's here.
        Assert.True(ReadWriteData(1, 6, Monitor.转速, 1500))
        Assert.True(ReadWriteData(1, 6, Monitor.软件版本, 41))
        Assert.True(ReadWriteData(1, 5, 8, &HFF00))
        Assert.True(ReadWriteData(1, 5, 2, &HFF00))
        ' Output 1 set to function 29 is what the screen's remote-output buttons follow once block
        ' 1000 is read.
        Assert.True(ReadWriteData(1, 6, Addr_Config_1000 + Config_1000.开关量输出口1设置, 29))
        Try
            ' One step fills RealTimeData and the alarm type before any screen is open.
            Cycle(contr, 1, 1)
            Assert.Equal(1500US, RealTimeData(Monitor.转速))
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(1).Nodes(0)))
                Dim screen = Assert.IsType(Of Frm_GenStatus)(Common.fr)
                Assert.True(Common.ComCmd.ReadMonitorData)
                Assert.True(screen.PictureBox38.Visible)
                Assert.False(screen.PictureBox18.Visible)
                ' With the screen open the cycle also reads block 1000, which the buttons follow.
                Cycle(contr, 1, 1)
                Dim until = Now.AddSeconds(3)
                ' The buttons appear only after the screen processes block 1000, so messages are
                ' pumped for up to three seconds.
                Do Until screen.Button1.Visible OrElse Now > until
                    Application.DoEvents()
                Loop
                Assert.Equal("1500 r/min", screen.Label9.Text)
                Assert.Contains("Emergency Stop", screen.ListBox1.Items.Cast(Of String))
                Assert.False(screen.Button3.Visible)
                ' The first button of output 1's pair switches coil 20 on, the second off.
                For Each b In {screen.Button1, screen.Button2}
                    b.PerformClick()
                    Assert.Equal(CByte(Fun_05.遥控输出口1输出 + 1), Common.ComCmd.RemoteControl)
                    Cycle(contr, 1, 2)
                    Assert.Equal(0, Common.ComCmd.RemoteControl)
                    ' Reading 120 coils puts coil 20 in RealTimeByteData(2) at bit 4 (20 = 2 × 8 +
                    ' 4), so the bit is on after Button1 and off after Button2.
                    Assert.True(ReadWriteData(1, 1, 0, 120))
                    Assert.Equal(b Is screen.Button1, SharedFun.BitByteN(RealTimeByteData(2), 4))
                Next
                screen.Close()
                ' Closing the screen stops the live-data read again.
                Assert.False(Common.ComCmd.ReadMonitorData)
            End Using
        Finally
            ' The coils and output 1's setting are restored even on failure, so later tests see no
            ' shutdown and no remote function.
            ReadWriteData(1, 5, 8, 0)
            ReadWriteData(1, 5, 2, 0)
            ReadWriteData(1, 6, Addr_Config_1000 + Config_1000.开关量输出口1设置, 0)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedExchangeDropsThePendingCommands()
        Line.UseStandIn()
        Dim contr = NewController("HGM6120LT")
        Common.ComCmd.RConfig = True
        Common.Com_Err = True
        Try
            ' RConfig is pending while exchanges fail. Within two steps the failed read sets
            ' ComData_Err and RConfig is cleared without a read.
            Cycle(contr, 1, 2)
            Assert.True(Common.ComData_Err)
            Assert.False(Common.ComCmd.RConfig)
        Finally
            ' Com_Err is cleared in Finally so a failed assert does not leave the line down for
            ' later tests.
            Common.Com_Err = False
        End Try
    End Sub

    <Fact>
    Public Sub WriteConfigSkipsThePasswordUnlessAskedAndReadsBack()
        Line.UseStandIn()
        Dim contr = NewController("HGM6120LT")
        Dim block = BigConfig_2000
        Assert.True(BigConfig_1000.ReadModValue())
        Assert.True(block.ReadModValue())
        ' XOR 1 flips the lowest bit, so the entry differs from the module's value whatever it is.
        ' For example, 12 becomes 13.
        block.ConfigList(3).IndataValue = CUShort(block.ConfigList(3).ModValue Xor 1)
        Dim password = BigConfig_1000.ConfigList(Config_1000.口令).ModValue
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = CUShort(password Xor 1)
        ' With IFWriteContrPassword False, the changed password in block 1000 is not sent, and the
        ' read-back shows the module still holds the old one.
        IFWriteContrPassword = False
        Assert.True(block.WriteConfig(0, 10))
        Assert.True(BigConfig_1000.WriteConfig(10, 10))
        Dim written = block.ConfigList(3).IndataValue
        ' ReadConfig refreshes ModValue from the module, so comparing against ModValue checks what
        ' was actually stored.
        Assert.True(block.ReadConfig())
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(written, block.ConfigList(3).ModValue)
        Assert.Equal(password, BigConfig_1000.ConfigList(Config_1000.口令).ModValue)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController("HGM6110LT")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p012.hgm")
        BigConfig_4700.ConfigList(66).IndataValue = 4321
        Assert.True(contr.SaveFile(file))
        ' The entry is cleared after saving, so the 4321 after LoadFile must come from the file.
        BigConfig_4700.ConfigList(66).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_4700.ConfigList(66).IndataValue)
        ' The .txt name is refused, and a missing file makes LoadFile return False.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub ReadingFillsTheOpenScreenAndAnEditThereIsWritten()
        Line.UseStandIn()
        Dim contr = NewController("HGM6120LT")
        ' The module password equal to the program's: the write asks for none.
        Assert.True(ReadWriteData(1, 6, Addr_Config_1000 + Config_1000.口令, ContrPassword))
        ' Register Addr_Config_2000 is the first entry of block 2000 and shows as grid row 0.
        Assert.True(ReadWriteData(1, 6, Addr_Config_2000, 12))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            ' The node is found by its key Config_2000, so the block's screen opens wherever the
            ' node sits in the tree.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes("Config_2000")))
            ' Single finds the one grid among the screen's controls and throws if there is none or
            ' more than one.
            Dim grid = Common.fr.Controls.OfType(Of DataGridView).Single()
            Common.ComCmd.RConfig = True
            ' Two steps read the configuration and raise one completion message, which
            ' Line.Closing closes and returns.
            Assert.Equal({"Read configuration completed!"}, Line.Closing(Sub() Cycle(contr, 1, 2)))
            Assert.Equal("12", CStr(grid.Rows(0).Cells(1).Value))
            ' The cell is given text, and the read with function 3 below shows it stored as the
            ' register value 13.
            grid.Rows(0).Cells(1).Value = "13"
            Common.ComCmd.WConfig = True
            Assert.Equal({"Module configuration written!"}, Line.Closing(Sub() Cycle(contr, 1, 2)))
            Assert.True(ReadWriteData(1, 3, Addr_Config_2000, 1))
            Assert.Equal(13US, Define_6100LT.InData(0))
            Common.fr.Close()
        End Using
    End Sub
End Class
