Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label1 shows the Flex 4 reading, and Label2 and Label4 carry the Program 4 and Program 5
    ''' captions. Linguister captions Button1 as Set, and Button7 and Button8 as Default and Set
    ''' All. WithEvents lets handlers in this class bind to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button

#Region "全局变量定义"
    ''' <summary>
    ''' These fields are Shared, so they belong to the type rather than to one window. They are
    ''' initialised once per process, and a later instance of the form starts from whatever an
    ''' earlier instance left in them, not from these literals.
    ''' </summary>
    Private Shared Sensor_Temp As Double = 300 '表示：水温
    Private Shared Sensor_Pressure As Double = 300 '表示：压力
    Private Shared Sensor_Level As Double = 300 '表示：水位
    Private Shared Voltage_B As Double = 27.6 '表示：12V供电电压 (12V模块)，或 24V供电电压 (24V模块)
    Private Shared Voltage_D As Double = 27.6 '表示：充电电压

    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300
    Private Shared Sensor_Flexible3 As Double = 300
    Private Shared Sensor_Flexible4 As Double = 300
    Private Shared Sensor_Flexible5 As Double = 300
    Private Shared Sensor_Flexible6 As Double = 300
    ''' <summary>
    ''' The four type fields are Short and start at 0. They exist only for Flex 2, 4, 5 and 6, so
    ''' there is no matching field for Flex 1 or Flex 3 here.
    ''' </summary>
    Private Shared FlexSensor2Type As Short = 0
    Private Shared FlexSensor4Type As Short = 0
    Private Shared FlexSensor5Type As Short = 0
    Private Shared FlexSensor6Type As Short = 0

#End Region

    ''' <summary>
    ''' FormClosed runs once per form instance, after the window has closed. It undoes the two
    ''' polling flags set in Load and stores the NumericUpDown17 value and the XS values for the
    ''' next time the form opens.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the monitor and calibration reads started in Load.
        ComCmd.ReadMonitorData = False
        ' Both flags are cleared before anything is saved, mirroring the order in which Load sets
        ' them.
        ComCmd.ReadJZData = False
        ' Saved here so Load can restore it next time.
        My.Settings.BatVolts = NumericUpDown17.Value
        ' Load calls LoadXSValue as its first step; this call comes last, after
        ' My.Settings.BatVolts has been assigned.
        SaveXSValue()
    End Sub

    '==================================================================
    ' 函数名:   Linguister
    ' 描述:     语言转换
    ' 参数:     N/A
    ' 返回值:   无
    '==================================================================
    Sub Linguister()
        ' Simplified and Traditional Chinese get their own texts, and every other language value
        ' falls to the English branch. A control added to one branch must be added to all three.
        If NorleNix.Common.Language = _Language.SimpChinese Then
            ' Each branch assigns the same controls in the same order: battery voltage, module
            ' information, sensor values and then the four sensor-type boxes. The branches can
            ' therefore be compared line by line, and a control left out of one branch keeps
            ' whatever text it had before Linguister ran.
            GroupBox6.Text = "电池电压"
            Button15.Text = "设置"
            Button19.Text = "设置"
            Button32.Text = "默认值"
            Button24.Text = "设置全部"
            Label30.Text = "电池电压"
            Label38.Text = "D+电压"

            GroupBox1.Text = "模块信息"
            Button16.Text = "设置"
            Button50.Text = "恢复默认校准值"

            GroupBox7.Text = "传感器值"
            GroupBox5.Text = "传感器值"
            Label48.Text = "可编程1"
            Label20.Text = "可编程2"
            Label22.Text = "可编程3"
            Label2.Text = "可编程4"
            Label4.Text = "可编程5"
            Label6.Text = "可编程6"
            Button26.Text = "设置"
            Button10.Text = "设置"
            Button11.Text = "设置"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button33.Text = "默认值"
            Button27.Text = "设置全部"

            Button7.Text = "默认值"
            Button8.Text = "设置全部"

            ' GroupBox9 goes with RadioButton3–5 and Button51 for Flex 3. GroupBox2, 3 and 4 go
            ' with RadioButton6–8, 9–11 and 12–14 and with Button4, 5 and 6 for Flex 4–6. The tick
            ' colours these same radio-button triples to mark the configured type.
            GroupBox9.Text = "设置可编程3传感器类型"
            RadioButton3.Text = "电阻型"
            ' The current and voltage captions are the same literals in every language; only the
            ' resistive option is translated.
            RadioButton4.Text = "4-20mA"
            RadioButton5.Text = "0-5V"
            Button51.Text = "设置"

            GroupBox2.Text = "设置可编程4传感器类型"
            RadioButton6.Text = "电阻型"
            RadioButton7.Text = "4-20mA"
            RadioButton8.Text = "0-5V"
            Button4.Text = "设置"

            GroupBox3.Text = "设置可编程5传感器类型"
            RadioButton9.Text = "电阻型"
            RadioButton10.Text = "4-20mA"
            RadioButton11.Text = "0-5V"
            Button5.Text = "设置"

            GroupBox4.Text = "设置可编程6传感器类型"
            RadioButton12.Text = "电阻型"
            RadioButton13.Text = "4-20mA"
            RadioButton14.Text = "0-5V"
            Button6.Text = "设置"
        ElseIf NorleNix.Common.Language = _Language.TradChinese Then
            GroupBox6.Text = "電池電壓"
            Button15.Text = "設置"
            Button19.Text = "設置"
            Button32.Text = "默認值"
            Button24.Text = "設置全部"
            Label30.Text = "電池電壓"
            Label38.Text = "D+電壓"

            GroupBox1.Text = "模塊信息"
            Button16.Text = "設置"
            Button50.Text = "恢復默認校準值"

            GroupBox7.Text = "傳感器值系"
            GroupBox5.Text = "傳感器值系"
            Label48.Text = "可編程1"
            Label20.Text = "可編程2"
            Label22.Text = "可編程3"
            Label2.Text = "可編程4"
            Label4.Text = "可編程5"
            Label6.Text = "可編程6"
            Button26.Text = "設置"
            Button10.Text = "設置"
            Button11.Text = "設置"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button33.Text = "默認值"
            Button27.Text = "設置全部"

            Button7.Text = "默認值"
            Button8.Text = "設置全部"

            GroupBox9.Text = "設置可編程3傳感器類型"
            RadioButton3.Text = "電阻型"
            RadioButton4.Text = "4-20mA"
            RadioButton5.Text = "0-5V"
            Button51.Text = "設置"

            GroupBox2.Text = "設置可編程4傳感器類型"
            RadioButton6.Text = "電阻型"
            RadioButton7.Text = "4-20mA"
            RadioButton8.Text = "0-5V"
            Button4.Text = "設置"

            GroupBox3.Text = "設置可編程5傳感器類型"
            RadioButton9.Text = "電阻型"
            RadioButton10.Text = "4-20mA"
            RadioButton11.Text = "0-5V"
            Button5.Text = "設置"

            GroupBox4.Text = "設置可編程6傳感器類型"
            RadioButton12.Text = "電阻型"
            RadioButton13.Text = "4-20mA"
            RadioButton14.Text = "0-5V"
            Button6.Text = "設置"
        Else
            GroupBox6.Text = "Voltage"
            Button15.Text = "Set"
            Button19.Text = "Set"
            Button32.Text = "Default"
            Button24.Text = "Set All"
            Label30.Text = "Bat Volt"
            Label38.Text = "D+ Volt"

            GroupBox1.Text = "Module Type"
            Button16.Text = "Set"
            Button50.Text = "Restore default calibration"

            GroupBox7.Text = "Sensor Value"
            GroupBox5.Text = "Sensor Value"
            Label48.Text = "Program 1"
            Label20.Text = "Program 2"
            Label22.Text = "Program 3"
            Label2.Text = "Program 4"
            Label4.Text = "Program 5"
            Label6.Text = "Program 6"
            Button26.Text = "Set"
            Button10.Text = "Set"
            Button11.Text = "Set"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button33.Text = "Default"
            Button27.Text = "Set All"

            Button7.Text = "Default"
            Button8.Text = "Set All"

            GroupBox9.Text = "Set the Flex.3 sensor type"
            RadioButton3.Text = "Resistance"
            RadioButton4.Text = "4-20mA"
            RadioButton5.Text = "0-5V"
            Button51.Text = "Set"

            GroupBox2.Text = "Set the Flex.4 sensor type"
            RadioButton6.Text = "Resistance"
            RadioButton7.Text = "4-20mA"
            RadioButton8.Text = "0-5V"
            Button4.Text = "Set"

            GroupBox3.Text = "Set the Flex.5 sensor type"
            RadioButton9.Text = "Resistance"
            RadioButton10.Text = "4-20mA"
            RadioButton11.Text = "0-5V"
            Button5.Text = "Set"

            GroupBox4.Text = "Set the Flex.6 sensor type"
            RadioButton12.Text = "Resistance"
            RadioButton13.Text = "4-20mA"
            RadioButton14.Text = "0-5V"
            Button6.Text = "Set"
        End If

    End Sub


    '==================================================================
    ' 函数名:   Frm_Calibrate_Load
    ' 描述:     加载窗体
    ' 参数:     N/A
    ' 返回值:   无
    '==================================================================
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadXSValue runs first, and then Linguister sets the captions for the current language.
        ' Both happen before the combo box, the timer and the arrays are prepared.
        LoadXSValue()
        Linguister()

        ' Two model entries; index 0 is selected by default.
        ComboBox5.Items.Add("HGM6110N/CAN-4G")
        ComboBox5.Items.Add("HGM6120N/CAN-4G")
        ' The model names are the same in every language, so Linguister never touches ComboBox5.
        ' Items are appended rather than replacing the list, and index 0 is valid because these
        ' two entries have just been added.
        ComboBox5.SelectedIndex = 0
        Timer1.Enabled = True
        ' Panel1 stays disabled until a tick finds no communication error. A disabled WinForms
        ' panel also disables its child controls, so nothing inside it can be used before live
        ' data has been copied at least once.
        Panel1.Enabled = False

        ' These arrays must exist before the first tick indexes them. The upper bounds give 2
        ' voltages, 6 sensors, 6 resistive factors, and 4 voltage and 4 current factors. Enabling
        ' Timer1 earlier does no harm, because ticks run on the UI thread and cannot fire until
        ' Load returns.
        ReDim RValue.DCVolt(1)
        ' ReDim allocates each array afresh with default contents, so every reading and factor is
        ' zero until the first clean tick. A Button15 calculation in that window produces 0, which
        ' its range check refuses.
        ReDim RValue.Sensor(5)
        ReDim RXishu.DCVolt(1)
        ReDim RXishu.SensorR(5)
        ReDim RXishu.SensorV(3)
        ReDim RXishu.SensorC(3)


        ' The polling flags set here are cleared again in FormClosed.
        ComCmd.ReadMonitorData = True
        ComCmd.ReadJZData = True
        Define_EP4301.ReadModdataCount = 6
        Timer1.Enabled = True
        ' Restores the reference voltage saved on close. The setting must lie within
        ' NumericUpDown17's Minimum–Maximum, or assigning Value throws.
        NumericUpDown17.Value = My.Settings.BatVolts
    End Sub

    ''' <summary>
    ''' Each tick copies live readings and calibration factors into RValue and RXishu, then
    ''' refreshes the labels. Button15 computes from these arrays, so it uses the values from the
    ''' last tick without a communication error.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While ComData_Err is set the panel is disabled and nothing is copied or relabelled, so
        ' the screen keeps the last readings.
        If ComData_Err Then
            ' Panel1 is disabled on each error tick and re-enabled on each clean tick, so it
            ' follows ComData_Err with at most one tick of delay.
            Panel1.Enabled = False
        Else
            ' In the rest of the tick, all copying happens before any formatting. The labels and
            ' Button15 therefore work from values captured in the same tick.
            Panel1.Enabled = True

            ' Live values are in tenths. DCVolt(0) is the battery and DCVolt(1) is D+. Sensors 1–3
            ' come from RealTimeData 35/37/39 and sensors 4–6 from 172/174/176.
            RValue.DCVolt(0) = RealTimeData(41)
            RValue.DCVolt(1) = RealTimeData(42)
            ' RValue.Sensor indices 0–5 correspond to Program 1–6. They are displayed in Label47,
            ' Label19, Label21, Label1, Label3 and Label5, in that order.
            RValue.Sensor(0) = RealTimeData(35)
            RValue.Sensor(1) = RealTimeData(37)
            RValue.Sensor(2) = RealTimeData(39)
            RValue.Sensor(3) = RealTimeData(172)
            RValue.Sensor(4) = RealTimeData(174)
            RValue.Sensor(5) = RealTimeData(176)

            ' Factor map. Battery and D+ are at JZSJData 5 and 6. SensorV(0) and SensorC(0) are at
            ' 0 and 1, and SensorR(0–2) at 2–4. The remaining entries come in V, C, R triples at
            ' 11–13, 14–16 and 17–19.
            RXishu.DCVolt(0) = JZSJData(5)
            RXishu.DCVolt(1) = JZSJData(6)
            RXishu.SensorR(0) = JZSJData(2)
            RXishu.SensorR(1) = JZSJData(3)
            RXishu.SensorR(2) = JZSJData(4)
            ' Only SensorR has six entries; SensorV and SensorC have four each. By these indices,
            ' entry n of SensorV and SensorC lines up with SensorR(n + 2). For example, SensorV(1)
            ' at 11 and SensorC(1) at 12 share a triple with SensorR(3) at 13, which covers
            ' Program 4, one of the inputs with a type choice on screen.
            RXishu.SensorR(3) = JZSJData(13)
            RXishu.SensorR(4) = JZSJData(16)
            RXishu.SensorR(5) = JZSJData(19)
            RXishu.SensorV(0) = JZSJData(0)
            RXishu.SensorV(1) = JZSJData(11)
            RXishu.SensorV(2) = JZSJData(14)
            RXishu.SensorV(3) = JZSJData(17)
            RXishu.SensorC(0) = JZSJData(1)
            RXishu.SensorC(1) = JZSJData(12)
            RXishu.SensorC(2) = JZSJData(15)
            RXishu.SensorC(3) = JZSJData(18)

            '电池电压
            Label29.Text = Strings.Format(RValue.DCVolt(0) / 10, "#0.0")
            ' D+ uses 32766 as its marker, not 32767. Battery voltage has no marker check and is
            ' always shown scaled, e.g. raw 276 reads "27.6".
            If RValue.DCVolt(1) = 32766 Then
                Label37.Text = "x x x"
            Else
                Label37.Text = Strings.Format(RValue.DCVolt(1) / 10, "#0.0")
            End If
            'ANSLOG IN 1
            If RValue.Sensor(0) = 32767 Then
                ' A raw 32767 is shown as "+ + +" and 65535 as "x x x" instead of a number; every
                ' sensor block checks both before scaling.
                Label47.Text = "+ + +"
            ElseIf RValue.Sensor(0) = 65535 Then
                Label47.Text = "x x x"
            Else
                ' Format "#0.0" keeps at least one integer digit and one decimal, so raw 5 shows
                ' "0.5" and raw 253 shows "25.3". Program 2 below follows the same rule and has no
                ' type check, so like Program 1 it is always shown in tenths.
                Label47.Text = Strings.Format(RValue.Sensor(0) / 10, "#0.0")
            End If
            'ANSLOG IN 2
            If RValue.Sensor(1) = 32767 Then
                Label19.Text = ("+ + +")
            ElseIf RValue.Sensor(1) = 65535 Then
                Label19.Text = "x x x"
            Else
                Label19.Text = Strings.Format(RValue.Sensor(1) / 10, "#0.0")
            End If
            '传感器值系3
            If BigConfig_2000.ConfigList(6).ModValue = 3 Or BigConfig_2000.ConfigList(6).ModValue = 6 Then '4-20mA,5V
                ' The Flex 3 type depends on two config entries. When ConfigList(6) is 3 or 6, a
                ' ConfigList(7) value of 4 or 5 selects current or voltage. Otherwise, a
                ' ConfigList(7) value of 9 or 10 selects them. Every other combination is treated
                ' as resistive.
                If BigConfig_2000.ConfigList(7).ModValue = 4 Then
                    ' Red marks the configured type and black the other two options. Only the
                    ' colours change here; Checked is never set by the tick, so the user's choice
                    ' for Button51 is left alone.
                    RadioButton3.ForeColor = Color.Black
                    RadioButton4.ForeColor = Color.Red
                    RadioButton5.ForeColor = Color.Black
                    If RValue.Sensor(2) = 32767 Then
                        Label21.Text = "+ + +"
                    ElseIf RValue.Sensor(2) = 65535 Then
                        Label21.Text = "x x x"
                    Else
                        ' Current and voltage readings are in hundredths. Raw 1234 shows "12.34"
                        ' here, while a resistive branch would show "123.4" for the same raw
                        ' value.
                        Label21.Text = Strings.Format(RValue.Sensor(2) / 100, "#0.00")
                    End If
                ElseIf BigConfig_2000.ConfigList(7).ModValue = 5 Then
                    RadioButton3.ForeColor = Color.Black
                    RadioButton4.ForeColor = Color.Black
                    RadioButton5.ForeColor = Color.Red
                    If RValue.Sensor(2) = 32767 Then
                        Label21.Text = "+ + +"
                    ElseIf RValue.Sensor(2) = 65535 Then
                        Label21.Text = "x x x"
                    Else
                        Label21.Text = Strings.Format(RValue.Sensor(2) / 100, "#0.00")
                    End If
                Else
                    ' With ConfigList(6) at 3 or 6 but ConfigList(7) neither 4 nor 5, this branch
                    ' shows a resistive reading in tenths. That includes ConfigList(7) values of 9
                    ' and 10.
                    RadioButton3.ForeColor = Color.Red
                    RadioButton4.ForeColor = Color.Black
                    RadioButton5.ForeColor = Color.Black
                    If RValue.Sensor(2) = 32767 Then
                        Label21.Text = "+ + +"
                    ElseIf RValue.Sensor(2) = 65535 Then
                        Label21.Text = "x x x"
                    Else
                        Label21.Text = Strings.Format(RValue.Sensor(2) / 10, "#0.0")
                    End If
                End If
            ElseIf BigConfig_2000.ConfigList(7).ModValue = 9 Then
                ' This branch is reached only when ConfigList(6) is neither 3 nor 6. In that case
                ' the codes 9 and 10 select current and voltage, in place of 4 and 5.
                RadioButton3.ForeColor = Color.Black
                RadioButton4.ForeColor = Color.Red
                RadioButton5.ForeColor = Color.Black
                If RValue.Sensor(2) = 32767 Then
                    Label21.Text = "+ + +"
                ElseIf RValue.Sensor(2) = 65535 Then
                    Label21.Text = "x x x"
                Else
                    Label21.Text = Strings.Format(RValue.Sensor(2) / 100, "#0.00")
                End If
            ElseIf BigConfig_2000.ConfigList(7).ModValue = 10 Then
                RadioButton3.ForeColor = Color.Black
                RadioButton4.ForeColor = Color.Black
                RadioButton5.ForeColor = Color.Red
                If RValue.Sensor(2) = 32767 Then
                    Label21.Text = "+ + +"
                ElseIf RValue.Sensor(2) = 65535 Then
                    Label21.Text = "x x x"
                Else
                    Label21.Text = Strings.Format(RValue.Sensor(2) / 100, "#0.00")
                End If
            Else
                ' Any remaining ConfigList(7) value falls here and is shown as resistive in
                ' tenths. That includes 4 and 5 when ConfigList(6) is outside 3 and 6.
                RadioButton3.ForeColor = Color.Red
                RadioButton4.ForeColor = Color.Black
                RadioButton5.ForeColor = Color.Black
                If RValue.Sensor(2) = 32767 Then
                    Label21.Text = "+ + +"
                ElseIf RValue.Sensor(2) = 65535 Then
                    Label21.Text = "x x x"
                Else
                    Label21.Text = Strings.Format(RValue.Sensor(2) / 10, "#0.0")
                End If
            End If
            '传感器值系4
            If BigConfig_2000.ConfigList(175).ModValue = 3 Or BigConfig_2000.ConfigList(175).ModValue = 6 Then '4-20mA,5V
                ' Flex 4 repeats the Flex 3 decision using ConfigList(175) and ConfigList(176),
                ' colouring RadioButton6–8 and writing Label1. A change to the type rules or
                ' scaling has to be made in all four sensor blocks.
                If BigConfig_2000.ConfigList(176).ModValue = 4 Then
                    RadioButton6.ForeColor = Color.Black
                    RadioButton7.ForeColor = Color.Red
                    RadioButton8.ForeColor = Color.Black
                    If RValue.Sensor(3) = 32767 Then
                        Label1.Text = "+ + +"
                    ElseIf RValue.Sensor(3) = 65535 Then
                        Label1.Text = "x x x"
                    Else
                        Label1.Text = Strings.Format(RValue.Sensor(3) / 100, "#0.00")
                    End If
                ElseIf BigConfig_2000.ConfigList(176).ModValue = 5 Then
                    RadioButton6.ForeColor = Color.Black
                    RadioButton7.ForeColor = Color.Black
                    RadioButton8.ForeColor = Color.Red
                    If RValue.Sensor(3) = 32767 Then
                        Label1.Text = "+ + +"
                    ElseIf RValue.Sensor(3) = 65535 Then
                        Label1.Text = "x x x"
                    Else
                        Label1.Text = Strings.Format(RValue.Sensor(3) / 100, "#0.00")
                    End If
                Else
                    RadioButton6.ForeColor = Color.Red
                    RadioButton7.ForeColor = Color.Black
                    RadioButton8.ForeColor = Color.Black
                    If RValue.Sensor(3) = 32767 Then
                        Label1.Text = "+ + +"
                    ElseIf RValue.Sensor(3) = 65535 Then
                        Label1.Text = "x x x"
                    Else
                        Label1.Text = Strings.Format(RValue.Sensor(3) / 10, "#0.0")
                    End If
                End If
            ElseIf BigConfig_2000.ConfigList(176).ModValue = 9 Then
                RadioButton6.ForeColor = Color.Black
                RadioButton7.ForeColor = Color.Red
                RadioButton8.ForeColor = Color.Black
                If RValue.Sensor(3) = 32767 Then
                    Label1.Text = "+ + +"
                ElseIf RValue.Sensor(3) = 65535 Then
                    Label1.Text = "x x x"
                Else
                    Label1.Text = Strings.Format(RValue.Sensor(3) / 100, "#0.00")
                End If
            ElseIf BigConfig_2000.ConfigList(176).ModValue = 10 Then
                RadioButton6.ForeColor = Color.Black
                RadioButton7.ForeColor = Color.Black
                RadioButton8.ForeColor = Color.Red
                If RValue.Sensor(3) = 32767 Then
                    Label1.Text = "+ + +"
                ElseIf RValue.Sensor(3) = 65535 Then
                    Label1.Text = "x x x"
                Else
                    Label1.Text = Strings.Format(RValue.Sensor(3) / 100, "#0.00")
                End If
            Else
                RadioButton6.ForeColor = Color.Red
                RadioButton7.ForeColor = Color.Black
                RadioButton8.ForeColor = Color.Black
                If RValue.Sensor(3) = 32767 Then
                    Label1.Text = "+ + +"
                ElseIf RValue.Sensor(3) = 65535 Then
                    Label1.Text = "x x x"
                Else
                    Label1.Text = Strings.Format(RValue.Sensor(3) / 10, "#0.0")
                End If
            End If
            '传感器值系5
            If BigConfig_2000.ConfigList(192).ModValue = 3 Or BigConfig_2000.ConfigList(192).ModValue = 6 Then '4-20mA,5V
                ' Flex 5 uses ConfigList(192) and ConfigList(193), RadioButton9–11 and Label3,
                ' with the same codes and scaling as Flex 3.
                If BigConfig_2000.ConfigList(193).ModValue = 4 Then
                    RadioButton9.ForeColor = Color.Black
                    RadioButton10.ForeColor = Color.Red
                    RadioButton11.ForeColor = Color.Black
                    If RValue.Sensor(4) = 32767 Then
                        Label3.Text = "+ + +"
                    ElseIf RValue.Sensor(4) = 65535 Then
                        Label3.Text = "x x x"
                    Else
                        Label3.Text = Strings.Format(RValue.Sensor(4) / 100, "#0.00")
                    End If
                ElseIf BigConfig_2000.ConfigList(193).ModValue = 5 Then
                    RadioButton9.ForeColor = Color.Black
                    RadioButton10.ForeColor = Color.Black
                    RadioButton11.ForeColor = Color.Red
                    If RValue.Sensor(4) = 32767 Then
                        Label3.Text = "+ + +"
                    ElseIf RValue.Sensor(4) = 65535 Then
                        Label3.Text = "x x x"
                    Else
                        Label3.Text = Strings.Format(RValue.Sensor(4) / 100, "#0.00")
                    End If
                Else
                    RadioButton9.ForeColor = Color.Red
                    RadioButton10.ForeColor = Color.Black
                    RadioButton11.ForeColor = Color.Black
                    If RValue.Sensor(4) = 32767 Then
                        Label3.Text = "+ + +"
                    ElseIf RValue.Sensor(4) = 65535 Then
                        Label3.Text = "x x x"
                    Else
                        Label3.Text = Strings.Format(RValue.Sensor(4) / 10, "#0.0")
                    End If
                End If
            ElseIf BigConfig_2000.ConfigList(193).ModValue = 9 Then
                RadioButton9.ForeColor = Color.Black
                RadioButton10.ForeColor = Color.Red
                RadioButton11.ForeColor = Color.Black
                If RValue.Sensor(4) = 32767 Then
                    Label3.Text = "+ + +"
                ElseIf RValue.Sensor(4) = 65535 Then
                    Label3.Text = "x x x"
                Else
                    Label3.Text = Strings.Format(RValue.Sensor(4) / 100, "#0.00")
                End If
            ElseIf BigConfig_2000.ConfigList(193).ModValue = 10 Then
                RadioButton9.ForeColor = Color.Black
                RadioButton10.ForeColor = Color.Black
                RadioButton11.ForeColor = Color.Red
                If RValue.Sensor(4) = 32767 Then
                    Label3.Text = "+ + +"
                ElseIf RValue.Sensor(4) = 65535 Then
                    Label3.Text = "x x x"
                Else
                    Label3.Text = Strings.Format(RValue.Sensor(4) / 100, "#0.00")
                End If
            Else
                RadioButton9.ForeColor = Color.Red
                RadioButton10.ForeColor = Color.Black
                RadioButton11.ForeColor = Color.Black
                If RValue.Sensor(4) = 32767 Then
                    Label3.Text = "+ + +"
                ElseIf RValue.Sensor(4) = 65535 Then
                    Label3.Text = "x x x"
                Else
                    Label3.Text = Strings.Format(RValue.Sensor(4) / 10, "#0.0")
                End If
            End If
            '传感器值系6
            If BigConfig_2000.ConfigList(209).ModValue = 3 Or BigConfig_2000.ConfigList(209).ModValue = 6 Then '4-20mA,5V
                ' Flex 6 uses ConfigList(209) and ConfigList(210), RadioButton12–14 and Label5. In
                ' each pair, the first entry decides which code set, 4/5 or 9/10, the second entry
                ' is tested against.
                If BigConfig_2000.ConfigList(210).ModValue = 4 Then
                    RadioButton12.ForeColor = Color.Black
                    RadioButton13.ForeColor = Color.Red
                    RadioButton14.ForeColor = Color.Black
                    If RValue.Sensor(5) = 32767 Then
                        Label5.Text = "+ + +"
                    ElseIf RValue.Sensor(5) = 65535 Then
                        Label5.Text = "x x x"
                    Else
                        Label5.Text = Strings.Format(RValue.Sensor(5) / 100, "#0.00")
                    End If
                ElseIf BigConfig_2000.ConfigList(210).ModValue = 5 Then
                    RadioButton12.ForeColor = Color.Black
                    RadioButton13.ForeColor = Color.Black
                    RadioButton14.ForeColor = Color.Red
                    If RValue.Sensor(5) = 32767 Then
                        Label5.Text = "+ + +"
                    ElseIf RValue.Sensor(5) = 65535 Then
                        Label5.Text = "x x x"
                    Else
                        Label5.Text = Strings.Format(RValue.Sensor(5) / 100, "#0.00")
                    End If
                Else
                    RadioButton12.ForeColor = Color.Red
                    RadioButton13.ForeColor = Color.Black
                    RadioButton14.ForeColor = Color.Black
                    If RValue.Sensor(5) = 32767 Then
                        Label5.Text = "+ + +"
                    ElseIf RValue.Sensor(5) = 65535 Then
                        Label5.Text = "x x x"
                    Else
                        Label5.Text = Strings.Format(RValue.Sensor(5) / 10, "#0.0")
                    End If
                End If
            ElseIf BigConfig_2000.ConfigList(210).ModValue = 9 Then
                RadioButton12.ForeColor = Color.Black
                RadioButton13.ForeColor = Color.Red
                RadioButton14.ForeColor = Color.Black
                If RValue.Sensor(5) = 32767 Then
                    Label5.Text = "+ + +"
                ElseIf RValue.Sensor(5) = 65535 Then
                    Label5.Text = "x x x"
                Else
                    Label5.Text = Strings.Format(RValue.Sensor(5) / 100, "#0.00")
                End If
            ElseIf BigConfig_2000.ConfigList(210).ModValue = 10 Then
                RadioButton12.ForeColor = Color.Black
                RadioButton13.ForeColor = Color.Black
                RadioButton14.ForeColor = Color.Red
                If RValue.Sensor(5) = 32767 Then
                    Label5.Text = "+ + +"
                ElseIf RValue.Sensor(5) = 65535 Then
                    Label5.Text = "x x x"
                Else
                    Label5.Text = Strings.Format(RValue.Sensor(5) / 100, "#0.00")
                End If
            Else
                RadioButton12.ForeColor = Color.Red
                RadioButton13.ForeColor = Color.Black
                RadioButton14.ForeColor = Color.Black
                If RValue.Sensor(5) = 32767 Then
                    Label5.Text = "+ + +"
                ElseIf RValue.Sensor(5) = 65535 Then
                    Label5.Text = "x x x"
                Else
                    Label5.Text = Strings.Format(RValue.Sensor(5) / 10, "#0.0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click stages one battery-voltage factor in JZDataBuf and sets WriteJZData to the address
    ''' it belongs to; this method itself sends nothing. The calculation uses the reference in
    ''' NumericUpDown15 and the raw reading and current factor cached by the last clean tick.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' A nonzero WriteJZData means a calibration write is still queued; returning here keeps
        ' JZDataBuf and the queued address from being replaced while it is pending.
        If ComCmd.WriteJZData > 0 Then Return
        ' ReDim without Preserve discards the previous buffer and leaves a single element for this
        ' factor.
        ReDim JZDataBuf(0)
        ' Any exception while computing or storing the factor, such as an overflow when the result
        ' is converted to JZDataBuf's element type, ends the click with nothing queued. Before any
        ' clean tick, RXishu.DCVolt(0) is still 0 from Load's ReDim, so the result is 0 and is
        ' refused below. A raw reading of 0 gives a divisor of 2, and a raw reading of 1 gives a
        ' divisor of 1.
        Try
            ' New battery-voltage factor = reference volts × 10 × current factor ÷ raw battery
            ' reading in tenths. Example: a 24.0 V reference, factor 1000 and raw 250 (shown as
            ' 25.0) give 240000 / 250 = 960. Abs(x − 1) + 1 equals the raw value when it is 1 or
            ' more and is at least 1 otherwise, so a zero reading cannot divide by zero.
            JZDataBuf(0) = (NumericUpDown15.Value * 10 * RXishu.DCVolt(0)) / (Math.Abs(RValue.DCVolt(0) - 1) + 1)
            ' Results outside 700–1300 are refused with a message and nothing is queued. In the
            ' example 960 passes, while the same reference against raw 345 gives about 696 and is
            ' refused.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                ' A refusal leaves WriteJZData at the zero the guard found. JZDataBuf(0), however,
                ' keeps the refused value until the next click reallocates the buffer.
                MsgBox(Info(ParaSet_EP4301.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            ' Unlike the range refusal, a failed calculation shows no message, so the user sees
            ' nothing happen.
            Exit Sub
        End Try
        ' Offset 5 matches the index the tick loads the battery factor from (JZSJData(5) into
        ' RXishu.DCVolt(0)).
        ComCmd.WriteJZData = Addr_Adjust_1091 + 5
        ' Clears any error marker left on the reference-voltage input.
        ErrorProvider1.SetError(NumericUpDown15, "")
    End Sub
End Class
