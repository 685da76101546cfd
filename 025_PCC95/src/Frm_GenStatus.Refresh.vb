''' <summary>
''' The rest of the status screen: the controls the designer sets up that no file declares, and
''' the refresh that shows the live data the cycle reads (RealTimeByteData from Addr_JianKong,
''' RealTimeData from Addr_Monitor) every Timer1 tick.
''' </summary>
Partial Class Frm_GenStatus
    ''' <summary>
    ''' Dispose only disposes this container when it has been set, so a form whose container was
    ''' never assigned still closes without error.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label60, Label61, Label72, Label78, Label81, Label87, Label97, Label99, Label105, Label106, Label107 As System.Windows.Forms.Label

    ''' <summary>The first status word of each alarm type, in PLC_Define.PLCAlarmType order: 15 words (240 codes) a type.</summary>
    Private Const FirstAlarmWord As Integer = JianKong.JianKong1
    Private Const AlarmWords As Integer = 15

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Linguister runs first so that the captions copied into Sensor are in the current language
    ''' before RefreshData uses them as fallback names.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ' The captions Linguister set are the names shown for sensors without a configured one.
        Sensor = {Label47.Text, Label45.Text, Label25.Text, Label26.Text, Label48.Text}
        ' One refresh before the timer starts, so the screen shows live values at once instead of
        ' waiting for the first tick.
        RefreshData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps ticks from refreshing a form that is already closed.
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        RefreshData()
    End Sub

    ''' <summary>
    ''' Word is an index into RealTimeByteData, so a word beyond that array throws rather than
    ''' reading as false.
    ''' </summary>
    Private Shared Function Bit(ByVal Word As Integer, ByVal N As Integer) As Boolean
        Return BitUshortN(RealTimeByteData(Word), CUShort(N))
    End Function

    ''' <summary>
    ''' The words hold tenths, so 1234 shows as "123.4 V"; the "0.0" format always keeps one
    ''' decimal.
    ''' </summary>
    Private Shared Function Tenth(ByVal Value As Double, ByVal Unit As String) As String
        Return Format(Value / 10, "0.0") & " " & Unit
    End Function

    ''' <summary>
    ''' Joins a 32-bit total from two words, low word at L and high word at L + 1: words 5 and 2
    ''' give 2 * 65536 + 5 = 131077, which Tenth shows as "13107.7 kWh". The shift binds tighter
    ''' than Or.
    ''' </summary>
    Private Shared Function Long32(ByVal L As Integer) As Long
        Return CLng(RealTimeData(L + 1)) << 16 Or RealTimeData(L)
    End Function

    ''' <summary>Shows the live data: sensors, battery, PCS, module, inputs, outputs, lamps and alarms.</summary>
    Public Sub RefreshData()
        Dim d() As UShort = RealTimeData
        ' RefreshData is public and may run before Load has filled Sensor, so the current captions
        ' are taken here as well.
        If Sensor Is Nothing Then Sensor = {Label47.Text, Label45.Text, Label25.Text, Label26.Text, Label48.Text}
        Dim SensorNames() As Label = {Label47, Label45, Label25, Label26, Label48}
        Dim SensorValues() As Label = {Label44, Label40, Label30, Label34, Label49}
        Dim SensorData() As Integer = {Monitor.传感器1数值, Monitor.传感器2数值, Monitor.传感器3数值, Monitor.传感器4数值, Monitor.传感器5数值}
        ' The sensor settings are evenly spaced, so sensor n's type register is 传感器1类型 + n *
        ' Stride and its string register is 传感器1字符串1 + n * Stride; n = 2 lies two strides past
        ' sensor 1.
        Dim Stride As Integer = Config_Sensor.传感器2类型 - Config_Sensor.传感器1类型
        For n As Integer = 0 To 4
            DisplaySensor(n * Stride + Config_Sensor.传感器1类型, n * Stride + Config_Sensor.传感器1字符串1, d(SensorData(n)), SensorNames(n), SensorValues(n), Sensor(n))
        Next

        Label10.Text = Tenth(d(Monitor.电池电压), "V")
        ' Current and power go through Cint16 before scaling; voltage and the limits are scaled as
        ' plain unsigned words.
        Label9.Text = Tenth(Cint16(d(Monitor.电池电流)), "A")
        Label36.Text = Tenth(Cint16(d(Monitor.电池功率)), "kW")
        Label2.Text = d(Monitor.电池状态)
        Label1.Text = d(Monitor.电池SOC) & " %"
        Label58.Text = d(Monitor.电池SOH) & " %"
        Label50.Text = Tenth(d(Monitor.最大放电电流), "A")
        Label51.Text = Tenth(d(Monitor.最大充电电流), "A")
        Label83.Text = Tenth(d(Monitor.最大放电功率), "kW")
        Label78.Text = Tenth(d(Monitor.最大充电功率), "kW")
        Label60.Text = Tenth(d(Monitor.日充电量), "kWh")
        Label61.Text = Tenth(d(Monitor.日放电量), "kWh")
        ' The lifetime totals are too large for a single word, so they are joined from two.
        Label81.Text = Tenth(Long32(Monitor.累计充电量_L), "kWh")
        Label72.Text = Tenth(Long32(Monitor.累计放电量_L), "kWh")

        Label106.Text = d(Monitor.模块MSCID)
        Label107.Text = d(Monitor.模块优先级)
        Label105.Text = d(Monitor.模块总数)
        Label87.Text = d(Monitor.PCS工作模式)
        Label97.Text = d(Monitor.PCS运行状态)

        ' "00" pads each part to at least two digits: month 5 shows as "05".
        Label118.Text = Format(d(Monitor.控制器时间年), "00") & "-" & Format(d(Monitor.控制器时间月), "00") & "-" & Format(d(Monitor.控制器时间日), "00")
        Label120.Text = Format(d(Monitor.控制器时间时), "00") & ":" & Format(d(Monitor.控制器时间分), "00") & ":" & Format(d(Monitor.控制器时间秒), "00")
        ' Versions are stored in tenths: 12 shows as "V 1.2".
        Label15.Text = "V " & Format(d(Monitor.控制器软件版本) / 10, "0.0")
        Label20.Text = "V " & Format(d(Monitor.控制器硬件版本) / 10, "0.0")
        Label24.Text = d(Monitor.发布年) & "-" & Format(d(Monitor.发布月), "00") & "-" & Format(d(Monitor.发布日), "00")
        Label99.Text = Tenth(d(Monitor.供电电压), "V")
        Label136.Text = d(Monitor.开关状态)
        Label134.Text = d(Monitor.远程开机状态)

        ' Inputs 1 to 10 and the emergency stop (status word 106), outputs 1 to 10 (word 108).
        Dim Inputs() As PictureBox = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox41, PictureBox42, PictureBox6, PictureBox12, PictureBox18}
        For n As Integer = 0 To Inputs.Length - 1
            ' Input n reads bit 输入口1状态 + n, so the ten input bits must be consecutive and the
            ' array order sets which box shows which input.
            Inputs(n).Image = If(Bit(JianKong.JianKong106, JianKong106.输入口1状态 + n), My.Resources.开关_合, My.Resources.开关_断)
        Next
        PictureBox13.Image = If(Bit(JianKong.JianKong106, JianKong106.紧急输入口状态), My.Resources.急停_合, My.Resources.急停_断)
        Dim Outputs() As PictureBox = {PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox43, PictureBox44, PictureBox8, PictureBox9, PictureBox10, PictureBox11}
        For n As Integer = 0 To Outputs.Length - 1
            ' Output n reads bit 可编程输出口1状态 + n of word 108, in the same way as the inputs.
            Outputs(n).Image = Lamp(Bit(JianKong.JianKong108, JianKong108.可编程输出口1状态 + n))
        Next
        PictureBox30.Image = Lamp(Bit(JianKong.JianKong0, JianKong0.系统在停机模式))
        PictureBox31.Image = Lamp(Bit(JianKong.JianKong0, JianKong0.系统在手动模式))
        PictureBox45.Image = Lamp(Bit(JianKong.JianKong0, JianKong0.系统在自动模式))
        PictureBox48.Image = Lamp(Bit(JianKong.JianKong114, JianKong114.PCS正常))
        PictureBox49.Image = Lamp(Bit(JianKong.JianKong114, JianKong114.PCS合闸))
        PictureBox50.Image = Lamp(Bit(JianKong.JianKong0, JianKong0.公共报警))
        PictureBox51.Image = Lamp(Bit(JianKong.JianKong114, JianKong114.运行状态灯))

        ' Each call pairs one alarm type with its own list and caption; the list box numbers do
        ' not follow the type order.
        ShowAlarms(PLCAlarmType.报警停机1, ListBox1, Label43, Color.Red)
        ShowAlarms(PLCAlarmType.跳闸停机2, ListBox2, Label29, Color.Red)
        ShowAlarms(PLCAlarmType.跳闸3, ListBox3, Label27, Color.OrangeRed)
        ShowAlarms(PLCAlarmType.安全跳闸停机4, ListBox5, Label28, Color.Red)
        ShowAlarms(PLCAlarmType.安全跳闸5, ListBox6, Label17, Color.OrangeRed)
        ShowAlarms(PLCAlarmType.闭锁6, ListBox7, Label18, Color.OrangeRed)
        ShowAlarms(PLCAlarmType.警告7, ListBox4, Label46, Color.Yellow)
    End Sub

    Private Shared Function Lamp(ByVal IsOn As Boolean) As Image
        Return If(IsOn, My.Resources.LED亮, My.Resources.Green_Ulight)
    End Function

    ''' <summary>
    ''' The texts of the alarm bits set in the 15 status words of alarm type T (code = word offset
    ''' * 16 + bit), shown in ListAlarm under the caption the label had before its first alarm.
    ''' </summary>
    Private Sub ShowAlarms(ByVal T As PLCAlarmType, ByVal ListAlarm As ListBox, ByVal lblAlarm As Label, ByVal colorAlarm As Color)
        ' Every language list holds 240 texts, and the largest code built below is 14 * 16 + 15 =
        ' 239, so the index stays in range.
        Dim Texts() As String = GetStrList(AlarmStr_C, AlarmStr_TW, AlarmStr_E)
        Dim Alarms As New List(Of String)
        ' For 跳闸3 (value 2) the first word is JianKong1 + 30; a set bit 3 in word First + 1 gives
        ' code 1 * 16 + 3 = 19.
        Dim First As Integer = FirstAlarmWord + T * AlarmWords
        For w As Integer = 0 To AlarmWords - 1
            For b As Integer = 0 To 15
                If Bit(First + w, b) Then Alarms.Add(Texts(w * 16 + b))
            Next
        Next
        ' Tag keeps the caption from before the first call, so each refresh passes that caption
        ' rather than whatever text the label holds by then.
        If lblAlarm.Tag Is Nothing Then lblAlarm.Tag = lblAlarm.Text
        DisplayAlarm(Alarms, lblAlarm, ListAlarm, CStr(lblAlarm.Tag), colorAlarm)
    End Sub
End Class
