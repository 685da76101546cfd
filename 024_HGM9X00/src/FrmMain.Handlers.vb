Imports System.IO.Ports
Imports System.Net

''' <summary>
''' The window's own jobs that the designer joins: the timers that drive the communication
''' cycle, the tree, reading/writing requests, the port settings, the language items and the
''' controls that sit over the tool strip.
''' </summary>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True for the HGM9000 models, which this form configures itself (TreeLanguage,
    ''' TreeViewEvents, WorkMain); every other model is run by CurrentContr.
    ''' </summary>
    Private Function HGM9000Family() As Boolean
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                Return True
        End Select
        Return False
    End Function

    Private InTreeEvent As Boolean
    Private ShownModel As String

    ''' <summary>
    ''' A selection cleared (no node) opens nothing, nor does one the tree makes while a selection
    ''' is being handled (when its handling rebuilds the nodes, the tree selects others meanwhile).
    ''' As every other family's TreeViewEvents does, the screen left is closed once another opens:
    ''' its FormClosed stores its values, and the next time it opens it loads them anew. A screen
    ''' of the model before (a read or a file switched the model) is put away without storing, as
    ''' its values belong to that model.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node Is Nothing Or InTreeEvent Then Return
        InTreeEvent = True
        Try
            If HGM9000Family() Then
                Dim Shown As Form = Define.fr, ShownFor As String = ShownModel
                TreeViewEvents(e)
                ShownModel = InitValue(0)
                If Shown IsNot Define.fr Then
                    If ShownFor = ShownModel Then Shown.Close() Else Shown.Dispose()
                End If
            Else
                CurrentContr.TreeViewEvents(e)
            End If
        Finally
            InTreeEvent = False
        End Try
    End Sub

    Private Shared ReadOnly EnabledChangedKey As Object = GetType(Control).GetField("EnabledChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.GetValue(Nothing)
    Private Shared ReadOnly EventsOf As Reflection.PropertyInfo = GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>
    ''' The screens join this window through its MdiClient.
    ''' They set AutoSize (and AutoScroll, as the system tools screen does) each time they are
    ''' shown maximised here. Under Mono such a child re-lays itself out without end and DoEvents,
    ''' which every reply wait calls, never returns; it lays itself out off its own area or fails
    ''' to show; and a screen shown again keeps its AutoSize size instead of filling the window.
    ''' AutoSize is turned off as a screen joins and whenever it is set again.
    ''' Under Mono a modal box (MsgBox, ShowDialog) also sets Enabled False on every open form as
    ''' it opens and True again as it closes; Windows leaves their Enabled as it is. The screens
    ''' take an Enabled toggle as the cycle's word to reload or store their values, so the box's
    ''' toggles are kept from their EnabledChanged handlers; the program's own toggles reach them.
    ''' </summary>
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        MyBase.OnControlAdded(e)
        If TypeOf e.Control Is MdiClient Then AddHandler e.Control.ControlAdded, AddressOf JoinScreen
    End Sub

    Private Sub JoinScreen(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs)
        Dim Screen As Control = e.Control
        Screen.AutoSize = False
        AddHandler Screen.AutoSizeChanged, Sub() Screen.AutoSize = False
        If EnabledChangedKey Is Nothing Then Return
        Dim Handlers = CType(EventsOf.GetValue(Screen), System.ComponentModel.EventHandlerList)
        Dim Held = CType(Handlers(EnabledChangedKey), EventHandler)
        If Held IsNot Nothing Then Handlers(EnabledChangedKey) = New EventHandler(Sub(s, a) If Not SetByModalBox() Then Held(s, a))
    End Sub

    ''' <summary>
    ''' True when the Enabled change being handled was set by Mono's Form itself: the box's
    ''' ShowDialog as it opens, or its OnFormClosed.
    ''' </summary>
    Private Shared Function SetByModalBox() As Boolean
        Dim Frames() As StackFrame = New StackTrace().GetFrames()
        For i As Integer = 0 To Frames.Length - 2
            If Frames(i).GetMethod()?.Name = "set_Enabled" Then Return Frames(i + 1).GetMethod()?.DeclaringType Is GetType(Form)
        Next
        Return False
    End Function

    ''' <summary>
    ''' One step of the communication cycle per tick. A step waits for replies with DoEvents, so the
    ''' timer is held while it runs; otherwise a tick would start the next step inside the current one.
    ''' A step that failed on the link and told the user so in a box is not run again until the
    ''' user's next attempt (a port picked, read or write): each tick would bring the box
    ''' back as soon as it closed, and the port box could never be reached. The step after it still
    ''' runs first: a failed step that sets WorkNum to 0, as the models' steps do, is followed by the
    ''' step that clears every request, which would otherwise clear the one of the attempt.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        If CycleHeld Then Return
        TmrMain.Enabled = False
        InCycleStep = True
        BoxInStep = False
        Try
            If HGM9000Family() Then
                WorkMain.HGM7200_Main()
            Else
                CurrentContr.Main_Cycle()
            End If
        Finally
            InCycleStep = False
            CycleHeld = HoldAfterStep And (NorleNix.Common.Com_Err Or NorleNix.Common.ComData_Err)
            HoldAfterStep = BoxInStep And (NorleNix.Common.Com_Err Or NorleNix.Common.ComData_Err) And Not CycleHeld
            TmrMain.Enabled = True
        End Try
    End Sub

    Private InCycleStep, BoxInStep, HoldAfterStep, CycleHeld As Boolean

    ''' <summary>
    ''' The step opened a box (under Mono a modal box disables this window as it opens). One the
    ''' user opened while the step waits for a reply in DoEvents, as the write confirmation, is not
    ''' the step's.
    ''' </summary>
    Private Sub FrmMain_BoxOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Enabled Then Return
        For Each Frame As StackFrame In New StackTrace().GetFrames()
            Select Case Frame.GetMethod()?.Name
                Case "DoEvents" : Return
                Case "TmrMain_Tick" : BoxInStep = True : Return
            End Select
        Next
    End Sub

    ''' <summary>The user's next attempt lets a held cycle run again (a write once it is confirmed).</summary>
    Private Sub FrmMain_Attempt(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortCboMain.SelectedIndexChanged
        CycleHeld = False
    End Sub

    Private WithEvents ReadConfigLater As New Timer With {.Interval = 100}

    ''' <summary>
    ''' The read asks the controller its model at once. Clicked while a cycle step waits for its
    ''' reply, the question would go out on top of that step's request: it is asked once the step
    ''' ends. No cycle step starts while it waits for its own answer.
    ''' </summary>
    Private Sub ReadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取配置RToolStripMenuItem.Click, TLSBtn_ReadConfig.Click, ReadConfigLater.Tick
        ReadConfigLater.Stop()
        If InCycleStep Then ReadConfigLater.Start() : Return
        CycleHeld = False
        Dim CycleOn As Boolean = TmrMain.Enabled
        TmrMain.Enabled = False
        Try
            TLSBtn_ReadConfig_Click(sender, e)
        Finally
            TmrMain.Enabled = CycleOn
        End Try
    End Sub

    ''' <summary>
    ''' Shows the port in use and whether the controller answers.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel1.Text = InitValue(2)
        If NorleNix.Common.Com_Err Or NorleNix.Common.ComData_Err Then
            ToolStripStatusLabel2.Text = Info(ParaSet.info_Text.未连接)
            ToolStripStatusLabel2.ForeColor = Color.Red
        Else
            ToolStripStatusLabel2.Text = Info(ParaSet.info_Text.已连接)
            ToolStripStatusLabel2.ForeColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Shows the controller's alarm class, blinking while one is present.
    ''' </summary>
    Private Sub TmrAlarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrAlarm.Tick
        Select Case NorleNix.Common.AlarmType
            Case NorleNix.Common._AlarmType.报警停机
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.停机报警)
            Case NorleNix.Common._AlarmType.跳闸停机
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.跳闸停机)
            Case NorleNix.Common._AlarmType.跳闸不停机
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.跳闸不停机)
            Case NorleNix.Common._AlarmType.警告
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.警告报警)
            Case NorleNix.Common._AlarmType.公共安全跳闸停机报警
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.公共安全跳闸停机报警)
            Case NorleNix.Common._AlarmType.公共安全跳闸报警
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.公共安全跳闸报警)
            Case NorleNix.Common._AlarmType.公共闭锁报警
                ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.公共闭锁报警)
            Case Else
                ToolStripStatusLabel6.Text = ""
        End Select
        If ToolStripStatusLabel6.ForeColor = Color.Red Then
            ToolStripStatusLabel6.ForeColor = SystemColors.ControlText
        Else
            ToolStripStatusLabel6.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Like the read, this only requests the write once the user confirms; the model's cycle
    ''' writes, asks for the operator password and shows the progress. The HGM9000 models use the
    ''' flags of Define, every other model those of NorleNix.Common and the NorleNix confirm dialog.
    ''' </summary>
    Private Sub TLSBtn_WriteConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入配置WToolStripMenuItem.Click, TLSBtn_WriteConfig.Click
        If HGM9000Family() Then
            If ComCmd.WConfig Or ComCmd.RConfig Then Exit Sub
            If MsgBox(Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
                CancelFlag = 1
                ComCmd.WConfig = True
                CycleHeld = False
            End If
        Else
            If NorleNix.Common.ComCmd.WConfig Or NorleNix.Common.ComCmd.RConfig Then Exit Sub
            tempWarnfr.DialogResult = DialogResult.None ' Mono keeps the last answer, OK, when 取消 closes it
            If tempWarnfr.ShowDialog() = DialogResult.OK Then
                NorleNix.Common.CancelFlag = False
                NorleNix.Common.ComCmd.WConfig = True
                CycleHeld = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops a configuration write in progress (the button is shown only while one runs).
    ''' </summary>
    Private Sub TLSBtnCancel_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.ButtonClick
        If MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Info(ParaSet.info_Text.提示)) = MsgBoxResult.Ok Then
            If HGM9000Family() Then
                CancelFlag = 0
            Else
                NorleNix.Common.CancelFlag = True
            End If
        End If
    End Sub

    Private Sub TLSBtnCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseEnter
        TLSBtnCancel.BackColor = Color.FromArgb(230, 220, 210, 255)
    End Sub

    Private Sub TLSBtnCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseLeave
        TLSBtnCancel.BackColor = Color.Empty
    End Sub

    ''' <summary>
    ''' Connects through the port chosen in the port list.
    ''' </summary>
    Private Sub 连接EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 连接EToolStripMenuItem.Click
        OpenCom()
    End Sub

    ''' <summary>
    ''' Looks for the ports again and refreshes both port lists.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ComCheck()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ToolStripSplitButton2_ButtonClick(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the help file when it sits beside the program.
    ''' </summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Dim HelpFile As String = Application.StartupPath & "\iGMP6.chm"
        If My.Computer.FileSystem.FileExists(HelpFile) Then
            Help.ShowHelp(Me, HelpFile)
        End If
    End Sub

#Region "串口参数"
    Private Sub BpsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem.Click, BpsToolStripMenuItem1.Click, BpsToolStripMenuItem2.Click, BpsToolStripMenuItem3.Click, BpsToolStripMenuItem4.Click
        For Each Item As ToolStripMenuItem In 波特率ToolStripMenuItem.DropDownItems
            Item.Checked = Item Is sender
        Next
        ' The item text starts with the rate, e.g. "9600bps".
        Define.COM.BaudRate = Val(CType(sender, ToolStripMenuItem).Text)
    End Sub

    Private Sub 无校验ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 无校验ToolStripMenuItem.Click, 奇校验ToolStripMenuItem.Click, 偶校验ToolStripMenuItem.Click
        无校验ToolStripMenuItem.Checked = sender Is 无校验ToolStripMenuItem
        奇校验ToolStripMenuItem.Checked = sender Is 奇校验ToolStripMenuItem
        偶校验ToolStripMenuItem.Checked = sender Is 偶校验ToolStripMenuItem
        If sender Is 奇校验ToolStripMenuItem Then
            Define.COM.Parity = Parity.Odd
        ElseIf sender Is 偶校验ToolStripMenuItem Then
            Define.COM.Parity = Parity.Even
        Else
            Define.COM.Parity = Parity.None
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click, ToolStripMenuItem6.Click
        ToolStripMenuItem5.Checked = sender Is ToolStripMenuItem5
        ToolStripMenuItem6.Checked = sender Is ToolStripMenuItem6
        Define.COM.StopBits = IIf(sender Is ToolStripMenuItem6, StopBits.Two, StopBits.One)
    End Sub
#End Region

#Region "语言"
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
        SwitchLanguage(0, "zh-CN")
    End Sub

    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, 英文EnglishToolStripMenuItem.Click
        SwitchLanguage(1, "en-US")
    End Sub

    ''' <summary>
    ''' The same steps as the Traditional Chinese item, for language Lang (0 Simplified Chinese,
    ''' 1 English) and the culture whose resources hold the window's texts.
    ''' </summary>
    Private Sub SwitchLanguage(ByVal Lang As Integer, ByVal CultureName As String)
        Try
            Dim addresscp = CInt(ShowModAddr.Text)
            Dim addressSy = CInt(MainModAddr.Text)
            Me.中文ToolStripMenuItem.Checked = (Lang = 0)
            Me.简体中文ToolStripMenuItem.Checked = (Lang = 0)
            Me.英文ToolStripMenuItem.Checked = (Lang = 1)
            Me.英文EnglishToolStripMenuItem.Checked = (Lang = 1)
            Me.繁体中文ToolStripMenuItem.Checked = False
            Me.繁体中文ToolStripMenuItem1.Checked = False

            InitValue(1) = Lang
            NorleNix.Common.Language = CType(Lang, NorleNix.Common._Language)

            If HGM9000Family() Then
                If LFlag = False Then
                    Call TreeLanguage()
                    changeLanguage(CultureName, Me)
                Else
                    fr.Close()
                    Call TreeLanguage()
                    changeLanguage(CultureName, Me)
                    If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                        If InitValue(0) = "HGM9120" Then
                            fr = Frm_Calibrate_VoltCurrent_9120
                        Else
                            fr = Frm_Calibrate_VoltCurrent
                        End If
                        fr.Text = IIf(Lang = 0, "数据校准", "Data Calibrate")
                        Me.Label1.Text = fr.Text
                        Me.Text = InitValue(0)
                        fr.AutoScroll = True
                        fr.AutoSize = True
                        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
                        fr.MdiParent = Me
                        fr.ControlBox = False
                        fr.WindowState = FormWindowState.Maximized
                        fr.Show()
                    End If
                    TreeView1.Nodes(0).Expand()
                    TreeView1.SelectedNode = TreeView1.Nodes(0)
                End If
                Initial_Value.AlarmName(False)
                PLC_Define.InitPLCAlarmStr()
            Else
                changeLanguage(CultureName, Me)
                If InitValue(0) = "HGM8510-M" Then
                    Me.Text = "iGMP6-HGM8510  V" & Application.ProductVersion
                Else
                    Me.Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
                End If
                CurrentContr.LoadTree(TreeView1)
            End If
            ShowModAddr.Text = addresscp
            MainModAddr.Text = addressSy
            ComCheck()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            AdjustIPAddrPosition()
            If Me.PortCboMain.Text = "Cloud" Then
                Me.TLSBtn_ReadConfig.Enabled = True
                Me.TLSBtn_WriteConfig.Enabled = True
            End If
            Init_StrName()
            ShowCanState()
        End Try
    End Sub
#End Region

#Region "工具栏上的IP地址控件及显示端口"
    ''' <summary>
    ''' The IP address boxes are form controls laid over the tool strip, each just right of its
    ''' label, whose right margin keeps that space free. Showing or hiding tool strip items moves
    ''' the labels, so both boxes are placed again after any such change.
    ''' </summary>
    Private Sub AdjustIPAddrPosition()
        AdjustIPAddr2Position()
    End Sub

    Private Sub AdjustIPAddr2Position()
        ToolStrip.PerformLayout()
        PlaceIPAddr(IpAddr1, ToolStripLabel1)
        PlaceIPAddr(IpAddr2, ToolStripLabel7)
    End Sub

    Private Sub PlaceIPAddr(ByVal Box As IpAddr, ByVal Label As ToolStripLabel)
        Box.Location = New Point(ToolStrip.Left + Label.Bounds.Right + 2, ToolStrip.Top + Label.Bounds.Top + (Label.Bounds.Height - Box.Height) \ 2)
        Box.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows or hides the display-unit link (HGM8510-M only). When shown, the choice in PortCboShow
    ''' decides which of its address fields appear.
    ''' </summary>
    Private Sub SetDisplayShow(ByVal Show As Boolean)
        TslLabelDisplay.Visible = Show
        PortCboShow.Visible = Show
        If Not Show Then
            ToolStripLabel7.Visible = False
            IpAddr2.Visible = False
            TSLableModAddress.Visible = False
            ShowModAddr.Visible = False
        End If
        AdjustIPAddr2Position()
    End Sub

    Private Sub IpAddr2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpAddr2.Load
        AdjustIPAddr2Position()
    End Sub

    ''' <summary>
    ''' As for IpAddr1: a display link over TCP/IP is rebuilt with the new address.
    ''' </summary>
    Private Sub IpAddr2_IpAddr_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpAddr2.IpAddr_ValueChange
        If PortShowSelectItemStr = "TCP/IP" Then
            If Not NorleNix.Common.TCPClientShow Is Nothing Then
                NorleNix.Common.TCPClientShow.DisConnect()
                NorleNix.Common.TCPClientShow = Nothing
                OpenComShow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Controllers on the network announce themselves by UDP (port 5008). Each one is offered in
    ''' the port lists as "address ID:..."; choosing it connects by TCP to the address before the
    ''' first space. Elapsed runs on a pool thread, so the lists are filled on the form's thread.
    ''' </summary>
    Private Sub ComTimer_Timer(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Dim Remote As New IPEndPoint(IPAddress.Any, 0)
        While Receive.Available > 0
            IPbytes = Receive.Receive(Remote)
            Dim Item As String = Remote.Address.ToString() & " ID:" & System.Text.Encoding.ASCII.GetString(IPbytes).Trim(ChrW(0), " "c)
            Me.BeginInvoke(New Action(Of String)(AddressOf AddIDPort), Item)
        End While
    End Sub

    Private Sub AddIDPort(ByVal Item As String)
        If Not ComMainList.Contains(Item) Then ComMainList.Add(Item)
        If Not PortCboMain.Items.Contains(Item) Then
            PortCboMain.Items.Add(Item)
            端口UToolStripMenuItem.DropDownItems.Add(Item)
        End If
        If InitValue(0) = "HGM8510-M" Then
            If Not ComShowList.Contains(Item) Then ComShowList.Add(Item)
            If Not PortCboShow.Items.Contains(Item) Then PortCboShow.Items.Add(Item)
        End If
    End Sub
#End Region

#Region "CAN (DALLETOR-SWT)"
    ''' <summary>
    ''' DALLETOR-SWT talks over a CAN adapter: its settings replace the serial port ones, and True
    ''' tells ComCheck to leave the port lists alone. Any other model gets the port items back.
    ''' </summary>
    Private Function setDALLETOR() As Boolean
        Dim CanFlag As Boolean = (InitValue(0) = "DALLETOR-SWT")
        ToolStripMenuItem9.Visible = CanFlag
        ToolStripMenuItem7.Visible = CanFlag
        ToolStripMenuItem8.Visible = CanFlag
        ToolStripMenuItem10.Visible = CanFlag
        ToolStripComboBox1.Visible = CanFlag
        ToolStripComboBox2.Visible = CanFlag
        端口UToolStripMenuItem.Visible = Not CanFlag
        波特率ToolStripMenuItem.Visible = Not CanFlag
        停止位ToolStripMenuItem.Visible = Not CanFlag
        ToolStripMenuItem2.Visible = Not CanFlag
        ToolStripLabel5.Visible = Not CanFlag
        PortCboMain.Visible = Not CanFlag
        ToolStripButton7.Visible = Not CanFlag
        If CanFlag Then
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
            ToolStripLabel3.Visible = False
            MainModAddr.Visible = False
            If ToolStripComboBox2.Items.Count = 0 Then
                For i As Integer = 1 To 254
                    ToolStripComboBox2.Items.Add(i.ToString())
                Next
            End If
            ToolStripMenuItem9.SelectedIndex = IIf(NorleNix.Common._CAN_DeviceType = 20, 1, IIf(NorleNix.Common._CAN_DeviceType = 21, 2, 0))
            ToolStripMenuItem7.SelectedIndex = NorleNix.Common._CAN_DeviceInd
            ToolStripMenuItem8.SelectedIndex = NorleNix.Common._CAN_CANInd
            ToolStripComboBox1.SelectedIndex = IIf(NorleNix.Common._CAN_Baud = 125000, 0, IIf(NorleNix.Common._CAN_Baud = 500000, 2, 1))
            ToolStripComboBox2.Text = Define.ModAddr
            ComStyle = NorleNix.Common._ComType.CAN
        End If
        Return CanFlag
    End Function

    Private Sub ToolStripMenuItem9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.SelectedIndexChanged
        ' USBCAN-II, USBCAN-E-U and USBCAN-2E-U are device types 4, 20 and 21.
        NorleNix.Common._CAN_Select = ToolStripMenuItem9.SelectedIndex
        NorleNix.Common._CAN_DeviceType = Choose(ToolStripMenuItem9.SelectedIndex + 1, 4, 20, 21)
    End Sub

    Private Sub ToolStripMenuItem7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.SelectedIndexChanged
        NorleNix.Common._CAN_DeviceInd = ToolStripMenuItem7.SelectedIndex
    End Sub

    Private Sub ToolStripMenuItem8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.SelectedIndexChanged
        NorleNix.Common._CAN_CANInd = ToolStripMenuItem8.SelectedIndex
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        NorleNix.Common._CAN_Baud = Choose(ToolStripComboBox1.SelectedIndex + 1, 125000, 250000, 500000)
    End Sub

    ''' <summary>
    ''' The controller's node address on the CAN bus, kept like the serial module address.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        Define.ModAddr = Val(ToolStripComboBox2.Text)
        NorleNix.Common.ModAddr = Define.ModAddr
    End Sub

    ''' <summary>
    ''' Opens the CAN adapter, or closes it when it is open (OpenClose_CAN toggles).
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        NorleNix.CAN_BOOT.OpenClose_CAN()
        ShowCanState()
    End Sub

    ''' <summary>The CAN item offers to close the adapter while it is open, in the window's language.</summary>
    Private Sub ShowCanState()
        If NorleNix.Common._CAN_StartStatus Then
            ToolStripMenuItem10.Text = IIf(InitValue(1) = 1, "Close CAN", IIf(InitValue(1) = 2, "關閉CAN", "关闭CAN"))
        Else
            ToolStripMenuItem10.Text = IIf(InitValue(1) = 1, "Open CAN", IIf(InitValue(1) = 2, "打開CAN", "打开CAN"))
        End If
    End Sub
#End Region

End Class
