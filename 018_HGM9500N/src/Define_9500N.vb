''' <summary>
''' Holds program-wide shared state: flags, fixed-size UShort buffers, string tables, BigConfig
''' slots and event-record arrays, plus the structures and enums that describe event records, curves
''' and sensor types. Being a Module, each Public field has one copy per process and can be reached
''' from anywhere in the project without qualification, so every reader and writer of these buffers
''' shares the same storage. No methods are declared, so no call order is enforced here. Arrays
''' declared without bounds start as Nothing and must be sized before they are indexed.
''' </summary>
Module Define_9500N


    ''' <summary>
    ''' Starts at 1 through the &amp;H1 literal rather than the Byte default of 0; RemoteContorlFlag
    ''' below is initialized the same way.
    ''' </summary>
    Public WorkNum As Byte = &H1
    Public RemoteContorlFlag As Byte = &H1
    Public ReadWriteFlag As Boolean
    ' <summary>
    ' 标识查看实时数据
    ' </summary>
    Public RealTimeDataFlag As Boolean

    ''' <summary>
    ''' A VB array bound is the inclusive upper index, so (119) gives 120 elements, 0 through 119;
    ''' the same rule sizes every fixed buffer below, e.g. RealTimeData(382) holds 383 values.
    ''' </summary>
    Public RealTimeByteData(119) As UShort
    Public RealTimeByteData_AIN23(104) As UShort
    Public RealTimeData(382) As UShort
    Public RealTimeDataExpand(60) As UShort
    Public RealTimeDataMIO14(5) As UShort
    Public RealTimeDateExp(12) As UShort
    Public THDData(65) As UShort
    Public JZSJData(52) As UShort
    Public TealTimeData_ECU(90) As UShort
    Public RealTimeData_Indication_V64(2) As UShort
    Public RealTimeData_V66(49) As UShort
    Public ByteNum As String = ""


    ''' <summary>
    ''' Declared without bounds, InData is Nothing until ReDim or an assignment gives it storage,
    ''' and indexing it before then throws NullReferenceException.
    ''' </summary>
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer

    ''' <summary>
    ''' Like InData, JZDataBuf is Nothing until it is sized.
    ''' </summary>
    Public JZDataBuf() As Long 'Read jizhan data valule

    Public OtherStrWord As String 'Word 中文和码表单字
    Public OtherStrAsc As String 'ASCII 中文和码表单字
    Public LabelStrWord As String     'Word 中文和码表
    Public MenuString As String   'Word 中文和码表
    Public StrWord As String 'Word 中文和码表

    Public OtherStrWordUcode As String 'Word 中文和码表单字 Unicode
    Public OtherStrAscUcode As String 'ASCII 中文和码表单字 Unicode
    Public LabelStrWordUcode As String     'Word 中文和码表 Unicode
    Public StrWordUcode As String 'Word 中文和码表 Unicode
    Public WStrWordUcodeFlag As Boolean
    Public WriteChinese As Boolean 'Write label,menu ,language info flag; False:Write Other
    Public WriteOther As Boolean 'Write Other string any information , True:Write Other
    Public NowWriteZK As Boolean = False 'Current is write zk parameter
    Public ReadValueFlag As Boolean = False 'read value
    Public InputPassword As Integer = -1

    Public TempContrPassword As String = ""

    Public ReturnFlag As Boolean 'Return Flag


    '定义连续修改变量
    Public BigConfigList As New List(Of BigConfig)
    ''' <summary>
    ''' BigConfigList above is constructed by its own initializer and starts empty, while these
    ''' BigConfig fields have no New and hold only what is assigned to them elsewhere.
    ''' </summary>
    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig

    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_EXPOutput As BigConfig
    '=============================
    '扩展模块8路
    Public BigConfig_EXPAIN8 As BigConfig
    '扩展模块23路1
    Public BigConfig_EXPAIN23_1 As BigConfig
    Public BigConfig_EXPAIN23_2 As BigConfig
    '扩展模块24路1
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN24_2 As BigConfig

    '4700扩展模块
    Public BigConfig_4700 As BigConfig
    '自定义XY标定
    Public BigConfig_DefXY As BigConfig

    Public BigConfig_MIO14_1 As BigConfig
    Public BigConfig_MIO14_2 As BigConfig

    '8600模块
    Public BigConfig_8600 As BigConfig


    ''' <summary>
    ''' Cmd_Loc is a Structure, so ComCmd_Loc starts with all six flags False, and assigning it to
    ''' another variable copies the flags instead of sharing them.
    ''' </summary>
    Public ComCmd_Loc As Cmd_Loc
    Public CurveDefine As _CurveDefine
    Public IFWriteContrPassword As Boolean

    Public ModPassword As UShort

    'Event Record
    Public Const EventAddr As UInt32 = 10000
    ''' <summary>
    ''' Nothing until sized, so its length cannot be read before an array is assigned; the same
    ''' holds for MoreEventRecord.
    ''' </summary>
    Public EventRecord() As _EventRecord

    Public selectID As Integer


    'More Event Record
    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInt32

    ''' <summary>
    ''' Enum fields default to 0, so SensorType starts as NormalSensor and FlexSensor23,
    ''' FlexSensor_Num and FlexSensor8 start at their first members until they are assigned.
    ''' </summary>
    Public SensorType As _SensorType
    Public FlexSensor23 As _FlexibleSensor_Num23
    Public FlexSensor_Num As _FlexibleSensor_Num
    Public FlexSensor8 As _FlexibleSensor_Num8


    ''' <summary>
    ''' An entry that was never filled has Nothing in each String field, not an empty string, and 0
    ''' in MoreEvent_SmallAddr.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInt32
        Public Remark As String
    End Structure


