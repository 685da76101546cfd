' Lets the user pick which ECU readings are shown and keeps the first group's picks as a 16-bit
' mask in IndataConfig(82). On load, CB1..CB16 are bound to bits 0..15, captions are set for the
' current language, and the stored mask is unpacked into the boxes. ReadValue and WriteValue move
' data between the mask and the boxes, with SetValue changing one bit at a time. When the form is
' re-enabled, the shared ReadWriteFlag decides which way that transfer runs, and closing the form
' always writes back. CheckBox1 locks or unlocks all five groups.
Imports System.Windows.Forms

Public Class Frm_ECUPara
    ''' <summary>
    ''' Holds CB1..CB16 once Load has run, so that element i mirrors bit i of IndataConfig(82).
    ''' ReadValue and WriteValue index it, so calling them while it is still Nothing ends in their
    ''' Catch blocks.
    ''' </summary>
    Dim chks_1() As CheckBox
    Dim chks_2() As CheckBox, chks_3() As CheckBox, chks_4() As CheckBox, chks_5() As CheckBox

    ''' <summary>
    ''' Acts only on a change to enabled, not to disabled. ReadWriteFlag, which is set outside this
    ''' form, chooses between refreshing the boxes from IndataConfig(82) and pushing the boxes into
    ''' it.
    ''' </summary>
    Private Sub Frm_ECU_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If (ReadWriteFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the boxes into IndataConfig(82) on every close, so edits are kept without an explicit
    ''' save.
    ''' </summary>
    Private Sub Frm_ECU_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_ECU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order here is the bit layout: CB1 is bit 0 and CB16 is bit 15. Reordering this list
        ' moves the meaning of every stored bit.
        chks_1 = New CheckBox() {CB1, CB2, CB3, CB4, CB5, CB6, CB7, CB8, CB9, CB10, CB11, CB12, CB13, CB14, CB15, CB16}

        Call Linguister()
        ' Must come after chks_1 is built, because ReadValue indexes that array.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Unpacks the mask in IndataConfig(82) into the 16 boxes of group 1 and leaves the other
    ''' groups unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The stored value is narrowed to UShort first. A failure in this step or in the loop
            ' is reported by the Catch block below instead of being propagated.
            Dim temValue As UShort = IndataConfig(82), i As Integer
            For i = 0 To 15
                ' Shifts bit i down to position 0 and masks it. For example, a stored 5 (binary
                ' 101) checks CB1 and CB3 and clears the rest. "And 15" keeps the shift count
                ' within 0..15.
                chks_1(i).Checked = (temValue >> (i And 15) And 1) <> 0
            Next

        Catch ex As Exception
            ' Only a message is shown, so the boxes may be left partly updated.
            MsgBox(Me.Text + " - " + "ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Packs the 16 boxes of group 1 into one mask and stores it in IndataConfig(82).
    ''' </summary>
    Private Sub WriteValue()
        Try
            IndataConfig(82) = IIf(Me.CheckBox1.Checked, 1, 0)
            ' Starting from 0 means every one of the 16 bits comes from a box, and nothing earlier
            ' in IndataConfig(82) survives.
            Dim temValue As UShort = 0, i As Integer
            For i = 0 To 15
                ' For example, if only CB2 and CB4 are checked, bits 1 and 3 are set and the
                ' stored result is 10.
                Call SetValue(temValue, i, chks_1(i).Checked)
            Next

            IndataConfig(82) = temValue
        Catch ex As Exception
            MsgBox(Me.Text + " - " + "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets bit index of temValue when flag is True and clears it otherwise, changing the caller's
    ''' variable through ByRef. With temValue 5 (binary 101), index 1 and flag True, the result is
    ''' 7. With index 2 and flag False, the result is 1.
    ''' </summary>
    Private Sub SetValue(ByRef temValue As UShort, index As Integer, flag As Boolean)
        ' IIf is an ordinary function, so both the set and the clear expressions are computed
        ' every time and the chosen Object result is converted back to UShort. "And 15" keeps the
        ' shift count within 0..15.
        temValue = IIf(flag, temValue Or (1 << (index And 15)), temValue And (Not (1 << (index And 15))))
    End Sub

    ''' <summary>
    ''' Sets the captions of CheckBox1, the five group boxes and their check boxes from
    ''' InitValue(1). A value of 0 gives simplified Chinese, 2 gives traditional Chinese, and any
    ''' other value falls through to English. It is public and changes only text, so it can be run
    ''' again at any time to relabel the form.
    ''' </summary>
    Public Sub Linguister()
        ' Each branch must set the same set of controls, or a language switch at run time would
        ' leave stale captions behind.
        If InitValue(1) = 0 Then
            '中文
            Me.CheckBox1.Text = "ECU数据智能显示"
            Me.GroupBox1.Text = "ECU数据显示配置1"
            Me.CB1.Text = "冷却液位"
            Me.CB2.Text = "油温"
            Me.CB3.Text = "冷却液压力"
            Me.CB4.Text = "燃油压力"
            Me.CB5.Text = "燃油温度"
            Me.CB6.Text = "进气口温度"
            Me.CB7.Text = "排气口温度"
            Me.CB8.Text = "涡轮压力"
            Me.CB9.Text = "燃油消耗"
            Me.CB10.Text = "累计燃油消耗"
            Me.CB11.Text = "节气门开度1"
            Me.CB12.Text = "阀门后的燃气压力"
            Me.CB13.Text = "阀门前的燃气压力"
            Me.CB14.Text = "甲烷浓度"
            Me.CB15.Text = "累计尿素消耗量"
            Me.CB16.Text = "/"

            Me.GroupBox2.Text = "ECU数据显示配置2"
            Me.CB_2_1.Text = "节气门2开度"
            Me.CB_2_2.Text = "进气歧管压力"
            Me.CB_2_3.Text = "进气歧管温度"
            Me.CB_2_4.Text = "进气口压力"
            Me.CB_2_5.Text = "空滤压力差"
            Me.CB_2_6.Text = "排气氧含量"
            Me.CB_2_7.Text = "增压器1压力"
            Me.CB_2_8.Text = "增压器2压力"
            Me.CB_2_9.Text = "大气压力"
            Me.CB_2_10.Text = "大气温度"
            Me.CB_2_11.Text = "进气口温度"
            Me.CB_2_12.Text = "ECU电池电压"
            Me.CB_2_13.Text = "ECU开关电压"
            Me.CB_2_14.Text = "燃料阀1位置"
            Me.CB_2_15.Text = "燃料阀2位置"
            Me.CB_2_16.Text = "油门位置"


            Me.GroupBox3.Text = "ECU数据显示配置3"
            Me.CB_3_1.Text = "DEF箱液位"
            Me.CB_3_2.Text = "DEF箱温度"
            Me.CB_3_3.Text = "DEF供应量"
            Me.CB_3_4.Text = "DEF供应压力"
            Me.CB_3_5.Text = "DPF烟尘量"
            Me.CB_3_6.Text = "DPF灰烬量"

            Me.GroupBox4.Text = "ECU数据显示配置4"
            Me.CB_4_1.Text = "气缸1温度"
            Me.CB_4_2.Text = "气缸2温度"
            Me.CB_4_3.Text = "气缸3温度"
            Me.CB_4_4.Text = "气缸4温度"
            Me.CB_4_5.Text = "气缸5温度"
            Me.CB_4_6.Text = "气缸6温度"
            Me.CB_4_7.Text = "气缸7温度"
            Me.CB_4_8.Text = "气缸8温度"
            Me.CB_4_9.Text = "气缸9温度"
            Me.CB_4_10.Text = "气缸10温度"
            Me.CB_4_11.Text = "气缸11温度"
            Me.CB_4_12.Text = "气缸12温度"
            Me.CB_4_13.Text = "气缸13温度"
            Me.CB_4_14.Text = "气缸14温度"
            Me.CB_4_15.Text = "气缸15温度"
            Me.CB_4_16.Text = "气缸16温度"

            Me.GroupBox5.Text = "ECU数据显示配置5"
            Me.CB_5_1.Text = "气缸17温度"
            Me.CB_5_2.Text = "气缸18温度"
            Me.CB_5_3.Text = "气缸19温度"
            Me.CB_5_4.Text = "气缸20温度"
            Me.CB_5_5.Text = "发动机温度"
            Me.CB_5_6.Text = "机油压力 "
            Me.CB_5_7.Text = "充电机D+"

        ElseIf InitValue(1) = 2 Then
            '繁体
            Me.CheckBox1.Text = "ECU數據智能顯示"
            Me.GroupBox1.Text = "ECU數據顯示配置1"
            Me.CB1.Text = "冷卻液位"
            Me.CB2.Text = "油溫"
            Me.CB3.Text = "冷卻液壓力"
            Me.CB4.Text = "燃油壓力"
            Me.CB5.Text = "燃油溫度"
            Me.CB6.Text = "進氣口溫度"
            Me.CB7.Text = "排氣口溫度"
            Me.CB8.Text = "渦輪壓力"
            Me.CB9.Text = "燃油消耗"
            Me.CB10.Text = "累計燃油消耗"
            Me.CB11.Text = "節氣門開度1"
            Me.CB12.Text = "閥門後的燃氣壓力"
            Me.CB13.Text = "閥門前的燃氣壓力"
            Me.CB14.Text = "甲烷濃度"
            Me.CB15.Text = "累計尿素消耗量"
            Me.CB16.Text = "/"


            Me.GroupBox2.Text = "ECU數據顯示配置2"
            Me.CB_2_1.Text = "節氣門2開度"
            Me.CB_2_2.Text = "進氣歧管壓力"
            Me.CB_2_3.Text = "進氣歧管溫度"
            Me.CB_2_4.Text = "進氣口壓力"
            Me.CB_2_5.Text = "空濾壓力差"
            Me.CB_2_6.Text = "排氣氧含量"
            Me.CB_2_7.Text = "增壓器1壓力"
            Me.CB_2_8.Text = "增壓器2壓力"
            Me.CB_2_9.Text = "大氣壓力"
            Me.CB_2_10.Text = "大氣溫度"
            Me.CB_2_11.Text = "進氣口溫度"
            Me.CB_2_12.Text = "ECU電池電壓"
            Me.CB_2_13.Text = "ECU開關電壓"
            Me.CB_2_14.Text = "燃料閥1位置"
            Me.CB_2_15.Text = "燃料閥2位置"
            Me.CB_2_16.Text = "油門位置"

            Me.GroupBox3.Text = "ECU數據顯示配置3"
            Me.CB_3_1.Text = "DEF箱液位"
            Me.CB_3_2.Text = "DEF箱溫度"
            Me.CB_3_3.Text = "DEF供應量"
            Me.CB_3_4.Text = "DEF供應壓力"
            Me.CB_3_5.Text = "DPF煙塵量"
            Me.CB_3_6.Text = "DPF灰燼量"

            Me.GroupBox4.Text = "ECU數據顯示配置4"
            Me.CB_4_1.Text = "氣缸1溫度"
            Me.CB_4_2.Text = "氣缸2溫度"
            Me.CB_4_3.Text = "氣缸3溫度"
            Me.CB_4_4.Text = "氣缸4溫度"
            Me.CB_4_5.Text = "氣缸5溫度"
            Me.CB_4_6.Text = "氣缸6溫度"
            Me.CB_4_7.Text = "氣缸7溫度"
            Me.CB_4_8.Text = "氣缸8溫度"
            Me.CB_4_9.Text = "氣缸9溫度"
            Me.CB_4_10.Text = "氣缸10溫度"
            Me.CB_4_11.Text = "氣缸11溫度"
            Me.CB_4_12.Text = "氣缸12溫度"
            Me.CB_4_13.Text = "氣缸13溫度"
            Me.CB_4_14.Text = "氣缸14溫度"
            Me.CB_4_15.Text = "氣缸15溫度"
            Me.CB_4_16.Text = "氣缸16溫度"

            Me.GroupBox5.Text = "ECU數據顯示配置5"
            Me.CB_5_1.Text = "氣缸17溫度"
            Me.CB_5_2.Text = "氣缸18溫度"
            Me.CB_5_3.Text = "氣缸19溫度"
            Me.CB_5_4.Text = "氣缸20溫度"
            Me.CB_5_5.Text = "發動機溫度"
            Me.CB_5_6.Text = "機油壓力 "
            Me.CB_5_7.Text = "充電機D+"

        Else
            '英文
            Me.CheckBox1.Text = "Intelligent ECU data display"
            Me.GroupBox1.Text = "ECU data display config. 1"
            Me.CB1.Text = "Coolant Level"
            Me.CB2.Text = "Oil Temperature"
            Me.CB3.Text = "Coolant Pressure"
            Me.CB4.Text = "Fuel Pressure"
            Me.CB5.Text = "Fuel Temperature"
            Me.CB6.Text = "Inlet Temperature"
            Me.CB7.Text = "Exhaust Temperature"
            Me.CB8.Text = "Turbo Pressure"
            Me.CB9.Text = "Fuel Consumption"
            Me.CB10.Text = "Total Fuel Consumption"
            Me.CB11.Text = "Throttle Volve Pos."
            Me.CB12.Text = "Gas Press After Valve"
            Me.CB13.Text = "Gas Press Before Valve"
            Me.CB14.Text = "Methane Percent"
            Me.CB15.Text = "TotalTankExpend"
            Me.CB16.Text = "/"

            Me.GroupBox2.Text = "ECU data display config. 2"
            Me.CB_2_1.Text = "Throttle Percentage 2"
            Me.CB_2_2.Text = "Inlet Mainfold Pressure"
            Me.CB_2_3.Text = "Inlet Mainfold Temp."
            Me.CB_2_4.Text = "Inlet Pressure"
            Me.CB_2_5.Text = "Air Filter Pressure Diff."
            Me.CB_2_6.Text = "Outlet Oxygen Content"
            Me.CB_2_7.Text = "Supercharger 1 Pressure"
            Me.CB_2_8.Text = "Supercharger 2 Pressure"
            Me.CB_2_9.Text = "Atmospheric Pressure"
            Me.CB_2_10.Text = "Atmospheric Temperature"
            Me.CB_2_11.Text = "Inlet Temperature"
            Me.CB_2_12.Text = "ECU Battery Voltage"
            Me.CB_2_13.Text = "ECU Switch Voltage"
            Me.CB_2_14.Text = "Fuel Valve 1 Position"
            Me.CB_2_15.Text = "Fuel Valve 2 Position"
            Me.CB_2_16.Text = "Throttle Position"


            Me.GroupBox3.Text = "ECU data display config. 3"
            Me.CB_3_1.Text = "DEF Level"
            Me.CB_3_2.Text = "DEF Temperature"
            Me.CB_3_3.Text = "DEF Supply"
            Me.CB_3_4.Text = "DEF Supply Pressure"
            Me.CB_3_5.Text = "DPF Soot"
            Me.CB_3_6.Text = "DPF Ash"


            Me.GroupBox4.Text = "ECU data display config. 4"
            Me.CB_4_1.Text = "Cylinder 1 Temperature"
            Me.CB_4_2.Text = "Cylinder 2 Temperature"
            Me.CB_4_3.Text = "Cylinder 3 Temperature"
            Me.CB_4_4.Text = "Cylinder 4 Temperature"
            Me.CB_4_5.Text = "Cylinder 5 Temperature"
            Me.CB_4_6.Text = "Cylinder 6 Temperature"
            Me.CB_4_7.Text = "Cylinder 7 Temperature"
            Me.CB_4_8.Text = "Cylinder 8 Temperature"
            Me.CB_4_9.Text = "Cylinder 9 Temperature"
            Me.CB_4_10.Text = "Cylinder 10 Temperature"
            Me.CB_4_11.Text = "Cylinder 11 Temperature"
            Me.CB_4_12.Text = "Cylinder 12 Temperature"
            Me.CB_4_13.Text = "Cylinder 13 Temperature"
            Me.CB_4_14.Text = "Cylinder 14 Temperature"
            Me.CB_4_15.Text = "Cylinder 15 Temperature"
            Me.CB_4_16.Text = "Cylinder 16 Temperature"

            Me.GroupBox5.Text = "ECU data display config. 5"
            Me.CB_5_1.Text = "Cylinder 17 Temperature"
            Me.CB_5_2.Text = "Cylinder 18 Temperature"
            Me.CB_5_3.Text = "Cylinder 19 Temperature"
            Me.CB_5_4.Text = "Cylinder 20 Temperature"
            Me.CB_5_5.Text = "Engine Temperature"
            Me.CB_5_6.Text = "Oil Pressure"
            Me.CB_5_7.Text = "Charger D+"
        End If
    End Sub

    ''' <summary>
    ''' When CheckBox1 is checked, all five groups are disabled so their boxes cannot be edited;
    ''' unchecking it enables them again. Their checked states are not changed here.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Me.GroupBox1.Enabled = Not (Me.CheckBox1.Checked)
        Me.GroupBox2.Enabled = Not (Me.CheckBox1.Checked)
        Me.GroupBox3.Enabled = Not (Me.CheckBox1.Checked)
        Me.GroupBox4.Enabled = Not (Me.CheckBox1.Checked)
        Me.GroupBox5.Enabled = Not (Me.CheckBox1.Checked)
    End Sub
End Class
