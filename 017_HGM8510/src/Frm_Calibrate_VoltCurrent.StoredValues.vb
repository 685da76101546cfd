' Moves a set of calibration reference values between shared variables and this form's
' NumericUpDown and RadioButton controls, and queues device writes built from them. LoadXSValue
' copies the variables into the controls, SaveXSValue copies them back, and InitXSValue resets
' them to defaults. Each write handler fills the shared Define_8510.JZDataBuf and only then sets
' ComCmd.WriteJZData to the target address. Every handler leaves without doing anything while
' WriteJZData is already above zero. Sensor entries are turned into signed offsets or scaled
' factors and range-checked first, so an out-of-range entry stops the handler before anything is
' queued.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from the shared variables. Numeric values go first, then the radio
    ''' selections, whose click handlers adjust the linked NumericUpDown controls. Assigning
    ''' NumericUpDown.Value throws ArgumentOutOfRangeException when a stored value lies outside that
    ''' control's Minimum..Maximum.
    ''' </summary>
    Private Sub LoadXSValue()
        Me.NumericUpDown16.Value = System.Convert.ToDecimal(Mains_U12)
        Me.NumericUpDown17.Value = System.Convert.ToDecimal(Mains_U23)
        Me.NumericUpDown18.Value = System.Convert.ToDecimal(Mains_U31)
        Me.NumericUpDown1.Value = System.Convert.ToDecimal(Mains_U1)
        Me.NumericUpDown2.Value = System.Convert.ToDecimal(Mains_U2)
        Me.NumericUpDown3.Value = System.Convert.ToDecimal(Mains_U3)

        Me.NumericUpDown21.Value = System.Convert.ToDecimal(Gen_U12)
        Me.NumericUpDown22.Value = System.Convert.ToDecimal(Gen_U23)
        Me.NumericUpDown23.Value = System.Convert.ToDecimal(Gen_U31)
        Me.NumericUpDown6.Value = System.Convert.ToDecimal(Gen_U1)
        Me.NumericUpDown5.Value = System.Convert.ToDecimal(Gen_U2)
        Me.NumericUpDown4.Value = System.Convert.ToDecimal(Gen_U3)

        Me.NumericUpDown9.Value = System.Convert.ToDecimal(Load_I1)
        Me.NumericUpDown8.Value = System.Convert.ToDecimal(Load_I2)
        Me.NumericUpDown7.Value = System.Convert.ToDecimal(Load_I3)
        Me.NumericUpDown12.Value = System.Convert.ToDecimal(Load_IN)
        Me.NumericUpDown20.Value = System.Convert.ToDecimal(Sensor_Flexible1)
        Me.NumericUpDown11.Value = System.Convert.ToDecimal(Sensor_Flexible2)
        Me.NumericUpDown10.Value = System.Convert.ToDecimal(Sensor_Flexible3)
        Me.NumericUpDown13.Value = System.Convert.ToDecimal(Sensor_Flexible4)
        Me.NumericUpDown14.Value = System.Convert.ToDecimal(Sensor_Flexible5)
        Me.NumericUpDown15.Value = System.Convert.ToDecimal(Voltage_B)
        Me.NumericUpDown19.Value = System.Convert.ToDecimal(Voltage_D)

        Me.NumericUpDown29.Value = System.Convert.ToDecimal(PF_A)
        Me.NumericUpDown28.Value = System.Convert.ToDecimal(PF_B)
        Me.NumericUpDown27.Value = System.Convert.ToDecimal(PF_C)
        Me.NumericUpDown30.Value = System.Convert.ToDecimal(PF_AB)
        Me.NumericUpDown26.Value = System.Convert.ToDecimal(PF_BC)
        Me.NumericUpDown25.Value = System.Convert.ToDecimal(PF_CA)

        ' These handlers run after NumericUpDown10 and NumericUpDown13 were loaded from
        ' Sensor_Flexible3 and Sensor_Flexible4, so those two controls end up showing the
        ' handler's preset (300, 12 or 4.5) instead. A PressSensorType or FlexSensorType outside
        ' 0..2 selects no button and calls no handler.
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
        ' Unlike the two sensor blocks above, any GOVType, AVRType, AO1Type or AO2Type other than
        ' 0 or 1 falls to the third button, so every value selects something.
        If GOVType = 0 Then
            RadioButton6.Checked = True
            RadioButton6_Click(Nothing, Nothing)
        ElseIf GOVType = 1 Then
            RadioButton15.Checked = True
            RadioButton15_Click(Nothing, Nothing)
        Else
            RadioButton2.Checked = True
            RadioButton2_Click(Nothing, Nothing)
        End If

        If AVRType = 0 Then
            RadioButton10.Checked = True
            RadioButton10_Click(Nothing, Nothing)
        ElseIf AVRType = 1 Then
            RadioButton16.Checked = True
            RadioButton16_Click(Nothing, Nothing)
        Else
            RadioButton1.Checked = True
            RadioButton1_Click(Nothing, Nothing)
        End If

        If AO1Type = 0 Then
            RadioButton12.Checked = True
            RadioButton12_Click(Nothing, Nothing)
        ElseIf AO1Type = 1 Then
            RadioButton17.Checked = True
            RadioButton17_Click(Nothing, Nothing)
        Else
            RadioButton11.Checked = True
            RadioButton11_Click(Nothing, Nothing)
        End If

        If AO2Type = 0 Then
            RadioButton14.Checked = True
            RadioButton14_Click(Nothing, Nothing)
        ElseIf AO2Type = 1 Then
            RadioButton18.Checked = True
            RadioButton18_Click(Nothing, Nothing)
        Else
            RadioButton13.Checked = True
            RadioButton13_Click(Nothing, Nothing)
        End If

        Me.NumericUpDown40.Value = System.Convert.ToDecimal(GOV)
        Me.NumericUpDown39.Value = System.Convert.ToDecimal(AVR)
        Me.NumericUpDown38.Value = System.Convert.ToDecimal(AO1)
        Me.NumericUpDown37.Value = System.Convert.ToDecimal(AO2)

    End Sub

    ''' <summary>
    ''' Reverse of LoadXSValue: reads each control back into the variable it was loaded from. Radio
    ''' selections are turned into the same 0/1/2 codes that LoadXSValue reads.
    ''' </summary>
    Private Sub SaveXSValue()
        Mains_U12 = Me.NumericUpDown16.Value
        Mains_U23 = Me.NumericUpDown17.Value
        Mains_U31 = Me.NumericUpDown18.Value
        Mains_U1 = Me.NumericUpDown1.Value
        Mains_U2 = Me.NumericUpDown2.Value
        Mains_U3 = Me.NumericUpDown3.Value

        Gen_U12 = Me.NumericUpDown21.Value
        Gen_U23 = Me.NumericUpDown22.Value
        Gen_U31 = Me.NumericUpDown23.Value
        Gen_U1 = Me.NumericUpDown6.Value
        Gen_U2 = Me.NumericUpDown5.Value
        Gen_U3 = Me.NumericUpDown4.Value

        Load_I1 = Me.NumericUpDown9.Value
        Load_I2 = Me.NumericUpDown8.Value
        Load_I3 = Me.NumericUpDown7.Value
        Load_IN = Me.NumericUpDown12.Value
        Sensor_Flexible1 = Me.NumericUpDown20.Value
        Sensor_Flexible2 = Me.NumericUpDown11.Value
        Sensor_Flexible3 = Me.NumericUpDown10.Value
        Sensor_Flexible4 = Me.NumericUpDown13.Value
        Sensor_Flexible5 = Me.NumericUpDown14.Value
        Voltage_B = Me.NumericUpDown15.Value
        Voltage_D = Me.NumericUpDown19.Value

        PF_A = Me.NumericUpDown29.Value
        PF_B = Me.NumericUpDown28.Value
        PF_C = Me.NumericUpDown27.Value
        PF_AB = Me.NumericUpDown30.Value
        PF_BC = Me.NumericUpDown26.Value
        PF_CA = Me.NumericUpDown25.Value

        GOV = Me.NumericUpDown40.Value
        AVR = Me.NumericUpDown39.Value
        AO1 = Me.NumericUpDown38.Value
        AO2 = Me.NumericUpDown37.Value

        ' If none of the three buttons is checked, PressSensorType and FlexSensorType keep their
        ' previous values. The four blocks below instead store 2 whenever neither of their first
        ' two buttons is checked.
        If Me.RadioButton3.Checked Then
            PressSensorType = 0
        ElseIf Me.RadioButton4.Checked Then
            PressSensorType = 1
        ElseIf Me.RadioButton5.Checked Then
            PressSensorType = 2
        End If

        If Me.RadioButton7.Checked Then
            FlexSensorType = 0
        ElseIf Me.RadioButton8.Checked Then
            FlexSensorType = 1
        ElseIf Me.RadioButton9.Checked Then
            FlexSensorType = 2
        End If

        If Me.RadioButton6.Checked Then
            GOVType = 0
        ElseIf Me.RadioButton15.Checked Then
            GOVType = 1
        Else
            GOVType = 2
        End If

        If Me.RadioButton10.Checked Then
            AVRType = 0
        ElseIf Me.RadioButton16.Checked Then
            AVRType = 1
        Else
            AVRType = 2
        End If

        If Me.RadioButton12.Checked Then
            AO1Type = 0
        ElseIf Me.RadioButton17.Checked Then
            AO1Type = 1
        Else
            AO1Type = 2
        End If

        If Me.RadioButton14.Checked Then
            AO2Type = 0
        ElseIf Me.RadioButton18.Checked Then
            AO2Type = 1
        Else
            AO2Type = 2
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared variables to fixed defaults without touching the numeric controls. The
    ''' type codes are not reset: they are taken from whichever radio buttons are currently checked.
    ''' Button50 follows this with LoadXSValue to show the defaults.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 381
        Mains_U23 = 381
        Mains_U31 = 381
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220

        Gen_U12 = 381
        Gen_U23 = 381
        Gen_U31 = 381
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220

        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Sensor_Flexible3 = 300
        Sensor_Flexible4 = 300
        Sensor_Flexible5 = 300

        ' Voltage_B and Voltage_D share the 27.6 default; the power-factor and analogue-output
        ' values below all reset to 0.
        Voltage_B = 27.6
        Voltage_D = 27.6

        PF_A = 0
        PF_B = 0
        PF_C = 0
        PF_AB = 0
        PF_BC = 0
        PF_CA = 0

        GOV = 0
        AVR = 0
        AO1 = 0
        AO2 = 0

        ' The click handler runs before the code is stored. It only changes NumericUpDown10, which
        ' Button50's later LoadXSValue call presets again anyway.
        If Me.RadioButton3.Checked Then
            Me.RadioButton3_Click(Nothing, Nothing)
            PressSensorType = 0
        ElseIf Me.RadioButton4.Checked Then
            Me.RadioButton4_Click(Nothing, Nothing)
            PressSensorType = 1
        ElseIf Me.RadioButton5.Checked Then
            Me.RadioButton5_Click(Nothing, Nothing)
            PressSensorType = 2
        End If

        If Me.RadioButton7.Checked Then
            Me.RadioButton7_Click(Nothing, Nothing)
            FlexSensorType = 0
        ElseIf Me.RadioButton8.Checked Then
            Me.RadioButton8_Click(Nothing, Nothing)
            FlexSensorType = 1
        ElseIf Me.RadioButton9.Checked Then
            Me.RadioButton9_Click(Nothing, Nothing)
            FlexSensorType = 2
        End If

        If Me.RadioButton6.Checked Then
            GOVType = 0
        ElseIf Me.RadioButton15.Checked Then
            GOVType = 1
        Else
            GOVType = 2
        End If

        If Me.RadioButton10.Checked Then
            AVRType = 0
        ElseIf Me.RadioButton16.Checked Then
            AVRType = 1
        Else
            AVRType = 2
        End If

        If Me.RadioButton12.Checked Then
            AO1Type = 0
        ElseIf Me.RadioButton17.Checked Then
            AO1Type = 1
        Else
            AO1Type = 2
        End If

        If Me.RadioButton14.Checked Then
            AO2Type = 0
        ElseIf Me.RadioButton18.Checked Then
            AO2Type = 1
        Else
            AO2Type = 2
        End If
    End Sub

    ''' <summary>
    ''' Builds one 18-slot block of sensor calibration words and queues it at Addr_Adjust_9000 + 35.
    ''' Slots that are not computed keep 65535. Any entry outside its allowed range shows the error
    ''' message and exits before WriteJZData is set, so nothing is queued.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' A nonzero WriteJZData means an address is still queued. Leaving here avoids replacing
        ' the shared JZDataBuf while that request is set.
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ' Every slot starts at 65535; only the slots picked below are overwritten. Slots 6, 7, 10
        ' to 13, 16 and 17 are never computed here, so they always keep 65535.
        Define_8510.JZDataBuf = New Int64((18) - 1) {}

        Define_8510.JZDataBuf(0) = 65535
        Define_8510.JZDataBuf(1) = 65535
        Define_8510.JZDataBuf(2) = 65535
        Define_8510.JZDataBuf(3) = 65535
        Define_8510.JZDataBuf(4) = 65535
        Define_8510.JZDataBuf(5) = 65535
        Define_8510.JZDataBuf(6) = 65535
        Define_8510.JZDataBuf(7) = 65535
        Define_8510.JZDataBuf(8) = 65535
        Define_8510.JZDataBuf(9) = 65535
        Define_8510.JZDataBuf(10) = 65535
        Define_8510.JZDataBuf(11) = 65535
        Define_8510.JZDataBuf(12) = 65535
        Define_8510.JZDataBuf(13) = 65535
        Define_8510.JZDataBuf(14) = 65535
        Define_8510.JZDataBuf(15) = 65535
        Define_8510.JZDataBuf(16) = 65535
        Define_8510.JZDataBuf(17) = 65535

        Try
            ' Offset formula: entry × 10 × (3000 + SensorR) / reading − 3000, rounded to nearest
            ' with ties to even. Example: entry 300.0, SensorR 0, reading 2970 gives 3000 × 3000 /
            ' 2970 − 3000 = 30.30, stored as 30. A zero reading throws during the division or the
            ' Int64 conversion, which ends in the Catch.
            Define_8510.JZDataBuf(0) = System.Convert.ToInt64(Me.NumericUpDown20.Value * 10D * (3000 + Cint16(RXishu.SensorR(0))) / RValue.Sensor(0) - 3000)
            ' The ±300 check runs before narrowing, so CShort on the next line always gets a value
            ' that fits in 16 bits.
            If Define_8510.JZDataBuf(0) < -300 Or Define_8510.JZDataBuf(0) > 300 Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Define_8510.JZDataBuf(0) = Cuint16(CShort(Define_8510.JZDataBuf(0)))

            Define_8510.JZDataBuf(1) = System.Convert.ToInt64(Me.NumericUpDown11.Value * 10D * (3000 + Cint16(RXishu.SensorR(1))) / RValue.Sensor(1) - 3000)
            If Define_8510.JZDataBuf(1) < -300 Or Define_8510.JZDataBuf(1) > 300 Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Define_8510.JZDataBuf(1) = Cuint16(CShort(Define_8510.JZDataBuf(1)))

            ' Entry 107 of the sensor config decides how the third flexible sensor is calibrated.
            ' With 2 it uses the SensorC factor into slot 14, with 3 the SensorV factor into slot
            ' 8, and otherwise the offset formula into slot 2. Button51 writes exactly this entry,
            ' using 2 or 3 for RadioButton4 or RadioButton5.
            If Define_8510.BigConfig_Sensor.ConfigList(107).ModValue = 2 Then
                ' Scale formula: entry × 1000 × factor / (|reading − 1| + 1). For readings of 1 or
                ' more the divisor equals the reading, and it is never below 1. Example: entry
                ' 12.000, SensorC 10, reading 12 gives 120000 / 12 = 10000, inside 7000..13000.
                ' These results are stored without the 16-bit narrowing.
                Define_8510.JZDataBuf(14) = System.Convert.ToInt64(Me.NumericUpDown10.Value * 1000 * RXishu.SensorC(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1))
                If Define_8510.JZDataBuf(14) < 7000 Or Define_8510.JZDataBuf(14) > 13000 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
            ElseIf Define_8510.BigConfig_Sensor.ConfigList(107).ModValue = 3 Then
                Define_8510.JZDataBuf(8) = System.Convert.ToInt64(Me.NumericUpDown10.Value * 1000 * RXishu.SensorV(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1))
                If Define_8510.JZDataBuf(8) < 7000 Or Define_8510.JZDataBuf(8) > 13000 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
            Else
                Define_8510.JZDataBuf(2) = System.Convert.ToInt64(Me.NumericUpDown10.Value * 10D * (3000 + Cint16(RXishu.SensorR(2))) / RValue.Sensor(2) - 3000)
                If Define_8510.JZDataBuf(2) < -300 Or Define_8510.JZDataBuf(2) > 300 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                Define_8510.JZDataBuf(2) = Cuint16(CShort(Define_8510.JZDataBuf(2)))
            End If

            ' Same three-way choice for the fourth flexible sensor, driven by config entry 160
            ' (which Button12 writes), filling slot 15, 9 or 3.
            If Define_8510.BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
                Define_8510.JZDataBuf(15) = System.Convert.ToInt64(Me.NumericUpDown13.Value * 1000 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If Define_8510.JZDataBuf(15) < 7000 Or Define_8510.JZDataBuf(15) > 13000 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
            ElseIf Define_8510.BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                Define_8510.JZDataBuf(9) = System.Convert.ToInt64(Me.NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If Define_8510.JZDataBuf(9) < 7000 Or Define_8510.JZDataBuf(9) > 13000 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
            Else
                Define_8510.JZDataBuf(3) = System.Convert.ToInt64(Me.NumericUpDown13.Value * 10D * (3000 + Cint16(RXishu.SensorR(3))) / RValue.Sensor(3) - 3000)
                If Define_8510.JZDataBuf(3) < -300 Or Define_8510.JZDataBuf(3) > 300 Then
                    MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                Define_8510.JZDataBuf(3) = Cuint16(CShort(Define_8510.JZDataBuf(3)))
            End If

            Define_8510.JZDataBuf(4) = System.Convert.ToInt64(Me.NumericUpDown14.Value * 10D * (3000 + Cint16(RXishu.SensorR(4))) / RValue.Sensor(4) - 3000)
            If Define_8510.JZDataBuf(4) < -300 Or Define_8510.JZDataBuf(4) > 300 Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Define_8510.JZDataBuf(4) = Cuint16(CShort(Define_8510.JZDataBuf(4)))

            ' Slot 5 uses NumericUpDown24 and sensor index 5, the same computation Button16 writes
            ' alone at Addr_Adjust_9000 + 40, which is this block's +35 base plus index 5.
            Define_8510.JZDataBuf(5) = System.Convert.ToInt64(Me.NumericUpDown24.Value * 10D * (3000 + Cint16(RXishu.SensorR(5))) / RValue.Sensor(5) - 3000)
            If Define_8510.JZDataBuf(5) < -300 Or Define_8510.JZDataBuf(5) > 300 Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Define_8510.JZDataBuf(5) = Cuint16(CShort(Define_8510.JZDataBuf(5)))

            ' Set only after every slot has passed its check, so a partly built buffer is never
            ' queued.
            ComCmd.WriteJZData = Mod_Enum_8510.Addr_Adjust_9000 + 35

        Catch ex As Exception
            ' Conversion and division exceptions are reported with the same out-of-range message
            ' as a failed check.
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub


    ''' <summary>
    ''' Resets the shared variables to defaults, then pushes them into the controls.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Call InitXSValue()
        Call LoadXSValue()
    End Sub

    ''' <summary>
    ''' Queues one word for sensor config entry 107: 2 for RadioButton4, 3 for RadioButton5,
    ''' otherwise that entry's InitValue. This sets which branch Button27 takes for slot 2/8/14.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Define_8510.JZDataBuf = New Int64((1) - 1) {}
        If Me.RadioButton4.Checked Then
            Define_8510.JZDataBuf(0) = 2
        ElseIf Me.RadioButton5.Checked Then
            Define_8510.JZDataBuf(0) = 3
        Else
            Define_8510.JZDataBuf(0) = Define_8510.BigConfig_Sensor.ConfigList(107).InitValue
        End If
        ComCmd.WriteJZData = Mod_Enum_8510.Addr_Config_Sensor + 107
    End Sub

    ''' <summary>
    ''' Same as Button51 but for config entry 160, using RadioButton8 and RadioButton9, which
    ''' selects Button27's branch for slot 3/9/15.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Define_8510.JZDataBuf = New Int64((1) - 1) {}
        If Me.RadioButton8.Checked Then
            Define_8510.JZDataBuf(0) = 2
        ElseIf Me.RadioButton9.Checked Then
            Define_8510.JZDataBuf(0) = 3
        Else
            Define_8510.JZDataBuf(0) = Define_8510.BigConfig_Sensor.ConfigList(160).InitValue
        End If
        ComCmd.WriteJZData = Mod_Enum_8510.Addr_Config_Sensor + 160
    End Sub

    ''' <summary>
    ''' RadioButton3, 4 and 5 preset NumericUpDown10 to 300 with one decimal, 12 with three
    ''' decimals, or 4.5 with three decimals. Value is assigned before DecimalPlaces, so it must
    ''' already fit the control's Minimum..Maximum.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        Me.NumericUpDown10.Value = 300
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Increment = 0.1D
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        Me.NumericUpDown10.Value = 12
        Me.NumericUpDown10.DecimalPlaces = 3
        Me.NumericUpDown10.Increment = 0.001D
    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        Me.NumericUpDown10.Value = 4.5D
        Me.NumericUpDown10.DecimalPlaces = 3
        Me.NumericUpDown10.Increment = 0.001D
    End Sub

    ''' <summary>
    ''' RadioButton7, 8 and 9 give NumericUpDown13 the same three presets.
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        Me.NumericUpDown13.Value = 300
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        Me.NumericUpDown13.Value = 12
        Me.NumericUpDown13.DecimalPlaces = 3
        Me.NumericUpDown13.Increment = 0.001D
    End Sub

    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        Me.NumericUpDown13.Value = 4.5D
        Me.NumericUpDown13.DecimalPlaces = 3
        Me.NumericUpDown13.Increment = 0.001D
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to Button13. After OK is confirmed it queues the
    ''' fixed word 21930 at the literal address 9081.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If MsgBox(Common_8510.Info(ParaSet_8510.info_Text.确定这样操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common_8510.Info(ParaSet_8510.info_Text.警告)) = MsgBoxResult.Ok Then
            ' The pending-write check comes after the prompt, so a confirmed click while a write
            ' is queued does nothing and gives no message.
            If ComCmd.WriteJZData > 0 Then Exit Sub
            Define_8510.JZDataBuf = New Int64((1) - 1) {}
            Define_8510.JZDataBuf(0) = 21930
            ComCmd.WriteJZData = 9081
        End If
    End Sub

    ''' <summary>
    ''' Wired to Button14. It queues the same word 21930 at the literal address 9080 after the same
    ''' confirmation.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If MsgBox(Common_8510.Info(ParaSet_8510.info_Text.确定这样操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common_8510.Info(ParaSet_8510.info_Text.警告)) = MsgBoxResult.Ok Then
            If ComCmd.WriteJZData > 0 Then Exit Sub
            Define_8510.JZDataBuf = New Int64((1) - 1) {}
            Define_8510.JZDataBuf(0) = 21930
            ComCmd.WriteJZData = 9080
        End If
    End Sub

    ''' <summary>
    ''' Recomputes only the slot-5 offset from Button27 (NumericUpDown24, sensor index 5) and queues
    ''' it alone. The same ±300 check and exception handling apply.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            Define_8510.JZDataBuf = New Int64((1) - 1) {}
            Define_8510.JZDataBuf(0) = System.Convert.ToInt64(Me.NumericUpDown24.Value * 10D * (3000 + Cint16(RXishu.SensorR(5))) / RValue.Sensor(5) - 3000)
            If Define_8510.JZDataBuf(0) < -300 Or Define_8510.JZDataBuf(0) > 300 Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Define_8510.JZDataBuf(0) = Cuint16(CShort(Define_8510.JZDataBuf(0)))
            ComCmd.WriteJZData = Mod_Enum_8510.Addr_Adjust_9000 + 40
        Catch ex As Exception
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Queues the PF_A entry from NumericUpDown29 as one signed word at Addr_Adjust_9000 + 25.
    ''' Button37 and Button36 do the same for NumericUpDown28 (+26) and NumericUpDown27 (+27).
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Define_8510.JZDataBuf = New Int64((1) - 1) {}
        ' The entry is rounded to the nearest integer with ties to even, so 2.5 becomes 2 and 3.5
        ' becomes 4. Unlike the sensor handlers, there is no Try block here.
        Define_8510.JZDataBuf(0) = System.Convert.ToInt64(Me.NumericUpDown29.Value)

        ' Limit is ±3000, which still fits CShort on the narrowing line.
        If Define_8510.JZDataBuf(0) < -3000 Or Define_8510.JZDataBuf(0) > 3000 Then
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        Define_8510.JZDataBuf(0) = Cuint16(CShort(Define_8510.JZDataBuf(0)))

        ComCmd.WriteJZData = Mod_Enum_8510.Addr_Adjust_9000 + 25
    End Sub

    ''' <summary>
    ''' Same as Button38 for the NumericUpDown28 entry, sent to offset 26.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Define_8510.JZDataBuf = New Int64((1) - 1) {}
        Define_8510.JZDataBuf(0) = System.Convert.ToInt64(Me.NumericUpDown28.Value)

        If Define_8510.JZDataBuf(0) < -3000 Or Define_8510.JZDataBuf(0) > 3000 Then
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        Define_8510.JZDataBuf(0) = Cuint16(CShort(Define_8510.JZDataBuf(0)))

        ComCmd.WriteJZData = Mod_Enum_8510.Addr_Adjust_9000 + 26
    End Sub

    ''' <summary>
    ''' Same as Button38 for the NumericUpDown27 entry, sent to offset 27.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Define_8510.JZDataBuf = New Int64((1) - 1) {}
        Define_8510.JZDataBuf(0) = System.Convert.ToInt64(Me.NumericUpDown27.Value)

        If Define_8510.JZDataBuf(0) < -3000 Or Define_8510.JZDataBuf(0) > 3000 Then
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        Define_8510.JZDataBuf(0) = Cuint16(CShort(Define_8510.JZDataBuf(0)))

        ComCmd.WriteJZData = Mod_Enum_8510.Addr_Adjust_9000 + 27
    End Sub

End Class
