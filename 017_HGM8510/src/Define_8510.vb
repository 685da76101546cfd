' Shared program-wide state held as public module fields, with no methods. It covers flags and
' buffers for reading and writing device data, the BigConfig instances, curve and sensor
' selection, event-record layouts, and a picture buffer with fixed addresses. Other code reads and
' writes these fields directly, so every value here is shared by all callers. Arrays declared with
' an upper bound hold bound + 1 zero-filled elements, so RealXBData(707) holds 708 values.
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports NorleNix.CDataBase
Imports System.Drawing.Point
Imports NorleNix.Language


Module Define_8510
    Public ReadWriteFlag As Boolean
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until some caller assigns or ReDims it, and
    ''' indexing it earlier throws.
    ''' </summary>
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer

    Public JZDataBuf() As Long

    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String

    Public StrWord As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public WStrWordUcodeFlag As Boolean

    
    Public Structure _Config_string
        Public 传感器1字符串 As String
    End Structure
    ''' <summary>
    ''' Config_string is a structure, so a copy taken into a local variable is independent; changes
    ''' must go through this field to stay shared.
    ''' </summary>
    Public Config_string As _Config_string

    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public ReturnFlag As Boolean


    Public NowWriteZK As Boolean = False

    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' None of these BigConfig fields is created with New, so each is Nothing until assigned;
    ''' BigConfigList below is a separate list that starts empty.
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
    Public BigConfig_EXPAIN8 As BigConfig
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN24_2 As BigConfig
    Public BigConfig_Maintenance As BigConfig
    Public BigConfig_DefineXY As BigConfig
    Public BigConfig_DefineBus As BigConfig
    Public BigConfig_DisplaySet As BigConfig
    Public BigConfig_AnalogOutput As BigConfig


    ''' <summary>
    ''' All flags default to False. Because ComCmd_Loc is a structure, setting a field through
    ''' ComCmd_Loc itself changes the shared copy, while a copied local does not.
    ''' </summary>
    Public Structure Cmd_Loc
        Public ReadExpConfig As Boolean
        Public ReadAIN8Config As Boolean
        Public ReadAIN24Config As Boolean
        Public EditPLC As Boolean
        Public ReadMultiGenSet As Boolean
        Public RestoreStandardCharDB As Boolean
        Public ReadXBData As Boolean
    End Structure
    Public ComCmd_Loc As Cmd_Loc
    Public BigConfigList As New List(Of BigConfig)
    Public IFWriteContrPassword As Boolean
    ''' <summary>
    ''' Starts at -1, a value distinct from any non-negative password entry.
    ''' </summary>
    Public InputPassword As Integer = -1
    Public TempContrPassword As String = ""
    Public ModPassword As UShort


    Public RemoteContorlFlag As Byte = 1

    Public ByteNum As String = ""
    Public WorkNum As Byte = 1


    ''' <summary>
    ''' Bound 0 gives a single element until resized.
    ''' </summary>
    Public MultiGenSetData(0) As UShort
    '----------------------------------------------------------------------------------
    '*****************************记录实时数据-是遥信遥测数据 **********
    Public RealXBData(707) As UShort     '要求定义数组，否则初始值为0 
    ''' <summary>
    ''' These hold 155, 13 and 411 elements respectively.
    ''' </summary>
    Public RealTimeByteData(154) As UShort
    Public RealTimeDateExp(12) As UShort  '已修改
    Public RealTimeData(410) As UShort


    '记轮询记录的报警记录
    Public JZSJData(68) As UShort  '已修改   '历史记录长度
    Public TealTimeData_ECU(75) As UShort
    '未用的数组
    '----------------------------------------------------------------------------------

    ' 定义曲线所需的属性包括坐标数组
    Public Structure Curve
        ''' <summary>
        ''' Points is Nothing until a caller fills it.
        ''' </summary>
        Public Points() As Point
    End Structure
    Public DisCurve As Curve     '曲线


    Public Structure _CurveDefine
        Public Curve_Pro As Boolean
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean             '用户自定义曲线
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String    '曲线名称
        Public Curve_Caption As String    '中文标题 
    End Structure
    Public CurveDefine As _CurveDefine     '曲线定义

    ''' <summary>
    ''' Members number from 0, so 总数 equals 8, the count of sensors before it.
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
    Public FlexSensor8 As _FlexibleSensor_Num8

    ''' <summary>
    ''' Numbering starts at 0 despite the 15 to 24 in the names, so 扩展AIN24可编程传感器15 is 0 and 总数 is
    ''' 10.
    ''' </summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15        'HGM8510里为NUM15
        扩展AIN24可编程传感器16        'HGM8510里为NUM16
        扩展AIN24可编程传感器17        'HGM8510里为NUM17
        扩展AIN24可编程传感器18        'HGM8510里为NUM18
        扩展AIN24可编程传感器19        'HGM8510里为NUM19
        扩展AIN24可编程传感器20        'HGM8510里为NUM20
        扩展AIN24可编程传感器21        'HGM8510里为NUM21
        扩展AIN24可编程传感器22        'HGM8510里为NUM22
        扩展AIN24可编程传感器23        'HGM8510里为NUM23
        扩展AIN24可编程传感器24        'HGM8510里为NUM24
        总数
    End Enum
    Public FlexSensor_Num As _FlexibleSensor_Num


    Public Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum
    Public SensorType As _SensorType

    Public SelectSensorID As Integer

    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线          '电压电流曲线
        有功输出曲线kW            '有功功率传感器曲线
        无功输出曲线kvar          '无功功率传感器曲线  
        油耗曲线
    End Enum
    Public Enum _Curve_Type     '曲线类型
        温度
        油压
        液位
        油耗
    End Enum

    '*****************事件记录******************
    Public Enum enum_MoreEventRecord_Big
        历史记录数目
        最新记录标号
        事件
        年月                '年月
        日时                  '日小时
        分秒                 '分秒
        总数
    End Enum
    ''' <summary>
    ''' Positions run 0 to 29 with 总数 = 30. Active and reactive power each take an L and an H
    ''' position, and four reserved slots follow. _MoreEventRecord matches these positions only from
    ''' 市电UA through 电池电压 (0 to 21).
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
    ''' One displayed event; MoreEvent_SmallAddr keeps the address of the history record tied to the
    ''' event.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInteger  '历史记录地址
        Public Remark As String                 '备注
    End Structure

    ''' <summary>
    ''' Nothing until ReDim sizes it to the number of records being shown.
    ''' </summary>
    Public EventRecord() As _EventRecord

    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInteger
    ''' <summary>
    ''' One string per measured value, with active and reactive power each reduced to a single
    ''' field.
    ''' </summary>
    Public Structure _MoreEventRecord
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

    Public selectID As Integer


    ''' <summary>
    ''' Created empty when the module is first used.
    ''' </summary>
    Public ListPicDataStr As New List(Of UInteger)


    Public Const pic_W As Integer = 480
    Public Const pic_H As Integer = 272
    ''' <summary>
    ''' The height bound comes first, so PicData(271, 479) is indexed row then column and holds 272
    ''' × 480 = 130,560 values.
    ''' </summary>
    Public PicData(pic_H - 1, pic_W - 1) As UShort

    ''' <summary>
    ''' The two picture start addresses differ by &amp;H20000 (131,072).
    ''' </summary>
    Public Const StartPic_Addr As UInteger = &H81A0000UI
    Public Const StartPic1_Addr As UInteger = &H81C0000UI

    ''' <summary>
    ''' Event records and extended event records use separate base addresses, 20,000 apart.
    ''' </summary>
    Public Const EventAddr As UInteger = 10000
    Public Const MoreEventAddr As UInteger = 30000

End Module