#Region "更多的记录结构定义"

    ''' <summary>
    ''' Each reading is kept as display text; 有功功率 and 无功功率 are one String each here, while
    ''' enum_MoreEventRecord_Small gives each of them a low and a high slot.
    ''' </summary>
    Public Structure _MoreEventRecord
        '保存更多的小记录  36条
        Public 市电UA As String
        Public 市电UB As String
        Public 市电UC As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String

        Public 发电UA As String
        Public 发电UB As String
        Public 发电UC As String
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

        Public 无功功率 As String

    End Structure


    ''' <summary>
    ''' Values run from 0 in declaration order: 市电 slots 0–6, 发电 slots 7–13, currents 14–16, 水温温度值
    ''' to 电池电压 17–21, 有功功率L/H 22–23, 无功功率L/H 24–25 and 保留1–4 26–29, so 总数 evaluates to 30, the
    ''' count of slots before it.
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

    ''' <summary>
    ''' 历史记录数目 is 0 and 分秒 is 5, so 总数 evaluates to 6.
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
#End Region


    Public Enum _Curve_Type
        温度
        油压
        液位
        流量
    End Enum

    'Curve
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        有功输出曲线kW
        无功输出曲线kvar
    End Enum

    Public Enum _SensorType
        NormalSensor
        EXPAIN23_1
        EXPAIN23_2
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
        EXPAIN23_1_11
        EXPAIN23_1_12
        EXPAIN23_2_11
        EXPAIN23_2_12
        EXPMIO14_1
        EXPAIO14_2
    End Enum

    ''' <summary>
    ''' The member named 15 has value 0, so each member's value is the number in its name minus 15,
    ''' and 总数 is 10.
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
    ''' Here the member named 13 is 0, so a value is the name's number minus 13, and 总数 is 12.
    ''' </summary>
    Public Enum _FlexibleSensor_Num23
        扩展AIN24可编程传感器13
        扩展AIN24可编程传感器14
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
    ''' A value is the name's number minus 1, and 总数 is 8.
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

    Public Structure Curve
        Public Points() As Point
    End Structure

    Public Structure _Config_string
        Public 传感器1字符串 As String
    End Structure

    Public Config_string As _Config_string

    ''' <summary>
    ''' As a Structure, CurveDefine starts with False flags, zero bases and index, the first member
    ''' of each enum, and Nothing strings.
    ''' </summary>
    Public Structure _CurveDefine
        Public Curve_Pro As Boolean 'Curve process flag:True-error process False:success process
        Public Curve_Pro_BaseX As Integer 'Curve process base value x
        Public Curve_Pro_BaseY As Integer 'Curve process base  value y
        Public Curve_Type As _Curve_Type 'Curve type
        Public Curve_User As Boolean 'True:"用户自定义特性曲线" False:Curve_DefineName
        Public Curve_DefineName As _Curve_DefineName 'True:Curve_User
        Public Curve_Index As Byte '"用户自定义特性曲线1,2,3,4,5,6" Curve define index
        Public Curve_Name As String 'Curve name
        Public Curve_Caption As String
    End Structure


    ''' <summary>
    ''' DisCurve.Points is Nothing until an array is assigned to it, so reading its Length earlier
    ''' throws.
    ''' </summary>
    Public DisCurve As Curve

    Public Structure Cmd_Loc
        Public ReadExpConfig As Boolean
        Public ReadAIN8Config As Boolean
        Public ReadAIN24Config As Boolean
        Public ReadAIN23Config As Boolean
        Public EditPLC As Boolean
        Public ReadExpMIO14 As Boolean
    End Structure

End Module
