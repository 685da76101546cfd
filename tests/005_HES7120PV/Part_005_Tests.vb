Imports HES7120_PV

''' <summary>The HES7120-PV controller as FrmMain creates it; it talks Modbus TCP only.</summary>
Public Class Part_005_Tests

    <Fact>
    Public Sub TreeNodeOpensTheOptionsScreen()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Dim tv As New TreeView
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
        Dim v = CUShort(BigConfig_PVGenAC.ConfigList(0).IndataValue Xor 5)
        BigConfig_PVGenAC.ConfigList(0).IndataValue = v
        Assert.True(BigConfig_PVGenAC.ReadModValue() AndAlso BigConfig_PVGenAC.WriteConfig())
        BigConfig_PVGenAC.ConfigList(0).IndataValue = 0
        Assert.True(BigConfig_PVGenAC.ReadConfig())
        Assert.Equal(v, BigConfig_PVGenAC.ConfigList(0).IndataValue)
        Common.TCPClient.DisConnect()
        Assert.False(BigConfig_PVGenAC.ReadConfig())
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New HES7120_PV.HES7120_PV("HES7120-PV", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p005.hgm")
        BigConfig_PVGenAC.ConfigList(66).IndataValue = 1502
        Assert.True(contr.SaveFile(file))
        BigConfig_PVGenAC.ConfigList(66).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(1502US, BigConfig_PVGenAC.ConfigList(66).IndataValue)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
