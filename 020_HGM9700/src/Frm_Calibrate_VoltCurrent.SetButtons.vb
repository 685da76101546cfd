' Turns operator readings into calibration words and queues them for the polling cycle. Each
' handler computes one or more words and checks every one against a band. It then fills JZDataBuf
' and only after that sets ComCmd.WriteJZData to Addr_Adjust_9000 plus the offset of the first
' word; JZDataBuf(i) is meant for that offset plus i. Words of 65535 (&HFFFF) are skipped when
' written, so one request can span a range and change only some words in it. Gain words are the
' reading times 10 (or 1000 for 4-20mA and 0-5V sensor inputs) times an RXishu factor over the
' matching RValue reading, accepted from 7000 to 13000, while resistive sensor offsets are
' accepted from -300 to 300.
Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' The Set, Set All and Default buttons of the calibration screen that its own files leave without
''' a handler: each fills JZDataBuf and then names the first calibration word to write in
''' ComCmd.WriteJZData, as the other buttons do (the sibling HGM8510's screen has the same layout).
''' </summary>
Partial Public Class Frm_Calibrate_VoltCurrent

    Private Sub Button29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' WriteJZData above 0 means an earlier request is still set; every handler but
        ' Button43_Click returns here, so a buffer already queued is left as it is.
        If ComCmd.WriteJZData > 0 Then Return
        ' Nine words go to offsets 4 to 12: the 10000 defaults land on 4-6 and 10-12, while the
        ' three 65535 entries leave 7-9 unchanged.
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

        ComCmd.WriteJZData = 4 + Addr_Adjust_9000
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            ' Dividing by Abs(R - 1) + 1 is the same as dividing by R for any reading of 1 or
            ' more, and keeps the divisor at least 1 when the reading is 0 (which gives 2).
            ' Example: reading 50, factor 10000, RValue 501 gives 50*10*10000/501 ≈ 9980.04,
            ' stored in the Long as 9980.
            JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)
            ' A word outside 7000-13000 is refused and WriteJZData keeps its value, so nothing is
            ' queued; a result too large for a Long throws, and the Catch shows the same message.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offset 13 is the first of the 13-15 group that Button22 and Button30 write together.
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 14 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 15 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub


    ''' <summary>
    ''' Offset 31 is the last word of the span Button22 and Button30 write.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button43.Click
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This check sits outside the Try: if the formula throws, JZDataBuf(0) keeps the 0 that
        ' ReDim gave it, fails the 7000 bound, and no request is set.
        If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ComCmd.WriteJZData = 31 + Addr_Adjust_9000
    End Sub


    Private Sub Button22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ' Nineteen words cover offsets 13 to 31. Entries for 13, 14, 15 and 31 use the same
            ' formulas as Button9, Button8, Button7 and Button43, and 16-30 are 65535, so those
            ' words stay as they are.
            ReDim JZDataBuf(18)
            JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)
            JZDataBuf(1) = NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1)
            JZDataBuf(2) = NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1)
            For i As Integer = 3 To 17
                JZDataBuf(i) = 65535
            Next
            ' Index 18 maps to offset 13 + 18 = 31.
            JZDataBuf(18) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1)

            ' One word out of band refuses the whole request, so no partial set is queued.
            If ((JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000) Or (JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000) Or (JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000) Or (JZDataBuf(18) < 7000 Or JZDataBuf(18) > 13000)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Defaults for the same four words as Button22 (offsets 13-15 and 31), 10000 in each, with the
    ''' words between left unchanged.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button30.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(18)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        For i As Integer = 3 To 17
            JZDataBuf(i) = 65535
        Next

        JZDataBuf(18) = 10000

        ComCmd.WriteJZData = 13 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Offset 17 is the first DC voltage word, where Button24 and Button32 also start.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Offset 18 is the second DC voltage word.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 18 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub


    ''' <summary>
    ''' Two words at offsets 17 and 18, the pair Button15 and Button19 write one at a time; either
    ''' one out of band refuses both.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button24.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(1)
            JZDataBuf(0) = NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1)
            JZDataBuf(1) = NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1)
            If (JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000) Or (JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default 10000 to offsets 17 and 18.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button32.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub

    Private Sub Button26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            ' Resistive offset: the reading times 10 times (3000 + Cint16 of the RXishu.SensorR
            ' value) over RValue.Sensor, less 3000. If Cint16 gives 0 and RValue.Sensor(0) is
            ' 1000, a reading of 101 gives 101*10*3000/1000 - 3000 = 30.
            JZDataBuf(0) = NumericUpDown20.Value * 10 * (3000 + Cint16(RXishu.SensorR(0))) / RValue.Sensor(0) - 3000
            ' The offset can be negative, so its band is -300 to 300 around 0 rather than the gain
            ' band.
            If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' CShort narrows the checked offset to 16 bits, so a value such as -25 reaches Cuint16
            ' as a Short; the Long buffer then holds what Cuint16 returns.
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' The pressure sensor (index 1): its type in Sensor entry 58 (set by Button51) chooses the
    ''' 4-20mA factor at 48, the 0-5V factor at 42 or the resistive offset at 36.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then
                ' The 4-20mA and 0-5V factors scale the reading by 1000 rather than 10, then use
                ' the same 7000-13000 gain band.
                JZDataBuf(0) = NumericUpDown11.Value * 1000 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 48 + Addr_Adjust_9000
            ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
                JZDataBuf(0) = NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 42 + Addr_Adjust_9000
            Else
                ' Any other value of entry 58 takes the resistive offset formula.
                JZDataBuf(0) = NumericUpDown11.Value * 10 * (3000 + Cint16(RXishu.SensorR(1))) / RValue.Sensor(1) - 3000
                If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
                ComCmd.WriteJZData = 36 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>The level sensor (index 2): resistive only, offset at 37.</summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown10.Value * 10 * (3000 + Cint16(RXishu.SensorR(2))) / RValue.Sensor(2) - 3000
            If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ComCmd.WriteJZData = 37 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Sensor 3 keeps its type in Sensor entry 160: 2 writes offset 50, 3 writes 44, and any other
    ''' value writes the resistive offset at 38.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button44.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
                ' Convert.ToInt64 rounds to the nearest whole number (halves to even) and throws
                ' on overflow, which the Catch turns into the refusal message.
                JZDataBuf(0) = Convert.ToInt64(NumericUpDown13.Value * 1000 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                ComCmd.WriteJZData = 50 + Addr_Adjust_9000
            ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                JZDataBuf(0) = Convert.ToInt64(NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                ComCmd.WriteJZData = 44 + Addr_Adjust_9000
            Else
                JZDataBuf(0) = Convert.ToInt64((NumericUpDown13.Value * 10 * (3000 + Cint16(RXishu.SensorR(3))) / RValue.Sensor(3)) - 3000)
                If JZDataBuf(0) < (-300) Or JZDataBuf(0) > 300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
                ComCmd.WriteJZData = 38 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Sensor 4 is handled as resistive only, its offset at 39, just after sensor 3's 38.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button45.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown14.Value * 10 * (3000 + Cint16(RXishu.SensorR(4))) / RValue.Sensor(4)) - 3000)
            If JZDataBuf(0) < (-300) Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ComCmd.WriteJZData = 39 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Gain from MainVolt index 3, written alone at offset 1.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub
End Class
