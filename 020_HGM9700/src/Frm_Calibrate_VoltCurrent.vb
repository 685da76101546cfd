' Live-reading screen for calibrating the main and generator voltages, currents, DC voltages and
' sensors. On each Timer1 tick, raw words from RealTimeData go into RValue and coefficients from
' JZSJData go into RXishu, and both are shown as scaled text. Each button takes the operator's
' reference value, works out a new coefficient from the last reading and the current coefficient,
' and range-checks it. It then fills JZDataBuf and sets Common.ComCmd.WriteJZData to a target
' address. The buttons rely on RValue and RXishu from the most recent successful tick, and every
' handler refuses to start while WriteJZData is above zero.
Imports NorleNix


Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes RValue, RXishu and every label on each tick, so the button handlers always compute
    ''' from the latest values seen here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On any communication error the panel is disabled and the tick ends before any copying,
        ' so RValue, RXishu and the labels keep their last values until the link recovers.
        If Common.ComData_Err Or Common.Com_Err Then
            Panel1.Enabled = False
            Exit Sub
        Else
            Panel1.Enabled = True
        End If

        ' Each voltage is built from two RealTimeData words, with the higher index passed first.
        ' Slots 0 to 2 come from words 6 to 11, and slots 3 to 5 from words 0 to 5.
        RValue.MainVolt(0) = CU16toUInt32(RealTimeData(7), RealTimeData(6))
        RValue.MainVolt(1) = CU16toUInt32(RealTimeData(9), RealTimeData(8))
        RValue.MainVolt(2) = CU16toUInt32(RealTimeData(11), RealTimeData(10))
        RValue.MainVolt(3) = CU16toUInt32(RealTimeData(1), RealTimeData(0))
        RValue.MainVolt(4) = CU16toUInt32(RealTimeData(3), RealTimeData(2))
        RValue.MainVolt(5) = CU16toUInt32(RealTimeData(5), RealTimeData(4))

        ' Generator voltages follow the same pattern as the main ones: slots 0 to 2 from words 26
        ' to 31, and slots 3 to 5 from words 20 to 25.
        RValue.GenVolt(0) = CU16toUInt32(RealTimeData(27), RealTimeData(26))
        RValue.GenVolt(1) = CU16toUInt32(RealTimeData(29), RealTimeData(28))
        RValue.GenVolt(2) = CU16toUInt32(RealTimeData(31), RealTimeData(30))
        RValue.GenVolt(3) = CU16toUInt32(RealTimeData(21), RealTimeData(20))
        RValue.GenVolt(4) = CU16toUInt32(RealTimeData(23), RealTimeData(22))
        RValue.GenVolt(5) = CU16toUInt32(RealTimeData(25), RealTimeData(24))

        ' Currents, sensors and DC voltages are single words, copied without combining.
        RValue.Current(0) = RealTimeData(46)
        RValue.Current(1) = RealTimeData(47)
        RValue.Current(2) = RealTimeData(48)
        RValue.Current(3) = RealTimeData(49)

        ' Sensor readings are taken from every other word, 99 through 107.
        RValue.Sensor(0) = RealTimeData(99)
        RValue.Sensor(1) = RealTimeData(101)
        RValue.Sensor(2) = RealTimeData(103)
        RValue.Sensor(3) = RealTimeData(105)
        RValue.Sensor(4) = RealTimeData(107)

        RValue.DCvoltage(0) = RealTimeData(93)
        RValue.DCvoltage(1) = RealTimeData(94)

        ' The coefficient order matches the reading order: MainVolt slots 0 to 2 take JZSJData 7
        ' to 9, and slots 3 to 5 take JZSJData 1 to 3. The button formulas pair RXishu and RValue
        ' by slot, so the two mappings must change together.
        RXishu.MainVolt(0) = JZSJData(7)
        RXishu.MainVolt(1) = JZSJData(8)
        RXishu.MainVolt(2) = JZSJData(9)
        RXishu.MainVolt(3) = JZSJData(1)
        RXishu.MainVolt(4) = JZSJData(2)
        RXishu.MainVolt(5) = JZSJData(3)

        RXishu.GenVolt(0) = JZSJData(10)
        RXishu.GenVolt(1) = JZSJData(11)
        RXishu.GenVolt(2) = JZSJData(12)
        RXishu.GenVolt(3) = JZSJData(4)
        RXishu.GenVolt(4) = JZSJData(5)
        RXishu.GenVolt(5) = JZSJData(6)


        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        ' Current slot 3 takes its coefficient from JZSJData(31), which does not follow the 13 to
        ' 15 run of the other three currents.
        RXishu.Current(3) = JZSJData(31)

        RXishu.SensorR(0) = JZSJData(35)
        RXishu.SensorR(1) = JZSJData(36)
        RXishu.SensorR(2) = JZSJData(37)
        RXishu.SensorR(3) = JZSJData(38)
        RXishu.SensorR(4) = JZSJData(39)

        RXishu.SensorV(0) = JZSJData(41)
        RXishu.SensorV(1) = JZSJData(42)
        RXishu.SensorV(2) = JZSJData(43)
        RXishu.SensorV(3) = JZSJData(44)
        RXishu.SensorV(4) = JZSJData(45)

        RXishu.SensorC(0) = JZSJData(47)
        RXishu.SensorC(1) = JZSJData(48)
        RXishu.SensorC(2) = JZSJData(49)
        RXishu.SensorC(3) = JZSJData(50)
        RXishu.SensorC(4) = JZSJData(51)

        RXishu.DCvoltage(0) = JZSJData(17)
        RXishu.DCvoltage(1) = JZSJData(18)

        ' Raw voltage, current and DC values are tenths, so dividing by 10 gives one decimal; for
        ' example a raw 2305 shows as "230.5".
        Label2.Text = Format(RValue.MainVolt(0) / 10.0, "0.0")
        Label3.Text = Format(RValue.MainVolt(1) / 10.0, "0.0")
        Label5.Text = Format(RValue.MainVolt(2) / 10.0, "0.0")
        Label33.Text = Format(RValue.MainVolt(3) / 10.0, "0.0")
        Label35.Text = Format(RValue.MainVolt(4) / 10.0, "0.0")
        Label39.Text = Format(RValue.MainVolt(5) / 10.0, "0.0")

        Label11.Text = Format(RValue.GenVolt(0) / 10.0, "0.0")
        Label9.Text = Format(RValue.GenVolt(1) / 10.0, "0.0")
        Label7.Text = Format(RValue.GenVolt(2) / 10.0, "0.0")
        Label41.Text = Format(RValue.GenVolt(3) / 10.0, "0.0")
        Label43.Text = Format(RValue.GenVolt(4) / 10.0, "0.0")
        Label50.Text = Format(RValue.GenVolt(5) / 10.0, "0.0")


        Label17.Text = Format(RValue.Current(0) / 10.0, "0.0")
        Label15.Text = Format(RValue.Current(1) / 10.0, "0.0")
        Label13.Text = Format(RValue.Current(2) / 10.0, "0.0")
        Label63.Text = Format(RValue.Current(3) / 10.0, "0.0")

        Label29.Text = Format(RValue.DCvoltage(0) / 10.0, "0.0")
        Label37.Text = Format(RValue.DCvoltage(1) / 10.0, "0.0")


        ' The words &H7FFF and &HFFFF are checked before any scaling and shown as the fixed texts
        ' "+ + +" and "x x x" instead of a number.
        If (RValue.Sensor(0) = &H7FFF) Then
            Label47.Text = "+ + +"
        ElseIf (RValue.Sensor(0) = &HFFFF) Then
            Label47.Text = "x x x"
        Else
            Label47.Text = Format(RValue.Sensor(0) / 10.0, "#0.0")
        End If

        If (RValue.Sensor(1) = &H7FFF) Then
            Label21.Text = "+ + +"
        ElseIf (RValue.Sensor(1) = &HFFFF) Then
            Label21.Text = "x x x"
        ElseIf (BigConfig_Sensor.ConfigList(58).ModValue = 2) Then
            Label21.Text = Format(RValue.Sensor(1) / 100.0, "#0.00")
        ElseIf (BigConfig_Sensor.ConfigList(58).ModValue = 3) Then
            Label21.Text = Format(RValue.Sensor(1) / 1000.0, "#0.000")
        Else
            Label21.Text = Format(RValue.Sensor(1) / 10.0, "#0.0")
        End If

        If (RValue.Sensor(2) = &H7FFF) Then
            Label19.Text = "+ + +"
        ElseIf (RValue.Sensor(2) = &HFFFF) Then
            Label19.Text = "x x x"
        Else
            Label19.Text = Format(RValue.Sensor(2) / 10.0, "#0.0")
        End If

        If (RValue.Sensor(3) = &H7FFF) Then
            Label65.Text = "+ + +"
        ElseIf (RValue.Sensor(3) = &HFFFF) Then
            Label65.Text = "x x x"
        ElseIf (BigConfig_Sensor.ConfigList(160).ModValue = 2) Then
            Label65.Text = Format(RValue.Sensor(3) / 100.0, "#0.00")
        ElseIf (BigConfig_Sensor.ConfigList(160).ModValue = 3) Then
            Label65.Text = Format(RValue.Sensor(3) / 1000.0, "#0.000")
        Else
            Label65.Text = Format(RValue.Sensor(3) / 10.0, "#0.0")
        End If

        If (RValue.Sensor(4) = &H7FFF) Then
            Label68.Text = "+ + +"
        ElseIf (RValue.Sensor(4) = &HFFFF) Then
            Label68.Text = "x x x"
        Else
            Label68.Text = Format(RValue.Sensor(4) / 10.0, "#0.0")
        End If

        ' The radio button that matches the current ModValue of ConfigList(58) is painted red and
        ' the other two black. The default branch marks RadioButton3 for any value other than 2 or
        ' 3.
        If (BigConfig_Sensor.ConfigList(58).ModValue = 2) Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Red
            RadioButton5.ForeColor = Color.Black
        ElseIf (BigConfig_Sensor.ConfigList(58).ModValue = 3) Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Red
        Else
            RadioButton3.ForeColor = Color.Red
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Black
        End If

        ' Same highlighting for RadioButton7 to 9, driven by ConfigList(160).
        If (BigConfig_Sensor.ConfigList(160).ModValue = 2) Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Red
            RadioButton9.ForeColor = Color.Black
        ElseIf (BigConfig_Sensor.ConfigList(160).ModValue = 3) Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Red
        Else
            RadioButton7.ForeColor = Color.Red
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Black
        End If


    End Sub

    ''' <summary>
    ''' Calibrates main voltage slot 0 on its own, using the reference in NumericUpDown1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A nonzero WriteJZData means a request is still pending. Leaving here before the ReDim
        ' keeps the queued buffer from being replaced.
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ' ReDim without Preserve discards the old contents, leaving one slot for a
            ' single-channel write.
            ReDim JZDataBuf(0)
            ' The new coefficient is reference × 10 × old coefficient ÷ reading. The divisor
            ' |reading − 1| + 1 equals the reading when it is 1 or more and is 2 for a reading of
            ' 0, so it is never zero. Example: reference 230, coefficient 10000, reading 2300
            ' gives 230 × 10 × 10000 ÷ 2300 = 10000.
            JZDataBuf(0) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)

            ' Only results from 7000 to 13000 inclusive are accepted. On rejection WriteJZData is
            ' left untouched, so no write is requested even though the buffer holds the rejected
            ' value.
            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub

            End If

            ' WriteJZData is set only after the buffer is complete, because setting it is what
            ' makes the request.
            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 7

        Catch ex As Exception

            ' Any exception while computing or storing the value shows the same message as the
            ' range check and requests nothing.
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(0)
            ' Same as Button1 for main voltage slot 1, with target offset 8.
            JZDataBuf(0) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)

            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 8

        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(0)
            ' Same as Button1 for main voltage slot 2, with target offset 9.
            JZDataBuf(0) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 9

        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Writes all six main-voltage coefficients in one nine-slot request.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ' Layout: slots 0 to 2 hold MainVolt 3 to 5 (references from NumericUpDown16 to 18),
            ' slots 3 to 5 hold a fixed 65535, and slots 6 to 8 hold MainVolt 0 to 2
            ' (NumericUpDown1 to 3).
            ReDim JZDataBuf(8)
            JZDataBuf(0) = NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)

            JZDataBuf(1) = NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)

            JZDataBuf(2) = NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)

            ' These fixed slots are not included in the range check below.
            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535

            JZDataBuf(6) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)

            JZDataBuf(7) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)

            JZDataBuf(8) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)


            ' If any one of the six computed values falls outside 7000 to 13000, the whole write
            ' is refused, so a partial update never happens.
            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Or (JZDataBuf(1) < 7000) Or (JZDataBuf(1) > 13000) Or (JZDataBuf(2) < 7000) Or (JZDataBuf(2) > 13000)) _
            Or ((JZDataBuf(6) < 7000) Or (JZDataBuf(6) > 13000) Or (JZDataBuf(7) < 7000) Or (JZDataBuf(7) > 13000) Or (JZDataBuf(8) < 7000) Or (JZDataBuf(8) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If
            ' The target offset here is 1, not the 7 to 9 used by the single-slot writes.
            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 1

        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes 10000 into every computed slot, using the same nine-slot layout and target as
    ''' Button20. It has no Try block or range check because the values are constants.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        ReDim JZDataBuf(8)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 10000
        JZDataBuf(7) = 10000
        JZDataBuf(8) = 10000

        ' Since 10000 is the value every slot gets here, a later calibration starts from a
        ' coefficient of 10000.
        Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 1

    End Sub

    ''' <summary>
    ''' Calibrates generator voltage slot 0 from NumericUpDown6, using the same formula and 7000 to
    ''' 13000 check as Button1, with target offset 10.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)

            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 10

        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Generator voltage slot 1 from NumericUpDown5, with target offset 11.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)

            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 11

        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Generator voltage slot 2 from NumericUpDown4, with target offset 12. The up-down controls
    ''' run in reverse order to the slots.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)

            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000)) Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 12

        Catch ex As Exception

            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Generator version of Button20. It uses the same nine-slot layout with GenVolt values and
    ''' NumericUpDown21 to 23, then 6, 5 and 4.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If (Common.ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try


            ReDim JZDataBuf(8)
            ' Slots 0 to 2 pair GenVolt 3 to 5 with NumericUpDown21 to 23, matching how the timer
            ' filled those slots from RealTimeData 20 to 25.
            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)

            JZDataBuf(1) = NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)

            JZDataBuf(2) = NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)

            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535

            JZDataBuf(6) = NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)

            JZDataBuf(7) = NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)

            JZDataBuf(8) = NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)

            If ((JZDataBuf(0) < 7000) Or (JZDataBuf(0) > 13000) Or (JZDataBuf(1) < 7000) Or (JZDataBuf(1) > 13000) Or (JZDataBuf(2) < 7000) Or (JZDataBuf(2) > 13000)) _
            Or ((JZDataBuf(6) < 7000) Or (JZDataBuf(6) > 13000) Or (JZDataBuf(7) < 7000) Or (JZDataBuf(7) > 13000) Or (JZDataBuf(8) < 7000) Or (JZDataBuf(8) > 13000)) Then

                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ' The target offset for the generator group is 4, separate from the 1 used by the
            ' main-voltage group.
            Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 4

        Catch ex As Exception

            ' As in the other handlers, any exception ends the handler without requesting a write.
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End Try

    End Sub

End Class
