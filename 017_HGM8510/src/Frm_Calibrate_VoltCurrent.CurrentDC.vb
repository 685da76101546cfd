' Turns reference readings typed in by the operator into calibration words for generator voltage,
' current, DC voltage and sensor channels, and queues them for writing. Each handler returns at
' once while ComCmd.WriteJZData is above zero. Otherwise it fills the shared JZDataBuf array and
' range-checks the result. Only after that does it set WriteJZData to a start offset plus
' Addr_Adjust_9000, which picks the target and blocks further clicks while it stays above zero.
' Multi-value handlers lay out the buffer so that start offset plus index equals the offset each
' single-channel button uses.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes all six generator voltage ratios as one block from offset 4. Indices 0–2 take
    ''' GenVolt(3)–(5) and land at offsets 4–6. Indices 6–8 take GenVolt(0)–(2) and land at offsets
    ''' 10–12.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' A nonzero value means a write is already queued, and refilling JZDataBuf now would
        ' change data that is still pending.
        If ComCmd.WriteJZData > 0 Then Return
        Try
            'WriteAccurayValue
            ReDim JZDataBuf(8)
            ' The ratio is entered value × 10 × stored coefficient ÷ (|reading − 1| + 1). That
            ' divisor is never below 1 and equals the reading when the reading is at least 1.
            ' Example: 230 entered, coefficient 10000, reading 2300 gives 230 × 10 × 10000 ÷ 2300
            ' = 10000.
            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)
            ' Offsets 7–9 sit inside the block but get 65535 rather than a computed ratio.
            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535
            JZDataBuf(6) = NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)
            ' If any of the six ratios falls outside 7000–13000, the whole block is rejected and
            ' nothing is queued. The reset buttons write 10000 to every ratio slot.
            If ((JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000) Or (JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000) Or (JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000) Or (JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000)) Or (JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000) Or JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' This assignment comes last, so the pending flag is set only once the buffer is
            ' complete and checked.
            ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            ' A failure while computing shows the same message as an out-of-range ratio, and
            ' WriteJZData stays unset.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Resets the same six slots to 10000, with the same 65535 gaps and the same start offset as
    ''' Button21. No range check is done.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button29.Click
        If ComCmd.WriteJZData > 0 Then Return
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

    ''' <summary>
    ''' Single current channel 0. The one-element buffer goes to offset 13 only.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Current channel 1, same formula as Button9, written to offset 14.
    ''' </summary>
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

    ''' <summary>
    ''' Current channel 2, written to offset 15.
    ''' </summary>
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
    ''' Current channel 3, written to offset 31.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button43.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0)
        ' Only the calculation is inside Try. After an exception its message is shown, and the
        ' range check below still runs on the buffer.
        Try
            JZDataBuf(0) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' 31 equals 13 + 18, the same slot that Button22 fills from index 18.
        ComCmd.WriteJZData = 31 + Addr_Adjust_9000
    End Sub


    ''' <summary>
    ''' Writes four current ratios as one 19-value block starting at 13. Indices 0–2 reach offsets
    ''' 13–15, like Button9/8/7. Index 18 reaches 31, like Button43.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(18)
            JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)
            JZDataBuf(1) = NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1)
            JZDataBuf(2) = NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1)
            ' Offsets 16–30 lie between the used channels and get 65535 rather than a ratio.
            For i As Integer = 3 To 17
                JZDataBuf(i) = 65535
            Next
            JZDataBuf(18) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1)

            ' A single bad channel rejects all four, so a partial block is never queued.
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
    ''' Resets the four current ratios to 10000, using Button22's layout and gaps, with no check.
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
    ''' DC voltage channel 0, written to offset 17.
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
    ''' DC voltage channel 1, written to offset 18.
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
    ''' Writes both DC voltage ratios as a two-value block from 17, matching Button15 and Button19.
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
    ''' Resets both DC voltage ratios to 10000 at offsets 17–18, with no check.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button32.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Sensor 0 stores a signed offset, not a ratio, at offset 35.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            ' The stored offset is added to 3000, scaled by entered value × 10 ÷ reading, and 3000
            ' is taken away again. The accepted band is therefore ±300 around zero, which is ±10%.
            ' Example: 30 entered, stored offset 0, reading 290 gives 300 × 3000 ÷ 290 − 3000 ≈
            ' 103.4.
            JZDataBuf(0) = NumericUpDown20.Value * 10 * (3000 + Cint16(RXishu.SensorR(0))) / RValue.Sensor(0) - 3000
            If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' CShort rounds to a 16-bit signed integer (103.4 becomes 103). The ±300 check above
            ' keeps the value well inside Short range.
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Sensor 1, same offset formula as Button26, written to offset 36.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown11.Value * 10 * (3000 + Cint16(RXishu.SensorR(1))) / RValue.Sensor(1) - 3000
            If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ComCmd.WriteJZData = 36 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            ' ConfigList(107).ModValue picks how sensor 2 is calibrated. A value of 2 writes a
            ' ratio from SensorC to offset 49. A value of 3 writes a ratio from SensorV to offset
            ' 43. Any other value writes the resistance offset to offset 37. All three branches
            ' read RValue.Sensor(2).
            If BigConfig_Sensor.ConfigList(107).ModValue = 2 Then
                ' The scale is 1000 rather than 10, so the entered value has a finer unit than in
                ' the voltage ratios. The result still has to land in 7000–13000.
                JZDataBuf(0) = NumericUpDown10.Value * 1000 * RXishu.SensorC(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 49 + Addr_Adjust_9000
            ElseIf BigConfig_Sensor.ConfigList(107).ModValue = 3 Then
                JZDataBuf(0) = NumericUpDown10.Value * 1000 * RXishu.SensorV(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 43 + Addr_Adjust_9000
            Else

                ' Falls back to the same signed-offset formula and ±300 band as sensors 0 and 1.
                JZDataBuf(0) = NumericUpDown10.Value * 10 * (3000 + Cint16(RXishu.SensorR(2))) / RValue.Sensor(2) - 3000
                If JZDataBuf(0) < -300 Or JZDataBuf(0) > 300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
                ComCmd.WriteJZData = 37 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub


End Class
