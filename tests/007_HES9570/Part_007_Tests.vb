Imports HES9570

''' <summary>The HES9570 as FrmMain creates it; its one page, the load levels, on the stand-in.</summary>
Public Class Part_007_Tests

    Private Shared Function NewController() As HES9570.HES9570
        Common.TopLable = New Label
        Common.Language = Common._Language.英文
        Common.CancelFlag = False
        Return New HES9570.HES9570("HES9570", True)
    End Function

    Private Shared Sub Poke(ByVal Addr As Integer, ParamArray Values() As UShort)
        For i As Integer = 0 To Values.Length - 1
            ' This Poke passes the address as CUInt where the other test classes use CUShort.
            Assert.True(ReadWriteData(1, 6, CUInt(Addr + i), Values(i)))
        Next
    End Sub

    Private Shared Function Peek(ByVal Addr As Integer) As UShort
        ' Code 3 reads one register, and the value arrives in Common.InData(0).
        Assert.True(ReadWriteData(1, 3, CUInt(Addr), 1))
        Return Common.InData(0)
    End Function

    Private Shared Function Find(Of T As Control)(ByVal Name As String) As T
        ' Find searches nested controls of the open page and casts the first match. It throws if
        ' no control has that name.
        Return DirectCast(Common.fr.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Opens the load levels page from the tree, as FrmMain does, runs Work and closes it.</summary>
    Private Shared Sub WithPage(ByVal contr As HES9570.HES9570, ByVal Work As Action)
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            mdi.Show()
            Dim tv As New TreeView
            contr.LoadTree(tv)
            contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes(0).Nodes(0)))
            Try
                Work()
            Finally
                ' The page is closed even when Work throws, so no page is left open under the MDI
                ' form for the next test.
                Common.fr.Close()
            End Try
        End Using
    End Sub

    ''' <summary>Pumps messages until the page's timer has shown Text in the label, at most 3 s.</summary>
    Private Shared Function Shows(ByVal Name As String, ByVal Text As String) As Boolean
        Dim Until As Date = Now.AddSeconds(3)
        ' Application.DoEvents lets the page's timer run. The loop sleeps 20 ms between checks and
        ' gives up after three seconds, returning whether the text finally matched.
        Do Until Find(Of Label)(Name).Text = Text OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return Find(Of Label)(Name).Text = Text
    End Function

    <Fact>
    Public Sub TreeInEachLanguageOpensTheLoadLevelsPage()
        Dim contr = NewController()
        Dim tv As New TreeView
        Dim Langs() As Common._Language = {Common._Language.简体中文, Common._Language.繁体中文, Common._Language.英文}
        Dim Names() As String = {"负载大小", "負載大小", "Load Levels"}
        Using mdi As New Form With {.IsMdiContainer = True}
            Common.Frm_MDI = mdi
            For i As Integer = 0 To 2
                Common.Language = Langs(i)
                contr.LoadTree(tv)
                ' Both the top node and its child open Frm_4LoadLevels, and the title reflects the
                ' language set for that pass.
                For Each n As TreeNode In {tv.Nodes(0), tv.Nodes(0).Nodes(0)}
                    contr.TreeViewEvents(New TreeViewEventArgs(n))
                    Assert.IsType(Of Frm_4LoadLevels)(Common.fr)
                    Assert.Same(mdi, Common.fr.MdiParent)
                Next
                Assert.Equal(Names(i), Common.fr.Text)
            Next
            Common.fr.Close()
        End Using
        ' The name given to the constructor is kept in Common.ContrConfigName.
        Assert.Equal("HES9570", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub ReadConfigFillsTheOpenPage()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_Sync + 52, 750)
        Poke(Addr_Config_Sync + 67, 1)
        ' In Mains mode the active target may be negative (-300).
        Poke(Addr_Config_Sync + 68, &HFED4US)
        Poke(Addr_Config_Sync + 165, 505)
        WithPage(contr, Sub()
                            Common.ComCmd.RConfig = True
                            Assert.Equal({"Read configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                            Assert.False(Common.ComCmd.RConfig)
                            Assert.Equal(750, Find(Of TrackBar)("TrackBar1").Value)
                            ' Register Addr_Config_Sync + 67 = 1 selects the item shown as Mains.
                            Assert.Equal("Mains", Find(Of ComboBox)("ComboBox1").Text)
                            Assert.Equal(-300, Find(Of TrackBar)("TrackBar2").Value)
                            Assert.Equal(505L, Find(Of UserControl.EditConfig_)("EditConfig_1").CValue)
                        End Sub)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsThePageEditsAndCancelStopsIt()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_Sync + 52, 750)
        Poke(Addr_Config_Sync + 166, 30)
        Poke(Addr_Config_Load + 2, 400)
        WithPage(contr, Sub()
                            Common.ComCmd.RConfig = True
                            ' The page is read first so its controls hold the controller's values
                            ' before the two edits.
                            Line.Closing(Sub() contr.Main_Cycle())
                            Find(Of TrackBar)("TrackBar1").Value = 600
                            Find(Of UserControl.EditConfig_)("EditConfig_2").CValue = 45
                            Common.ComCmd.WConfig = True
                            Assert.Equal({"Write configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                            Assert.Equal(600US, Peek(Addr_Config_Sync + 52))
                            Assert.Equal(45US, Peek(Addr_Config_Sync + 166))
                            ' Addr_Config_Load + 2 was not edited on the page and still reads 400
                            ' after the write.
                            Assert.Equal(400US, Peek(Addr_Config_Load + 2))
                            ' The main window's cancel stops the write before the next register.
                            Find(Of TrackBar)("TrackBar1").Value = 650
                            ' With CancelFlag set the write fails with one message, and register
                            ' 52 keeps 600 rather than the 650 on the slider. The flag is cleared
                            ' so later writes run.
                            Common.CancelFlag = True
                            Common.ComCmd.WConfig = True
                            Assert.Equal({"Write data failed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                            Common.CancelFlag = False
                            Assert.Equal(600US, Peek(Addr_Config_Sync + 52))
                        End Sub)
    End Sub

    <Fact>
    Public Sub StepButtonMovesTheTargetAndTheWriteSendsIt()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_Sync + 67, 1)
        Poke(Addr_Config_Sync + 68, &HFED4US)
        ' 500 sits at Addr_Config_Sync + 75. The kW figure below is 30.1% of it: 0.301 × 500 =
        ' 150.5.
        Poke(Addr_Config_Sync + 75, 500)
        WithPage(contr, Sub()
                            Common.ComCmd.RConfig = True
                            Line.Closing(Sub() contr.Main_Cycle())
                            ' Button8 moves the target down one step, from -300 to -301.
                            Find(Of Button)("Button8").PerformClick()
                            Assert.Equal(-301, Find(Of TrackBar)("TrackBar2").Value)
                            Assert.Equal("-30.1%(-150.5kW)", Find(Of Label)("Label24").Text)
                            Common.ComCmd.WConfig = True
                            Assert.Equal({"Write configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                            ' -301 goes out as 65536 - 301 = 65235, that is &HFED3.
                            Assert.Equal(&HFED3US, Peek(Addr_Config_Sync + 68))
                        End Sub)
    End Sub

    <Fact>
    Public Sub MonitoringShowsTheControllerValuesAndDashesWhenTheLineFails()
        Line.UseStandIn()
        Dim contr = NewController()
        Poke(Addr_Config_Sync + 166, 77)
        ' With neither command pending, each Main_Cycle only refreshes the monitored values.
        Common.ComCmd.RConfig = False
        Common.ComCmd.WConfig = False
        WithPage(contr, Sub()
                            contr.Main_Cycle()
                            ' Label6 shows register 166 divided by ten, so 77 appears as "7.7" and
                            ' 88 as "8.8".
                            Assert.True(Shows("Label6", "7.7"))
                            Poke(Addr_Config_Sync + 166, 88)
                            contr.Main_Cycle()
                            Assert.True(Shows("Label6", "8.8"))
                            ' With the line down a read fails, the request is dropped and the page shows dashes.
                            Common.Com_Err = True
                            Try
                                Common.ComCmd.RConfig = True
                                Assert.Equal({"Read data failed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                                Assert.False(Common.ComCmd.RConfig)
                                Assert.True(Common.ComData_Err)
                                ' After the failed read the page replaces the value with dashes.
                                Assert.True(Shows("Label6", "- - -"))
                            Finally
                                ' Com_Err is cleared even when an assertion fails, so later tests
                                ' have a working line.
                                Common.Com_Err = False
                            End Try
                        End Sub)
    End Sub

    <Fact>
    Public Sub BlockOfMoreThanOneFrameIsReadAndWrittenOverTcp()
        Line.UseStandInTcp()
        Try
            NewController()
            ' Item 172 lies past the first frame of 120 registers.
            BigConfig_Sync.ConfigList(172).IndataValue = 361
            BigConfig_Sync.ConfigList(0).IndataValue = 5
            ' Writing item 172 needs the second frame, since it lies past index 119.
            Assert.True(BigConfig_Sync.ReadModValue() AndAlso BigConfig_Sync.WriteConfig())
            NewController()
            ' A new controller resets the block. ReadConfig must therefore fetch both frames to
            ' restore item 172, and it fills item 0's ModValue as well.
            Assert.True(BigConfig_Sync.ReadConfig())
            Assert.Equal(361US, BigConfig_Sync.ConfigList(172).IndataValue)
            Assert.Equal(5US, BigConfig_Sync.ConfigList(0).ModValue)
        Finally
            ' The other tests in this class run after Line.UseStandIn, so it is restored even if
            ' an assertion fails.
            Line.UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackAndOtherNamesAreRefused()
        Dim contr = NewController()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p007.hgm")
        BigConfig_Load.ConfigList(3).IndataValue = 300
        BigConfig_Sync.ConfigList(170).IndataValue = 40
        Assert.True(contr.SaveFile(file))
        contr = NewController()
        ' A new controller resets item 170 to 0 before the file is loaded.
        Assert.Equal(0US, BigConfig_Sync.ConfigList(170).IndataValue)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(300US, BigConfig_Load.ConfigList(3).IndataValue)
        Assert.Equal(40US, BigConfig_Sync.ConfigList(170).IndataValue)
        Assert.False(contr.SaveFile(IO.Path.ChangeExtension(file, ".txt")))
        Assert.False(contr.LoadFile(file & ".missing.hgm"))
    End Sub
    <Fact>
    Public Sub ReadWithModesPastTheirListsCompletesAndAFailedReloadShowsOnce()
        Line.UseStandIn()
        Dim contr = NewController()
        ' Output modes each past its list of four, as a controller may hold them.
        Poke(Addr_Config_Sync + 120, 20, 21)
        ' Registers 120 to 121 and 138 to 139 hold 20, 21, 38 and 39, all past a list of four
        ' items, yet the read still completes with one message.
        Poke(Addr_Config_Sync + 138, 38, 39)
        Poke(Addr_Config_Sync + 165, 505)
        WithPage(contr, Sub()
                            Common.ComCmd.RConfig = True
                            Assert.Equal({"Read configuration completed!"}, Line.Closing(Sub() contr.Main_Cycle()))
                            Poke(Addr_Config_Sync + 120, 0, 0)
                            Poke(Addr_Config_Sync + 138, 0, 0)
                            Assert.Equal(0, Find(Of ComboBox)("ComboBox2").SelectedIndex)
                            Assert.Equal(505L, Find(Of UserControl.EditConfig_)("EditConfig_1").CValue)
                            ' Label1 shows "---" once the page's timer has run.
                            Assert.True(Shows("Label1", "---"))
                            ' A slider value out of range fails the reload: its message shows once, and closing it
                            ' does not load the page again (else the watchdog ends the loop of messages).
                            Poke(Addr_Config_Sync + 52, 2000)
                            Common.ComCmd.RConfig = True
                            Dim Again As Boolean = False
                            ' The timer fires once, after three seconds, on a pool thread.
                            ' BeginInvoke moves its work to the page's thread, where it marks
                            ' Again, clears ReadValueFlag and closes the newest open form to end
                            ' any repeating messages.
                            Using Watchdog As New Threading.Timer(Sub() Common.fr.BeginInvoke(New Action(Sub()
                                                                                                             Again = True
                                                                                                             ReadValueFlag = False
                                                                                                             Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                                                                                         End Sub)), Nothing, 3000, Threading.Timeout.Infinite)
                                ' Line.Closing must collect exactly two message texts from this
                                ' single cycle.
                                Assert.Equal(2, Line.Closing(Sub() contr.Main_Cycle()).Count)
                            End Using
                            Poke(Addr_Config_Sync + 52, 0)
                            ' Again stays False only if the watchdog never had to step in.
                            Assert.False(Again)
                        End Sub)
    End Sub
End Class
