' Calibrates bus-voltage, generator-voltage and sensor channels from reference values the user
' types in, and sets the form's captions for the selected language. Each Set handler works the
' same way: it combines the entered value with the current coefficient (RXishu) and the live
' reading (RValue), rejects results outside a fixed window, stores the accepted value in the
' shared JZDataBuf, then sets ComCmd.WriteJZData to a slot offset added to Addr_Adjust_9000. While
' WriteJZData is above zero, every handler here returns at once, so only one buffer is staged at a
' time. The handler for Button33 stages an 18-entry block of fixed values through the same buffer
' and flag.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calibrates the channel at index 3. Setting 160 in BigConfig_Sensor chooses between two
    ''' ratio-style coefficients and a resistance offset, and each choice uses its own slot offset.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button44.Click

        ' A positive WriteJZData means a buffer is already staged. Returning here stops this click
        ' from resizing or overwriting JZDataBuf before that value is cleared.
        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ' ReDim without Preserve gives a single zeroed element, so nothing left over from an
            ' earlier multi-value write (such as Button33's 18 entries) goes out with this one.
            ReDim JZDataBuf(0)
            ' ModValue 2 and 3 use the ratio formula with different coefficient arrays (SensorC
            ' and SensorV) and different slots (50 and 44). Every other value falls through to the
            ' resistance branch.
            If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
                ' The new coefficient is entered × 1000 × old coefficient ÷ reading. The
                ' denominator |reading − 1| + 1 equals the reading when it is 1 or more and is
                ' never below 1, so it cannot be zero. Example: entered 1, coefficient 10000,
                ' reading 1100 gives 10,000,000 / 1100 = 9090.9, and Convert.ToInt64 rounds that
                ' to 9091.
                JZDataBuf(0) = Convert.ToInt64(NumericUpDown13.Value * 1000 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                ' Only results from 7000 to 13000 are written, which is 30% either side of 10000.
                ' On rejection, JZDataBuf(0) keeps the rejected number but WriteJZData stays
                ' unset.
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                ' Assigning the flag is the last step, after the buffer is filled and checked. It
                ' stages slot 50 above Addr_Adjust_9000.
                ComCmd.WriteJZData = 50 + Addr_Adjust_9000
            ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                ' This is the same ratio formula as the ModValue 2 case, but it reads SensorV and
                ' stages slot 44.
                JZDataBuf(0) = Convert.ToInt64(NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                ComCmd.WriteJZData = 44 + Addr_Adjust_9000
            Else
                ' The resistance form computes entered × 10 × (3000 + old offset) ÷ reading −
                ' 3000, giving a signed offset around zero. Example: entered 100, offset 0,
                ' reading 1050 gives 3,000,000 / 1050 − 3000 = −142.86, which rounds to −143.
                ' There is no guard on the divisor, so a zero reading makes the conversion throw,
                ' and the Catch below handles it.
                JZDataBuf(0) = Convert.ToInt64((NumericUpDown13.Value * 10 * (3000 + Cint16(RXishu.SensorR(3))) / RValue.Sensor(3)) - 3000)
                ' The accepted window for the offset is −300 to 300, in the same units as the 3000
                ' base used in the formula.
                If JZDataBuf(0) < (-300) Or JZDataBuf(0) > 300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
                ' The value is checked while still signed and is only then narrowed with CShort
                ' and passed through Cuint16. That order means a negative offset such as −143
                ' passes the range test before its representation changes.
                JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
                ComCmd.WriteJZData = 38 + Addr_Adjust_9000
            End If

        Catch ex As Exception
            ' Any failure in the conversions or arithmetic shows the same message used for
            ' out-of-range results. If it happens, WriteJZData is not set, so nothing is staged.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Calibrates the resistance offset of the channel at index 4. It has no mode check and always
    ''' uses the SensorR formula.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button45.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' This matches the resistance branch of Button44 but reads NumericUpDown14, SensorR(4)
            ' and Sensor(4). Example: entered 100, offset 0, reading 1000 gives 3000 − 3000 = 0,
            ' so no change is written.
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown14.Value * 10 * (3000 + Cint16(RXishu.SensorR(4))) / RValue.Sensor(4)) - 3000)
            If JZDataBuf(0) < (-300) Or JZDataBuf(0) > 300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ' As in Button44, narrowing happens only after the −300 to 300 check has passed.
            JZDataBuf(0) = Cuint16(CShort(JZDataBuf(0)))
            ' Stages slot 39, the slot after Button44's resistance slot 38.
            ComCmd.WriteJZData = 39 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Bus-voltage handlers Button17, Button18 and Button25 calibrate MainVolt indexes 3, 4 and 5,
    ''' and stage slots 1, 2 and 3.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Voltage uses a factor of 10 instead of 1000; otherwise the formula and the 7000 to
            ' 13000 window are the same as the ratio sensor case. Example: entered 230,
            ' coefficient 10000, reading 2300 gives 230 × 10 × 10000 / 2300 = 10000, which is
            ' accepted unchanged. A reading of 2530 gives 9090.9, so 9091.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ' The slot offset is what tells the staged value apart from the others. Each handler
            ' pairs one array index with one slot, so copying a handler without changing both
            ' would overwrite another channel.
            ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same formula as Button17, applied to MainVolt(4) with NumericUpDown17.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 2 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button25.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same formula as Button17, applied to MainVolt(5) with NumericUpDown18.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 3 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Generator-voltage handlers Button46, Button47 and Button48 mirror the bus-voltage ones on
    ''' GenVolt indexes 3, 4 and 5, staging slots 4, 5 and 6.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button46.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Example: entered 400, coefficient 10000, reading 4000 gives 10000. A reading of 5800
            ' gives 6896.6, which rounds to 6897 and is rejected because it is below 7000.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button47_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button47.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same formula as Button46, applied to GenVolt(4) with NumericUpDown22.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 5 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    Private Sub Button48_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button48.Click

        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same formula as Button46, applied to GenVolt(5) with NumericUpDown23.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 6 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Sets control captions for the current Language. Simplified and Traditional Chinese each have
    ''' a branch, and any other value falls through to English. A control added to the form must be
    ''' captioned in all three branches, or it keeps its designer text in the branches that skip it.
    ''' </summary>
    Public Sub Linguister()

        ' Each branch assigns the same set of controls in the same order, so the three blocks can
        ' be compared line by line when a caption is added.
        If Language = _Language.简体中文 Then
            Me.GroupBox2.Text = "母排电压"
            Me.GroupBox3.Text = "发电电压"
            Me.GroupBox4.Text = "负载"
            Me.GroupBox7.Text = "传感器值系数"
            Me.GroupBox6.Text = "电池电压系数"

            Me.Button17.Text = "设置"
            Me.Button18.Text = "设置"
            Me.Button25.Text = "设置"
            Me.Button1.Text = "设置"
            Me.Button2.Text = "设置"
            Me.Button3.Text = "设置"
            Me.Button46.Text = "设置"
            Me.Button47.Text = "设置"
            Me.Button48.Text = "设置"
            Me.Button4.Text = "设置"
            Me.Button5.Text = "设置"
            Me.Button6.Text = "设置"
            Me.Button7.Text = "设置"
            Me.Button8.Text = "设置"
            Me.Button9.Text = "设置"
            Me.Button43.Text = "设置"
            Me.Button26.Text = "设置"
            Me.Button11.Text = "设置"
            Me.Button10.Text = "设置"
            Me.Button44.Text = "设置"
            Me.Button45.Text = "设置"
            Me.Button15.Text = "设置"
            Me.Button19.Text = "设置"
            Me.Button28.Text = "默认值"
            Me.Button29.Text = "默认值"
            Me.Button30.Text = "默认值"
            Me.Button33.Text = "默认值"
            Me.Button32.Text = "默认值"
            Me.Button20.Text = "设置全部"
            Me.Button21.Text = "设置全部"
            Me.Button22.Text = "设置全部"
            Me.Button27.Text = "设置全部"
            Me.Button24.Text = "设置全部"

            Me.Label48.Text = "可编程1"
            Me.Label22.Text = "可编程2"
            Me.Label20.Text = "可编程3"
            Me.Label64.Text = "可编程4"
            Me.Label67.Text = "可编程5"
            Me.Label23.Text = "可编程6"
            Me.Label30.Text = "电池电压"
            Me.Label38.Text = "充电机电压"

            ' Button43 is assigned a second time here with the same text as earlier in the branch,
            ' so the result does not change.
            Me.Button43.Text = "设置"
            Me.GroupBox9.Text = "设置可编程3传感器类型"
            Me.RadioButton3.Text = "电阻型"
            Me.Button51.Text = "设置"
            Me.GroupBox1.Text = "设置可编程4传感器类型"
            Me.RadioButton7.Text = "电阻型"
            Me.Button12.Text = "设置"
            Me.Button50.Text = "恢复默认校准值"
            Me.Button13.Text = "恢复标准值"
            Me.Button14.Text = "恢复出厂值"
            Me.Button16.Text = "设置"

            Me.GroupBox8.Text = "功率因数"
            Me.Button38.Text = "设置"
            Me.Button37.Text = "设置"
            Me.Button36.Text = "设置"
            Me.Button39.Text = "设置"
            Me.Button35.Text = "设置"
            Me.Button34.Text = "设置"
            Me.Button23.Text = "默认值"
            Me.Button31.Text = "设置全部"
            Me.RadioButton6.Text = "最大值"
            Me.RadioButton15.Text = "最小值"
            Me.RadioButton2.Text = "0点"
            Me.Button63.Text = "设置"
            Me.Button62.Text = "默认值"

            Me.RadioButton12.Text = "最大值"
            Me.RadioButton17.Text = "最小值"
            Me.RadioButton11.Text = "0点"
            Me.Button59.Text = "设置"
            Me.Button58.Text = "默认值"

            Me.RadioButton10.Text = "最大值"
            Me.RadioButton16.Text = "最小值"
            Me.RadioButton1.Text = "0点"
            Me.Button61.Text = "设置"
            Me.Button60.Text = "默认值"

            Me.RadioButton14.Text = "最大值"
            Me.RadioButton18.Text = "最小值"
            Me.RadioButton13.Text = "0点"
            Me.Button57.Text = "设置"
            Me.Button56.Text = "默认值"

        ElseIf Language = _Language.繁体中文 Then

            Me.GroupBox2.Text = "母排電壓"
            Me.GroupBox3.Text = "發電電壓"
            Me.GroupBox4.Text = "負載"
            Me.GroupBox7.Text = "傳感器值系數"
            Me.GroupBox6.Text = "電池電壓系數"

            Me.Button17.Text = "設置"
            Me.Button18.Text = "設置"
            Me.Button25.Text = "設置"
            Me.Button1.Text = "設置"
            Me.Button2.Text = "設置"
            Me.Button3.Text = "設置"
            Me.Button46.Text = "設置"
            Me.Button47.Text = "設置"
            Me.Button48.Text = "設置"
            Me.Button4.Text = "設置"
            Me.Button5.Text = "設置"
            Me.Button6.Text = "設置"
            Me.Button7.Text = "設置"
            Me.Button8.Text = "設置"
            Me.Button9.Text = "設置"
            Me.Button43.Text = "設置"
            Me.Button26.Text = "設置"
            Me.Button11.Text = "設置"
            Me.Button10.Text = "設置"
            Me.Button44.Text = "設置"
            Me.Button45.Text = "設置"
            Me.Button15.Text = "設置"
            Me.Button19.Text = "設置"
            Me.Button28.Text = "默認值"
            Me.Button29.Text = "默認值"
            Me.Button30.Text = "默認值"
            Me.Button33.Text = "默認值"
            Me.Button32.Text = "默認值"
            Me.Button20.Text = "設置全部"
            Me.Button21.Text = "設置全部"
            Me.Button22.Text = "設置全部"
            Me.Button27.Text = "設置全部"
            Me.Button24.Text = "設置全部"

            Me.Label48.Text = "可編程1"
            Me.Label22.Text = "可編程2"
            Me.Label20.Text = "可編程3"
            Me.Label64.Text = "可編程4"
            Me.Label67.Text = "可編程5"
            Me.Label23.Text = "可編程6"
            Me.Label30.Text = "電池電壓"
            Me.Label38.Text = "充電機電壓"

            Me.Button43.Text = "設置"
            Me.GroupBox9.Text = "設置可編程3傳感器類型"
            Me.RadioButton3.Text = "電阻型"
            Me.Button51.Text = "設置"
            Me.GroupBox1.Text = "設置可編程4傳感器類型"
            Me.RadioButton7.Text = "電阻型"
            Me.Button12.Text = "設置"
            Me.Button50.Text = "恢復默認校準值"
            Me.Button13.Text = "恢復標準值"
            Me.Button14.Text = "恢復出廠值"
            Me.Button16.Text = "設置"

            Me.GroupBox8.Text = "功率因數"
            Me.Button38.Text = "設置"
            Me.Button37.Text = "設置"
            Me.Button36.Text = "設置"
            Me.Button39.Text = "設置"
            Me.Button35.Text = "設置"
            Me.Button34.Text = "設置"
            Me.Button23.Text = "默認值"
            Me.Button31.Text = "設置全部"
            Me.RadioButton6.Text = "最大值"
            Me.RadioButton15.Text = "最小值"
            Me.RadioButton2.Text = "0點"
            Me.Button63.Text = "設置"
            Me.Button62.Text = "默認值"

            Me.RadioButton12.Text = "最大值"
            Me.RadioButton17.Text = "最小值"
            Me.RadioButton11.Text = "0點"
            Me.Button59.Text = "設置"
            Me.Button58.Text = "默認值"

            Me.RadioButton10.Text = "最大值"
            Me.RadioButton16.Text = "最小值"
            Me.RadioButton1.Text = "0點"
            Me.Button61.Text = "設置"
            Me.Button60.Text = "默認值"

            Me.RadioButton14.Text = "最大值"
            Me.RadioButton18.Text = "最小值"
            Me.RadioButton13.Text = "0點"
            Me.Button57.Text = "設置"
            Me.Button56.Text = "默認值"
        Else
            Me.GroupBox2.Text = "Bus Voltage"
            Me.GroupBox3.Text = "Gens Voltage"
            Me.GroupBox4.Text = "Load Current"
            Me.GroupBox7.Text = "Sensor Value"
            Me.GroupBox6.Text = "Voltage"

            Me.Button17.Text = "Set"
            Me.Button18.Text = "Set"
            Me.Button25.Text = "Set"
            Me.Button1.Text = "Set"
            Me.Button2.Text = "Set"
            Me.Button3.Text = "Set"
            Me.Button46.Text = "Set"
            Me.Button47.Text = "Set"
            Me.Button48.Text = "Set"
            Me.Button4.Text = "Set"
            Me.Button5.Text = "Set"
            Me.Button6.Text = "Set"
            Me.Button7.Text = "Set"
            Me.Button8.Text = "Set"
            Me.Button9.Text = "Set"
            Me.Button43.Text = "Set"
            Me.Button26.Text = "Set"
            Me.Button11.Text = "Set"
            Me.Button10.Text = "Set"
            Me.Button44.Text = "Set"
            Me.Button45.Text = "Set"
            Me.Button15.Text = "Set"
            Me.Button19.Text = "Set"
            Me.Button28.Text = "Default"
            Me.Button29.Text = "Default"
            Me.Button30.Text = "Default"
            Me.Button33.Text = "Default"
            Me.Button32.Text = "Default"
            Me.Button20.Text = "Set All"
            Me.Button21.Text = "Set All"
            Me.Button22.Text = "Set All"
            Me.Button27.Text = "Set All"
            Me.Button24.Text = "Set All"

            Me.Label48.Text = "Flex. 1"
            Me.Label22.Text = "Flex. 2"
            Me.Label20.Text = "Flex. 3"
            Me.Label64.Text = "Flex. 4"
            Me.Label67.Text = "Flex. 5"
            Me.Label23.Text = "Flex. 6"
            Me.Label30.Text = "Bat volt"
            Me.Label38.Text = "Charger volt"

            Me.Button43.Text = "Set"
            Me.GroupBox9.Text = "Set the Flex. 3 sensor type"
            Me.RadioButton3.Text = "Resistance"
            Me.Button51.Text = "Set"
            Me.GroupBox1.Text = "Set the Flex. 4 sensor type"
            Me.RadioButton7.Text = "Resistance"
            Me.Button12.Text = "Set"
            Me.Button50.Text = "Restore default calibration"
            Me.Button13.Text = "Restore Standard"
            Me.Button14.Text = "Restore Config"
            Me.Button16.Text = "Set"

            Me.GroupBox8.Text = "PF"
            Me.Button38.Text = "Set"
            Me.Button37.Text = "Set"
            Me.Button36.Text = "Set"
            Me.Button39.Text = "Set"
            Me.Button35.Text = "Set"
            Me.Button34.Text = "Set"
            Me.Button23.Text = "Default"
            Me.Button31.Text = "Set All"
            Me.RadioButton6.Text = "Max"
            Me.RadioButton15.Text = "Min"
            Me.RadioButton2.Text = "Zero"
            Me.Button63.Text = "Set"
            Me.Button62.Text = "Default"

            Me.RadioButton12.Text = "Max"
            Me.RadioButton17.Text = "Min"
            Me.RadioButton11.Text = "Zero"
            Me.Button59.Text = "Set"
            Me.Button58.Text = "Default"

            Me.RadioButton10.Text = "Max"
            Me.RadioButton16.Text = "Min"
            Me.RadioButton1.Text = "Zero"
            Me.Button61.Text = "Set"
            Me.Button60.Text = "Default"

            Me.RadioButton14.Text = "Max"
            Me.RadioButton18.Text = "Min"
            Me.RadioButton13.Text = "Zero"
            Me.Button57.Text = "Set"
            Me.Button56.Text = "Default"
        End If

    End Sub

    ''' <summary>
    ''' Stages a fixed 18-value block at slot 35. Unlike the Set handlers, it has no Try block and
    ''' no range check, because the values are constants.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button33.Click

        ' The same pending-write guard as the Set handlers, so this block cannot replace a value
        ' that is already staged.
        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        ' The upper bound 17 gives 18 elements, indexes 0 to 17, and each one is assigned below in
        ' order.
        ReDim JZDataBuf(17)

        ' Entries 0 to 5 are written as zero.
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = 0
        ' Entries 6, 7, 10 to 13, 16 and 17 are written as 65535, the largest unsigned 16-bit
        ' value.
        JZDataBuf(6) = 65535
        JZDataBuf(7) = 65535
        ' Entries 8, 9, 14 and 15 are 10000, the midpoint of the 7000 to 13000 window the ratio
        ' handlers accept.
        JZDataBuf(8) = 10000
        JZDataBuf(9) = 10000
        JZDataBuf(10) = 65535
        JZDataBuf(11) = 65535
        JZDataBuf(12) = 65535
        JZDataBuf(13) = 65535
        JZDataBuf(14) = 10000
        JZDataBuf(15) = 10000
        JZDataBuf(16) = 65535
        JZDataBuf(17) = 65535
        ' The flag is set only after all 18 entries are filled. Setting it earlier would stage a
        ' partly written block.
        ComCmd.WriteJZData = 35 + Addr_Adjust_9000

    End Sub

End Class
