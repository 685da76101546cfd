''' <summary>
''' Holds the program-wide state that the other modules read and write: receive buffers and flags,
''' the five BigConfig register blocks, fixed-size real-time, ECU and JZSJ arrays, curve and
''' password settings, event-log constants and the event-record layout. Members of a Visual Basic
''' module are shared and last for the whole run, so every caller works on the same instances. The
''' five BigConfig fields get their contents only when SetInitvalue constructs them from its default
''' arrays, so code that reads them depends on that call having been made first.
''' </summary>
Module Define_6100CAN

    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer

    Public JZDataBuf() As Long    '校准数据要解释的缓冲区

    '==第一次连传要解释的寄存器缓冲区
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2100 As BigConfig
    Public BigConfig_3000 As BigConfig


    Public WorkNum As Byte = 1
    Public RealTimeByteData(15) As Byte
    ''' <summary>
    ''' Array bounds here are upper indexes, so this holds 98 values (0 to 97); in the same way
    ''' RealTimeByteData holds 16, RealTimeData2500 12, RealEcuData 71 and JZSJData 22.
    ''' </summary>
    Public RealTimeData(97) As UShort '实时数据分配的空间
    Public RealTimeData2500(11) As UShort  '2500实时数据

    Public RealEcuData(70) As UShort 'ECU 71个寄存器数量
    Public JZSJData(21) As UShort
    Public ReadValueFlag As Boolean = False

    Public DisCurve As Curve


    Public Structure Curve
        Public Points() As Point
    End Structure

    Public CurveDefine As _CurveDefine
    Public Enum _Curve_Type
        温度 = 0
        油压
        液位
    End Enum

    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA
        自定义0_5V
        其他
    End Enum

    Public Structure _CurveDefine
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure

    Public ModPassword As UShort
    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UShort = 318

    Public Const EventAddr As UInteger = 10000
    Public Const SPNAddr As UInteger = 11050
    Public Const EventCount As UShort = 398

    Public EventRecord() As _EventRecord

    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 水温温度值 As String
        Dim 油压值 As String
        Dim 液位值 As String
        Dim 转速 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
    End Structure
End Module
