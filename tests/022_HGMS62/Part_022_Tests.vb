Imports HGMS62

''' <summary>The HGMS61/HGMS62 controller as FrmMain creates it.</summary>
Public Class Part_022_Tests

    ''' <summary>
    ''' Fills the shared Common fields with a new progress bar and current form and sets English
    ''' before the controller is built, so each test starts from the same language.
    ''' </summary>
    Private Shared Function NewController() As HGMS62.HGMS62
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.Language = Common._Language.英文
        Common.fr = New Form
        Return New HGMS62.HGMS62("HGMS62", True)
    End Function

    <Fact>
    Public Sub TreeNodesOpenTheirScreens()
        Dim contr = NewController()
        Common.ComData_Err = True
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' The nodes opened are those of the first root, then the ones under its Optional node,
            ' then those of the second root, and the last of them is the DM screen checked below.
            Dim nodes = tv.Nodes(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes(0).Nodes("Optional").Nodes.Cast(Of TreeNode)).Concat(tv.Nodes(1).Nodes.Cast(Of TreeNode))
            For Each n As TreeNode In nodes
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' The DM screen requests monitor reads while open and, with the link flagged as
            ' failed, shows "- - -". Closing it withdraws the request.
            Dim dm = Assert.IsType(Of Frm_DM)(Common.fr)
            Assert.True(Common.ComCmd.ReadMonitorData)
            Assert.Equal("- - -", dm.Label180.Text)
            dm.Close()
            Assert.False(Common.ComCmd.ReadMonitorData)
        End Using
        ' The name passed to the constructor becomes the controller's configuration name.
        Assert.Equal("HGMS62", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub CycleReadsTheAlarmAndTheDMFaultsTheScreenShows()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Common shutdown (bit 1 of status word 0), one DM1 fault: SPN 70000 (high word first in
        ' 239), FMI 3 occurring 5 times.
        Assert.True(ReadWriteData(1, 6, Addr_JianKong, 2))
        Assert.True(ReadWriteData(1, 6, Addr_Monitor + Mod_Enum_7200N.Monitor.ECU停机报警, 1))
        ' SPN 70000 is split over two registers: 70000 And &HFFFF = 4464 goes to DM1报警SPN1SPN, and
        ' the remaining 1 (70000 = 1 × 65536 + 4464) goes to DM1报警SPN1SPN1.
        Assert.True(ReadWriteData(1, 6, Addr_Monitor + Mod_Enum_7200N.Monitor.DM1报警SPN1SPN, 70000 And &HFFFF))
        Assert.True(ReadWriteData(1, 6, Addr_Monitor + Mod_Enum_7200N.Monitor.DM1报警SPN1SPN1, 1))
        ' &H503 packs FMI 3 in the low byte and the occurrence count 5 in the high byte.
        Assert.True(ReadWriteData(1, 6, Addr_Monitor + Mod_Enum_7200N.Monitor.DM1报警SPN1FMI_OC, &H503))
        Try
            WorkNum = 1
            contr.Main_Cycle()
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            Using mdi As New Form With {.IsMdiContainer = True}
                Common.Frm_MDI = mdi
                mdi.Show()
                Dim tv As New TreeView
                contr.LoadTree(tv)
                contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Monitor").Nodes("DM")))
                Dim dm = Assert.IsType(Of Frm_DM)(Common.fr)
                ' The screen joins the two SPN words back into 70000 and splits the packed word
                ' into 3 and 5.
                Assert.Equal({"70000", "3", "5"}, {dm.Label180.Text, dm.Label181.Text, dm.Label182.Text})
                Assert.True(dm.Panel20.Enabled)
                Assert.False(dm.Panel21.Enabled)
                dm.Close()
            End Using
        Finally
            ' Only the status word and the ECU shutdown register are cleared afterwards, and the
            ' DM1 registers keep their values.
            For Each r In {Addr_JianKong, Addr_Monitor + Mod_Enum_7200N.Monitor.ECU停机报警}
                ReadWriteData(1, 6, r, 0)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub WriteSendsWhatChangedButNotThePasswordAndReadBringsItBack()
        Line.UseStandIn()
        Dim contr = NewController()
        Assert.True(WorkMain_HGMS62.ReadAllConfig())
        Dim speed = Addr_Config_1200 + Mod_Enum_7200N.Config_1200.发动机额定转速
        Dim password = BigConfig_1600.ConfigList(Mod_Enum_7200N.Config_1600.口令设置).ModValue
        ' The new speed is 1500 when the controller holds 1800 and 1800 otherwise, so it always
        ' differs from what was read.
        Dim newSpeed = CUShort(If(BigConfig_1200.ConfigList(2).ModValue = 1800, 1500, 1800))
        BigConfig_1200.ConfigList(2).IndataValue = newSpeed
        BigConfig_1600.ConfigList(Mod_Enum_7200N.Config_1600.口令设置).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Common.CancelFlag = False
        Assert.True(WorkMain_HGMS62.WriteAllConfig())
        ' Function 3 reads the speed register straight back into InData(0), showing the write
        ' reached it.
        Assert.True(ReadWriteData(1, 3, speed, 1))
        Assert.Equal(newSpeed, InData(0))
        ' A cancelled write stops at the first register it would send.
        BigConfig_1200.ConfigList(2).IndataValue = 1000
        Common.CancelFlag = True
        Assert.False(WorkMain_HGMS62.WriteAllConfig())
        Common.CancelFlag = False
        Assert.True(WorkMain_HGMS62.ReadAllConfig())
        Assert.Equal(newSpeed, BigConfig_1200.ConfigList(2).IndataValue)
        ' The changed password was not written, since IFWriteContrPassword was False.
        Assert.Equal(password, BigConfig_1600.ConfigList(Mod_Enum_7200N.Config_1600.口令设置).IndataValue)
    End Sub

    <Fact>
    Public Sub EngineScreenIsSavedToTheFileAndReloadedFromIt()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p022.hgm")
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes("Engine")))
            Dim engine = Assert.IsType(Of Frm_Engine)(Common.fr)
            ' Values set on the open engine screen go into the file, so SaveFile takes them from
            ' the screen.
            engine.EditConfig_12.CValue = 1800
            ' Start succeeds on frequency and oil pressure: bits 1 + 4, stored as 5 - 1.
            engine.CheckBox1.Checked = True
            engine.CheckBox2.Checked = False
            engine.CheckBox3.Checked = True
            Assert.True(contr.SaveFile(file))
            ' SaveFile first copies the screen into the blocks, so ConfigList(34) already holds 5
            ' - 1 = 4.
            Assert.Equal(4US, BigConfig_1200.ConfigList(34).IndataValue)
            ' Both values are scrambled, so LoadFile must restore the blocks and also refresh the
            ' open screen.
            BigConfig_1200.ConfigList(2).IndataValue = 0
            BigConfig_1200.ConfigList(34).IndataValue = 1
            Assert.True(contr.LoadFile(file))
            Assert.Equal(1800US, BigConfig_1200.ConfigList(2).IndataValue)
            Assert.Equal(1800, engine.EditConfig_12.CValue)
            Assert.Equal({True, False, True}, {engine.CheckBox1.Checked, engine.CheckBox2.Checked, engine.CheckBox3.Checked})
            engine.Close()
        End Using
        ' A name not ending in .hgm is refused on save, and a file that does not exist is refused
        ' on load.
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub LabelTextsKeepTheirCharactersThroughTheRegisters()
        NewController()
        ' ConstHZ_Str is the character table the controller already holds, NewHZ_Str holds the
        ' characters to add, and Flag_WriteNewWord marks that one was added.
        ConstHZ_Str = "中"
        NewHZ_Str = ""
        Flag_WriteNewWord = False
        ' A character the table lacks is added once; ASCII takes one byte, a character two.
        HGM7200NMain_F.WriteZiKu("油中油 A")
        Assert.Equal("油", NewHZ_Str)
        Assert.True(Flag_WriteNewWord)
        ' Each register holds two bytes with the first in the low byte. A character is lead byte
        ' &HFA plus its index in the tables (中 0, 油 1), so "油中" fills registers 5 and 6, and "AB"
        ' packs into register 7 as 65 + 66 × 256.
        HGM7200NMain_F.String_Conversion_Config("油中AB", BigConfig_2500, 5, 10)
        Assert.Equal(&HFA + 256 * 1, CInt(BigConfig_2500.ConfigList(5).IndataValue))
        Assert.Equal(&HFA + 256 * 0, CInt(BigConfig_2500.ConfigList(6).IndataValue))
        Assert.Equal(66 * 256 + 65, CInt(BigConfig_2500.ConfigList(7).IndataValue))
        ' Converting the ten registers back gives the original text.
        Assert.Equal("油中AB", HGM7200NMain_F.Config_Conversion_String(BigConfig_2500, 5, 10))
        ' Without the table the characters read as spaces.
        ConstHZ_Str = ""
        NewHZ_Str = ""
        ' With both tables empty, the two characters become blanks, and the result is exactly
        ' "AB", so the blanks are not kept.
        Assert.Equal("AB", HGM7200NMain_F.Config_Conversion_String(BigConfig_2500, 5, 10))
        ' A lead byte as the last byte of the text has no trail and reads as a space.
        BigConfig_2500.ConfigList(14).IndataValue = &HFA41
        Assert.EndsWith("A", HGM7200NMain_F.Config_Conversion_String(BigConfig_2500, 5, 10))
    End Sub

    <Fact>
    Public Sub NewCharactersGoToTheControllerAndReadBack()
        Line.UseStandIn()
        NewController()
        Dim table = CUInt(ChineseUcode_Addr)
        ' Table registers 0 and 1 are set to 1 and 0 and register 4 to the code of "中", and
        ' ReadAllUnicode then yields "中" as ConstHZ_Str.
        Assert.True(ReadWriteData(1, 6, table, 1))
        Assert.True(ReadWriteData(1, 6, table + 1, 0))
        Assert.True(ReadWriteData(1, 6, table + 4, AscW("中"c)))
        Try
            Assert.True(HGM7200NMain_F.ReadAllUnicode())
            Assert.Equal("中", ConstHZ_Str)
            ' "中" is already known, so only "文" is queued, and after WriteFont a fresh read
            ' returns 中 as known and 文 as new.
            HGM7200NMain_F.WriteZiKu("中文")
            Assert.True(HGM7200NMain_F.WriteFont(10, 90))
            ConstHZ_Str = ""
            NewHZ_Str = ""
            Assert.True(HGM7200NMain_F.ReadAllUnicode())
            Assert.Equal({"中", "文"}, {ConstHZ_Str, NewHZ_Str})
            ' Flash writes use the serial line only.
            Common.ComStyle = Common._ComType.TCP_IP
            ' Over TCP/IP, WriteFlashString returns False.
            Assert.False(HGM7200NMain_F.WriteFlashString())
        Finally
            Common.ComStyle = Common._ComType.COM
            ' The first two table registers are reset even when an assertion fails.
            ReadWriteData(1, 6, table, 0)
            ReadWriteData(1, 6, table + 1, 0)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedExchangeDropsThePendingRead()
        Line.UseStandIn()
        Dim contr = NewController()
        ' With Com_Err set, the first cycle flags ComData_Err and the second clears RConfig, so
        ' the failed read is not repeated.
        Common.ComCmd.RConfig = True
        Common.Com_Err = True
        Try
            WorkNum = 1
            contr.Main_Cycle()
            Assert.True(Common.ComData_Err)
            contr.Main_Cycle()
            Assert.False(Common.ComCmd.RConfig)
        Finally
            Common.Com_Err = False
        End Try
    End Sub

    <Theory>
    <InlineData(Common._Language.简体中文, "模块配置", "发动机设置", "发动机选项", "00 非电喷机组")>
    <InlineData(Common._Language.繁体中文, "模塊配置", "發動機設置", "發動機選項", "00 非電噴機組")>
    <InlineData(Common._Language.英文, "Module", "Engine", "Engine Options", "00 Conventional Engine")>
    Public Sub TreeAndEngineScreenFollowTheLanguage(lang As Common._Language, root As String, node As String, group As String, engineType As String)
        Dim contr = NewController()
        ' The controller is built in English and the language is changed afterwards, so the tree
        ' and the engine screen follow the language in force when they are loaded and opened.
        Common.Language = lang
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal(root, tv.Nodes(0).Text)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes("Engine")))
            Dim engine = Assert.IsType(Of Frm_Engine)(Common.fr)
            Assert.Equal({node, group, engineType}, {engine.Text, engine.GroupBox1.Text, CStr(engine.ComboBox1.Items(0))})
            engine.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReadThroughTheCycleFillsTheOpenEngineScreen()
        Line.UseStandIn()
        Dim contr = NewController()
        Dim speed As UShort = 1700
        ' Every register of the 1200 block gets its initial value except index 2, the speed, which
        ' gets 1700.
        For i = 0 To BigConfig_1200.ConfigList.Count - 1
            Assert.True(ReadWriteData(1, 6, Addr_Config_1200 + i, If(i = 2, speed, BigConfig_1200.ConfigList(i).InitValue)))
        Next
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes("Engine")))
            Dim engine = Assert.IsType(Of Frm_Engine)(Common.fr)
            ' Monitor reads are switched off so the cycles carry only the configuration read, and
            ' the loop ends once a cycle clears RConfig.
            Common.ComCmd.ReadMonitorData = False
            Common.ComCmd.RConfig = True
            WorkNum = 1
            Dim shown = Line.Closing(Sub()
                                         While Common.ComCmd.RConfig
                                             contr.Main_Cycle()
                                         End While
                                     End Sub)
            Assert.Equal({"Read configuration completed"}, shown)
            ' The completed read reaches the open engine screen.
            Assert.Equal(CInt(speed), engine.EditConfig_12.CValue)
            engine.Close()
        End Using
    End Sub
End Class
