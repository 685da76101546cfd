Imports HGM6100Z

''' <summary>The HGM6110Z/6120Z controller as FrmMain creates it.</summary>
Public Class Part_004_Tests

    <Fact>
    Public Sub TreeInEachLanguageAndItsNodesOpenTheirScreens()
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
            For Each n As TreeNode In tv.Nodes(1).Nodes
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            Common.fr.Close()
            Common.fr = New Form
        End Using
        Assert.Equal("HGM6110Z", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub WriteConfigSkipsThePasswordUnlessAskedAndReadsBack()
        Line.UseStandIn()
        Dim contr As New HGM6100Z.HGM6100Z("HGM6110Z", True)
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Assert.True(BigConfig_1000.ReadModValue())
        BigConfig_1000.ConfigList(5).IndataValue = CUShort(BigConfig_1000.ConfigList(5).ModValue Xor 1)
        Dim password = BigConfig_1000.ConfigList(73).ModValue
        BigConfig_1000.ConfigList(73).IndataValue = CUShort(password Xor 1)
        IFWriteContrPassword = False
        Assert.True(BigConfig_1000.WriteConfig(0, 10))
        Dim written = BigConfig_1000.ConfigList(5).IndataValue
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(written, BigConfig_1000.ConfigList(5).IndataValue)
        Assert.Equal(password, BigConfig_1000.ConfigList(73).ModValue)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New HGM6100Z.HGM6100Z("HGM6110Z", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p004.hgm")
        BigConfig_2000.ConfigList(3).IndataValue = 4321
        Assert.True(contr.SaveFile(file))
        BigConfig_2000.ConfigList(3).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(4321US, BigConfig_2000.ConfigList(3).IndataValue)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
