' Holds the program's module-wide state: a controller password and its write flag, polling and
' calibration buffers, a custom-curve description, event records, and eleven BigConfig slots. The
' BigConfig slots stay Nothing until SetInitvalue in Initvalue_3020 builds them.
Imports System
Imports GeneralFunctions
Module Define_3020


    ''' <summary>
    ''' Starts equal to InitValue_Config_1600(3), which SetInitvalue also sets to 318.
    ''' </summary>
    Public ContrPassword As UInt16 = 318
    Public IFWriteContrPassword As Boolean
    Public WorkNum As Byte = 1

    Public ModPassword As UInt16

    Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure
    Public DisCurve As Curve

    Public InData() As UInt16
    ''' <summary>
    ''' VB array bounds are upper indexes, so these arrays hold 22, 85, 22 and 32 elements.
    ''' </summary>
    Public RealTimeByteData(21), RealTimeData(84), BitData(21), JZSJData(31) As UInt16 '遥信状态/遥测数据
    '自定义曲线
    Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum
    Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    Structure _CurveDefine
        Dim Sensor_Type As _Sensor_Type
        Dim Sensor_Type_Specific As _Sensor_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String

    End Structure
    Public CurveDefine As _CurveDefine


    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    Public ReadValueFlag As Boolean = False
    Public JZDataBuf() As Long '校准缓冲区

    ''' <summary>
    ''' Filled only by SetInitvalue; reading one before that call gives Nothing.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
    Public BigConfig_1700 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2300 As BigConfig
    Public BigConfig_2400 As BigConfig

    Public isLoadPicture As Boolean

    Structure _EventRecord
        Dim EventType As String     '报警类型
        Dim EventItem As String     '项目
        Dim EventTime As String     '记录时间
    End Structure
    Public EventRecord() As _EventRecord
    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398

End Module
