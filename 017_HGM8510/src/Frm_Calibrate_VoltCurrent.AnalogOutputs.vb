' Event handlers for the analog output part of the calibration form. Each one checks an operator
' entry, stages it for a write, or resets a value. Every write handler first returns if
' ComCmd.WriteJZData is nonzero. Otherwise it resizes the shared JZDataBuf, fills it, and only
' then sets WriteJZData to a register offset plus Addr_Adjust_9000. The buffer is therefore
' complete before the flag changes and is left alone while the flag is nonzero. Four channels each
' pair a calibrate button and a reset button with three radio buttons, whose click handlers
' reshape that channel's NumericUpDown range.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups coefficient arrays by quantity as UInt16 values; Uab is a single value rather than an
    ''' array.
    ''' </summary>
    Structure ReadXishu
        Public MainVolt() As UInt16
        Public GenVolt() As UInt16
        Public Current() As UInt16
        Public SensorV() As UInt16
        Public SensorR() As UInt16
        Public SensorC() As UInt16
        Public DCvoltage() As UInt16
        Public Uab As UInt16
        Public GenYin() As UInt16
    End Structure

    ''' <summary>
    ''' Matches ReadXishu's shape for readings, but MainVolt, GenVolt and GenYin widen to UInt32,
    ''' and one Sensor array stands in for the three sensor arrays.
    ''' </summary>
    Structure ReadValue
        Public MainVolt() As UInt32
        Public GenVolt() As UInt32
        Public Current() As UInt16
        Public Sensor() As UInt16
        Public DCvoltage() As UInt16
        Public Uab As UInt16
        Public GenYin() As UInt32
    End Structure

    ''' <summary>
    ''' Writes one signed value from NumericUpDown30 to offset 28. The value must lie within
    ''' -3000..3000 before it is converted.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ' A nonzero flag means an earlier write is still staged; returning here keeps that buffer
        ' from being overwritten.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown30.Value
        ' The range is checked on the raw entry before Cuint16 runs, so the limits apply to the
        ' signed value the operator typed.
        If JZDataBuf(0) < -3000 Or JZDataBuf(0) > 3000 Then
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If

        JZDataBuf(0) = Cuint16(JZDataBuf(0))
        ' The flag is set last, after JZDataBuf holds its final content.
        ComCmd.WriteJZData = 28 + Addr_Adjust_9000

    End Sub

    ''' <summary>
    ''' Same pattern as Button39_Click, but it takes NumericUpDown26 and targets offset 29.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown26.Value
        If JZDataBuf(0) < -3000 Or JZDataBuf(0) > 3000 Then
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        JZDataBuf(0) = Cuint16(JZDataBuf(0))
        ComCmd.WriteJZData = 29 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Same pattern as Button39_Click, but it takes NumericUpDown25 and targets offset 30.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown25.Value
        If JZDataBuf(0) < -3000 Or JZDataBuf(0) > 3000 Then
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If

        JZDataBuf(0) = Cuint16(JZDataBuf(0))
        ComCmd.WriteJZData = 30 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Stages a six-element block of zeros at offset 25, clearing the same block that
    ''' Button31_Click writes.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(5)
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = 0
        ComCmd.WriteJZData = 25 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Stages six entries as one block starting at offset 25. Offset 25 plus indexes 3, 4 and 5
    ''' gives 28, 29 and 30, the offsets Button39, Button35 and Button34 use for NumericUpDown30, 26
    ''' and 25. Unlike those handlers, this one does not check the -3000..3000 range.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(5)
        JZDataBuf(0) = Cuint16(NumericUpDown29.Value)
        JZDataBuf(1) = Cuint16(NumericUpDown28.Value)
        JZDataBuf(2) = Cuint16(NumericUpDown27.Value)
        JZDataBuf(3) = Cuint16(NumericUpDown30.Value)
        JZDataBuf(4) = Cuint16(NumericUpDown26.Value)
        JZDataBuf(5) = Cuint16(NumericUpDown25.Value)
        ComCmd.WriteJZData = 25 + Addr_Adjust_9000
    End Sub

    Private Sub NumericUpDown27_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown27.ValueChanged

    End Sub

    ''' <summary>
    ''' Channel tied to NumericUpDown40 and RealTimeData(391). RadioButton6 and RadioButton15 give
    ''' ratio modes that rescale the coefficient already held in JZSJData. RadioButton2 writes the
    ''' entry directly. If none is checked, nothing is staged.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton6.Checked Then
                ' New coefficient = reading / (setpoint × 1000) × current coefficient. Example:
                ' reading 10200, setpoint 10.000, coefficient 10000 gives 10200 / 10000 × 10000 =
                ' 10200, which is accepted. A reading of 15000 gives 15000, which is rejected.
                JZDataBuf(0) = (Cuint16(CUInt(RealTimeData(391))) / (NumericUpDown40.Value * 1000)) * JZSJData(57)
                ' Results outside 7000..13000 are refused. This keeps any single step within about
                ' ±30% of 10000, the value the reset button stores.
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 57 + Addr_Adjust_9000
            ElseIf RadioButton15.Checked Then
                ' Signed variant: the reading goes through Cint16 instead of the unsigned
                ' conversion, and the current coefficient comes from JZSJData(65).
                JZDataBuf(0) = (Cint16(RealTimeData(391)) / (NumericUpDown40.Value * 1000)) * JZSJData(65)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 65 + Addr_Adjust_9000
            ElseIf RadioButton2.Checked Then
                ' In direct mode the entry is written as is, limited to -1000..1000, the same
                ' range RadioButton2_Click gives the control.
                JZDataBuf(0) = NumericUpDown40.Value
                If JZDataBuf(0) < -1000 Or JZDataBuf(0) > 1000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(JZDataBuf(0))
                ComCmd.WriteJZData = 61 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Reset for the NumericUpDown40 channel. It writes 10000 to the register of whichever ratio
    ''' mode is checked (57 or 65), or 0 in direct mode (61).
    ''' </summary>
    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton6.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 57 + Addr_Adjust_9000
            ElseIf RadioButton15.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 65 + Addr_Adjust_9000
            ElseIf RadioButton2.Checked Then
                JZDataBuf(0) = 0
                ComCmd.WriteJZData = 61 + Addr_Adjust_9000
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as Button63_Click for NumericUpDown39 and RealTimeData(392). Registers are 58
    ''' (unsigned ratio), 66 (signed ratio) and 62 (direct), each ratio mode scaling its own
    ''' JZSJData entry.
    ''' </summary>
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton10.Checked Then
                JZDataBuf(0) = (Cuint16(CUInt(RealTimeData(392))) / (NumericUpDown39.Value * 1000)) * JZSJData(58)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 58 + Addr_Adjust_9000
            ElseIf RadioButton16.Checked Then
                JZDataBuf(0) = (Cint16(RealTimeData(392)) / (NumericUpDown39.Value * 1000)) * JZSJData(66)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 66 + Addr_Adjust_9000
            ElseIf RadioButton1.Checked Then
                JZDataBuf(0) = NumericUpDown39.Value
                If JZDataBuf(0) < -1000 Or JZDataBuf(0) > 1000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(JZDataBuf(0))
                ComCmd.WriteJZData = 62 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Reset for the NumericUpDown39 channel: 10000 to 58 or 66, or 0 to 62.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton10.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 58 + Addr_Adjust_9000
            ElseIf RadioButton16.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 66 + Addr_Adjust_9000
            ElseIf RadioButton1.Checked Then
                JZDataBuf(0) = 0
                ComCmd.WriteJZData = 62 + Addr_Adjust_9000
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same scheme for NumericUpDown38 and RealTimeData(399). Registers are 59 and 67 for the ratio
    ''' modes and 63 for direct mode.
    ''' </summary>
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton12.Checked Then
                JZDataBuf(0) = (Cuint16(CUInt(RealTimeData(399))) / (NumericUpDown38.Value * 1000)) * JZSJData(59)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 59 + Addr_Adjust_9000
            ElseIf RadioButton17.Checked Then
                JZDataBuf(0) = (Cint16(RealTimeData(399)) / (NumericUpDown38.Value * 1000)) * JZSJData(67)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 67 + Addr_Adjust_9000
            ElseIf RadioButton11.Checked Then
                JZDataBuf(0) = NumericUpDown38.Value
                If JZDataBuf(0) < -1000 Or JZDataBuf(0) > 1000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(JZDataBuf(0))
                ComCmd.WriteJZData = 63 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Reset for the NumericUpDown38 channel: 10000 to 59 or 67, or 0 to 63.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton12.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 59 + Addr_Adjust_9000
            ElseIf RadioButton17.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 67 + Addr_Adjust_9000
            ElseIf RadioButton11.Checked Then
                JZDataBuf(0) = 0
                ComCmd.WriteJZData = 63 + Addr_Adjust_9000
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same scheme for NumericUpDown37 and RealTimeData(400). Registers are 60 and 68 for the ratio
    ''' modes and 64 for direct mode.
    ''' </summary>
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton14.Checked Then
                JZDataBuf(0) = (Cuint16(CUInt(RealTimeData(400))) / (NumericUpDown37.Value * 1000)) * JZSJData(60)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 60 + Addr_Adjust_9000
            ElseIf RadioButton18.Checked Then
                JZDataBuf(0) = (Cint16(RealTimeData(400)) / (NumericUpDown37.Value * 1000)) * JZSJData(68)
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 68 + Addr_Adjust_9000
            ElseIf RadioButton13.Checked Then
                JZDataBuf(0) = NumericUpDown37.Value
                If JZDataBuf(0) < -1000 Or JZDataBuf(0) > 1000 Then
                    MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(0) = Cuint16(JZDataBuf(0))
                ComCmd.WriteJZData = 64 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            MsgBox(Info(ParaSet_8510.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Reset for the NumericUpDown37 channel: 10000 to 60 or 68, or 0 to 64.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            If RadioButton14.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 60 + Addr_Adjust_9000
            ElseIf RadioButton18.Checked Then
                JZDataBuf(0) = 10000
                ComCmd.WriteJZData = 68 + Addr_Adjust_9000
            ElseIf RadioButton13.Checked Then
                JZDataBuf(0) = 0
                ComCmd.WriteJZData = 64 + Addr_Adjust_9000
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ratio modes take a setpoint of up to ±25 in steps of 0.001. The limits are set before Value
    ''' so that 0 is inside the range when it is assigned. The value resets to 0, so the operator
    ''' must enter a nonzero setpoint before calibrating.
    ''' </summary>
    Private Sub RadioButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.Click
        NumericUpDown38.Maximum = 25
        NumericUpDown38.Minimum = -25
        NumericUpDown38.Value = 0
        NumericUpDown38.Increment = 0.001D
        NumericUpDown38.DecimalPlaces = 3
    End Sub

    ''' <summary>
    ''' Same setup as RadioButton12_Click, for the signed ratio mode of NumericUpDown38.
    ''' </summary>
    Private Sub RadioButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.Click
        NumericUpDown38.Maximum = 25
        NumericUpDown38.Minimum = -25
        NumericUpDown38.Value = 0
        NumericUpDown38.Increment = 0.001D
        NumericUpDown38.DecimalPlaces = 3
    End Sub

    ''' <summary>
    ''' Direct mode uses whole numbers within ±1000, matching the bounds the calibrate button checks
    ''' before writing.
    ''' </summary>
    Private Sub RadioButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.Click
        NumericUpDown38.Maximum = 1000
        NumericUpDown38.Minimum = -1000
        NumericUpDown38.Value = 0
        NumericUpDown38.Increment = 1
        NumericUpDown38.DecimalPlaces = 0
    End Sub

    ''' <summary>
    ''' Ratio-mode setup for NumericUpDown37; the bounds and precision match the other ratio modes.
    ''' </summary>
    Private Sub RadioButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.Click
        NumericUpDown37.Maximum = 25
        NumericUpDown37.Minimum = -25
        NumericUpDown37.Value = 0
        NumericUpDown37.Increment = 0.001D
        NumericUpDown37.DecimalPlaces = 3
    End Sub

    ''' <summary>
    ''' Signed ratio mode for NumericUpDown37, set up the same way as RadioButton14_Click.
    ''' </summary>
    Private Sub RadioButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.Click
        NumericUpDown37.Maximum = 25
        NumericUpDown37.Minimum = -25
        NumericUpDown37.Value = 0
        NumericUpDown37.Increment = 0.001D
        NumericUpDown37.DecimalPlaces = 3
    End Sub

    ''' <summary>
    ''' Direct mode for NumericUpDown37: integer entry within the ±1000 bounds that Button57_Click
    ''' enforces.
    ''' </summary>
    Private Sub RadioButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.Click
        NumericUpDown37.Maximum = 1000
        NumericUpDown37.Minimum = -1000
        NumericUpDown37.Value = 0
        NumericUpDown37.Increment = 1
        NumericUpDown37.DecimalPlaces = 0
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    ''' <summary>
    ''' Ratio-mode setup for NumericUpDown40, used by Button63_Click's RadioButton6 branch.
    ''' </summary>
    Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        NumericUpDown40.Maximum = 25
        NumericUpDown40.Minimum = -25
        NumericUpDown40.Value = 0
        NumericUpDown40.Increment = 0.001D
        NumericUpDown40.DecimalPlaces = 3
    End Sub

    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged

    End Sub

    ''' <summary>
    ''' Signed ratio mode for NumericUpDown40, set up the same way as RadioButton6_Click.
    ''' </summary>
    Private Sub RadioButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.Click
        NumericUpDown40.Maximum = 25
        NumericUpDown40.Minimum = -25
        NumericUpDown40.Value = 0
        NumericUpDown40.Increment = 0.001D
        NumericUpDown40.DecimalPlaces = 3
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Direct mode for NumericUpDown40: whole numbers only, within ±1000.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        NumericUpDown40.Maximum = 1000
        NumericUpDown40.Minimum = -1000
        NumericUpDown40.Value = 0
        NumericUpDown40.Increment = 1
        NumericUpDown40.DecimalPlaces = 0
    End Sub

    ''' <summary>
    ''' Ratio-mode setup for NumericUpDown39, used by Button61_Click's RadioButton10 branch.
    ''' </summary>
    Private Sub RadioButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.Click
        NumericUpDown39.Maximum = 25
        NumericUpDown39.Minimum = -25
        NumericUpDown39.Value = 0
        NumericUpDown39.Increment = 0.001D
        NumericUpDown39.DecimalPlaces = 3
    End Sub

    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged

    End Sub

    ''' <summary>
    ''' Signed ratio mode for NumericUpDown39, set up the same way as RadioButton10_Click.
    ''' </summary>
    Private Sub RadioButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.Click
        NumericUpDown39.Maximum = 25
        NumericUpDown39.Minimum = -25
        NumericUpDown39.Value = 0
        NumericUpDown39.Increment = 0.001D
        NumericUpDown39.DecimalPlaces = 3
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Direct mode for NumericUpDown39: whole numbers only, within ±1000.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        NumericUpDown39.Maximum = 1000
        NumericUpDown39.Minimum = -1000
        NumericUpDown39.Value = 0
        NumericUpDown39.Increment = 1
        NumericUpDown39.DecimalPlaces = 0
    End Sub
End Class
