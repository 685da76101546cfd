Imports HGM9X00

''' <summary>The main window, FrmMain, and the HGM9000 family it runs itself.</summary>
Public Class Part_024_Tests

    ''' <summary>The main window as the program starts it; its screens' parent and title label set as its Load does.</summary>
    Private Shared Function NewMain() As FrmMain
        Define.InitValue(1) = "0"
        Define.InitValue(2) = "USB"
        If Define.RealTimeData Is Nothing Then ReDim Define.RealTimeData(265)
        Dim f As New FrmMain
        NorleNix.Common.Frm_MDI = f
        NorleNix.Common.TopLable = f.Label1
        Return f
    End Function

    ''' <summary>
    ''' The program's own window, FrmMain's default instance (its Load starts the cycle on it),
    ''' shown as the program shows it, so that its screens load and show. Its Load takes the test
    ''' runner's arguments for the cloud's, and finds no font table: both are set aside. Its Load
    ''' takes Define.COM for the serial line: the one the tests opened.
    ''' </summary>
    Private Shared Sub OnShownMain(ByVal Work As Action(Of FrmMain))
        Line.UseStandIn()
        Define.COM = NorleNix.Common.COM
        Define.InitValue(1) = "0"
        Define.InitValue(2) = "USB"
        If Define.RealTimeData Is Nothing Then ReDim Define.RealTimeData(265)
        Using f As FrmMain = HGM9X00.My.MyProject.Forms.FrmMain
            NorleNix.Common.Frm_MDI = f
            NorleNix.Common.TopLable = f.Label1
            Line.Closing(Sub() f.Show())
            NorleNix.Mod_HTTP.Cloud_Flag = False
            Work(f)
            ' As the program's exit closes them: a screen only disposed keeps its timer and its
            ' request to the cycle.
            For Each Screen In f.MdiChildren
                Screen.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ModelItemsPickTheControllerTheTreeAndANodeItsScreen()
        Using f = NewMain()
            f.HGM9520MenuItem.PerformClick()
            Assert.Equal("HGM9520", Define.InitValue(0))
            Assert.IsType(Of HGM95XX)(Define.ConfigControl)
            Assert.Equal("HGM9520", Define.ConfigControl.ConName)
            Assert.Equal("模块配置", f.TreeView1.Nodes(0).Text)
            Assert.NotNull(f.TreeView1.Nodes(0).Nodes("Sync"))

            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Switch")
            Assert.IsType(Of Frm_ATS1)(Define.fr)
            Assert.Same(f, Define.fr.MdiParent)
            Assert.Equal("开关设置", f.Label1.Text)

            f.HGM9530ToolStripMenuItem.PerformClick()
            Assert.IsType(Of HGM9530_40)(Define.ConfigControl)
            Assert.Equal(11, f.TreeView1.Nodes(0).Nodes("AIN24_1").Nodes.Count)
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("AIN8").Nodes(3)
            Assert.IsType(Of Frm_EXPSensorAIN8_Normal)(Define.fr)

            f.HGM1791ToolStripMenuItem.PerformClick()
            Assert.IsType(Of HGM1791.HGM1791)(Define.CurrentContr)
            Assert.True(f.TreeView1.Nodes.Count > 0)

            ' A model whose family has no part here: its series' controller under its own class.
            f.HGM410ToolStripMenuItem.PerformClick()
            Assert.IsType(Of HGM400N.HGM400N)(Define.CurrentContr)
            Assert.True(f.TreeView1.Nodes.Count > 0)
            Define.fr.Close()
            NorleNix.Common.fr.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LanguageItemsSwitchTheWindowAndTheTree()
        Using f = NewMain()
            f.HGM9210MenuItem.PerformClick()
            f.英文ToolStripMenuItem.PerformClick()
            Assert.Equal("1", Define.InitValue(1))
            Assert.Equal("Module", f.TreeView1.Nodes(0).Text)
            Assert.Equal("File(&F)", f.FileMenu.Text)
            Assert.Equal("Alarm 016", Define.GetActionName(16))
            f.繁体中文ToolStripMenuItem.PerformClick()
            Assert.Equal("2", Define.InitValue(1))
            Assert.Equal("模塊配置", f.TreeView1.Nodes(0).Text)
            f.中文ToolStripMenuItem.PerformClick()
            Assert.Equal("模块配置", f.TreeView1.Nodes(0).Text)
            Define.fr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The port list opens the serial line; the line items set it while it is open (the line
    ''' goes on answering); the communication cycle then reads the controller's model and the
    ''' configuration it holds (steps 1 to 3).
    ''' </summary>
    <Fact>
    Public Sub PortItemsSetTheLineAndTheCycleReadsTheController()
        Line.UseStandIn()
        Define.COM = NorleNix.Common.COM
        Using f = NewMain()
            f.HGM9210MenuItem.PerformClick()
            f.PortCboMain.SelectedItem = Line.StandInPort
            Assert.Equal(Line.StandInPort, Define.InitValue(2))
            Assert.True(Define.COM.IsOpen)
            Assert.Equal(CByte(NorleNix.Common._ComType.COM), NorleNix.Common.ComStyle)

            f.BpsToolStripMenuItem2.PerformClick()
            f.偶校验ToolStripMenuItem.PerformClick()
            f.ToolStripMenuItem5.PerformClick()
            Assert.Equal(9600, Define.COM.BaudRate)
            Assert.Equal(IO.Ports.Parity.Even, Define.COM.Parity)
            Assert.Equal(IO.Ports.StopBits.One, Define.COM.StopBits)
            Define.ModAddr = 1
            Assert.True(HGM9X00.Common.ReadWriteData(1, 6, Mod_Addr_HGM9000.JianKongAddr + 170, 9520))
            f.奇校验ToolStripMenuItem.PerformClick()
            Assert.True(HGM9X00.Common.ReadWriteData(1, 6, 1500, 37))
            f.无校验ToolStripMenuItem.PerformClick()
            ' The display's character table: one character, as a controller holds at least.
            Assert.True(HGM9X00.Common.ReadWriteData(1, 6, &H4E20, 1))
            Assert.True(HGM9X00.Common.ReadWriteData(1, 6, &H4E24, &H4E2D))
            Initial_Value.IndataConfig_Init()
            Define.WorkNum = 0
            WorkMain.HGM7200_Main()
            For i As Integer = 1 To 20
                WorkMain.HGM7200_Main()
                If Not Define.ComCmd.RModeConfig Then Exit For
            Next
            Assert.False(Define.ComCmd.RModeConfig)
            Assert.Equal(9520US, Define.RealTimeData(170))
            Assert.IsType(Of HGM95XX)(Define.MonitoringControl)
            Assert.Equal(37US, Define.ModConfig(141))
            Define.fr.Close()
        End Using
    End Sub

    ''' <summary>The port box's USB item reaches the controller over its USB HID link.</summary>
    <Fact>
    Public Sub UsbItemReachesTheControllerOverTheHidLink()
        Line.UseStandIn()
        Define.COM = NorleNix.Common.COM
        Using f = NewMain()
            Try
                f.HGM9210MenuItem.PerformClick()
                f.PortCboMain.SelectedItem = Line.StandInPort
                f.PortCboMain.SelectedItem = "USB"
                Assert.Equal(CByte(NorleNix.Common._ComType.USB), NorleNix.Common.ComStyle)
                Assert.True(HGM9X00.Common.ReadWriteData(1, 6, 1500, 41))
                Assert.True(HGM9X00.Common.ReadWriteData(1, 3, 1500, 1))
                Assert.Equal(41US, Define.InData(0))
            Finally
                f.PortCboMain.SelectedItem = Line.StandInPort
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Save writes the HGM9000 configuration to the file named in the window (one "name=value"
    ''' line a word, the model first), and hands another family's save to its controller.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheFileThroughTheFamilysOwnSave()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "p024.hgm")
        Using f = NewMain()
            f.HGM9210MenuItem.PerformClick()
            Initial_Value.IndataConfig_Init()
            Define.IndataConfig(141) = 77
            f.ToolStripTextBox4.Text = file
            f.SaveToolStripMenuItem.PerformClick()
            Dim Lines = IO.File.ReadAllLines(file)
            Assert.Equal("控制器型号=HGM9210", Lines(1))
            Assert.Contains("Addr1500=77", Lines)

            IO.File.Delete(file)
            f.HGM1791ToolStripMenuItem.PerformClick()
            f.ToolStripTextBox4.Text = file
            f.SaveToolStripMenuItem.PerformClick()
            Assert.True(IO.File.Exists(file))
            Assert.True(Define.CurrentContr.LoadFile(file))
            Define.fr.Close()
            NorleNix.Common.fr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The connected model picks the monitoring class from its code: 9311 is the HGM9310MPU(CAN),
    ''' an unknown code falls back to the HGM94XX; an input function out of the list shows entry 0.
    ''' An operator level comes only from a password that is set.
    ''' </summary>
    <Fact>
    Public Sub MonitoringClassFollowsTheModelCodeAndPasswordsGiveTheirLevelOnly()
        ReDim Define.RealTimeData(265)
        Define.MonitoringControl = Nothing
        Define.RealTimeData(170) = 9311
        HGM9X00.Common.Check_MonitoringControl()
        Assert.IsType(Of HGM93XXMPU)(Define.MonitoringControl)
        Assert.Equal("HGM9310MPU(CAN)", Define.MonitoringControl.ConName)
        Define.RealTimeData(170) = 9999
        HGM9X00.Common.Check_MonitoringControl()
        Assert.IsType(Of HGM94XX)(Define.MonitoringControl)
        Assert.Equal("HGM9999", Define.MonitoringControl.ConName)
        Define.InitValue(1) = "1"
        Assert.Equal(HGM9X00.Common.DInItemStr(0), HGM9X00.Common.DInItemStr(60000))

        Define.OperatePW(1, 0) = "11"
        Define.OperatePW(0, 0) = "22"
        Define.OperatePW(0, 1) = "33"
        Assert.Equal(1, CInt(InPW.Power("11")))
        Assert.Equal(2, CInt(InPW.Power("22")))
        Assert.Equal(3, CInt(InPW.Power("33")))
        Assert.Equal(0, CInt(InPW.Power("")))
        Assert.Equal(0, CInt(InPW.Power("44")))
    End Sub

    ''' <summary>
    ''' A modal box leaves the open screen's edit alone (under Mono it toggles every form's
    ''' Enabled, which the screens take as the cycle's word to reload); the cycle's own toggle
    ''' still stores the edit.
    ''' </summary>
    <Fact>
    Public Sub ABoxLeavesTheScreensEditAndTheCyclesToggleStoresIt()
        OnShownMain(Sub(f)
            f.HGM9220MenuItem.PerformClick()
            Initial_Value.IndataConfig_Init()
            Define.IndataConfig(142) = 25
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Switch")
            Dim Ats = CType(Define.fr, Frm_ATS1)
            Ats.TrackBar1.Value = 32
            Define.ReadWriteFlag = True
            Line.Closing(Sub() MsgBox("?", MsgBoxStyle.OkCancel))
            Assert.Equal(32, Ats.TrackBar1.Value)
            Define.ReadWriteFlag = False
            Define.fr.Enabled = False
            Define.fr.Enabled = True
            Assert.Equal(32US, Define.IndataConfig(142))
            Define.fr.Close()
        End Sub)
    End Sub

    ''' <summary>
    ''' The screen left is closed as another opens, storing its values; a screen shown again for
    ''' another node fills the window.
    ''' </summary>
    <Fact>
    Public Sub AScreenLeftStoresItsValuesAndOneShownAgainFillsTheWindow()
        OnShownMain(Sub(f)
            f.HGM9220MenuItem.PerformClick()
            Initial_Value.IndataConfig_Init()
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Switch")
            Dim Ats = CType(Define.fr, Frm_ATS1)
            Ats.TrackBar1.Value = 33
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Mains")
            Assert.True(Ats.IsDisposed)
            Assert.Equal(33US, Define.IndataConfig(142))
            Dim Mains = Define.fr
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Mains").Nodes(1)
            Assert.Same(Mains, Define.fr)
            Assert.True(Mains.Width >= f.Controls.OfType(Of MdiClient)().First().ClientSize.Width)
            Define.fr.Close()
        End Sub)
    End Sub

    ''' <summary>
    ''' 在线更新 reads the version file at the address its settings name (a plain HTTP/1.0 server on
    ''' 127.0.0.1 here): a higher VersionNumber offers the upgrade (also with parts of two digits, or
    ''' no release notes in the screen's language), an equal one is up to date, and
    ''' with the server stopped the network check fails (not a timeout: each check gives its
    ''' connection back).
    ''' </summary>
    <Fact>
    Public Sub OnlineUpdateComparesTheServedVersionWithTheProgramsOwn()
        Dim Server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Server.Start()
        Dim Url = "http://127.0.0.1:" & CType(Server.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Global.HGM9X00.My.MySettings.Default("UpDateIP_Ping") = "127.0.0.1"
        Global.HGM9X00.My.MySettings.Default("UpDateURL_XML") = Url & "iGMP6.xml"
        Define.InitValue(1) = "0"
        Define.Click_OnLineUpdate = True
        Dim Notes = "<Chinese><V1><Item>-</Item></V1></Chinese>"
        Dim Check = Function(Version As String) As String
                        If Version <> "" Then
                            Task.Run(Sub()
                                         Using c = Server.AcceptTcpClient()
                                             c.GetStream().Read(New Byte(4095) {}, 0, 4096)
                                             Dim Xml = "<Controller><VersionNumber>" & Version & "</VersionNumber>" & Notes & "</Controller>"
                                             Dim b = Text.Encoding.UTF8.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & Xml.Length & vbCrLf & vbCrLf & Xml)
                                             c.GetStream().Write(b, 0, b.Length)
                                         End Using
                                     End Sub)
                        End If
                        Using f As New Frm_UpDate
                            f.Show()
                            Return f.Button1.Enabled & " " & f.Label1.Text
                        End Using
                    End Function
        Dim Ver = Application.ProductVersion
        Try
            Assert.Equal("True 当前版本:V" & Ver & vbNewLine & "最新版本:9.9.9.9", Check("9.9.9.9"))
            Assert.Equal("False 当前版本:V" & Ver & vbNewLine & "您的测试软件已经是最新版本!", Check(" V" & Ver))
            Assert.Equal("True 当前版本:V" & Ver & vbNewLine & "最新版本:10.0.0.12", Check("10.0.0.12"))
            For Each Notes In {"<English><V1><Item>-</Item></V1></English>", "<Chinese/>"}
                Assert.Equal("True 当前版本:V" & Ver & vbNewLine & "最新版本:9.9.9.9", Check("9.9.9.9"))
            Next
        Finally
            Server.Stop()
        End Try
        Assert.Equal("False 网络检测失败!", Check(""))
    End Sub

    ''' <summary>
    ''' A cycle step that fails on the link and says so in a box (6120N/CAN-4G's version read over
    ''' USB, which its link has no path for) says it once, not at every tick nor when the 连接 menu
    ''' or the write confirmation opens; the write of the next attempt is not lost, and a port picked
    ''' then runs the cycle again.
    ''' </summary>
    <Fact>
    Public Sub AFailedStepsBoxComesOncePerAttempt()
        OnShownMain(Sub(f)
            HGM6100N_4G.Define_6100N_4G.RealTimeData(50) = 0    ' the version not yet read
            Dim Boxes = Line.Closing(Sub()
                                         f.HGM6120NNCCAN4GToolStripMenuItem.PerformClick()
                                         f.PortCboMain.SelectedItem = Line.StandInPort
                                         f.PortCboMain.SelectedItem = "USB"
                                         Pump(1)
                                         f.连接EToolStripMenuItem.PerformClick()   ' the menu opened is no attempt
                                         Pump(1)
                                     End Sub)
            Assert.Single(Boxes)
            Using Later As New Timer With {.Interval = 1000}   ' the write confirmation left open a while, then 取消
                AddHandler Later.Tick, Sub()
                                           Later.Stop()
                                           Application.OpenForms.OfType(Of NorleNix.FrmWarning).First(Function(w) w.Visible).Close()
                                       End Sub
                Later.Start()
                Assert.Empty(Line.Closing(Sub() f.TLSBtn_WriteConfig.PerformClick()))
            End Using
            Line.UseStandIn()   ' the controller answers again: the first write after the hold writes
            Using Confirm As New Timer With {.Interval = 50}
                AddHandler Confirm.Tick, Sub() Application.OpenForms.OfType(Of NorleNix.FrmWarning).FirstOrDefault(Function(w) w.Visible)?.Button1.PerformClick()
                Confirm.Start()
                Dim Written = Line.Closing(Sub()
                                               f.TLSBtn_WriteConfig.PerformClick()
                                               Pump(3)
                                           End Sub, GetType(HGM6100N_4G.InPW))
                Assert.Contains(Written.FirstOrDefault(), {"InPW", "模块配置写入完成!"})  ' asks the password, unless the one given is the controller's
            End Using
            f.PortCboMain.SelectedItem = Line.StandInPort
            Assert.Empty(Line.Closing(Sub() Pump(1)))
            Assert.False(NorleNix.Common.ComData_Err)
            ' The controller falls silent: the write confirmation, opened and cancelled while a step
            ' waits for it, is not the step's box, and the cycle follows the controller once it answers.
            HGM6100N_4G.Define_6100N_4G.RealTimeData(50) = 1    ' the version read: the step fails without a box
            Dim Silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            Silent.Start()
            NorleNix.Common.TCPClient = New NorleNix.ModbusTCP("127.0.0.1", CType(Silent.LocalEndpoint, Net.IPEndPoint).Port)
            NorleNix.Common.TCPClient.Connect()
            Do Until NorleNix.Common.TCPClient.Connected
                Threading.Thread.Sleep(10)
            Loop
            NorleNix.Common.ComStyle = NorleNix.Common._ComType.TCP_IP
            Using Click As New Timer With {.Interval = 50}
                AddHandler Click.Tick, Sub()
                                           If Not NorleNix.Common.Com_Hold Then Return
                                           Click.Stop()
                                           f.TLSBtn_WriteConfig.PerformClick()
                                       End Sub
                Click.Start()
                Assert.Equal({"FrmWarning"}, Line.Closing(Sub() Pump(1), GetType(NorleNix.FrmWarning)))
            End Using
            Silent.Stop()
            NorleNix.Common.TCPClient.DisConnect()
            Line.UseStandIn()
            Pump(1)
            Assert.False(NorleNix.Common.ComData_Err)
            NorleNix.Common.fr.Close()
        End Sub)
    End Sub

    ''' <summary>
    ''' 取消 on the write confirmation asks no write, also once a write was confirmed before (Mono
    ''' kept the box's last answer, OK).
    ''' </summary>
    <Fact>
    Public Sub AWriteCancelledAfterAConfirmedOneAsksNone()
        OnShownMain(Sub(f)
            f.HGM6120NNCCAN4GToolStripMenuItem.PerformClick()
            Using Confirm As New Timer With {.Interval = 50}
                AddHandler Confirm.Tick, Sub()
                                             For Each w In Application.OpenForms.OfType(Of NorleNix.FrmWarning).Where(Function(x) x.Visible).ToList()
                                                 w.Button1.PerformClick()
                                             Next
                                         End Sub
                Confirm.Start()
                Line.Closing(Sub() f.TLSBtn_WriteConfig.PerformClick())
            End Using
            Assert.True(NorleNix.Common.ComCmd.WConfig)
            NorleNix.Common.ComCmd.WConfig = False
            Line.Closing(Sub() f.TLSBtn_WriteConfig.PerformClick(), GetType(NorleNix.FrmWarning))
            Assert.False(NorleNix.Common.ComCmd.WConfig)
        End Sub)
    End Sub

    ''' <summary>
    ''' The write confirmation's picture picker opens its file dialog at each showing, and Cancel
    ''' there closes it (under Mono every second showing had none and could not be left).
    ''' </summary>
    <Fact>
    Public Sub ThePicturePickerOpensItsFileDialogAtEachShowing()
        Dim FileDialogForm = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        Using Picker As New HGM9X00.Frm_DownLoadPic64, Stuck As New Timer With {.Interval = 3000}
            AddHandler Stuck.Tick, Sub() Picker.Close()   ' no file dialog came
            For i = 1 To 2
                Stuck.Start()
                Assert.Equal({"DialogForm"}, Line.Closing(Sub() Picker.ShowDialog(), FileDialogForm))
                Stuck.Stop()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The settings as the first start saves them (read, the model not chosen, the passwords at
    ''' their defaults) read back as saved: under Mono they came back blank.
    ''' </summary>
    <Fact>
    Public Sub SettingsSavedAtTheirDefaultsReadBackAsSaved()
        For Each Saved In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData, Environment.SpecialFolderOption.Create), "user.config", IO.SearchOption.AllDirectories)
            If Saved.Contains(IO.Path.DirectorySeparatorChar & "Tests_") Then IO.File.Delete(Saved)   ' none saved yet, as at a first start
        Next
        Dim Values = Function(s As HGM9X00.My.MySettings) String.Join("|", s.ModName, s.Technician1, s.Technician2, s.Engineer, s.IpAddress)
        Dim First As New HGM9X00.My.MySettings
        Assert.Equal("|0|0|0|127.0.0.1", Values(First))     ' read as the start reads them
        First.CloudSet = True
        First.Save()
        Assert.Equal("|0|0|0|127.0.0.1", Values(New HGM9X00.My.MySettings))
    End Sub

    ''' <summary>
    ''' A request over the cloud port before the cloud ID is known fails, and leaves the line free:
    ''' the configuration read over the serial port picked next goes through.
    ''' </summary>
    <Fact>
    Public Sub ACloudRequestWithoutIdLeavesTheNextReadFree()
        Line.UseStandIn()
        Define.COM = NorleNix.Common.COM
        NorleNix.Mod_HTTP.Cloud_Flag = True
        Try
            Using f = NewMain()
                f.HGM9210MenuItem.PerformClick()
                Define.ModAddr = 1
                NorleNix.Mod_HTTP.YunMaoID = ""
                f.PortCboMain.SelectedItem = "Cloud"
                Assert.Equal(CByte(NorleNix.Common._ComType.Cloud), NorleNix.Common.ComStyle)
                Assert.False(HGM9X00.Common.ReadWriteData(1, 3, 1500, 1))
                f.PortCboMain.SelectedItem = Line.StandInPort
                Assert.True(HGM7200MainF.ReadConfig())
            End Using
        Finally
            NorleNix.Mod_HTTP.Cloud_Flag = False
        End Try
    End Sub

    ''' <summary>
    ''' The mains voltage and frequency pages share one screen: each shows its own panel and keeps
    ''' the group box at the size less the other's panel, however often they are picked in turn.
    ''' </summary>
    <Fact>
    Public Sub MainsVoltageAndFrequencyPagesKeepTheirLayoutWhenPickedInTurn()
        Using f = NewMain()
            f.HGM9220MenuItem.PerformClick()
            Dim Mains = HGM9X00.My.MyProject.Forms.Frm_Mains
            Mains.GroupBox2.Height = 300
            Mains.Panel7.Height = 40
            Mains.Panel8.Height = 40
            Dim Node = f.TreeView1.Nodes(0).Nodes("Mains")
            f.TreeView1.SelectedNode = Node.Nodes(1)
            Assert.Equal(250, Mains.GroupBox2.Height)
            f.TreeView1.SelectedNode = Node.Nodes(2)
            Assert.Equal(250, Mains.GroupBox2.Height)
            f.TreeView1.SelectedNode = Node.Nodes(1)
            Assert.Equal(250, Mains.GroupBox2.Height)
            Assert.True(Mains.Panel7.Visible)
            Assert.False(Mains.Panel8.Visible)
            Define.fr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A label character that the older controllers' tables lack is written as spaces, not as
    ''' another character of the tables.
    ''' </summary>
    <Fact>
    Public Sub ALabelCharacterInNoTableIsWrittenAsSpaces()
        ReDim Define.RealTimeData(265)
        Define.RealTimeData(170) = 9220
        Initial_Value.IndataConfig_Init()
        Dim Tables = {Define.StrWord, Define.OtherStrWord, Define.LabelStrWord}
        Define.StrWord = "中"
        Define.OtherStrWord = "文"
        Define.LabelStrWord = "字"
        Try
            HGM7200MainF.string_Conversion_A("A国", 1676)
            Assert.Equal(&H2041US, Define.IndataConfig(1676))
            Assert.Equal(&H2020US, Define.IndataConfig(1677))
        Finally
            Define.StrWord = Tables(0)
            Define.OtherStrWord = Tables(1)
            Define.LabelStrWord = Tables(2)
        End Try
    End Sub

    ''' <summary>
    ''' The monitor's alarm list follows every alarm of its category: a 21st warning that comes or
    ''' goes while the first 20 stay is listed or dropped, and the header counts it.
    ''' </summary>
    <Fact>
    Public Sub AlarmListFollowsEachAlarmOfItsCategory()
        Define.InitValue(1) = "0"
        Initial_Value.AlarmName(False)     ' every alarm a warning
        ReDim Define.RealTimeData(265)
        ReDim Define.BitData(50)
        NorleNix.Common.ComData_Err = False
        NorleNix.Common.Com_Err = False
        Using Screen As New Frm_实时1
            Define.BitData(1) = &HFFFF : Define.BitData(2) = &HF    ' warnings 0 to 19
            Screen.AlarmsDisplay()
            Assert.Equal(20, Screen.ListBox4.Items.Count)
            For Each Bits In {&H1F, &HF}    ' warning 20 comes, then goes
                Define.BitData(2) = Bits
                Screen.AlarmsDisplay()
                Assert.Equal("警告 (" & Screen.ListBox4.Items.Count & ")", Screen.Label46.Text)
                Assert.Equal(If(Bits = &H1F, 21, 20), Screen.ListBox4.Items.Count)
            Next
        End Using
        NorleNix.Common.ComData_Err = True
        NorleNix.Common.Com_Err = True
    End Sub

    ''' <summary>
    ''' The PLC program's write over USB reaches its end (100) when the controller answers each
    ''' frame, and stops short when a frame goes unanswered; so does a font table's write.
    ''' </summary>
    <Fact>
    Public Sub UsbWritesEndOnlyWhenEachFrameIsAnswered()
        Dim Link = GetType(HidDevice).GetField("Link", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim Bar = HGM9X00.My.MyProject.Forms.FrmMain.ToolStripProgressBar1
        Dim Silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Silent.Start()
        Define.USB_Com = True
        NorleNix.Common.USB_Com = True
        NorleNix.Common.Com_Err = False
        Mod_PLCReadWrite.PLC_Count = 0
        ReDim Define.RealTimeData(265)
        Try
            Mod_PLCReadWrite.WritePLCData()
            Assert.Equal(100, Bar.Value)
            Assert.True(HGM9X00.Common.ReadWriteZiKu(0, 10, &H4E20, 4, "0102"))
            Link.SetValue(Nothing, New Net.Sockets.TcpClient("127.0.0.1", CType(Silent.LocalEndpoint, Net.IPEndPoint).Port))
            Mod_PLCReadWrite.WritePLCData()
            Assert.NotEqual(100, Bar.Value)
            Assert.False(HGM9X00.Common.ReadWriteZiKu(0, 10, &H4E20, 4, "0102"))
        Finally
            Link.SetValue(Nothing, Nothing)     ' the next report reconnects to the stand-in
            Silent.Stop()
            Define.USB_Com = False
            NorleNix.Common.USB_Com = False
        End Try
    End Sub

    Private Shared Sub Pump(ByVal Seconds As Integer)
        Dim Until = Now.AddSeconds(Seconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Class
