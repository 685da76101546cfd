Imports HGM7100N

''' <summary>The HGM7110N/7120N controller as FrmMain creates it.</summary>
Public Class Part_015_Tests

    ''' <summary>
    ''' Besides the progress bar and language, also gives Common.fr and TopLable fresh controls.
    ''' Name picks the model variant, and the tree differs between HGM7110N and HGM7120N.
    ''' </summary>
    Private Shared Function NewController(ByVal Name As String) As HGM7100N.HGM7100N
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.Language = Common._Language.英文
        Common.fr = New Form
        Common.TopLable = New Label
        Return New HGM7100N.HGM7100N(Name, True)
    End Function

    ''' <summary>
    ''' Depth-first walk: each node is yielded before its children, recursively. This reaches the
    ''' nested Output and Optional screens.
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
    Public Sub EveryTreeNodeOpensItsScreen()
        Dim tv As New TreeView
        NewController("HGM7110N").LoadTree(tv)
        ' The HGM7110N tree has no Mains node under Config.
        Assert.Null(tv.Nodes("Config").Nodes("Mains"))
        Dim contr = NewController("HGM7120N")
        contr.LoadTree(tv)
        ' The HGM7120N tree is loaded into the same TreeView and has exactly three top nodes, so
        ' LoadTree rebuilds rather than appends.
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' Every node, group nodes included, must open a screen titled like the node.
            For Each n In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            ' The numbered output screens show their own registers of block 3000 and 4000-4200.
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Output").Nodes("Output3")))
            ' Output3's first grid row starts at register 3030, Output5_6 at 3074 and Optional3 at
            ' 4200.
            Assert.Equal(3030, CInt(Assert.IsType(Of Frm_Out_Delay_User)(Common.fr).Controls.OfType(Of DataGridView).First.Rows(0).Cells(0).Value))
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Output").Nodes("Output5_6")))
            Assert.Equal(3074, CInt(Common.fr.Controls.OfType(Of DataGridView).First.Rows(0).Cells(0).Value))
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Optional").Nodes("Optional3")))
            Assert.Equal(4200, CInt(Common.fr.Controls.OfType(Of DataGridView).First.Rows(0).Cells(0).Value))
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Monitor").Nodes("GenStatus")))
            ' Opening GenStatus starts the live reads, and closing it stops them.
            Assert.True(Common.ComCmd.ReadMonitorData)
            Common.fr.Close()
            Assert.False(Common.ComCmd.ReadMonitorData)
        End Using
        Assert.Equal("HGM7120N", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub WriteSendsWhatChangedButNotThePasswordAndReadBringsItBack()
        Line.UseStandIn()
        NewController("HGM7120N")
        ' Fills the blocks from the line first, so the changes below are compared against real
        ' register values.
        Assert.True(WorkMain_7100N.ReadAllConfig())
        ' Picks a value different from the current one: 400 gives 230, anything else gives 400. A
        ' read-back of volt then proves the write.
        Dim volt = CUShort(If(BigConfig_1300.ConfigList(2).ModValue = 400, 230, 400))
        Dim password = BigConfig_1600.ConfigList(3).ModValue
        BigConfig_1300.ConfigList(2).IndataValue = volt
        ' XOR 1 flips the lowest bit, so the local password differs. With IFWriteContrPassword
        ' off, the read at 299 must still give the old value.
        BigConfig_1600.ConfigList(3).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Assert.True(WorkMain_7100N.WriteAllConfig())
        ' Register 1302 is entry 2 of block 1300.
        Assert.True(ReadWriteData(1, 3, 1302, 1))
        Assert.Equal(volt, InData(0))
        ' A cancelled write stops at the first register it would send.
        BigConfig_1300.ConfigList(2).IndataValue = 1000
        Common.CancelFlag = True
        ' With CancelFlag set, WriteConfig returns False. The read at 297 returning volt shows
        ' that 1000 never reached the line.
        Assert.False(BigConfig_1300.WriteConfig(0, 10))
        Common.CancelFlag = False
        Assert.True(WorkMain_7100N.ReadAllConfig())
        Assert.Equal(volt, BigConfig_1300.ConfigList(2).IndataValue)
        Assert.Equal(password, BigConfig_1600.ConfigList(3).IndataValue)
        ' The same registers come back over the cloud link.
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "p015"
        Mod_HTTP.GuidStr = "p015"
        Common.ComStyle = Common._ComType.Cloud
        Try
            ' The local entry is zeroed, so getting volt back proves the read came over the cloud
            ' link.
            BigConfig_1300.ConfigList(2).IndataValue = 0
            Assert.True(BigConfig_1300.ReadConfig())
            Assert.Equal(volt, BigConfig_1300.ConfigList(2).IndataValue)
        Finally
            ' Unlocks the session and returns to the serial line even when an assertion fails.
            Mod_HTTP.Unlock_Cloud()
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub

    <Fact>
    Public Sub CycleReadsTheAlarmAndTheCharacterTable()
        Line.UseStandIn()
        Dim contr = NewController("HGM7110N")
        ' Common shutdown is bit 1 of status word 0; the table holds one fixed and one added character.
        Assert.True(ReadWriteData(1, 6, 0, 2))
        ' Registers 20000 and 20001 are set to 1 each, and 20004-20005 hold the codes of the two
        ' characters. The cycle puts the first in StrWord and the second in OtherStrWord.
        For Each r In {({20000UI, 1UI}), ({20001UI, 1UI}), ({20004UI, CUInt(AscW("中"c))}), ({20005UI, CUInt(AscW("文"c))})}
            Assert.True(ReadWriteData(1, 6, r(0), r(1)))
        Next
        Try
            Common.ComCmd.ReadMonitorData = False
            ' Starts from step 0 and runs eight steps. That is enough for the status read and the
            ' character-table read, after which ReadUnicode is cleared.
            WorkNum = 0
            For i = 1 To 8
                contr.Main_Cycle()
            Next
            Assert.Equal(Common._AlarmType.报警停机, Common.AlarmType)
            Assert.False(Common.ComCmd.ReadUnicode)
            Assert.Equal({"中", "文"}, {StrWord, OtherStrWord})
            ' A translated line: table characters as 64000 + index, ASCII as its byte, the rest
            ' of the width in spaces; a character the table lacks is added once.
            MenuString = ""
            ' Traced: 中 is table index 0, giving 64000 = &HFA00; A is 41; 油 is missing, so it is
            ' added as index 2, giving 64002 = &HFA02. That is five bytes, and one space fills the
            ' width of 6.
            Common_7100N.WriteZiKu("中A油", False, 6)
            Assert.Equal("文油", OtherStrWord)
            Assert.Equal("FA0041FA0220", MenuString)
        Finally
            ' Only the status and count registers are zeroed. The code registers 20004-20005 keep
            ' their values.
            For Each r In {0UI, 20000UI, 20001UI}
                ReadWriteData(1, 6, r, 0)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub GensScreenIsSavedToTheFileAndReloadedFromIt()
        Dim contr = NewController("HGM7110N")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p015.hgm")
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("Gens")))
            Dim gens = Assert.IsType(Of Frm_Gens)(Common.fr)
            ' The screen edits go into block 1300 on save: 415 into entry 2, the checkbox into
            ' entry 37 as 1, and the pole count 5 into entry 1 as 6.
            gens.EditConfig_3.CValue = 415
            gens.CheckBox2.Checked = True
            ' An odd pole count is raised to the next even one.
            gens.EditConfig_1.CValue = 5
            Config_string.维护警告字符串 = "Service due"
            Assert.True(contr.SaveFile(file))
            Assert.Equal({415US, 6US, 1US}, {BigConfig_1300.ConfigList(2).IndataValue, BigConfig_1300.ConfigList(1).IndataValue, BigConfig_1300.ConfigList(37).IndataValue})
            ' Entry and text are changed after saving, so the load must restore both, and the open
            ' Gens screen must show 415 again.
            BigConfig_1300.ConfigList(2).IndataValue = 230
            Config_string.维护警告字符串 = ""
            Assert.True(contr.LoadFile(file))
            Assert.Equal(415, gens.EditConfig_3.CValue)
            Assert.Equal("Service due", Config_string.维护警告字符串)
            gens.Close()
        End Using
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub ConvertedFileTakesTheFixedWidthFieldsAndANewName()
        Dim contr = NewController("HGM7110N")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "p015conv")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        IO.Directory.CreateDirectory(dir)
        ' Ten characters of header, then five a register: 1000 from field 0, 1100 from field 110.
        Dim fields = New String(" "c, 10) & "  230  500" & New String(" "c, 108 * 5) & "   15"
        Assert.True(contr.ConvertConfigFile(IO.Path.Combine(dir, "old.cfg"), fields))
        ' Converting the same file twice gives old_1.hgm and then old_2.hgm, so the first result
        ' is not overwritten.
        Assert.True(contr.ConvertConfigFile(IO.Path.Combine(dir, "old.cfg"), fields))
        Assert.Equal({230US, 500US, 0US, 15US}, {BigConfig_1000.ConfigList(0).IndataValue, BigConfig_1000.ConfigList(1).IndataValue, BigConfig_1000.ConfigList(2).IndataValue, BigConfig_1100.ConfigList(0).IndataValue})
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "old_1.hgm")) And IO.File.Exists(IO.Path.Combine(dir, "old_2.hgm")))
        ' A bare name with no folder or extension is refused.
        Assert.False(contr.ConvertConfigFile("a", fields))
    End Sub

    <Fact>
    Public Sub AFailedExchangeDropsThePendingRead()
        Line.UseStandIn()
        Dim contr = NewController("HGM7110N")
        Common.ComCmd.RConfig = True
        Common.Com_Err = True
        Try
            WorkNum = 1
            ' The first step fails the exchange and sets ComData_Err. The pending read is dropped
            ' only on the next step.
            contr.Main_Cycle()
            Assert.True(Common.ComData_Err)
            contr.Main_Cycle()
            Assert.False(Common.ComCmd.RConfig)
        Finally
            Common.Com_Err = False
        End Try
    End Sub

    <Fact>
    Public Sub TranslateScreenShowsInItsWindowAndWritesOnlyOverUsb()
        NewController("HGM7110N")
        Line.UseStandIn()
        Common.ComData_Err = False
        Using mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1000, 800)}
            ' Turns AutoSize off on each child when it is activated, so the maximised window is
            ' sized by its parent and not by its content.
            AddHandler mdi.MdiChildActivate, Sub() If mdi.ActiveMdiChild IsNot Nothing Then mdi.ActiveMdiChild.AutoSize = False
            mdi.Show()
            ' As FrmMain's system tools menu opens it.
            Dim fr As New Frm_Translate With {.AutoScroll = True, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .MdiParent = mdi, .ControlBox = False, .WindowState = FormWindowState.Maximized}
            fr.Show()
            Application.DoEvents()
            ' Panel1 must fit inside the visible client area of the maximised window.
            Assert.True(fr.ClientRectangle.Contains(fr.Panel1.Bounds))
            Assert.Equal("Language", fr.Button1.Text)
            ' Write is enabled once a language file is read; on the serial line it only tells of USB.
            fr.Button2.Enabled = True
            ' On the serial line the write only shows the USB message and does not raise
            ' WriteLangString.
            Assert.Equal({"This function is available,only when the ports via the USB connection!"}, Line.Closing(Sub() fr.Button2.PerformClick()))
            Assert.False(Common.ComCmd.WriteLangString)
            fr.Close()
        End Using
    End Sub
    <Fact>
    Public Sub TranslateWriteOverUsbPutsTheStringsAndTheNewCharacterInTheFlash()
        Dim contr = NewController("HGM7120N")
        ' As FrmMain's port box sets the USB item.
        Common.ComStyle = Common._ComType.USB
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        Common.ComCmd.ReadUnicode = False
        ' The table's one fixed character is 中, so 油 in the translation is new.
        StrWord = "中"
        LanguagePath = IO.Path.Combine(IO.Path.GetTempPath(), "p015.lang")
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                mdi.Show()
                Dim fr As New Frm_Translate With {.MdiParent = mdi}
                fr.Show()
                fr.DataGridView1.RowCount = 2
                fr.DataGridView1.Item(2, 0).Value = "中油 Run"
                fr.DataGridView1.Item(2, 1).Value = "Stop"
                fr.Button2.Enabled = True
                fr.Button2.PerformClick()
                fr.Close()
            End Using
            ' The cycle prepares the glyph area, writes the glyphs and codes, then the strings.
            WorkNum = 1
            Assert.Equal({"Write configuration completed!"}, Line.Closing(Sub()
                                                                             For i = 1 To 9
                                                                                 contr.Main_Cycle()
                                                                             Next
                                                                         End Sub))
            ' 中 is FA00 and the new 油 is FA01, then the space (20) and "Run" as its bytes,
            ' followed by the padding.
            Assert.StartsWith("FA00FA012052756E20", MenuString)
            ' Reads the string area back and compares it, as hex, with what was sent.
            Assert.True(ReadWriteZiKu(1, 11, mainotherString_Addr, Len(MenuString)))
            Assert.Equal(MenuString, String.Concat(readzkList.Select(Function(b) b.ToString("X2"))))
            ' 油 (6CB9) follows the one fixed character's code, and the table counts one added.
            Assert.True(ReadWriteZiKu(1, 11, 20010, 4))
            Assert.Equal(New Byte() {&H6C, &HB9}, readzkList.ToArray())
            Assert.True(ReadWriteData(1, 3, 20001, 1))
            Assert.Equal(1US, InData(0))
        Finally
            ' Resets the added-character count so later tests see an empty added table.
            ReadWriteData(1, 6, 20001, 0)
            Common.USB_Com = False
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub

    <Fact>
    Public Sub TranslateWriteOfAOneLineFileNotYetTranslatedSendsAndSavesAnEmptyLine()
        NewController("HGM7120N")
        Common.ComStyle = Common._ComType.USB
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        StrWord = "中"
        LanguagePath = IO.Path.Combine(IO.Path.GetTempPath(), "p015one.lang")
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                mdi.Show()
                Dim fr As New Frm_Translate With {.MdiParent = mdi}
                fr.Show()
                ' A one-line reference file and a new, empty translation file.
                fr.DataGridView1.RowCount = 1
                fr.DataGridView1.Item(1, 0).Value = "Stop"
                fr.Button2.Enabled = True
                Assert.Empty(Line.Closing(Sub() fr.Button2.PerformClick()))
                fr.Close()
            End Using
            Assert.True(Common.ComCmd.WriteLangString)
            ' The empty line is padded to its full width of 22 columns, all spaces.
            Assert.Equal(String.Concat(Enumerable.Repeat("20", 22)), MenuString)
            ' The language file is written as Unicode text and holds one empty line.
            Assert.Equal({""}, IO.File.ReadAllLines(LanguagePath, Text.Encoding.Unicode))
        Finally
            Common.ComCmd.WriteLangString = False
            Common.USB_Com = False
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub

    <Fact>
    Public Sub TranslateWriteTellsWhenTheLanguageFileCannotBeSaved()
        NewController("HGM7120N")
        Common.ComStyle = Common._ComType.USB
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        ' The folder of the chosen language file is gone.
        LanguagePath = IO.Path.Combine(IO.Path.GetTempPath(), "p015gone", "German.lang")
        If IO.Directory.Exists(IO.Path.GetDirectoryName(LanguagePath)) Then IO.Directory.Delete(IO.Path.GetDirectoryName(LanguagePath), True)
        Try
            Using mdi As New Form With {.IsMdiContainer = True}
                mdi.Show()
                Dim fr As New Frm_Translate With {.MdiParent = mdi}
                fr.Show()
                fr.DataGridView1.RowCount = 2
                fr.DataGridView1.Item(2, 0).Value = "Run"
                fr.DataGridView1.Item(2, 1).Value = "Stop"
                fr.Button2.Enabled = True
                Assert.Single(Line.Closing(Sub() fr.Button2.PerformClick()))
                fr.Close()
            End Using
        Finally
            Common.ComCmd.WriteLangString = False
            Common.USB_Com = False
            Common.ComStyle = Common._ComType.COM
        End Try
    End Sub
End Class
