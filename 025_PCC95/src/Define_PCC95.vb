''' <summary>
''' Holds the program's shared state as public module-level fields, so every part of the program
''' reads and writes the same buffers, flags, configuration objects, password values and event
''' records. It declares no methods, so the order in which flags are set and cleared is kept by the
''' code that uses them. Several enums end with a 总数 member equal to the count of slots before it,
''' which gives both the slot indexes and the number of slots.
''' </summary>
Module Define_PCC95


    '******************************************************************************************写控制命令后
    '读实时数据标志
    Public ReadWriteFlag As Boolean

    '******************************************************************************************通讯变量
    Public InData() As UShort
    '定时发送的数据是否接收到的标准
    Public Tmr_Rxd_Flag As Boolean
    '读影子寄存器计数
    Public ReadModdataCount As Integer

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until a ReDim gives it a size. The same holds for
    ''' the other unbounded arrays here.
    ''' </summary>
    Public JZDataBuf() As Long

    '字库中含有的字
    Public OtherStrWord As String
    '字库中含有的字母
    Public OtherStrAsc As String
    '菜单栏的字
    Public LabelStrWord As String
    '必须显示的汉字
    Public MenuString As String
    '包含三大类收集
    Public StrWord As String

    '字库中含有的字 含有ucode编码的
    Public OtherStrWordUcode As String
    '字库中含有的字母 含有ucode编码的
    Public OtherStrAscUcode As String
    '菜单栏的字 含有ucode编码的
    Public LabelStrWordUcode As String
    '必须显示的汉字 含有ucode编码的
    Public StrWordUcode As String

    '写汉字的时候用这个Flag
    Public WStrWordUcodeFlag As Boolean
    '******************************************************************************************


    Public WorkNum As Byte = 1

    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' An upper bound of 119 gives 120 elements, indexes 0 to 119; likewise RealTimeData has 234
    ''' elements and RealTimeDateExp has 13.
    ''' </summary>
    Public RealTimeByteData(119) As UShort
    Public RealTimeData(233) As UShort
    Public RealTimeDateExp(12) As UShort '实时数据 扩展量
    '现场数据 所有的信息
    Public JZSJData(52) As UShort
    '小型机内部 储存130个字 按逗号分隔
    Public ByteNum As String = ""

    '是否重新写入8个汉字和26个字母 已检查
    Public NowWriteZK As Boolean = False
    '写入汉字 或 其他 标志
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    '目前正在写字库 写完返回
    Public ReturnFlag As Boolean

    '命令定位
    Public ComCmd_Loc As Cmd_Loc

    ''' <summary>
    ''' Each flag of a new Cmd_Loc starts False. Because ComCmd_Loc is a structure, setting
    ''' ComCmd_Loc.EditPLC changes the shared field, while changing a local copy leaves it
    ''' untouched.
    ''' </summary>
    Public Structure Cmd_Loc
        Dim ReadExpConfig As Boolean
        Dim ReadAIN8Config As Boolean
        Dim ReadAIN24Config As Boolean
        Dim EditPLC As Boolean
    End Structure

    Public Config_string As _Config_string

    Public Structure _Config_string
        Dim 传感器1字符串 As String
    End Structure

    Public Structure Curve
        ''' <summary>
        ''' Points is Nothing until allocated, and copying a Curve copies only the array reference,
        ''' so both copies see the same points.
        ''' </summary>
        Dim Points() As Point
    End Structure
    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine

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

    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
        自定义电流电压曲线 = 3
        有功输出曲线kW = 4
        无功输出曲线kvar = 5
    End Enum

    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
        流量 = 3
    End Enum

    'enum_BigConfig 标准配置 类，逻辑配置 类。。。

    'enum_BigConfig_Bus 母排标准 数值 。。。 枚举型变量，保存每个数值的顺序

    'Class 母排配置 类（属性：数值个数，2个数值为一个大配置 ，标准配置类，）

    Public BigConfig_Bus As BigConfig
    '定时器配置
    Public BigConfig_Timer As BigConfig
    '电池配置
    Public BigConfig_Battery As BigConfig
    Public BigConfig_BMS As BigConfig
    Public BigConfig_PCS As BigConfig
    '负荷配置
    Public BigConfig_Load As BigConfig
    '开关配置
    Public BigConfig_Switch As BigConfig
    '模块配置
    Public BigConfig_Module As BigConfig
    '传感器配置
    Public BigConfig_Sensor As BigConfig
    'Input Output
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig
    ''' <summary>
    ''' Created empty when the module is first used; the BigConfig fields above are not added to it
    ''' here.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig)

    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort
    ''' <summary>
    ''' Starts at -1, outside the 0 to 65535 range of the UShort ModPassword, so it can never equal
    ''' that value until a real entry replaces it.
    ''' </summary>
    Public InputPassword As Integer = -1
    Public TempContrPassword As String = ""
    'Const定义 写事件时，判重
    Public EventRecord() As _EventRecord
    Public Const EventAddr As UInt32 = 10000
    Public Structure _EventRecord
        Dim EventType As String  '事件类型（事件 警告 严重事件）
        Dim EventItem As String  '事件
        Dim EventDate As String
        Dim EventTime As String
        Dim MoreEvent_SmallAddr As UInt32
        Dim Remark As String
    End Structure
    '选中行
    Public selectID As Integer

    '多事件记录
    Public MoreEventRecord() As _MoreEventRecord
    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>
    ''' Keeps one string per measured quantity, while enum_MoreEventRecord_Small gives active and
    ''' reactive power two slots each.
    ''' </summary>
    Public Structure _MoreEventRecord
        Dim 母排UA As String
        Dim 母排UB As String
        Dim 母排UC As String
        Dim 母排UAB As String
        Dim 母排UBC As String
        Dim 母排UCA As String
        Dim 母排频率 As String
        Dim PCSUA As String
        Dim PCSUB As String
        Dim PCSUC As String
        Dim PCSUAB As String
        Dim PCSUBC As String
        Dim PCSUCA As String
        Dim PCS频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 传感器1数值 As String
        Dim 传感器2数值 As String
        Dim 传感器3数值 As String
        Dim 传感器4数值 As String
        Dim 传感器5数值 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
        Dim 无功功率 As String
    End Structure

    '事件——表1
    Public Enum enum_MoreEventRecord_Big
        历史记录数目 = 0
        最新记录标号 = 1

        事件 = 2

        年月 = 3
        日时 = 4
        分秒 = 5

        总数 = 6
    End Enum

    ''' <summary>
    ''' 总数 = 31 counts slots 0 to 30. These are 23 one-slot quantities (0 to 22), two power values
    ''' split into L and H slots (23/24 and 25/26), and four reserved slots (27 to 30).
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small
        母排UA = 0
        母排UB = 1
        母排UC = 2
        母排UAB = 3
        母排UBC = 4
        母排UCA = 5
        母排频率 = 6
        PCSUA = 7
        PCSUB = 8
        PCSUC = 9
        PCSUAB = 10
        PCSUBC = 11
        PCSUCA = 12
        PCS频率 = 13
        A相电流 = 14
        B相电流 = 15
        C相电流 = 16
        传感器1数值 = 17
        传感器2数值 = 18
        传感器3数值 = 19
        传感器4数值 = 20
        传感器5数值 = 21
        电池电压 = 22
        有功功率L = 23
        有功功率H = 24
        无功功率L = 25
        无功功率H = 26

        保留1 = 27
        保留2 = 28
        保留3 = 29
        保留4 = 30

        总数 = 31
    End Enum

    ''' <summary>
    ''' Starts as NormalSensor, because an enum field defaults to 0.
    ''' </summary>
    Public SensorType As _SensorType
    Public Enum _SensorType
        NormalSensor = 0
        EXPAIN24_1 = 1
        EXPAIN24_2 = 2
        EXPAIN8 = 3
    End Enum

    '从15开始
    Public FlexSensor_Num As _FlexibleSensor_Num
    ''' <summary>
    ''' Values start at 0 while the names start at sensor 15, so each value is the sensor number
    ''' minus 15. For example, sensor 20 has value 5, and the implicit 总数 is 10.
    ''' </summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15 = 0 'Point传感器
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

    Public FlexSensor8 As _FlexibleSensor_Num8
    ''' <summary>
    ''' Values run 0 to 7 for sensors 1 to 8, so each value is the sensor number minus 1, and 总数 is
    ''' 8.
    ''' </summary>
    Public Enum _FlexibleSensor_Num8
        扩展AIN8可编程传感器1 = 0 'Point传感器
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数
    End Enum

    ''' <summary>
    ''' The explicit False matches the default an unset Boolean field would have anyway.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
End Module
