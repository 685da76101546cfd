' Calibration form for mains voltage, generator voltage, load and sensor readings, with captions
' in Simplified Chinese, Traditional Chinese or English. Each Set handler works out a value from
' three things: the target typed into a NumericUpDown, the live reading in RValue and the present
' coefficient in RXishu. It range-checks the result, places it in JZDataBuf and then stores a
' target address, offset from Addr_Adjust_9000, in ComCmd.WriteJZData. A positive WriteJZData
' makes every handler here return at once, so only one such request can be outstanding.
' LoadXSValue, SaveXSValue and InitXSValue move target values between shared variables and the
' controls.
Imports System.Resources
Imports NorleNix.Language
Imports NorleNix.SharedFun
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalibrates the mains channel that NumericUpDown17 holds (Mains_U23 in LoadXSValue), using
    ''' index 4 of the MainVolt arrays, and requests a write at offset 2.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' A positive WriteJZData means an earlier request has not been cleared yet, so this click
        ' is ignored.
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ''判断写入值是否符合要求
        Try
            ReDim JZDataBuf(0)
            ' The new coefficient is target × 10 × current coefficient ÷ reading. The divisor
            ' |r−1|+1 equals the reading for any reading of 1 or more and is never below 1, so a
            ' zero reading cannot divide by zero. Example: target 380, coefficient 1000, reading
            ' 380 gives 380×10×1000/380 = 10000.
            JZDataBuf(0) = NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            ' Only results from 7000 to 13000 are written; anything outside shows the error box
            ' and leaves WriteJZData untouched.
            If (JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Storing the address both requests the write of JZDataBuf and sets the busy state
            ' that the guard at the top checks.
            ComCmd.WriteJZData = 2 + Addr_Adjust_9000
        Catch ex As Exception
            ' Any exception during the calculation gets the same message, and no write is
            ' requested.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button18_Click, using NumericUpDown18 (Mains_U31) and MainVolt index 5, with
    ''' the write at offset 3.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ''判断写入值是否符合要求

        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            If (JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 3 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the generator side, using NumericUpDown21 (Gen_U12) and GenVolt index 3, with
    ''' the write at offset 4.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        ''判断写入值是否符合要求


        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)
            If (JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Generator channel using NumericUpDown22 (Gen_U23) and GenVolt index 4, with the write at
    ''' offset 5.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ''判断写入值是否符合要求
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)
            If (JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 5 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Generator channel using NumericUpDown23 (Gen_U31) and GenVolt index 5, with the write at
    ''' offset 6.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        ''判断写入值是否符合要求

        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)
            If (JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 6 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions from NorleNix.Common.Language. Simplified and Traditional Chinese each
    ''' have their own texts.
    ''' </summary>
    Public Sub Linguister()
        ' Only the caption text changes between branches; each branch sets the same controls.
        If (NorleNix.Common.Language = _Language.简体中文) Then
            GroupBox2.Text = "市电电压"
            GroupBox3.Text = "发电电压"
            GroupBox4.Text = "负载"
            GroupBox7.Text = "传感器值系数"
            GroupBox6.Text = "电池电压系数"
            Button17.Text = "设置"
            Button18.Text = "设置"
            Button25.Text = "设置"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button46.Text = "设置"
            Button47.Text = "设置"
            Button48.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button7.Text = "设置"
            Button8.Text = "设置"
            Button9.Text = "设置"


            Button43.Text = "设置"
            Button26.Text = "设置"
            Button11.Text = "设置"
            Button10.Text = "设置"
            Button44.Text = "设置"
            Button45.Text = "设置"
            Button15.Text = "设置"
            Button19.Text = "设置"

            Button28.Text = "默认值"
            Button29.Text = "默认值"
            Button30.Text = "默认值"
            Button33.Text = "默认值"
            Button32.Text = "默认值"
            Button20.Text = "设置全部"
            Button21.Text = "设置全部"
            Button22.Text = "设置全部"
            Button27.Text = "设置全部"
            Button24.Text = "设置全部"


            Label48.Text = "温度"
            Label22.Text = "压力"
            Label20.Text = "液位"
            Label64.Text = "可编程1"
            Label67.Text = "可编程2"
            Label30.Text = "电池电压"
            Label38.Text = "D+电压"

            Button43.Text = "设置"

            GroupBox9.Text = "设置压力传感器类型"
            RadioButton3.Text = "电阻型"
            Button51.Text = "设置"

            GroupBox1.Text = "设置可编程1传感器类型"
            RadioButton7.Text = "电阻型"
            Button12.Text = "设置"

            Button50.Text = "恢复默认校准值"
            Button13.Text = "恢复标准值"
            Button14.Text = "恢复出厂值"
        ElseIf (NorleNix.Common.Language = _Language.繁体中文) Then
            GroupBox2.Text = "市電電壓"
            GroupBox3.Text = "發電電壓"
            GroupBox4.Text = "負載"
            GroupBox7.Text = "傳感器值系數"
            GroupBox6.Text = "電池電壓系數"
            Button17.Text = "設置"
            Button18.Text = "設置"
            Button25.Text = "設置"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button46.Text = "設置"
            Button47.Text = "設置"
            Button48.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"
            Button7.Text = "設置"
            Button8.Text = "設置"
            Button9.Text = "設置"


            Button43.Text = "設置"
            Button26.Text = "設置"
            Button11.Text = "設置"
            Button10.Text = "設置"
            Button44.Text = "設置"
            Button45.Text = "設置"
            Button15.Text = "設置"
            Button19.Text = "設置"

            Button28.Text = "默認值"
            Button29.Text = "默認值"
            Button30.Text = "默認值"
            Button33.Text = "默認值"
            Button32.Text = "默認值"
            Button20.Text = "設置全部"
            Button21.Text = "設置全部"
            Button22.Text = "設置全部"
            Button27.Text = "設置全部"
            Button24.Text = "設置全部"


            Label48.Text = "溫度"
            Label22.Text = "壓力"
            Label20.Text = "液位"
            Label64.Text = "可編程1"
            Label67.Text = "可編程2"
            Label30.Text = "電池電壓"
            Label38.Text = "D+電壓"

            Button43.Text = "設置"

            GroupBox9.Text = "設置壓力傳感器類型"
            RadioButton3.Text = "電阻型"
            Button51.Text = "設置"

            GroupBox1.Text = "設置可編程1傳感器類型"
            RadioButton7.Text = "電阻型"
            Button12.Text = "設置"

            Button50.Text = "恢復默認校準值"
            Button13.Text = "恢復標準值"
            Button14.Text = "恢復出廠值"
        Else
            GroupBox2.Text = "Mains Voltage"
            GroupBox3.Text = "Gens Voltage"
            GroupBox4.Text = "Load Current"
            GroupBox7.Text = "Sensor Value"
            GroupBox6.Text = "Voltage"
            Button17.Text = "Set"
            Button18.Text = "Set"
            Button25.Text = "Set"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button46.Text = "Set"
            Button47.Text = "Set"
            Button48.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button7.Text = "Set"
            Button8.Text = "Set"
            Button9.Text = "Set"


            Button43.Text = "Set"
            Button26.Text = "Set"
            Button11.Text = "Set"
            Button10.Text = "Set"
            Button44.Text = "Set"
            Button45.Text = "Set"
            Button15.Text = "Set"
            Button19.Text = "Set"

            Button28.Text = "Default"
            Button29.Text = "Default"
            Button30.Text = "Default"
            Button33.Text = "Default"
            Button32.Text = "Default"
            Button20.Text = "Set All"
            Button21.Text = "Set All"
            Button22.Text = "Set All"
            Button27.Text = "Set All"
            Button24.Text = "Set All"


            Label48.Text = "Temp"
            Label22.Text = "Oil press"
            Label20.Text = "Level"
            Label64.Text = "Flex. 1"
            Label67.Text = "Flex. 2"
            Label30.Text = "Bat volt"
            Label38.Text = "D+ volt"

            Button43.Text = "Set"

            GroupBox9.Text = "Set the pressure sensor type"
            RadioButton3.Text = "Resistance"
            Button51.Text = "Set"

            GroupBox1.Text = "Set the Flex. 1 sensor type"
            RadioButton7.Text = "Resistance"
            Button12.Text = "Set"

            Button50.Text = "Restore default calibration"
            Button13.Text = "Restore Standard"
            Button14.Text = "Restore Config"
        End If

    End Sub


    ''' <summary>
    ''' The sensor Default button writes a fixed 18-word block to the same address that
    ''' Button27_Click uses, without reading any control.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ' ReDim replaces the whole buffer with 18 elements, indices 0 to 17.
        ReDim JZDataBuf(17)
        ' Slots 0–4 are the slots Button27_Click fills with offset-style values for the five
        ' sensors; here they are all set to 0.
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = &HFFFF
        ' Slots 7, 9, 13 and 15 are the voltage-mode and current-mode coefficient slots in
        ' Button27_Click; here they are reset to 1000. The remaining slots carry &HFFFF, the same
        ' filler Button27_Click leaves in slots it does not compute.
        JZDataBuf(7) = 1000
        JZDataBuf(8) = &HFFFF
        JZDataBuf(9) = 1000
        JZDataBuf(10) = &HFFFF
        JZDataBuf(11) = &HFFFF
        JZDataBuf(12) = &HFFFF
        JZDataBuf(13) = 1000
        JZDataBuf(14) = &HFFFF
        JZDataBuf(15) = 1000
        JZDataBuf(16) = &HFFFF
        JZDataBuf(17) = &HFFFF
        ' The address is 35 past Addr_Adjust_9000, matching the sensor Set All write.
        ComCmd.WriteJZData = 35 + Addr_Adjust_9000

    End Sub

    ''' <summary>
    ''' Sensor Set All: builds the same 18-word block as Button33_Click, but each sensor slot is
    ''' computed from its NumericUpDown. Each check runs in turn, and the first failure exits before
    ''' WriteJZData is set, so no partial block is requested.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(17)
        ' Every slot starts as &HFFFF, so any slot not computed below still goes out with that
        ' filler.
        JZDataBuf(0) = &HFFFF
        JZDataBuf(1) = &HFFFF
        JZDataBuf(2) = &HFFFF
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = &HFFFF
        JZDataBuf(7) = &HFFFF
        JZDataBuf(8) = &HFFFF
        JZDataBuf(9) = &HFFFF
        JZDataBuf(10) = &HFFFF
        JZDataBuf(11) = &HFFFF
        JZDataBuf(12) = &HFFFF
        JZDataBuf(13) = &HFFFF
        JZDataBuf(14) = &HFFFF
        JZDataBuf(15) = &HFFFF
        JZDataBuf(16) = &HFFFF
        JZDataBuf(17) = &HFFFF
        Try


            ' Temperature uses an offset rather than a ratio: target×10 − reading + current
            ' offset. Example: target 25.0 → 250, reading 245, offset 3 gives 8.
            JZDataBuf(0) = Cuint16(Cint16(NumericUpDown20.Value * 10) - Cint16(RValue.Sensor(0)) + Cint16(RXishu.SensorR(0)))
            ' The result is accepted only if it is at most 200 or at least 65336, the two ends of
            ' the 16-bit range. Example: 250 − 30 + 0 = 220 is rejected.
            If (JZDataBuf(0) < 65536 - 200 And JZDataBuf(0) > 200) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' The mode in ConfigList(58) decides which single slot sensor 1 (NumericUpDown11)
            ' fills: 13 for mode 2, 7 for mode 3, 1 otherwise. The other two slots stay at &HFFFF.
            If (BigConfig_Sensor.ConfigList(58).ModValue = 2) Then
                ' Mode 2 uses a ratio scaled by 100 with SensorC. Example: target 5, coefficient
                ' 1000, reading 500 gives 5×100×1000/500 = 1000, within 700–1300.
                JZDataBuf(13) = NumericUpDown11.Value * 100 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If (JZDataBuf(13) < 700) Or (JZDataBuf(13) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf (BigConfig_Sensor.ConfigList(58).ModValue = 3) Then
                ''如果切换到电压源Flexible 1
                JZDataBuf(7) = NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                ' Mode 3 scales by 1000 with SensorV and uses the same 700–1300 window. Example:
                ' target 2, coefficient 1000, reading 2000 gives 1000.
                If (JZDataBuf(7) < 700) Or (JZDataBuf(7) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

            Else
                ' Any other mode uses the offset formula and the ±200 band, as for temperature.
                JZDataBuf(1) = Cuint16(Cint16(NumericUpDown11.Value * 10) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.SensorR(1)))
                If (JZDataBuf(1) < 65536 - 200 And JZDataBuf(1) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            ' Slot 2 always uses the offset formula with NumericUpDown10 (Sensor_Level in
            ' LoadXSValue).
            JZDataBuf(2) = Cuint16(Cint16(NumericUpDown10.Value * 10) - Cint16(RValue.Sensor(2)) + Cint16(RXishu.SensorR(2)))
            If (JZDataBuf(2) < 65536 - 200 And JZDataBuf(2) > 200) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Sensor 3 (NumericUpDown13) repeats the three-way choice for sensor 1, keyed on
            ' ConfigList(160), filling slot 15, 9 or 3.
            If (BigConfig_Sensor.ConfigList(160).ModValue = 2) Then
                JZDataBuf(15) = NumericUpDown13.Value * 100 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (JZDataBuf(15) < 700) Or (JZDataBuf(15) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf (BigConfig_Sensor.ConfigList(160).ModValue = 3) Then
                ''如果切换到电压源Flexible 2
                JZDataBuf(9) = NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (JZDataBuf(9) < 700) Or (JZDataBuf(9) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Else
                JZDataBuf(3) = Cuint16(Cint16(NumericUpDown13.Value * 10) - Cint16(RValue.Sensor(3)) + Cint16(RXishu.SensorR(3)))
                If (JZDataBuf(3) < 65536 - 200 And JZDataBuf(3) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            ' Slot 4 always uses the offset formula with NumericUpDown14 (Sensor_Flexible2 in
            ' LoadXSValue).
            JZDataBuf(4) = Cuint16(Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(4)) + Cint16(RXishu.SensorR(4)))
            If (JZDataBuf(4) < 65536 - 200 And JZDataBuf(4) > 200) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' This line is reached only when every computed slot has passed its check.
            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            ' An exception from any conversion ends the method with the shared message, and no
            ' write is requested.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub


    ''' <summary>
    ''' Copies the shared target values into their NumericUpDowns and then selects the radio buttons
    ''' for the stored sensor types. Assigning a value outside a control's Minimum–Maximum throws,
    ''' so the shared values must fit each control's range.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown16.Value = Mains_U12
        NumericUpDown17.Value = Mains_U23
        NumericUpDown18.Value = Mains_U31
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3
        NumericUpDown21.Value = Gen_U12
        NumericUpDown22.Value = Gen_U23
        NumericUpDown23.Value = Gen_U31
        NumericUpDown6.Value = Gen_U1
        NumericUpDown5.Value = Gen_U2
        NumericUpDown4.Value = Gen_U3
        NumericUpDown9.Value = Load_I1
        NumericUpDown8.Value = Load_I2
        NumericUpDown7.Value = Load_I3
        NumericUpDown12.Value = Load_IN
        NumericUpDown20.Value = Sensor_Temp
        NumericUpDown11.Value = Sensor_Pressure
        NumericUpDown10.Value = Sensor_Level
        NumericUpDown13.Value = Sensor_Flexible1
        NumericUpDown14.Value = Sensor_Flexible2
        NumericUpDown15.Value = Voltage_B
        NumericUpDown19.Value = Voltage_D
        ' Setting Checked does not raise Click, so each Click handler is called directly with
        ' Nothing to run its side effects. A type other than 0, 1 or 2 leaves the radio buttons as
        ' they are.
        If PressSensorType = 0 Then
            RadioButton3.Checked = True
            RadioButton3_Click(Nothing, Nothing)
        ElseIf PressSensorType = 1 Then
            RadioButton4.Checked = True
            RadioButton4_Click(Nothing, Nothing)
        ElseIf PressSensorType = 2 Then
            RadioButton5.Checked = True
            RadioButton5_Click(Nothing, Nothing)
        End If
        If FlexSensorType = 0 Then
            RadioButton7.Checked = True
            RadioButton7_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 1 Then
            RadioButton8.Checked = True
            RadioButton8_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 2 Then
            RadioButton9.Checked = True
            RadioButton9_Click(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' The reverse of LoadXSValue, reading each control back into its shared variable; the
    ''' control-to-variable pairing must stay identical in both methods.
    ''' </summary>
    Private Sub SaveXSValue()
        Mains_U12 = NumericUpDown16.Value
        Mains_U23 = NumericUpDown17.Value
        Mains_U31 = NumericUpDown18.Value
        Mains_U1 = NumericUpDown1.Value
        Mains_U2 = NumericUpDown2.Value
        Mains_U3 = NumericUpDown3.Value
        Gen_U12 = NumericUpDown21.Value
        Gen_U23 = NumericUpDown22.Value
        Gen_U31 = NumericUpDown23.Value
        Gen_U1 = NumericUpDown6.Value
        Gen_U2 = NumericUpDown5.Value
        Gen_U3 = NumericUpDown4.Value
        Load_I1 = NumericUpDown9.Value
        Load_I2 = NumericUpDown8.Value
        Load_I3 = NumericUpDown7.Value
        Load_IN = NumericUpDown12.Value
        Sensor_Temp = NumericUpDown20.Value
        Sensor_Pressure = NumericUpDown11.Value
        Sensor_Level = NumericUpDown10.Value
        Sensor_Flexible1 = NumericUpDown13.Value
        Sensor_Flexible2 = NumericUpDown14.Value
        Voltage_B = NumericUpDown15.Value
        Voltage_D = NumericUpDown19.Value
        ' If no button in a group is checked, the stored sensor type keeps its earlier value.
        If RadioButton3.Checked Then
            PressSensorType = 0
        ElseIf RadioButton4.Checked Then
            PressSensorType = 1
        ElseIf RadioButton5.Checked Then
            PressSensorType = 2
        End If
        If RadioButton7.Checked Then
            FlexSensorType = 0
        ElseIf RadioButton8.Checked Then
            FlexSensorType = 1
        ElseIf RadioButton9.Checked Then
            FlexSensorType = 2
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared target values to fixed defaults: 380 for line voltages, 220 for phase
    ''' voltages, 500 for currents, 300 for the listed sensors and 27.6 for the two battery-side
    ''' voltages. It changes no control, so LoadXSValue must run afterwards to show them.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220
        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220
        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Sensor_Temp = 300
        Sensor_Level = 300
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Voltage_B = 27.6
        Voltage_D = 27.6
        ' The sensor types are not reset to a default; whichever radio button is checked stays
        ' selected, its Click handler runs again and its index is stored.
        If RadioButton3.Checked Then
            RadioButton3_Click(Nothing, Nothing)
            PressSensorType = 0
        ElseIf RadioButton4.Checked Then
            RadioButton4_Click(Nothing, Nothing)
            PressSensorType = 1
        ElseIf RadioButton5.Checked Then
            RadioButton5_Click(Nothing, Nothing)
            PressSensorType = 2
        End If
        If RadioButton7.Checked Then
            RadioButton7_Click(Nothing, Nothing)
            FlexSensorType = 0
        ElseIf RadioButton8.Checked Then
            RadioButton8_Click(Nothing, Nothing)
            FlexSensorType = 1
        ElseIf RadioButton9.Checked Then
            RadioButton9_Click(Nothing, Nothing)
            FlexSensorType = 2
        End If
    End Sub


    ''' <summary>
    ''' Restore default calibration: defaults are written first and then loaded, because the reverse
    ''' order would show the old values. Only the form's targets change; WriteJZData is not set, so
    ''' nothing is written.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        InitXSValue()
        LoadXSValue()
    End Sub
End Class
