''' <summary>
''' Shared state for the program, with no methods: fixed-size register buffers, communication flags,
''' password words, curve and event-record types, and seven BigConfig slots that SetInitvalue in
''' Initvalue_6100LT fills. Arrays declared with a bound exist from startup, while the unbounded
''' ones stay Nothing until assigned.
''' </summary>
Module Define_6100LT
    ''' <summary>
    ''' VB bounds are upper indices, so this buffer holds 15 bytes (0 to 14); the same rule gives
    ''' RealTimeData 98 words, RealTimeData1 9 and JZSJData 22.
    ''' </summary>
    Public RealTimeByteData(14) As Byte
    Public RealTimeData(97) As UInt16 ''实时数据
    Public RealTimeData1(8) As UInt16
    Public JZSJData(21) As UInt16 ''整定数据
    ''' <summary>
    ''' Declared without a size, so it is Nothing until a ReDim or assignment gives it storage;
    ''' JZDataBuf and EventRecord behave the same way.
    ''' </summary>
    Public InData() As UInt16
    Public Module_ID(5) As UInt16
    Public Tmr_Rxd_Flag As Boolean ''接收到一个包，标志位1
    Public ReadValueFlag As Boolean = False ''判断是否在读取遥测
    Public ReadModdataCount As Int32 ''读数据时候，命令没发送一个为0，方便在读到数据后退出

    Public JZDataBuf() As Int64 ''定值表中所有值，都是32位，所以用long，主要是在和原来代码兼容
    Public WorkNum As Byte = 1  ''联机用

    ''' <summary>
    ''' The default 1 is binary 001: bit 0 is set, bit 1 is clear, and bit 2, the forced-shutdown
    ''' bit, is clear.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1  ''也是遥控有效，只是强制关机不受其控制
    ''bit0－bit1，遥控有效
    ''bit2 ，强制遥控关机


    Public ContrPassword As UInt16 = 318 ''在数据库中，写入用户密码用
    Public ModPassword As UInt16  ''写入模块的密码
    Public IFWriteContrPassword As Boolean  ''是否成功写入出产密码

    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine ''曲线

    ''事件记录
    Public Const EventAddr As UInt32 = &H2710 ''10000
    ''' <summary>
    ''' EventRecord is declared unsized, so this count does not size that array by itself.
    ''' </summary>
    Public Const EventCount As UInt16 = 398
    Public EventRecord() As _EventRecord


    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4700 As BigConfig
    Public BigConfig_2100 As BigConfig

    ''曲线定义
    Public Structure _CurveDefine
        Public Curve_Type As _Curve_Type ''电阻温度
        Public Curve_User As Boolean ''是自定义曲线，
        Public Curve_DefineName As _Curve_DefineName
        ''名称-----且有名称
        Public Curve_Index As Byte
        Public Curve_Name As String ''曲线名称
        Public Curve_Caption As String ''曲线标题
    End Structure

    ''曲线名称
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
    End Enum

    ''曲线类型
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Public Structure Curve
        Public Points() As Point
    End Structure

    ''事件记录
    Public Structure _EventRecord
        ''' <summary>
        ''' Every field, measurements included, is held as text, so any numeric use needs parsing
        ''' first.
        ''' </summary>
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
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
        Public 油压值 As String
        Public 液位值 As String
        Public 转速 As String
        Public 电池电压 As String

        Public 有功功率 As String
    End Structure

End Module
