Imports System.IO
Imports HGM4100LT

''' <summary>The HGM4100LT/HGM4120LT controller as FrmMain creates it.</summary>
Public Class Part_010_Tests

    <Fact>
    Public Sub TreeShowsMainsOnlyFor4120AndEveryNodeOpensItsScreen()
        Common.Language = Common._Language.简体中文
        ' TopLable is set because the node events below write the node text into it.
        Common.TopLable = New Label
        Dim tv As New TreeView
        ' The HGM4100LT name builds no Mains node; the HGM4120LT name adds one.
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        contr.LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        contr = New HGM4100LT.HGM4100LT("HGM4120LT", True)
        contr.LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            Dim nodes As New List(Of TreeNode)
            ' Gathers only three levels: top nodes, their children and their grandchildren. Any
            ' deeper node is not visited.
            For Each top As TreeNode In tv.Nodes
                nodes.Add(top)
                For Each n As TreeNode In top.Nodes
                    nodes.Add(n)
                    nodes.AddRange(n.Nodes.Cast(Of TreeNode)())
                Next
            Next
            For Each n In nodes
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
                Assert.Equal(n.Text, Common.TopLable.Text)
            Next
            ' The Sensor node under Config opens Frm_TemperatureSensor_4100LT.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Sensor")))
            Assert.IsType(Of Frm_TemperatureSensor_4100LT)(Common.fr)
            Common.fr.Close()
        End Using
        ' ComCmd is shared between tests, so the event-log request flag is cleared before the next
        ' test.
        Common.ComCmd.ReadEventLog = False
    End Sub

    <Fact>
    Public Sub ChangedRegistersAreWrittenOverSerialButNotThePasswordUnlessAsked()
        Line.UseStandIn()
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        ' The progress bar and CancelFlag are set here, since this test has no helper that sets
        ' them before the writes.
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.CancelFlag = False
        Assert.True(BigConfig_1000.ReadModValue() AndAlso BigConfig_1101.ReadModValue())
        ' Xor 3 and Xor 1 change each entry away from the value just read, so all three entries
        ' differ from their ModValue.
        Dim v = CUShort(BigConfig_1000.ConfigList(5).ModValue Xor 3)
        BigConfig_1000.ConfigList(5).IndataValue = v
        Dim pw = BigConfig_1000.ConfigList(73).ModValue
        BigConfig_1000.ConfigList(73).IndataValue = CUShort(pw Xor 1)
        Dim r4 = BigConfig_1101.ConfigList(4).ModValue
        BigConfig_1101.ConfigList(4).IndataValue = CUShort(r4 Xor 1)
        IFWriteContrPassword = False
        ' AndAlso: if the block 1000 write fails, block 1101 is not written.
        Assert.True(BigConfig_1000.WriteConfig(0, 50) AndAlso BigConfig_1101.WriteConfig(50, 50))
        Assert.True(BigConfig_1000.ReadConfig() AndAlso BigConfig_1101.ReadConfig())
        Assert.Equal(v, BigConfig_1000.ConfigList(5).IndataValue)
        ' Entry 73 keeps the controller's value because the password is skipped. Entry 4 of block
        ' 1101 is expected unchanged as well.
        Assert.Equal(pw, BigConfig_1000.ConfigList(73).IndataValue)
        Assert.Equal(r4, BigConfig_1101.ConfigList(4).IndataValue)
        BigConfig_1000.ConfigList(73).IndataValue = CUShort(pw Xor 1)
        ' With IFWriteContrPassword True, the changed entry 73 is written and then read back.
        IFWriteContrPassword = True
        Assert.True(BigConfig_1000.WriteConfig(0, 50) AndAlso BigConfig_1000.ReadConfig())
        Assert.Equal(CUShort(pw Xor 1), BigConfig_1000.ConfigList(73).IndataValue)
        IFWriteContrPassword = False
    End Sub

    <Fact>
    Public Sub CycleReadsLiveDataAndAlarmAndTheVersionGatesTheFlexibleSensor()
        Line.UseStandIn()
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        ' Register 50 gets 31, register 2064 gets 777, and coil 2 goes on.
        Assert.True(ReadWriteData(1, 6, 50, 31) AndAlso ReadWriteData(1, 6, 2064, 777) AndAlso ReadWriteData(1, 5, 2, &HFF00))
        WorkNum = 1
        contr.Main_Cycle()
        Assert.Equal(31US, RealTimeData(50))
        Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
        ' Entry 4 of block 2060 is register 2064, yet at version 31 it reads as 1, not 777.
        Assert.True(BigConfig_2060.ReadConfig())
        Assert.Equal(1US, BigConfig_2060.ConfigList(4).IndataValue)
        ' At version 32 with coil 2 off, the alarm clears and entry 4 reads 777.
        Assert.True(ReadWriteData(1, 6, 50, 32) AndAlso ReadWriteData(1, 5, 2, 0))
        WorkNum = 1
        contr.Main_Cycle()
        Assert.Equal(Common._AlarmType.无报警, Common.AlarmType)
        Assert.True(BigConfig_2060.ReadConfig())
        Assert.Equal(777US, BigConfig_2060.ConfigList(4).IndataValue)
    End Sub

    <Fact>
    Public Sub ConfigIsReadOverTheCloudUntilAnotherProgramHoldsTheLock()
        Line.UseStandIn()
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        Assert.True(ReadWriteData(1, 6, 2003, 77))
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p010"
        Mod_HTTP.GuidStr = "p010-a"
        Common.ComStyle = Common._ComType.Cloud
        Try
            ' Entry 3 of block 2000 is register 2003, which holds 77.
            Assert.True(BigConfig_2000.ReadConfig())
            Assert.Equal(77US, BigConfig_2000.ConfigList(3).IndataValue)
            ' Under another GuidStr the lock taken by p010-a is still held, so the read fails and
            ' sets ComData_Err.
            Mod_HTTP.GuidStr = "p010-b"
            Assert.False(BigConfig_2059.ReadConfig())
            Assert.True(Common.ComData_Err)
        Finally
            ' Restores the holder's GuidStr, releases the lock and returns to serial, even when an
            ' assertion above failed.
            Mod_HTTP.GuidStr = "p010-a"
            Mod_HTTP.Unlock_Cloud()
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndBadFilesChangeNothing()
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        Dim file = Path.Combine(Path.GetTempPath(), "p010.hgm")
        BigConfig_2060.ConfigList(4).IndataValue = 4321
        ' IFWriteContrPassword is saved with the file and restored by LoadFile, as the True after
        ' loading shows.
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        ' Zeroed so that the 4321 after LoadFile can only come from the file.
        BigConfig_2060.ConfigList(4).IndataValue = 0
        IFWriteContrPassword = False
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_2060.ConfigList(4).IndataValue)
        Assert.True(IFWriteContrPassword)
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
        ' Without the IFWriteContrPassword element the file is refused before any value changes.
        IO.File.WriteAllText(file, "<Controller><Config><Config_2060><N0001 Value=""9""/></Config_2060></Config></Controller>")
        ' Entry 0 of block 2060 keeps 1, the value it held before, so the file's 9 is never
        ' applied.
        Assert.False(contr.LoadFile(file))
        Assert.Equal(1US, BigConfig_2060.ConfigList(0).IndataValue)
        IFWriteContrPassword = False
    End Sub

    <Fact>
    Public Sub OldTextFileIsConvertedIntoTheNextFreeName()
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        Dim dir = Path.Combine(Path.GetTempPath(), "p010conv")
        ' The directory is emptied so that old_1.hgm is the first free name, and the second
        ' conversion has to take old_2.hgm.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "old.hgm")
        ' Five characters a value from position 11; BigConfig_1101 starts at slot 101.
        Dim text = New String(" "c, 10) & "  123" & New String(" "c, 500) & "  456"
        ' 123 is field 0 and 456 is field 101, the first entry of block 1101. Field 1 is blank and
        ' gives 0.
        Assert.True(contr.ConvertConfigFile(file, text))
        Assert.True(IO.File.Exists(Path.Combine(dir, "old_1.hgm")))
        Assert.Equal(123US, BigConfig_1000.ConfigList(0).IndataValue)
        Assert.Equal(0US, BigConfig_1000.ConfigList(1).IndataValue)
        Assert.Equal(456US, BigConfig_1101.ConfigList(0).IndataValue)
        Assert.True(contr.ConvertConfigFile(file, text))
        Assert.True(IO.File.Exists(Path.Combine(dir, "old_2.hgm")))
    End Sub

    <Fact>
    Public Sub ReadFillsTheOpenScreenAndItsEditIsWrittenToTheController()
        Line.UseStandIn()
        ' Set here because this test has no NewController helper to hand them over.
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Common.Language = Common._Language.英文
        Common.TopLable = New Label
        Dim contr As New HGM4100LT.HGM4100LT("HGM4100LT", True)
        ' Register 2003 gets 51, and row 3 of the Scheduled Run grid is expected to show it.
        Assert.True(ReadWriteData(1, 6, 2003, 51))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Scheduled Run")))
            Dim grid = Common.fr.Controls.OfType(Of DataGridView)().Single()
            ' The cycle as FrmMain's timer runs it, from the live-data step to the requested read or write.
            Dim Cycle = Function(Done As Func(Of Boolean)) Line.Closing(Sub()
                                                                             WorkNum = 1
                                                                             ' At most five steps from the live-data step,
                                                                             ' stopping as soon as Done holds.
                                                                             For i As Integer = 1 To 5
                                                                                 contr.Main_Cycle()
                                                                                 If Done() Then Exit For
                                                                             Next
                                                                         End Sub)
            Common.ComCmd.RConfig = True
            ' With English chosen, the collected message is the English completion text.
            Assert.Equal({"Read configuration completed!"}, Cycle(Function() Not Common.ComCmd.RConfig))
            Assert.Equal("51", CStr(grid.Rows(3).Cells(1).Value))
            ' After this edit the write sends 77 to register 2003, which a direct read then
            ' checks.
            grid.Rows(3).Cells(1).Value = "77"
            Common.ComCmd.WConfig = True
            Assert.Equal({"Module configuration written!"}, Cycle(Function() Not Common.ComCmd.WConfig))
            Assert.True(ReadWriteData(1, 3, 2003, 1))
            Assert.Equal(77US, Define_4100LT.InData(0))
            Common.fr.Close()
        End Using
    End Sub
End Class
