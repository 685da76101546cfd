Imports NorleNix.Common

''' <summary>
''' The rest of the status screen: the controls the designer creates and no other part of the
''' class declares, its construction, and the refresh that Timer1 drives from the live data that
''' Main_BigCycle reads (RealTimeData, RealTimeByteData, RealEcuData) and the module's settings.
''' </summary>
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds designer components; Dispose releases it only when disposing is True and it was
    ''' created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Its Tick drives Timer1_Tick, which redraws the whole screen on every tick.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Shows the emergency stop input, set from coil group 7 in Timer1_Tick.
    ''' </summary>
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shows the fuel relay output, set from coil group 8 in Timer1_Tick.
    ''' </summary>
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shows the start relay output, set from coil group 8 in Timer1_Tick.
    ''' </summary>
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Filled with the indication list under the Label31 header by Timer1_Tick.
    ''' </summary>
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' The list headers' captions in the current language, taken in Load; the refresh appends the
    ''' count.
    ''' </summary>
    Dim LabelShutdown As String
    Dim LabelAlarm As String
    Dim LabelBlock As String

    ''' <summary>
    ''' InitializeComponent runs first so that every control exists before the Load, FormClosed,
    ''' Resize and SizeChanged handlers can run. These four are attached here rather than with
    ''' Handles.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Frm_GenStatus_Load
        AddHandler Me.FormClosed, AddressOf Frm_GenStatus_FormClosed
        AddHandler Me.Resize, AddressOf Frm_GenStatus_Resize
        AddHandler Me.SizeChanged, AddressOf Frm_GenStatus_SizeChanged
    End Sub

    ''' <summary>
    ''' The Finally block makes the base form dispose even if disposing components throws. With
    ''' disposing False, components is left alone.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows one list of alarm texts under its header, the header blinking between its two colour
    ''' pairs while the list is not empty. The list is refilled only when it changed, so an unchanged
    ''' one keeps its selection.
    ''' </summary>
    Private Sub ShowAlarmList(ByVal Items As List(Of String), ByVal Header As Label, ByVal Caption As String, ByVal Box As ListBox, ByVal BlinkBack As Color, ByVal BlinkFore As Color)
        ' An empty list hides its header and box and returns before the box, text or colours
        ' change. The box keeps its old items while hidden.
        Header.Visible = Items.Count > 0
        Box.Visible = Items.Count > 0
        If Items.Count = 0 Then Exit Sub
        ' The texts are compared in order, so the same items in a new order also count as a
        ' change. A refill clears the user's selection.
        If Not Items.SequenceEqual(Box.Items.Cast(Of Object).Select(Function(o) o.ToString())) Then
            Box.Items.Clear()
            Box.Items.AddRange(Items.ToArray())
        End If
        ' For example, a caption "Shutdown" with three items shows "Shutdown(3)".
        Header.Text = Caption & "(" & Items.Count & ")"
        ' The colours flip once per tick. With red and white, the first tick gives a red
        ' background with white text, the next a white background with red text, and so on.
        If Header.BackColor = BlinkBack Then
            Header.BackColor = Color.White
            Header.ForeColor = BlinkBack
        Else
            Header.BackColor = BlinkBack
            Header.ForeColor = BlinkFore
        End If
    End Sub

    ''' <summary>
    ''' On a communication error every reading goes back to its empty state; otherwise the whole
    ''' screen is redrawn from the latest data.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' InitDisplay also hides the alarm lists and disables Panel2. The first tick without an
        ' error redraws everything again.
        If ComData_Err Then
            InitDisplay()
            Exit Sub
        End If
        ' Every index below comes from the Monitor, EcuData or JianKong enums, so these arrays
        ' must be at least as long as the largest index used.
        Dim M() As UShort = RealTimeData
        Dim B() As Byte = RealTimeByteData
        Label9.Text = GetMonitorValue(M(Monitor.转速)) & " r/min"
        Label10.Text = GetMonitorValue(M(Monitor.电池电压), 1) & " V"
        Label11.Text = GetMonitorValue(M(Monitor.D正电压), 1) & " V"

        ' The sensor types (0 = not used) decide whether each sensor reading is shown.
        Label32.Text = If(BigConfig_1000.ConfigList(Config_1000.水温类型).ModValue = 0, "- - -", GetTempValue(M(Monitor.水温温度值)))
        Label33.Text = If(BigConfig_1000.ConfigList(Config_1000.油压类型).ModValue = 0, "- - -", GetPressValue(M(Monitor.油压值)))
        Label34.Text = If(BigConfig_1000.ConfigList(Config_1000.液位类型).ModValue = 0, "- - -", GetLevelValue(M(Monitor.液位值)))

        ' Engine type 0 is an engine without ECU: the ECU readings stay empty.
        If BigConfig_2000.ConfigList(Config_2000.发动机类型).ModValue = 0 Then
            GroupBox11.Enabled = False
            SetInitEngineStrongInfo()
        Else
            GroupBox11.Enabled = True
            ' RealEcuData is read only when an ECU engine is configured.
            Dim Ecu() As UShort = RealEcuData
            Label1.Text = GetPressValue(M(Monitor.冷却液压力), 1)
            Label2.Text = GetPressValue(M(Monitor.燃油压力), 1)
            Label6.Text = GetPressValue(M(Monitor.涡轮压力), 1)
            Label4.Text = GetTempValue(M(Monitor.进气口温度), 1)
            Label5.Text = GetTempValue(M(Monitor.排气口温度), 1)
            Label38.Text = GetLevelValue(M(Monitor.冷却液位))
            Label3.Text = GetTempValue(M(Monitor.燃油温度), 1)
            Label40.Text = GetTempValue(M(Monitor.机油温度), 1)
            Label7.Text = GetMonitorValue(M(Monitor.燃油消耗), 1) & " L/h"
            ' The high and low words go through CU16toInt32 here, not through the times-10000 rule
            ' used for run hours below.
            Label8.Text = CU16toInt32(M(Monitor.累计燃油消耗高位), M(Monitor.累计燃油消耗低位)) & " L"
            Label130v.Text = GetPressValue(Ecu(EcuData.燃气压力), 1)
            Label132v.Text = GetTempValue(Ecu(EcuData.涡前温度), 1)
            Label134v.Text = GetTempValue(Ecu(EcuData.尿素温度), 1)
            Label135v.Text = GetTempValue(Ecu(EcuData.尿素温度2), 1)
            Label138v.Text = GetTempValue(Ecu(EcuData.燃气温度), 1)
            Label139v.Text = GetTempValue(Ecu(EcuData.SCR温度), 1)
            Label143v.Text = GetTempValue(Ecu(EcuData.SCR出口温度), 1)
            Label146v.Text = GetPressValue(Ecu(EcuData.曲轴箱压力), 1)
            Label147v.Text = GetTempValue(Ecu(EcuData.中冷器温度), 1)
            Label148v.Text = GetPressValue(Ecu(EcuData.燃气压力2), 1)
            Label137v.Text = GetMonitorValue(Ecu(EcuData.尿素消耗))
            Label136v.Text = GetLevelValue(Ecu(EcuData.尿素浓度))
            Label131v.Text = GetLevelValue(Ecu(EcuData.尾气氧含量))
            Label141v.Text = GetLevelValue(Ecu(EcuData.DPF烟尘量))
            Label142v.Text = GetLevelValue(Ecu(EcuData.DPF灰烬量))
            Label133v.Text = GetLevelValue(Ecu(EcuData.燃料阀位置))
            Label145v.Text = GetLevelValue(Ecu(EcuData.燃料阀位置2))
            Label149v.Text = GetMonitorValue(Ecu(EcuData.SCR指示))
            Label144v.Text = GetLevelValue(Ecu(EcuData.扭矩))
            Label35.Text = GetLevelValue(Ecu(EcuData.再生进度百分比))
            Label69.Text = GetLevelValue(M(Monitor.燃气阀开度))
            Label71.Text = GetMonitorValue(M(Monitor.点火提前角)) & " °"
            Label73.Text = GetPressValue(M(Monitor.进气压力), 1)
            Label45.Text = GetTempValue(Ecu(EcuData.T4温度), 1)
            Label48.Text = GetTempValue(Ecu(EcuData.T5温度), 1)
            Label58.Text = GetLevelValue(M(Monitor.节气门位置))
            Label140v.Text = GetLevelValue(Ecu(EcuData.节气门位置2))
            Label50.Text = GetPressValue(Ecu(EcuData.DPF压差), 1)
            Label62.Text = CU16toInt32(Ecu(EcuData.累计尿素消耗高), Ecu(EcuData.累计尿素消耗低)) & " L"
            Label41.Text = CU16toInt32(Ecu(EcuData.再生后运行时间高), Ecu(EcuData.再生后运行时间低)) & " h"
            Label64.Text = GetMonitorValue(Ecu(EcuData.尿素实际喷射量))
            Label52.Text = GetPressValue(Ecu(EcuData.节气门前压力), 1)
            Label60.Text = GetPressValue(Ecu(EcuData.排气背压), 1)
            Label67.Text = GetMonitorValue(M(Monitor.空燃比))
        End If

        ' Coil group 7 holds the emergency stop (bit 0) and inputs 1 to 5; group 8 the start relay
        ' (bit 0), the fuel relay (bit 1) and outputs 1 to 4.
        SetInputPic(B(JianKong.JianKong7), JianKong7.可编程输入口1, PictureBox1)
        SetInputPic(B(JianKong.JianKong7), JianKong7.可编程输入口2, PictureBox2)
        SetInputPic(B(JianKong.JianKong7), JianKong7.可编程输入口3, PictureBox3)
        SetInputPic(B(JianKong.JianKong7), JianKong7.可编程输入口4, PictureBox4)
        SetInputPic(B(JianKong.JianKong7), JianKong7.可编程输入口5, PictureBox5)
        ' A set emergency stop bit selects the first image and a clear bit selects the second.
        PictureBox13.Image = If(BitByteN(B(JianKong.JianKong7), JianKong7.紧急停机输入), My.Resources.急停_断, My.Resources.急停_合)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.可编程输出口1, PictureBox14)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.可编程输出口2, PictureBox15)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.可编程输出口3, PictureBox16)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.可编程输出口4, PictureBox17)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.燃油继电器输出, PictureBox35)
        SetOutputPic(B(JianKong.JianKong8), JianKong8.起动继电器输出, PictureBox39)
        ' The three mains fault lamps reuse SetOutputPic on group 9 bits. InitDisplay resets the
        ' same lamps to Green_Ulight.
        SetOutputPic(B(JianKong.JianKong9), JianKong9.市电过压, PictureBox30)
        SetOutputPic(B(JianKong.JianKong9), JianKong9.市电欠压, PictureBox31)
        SetOutputPic(B(JianKong.JianKong9), JianKong9.市电缺相, PictureBox32)

        ' Run hours arrive as high times 10000 plus low.
        Label91.Text = (CLng(M(Monitor.油机运行累计小时高位)) * 10000 + M(Monitor.油机运行累计小时低位)) & ":" & M(Monitor.油机运行累计分钟) & ":" & M(Monitor.油机运行累计秒种)
        Label92.Text = (CLng(M(Monitor.累计开机次数高位)) * 10000 + M(Monitor.累计开机次数低位)).ToString()
        ' Maintenance type 0 counts down hours; otherwise it is due on a date (year from 2000).
        With BigConfig_2000
            If .ConfigList(Config_2000.维护类型).ModValue = 0 Then
                Label90.Text = M(Monitor.维护倒计时小时) & " h " & M(Monitor.维护倒计时分) & " min"
            Else
                ' The year is offset by 2000, and the month and day are padded to two digits, all
                ' joined by " - ".
                Label90.Text = (.ConfigList(Config_2000.维护到期年).ModValue + 2000) & " - " & Format(.ConfigList(Config_2000.维护到期月).ModValue, "00") & " - " & Format(.ConfigList(Config_2000.维护到期日).ModValue, "00")
            End If
        End With

        ' Mod 100 keeps two digits after the fixed "20". The weekday number is shown unpadded in
        ' brackets.
        Label118.Text = "20" & Format(M(Monitor.控制器时间年) Mod 100, "00") & "-" & Format(M(Monitor.控制器时间月) Mod 100, "00") & "-" & Format(M(Monitor.控制器时间日) Mod 100, "00") & "(" & M(Monitor.控制器时间星期) & ")"
        ' For example, hour 9, minute 5 and second 30 give "09:05:30".
        Label120.Text = Format(M(Monitor.控制器时间时) Mod 100, "00") & ":" & Format(M(Monitor.控制器时间分) Mod 100, "00") & ":" & Format(M(Monitor.控制器时间秒) Mod 100, "00")
        ' The version is stored in tenths, so 23 shows as "V 2.3".
        Label15.Text = "V " & Format(M(Monitor.软件版本) / 10, "0.0")
        Label20.Text = "V " & Format(M(Monitor.控制器硬件版本) / 10, "0.0")
        Label24.Text = "20" & Format(M(Monitor.发布年) Mod 100, "00") & "-" & Format(M(Monitor.发布月) Mod 100, "00") & "-" & Format(M(Monitor.发布日) Mod 100, "00")

        ' Shutdowns, warnings and indications, each from its status coils.
        Dim ShutDownList As New List(Of String)
        Dim AlarmList As New List(Of String)
        Dim BlockList As New List(Of String)
        ' A range that starts and ends on the same bit adds at most one text. Groups 2 to 5 are
        ' read in full, bits 0 to 7.
        AddAlarms(ShutDownList, JianKong.JianKong2, 0, 7)
        AddAlarms(ShutDownList, JianKong.JianKong3, 0, 7)
        AddAlarms(ShutDownList, JianKong.JianKong6, JianKong6.温度传感器器开路停机, 7)
        AddAlarms(ShutDownList, JianKong.JianKong11, 0, JianKong11.进气口温度高停机)
        AddAlarms(AlarmList, JianKong.JianKong4, 0, 7)
        AddAlarms(AlarmList, JianKong.JianKong5, 0, 7)
        AddAlarms(AlarmList, JianKong.JianKong8, JianKong8.漏液警告, JianKong8.漏液警告)
        AddAlarms(AlarmList, JianKong.JianKong10, JianKong10.发电过流警告, JianKong10.发电过流警告)
        AddAlarms(AlarmList, JianKong.JianKong10, JianKong10.ECU警告, JianKong10.ECU警告)
        AddAlarms(AlarmList, JianKong.JianKong16, JianKong16.DPF压差高警告, JianKong16.进气口温度高警告)
        ' The loop reads every group number from JianKong12 to JianKong15 inclusive, so those enum
        ' values must be consecutive for exactly four groups to be read.
        For g As Integer = JianKong.JianKong12 To JianKong.JianKong15
            AddAlarms(BlockList, g, 0, 7)
        Next
        ' Group 16 feeds two lists: bits 0 to 再生中 go to indications, and bits DPF压差高警告 to 进气口温度高警告
        ' go to warnings.
        AddAlarms(BlockList, JianKong.JianKong16, 0, JianKong16.再生中)
        ' Shutdowns blink red and white. Warnings and indications blink yellow and black.
        ShowAlarmList(ShutDownList, Label43, LabelShutdown, ListBox1, Color.Red, Color.White)
        ShowAlarmList(AlarmList, Label46, LabelAlarm, ListBox4, Color.Yellow, Color.Black)
        ShowAlarmList(BlockList, Label31, LabelBlock, ListBox2, Color.Yellow, Color.Black)

        ' The one-line diagram: breakers, supplies and the mode lamps.
        Panel2.Enabled = True
        Dim MainsLoad As Boolean = BitByteN(B(JianKong.JianKong1), JianKong1.市电带负载)
        Dim GenLoad As Boolean = BitByteN(B(JianKong.JianKong1), JianKong1.发电带负载)
        PictureBox11.Image = If(MainsLoad, My.Resources.mains_CO_green, My.Resources.mains_CO_gray)
        PictureBox12.Image = If(GenLoad, My.Resources.gen_CO_green, My.Resources.gem_CO_gray)
        PictureBox38.Image = If(GenLoad, My.Resources.Load_6110_Green, My.Resources.Load_6110_Gray)
        ' The load lamp is green when either the mains or the generator carries the load.
        PictureBox10.Image = If(MainsLoad Or GenLoad, My.Resources.load_green, My.Resources.load_gray)
        PictureBox18.Image = If(BitByteN(B(JianKong.JianKong9), JianKong9.市电正常), My.Resources.mains_green, My.Resources.main_gray)
        Dim GenOK As Boolean = BitByteN(B(JianKong.JianKong10), JianKong10.发电正常)
        PictureBox19.Image = If(GenOK, My.Resources.gen_green, My.Resources.gen_gray)
        ' The second generator symbol always mirrors the first.
        PictureBox34.Image = PictureBox19.Image
        ' Each mode lamp follows its own bit, so the lamps are not exclusive: any bits that are
        ' set light their lamps together.
        PictureBox20.Image = If(BitByteN(B(JianKong.JianKong6), JianKong6.系统在自动模式), My.Resources.Led_Q_red, My.Resources.Led_Q_gray)
        PictureBox21.Image = If(BitByteN(B(JianKong.JianKong6), JianKong6.系统在手动模式), My.Resources.Led_Q_red, My.Resources.Led_Q_gray)
        PictureBox22.Image = If(BitByteN(B(JianKong.JianKong6), JianKong6.系统在停机模式), My.Resources.Led_Q_red, My.Resources.Led_Q_gray)

        ' States 0, 8, 9 and 14 have no countdown; the others show it when it is not zero.
        Label30.Visible = True
        Dim State As UShort = M(Monitor.发电机状态)
        Label30.Text = GetLanString(State, GensStatus_C, GensStatus_TW, GensStatus_E)
        Select Case State
            Case 0, 8, 9, 14
            Case Else
                ' For example, a state outside 0, 8, 9 and 14 with a delay of 12 appends three
                ' spaces and "12s".
                If M(Monitor.发电机状态延时) <> 0 Then Label30.Text &= "   " & M(Monitor.发电机状态延时) & "s"
        End Select
    End Sub

    ''' <summary>
    ''' Appends the texts of the set bits startID to endID of one status coil group.
    ''' </summary>
    Private Sub AddAlarms(ByVal List As List(Of String), ByVal Group As Integer, ByVal startID As Byte, ByVal endID As Byte)
        ' The group number picks both the status byte and the matching entry in each of the three
        ' language text tables, so these tables must be indexed by the same group numbers as
        ' RealTimeByteData.
        GetAlarmStr(List, RealTimeByteData(Group), startID, endID, JianKong_C(Group), JianKong_TW(Group), JianKong_E(Group))
    End Sub
End Class
