Imports DALLETOR

''' <summary>The DALLETOR-SWT controller as FrmMain creates it: its tree, its screens and its files.</summary>
Public Class Part_027_Tests

    ''' <summary>
    ''' Friend, because the CAN tests build their controller through it too. Both notify flags are
    ''' cleared, and Common.fr is left as it is.
    ''' </summary>
    Friend Shared Function NewController() As DALLETOR.DALLETOR
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        NotifyStart = False
        NotifyStop = False
        Return New DALLETOR.DALLETOR("DALLETOR-SWT", True)
    End Function

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' Nine screens in node order: the seven Config children, then the two Monitoring children.
        Dim expected() As Type = {GetType(Frm_Timer), GetType(Frm_Engine), GetType(Frm_Motor), GetType(Frm_Module), GetType(Frm_Sensor),
                                  GetType(Frm_Input), GetType(Frm_Output), GetType(Frm_Monitor), GetType(Frm_SBQ)}
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim i As Integer = 0
            ' The children of both top nodes are joined in order, so i counts along expected.
            For Each n As TreeNode In tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.IsType(expected(i), Common.fr)
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
                i += 1
            Next
            ' The oscilloscope takes the stream while it is open.
            Assert.True(Common.frmSBQOpen)
            ' The last node opened is the oscilloscope, so closing Common.fr closes it.
            Common.fr.Close()
            Assert.False(Common.frmSBQOpen)
        End Using
        ' LoadTree keeps the TreeView it was given in mTreeView, and the constructor's name
        ' becomes ContrConfigName.
        Assert.Same(tv, mTreeView)
        Assert.Equal("DALLETOR-SWT", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub SaveFileThenLoadFileRestoresTheBlocks()
        Dim contr = NewController()
        ' NewController does not set Common.fr, so the test supplies a plain form itself.
        Common.fr = New Form
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "part027.hgm")
        BigConfig_1200.ConfigList(Config_1200.SOC停机值).IndataValue = 35
        BigConfig_4001.ConfigList(0).IndataValue = 2
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        ' Resets the blocks; the test checks that SOC停机值 is back to 0.
        NewController()
        ' Cleared so that True after the load can only come from the file.
        IFWriteContrPassword = False
        Assert.Equal(0US, BigConfig_1200.ConfigList(Config_1200.SOC停机值).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(35US, BigConfig_1200.ConfigList(Config_1200.SOC停机值).IndataValue)
        Assert.Equal(2US, BigConfig_4001.ConfigList(0).IndataValue)
        Assert.True(IFWriteContrPassword)
        IO.File.WriteAllText(file, "not xml")
        Assert.False(contr.LoadFile(file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub MonitorScreenShowsTheLiveWordsAndSendsCommands()
        NewController()
        ' Cleared so that only the five words set here are non-zero.
        Array.Clear(RealTimeData, 0, RealTimeData.Length)
        RealTimeData(Monitor.母线电压) = 540
        RealTimeData(Monitor.发电机状态) = 9
        RealTimeData(Monitor.JianKong1) = 1          ' emergency stop
        RealTimeData(Monitor.JianKong12) = 1 << 2    ' bus overcurrent warning
        RealTimeData(Monitor.JianKong21) = 1 << 1    ' input 1 closed
        Using screen As New Frm_Monitor
            screen.Show()
            ' Showing the screen sets NotifyStart, the request for the live stream.
            Assert.True(NotifyStart)
            ' RefreshData is called directly, so no cycle is needed to draw RealTimeData.
            screen.RefreshData()
            Assert.Equal("540", screen.Label8.Text)
            Assert.Equal("Normal Running", screen.Label132.Text)
            Assert.Equal({"Emergency Stop"}, screen.ListBox1.Items.Cast(Of String))
            Assert.Equal({"Bus Overcurrent Warning"}, screen.ListBox2.Items.Cast(Of String))
            Assert.Same(Global.DALLETOR.My.Resources.开关_合, screen.PictureBox1.Image)
            Assert.Same(Global.DALLETOR.My.Resources.开关_断, screen.PictureBox2.Image)
            ' The start picture asks for command 0 (remote start), sent as 1 by the cycle.
            Common.ComCmd.RemoteControl = 0
            ' The picture clicked is passed as the sender, which is how Command_Click picks the
            ' command.
            screen.Command_Click(screen.PictureBox19, EventArgs.Empty)
            Assert.Equal(CByte(Config_Fun05.遥控开机 + 1), Common.ComCmd.RemoteControl)
            screen.Close()
        End Using
        Common.ComCmd.RemoteControl = 0
        ' Closing drops NotifyStart and raises NotifyStop, which is reset by hand next.
        Assert.False(NotifyStart)
        Assert.True(NotifyStop)
        NotifyStop = False
    End Sub

    <Fact>
    Public Sub OscilloscopeShowsTheStreamAndWritesTheLoopOfItsCurve()
        NewController()
        Using screen As New Frm_SBQ
            screen.Show()
            Assert.True(Common.frmSBQOpen)
            ' Button2 raises both NotifyStart and ComCmd.StartReadSQB.
            screen.Button2.PerformClick()
            Assert.True(NotifyStart AndAlso Common.ComCmd.StartReadSQB)
            screen.DoStartCmd(True)
            ' Eighty zero words, indices 0-79, with only the two words under test set.
            Dim words As New List(Of UShort)(New UShort(79) {})
            words(Monitor.d轴电压) = 12
            words(Monitor.电机温度数值) = 65
            screen.DoDataNewList(words)
            Assert.Equal("12", screen.Label_DV.Text)
            Assert.Equal("65", screen.Label_JDTemp.Text)
            ' Curve 1 shows speed, so its settings are those of the speed loop (1214-1216).
            Assert.Equal("Speed", screen.ComboBox1.Text)
            BigConfig_1200.ConfigList(Config_1200.转速环积分增益).ModValue = 40
            ' setData shows the block's ModValue of the loop the curve uses, here 40.
            screen.setData()
            Assert.Equal("40", screen.Label11.Text)
            screen.NumericUpDown1.Value = 7
            ' Button13 fills JZAddrDataBuf and JZDataBuf and raises ComCmd.SQBJZData for the cycle
            ' to send.
            screen.Button13.PerformClick()
            Assert.Equal(New UShort() {1214, 1215, 1216}, JZAddrDataBuf)
            Assert.Equal(7US, JZDataBuf(0))
            Assert.True(Common.ComCmd.SQBJZData)
            ' The tick survives the close: CheckCurve(5) is still True afterwards.
            screen.CheckBox7.Checked = True
            screen.Close()
        End Using
        Assert.False(Common.frmSBQOpen)
        Assert.False(Common.ComCmd.StartReadSQB)
        Assert.True(CheckCurve(5))
        Common.ComCmd.SQBJZData = False
        NotifyStart = False
    End Sub

    <Fact>
    Public Sub TreeIsTheSameInEachLanguage()
        Dim contr = NewController()
        Dim texts As New List(Of String)
        For Each lang In {Common._Language.简体中文, Common._Language.繁体中文}
            Common.Language = lang
            Dim tv As New TreeView
            contr.LoadTree(tv)
            ' The node names are the same in both languages; only the texts below differ.
            Assert.Equal({"Timer", "Engine", "Motor", "Module", "Sensor", "Input", "Output"}, tv.Nodes("Config").Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
            texts.Add(tv.Nodes("Monitor").Nodes("SBQ").Text & tv.Nodes("Config").Nodes("Engine").Text)
        Next
        Assert.Equal({"示波器发动机设置", "示波器發動機設置"}, texts)
    End Sub

    <Fact>
    Public Sub ReadingTheConfigurationThroughTheCycleFillsTheOpenScreen()
        Dim contr = NewController()
        ' CAN is opened only if it is not running yet, and station 1 is the address that the
        ' register write and the cycle use.
        If Not Common._CAN_StartStatus Then Assert.True(CAN_BOOT.OpenClose_CAN(False))
        Common.ModAddr = 1
        Assert.True(CAN_BOOT.CAN_Write1Reg(1, 1101, 1234))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Engine")))
            ' One cycle runs before RConfig is raised.
            contr.Main_Cycle()
            Common.ComCmd.RConfig = True
            Dim shown = Line.Closing(Sub()
                                         ' At most 20 cycles, ending as soon as the cycle clears
                                         ' RConfig.
                                         For i As Integer = 1 To 20
                                             If Not Common.ComCmd.RConfig Then Exit For
                                             contr.Main_Cycle()
                                         Next
                                     End Sub)
            ' The test expects Line.Closing to collect exactly one text while the cycles run: the
            ' 读取配置完成 info text.
            Assert.Equal({Common_1548.Info(ParaSet_1548.info_Text.读取配置完成)}, shown)
            ' A DataGridView indexer takes the column first and the row second.
            Assert.Equal(1234US, Common.fr.Controls.OfType(Of DataGridView)().Single()(1, 1).Value)
            Common.fr.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OscilloscopePlotsCurveOneAndTheTickedCurves()
        NewController()
        ' CheckCurve keeps ticks from earlier tests (the oscilloscope test leaves index 5 set), so
        ' it is cleared to leave only curve 1.
        Array.Clear(CheckCurve, 0, CheckCurve.Length)
        Using screen As New Frm_SBQ
            screen.Show()
            screen.DoStartCmd(True)
            ' Samples 100, 300 and 200: the first is the lowest and the second the highest.
            For Each v In {100US, 300US, 200US}
                Dim words As New List(Of UShort)(New UShort(79) {})
                words(Monitor.转速) = v
                screen.DoDataNewList(words)
            Next
            Using bmp As New Bitmap(screen.AxTChart1.Width, screen.AxTChart1.Height)
                screen.AxTChart1.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
                ' Curve 1 (speed, red) runs from the bottom (100) to the top (300).
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(0, bmp.Height - 1).ToArgb())
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(4, 0).ToArgb())
            End Using
            screen.Close()
        End Using
        ' The screen's Show left NotifyStart raised, so it is cleared here.
        NotifyStart = False
    End Sub
End Class
