Imports HES9510

''' <summary>The HES9510 controller as FrmMain creates it from 模块(M).</summary>
Public Class Part_006_Tests

    Private Shared Function NewController() As HES9510.HES9510
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        ' A fresh HES9510 holds the block defaults; later tests call this again to discard edits
        ' made earlier.
        Return New HES9510.HES9510("HES9510", True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box the cycle shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        ' Unlike Part_004's version, this cycle does not touch WorkNum before its steps.
        Return Line.Closing(Sub()
                                For i As Integer = 1 To 20
                                    contr.Main_Cycle()
                                    If Done() Then Exit For
                                Next
                            End Sub)
    End Function

    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            Assert.True(ReadWriteData(1, 6, CUShort(Addr + i), Values(i)))
        Next
    End Sub

    <Fact>
    Public Sub TreeInTheThreeLanguagesAndEveryNodeOpensItsScreen()
        Dim contr = NewController()
        Dim tv As New TreeView
        Common.Language = Common._Language.简体中文
        contr.LoadTree(tv)
        Assert.Equal({"模块配置", "模块监控", "数据校准"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Common.Language = Common._Language.繁体中文
        contr.LoadTree(tv)
        Assert.Equal({"模塊配置", "模塊監控", "數據校準"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Common.Language = Common._Language.英文
        contr.LoadTree(tv)
        Assert.Equal({"Module", "Module Monitoring", "Module Calibrate"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Dim all As New List(Of TreeNode)
        ' Walk is declared before it is assigned so the lambda can call itself. It collects every
        ' node depth-first, parents before their children.
        Dim walk As Action(Of TreeNodeCollection) = Sub(ns)
                                                        For Each n As TreeNode In ns
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(tv.Nodes)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For Each n In all
                contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.Same(mdi, Common.fr.MdiParent)
                ' Each screen's title must begin with its node's text. The last node walked opens
                ' Frm_TimeAdjust, and 62 nodes are reached in all.
                Assert.StartsWith(n.Text, Common.fr.Text)
            Next
            Assert.IsType(Of Frm_TimeAdjust)(Common.fr)
            Common.fr.Close()
        End Using
        Assert.Equal(62, all.Count)
    End Sub

    <Fact>
    Public Sub ReadConfigTakesTheControllersValuesIntoEveryBlock()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Inverter type 1, communication-failure delay 30 s, action 0, three inverters.
        Poke(4318, 1, 30, 0, 3)
        Poke(1005, 77)
        ' Past the first 120 registers of the sensor block: read in a second request.
        Poke(2250, 9)
        Common.ComCmd.RConfig = True
        ' Cycle runs until RConfig is cleared. The read must raise exactly one box, its completion
        ' message.
        Assert.Equal({"Read configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
        Assert.Equal({1US, 30US, 0US, 3US}, BigConfig_Energy.ConfigList.Skip(18).Take(4).Select(Function(c) c.IndataValue))
        Assert.Equal(77US, BigConfig_Bus.ConfigList(5).IndataValue)
        Assert.Equal(9US, BigConfig_Sensor.ConfigList(250).IndataValue)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsTheStorageEditButNotThePasswordUnlessAsked()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(4317, 0)
        Poke(1603, 318)
        Common.ComCmd.RConfig = True
        ' Reading first makes the blocks match the controller, so the two edits below are the only
        ' differences.
        Cycle(contr, Function() Not Common.ComCmd.RConfig)
        BigConfig_Energy.ConfigList(17).IndataValue = 500
        BigConfig_Module.ConfigList(3).IndataValue = 555
        IFWriteContrPassword = False
        Common.ComCmd.WConfig = True
        Assert.Equal({"Write configuration completed!"}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
        ' Register 4317 (item 17 of BigConfig_Energy) now holds 500. Register 1603 still holds 318
        ' although BigConfig_Module item 3 was set to 555, because IFWriteContrPassword is False.
        Assert.True(ReadWriteData(1, 3, 4317, 1) AndAlso InData(0) = 500)
        Assert.True(ReadWriteData(1, 3, 1603, 1) AndAlso InData(0) = 318)
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p006.hgm")
        BigConfig_Energy.ConfigList(19).IndataValue = 45
        BigConfig_EXPAIN8.ConfigList(300).IndataValue = 7
        ' IFWriteContrPassword goes into the file with the blocks. A new controller resets it to
        ' False, and LoadFile sets it True again.
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        contr = NewController()
        Assert.False(IFWriteContrPassword)
        ' The new controller no longer holds 45 in item 19, so the later Equal proves the value
        ' came from the file.
        Assert.NotEqual(45US, BigConfig_Energy.ConfigList(19).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(45US, BigConfig_Energy.ConfigList(19).IndataValue)
        Assert.Equal(7US, BigConfig_EXPAIN8.ConfigList(300).IndataValue)
        Assert.True(IFWriteContrPassword)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub AFailedReadIsReportedAndLeavesTheBlocksAsTheyWere()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(1005, 88)
        ' With Com_Err set every exchange fails. The Finally clears it so later tests can talk to
        ' the controller again.
        Common.Com_Err = True
        Try
            Common.ComCmd.RConfig = True
            Assert.Equal({"Read data failure!"}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.True(Common.ComData_Err)
            ' The 88 poked into register 1005 never reaches item 5 of BigConfig_Bus, because the
            ' failed read leaves the blocks as they were.
            Assert.NotEqual(88US, BigConfig_Bus.ConfigList(5).IndataValue)
        Finally
            Common.Com_Err = False
        End Try
    End Sub

    <Fact>
    Public Sub MscScreenWithAnOutOfRangeActionStillStoresTheEditedFieldsAndKeepsTheOthers()
        Dim contr = NewController()
        BigConfig_Energy.ConfigList(242).IndataValue = 4
        ' Items 242 to 245 of BigConfig_Energy feed the screen; item 243 holds 9, the action that
        ' lies outside the screen's list.
        BigConfig_Energy.ConfigList(243).IndataValue = 9
        BigConfig_Energy.ConfigList(244).IndataValue = 12
        BigConfig_Energy.ConfigList(245).IndataValue = 3
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            ' Action 9 is past the eight actions: the screen says so once on load. Under Mono closing
            ' a box toggles the screen's Enabled, which stores the fields; a store that fails shows a
            ' second box inside the first one's close. The stopper notes it, picks an action and
            ' closes it, so that no box follows.
            Dim boxes As New HashSet(Of Form)
            Using stopper As New Timer With {.Interval = 20}
                AddHandler stopper.Tick, Sub()
                                             For Each f In Application.OpenForms.Cast(Of Form).Where(Function(b) b.GetType().Name = "MessageBoxForm").ToList()
                                                 ' HashSet.Add returns False for a box already seen,
                                                 ' so each box is handled once. The first box is only
                                                 ' noted and left for Line.Closing; any later box
                                                 ' gets action 0 picked and is closed.
                                                 If boxes.Add(f) AndAlso boxes.Count > 1 Then
                                                     DirectCast(Common.fr, Frm_DJTX).ComboBox5.SelectedIndex = 0
                                                     f.Close()
                                                 End If
                                             Next
                                         End Sub
                stopper.Start()
                Line.Closing(Sub() contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes("Config").Nodes("System").Nodes("DJTX"))))
            End Using
            ' Exactly one box appeared while the screen opened.
            Assert.Single(boxes)
            Dim frm = Assert.IsType(Of Frm_DJTX)(Common.fr)
            frm.EditConfig_1.CValue = 6
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p006msc.hgm")
            ' The save raises no message box. Item 242 takes the edited 6 while 243 to 245 keep 9,
            ' 12 and 3, so the out-of-range action survives the save.
            Assert.Empty(Line.Closing(Sub() Assert.True(contr.SaveFile(file))))
            Assert.Equal({6US, 9US, 12US, 3US}, BigConfig_Energy.ConfigList.Skip(242).Take(4).Select(Function(c) c.IndataValue))
            ' Closing the screen may raise a box, so it runs inside Line.Closing.
            Line.Closing(Sub() frm.Close())
        End Using
    End Sub
End Class
