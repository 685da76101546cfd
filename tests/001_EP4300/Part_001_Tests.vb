Imports EP4300

''' <summary>The EP4300 controller as FrmMain creates it.</summary>
Public Class Part_001_Tests

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub EveryNodeOfTheTreeOpensAScreen()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Dim tv As New TreeView
        Common.Language = Common._Language.英文
        contr.LoadTree(tv)
        Common.Language = Common._Language.简体中文
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Common.TopLable = New Label
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n In AllNodes(tv.Nodes)
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.TopLable.Text)
            Next
            Common.fr.Close()
            Common.fr = New Form
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationIsWrittenAndReadBackInChunks()
        Line.UseStandIn()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.BtnCancel = New ToolStripSplitButton
        Assert.True(Common_EP4300.ReadModConfig(BigConfig_5000, 0))
        Dim last = BigConfig_5000.ConfigList.Count - 1
        Dim v = CUShort(BigConfig_5000.ConfigList(last).ModValue Xor 7)
        BigConfig_5000.ConfigList(last).IndataValue = v
        Assert.True(Common_EP4300.WriteConfig(BigConfig_5000, 0, 10))
        BigConfig_5000.ConfigList(last).IndataValue = 0
        Assert.True(Common_EP4300.ReadConfig(BigConfig_5000, 0))
        Assert.Equal(v, BigConfig_5000.ConfigList(last).IndataValue)
        Common.Com_Err = True
        Assert.False(Common_EP4300.ReadWriteData(1, 3, 1000, 1))
        Assert.True(Common.ComData_Err)
        Common.Com_Err = False
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr As New EP4300.EP4300("EP4300", True)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p001.hgm")
        BigConfig_2000.ConfigList(3).IndataValue = 999
        Assert.True(contr.SaveFile(file))
        BigConfig_2000.ConfigList(3).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(999US, BigConfig_2000.ConfigList(3).IndataValue)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
End Class
