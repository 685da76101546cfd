Imports HES7120_PV

''' <summary>The HES7120-PV controller as FrmMain creates it; it talks Modbus TCP only.</summary>
Public Class Part_005_Tests

    <Fact>
    Public Sub TreeNodeOpensTheOptionsScreen()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Dim tv As New TreeView
        ' The tree is loaded before TopLable is set; only opening the screen below needs that
        ' label.
        contr.LoadTree(tv)
        Common.TopLable = New Label
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes(0)))
            Assert.IsType(Of Frm_PV_Options)(Common.fr)
            Assert.Same(mdi, Common.fr.MdiParent)
            Common.fr.Close()
            Common.fr = New Form
        End Using
    End Sub

    <Fact>
    Public Sub ChangedRegistersAreWrittenOverTcpAndReadBack()
        Line.UseStandInTcp()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Assert.True(BigConfig_PVGenAC.ReadConfig())
        ' Xor 5 changes the stored value whatever it was, so the read-back below can only pass if
        ' the write reached the controller.
        Dim v = CUShort(BigConfig_PVGenAC.ConfigList(0).IndataValue Xor 5)
        BigConfig_PVGenAC.ConfigList(0).IndataValue = v
        Assert.True(BigConfig_PVGenAC.ReadModValue() AndAlso BigConfig_PVGenAC.WriteConfig())
        BigConfig_PVGenAC.ConfigList(0).IndataValue = 0
        Assert.True(BigConfig_PVGenAC.ReadConfig())
        Assert.Equal(v, BigConfig_PVGenAC.ConfigList(0).IndataValue)
        ' Once the TCP client is disconnected, ReadConfig reports failure rather than returning
        ' old values.
        Common.TCPClient.DisConnect()
        Assert.False(BigConfig_PVGenAC.ReadConfig())
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p005.hgm")
        ' Item 66 is saved to file, zeroed, then reloaded. The final two asserts check that .txt
        ' names and missing files are refused.
        BigConfig_PVGenAC.ConfigList(66).IndataValue = 1502
        Assert.True(contr.SaveFile(file))
        BigConfig_PVGenAC.ConfigList(66).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(1502US, BigConfig_PVGenAC.ConfigList(66).IndataValue)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheOpenScreenAndWriteConfigSendsItsEdits()
        Line.UseStandInTcp()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Common.Language = Common._Language.英文
        Common.TopLable = New Label
        ' The stand-in holds inverter type 2, DC channel 3 and the TCP/IP port.
        BigConfig_PVGenAC.ConfigList(0).IndataValue = 2
        BigConfig_PVGenAC.ConfigList(4).IndataValue = 3
        BigConfig_PVGenAC.ConfigList(61).IndataValue = 1
        ' These three items are written to the controller, so the later RConfig read must bring
        ' them into a screen that starts from defaults.
        Assert.True(BigConfig_PVGenAC.ReadModValue() AndAlso BigConfig_PVGenAC.WriteConfig())
        ' A new controller starts from the defaults again.
        contr = New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes(0)))
            ' Box looks controls up by name through the whole control tree of the open screen and
            ' takes the first match.
            Dim Box = Function(name As String) DirectCast(Common.fr.Controls.Find(name, True)(0), ComboBox)
            Assert.Equal(0, Box("ComboBox0").SelectedIndex)
            Common.ComCmd.RConfig = True
            ' Only one Main_Cycle is needed here; a single step completes the read over TCP and
            ' shows its message.
            Assert.Equal({"Read configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
            ' The DC channel is stored 1-based: stored 3 is the third item, and the first writes 1.
            Assert.Equal(2, Box("ComboBox0").SelectedIndex)
            Assert.Equal(2, Box("ComboBox1").SelectedIndex)
            ' Item 61 was written as 1, and after the read the IpAddr1 control is enabled.
            Assert.True(Common.fr.Controls.Find("IpAddr1", True)(0).Enabled)
            Box("ComboBox1").SelectedIndex = 0
            Common.ComCmd.WConfig = True
            Assert.Equal({"Write configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
            Common.fr.Close()
        End Using
        BigConfig_PVGenAC.ConfigList(4).IndataValue = 0
        Assert.True(BigConfig_PVGenAC.ReadConfig())
        ' The ComboBox1 change to index 0 went out as 1, confirming the 1-based storage both ways.
        Assert.Equal(1US, BigConfig_PVGenAC.ConfigList(4).IndataValue)
    End Sub

    <Fact>
    Public Sub TreeIsNamedInEachLanguage()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Dim tv As New TreeView
        ' Texts reloads the tree in the given language and joins the texts of the top node and its
        ' first child with a slash.
        Dim Texts = Function(lang As Common._Language)
                        Common.Language = lang
                        contr.LoadTree(tv)
                        Return tv.Nodes(0).Text & "/" & tv.Nodes(0).Nodes(0).Text
                    End Function
        Assert.Equal("模块配置/PV选项", Texts(Common._Language.简体中文))
        Assert.Equal("模塊配置/PV選項", Texts(Common._Language.繁体中文))
        Assert.Equal("Module/PV Options", Texts(Common._Language.英文))
    End Sub

    <Fact>
    Public Sub TranslateScreenListsTheBlockAndASaveStoresItsEdits()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        BigConfig_PVGenAC.ConfigList(2).IndataValue = 45
        ' Frm_Translate is built straight into Common.fr, where SaveFile finds it. Its only
        ' control is a grid listing the block's items.
        Common.fr = New HES7120_PV.Frm_Translate
        Dim grid = DirectCast(Common.fr.Controls(0), DataGridView)
        Assert.Equal(67, grid.Rows.Count)
        ' Row 2 pairs 4302 in the first column with the 45 set on item 2 in the second column.
        Assert.Equal("4302/45", grid.Rows(2).Cells(0).Value & "/" & grid.Rows(2).Cells(1).Value)
        grid.Rows(2).Cells(1).Value = "60"
        ' SaveFile takes the grid edit back into item 2 before writing the file, so the block
        ' holds 60 afterwards.
        Assert.True(contr.SaveFile(IO.Path.Combine(IO.Path.GetTempPath(), "p005t.hgm")))
        Assert.Equal(60US, BigConfig_PVGenAC.ConfigList(2).IndataValue)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub AFailedReadIsReportedAndLeavesTheBlock()
        Line.UseStandInTcp()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Common.Language = Common._Language.英文
        Common.TCPClient.DisConnect()
        BigConfig_PVGenAC.ConfigList(1).IndataValue = 33
        Common.ComCmd.RConfig = True
        ' A failed read shows one message, drops the request, sets ComData_Err and leaves item 1
        ' at the 33 set before.
        Assert.Equal({"Read data failed!"}, Line.Closing(Sub() contr.Main_Cycle()))
        Assert.False(Common.ComCmd.RConfig)
        Assert.True(Common.ComData_Err)
        Assert.Equal(33US, BigConfig_PVGenAC.ConfigList(1).IndataValue)
    End Sub
End Class
