' Holds shared state for the configuration program; because a VB Module makes every member shared,
' one copy of each buffer, flag and config reference is seen by all code that uses it. It declares
' word buffers for real-time and other data, the BigConfig list and references, curve and sensor
' descriptors, password fields and event-record layouts. Fixed-size arrays are allocated when the
' module initializes, while unsized arrays stay Nothing until other code sizes them. The enums are
' zero-based, so each trailing 总数 member equals the number of entries before it.
Imports System
Imports Microsoft.VisualBasic
Imports NorleNix_Cfg
Module Define_HES9510
    Public Structure _Config_string
        Public 传感器1字符串 As String
    End Structure
    Public Config_string As _Config_string
    ''' <summary>
    ''' Curve is a structure, but Points is an array and so a reference; a copied Curve still shares
    ''' the same point array as DisCurve.
    ''' </summary>
    Public DisCurve As Curve
    ''' <summary>
    ''' _CurveDefine is a value type, so copying CurveDefine into a local copies its fields, and
    ''' edits to that copy do not reach this module field.
    ''' </summary>
    Public CurveDefine As _CurveDefine
    Public Enum _Curve_Type
        温度
        油压
        液位
        功率变送器
        角度
        功率曲线
    End Enum
    Public ReadWriteFlag As Boolean
    Public WorkNum As Byte = 1
    ''' <summary>
    ''' Declared without bounds, InData is Nothing until it is assigned or ReDim'd; indexing it
    ''' before that throws NullReferenceException.
    ''' </summary>
    Public InData() As UShort
    ''' <summary>
    ''' VB upper bounds are inclusive, so this array has 120 elements (0 to 119); likewise
    ''' RealTimeData has 377, RealTimeDateExp 13 and JZSJData 53.
    ''' </summary>
    Public RealTimeByteData(119) As UShort
    Public RealTimeData(376) As UShort
    Public RealTimeDateExp(12) As UShort
    Public JZSJData(52) As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' Like InData, JZDataBuf has no storage until it is assigned or ReDim'd.
    ''' </summary>
    Public JZDataBuf() As Long
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public ByteNum As String = ""
    Public LabelStrWord As String
    Public MenuString As String
    Public StrWord As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public WStrWordUcodeFlag As Boolean
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public ReturnFlag As Boolean
    Public NowWriteZK As Boolean = False
    ''' <summary>
    ''' The list is created empty at module initialization, so it is never Nothing; the BigConfig_
    ''' fields below hold only their default value until assigned.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig)
    Public ReadValueFlag As Boolean = False
    Public BigConfig_Bus As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_PVSet As BigConfig
    Public BigConfig_PVLoad As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Energy As BigConfig
    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_EXPOutput As BigConfig
    Public BigConfig_EXPAIN8 As BigConfig
    Public ComCmd_Loc As Cmd_Loc
    ''' <summary>
    ''' Cmd_Loc is a structure held directly in the ComCmd_Loc module field, so writing a member
    ''' such as ComCmd_Loc.EditPLC changes the shared copy in place.
    ''' </summary>
    Public Structure Cmd_Loc
        Public ReadExpConfig As Boolean
        Public ReadAIN8Config As Boolean
        Public ReadAIN24Config As Boolean
        Public EditPLC As Boolean
    End Structure
    Public Const NOT_CALIBRATE As Long = -1
    Public Structure Curve
        Public Points() As Point
    End Structure
    Public Structure _CurveDefine
        Public Curve_Pro As Boolean
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
        Public ProgramSensorID As _ProgramSensorID
        Public CurBigConfig As BigConfig
    End Structure
#Region "密码和控制密码"
    Public TempContrPassword As String = ""
    Public InputPassword As Integer = -1
    Public IFWriteContrPassword As Boolean

    Public ModPassword As UInt16
#End Region


#Region "事件记录"
    Public Const EventAddr As UInt32 = 10000
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInt32 '事件指向更多事件记录的小配置
        Public Remark As String
    End Structure
    ''' <summary>
    ''' EventRecord and MoreEventRecord are unsized and remain Nothing until other code sizes them.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public selectID As Integer
#End Region

#Region "更多事件记录"
    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public in VB, so these are as accessible as
    ''' the fields of _EventRecord.
    ''' </summary>
    Public Structure _MoreEventRecord
        Dim 市电UA As String
        Dim 市电UB As String
        Dim 市电UC As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UA As String
        Dim 发电UB As String
        Dim 发电UC As String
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
        Dim 无功功率 As String
    End Structure
    ''' <summary>
    ''' Zero-based: 历史记录数目 is 0, 分秒 is 5 and 总数 is 6.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Big
        历史记录数目
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum
    ''' <summary>
    ''' Values run from 0, so 市电UA is 0, 发电UA 7, A相电流 14 and 总数 30; with separate L and H entries
    ''' for the two power values and four 保留 slots, this count differs from the 24 fields of
    ''' _MoreEventRecord.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small
        市电UA
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA

        市电频率
        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC

        发电UCA
        发电频率
        A相电流
        B相电流
        C相电流
        水温温度值

        油压值
        液位值
        转速
        电池电压
        有功功率L
        有功功率H

        无功功率L
        无功功率H
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

#End Region
    Public SensorType As _SensorType
    Public Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum
    Public Enum _ProgramSensorID
        可编程传感器1
        可编程传感器2
        可编程传感器3
        可编程传感器4
        可编程传感器5
        模拟量输出1
        模拟量输出2
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        功率曲线温度
        功率曲线光辐射照度
    End Enum
    Public FlexSensor_Num As _FlexibleSensor_Num
    Public FlexSensor8 As _FlexibleSensor_Num8
    ''' <summary>
    ''' Numbering starts at 15, but the first member is 0, so a member's value is its sensor number
    ''' minus 15: 扩展AIN24可编程传感器20 is 5, and 总数 is 10.
    ''' </summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15
        扩展AIN24可编程传感器16
        扩展AIN24可编程传感器17
        扩展AIN24可编程传感器18
        扩展AIN24可编程传感器19
        扩展AIN24可编程传感器20
        扩展AIN24可编程传感器21
        扩展AIN24可编程传感器22
        扩展AIN24可编程传感器23
        扩展AIN24可编程传感器24
        总数
    End Enum
    ''' <summary>
    ''' A member's value is its sensor number minus 1, so 扩展AIN8可编程传感器8 is 7 and 总数 is 8.
    ''' </summary>
    Public Enum _FlexibleSensor_Num8
        扩展AIN8可编程传感器1
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数
    End Enum

    Public RemoteContorlFlag As Byte = 1
End Module
