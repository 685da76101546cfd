Imports HGM7200N

''' <summary>The HGM7220N/HGM7220S controller as FrmMain creates it.</summary>
Public Class Part_016_Tests

    ''' <summary>
    ''' Resets the shared progress bar, label, language and Common.fr, then builds the HGM7220N
    ''' variant.
    ''' </summary>
    Private Shared Function NewController() As HGM7200N.HGM7200N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Common.fr = New Form
        Return New HGM7200N.HGM7200N("HGM7220N", True)
    End Function

    ''' <summary>Zeroes registers a test wrote, so the stand-in is left as it was found.</summary>
    Private Shared Sub Zero(ByVal First As Integer, ByVal Count As Integer)
        ' Writes 0 with function 6 to each of Count registers from First. Results are ignored, so
        ' cleanup never fails a test.
        For r As Integer = First To First + Count - 1
            ReadWriteData(1, 6, r, 0)
        Next
    End Sub

    <Fact>
    Public Sub TreeNodesOpenTheirScreensAndTheMonitorReadsWhileOpen()
        Dim contr = NewController()
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' Takes the children of the first top node, then the Optional group's children, then
            ' the second top node's children, so the last screen opened is GenStatus.
            Dim nodes = tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(0).Nodes("Optional").Nodes.Cast(Of TreeNode)).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
            For Each n As TreeNode In nodes
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            Assert.IsType(Of Frm_GenStatus)(Common.fr)
            Assert.True(Common.ComCmd.ReadMonitorData)
            Common.fr.Close()
            Assert.False(Common.ComCmd.ReadMonitorData)
        End Using
        Assert.Equal("HGM7220N", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub CycleTakesTheFirstAlarmBitAndDropsEverythingOnFailure()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.ComCmd.ReadMonitorData = False
        WorkMain_7200N.ReadUnicodeFlag = False
        Try
            ' Bits 1 (warning) and 3 (shutdown) together: bit 1 is tested first.
            Assert.True(ReadWriteData(1, 6, 0, &HA))
            ' The register at offset 5 from Addr_Monitor is copied to RealTimeData(5).
            Assert.True(ReadWriteData(1, 6, Mod_Enum_7200N.Addr_Monitor + 5, 77))
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.警告, Common.AlarmType)
            Assert.Equal(77US, RealTimeData(5))
            ' With only bit 3 set (value 8), the alarm becomes a shutdown.
            Assert.True(ReadWriteData(1, 6, 0, 8))
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            ' A failed exchange sends the cycle to the step that drops every request.
            Common.ComCmd.RConfig = True
            Common.Com_Err = True
            WorkNum = 1
            contr.Main_Cycle()
            ' The failed exchange sends the cycle to step 0. That step clears RConfig and resets
            ' AlarmType to 无报警.
            Assert.Equal(0, CInt(WorkNum))
            Common.Com_Err = False
            contr.Main_Cycle()
            Assert.False(Common.ComCmd.RConfig)
            Assert.Equal(Common._AlarmType.无报警, Common.AlarmType)
        Finally
            Common.Com_Err = False
            Zero(0, 1)
            Zero(Mod_Enum_7200N.Addr_Monitor + 5, 1)
        End Try
    End Sub

    <Fact>
    Public Sub CharacterSetOverItsLimitLetsTheCycleServeTheOtherRequests()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.ComCmd.ReadMonitorData = True
        WorkMain_7200N.ReadUnicodeFlag = False
        Try
            ' Newer font method, and a custom-character count (2) above its limit (1).
            Assert.True(ReadWriteData(1, 6, Mod_Enum_7200N.Addr_Monitor + 171, 44))
            Assert.True(ReadWriteData(1, 6, 20001, 2))
            Assert.True(ReadWriteData(1, 6, 20003, 1))
            ' Starts at step 0 with the monitor flag set. Six steps are enough to hit the
            ' oversized set and then reach case 3.
            WorkNum = 0
            For i As Integer = 1 To 6
                contr.Main_Cycle()
            Next
            Assert.False(Common.ComCmd.ReadUnicode)
            ' Case 3 has run: the request that the reset raised is served.
            Assert.False(Common.ComCmd.RModeConfig)
        Finally
            Common.ComCmd.ReadMonitorData = False
            Zero(Mod_Enum_7200N.Addr_Monitor + 171, 1)
            ' Clears registers 20000-20003, which includes the count and limit used above.
            Zero(20000, 4)
        End Try
    End Sub

    <Fact>
    Public Sub FontRestoreWithThePasswordRefusedAsksOnlyOnce()
        Line.UseStandIn()
        Dim contr = NewController()
        Common.ComCmd.ReadMonitorData = False
        WorkMain_7200N.ReadUnicodeFlag = False
        RealTimeData(171) = 44
        ' InputPassword = -1 makes the password prompt count as refused while a font restore is
        ' pending.
        InputPassword = -1
        ZK_Info.Restore_ZK = True
        Try
            ' Line.Closing is also given the InPW type, so it closes those prompts and reports
            ' them by name. Across two steps only one prompt is shown.
            Dim Shown = Line.Closing(Sub()
                                         For i As Integer = 1 To 2
                                             WorkNum = 1
                                             contr.Main_Cycle()
                                         Next
                                     End Sub, GetType(InPW))
            Assert.Equal({"InPW"}, Shown)
        Finally
            ' Font restore flag cleared in Finally so later cycles do not prompt.
            ZK_Info.Restore_ZK = False
        End Try
    End Sub

    <Fact>
    Public Sub WriteSendsTheLabelsButNotThePasswordAndReadBringsThemBack()
        Line.UseStandIn()
        NewController()
        Dim pw = Mod_Enum_7200N.Config_1600.口令设置
        Try
            ' Older font method: a Chinese character is its place in ConstHZ_Str & NewHZ_Str.
            RealTimeData(171) = 0
            ConstHZ_Str = "温度"
            NewHZ_Str = ""
            Flag_WriteNewWord = False
            ' 温 and 度 are at places 0 and 1 of ConstHZ_Str. 高 is missing, so it is appended to
            ' NewHZ_Str as place 2 and Flag_WriteNewWord is set.
            Config_string.开关量输入口1显示字符串 = "温度高 A"
            Assert.True(HGM7200NMain_F.String_to_Config())
            Assert.True(Flag_WriteNewWord)
            Assert.Equal("高", NewHZ_Str)
            Assert.True(ReadWriteData(1, 3, Mod_Enum_7200N.Addr_Config_1600 + pw, 1))
            Dim before = Define_7200N.InData(0)
            ' Picks a value different from the one on the line: 1234 gives 4321, anything else
            ' gives 1234.
            BigConfig_1600.ConfigList(pw).IndataValue = CUShort(If(before = 1234, 4321, 1234))
            IFWriteContrPassword = False
            Common.CancelFlag = False
            Assert.True(ReadModConfig(BigConfig_2500, 10))
            Assert.True(ReadModConfig(BigConfig_1600, 10))
            Assert.True(WriteConfig(BigConfig_2500, 10, 10))
            Assert.True(WriteConfig(BigConfig_1600, 20, 10))
            Assert.True(ReadWriteData(1, 3, Mod_Enum_7200N.Addr_Config_1600 + pw, 1))
            ' With IFWriteContrPassword off, the write of block 1600 leaves the password register
            ' unchanged.
            Assert.Equal(before, Define_7200N.InData(0))
            ' Input 1's label starts at 2505, two bytes a word, the first in the low byte.
            Assert.True(ReadWriteData(1, 3, 2505, 3))
            ' The three characters give the bytes FA 00, FA 01 and FA 02, so each word is &HFA in
            ' the low byte and the place in the high byte.
            Assert.Equal({&HFAUS, &H1FAUS, &H2FAUS}, Define_7200N.InData)
            Config_string.开关量输入口1显示字符串 = ""
            ' The local block is wiped and re-read, so the text rebuilt by Config_to_String can
            ' only come from the line.
            BigConfig_2500.InitValue()
            Assert.True(ReadConfig(BigConfig_2500, 50))
            HGM7200NMain_F.Config_to_String()
            Assert.Equal("温度高 A", Config_string.开关量输入口1显示字符串)
            ' With IFWriteContrPassword on, the password entry is sent and matches the local
            ' value.
            IFWriteContrPassword = True
            Assert.True(WriteConfig(BigConfig_1600, 20, 10))
            Assert.True(ReadWriteData(1, 3, Mod_Enum_7200N.Addr_Config_1600 + pw, 1))
            Assert.Equal(BigConfig_1600.ConfigList(pw).IndataValue, Define_7200N.InData(0))
            ' A cancelled write stops before sending.
            Common.CancelFlag = True
            BigConfig_1600.ConfigList(pw).IndataValue = 99
            Assert.False(BigConfig_1600.WriteConfig(20, 10))
        Finally
            IFWriteContrPassword = False
            Common.CancelFlag = False
            ' Zeroes both whole blocks on the line, whatever was written.
            Zero(Mod_Enum_7200N.Addr_Config_2500, BigConfig_2500.ConfigList.Count)
            Zero(Mod_Enum_7200N.Addr_Config_1600, BigConfig_1600.ConfigList.Count)
        End Try
    End Sub

    <Fact>
    Public Sub CharacterSetReadDropsASetOverItsLimitOrAnEmptyArea()
        Line.UseStandIn()
        NewController()
        RealTimeData(171) = 44
        Try
            ' 11000 holds the fixed count 2, followed by two fixed codes. In the new area, 20001
            ' holds the count 2 and 20003 the limit 1.
            Assert.True(ReadWriteData(1, 6, 11000, 2))
            Assert.True(ReadWriteData(1, 6, 11001, &H6E29))
            Assert.True(ReadWriteData(1, 6, 11002, &H5EA6))
            Assert.True(ReadWriteData(1, 6, 20001, 2))
            Assert.True(ReadWriteData(1, 6, 20003, 1))
            Assert.True(ReadWriteData(1, 6, 20004, &H9AD8))
            Assert.True(ReadWriteData(1, 6, 20005, &H4F4E))
            ' A new-character count above its limit makes ReadUnicode fail and leaves NewZK_Str
            ' empty.
            Assert.False(WorkMain_7200N.ReadUnicode())
            Assert.Equal("", ZK_Info.NewZK_Str)
            ' With the limit raised to 10, both areas are taken. NewZK_Unicode is the new codes in
            ' hex, four digits each.
            Assert.True(ReadWriteData(1, 6, 20003, 10))
            Assert.True(WorkMain_7200N.ReadUnicode())
            Assert.Equal("温度", ZK_Info.FixZk_Str)
            Assert.Equal("高低", ZK_Info.NewZK_Str)
            Assert.Equal("9AD84F4E", ZK_Info.NewZK_Unicode)
            ' With both new codes at &HFFFF the area counts as empty: the read still succeeds,
            ' with count 0 and no characters.
            Assert.True(ReadWriteData(1, 6, 20004, &HFFFF))
            Assert.True(ReadWriteData(1, 6, 20005, &HFFFF))
            Assert.True(WorkMain_7200N.ReadUnicode())
            Assert.Equal(0, ZK_Info.NewZK_Num)
            Assert.Equal("", ZK_Info.NewZK_Str)
        Finally
            Zero(11000, 3)
            Zero(20000, 6)
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackWithItsLabels()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p016.hgm")
        ' Newer font method: glyphs are coded by their place in the fixed and new tables.
        RealTimeData(171) = 44
        ZK_Info.FixZk_Str = "温度"
        ZK_Info.NewZK_Str = "高"
        Config_string.维护警告字符串 = "高温度"
        Assert.True(HGM7200NMain_F.String_to_Config())
        BigConfig_1000.ConfigList(1).IndataValue = 240
        ' The password flag goes into the file. After a fresh controller and a manual reset to
        ' False, loading brings back True.
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        contr = NewController()
        IFWriteContrPassword = False
        ' A fresh controller gives entry 1 of block 1000 the value 230, so 240 after loading comes
        ' from the file.
        Assert.Equal(230US, BigConfig_1000.ConfigList(1).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(240US, BigConfig_1000.ConfigList(1).IndataValue)
        Assert.True(IFWriteContrPassword)
        Assert.Equal("高温度", Config_string.维护警告字符串)
        IFWriteContrPassword = False
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub FlashTakesTheLanguagePackAndTheGlyphCheckFindsAMismatch()
        Line.UseStandIn()
        NewController()
        RealTimeData(171) = 0
        ConstHZ_Str = "温"
        NewHZ_Str = ""
        ' 温 takes two columns and is coded by its place; the line is padded to 22 columns.
        MenuString = Frm_Translate.LineCodes("温A")
        Assert.Equal("FA0041" & String.Concat(Enumerable.Repeat("20", 19)), MenuString)
        Assert.True(HGM7200NMain_F.WriteFlashString())
        ' Reading 6 from the string area returns the three bytes sent first.
        Assert.True(ReadWriteZiKu(1, 11, Mod_Enum_7200N.mainotherString_Addr, 6))
        Assert.Equal(New Byte() {&HFA, 0, &H41}, readzkList.ToArray())
        ZK_Info.NewZK_Str = "AB"
        ZK_Info.NewZK_Num = 2
        Assert.True(ClrFlashZK_New())
        Assert.True(WriteFlashZK_New())
        ' CheckZK gives 1 when the flash matches NewZK_Str, 2 when it differs ("AC" against the
        ' written "AB"), and 0 when the exchange fails.
        Assert.Equal(1, CheckZK())
        ZK_Info.NewZK_Str = "AC"
        Assert.Equal(2, CheckZK())
        Common.Com_Err = True
        Assert.Equal(0, CheckZK())
        Common.Com_Err = False
    End Sub
    <Fact>
    Public Sub UsbLinkCarriesTheRegistersAndTheFlash()
        NewController()
        ' As FrmMain's port box sets the USB item.
        Common.ComStyle = Common._ComType.USB
        Common.USB_Com = True
        Try
            ' Writes and reads back register 1606 over the USB link.
            Assert.True(ReadWriteData(1, 6, 1606, 9))
            Assert.True(ReadWriteData(1, 3, 1606, 1))
            Assert.Equal(9US, InData(0))
            ' Function 10 writes the hex string to the flash area, and function 11 reads it back
            ' into readzkList.
            Assert.True(ReadWriteZiKu(1, 10, Mod_Enum_7200N.mainotherString_Addr, 6, "FA0042"))
            Assert.True(ReadWriteZiKu(1, 11, Mod_Enum_7200N.mainotherString_Addr, 6))
            Assert.Equal(New Byte() {&HFA, 0, &H42}, readzkList.ToArray())
        Finally
            Common.USB_Com = False
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub

    <Fact>
    Public Sub LanguagePackBecomesMenuCodesAndNewGlyphs()
        NewController()
        ' Newer font method, with 温 as the only fixed character and the new tables emptied first.
        RealTimeData(171) = 44
        ZK_Info.FixZk_Str = "温"
        ZK_Info.NewZK_Str = ""
        ZK_Info.NewZK_Unicode = ""
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p016.lang")
        IO.File.WriteAllLines(file, {"温高", "Stop"}, System.Text.Encoding.Unicode)
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            ' As FrmMain's system tools menu opens it.
            Dim f As New Frm_Translate With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .MdiParent = mdi, .WindowState = FormWindowState.Maximized}
            f.Show()
            f.Fill(file, 1)
            f.MakeMenuString()
            f.Close()
        End Using
        ' 高 is new: it joins the new table, coded from &HF000 on, and is written with the pack.
        Assert.Equal("高", ZK_Info.NewZK_Str)
        Assert.True(ZK_Info.LangString_WriteZk)
        ' Traced: 温 is FA00, and 高 is F000 (two columns each) plus 18 spaces, making 22 columns.
        ' "Stop" is four bytes plus 18 spaces, another 22.
        Assert.Equal("FA00F000" & String.Concat(Enumerable.Repeat("20", 18)) & "53746F70" & String.Concat(Enumerable.Repeat("20", 18)), MenuString)
    End Sub
End Class
