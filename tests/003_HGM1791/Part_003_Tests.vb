Imports HGM1791

''' <summary>The HGM1791/HGM1791CAN controller as FrmMain creates it.</summary>
Public Class Part_003_Tests

    Private Shared Function NewController() As HGM1791.HGM1791
        Common.ProgressBar = New ToolStripProgressBar With {.Maximum = 100}
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Return New HGM1791.HGM1791("HGM1791/HGM1791CAN", True)
    End Function

    ''' <summary>
    ''' Runs the communication cycle as FrmMain's timer does until Done holds (at most 20 steps),
    ''' closing each message box the cycle shows and returning their texts.
    ''' </summary>
    Private Shared Function Cycle(ByVal contr As Common, ByVal Done As Func(Of Boolean)) As List(Of String)
        Return Line.Closing(Sub()
                                WorkNum = 1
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

    Private Shared Function Peek(ByVal Addr As Integer) As UShort
        Assert.True(ReadWriteData(1, 3, CUShort(Addr), 1))
        Return Common.InData(0)
    End Function

    ''' <summary>Opens the screen of the tree node Key as FrmMain does when it is picked.</summary>
    Private Shared Function Open(ByVal contr As Common, ByVal mdi As Form, ByVal Key As String) As Form
        Common.Frm_MDI = mdi
        Dim tv As New TreeView
        contr.LoadTree(tv)
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(Key, True)(0)))
        Return Common.fr
    End Function

    Private Shared Function Ctl(ByVal f As Form, ByVal Name As String) As Object
        Return f.Controls.Find(Name, True)(0)
    End Function

    <Fact>
    Public Sub TreeFollowsTheLanguageAndEveryNodeOpensItsScreen()
        Dim contr = NewController()
        Dim tv As New TreeView
        For Each l In {Tuple.Create(Common._Language.简体中文, "模块配置", "压力传感器(ECU)"),
                       Tuple.Create(Common._Language.繁体中文, "模塊配置", "壓力傳感器(ECU)"),
                       Tuple.Create(Common._Language.英文, "Module", "Pressure Sensor(ECU)")}
            Common.Language = l.Item1
            contr.LoadTree(tv)
            Assert.Equal(l.Item2, tv.Nodes(0).Text)
            Assert.Equal(l.Item3, tv.Nodes.Find("PressureSensor", True)(0).Text)
        Next
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim all As New List(Of TreeNode)
            Dim Walk As Action(Of TreeNodeCollection) = Sub(ns)
                                                            For Each n As TreeNode In ns
                                                                all.Add(n)
                                                                Walk(n.Nodes)
                                                            Next
                                                        End Sub
            Walk(tv.Nodes)
            Assert.Equal(25, all.Count)
            For Each n In all
                Assert.Empty(Line.Closing(Sub() contr.TreeViewEvents(New TreeViewEventArgs(n))))
                Assert.Same(mdi, Common.fr.MdiParent)
                Assert.Equal(n.Text, Common.fr.Text)
            Next
            Assert.IsType(Of Frm_GenStatus)(Common.fr)
            Assert.True(Common.ComCmd.ReadMonitorData)
            Common.fr.Close()
            Assert.False(Common.ComCmd.ReadMonitorData)
        End Using
        Assert.Equal("HGM1791/HGM1791CAN", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheOpenScreen()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(2175, 1, 300)
        Poke(1100, 15)
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f = Open(contr, mdi, "PressureSensor")
            Assert.False(Ctl(f, "CheckBox1").Checked)
            Common.ComCmd.ReadMonitorData = False
            Common.ComCmd.RConfig = True
            Assert.Equal({Info(ParaSet_7200N.info_Text.读取配置完成)}, Cycle(contr, Function() Not Common.ComCmd.RConfig))
            Assert.True(Ctl(f, "CheckBox1").Checked)
            Assert.Equal(300L, Ctl(f, "EditConfig1").CValue)
            Assert.Equal(15US, BigConfig_1100.ConfigList(0).IndataValue)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AnEditIsWrittenButNotThePasswordAndAFailedWriteSaysSo()
        Line.UseStandIn()
        Dim contr = NewController()
        Dim pw = Mod_Enum_7200N.Config_1600.口令设置
        Poke(2175, 0, 0)
        Poke(1600 + pw, 318)
        Assert.True(WorkMain_7200N.ReadAllConfig())
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f = Open(contr, mdi, "PressureSensor")
            Ctl(f, "CheckBox1").Checked = True
            Ctl(f, "EditConfig1").CValue = 450
            BigConfig_1600.ConfigList(pw).IndataValue = 555
            IFWriteContrPassword = False
            Common.ComCmd.ReadMonitorData = False
            Common.ComCmd.WConfig = True
            Assert.Equal({Info(ParaSet_7200N.info_Text.模块配置写入完成)}, Cycle(contr, Function() Not Common.ComCmd.WConfig))
            Assert.Equal(1US, Peek(2175))
            Assert.Equal(450US, Peek(2176))
            Assert.Equal(318US, Peek(1600 + pw))
            ' The line goes down between the live read and the write.
            Ctl(f, "EditConfig1").CValue = 460
            Common.ComCmd.WConfig = True
            Common.Com_Err = True
            Try
                Assert.Equal({Info(ParaSet_7200N.info_Text.写入数据失败)}, Line.Closing(Sub()
                                                                                        WorkNum = 5
                                                                                        contr.Main_Cycle()
                                                                                    End Sub))
            Finally
                Common.Com_Err = False
            End Try
            Assert.False(Common.ComCmd.WConfig)
            Assert.Equal(450US, Peek(2176))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p003.hgm")
        BigConfig_1200.ConfigList(1).IndataValue = 1234
        BigConfig_4700.ConfigList(2).IndataValue = 77
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(file))
        contr = NewController()
        IFWriteContrPassword = False
        Assert.NotEqual(1234US, BigConfig_1200.ConfigList(1).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(1234US, BigConfig_1200.ConfigList(1).IndataValue)
        Assert.Equal(77US, BigConfig_4700.ConfigList(2).IndataValue)
        Assert.True(IFWriteContrPassword)
        IFWriteContrPassword = False
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub

    <Fact>
    Public Sub StatusScreenFollowsTheLiveValuesAndAFailedReadDropsTheRequests()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Trip without stop (bit 4) is tested before the warning (bit 2).
        Poke(0, &H14)
        Poke(Mod_Enum_7200N.Addr_Monitor + 56, 1500, 245)
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f = Open(contr, mdi, "GenStatus")
            Try
                Cycle(contr, Function() True)
                Assert.Equal(Common._AlarmType.跳闸不停机, Common.AlarmType)
                Dim Settle = Sub()
                                 Dim until = Now.AddMilliseconds(700)
                                 Do While Now < until
                                     Application.DoEvents()
                                 Loop
                             End Sub
                Settle()
                Assert.Equal("1500 r/min", Ctl(f, "Label9").Text)
                Assert.Equal("24.5V", Ctl(f, "Label10").Text)
                Poke(Mod_Enum_7200N.Addr_Monitor + 56, 1600)
                Cycle(contr, Function() True)
                Settle()
                Assert.Equal("1600 r/min", Ctl(f, "Label9").Text)
                ' With the line down the live read fails and the next step drops what was pending.
                Common.ComCmd.RConfig = True
                Common.Com_Err = True
                Cycle(contr, Function() Not Common.ComCmd.RConfig)
                Assert.True(Common.ComData_Err)
                Assert.False(Common.ComCmd.RConfig)
            Finally
                Common.Com_Err = False
                Poke(0, 0)
                f.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CurveEditorRefusesAFallingPointThenStoresAndWritesTheCurve()
        Line.UseStandIn()
        Dim contr = NewController()
        ' The screen and its curve read entries 0 to 32: read them all from the stand-in's fresh 0s, whatever earlier tests wrote.
        Poke(2000, New UShort(32) {})
        Assert.True(WorkMain_7200N.ReadAllConfig())
        ' Programmable sensor 1: a temperature sensor on the user resistance curve.
        BigConfig_2000.ConfigList(0).IndataValue = 1
        BigConfig_2000.ConfigList(1).IndataValue = 1
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f = Open(contr, mdi, "Programmable1")
            Dim steps As Integer = 0
            Dim shown As List(Of String)
            Using Editor As New Timer With {.Interval = 100}
                AddHandler Editor.Tick, Sub()
                                            Dim dlg = Application.OpenForms.OfType(Of Frm_curve)().FirstOrDefault()
                                            If dlg Is Nothing OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Exit Sub
                                            Dim grid = dlg.Controls.OfType(Of DataGridView)().First()
                                            Dim ok = dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK")
                                            steps += 1
                                            If steps = 1 Then
                                                grid.Rows(6).Cells(0).Value = "200"
                                                grid.Rows(7).Cells(0).Value = "100"
                                            Else
                                                grid.Rows(7).Cells(0).Value = "300"
                                                grid.Rows(7).Cells(1).Value = "50"
                                            End If
                                            ok.PerformClick()
                                        End Sub
                Editor.Start()
                shown = Line.Closing(Sub() Ctl(f, "Button1").PerformClick())
            End Using
            Assert.Equal({Info(ParaSet_7200N.info_Text.该点的坐标不能小于前一个坐标点)}, shown)
            Assert.Equal({200US, 300US, 50US}, {BigConfig_2000.ConfigList(23).IndataValue, BigConfig_2000.ConfigList(24).IndataValue, BigConfig_2000.ConfigList(32).IndataValue})
            Assert.True(WorkMain_7200N.WriteAllConfig())
            Assert.Equal({200US, 300US, 50US}, {Peek(2023), Peek(2024), Peek(2032)})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StatusScreenOffersPrintOnceTheLineIsBackAndAsksForAPrinter()
        Dim contr = NewController()
        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Common.ComData_Err = True
            Dim f = Open(contr, mdi, "GenStatus")
            Dim print As Button = Ctl(f, "Btn_print")
            Assert.False(print.Enabled)
            Common.ComData_Err = False
            f.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, Nothing})
            Assert.True(print.Enabled)
            Mod_QRcode.PrinterPara.打印机名称 = ""
            Assert.Equal({Info(ParaSet_7200N.info_Text.请选择打印机)}, Line.Closing(Sub() print.PerformClick()))
            f.Close()
        End Using
    End Sub
End Class
