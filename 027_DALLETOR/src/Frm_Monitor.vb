''' <summary>
''' The monitoring screen: the live words the CAN stream brings (RealTimeData) shown every tick,
''' the alarms of the status words, the inputs and outputs, and the remote commands.
''' </summary>
Partial Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components the designer registers; Dispose releases them before the base form is
    ''' disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' No code on this screen reads or fills this combo box.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Filled on each refresh with the shutdown alarms; Label43 is shown only while it has items.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled on each refresh with the warnings; Label46 is shown only while it has items.
    ''' </summary>
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each tick calls RefreshData, so this timer sets how often the labels follow RealTimeData; it
    ''' runs only between Load and FormClosed.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose, not from a
            ' finalizer; the base Dispose runs in Finally even if releasing them throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>The screen asks the controller to stream (register 24 = 1) and shows what comes.</summary>
    Private Sub Frm_Monitor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The stop request is cleared before any start is asked for, so a stop left pending when
        ' another screen closed cannot cancel this start; when NotifyState is already 1 no new
        ' start request is made.
        NotifyStop = False
        If NotifyState <> 1 Then NotifyStart = True
        ' One refresh before the timer starts fills the labels at once instead of leaving them at
        ' their designer text until the first tick.
        RefreshData()
        Timer1.Enabled = True
    End Sub

    ''' <summary>Closing stops the stream unless the oscilloscope still takes it.</summary>
    Private Sub Frm_Monitor_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped first so no further tick refreshes this closing screen.
        Timer1.Enabled = False
        NotifyStart = False
        ' The oscilloscope screen reads the same stream, so a stop is requested only when it is
        ' not open.
        If Not frmSBQOpen Then NotifyStop = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        RefreshData()
    End Sub

    Public Sub RefreshData()
        ' The array is read fresh on every call and indexed by the Monitor enum; the enum values
        ' must stay within its length.
        Dim d() As UShort = RealTimeData
        ' Each UShort is turned into label text by implicit conversion, so values show as plain
        ' unsigned integers with no scaling or units.
        Label5.Text = d(Monitor.转速)
        Label6.Text = d(Monitor.转矩)
        Label29.Text = d(Monitor.直流供电电压)
        Label8.Text = d(Monitor.母线电压)
        Label7.Text = d(Monitor.母线电流)
        Label50.Text = d(Monitor.母线功率)
        Label74.Text = d(Monitor.SOC)
        Label64.Text = d(Monitor.d轴电压)
        Label68.Text = d(Monitor.d轴电流)
        Label70.Text = d(Monitor.q轴电压)
        Label72.Text = d(Monitor.q轴电流)
        Label36.Text = d(Monitor.温度数值)
        Label38.Text = d(Monitor.油压数值)
        Label40.Text = d(Monitor.液位数值)
        Label48.Text = d(Monitor.可编程1数值)
        Label42.Text = d(Monitor.电机温度数值)
        Label45.Text = d(Monitor.驱动器温度数值)
        Label19.Text = d(Monitor.目标转速)
        Label22.Text = d(Monitor.目标转矩)
        Label27.Text = d(Monitor.目标电压)
        Label25.Text = d(Monitor.目标电流)
        Label31.Text = d(Monitor.目标功率)
        ' GetLanString picks the entry at the word's value from the text array of the current
        ' language, so the control mode shows as text rather than a number.
        Label34.Text = GetLanString(d(Monitor.控制模式选择), ParaSet_1548.Mode_C, ParaSet_1548.Mode_TW, ParaSet_1548.Mode_E)
        Label15.Text = d(Monitor.控制器软件版本)
        Label20.Text = d(Monitor.控制器硬件版本)
        ' Year, month and day are joined without zero padding, e.g. month 3 and day 7 show as
        ' "-3-7".
        Label24.Text = d(Monitor.发布年) & "-" & d(Monitor.发布月) & "-" & d(Monitor.发布日)
        Label132.Text = GetLanString(d(Monitor.发电机状态), ParaSet_1548.EngState_C, ParaSet_1548.EngState_TW, ParaSet_1548.EngState_E)
        Label133.Text = d(Monitor.发电延时值)
        Label134.Text = GetLanString(d(Monitor.远程开机状态), ParaSet_1548.RemoteState_C, ParaSet_1548.RemoteState_TW, ParaSet_1548.RemoteState_E)
        Label135.Text = d(Monitor.远程开机延时值)
        ' Hours, minutes and seconds are also unpadded, e.g. 12, 5 and 9 show as "12:5:9".
        Label91.Text = d(Monitor.累计运行小时) & ":" & d(Monitor.累计运行分钟) & ":" & d(Monitor.累计运行秒种)
        Label92.Text = d(Monitor.累计开机次数)
        ' The high word counts units of 65536; CLng keeps the product from overflowing Integer,
        ' e.g. high 2 and low 100 give 2 * 65536 + 100 = 131172.
        Label2.Text = CLng(d(Monitor.累计发电kwhH)) * 65536 + d(Monitor.累计发电kwhL)

        ' Status words 1-5 hold the shutdown alarms and 11-15 the warnings, 16 bits each.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ' Both loops rely on JianKong1 to JianKong1+4 and JianKong11 to JianKong11+4 being
        ' consecutive Monitor values.
        For g As Integer = 0 To 4
            For b As Integer = 0 To 15
                ' Shutdown texts form one flat table indexed by word and bit, e.g. the third word
                ' (g = 2) bit 5 gives entry 2 * 16 + 5 = 37.
                If BitUshortN(d(Monitor.JianKong1 + g), b) Then ListBox1.Items.Add(GetLanString(g * 16 + b, ParaSet_1548.ShutDown_C, ParaSet_1548.ShutDown_TW, ParaSet_1548.ShutDown_E))
                ' Warning texts come from one table per status word and are indexed by the bit
                ' alone, so the same bit 5 in the third word reads entry 5 of the Alarm3 texts.
                If BitUshortN(d(Monitor.JianKong11 + g), b) Then ListBox2.Items.Add(GetLanString(b, AlarmTable(g, 0), AlarmTable(g, 1), AlarmTable(g, 2)))
            Next
        Next
        ' A list and its heading are hidden together whenever nothing is active, so an empty box
        ' never shows.
        ListBox1.Visible = ListBox1.Items.Count > 0
        Label43.Visible = ListBox1.Visible
        ListBox2.Visible = ListBox2.Items.Count > 0
        Label46.Visible = ListBox2.Visible

        ' The array order sets which bit each picture shows: PictureBox3 is bit 0 of JianKong21,
        ' PictureBox1 bit 1, and so on up to PictureBox7 as bit 6.
        Dim Inputs() As PictureBox = {PictureBox3, PictureBox1, PictureBox2, PictureBox4, PictureBox5, PictureBox6, PictureBox7}
        For i As Integer = 0 To Inputs.Length - 1
            Inputs(i).Image = If(BitUshortN(d(Monitor.JianKong21), i), My.Resources.开关_合, My.Resources.开关_断)
        Next
        ' The outputs follow bits 0 to 6 of JianKong22 in this order, so PictureBox8, listed last,
        ' shows bit 6.
        Dim Outputs() As PictureBox = {PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox43, PictureBox44, PictureBox8}
        For i As Integer = 0 To Outputs.Length - 1
            Outputs(i).Image = If(BitUshortN(d(Monitor.JianKong22), i), My.Resources.Green_ULight, My.Resources.Gray_ULight)
        Next
        ' The local and remote mode lamps read their own bits of JianKong0 independently, so both
        ' or neither can be lit.
        PictureBox9.Image = If(BitUshortN(d(Monitor.JianKong0), JianKong0.本地模式), My.Resources.Green_ULight, My.Resources.Gray_ULight)
        PictureBox10.Image = If(BitUshortN(d(Monitor.JianKong0), JianKong0.远程模式), My.Resources.Green_ULight, My.Resources.Gray_ULight)
    End Sub

    ''' <summary>The warning texts of status words 11-15, per language.</summary>
    Private Function AlarmTable(ByVal g As Integer, ByVal lan As Integer) As String()
        ' Language 0 picks the C texts, 1 the TW texts and any other value the E texts; g must be
        ' 0 to 4 or the array index throws.
        Select Case lan
            Case 0 : Return {ParaSet_1548.Alarm1_C, ParaSet_1548.Alarm2_C, ParaSet_1548.Alarm3_C, ParaSet_1548.Alarm4_C, ParaSet_1548.Alarm5_C}(g)
            Case 1 : Return {ParaSet_1548.Alarm1_TW, ParaSet_1548.Alarm2_TW, ParaSet_1548.Alarm3_TW, ParaSet_1548.Alarm4_TW, ParaSet_1548.Alarm5_TW}(g)
            Case Else : Return {ParaSet_1548.Alarm1_E, ParaSet_1548.Alarm2_E, ParaSet_1548.Alarm3_E, ParaSet_1548.Alarm4_E, ParaSet_1548.Alarm5_E}(g)
        End Select
    End Function

    ''' <summary>A remote command goes out on the next cycle (RemoteControl holds the command plus one).</summary>
    Friend Sub Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox19.Click, Button14.Click, PictureBox18.Click, Button16.Click,
        PictureBox12.Click, Button18.Click, PictureBox13.Click, Button23.Click, PictureBox11.Click, Button24.Click, Button19.Click, Button20.Click,
        Button21.Click, Button22.Click, Button15.Click, Button3.Click, Button5.Click, Button7.Click, Button9.Click, Button11.Click, Button13.Click
        Dim Cmd As Config_Fun05
        ' Select Case True takes the first case whose sender test is true, and each picture box
        ' and its paired button map to the same command.
        Select Case True
            Case sender Is PictureBox19, sender Is Button14 : Cmd = Config_Fun05.遥控开机
            Case sender Is PictureBox18, sender Is Button16 : Cmd = Config_Fun05.遥控停机
            Case sender Is PictureBox12, sender Is Button18 : Cmd = Config_Fun05.遥控复位
            Case sender Is PictureBox13, sender Is Button23 : Cmd = Config_Fun05.本地模式
            Case sender Is PictureBox11, sender Is Button24 : Cmd = Config_Fun05.遥控模式
            Case sender Is Button19 : Cmd = Config_Fun05.遥控静音
            Case sender Is Button20 : Cmd = Config_Fun05.遥控快速停机
            Case sender Is Button21 : Cmd = Config_Fun05.遥控预充
            Case sender Is Button22 : Cmd = Config_Fun05.遥控主充
            Case Else
                ' The output buttons map by position from the first output command, e.g. Button15
                ' gives offset 0 and Button13 offset 6; every sender that reaches this branch
                ' through the Handles list is in the array, so IndexOf does not return -1 here.
                Cmd = Config_Fun05.遥控输出口1输出 + Array.IndexOf(New Object() {Button15, Button3, Button5, Button7, Button9, Button11, Button13}, sender)
        End Select
        ' A command of value 0 is stored as 1, so whatever reads RemoteControl must subtract one;
        ' a second click before the next cycle replaces the first command.
        ComCmd.RemoteControl = Cmd + 1
    End Sub

    ''' <summary>开始/停止: the controller starts or stops streaming the live words.</summary>
    Private Sub Button25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button25.Click
        ' The stop flag is cleared before the start flag is set, so the two requests are never
        ' raised together.
        NotifyStop = False
        NotifyStart = True
    End Sub

    Private Sub Button26_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button26.Click
        ' This is the mirror of Button25: the start flag is cleared before the stop flag is set.
        NotifyStart = False
        NotifyStop = True
    End Sub
End Class
