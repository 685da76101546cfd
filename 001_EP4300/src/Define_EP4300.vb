''' <summary>
''' Holds the state shared across the EP4300 code as module-level fields: receive buffers, password
''' and calibration values, the nine BigConfig blocks, curve settings and alarm event records.
''' Because a Module's members are reachable from anywhere in the project without qualification,
''' each field is a single shared instance that any caller can read or overwrite.
''' </summary>
Module Define_EP4300

    Public InData() As UShort
    ''' <summary>
    ''' ContrPassword starts from this -1, so until something assigns it, that field reads -1.
    ''' </summary>
    Public Const NOT_CALIBRATE As Long = -1
    Public WorkNum As Byte = 1

    ''' <summary>
    ''' VB array declarations give the upper index, so this buffer has 304 words (0 to 303),
    ''' RealTimeByteData has 15 bytes and JZSJData has 22 words.
    ''' </summary>
    Public RealTimeData(303) As UInt16
    Public RealTimeByteData(14) As Byte

    Public JZSJData(21) As UInt16
    Public Tmr_Rxd_Flag As Boolean
    Public ReadValueFlag As Boolean = False '用来判断是否读对应位置的数据
    Public ContrPassword As Integer = NOT_CALIBRATE
    Public ReadModdataCount As Integer

    ''' <summary>
    ''' These arrays are declared without bounds and stay Nothing until a ReDim or an assignment
    ''' sizes them, so indexing them before that throws.
    ''' </summary>
    Public JZDataBuf() As Int64
    Public WriteJZDataList() As Int64
    Public JZDataBool As Boolean

    ''' <summary>
    ''' All nine fields stay Nothing until SetInitvalue constructs them.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4500 As BigConfig
    Public BigConfig_4600 As BigConfig
    Public BigConfig_4700 As BigConfig
    Public BigConfig_5000 As BigConfig
    Public BigConfig_10000 As BigConfig

    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16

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
    End Structure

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

#Region "报警事件及结构"

    '事件存储器区域
    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398
    ''' <summary>
    ''' Unsized like the buffers above, so it must be allocated before records are stored.
    ''' </summary>
    Public EventRecord() As _EventRecord

    Public Structure _EventRecord
        '事件类型
        Public EventType As String
        Public EventItem As String
        '事件日期
        Public EventDate As String
        Public EventTime As String        '事件发生时刻
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电频率 As String
        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String
        Public 水温温度值 As String
        '压力
        Public 油压值 As String
        Public 液位值 As String


        Public 转速 As String
        Public 电池电压 As String
        Public 有功功率 As String

    End Structure

#End Region

    '合并出界面需要设置的项

    Public Config_string As _Config_string


    Public Structure _Config_string


        Public GSM站点信息 As String


    End Structure
End Module
