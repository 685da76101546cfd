' Starts and stops the calibration reading cycle around the form's lifetime. On load it calls
' LoadXSValue, sets Define_8510.ReadModdataCount to 5, turns on ComCmd.ReadJZData, applies
' Linguister, then enables Timer1 and resizes the RValue and RXishu arrays. On close it stops
' Timer1, clears ReadJZData and calls SaveXSValue.
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Calibrate_MultiSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Timer1 was enabled by LoadData, so closing turns it off first, and SaveXSValue runs only
        ' after reading has stopped.
        Timer1.Enabled = False
        ComCmd.ReadJZData = False ' 停止读取校准性鼻值
        SaveXSValue()
    End Sub

    Private Sub Frm_Calibrate_MultiSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadXSValue()

        Define_8510.ReadModdataCount = 5
        ComCmd.ReadJZData = True ' 开始读取校准性鼻值
        Linguister()
        ' LoadData runs last, after the reading flag is set.
        LoadData()
    End Sub

    Private Sub LoadData()
        Timer1.Enabled = True
        ' ReDim without Preserve discards earlier contents, so every open starts with fresh
        ' arrays. An upper bound of 5 gives six elements (0 to 5), Current(3) gives four and
        ' DCvoltage(1) gives two.
        ReDim RValue.MainVolt(5)
        ReDim RValue.GenVolt(5)
        ReDim RValue.Current(3)
        ReDim RValue.Sensor(5)
        ReDim RValue.DCvoltage(1)
        ReDim RValue.GenYin(5)

        ' RXishu keeps separate SensorR, SensorV and SensorC arrays where RValue has one Sensor
        ' array.
        ReDim RXishu.MainVolt(5)
        ReDim RXishu.GenVolt(5)
        ReDim RXishu.Current(3)
        ReDim RXishu.SensorR(5)
        ReDim RXishu.SensorV(5)
        ReDim RXishu.SensorC(5)
        ReDim RXishu.DCvoltage(1)
        ReDim RXishu.GenYin(5)
    End Sub

    ''' <summary>
    ''' These fields are Shared, so their values are kept across form instances for the life of the
    ''' process rather than reset on each open.
    ''' </summary>
    Private Shared Mains_U12 As UInt16 = 381
    Private Shared Mains_U23 As UInt16 = 381
    Private Shared Mains_U31 As UInt16 = 381

    Private Shared Mains_U1 As UInt16 = 220
    Private Shared Mains_U2 As UInt16 = 220
    Private Shared Mains_U3 As UInt16 = 220

    Private Shared Gen_U12 As UInt16 = 381
    Private Shared Gen_U23 As UInt16 = 381
    Private Shared Gen_U31 As UInt16 = 381

    Private Shared Gen_U1 As UInt16 = 220
    Private Shared Gen_U2 As UInt16 = 220
    Private Shared Gen_U3 As UInt16 = 220

    Private Shared Load_I1 As Double = 500
    Private Shared Load_I2 As Double = 500
    Private Shared Load_I3 As Double = 500
    Private Shared Load_IN As Double = 500

    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300
    Private Shared Sensor_Flexible3 As Double = 300

    Private Shared Sensor_Flexible4 As Double = 300
    Private Shared Sensor_Flexible5 As Double = 300
    Private Shared Sensor_Flexible6 As Double = 300

    Private Shared Voltage_B As Double = 27.6
    Private Shared Voltage_D As Double = 27.6

    Private Shared PressSensorType As Short = 0
    Private Shared FlexSensorType As Short = 0

    Private Shared PF_A As Double = 0
    Private Shared PF_B As Double = 0
    Private Shared PF_C As Double = 0
    Private Shared PF_AB As Double = 0
    Private Shared PF_BC As Double = 0
    Private Shared PF_CA As Double = 0

    Private Shared GOV As Double = 0
    Private Shared AVR As Double = 0
    Private Shared AO1 As Double = 0
    Private Shared AO2 As Double = 0

    Private Shared GOVType As Integer = 0
    Private Shared AVRType As Integer = 0
    Private Shared AO1Type As Integer = 0
    Private Shared AO2Type As Integer = 0

End Class
