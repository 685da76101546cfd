' Handlers on the calibration form that queue single-word writes to the device and set the input
' range of two numeric fields. Each write handler checks ComCmd.WriteJZData, fills JZDataBuf with
' one value, and then stores the target address in ComCmd.WriteJZData. A nonzero address there
' marks a write still pending, so a new write is dropped until it clears. Radio button clicks
' reset a NumericUpDown's value, decimal places and step to match the chosen range.
Imports System.Math
Imports NorleNix.Common
Imports NorleNix.Device.Enum
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Layout for measured readings: the mains and generator voltages are held as 32-bit words and
    ''' the rest as 16-bit words.
    ''' </summary>
    Structure ReadValue
        Dim MainVolt() As UInt32
        Dim GenVolt() As UInt32
        Dim Current() As UInt16
        Dim Sensor() As UInt16
        Dim DCvoltage() As UInt16
        Dim Uab As UInt16
    End Structure

    ''' <summary>
    ''' Coefficient set to go with ReadValue, with every field 16-bit and the sensor entries split
    ''' into separate V, R and C arrays.
    ''' </summary>
    Structure ReadXishu
        Dim MainVolt() As UInt16
        Dim GenVolt() As UInt16
        Dim Current() As UInt16
        Dim SensorV() As UInt16
        Dim SensorR() As UInt16
        Dim SensorC() As UInt16
        Dim DCvoltage() As UInt16
        Dim Uab As UInt16
    End Structure

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        ' A nonzero WriteJZData means an earlier write has not been taken yet, so this click is
        ' ignored rather than overwriting the buffer.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton4.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked = True Then
            JZDataBuf(0) = 3
        Else
            ' With neither option checked, configuration entry 58 is written back with its
            ' InitValue.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(58).InitValue
        End If

        ' The address is set last so that the buffer is complete before the write is marked as
        ' pending.
        ComCmd.WriteJZData = (Addr_Config_Sensor + 58)
    End Sub



    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton8.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton9.Checked = True Then
            JZDataBuf(0) = 3
        Else
            ' Same scheme as Button51_Click, but for configuration entry 160, chosen by
            ' RadioButton8 and RadioButton9.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(160).InitValue
        End If


        ComCmd.WriteJZData = (Addr_Config_Sensor + 160)
    End Sub



    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        NumericUpDown11.Value = 300
        NumericUpDown11.DecimalPlaces = 1
        ' The Decimal is built from {lo, mid, hi, flags}; flags 65536 puts scale 1 in bits 16-23,
        ' so the step is 1 × 10^-1 = 0.1. Flags 131072 and 196608 below give scales 2 and 3, which
        ' are steps of 0.01 and 0.001.
        NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    End Sub


    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        NumericUpDown11.Value = 12
        NumericUpDown11.DecimalPlaces = 2
        NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        ' 45 / 10 is Double division giving 4.5, which is then converted to Decimal.
        NumericUpDown11.Value = 45 / 10
        NumericUpDown11.DecimalPlaces = 3
        NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
    End Sub

    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        NumericUpDown13.Value = 300
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        NumericUpDown13.Value = 12
        NumericUpDown13.DecimalPlaces = 2
        NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
    End Sub


    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        NumericUpDown13.Value = 45 / 10
        NumericUpDown13.DecimalPlaces = 3
        NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click


        If MsgBox(Common_9700.Info(ParaSet_9700.info_Text.确定这样操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common_9700.Info(ParaSet_9700.info_Text.警告)) = MsgBoxResult.Ok Then
            ' The pending check comes after the confirmation, so if a write is already pending,
            ' pressing OK sends nothing.
            If ComCmd.WriteJZData > 0 Then Exit Sub
            ReDim JZDataBuf(0)

            JZDataBuf(0) = 21930
            ' Writes the single value to address 9100; the next handler differs only in sending it
            ' to 9101.
            ComCmd.WriteJZData = 9100

        End If


    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click


        If MsgBox(Common_9700.Info(ParaSet_9700.info_Text.确定这样操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common_9700.Info(ParaSet_9700.info_Text.警告)) = MsgBoxResult.Ok Then
            If ComCmd.WriteJZData > 0 Then Exit Sub
            ReDim JZDataBuf(0)

            JZDataBuf(0) = 21930
            ComCmd.WriteJZData = 9101

        End If


    End Sub
End Class
