Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent

    ''' <summary>Live readings the tick copies in: DCVolt(0) battery, DCVolt(1) D+, Sensor(0..5).</summary>
    Structure ReadValue
        Dim DCVolt() As UInt16
        Dim Sensor() As UInt16
    End Structure

    ''' <summary>Calibration factors the tick copies in from JZSJData.</summary>
    Structure ReadXishu
        Dim DCVolt() As UInt16
        Dim SensorR() As UInt16
        Dim SensorV() As UInt16
        Dim SensorC() As UInt16
    End Structure

    Private RValue As ReadValue
    Private RXishu As ReadXishu

    ''' <summary>Puts the stored reference values into the inputs.</summary>
    Private Sub LoadXSValue()
        NumericUpDown4.Value = Sensor_Flexible1
        NumericUpDown5.Value = Sensor_Flexible2
        NumericUpDown6.Value = Sensor_Flexible3
        NumericUpDown1.Value = Sensor_Flexible4
        NumericUpDown2.Value = Sensor_Flexible5
        NumericUpDown3.Value = Sensor_Flexible6
        NumericUpDown15.Value = Voltage_B
        NumericUpDown17.Value = Voltage_D
        SetTypeRadio(FlexSensor2Type, RadioButton3, RadioButton4, RadioButton5)
        SetTypeRadio(FlexSensor4Type, RadioButton6, RadioButton7, RadioButton8)
        SetTypeRadio(FlexSensor5Type, RadioButton9, RadioButton10, RadioButton11)
        SetTypeRadio(FlexSensor6Type, RadioButton12, RadioButton13, RadioButton14)
    End Sub

    ''' <summary>Keeps the inputs for the next time the screen opens.</summary>
    Private Sub SaveXSValue()
        Sensor_Flexible1 = NumericUpDown4.Value
        Sensor_Flexible2 = NumericUpDown5.Value
        Sensor_Flexible3 = NumericUpDown6.Value
        Sensor_Flexible4 = NumericUpDown1.Value
        Sensor_Flexible5 = NumericUpDown2.Value
        Sensor_Flexible6 = NumericUpDown3.Value
        Voltage_B = NumericUpDown15.Value
        Voltage_D = NumericUpDown17.Value
        FlexSensor2Type = GetTypeRadio(FlexSensor2Type, RadioButton3, RadioButton4, RadioButton5)
        FlexSensor4Type = GetTypeRadio(FlexSensor4Type, RadioButton6, RadioButton7, RadioButton8)
        FlexSensor5Type = GetTypeRadio(FlexSensor5Type, RadioButton9, RadioButton10, RadioButton11)
        FlexSensor6Type = GetTypeRadio(FlexSensor6Type, RadioButton12, RadioButton13, RadioButton14)
    End Sub

    ''' <summary>Type 0 resistance, 1 4-20mA, 2 0-5V; another value leaves the buttons as they are.</summary>
    Private Shared Sub SetTypeRadio(ByVal SensorType As Short, ByVal R As RadioButton, ByVal C As RadioButton, ByVal V As RadioButton)
        If SensorType = 0 Then R.Checked = True
        If SensorType = 1 Then C.Checked = True
        If SensorType = 2 Then V.Checked = True
    End Sub

    Private Shared Function GetTypeRadio(ByVal Old As Short, ByVal R As RadioButton, ByVal C As RadioButton, ByVal V As RadioButton) As Short
        If R.Checked Then Return 0
        If C.Checked Then Return 1
        If V.Checked Then Return 2
        Return Old
    End Function

    ''' <summary>
    ''' The calibration word of programmable sensor S (3 to 5 for sensors 4 to 6) for the entered
    ''' value, and its offset in the 2226 block (V, C, R per sensor). The kind follows the sensor's
    ''' type and curve as the tick shows it: 4-20mA and 0-5V (shown in hundredths) give a factor,
    ''' which must lie in 700..1300; resistance (shown in tenths) gives an offset of at most 200
    ''' either way. False when the result is out of range.
    ''' </summary>
    Private Function SensorJZ(ByVal S As Integer, ByVal Value As Decimal, ByRef Slot As Integer, ByRef JZ As Long) As Boolean
        Dim SensorType As UInt16 = BigConfig_2000.ConfigList(175 + (S - 3) * 17).ModValue
        Dim Curve As UInt16 = BigConfig_2000.ConfigList(176 + (S - 3) * 17).ModValue
        Dim Kind As Integer '0 电压型 1 电流型 2 电阻型
        If SensorType = 3 Or SensorType = 6 Then
            Kind = IIf(Curve = 4, 1, IIf(Curve = 5, 0, 2))
        Else
            Kind = IIf(Curve = 9, 1, IIf(Curve = 10, 0, 2))
        End If
        Slot = (S - 3) * 3 + Kind
        Dim Raw As UInt16 = RValue.Sensor(S)
        Select Case Kind
            Case 0
                JZ = Value * 100 * RXishu.SensorV(S - 2) / (Math.Abs(Raw - 1) + 1)
            Case 1
                JZ = Value * 100 * RXishu.SensorC(S - 2) / (Math.Abs(Raw - 1) + 1)
            Case Else
                JZ = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Value * 10) - NorleNix.SharedFun.Cint16(Raw) + NorleNix.SharedFun.Cint16(RXishu.SensorR(S)))
                Return JZ <= 200 Or JZ >= 65536 - 200
        End Select
        Return JZ >= 700 And JZ <= 1300
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData > 0 Then Return
        Dim Slot As Integer
        ReDim JZDataBuf(0)
        Try
            If Not SensorJZ(3, NumericUpDown1.Value, Slot, JZDataBuf(0)) Then
                MsgBox(Info(ParaSet_EP4301.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Info(ParaSet_EP4301.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
            Exit Sub
        End Try
        ComCmd.WriteJZData = Addr_Adjust_2226 + Slot
    End Sub

    ''' <summary>Puts the default reference value back into the inputs of sensors 4 to 6.</summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        NumericUpDown1.Value = 300
        NumericUpDown2.Value = 300
        NumericUpDown3.Value = 300
    End Sub

    ''' <summary>
    ''' Calibrates sensors 4 to 6 at once: the 9 words of the 2226 block, the ones not concerned
    ''' marked &amp;HFFFF so they are not written. Nothing is queued if one result is out of range.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComCmd.WriteJZData > 0 Then Return
        Dim Inputs() As NumericUpDown = {NumericUpDown1, NumericUpDown2, NumericUpDown3}
        Dim Slot As Integer
        Dim JZ As Long
        ReDim JZDataBuf(Adjust_2226.总数 - 1)
        For i As Integer = 0 To JZDataBuf.Length - 1
            JZDataBuf(i) = &HFFFF
        Next
        Try
            For S As Integer = 3 To 5
                If Not SensorJZ(S, Inputs(S - 3).Value, Slot, JZ) Then
                    MsgBox(Info(ParaSet_EP4301.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
                    Exit Sub
                End If
                JZDataBuf(Slot) = JZ
            Next
        Catch ex As Exception
            MsgBox(Info(ParaSet_EP4301.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
            Exit Sub
        End Try
        ComCmd.WriteJZData = Addr_Adjust_2226
    End Sub

End Class
