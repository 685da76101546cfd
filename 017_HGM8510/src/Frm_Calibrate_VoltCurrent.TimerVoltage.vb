' Runs a calibration screen for mains and generator voltages, currents, sensors and DC voltages.
' On each tick, Timer1_Tick sets ComCmd.ReadJZData, copies the shared RealTimeData words into
' RValue and the JZSJData coefficients into RXishu, and refreshes the labels. The voltage buttons
' take the true value the operator enters, compute a new coefficient from RXishu and the last
' RValue reading, stage it in JZDataBuf, and then set ComCmd.WriteJZData to a start address. A
' tick must run before any button so that RValue and RXishu hold device data, and no button stages
' anything while WriteJZData is still nonzero.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Set on every tick so that a read of the coefficient block keeps being requested while
        ' the form runs.
        ComCmd.ReadJZData = True

        ' On a communication or data error the panel is disabled and nothing below runs, so every
        ' label keeps its last value.
        If ComData_Err Or Com_Err Then
            Panel1.Enabled = False
            Exit Sub
        Else
            Panel1.Enabled = True
        End If

        ' Each 32-bit reading is built from two words, passing the higher index first. Channels
        ' 0-2 come from words 6-11 and channels 3-5 from words 0-5, so array order is not word
        ' order.
        RValue.MainVolt(0) = CU16toUInt32(RealTimeData(7), RealTimeData(6))
        RValue.MainVolt(1) = CU16toUInt32(RealTimeData(9), RealTimeData(8))
        RValue.MainVolt(2) = CU16toUInt32(RealTimeData(11), RealTimeData(10))
        RValue.MainVolt(3) = CU16toUInt32(RealTimeData(1), RealTimeData(0))
        RValue.MainVolt(4) = CU16toUInt32(RealTimeData(3), RealTimeData(2))
        RValue.MainVolt(5) = CU16toUInt32(RealTimeData(5), RealTimeData(4))

        ' Same pairing as the mains voltages: channels 0-2 from words 26-31 and channels 3-5 from
        ' words 20-25.
        RValue.GenVolt(0) = CU16toUInt32(RealTimeData(27), RealTimeData(26))
        RValue.GenVolt(1) = CU16toUInt32(RealTimeData(29), RealTimeData(28))
        RValue.GenVolt(2) = CU16toUInt32(RealTimeData(31), RealTimeData(30))
        RValue.GenVolt(3) = CU16toUInt32(RealTimeData(21), RealTimeData(20))
        RValue.GenVolt(4) = CU16toUInt32(RealTimeData(23), RealTimeData(22))
        RValue.GenVolt(5) = CU16toUInt32(RealTimeData(25), RealTimeData(24))

        RValue.Current(0) = RealTimeData(46)
        RValue.Current(1) = RealTimeData(47)
        RValue.Current(2) = RealTimeData(48)
        RValue.Current(3) = RealTimeData(49)

        ' Only the odd words from 99 to 109 are taken, one per sensor.
        RValue.Sensor(0) = RealTimeData(99)
        RValue.Sensor(1) = RealTimeData(101)
        RValue.Sensor(2) = RealTimeData(103)
        RValue.Sensor(3) = RealTimeData(105)
        RValue.Sensor(4) = RealTimeData(107)
        RValue.Sensor(5) = RealTimeData(109)

        RValue.DCvoltage(0) = RealTimeData(93)
        RValue.DCvoltage(1) = RealTimeData(94)

        ' Entries 3-5 read the same words 78-80 as entries 0-2, so both halves always hold equal
        ' values.
        RValue.GenYin(0) = RealTimeData(78)
        RValue.GenYin(1) = RealTimeData(79)
        RValue.GenYin(2) = RealTimeData(80)
        RValue.GenYin(3) = RealTimeData(78)
        RValue.GenYin(4) = RealTimeData(79)
        RValue.GenYin(5) = RealTimeData(80)

        ' Each JZSJData index here equals the offset from Addr_Adjust_9000 that the matching
        ' button writes to: 7-9 for mains channels 0-2 and 1-3 for channels 3-5.
        RXishu.MainVolt(0) = JZSJData(7)
        RXishu.MainVolt(1) = JZSJData(8)
        RXishu.MainVolt(2) = JZSJData(9)
        RXishu.MainVolt(3) = JZSJData(1)
        RXishu.MainVolt(4) = JZSJData(2)
        RXishu.MainVolt(5) = JZSJData(3)

        ' Indices 10-12 match the offsets written by Button6, Button5 and Button4. Indices 4-6 are
        ' the slots that Button20 and Button28 fill with 65535.
        RXishu.GenVolt(0) = JZSJData(10)
        RXishu.GenVolt(1) = JZSJData(11)
        RXishu.GenVolt(2) = JZSJData(12)
        RXishu.GenVolt(3) = JZSJData(4)
        RXishu.GenVolt(4) = JZSJData(5)
        RXishu.GenVolt(5) = JZSJData(6)

        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(31)

        ' Six resistance coefficients are read, but only five voltage and five current ones
        ' (indices 41-45 and 47-51).
        RXishu.SensorR(0) = JZSJData(35)
        RXishu.SensorR(1) = JZSJData(36)
        RXishu.SensorR(2) = JZSJData(37)
        RXishu.SensorR(3) = JZSJData(38)
        RXishu.SensorR(4) = JZSJData(39)
        RXishu.SensorR(5) = JZSJData(40)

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

        RXishu.GenYin(0) = JZSJData(25)
        RXishu.GenYin(1) = JZSJData(26)
        RXishu.GenYin(2) = JZSJData(27)
        RXishu.GenYin(3) = JZSJData(28)
        RXishu.GenYin(4) = JZSJData(29)
        RXishu.GenYin(5) = JZSJData(30)

        ' Readings arrive in tenths, so a raw 2305 is shown as "230.5".
        Label2.Text = Format(RValue.MainVolt(0) / 10, "0.0")
        Label3.Text = Format(RValue.MainVolt(1) / 10, "0.0")
        Label5.Text = Format(RValue.MainVolt(2) / 10, "0.0")
        Label33.Text = Format(RValue.MainVolt(3) / 10, "0.0")
        Label35.Text = Format(RValue.MainVolt(4) / 10, "0.0")
        Label39.Text = Format(RValue.MainVolt(5) / 10, "0.0")

        Label11.Text = Format(RValue.GenVolt(0) / 10, "0.0")
        Label9.Text = Format(RValue.GenVolt(1) / 10, "0.0")
        Label7.Text = Format(RValue.GenVolt(2) / 10, "0.0")
        Label41.Text = Format(RValue.GenVolt(3) / 10, "0.0")
        Label43.Text = Format(RValue.GenVolt(4) / 10, "0.0")
        Label50.Text = Format(RValue.GenVolt(5) / 10, "0.0")

        Label17.Text = Format(RValue.Current(0) / 10, "0.0")
        Label15.Text = Format(RValue.Current(1) / 10, "0.0")
        Label13.Text = Format(RValue.Current(2) / 10, "0.0")
        Label63.Text = Format(RValue.Current(3) / 10, "0.0")

        Label29.Text = Format(RValue.DCvoltage(0) / 10, "0.0")
        Label37.Text = Format(RValue.DCvoltage(1) / 10, "0.0")


        ' The two sentinel values are checked before any scaling, so they never appear as numbers.
        ' The "#0.0" format keeps a leading zero, so a raw 5 shows as "0.5".
        If RValue.Sensor(0) = 32767 Then
            Label47.Text = "+ + +"
        ElseIf RValue.Sensor(0) = 65535 Then
            Label47.Text = "x x x"
        Else
            Label47.Text = Format(RValue.Sensor(0) / 10, "#0.0")

        End If


        If RValue.Sensor(1) = 32767 Then
            Label21.Text = "+ + +"
        ElseIf RValue.Sensor(1) = 65535 Then
            Label21.Text = "x x x"
        Else
            Label21.Text = Format(RValue.Sensor(1) / 10, "#0.0")
        End If

        ' Sensor 2's scale follows ConfigList(107).ModValue: for 2 or 3 the reading is in
        ' thousandths (raw 1234 shows "1.234"); any other mode uses tenths. The same entry sets
        ' the radio-button colours below.
        If RValue.Sensor(2) = 32767 Then
            Label19.Text = "+ + +"
        ElseIf RValue.Sensor(2) = 65535 Then
            Label19.Text = "x x x"
        ElseIf BigConfig_Sensor.ConfigList(107).ModValue = 2 Then
            Label19.Text = Format(RValue.Sensor(2) / 1000, "#0.000")
        ElseIf BigConfig_Sensor.ConfigList(107).ModValue = 3 Then
            Label19.Text = Format(RValue.Sensor(2) / 1000, "#0.000")
        Else
            Label19.Text = Format(RValue.Sensor(2) / 10, "#0.0")
        End If

        ' Same rule as sensor 2, but driven by ConfigList(160).
        If RValue.Sensor(3) = 32767 Then
            Label65.Text = "+ + +"
        ElseIf RValue.Sensor(3) = 65535 Then
            Label65.Text = "x x x"
        ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
            Label65.Text = Format(RValue.Sensor(3) / 1000, "#0.000")
        ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
            Label65.Text = Format(RValue.Sensor(3) / 1000, "#0.000")
        Else
            Label65.Text = Format(RValue.Sensor(3) / 10, "#0.0")
        End If

        If RValue.Sensor(4) = 32767 Then
            Label68.Text = "+ + +"
        ElseIf RValue.Sensor(4) = 65535 Then
            Label68.Text = "x x x"
        Else
            Label68.Text = Format(RValue.Sensor(4) / 10, "#0.0")
        End If

        If RValue.Sensor(5) = 32767 Then
            Label24.Text = "+ + +"
        ElseIf RValue.Sensor(5) = 65535 Then
            Label24.Text = "x x x"
        Else
            Label24.Text = Format(RValue.Sensor(5) / 10, "#0.0")
        End If


        ' Red marks the active mode of the input set by entry 107: 2 is current, 3 is resistance,
        ' and every other value falls back to voltage.
        If BigConfig_Sensor.ConfigList(107).ModValue = 2 Then '电流
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Red
            RadioButton5.ForeColor = Color.Black
        ElseIf BigConfig_Sensor.ConfigList(107).ModValue = 3 Then '电阻
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Red
        Else '电压
            RadioButton3.ForeColor = Color.Red
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Black
        End If

        ' Same colouring for the second configurable input, using entry 160 and RadioButton7-9.
        If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Red
            RadioButton9.ForeColor = Color.Black
        ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Red
        Else
            RadioButton7.ForeColor = Color.Red
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Black
        End If


        ' These labels pass the raw words through Cint16 before scaling to thousandths.
        ' RValue.GenYin keeps the unconverted words. The second three labels repeat the first
        ' three.
        Label46.Text = Format(Cint16(RealTimeData(78)) / 1000, "0.000")
        Label45.Text = Format(Cint16(RealTimeData(79)) / 1000, "0.000")
        Label28.Text = Format(Cint16(RealTimeData(80)) / 1000, "0.000")
        Label52.Text = Format(Cint16(RealTimeData(78)) / 1000, "0.000")
        Label26.Text = Format(Cint16(RealTimeData(79)) / 1000, "0.000")
        Label31.Text = Format(Cint16(RealTimeData(80)) / 1000, "0.000")


        ' The radio buttons choose between a word scaled to thousandths and a raw word shown
        ' unscaled. If none of the three buttons is checked, the label keeps its previous text.
        If RadioButton6.Checked Or RadioButton15.Checked Then
            Label76.Text = Format(Cint16(RealTimeData(391)) / 1000, "0.000")
        ElseIf RadioButton2.Checked Then
            Label76.Text = RealTimeData(393)
        End If

        If RadioButton10.Checked Or RadioButton16.Checked Then
            Label75.Text = Format(Cint16(RealTimeData(392)) / 1000, "0.000")
        ElseIf RadioButton1.Checked Then
            Label75.Text = RealTimeData(394)
        End If

        ' Here the scaled value comes from word 399 and the raw value from word 395; the next
        ' block pairs 400 with 396.
        If RadioButton12.Checked Or RadioButton17.Checked Then
            Label74.Text = Format(Cint16(RealTimeData(399)) / 1000, "0.000")
        ElseIf RadioButton11.Checked Then
            Label74.Text = RealTimeData(395)
        End If

        If RadioButton14.Checked Or RadioButton18.Checked Then
            Label73.Text = Format(Cint16(RealTimeData(400)) / 1000, "0.000")
        ElseIf RadioButton13.Checked Then
            Label73.Text = RealTimeData(396)
        End If


    End Sub


    '//   市电
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A nonzero WriteJZData means a staged write is still pending, so the click is ignored and
        ' the buffer is not overwritten.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try

            ' A single-element buffer: the address set below decides which coefficient this value
            ' replaces.
            ReDim JZDataBuf(0)


            ' New coefficient = target × 10 × old coefficient ÷ reading. The Abs(x − 1) + 1
            ' denominator equals the reading when it is at least 1, and becomes 2 for a reading of
            ' 0, so it is never zero. Example: target 230.0, coefficient 10000, reading 2290 gives
            ' 23000000 / 2290 ≈ 10043.7.
            JZDataBuf(0) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)

            ' Only results from 7000 to 13000 are accepted, which is within 30% of the 10000 that
            ' Button28 writes. Anything outside aborts before WriteJZData is set.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offset 7 matches JZSJData(7), the index this coefficient was read from.
            ComCmd.WriteJZData = Addr_Adjust_9000 + 7


        Catch ex As Exception

            ' Any exception from the calculation or the assignment is reported with the same
            ' message as an out-of-range result, and nothing is staged.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try

            ReDim JZDataBuf(0)

            ' Same calculation as Button1, for channel 1, whose coefficient came from JZSJData(8).
            JZDataBuf(0) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_Adjust_9000 + 8

        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try

            ReDim JZDataBuf(0)


            ' Same calculation for channel 2, whose coefficient came from JZSJData(9).
            JZDataBuf(0) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_Adjust_9000 + 9

        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try

            ' Nine words are written starting at offset 1, covering JZSJData indices 1 to 9 in
            ' order.
            ReDim JZDataBuf(8)
            ' 市电L2 L3
            JZDataBuf(0) = NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            ' Slots 3-5 sit at the indices Timer1_Tick reads into RXishu.GenVolt(3..5). They get
            ' 65535 instead of a computed coefficient.
            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535
            ' Slots 6-8 repeat the single-channel calculations of Button1, Button2 and Button3.
            JZDataBuf(6) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            ' All six computed coefficients must pass the range check, and a single failure
            ' cancels the whole write.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Or JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 _
                    Or JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 Or JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000 _
                    Or JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000 Or JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then '//误差太大，报错

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub

            End If
            ' Offset 1 is the start of the nine-word block, so all six mains coefficients are
            ' staged in one write.
            ComCmd.WriteJZData = Addr_Adjust_9000 + 1

        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(8)
        ' Writes 10000 to all six mains coefficients, using the same nine-word layout and 65535
        ' slots as Button20. No range check is needed because the values are fixed.
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 10000
        JZDataBuf(7) = 10000
        JZDataBuf(8) = 10000

        ComCmd.WriteJZData = Addr_Adjust_9000 + 1


    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)


            ' Same formula as the mains buttons, applied to generator channel 0. Its coefficient
            ' came from JZSJData(10), the offset used below.
            JZDataBuf(0) = NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_Adjust_9000 + 10


        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)


            JZDataBuf(0) = NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offset 11 matches JZSJData(11), where RXishu.GenVolt(1) was read.
            ComCmd.WriteJZData = Addr_Adjust_9000 + 11


        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)


            JZDataBuf(0) = NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offset 12 matches JZSJData(12), where RXishu.GenVolt(2) was read.
            ComCmd.WriteJZData = Addr_Adjust_9000 + 12


        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub

        End Try
    End Sub

End Class
