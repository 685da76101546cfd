''' <summary>
''' Declares program-wide state as Public module fields, which Visual Basic shares, so every form
''' and routine reads and writes the same copy. The fields cover status flags, a module password and
''' a controller password, fixed-size Byte and UShort buffers, and six BigConfig holders, of which
''' SetInitvalue in Initvalue_6100N builds all but BigConfig_2500. Enums and structures describe
''' curve point lists, curve definitions and event records.
''' </summary>
Module Define_6100N

    Public WorkNum As Byte = 1
    Public Tmr_Rxd_Flag As Boolean  '打开速度5秒计时定时器
    Public ReadModdataCount As Integer
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort            '模块密码
    Public ContrPassword As UShort = 318    '控制器密码

    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' Bounds are upper indices, so this buffer holds 11 bytes, RealTimeData below holds 115 words,
    ''' RealTimeData2500 holds 12 and JZSJData holds 22.
    ''' </summary>
    Public RealTimeByteData(10) As Byte
    Public RealTimeData(114) As UShort
    Public RealTimeData2500(11) As UShort
    Public JZSJData(21) As UShort
    ''' <summary>
    ''' JZDataBuf and InData are declared without a size, so each stays Nothing until a ReDim gives
    ''' it one.
    ''' </summary>
    Public JZDataBuf() As Long
    Public InData() As UShort
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2070 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_3000 As BigConfig

    Public DisCurve As Curve
    '/*联机读取 ISSU_获取记录数据----------------------------------------*/
    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UShort = 398
    ''' <summary>
    ''' Like the two arrays above, EventRecord has no size until it is ReDim'd. Each entry keeps
    ''' every reading as a String, so values must be parsed before any arithmetic.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public CurveDefine As _CurveDefine

    ''' <summary>
    ''' Members take the default values 0, 1 and 2 in the order listed, and the same holds for
    ''' _Curve_DefineName.
    ''' </summary>
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    Public Structure Curve
        Public Points() As System.Drawing.Point
    End Structure

    Public Structure _CurveDefine
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        ''' <summary>
        ''' 市电UAB
        ''' </summary>
        ''' <remarks></remarks>
        Public 市电UAB As String
        ''' <summary>
        ''' 市电UBC
        ''' </summary>
        ''' <remarks></remarks>
        Public 市电UBC As String
        ''' <summary>
        ''' 市电UCA
        ''' </summary>
        ''' <remarks></remarks>
        Public 市电UCA As String
        ''' <summary>
        ''' 市电频率
        ''' </summary>
        ''' <remarks></remarks>
        Public 市电频率 As String
        ''' <summary>
        ''' 发电UAB
        ''' </summary>
        ''' <remarks></remarks>
        Public 发电UAB As String
        ''' <summary>
        ''' 发电UBC
        ''' </summary>
        ''' <remarks></remarks>
        Public 发电UBC As String
        ''' <summary>
        ''' 发电UCA
        ''' </summary>
        ''' <remarks></remarks>
        Public 发电UCA As String
        ''' <summary>
        ''' 发电频率
        ''' </summary>
        ''' <remarks></remarks>
        Public 发电频率 As String
        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String
        Public 水温温度值 As String
        Public 油压值 As String
        Public 液位值 As String
        Public 转速 As String
        Public 电池电压 As String
        Public 有功功率 As String
    End Structure

End Module
