Module Define_EP4301
    Public WorkNum As Byte = 1
    Public Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure
    Public Tmr_Rxd_Flag As Boolean
    Public Const NOT_CALIBRATE As Long = -1
    Public Const pic_W As Integer = 480
    Public Const pic_H As Integer = 272
    Public Const StartPic_Addr As UInteger = &H80740000UI
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public CurveDefine As _CurveDefine
    Public DisCurve As Curve

    Public JZDataBuf() As Long
    Public WriteJZDataList() As Long
    Public JZDataBool As Boolean
    Public ReadModdataCount As Integer
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16
    Public IFWriteCloudPassword As Boolean
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_4500 As BigConfig
    Public BigConfig_4600 As BigConfig
    Public BigConfig_4700 As BigConfig
    Public BigConfig_4800 As BigConfig
    Public BigConfig_2235 As BigConfig
    Public BigConfig_2242 As BigConfig
    Public ContrPassword As Integer = -1
    Public InData() As UInt16
    Public Const EventAddr As UInteger = 12000
    Public ListPicDataStr As List(Of UInt32) = New List(Of UInt32)
    Public PicData(pic_H - 1, pic_W - 1) As UInt16
    Public ReadValueFlag As Boolean = False
    Public Structure _Config_string
        Dim GSM站点信息 As String
    End Structure
    Public Structure _CurveDefine
        Dim Curve_Pro As Boolean
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
    Public Structure _EventRecord
        Dim Name As String
        Dim Time As String
        Dim Speed As String
        Dim Sensor1 As String
        Dim Sensor2 As String
        Dim Sensor3 As String
        Dim Sensor4 As String
        Dim Sensor5 As String
        Dim Sensor6 As String
        Dim BatVolt As String
        Dim SPN As String
        Dim FMI As String
    End Structure
    Public EventRecord() As _EventRecord
    Public Config_string As _Config_string
    Public RealTimeByteData(14) As Byte
    Public RealTimeData(323) As UInt16
    Public JZSJData(19) As UInt16

    Public OutputNum As Byte = 1
End Module
