' Module-wide shared state for the 9800N code: operation flags, character tables, font byte
' arrays, BigConfig blocks, and the structures for display strings, curves and event records.
' StrWord, OtherStrWord and LabelStrWord form one index space, in that order. string_Conversion_A
' encodes characters into that space and string_Conversion_B decodes them from it, so the tables
' must hold the same content between the two calls. Config_string carries the display strings that
' are packed into BigConfig_2000 and BigConfig_2500 and unpacked again. Every member is a
' module-level Public, so any code in the project can read or change it.
Imports NorleNix.Common.CommonClass

Module Define_9800N

    ''' <summary>
    ''' ClrFlashZK sets this back to zero when any font-area erase call returns False.
    ''' </summary>
    Public WorkNum As Byte = &H0S      '操作标号：0表示不操作；1：读取；2：设置参数；3：设置；4：控制'

    Public ReadWriteFlag As Boolean    '检测速度标志'
    Public InData() As UShort          '输入数据位'

    Public Tmr_Rxd_Flag As Boolean     '定时器标识'
    Public RemoteContorlFlag As Byte = &H1S    '远程操作标志'
    Public ReadModdataCount As Integer '下载遥控时每个16字节内容数目'

    Public JZDataBuf() As Long         '9400记录串口数据缓冲区'
    Public JZSJData(52) As UShort      '9400记录数据'
    Public ByteNum As String = ""

    ''' <summary>
    ''' Array bounds in VB are inclusive, so these three arrays hold 47, 238 and 13 elements.
    ''' </summary>
    Public RealTimeByteData(46) As UShort     '智能表次模块通道数组'
    Public RealTimeData(237) As UShort        '智能表配置数组'
    Public RealTimeDateExp(12) As UShort      '智能表设置数组'

    Public NowWriteZK As Boolean = False      '文字库是否正在更新？'
    Public ReadValueFlag As Boolean = False   '是正在读值而非刷新值'
    ''' <summary>
    ''' Second part of the character index. string_Conversion_A adds Len(StrWord) to a 1-based match
    ''' found here, and string_Conversion_B subtracts the same amount.
    ''' </summary>
    Public OtherStrWord As String    '英文文字表'
    Public OtherStrAsc As String
    ''' <summary>
    ''' Third part of the index, offset by Len(StrWord) + Len(OtherStrWord). A wide character found
    ''' in none of the three tables is encoded as two spaces.
    ''' </summary>
    Public LabelStrWord As String    '遥控标签表'
    Public MenuString As String

    ''' <summary>
    ''' First part of the character index. A character at 1-based position p gets index p - 1, so p
    ''' = 1 is stored as lead byte 0xFA with trail byte 0.
    ''' </summary>
    Public StrWord As String         '中文文字表'
    '----------------------------------------
    Public OtherStrWordUcode As String    '英文文字表'
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String    '遥控标签表'
    Public StrWordUcode As String         '中文文字表'
    Public WStrWordUcodeFlag As Boolean
    '------------------------------------------------
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    ''' <summary>
    ''' With inclusive bounds, Hzk holds 1024 rows of 24 bytes and Ezk holds 246 rows of 12 bytes.
    ''' Tzk and Qzk keep the same row widths with 512 rows each.
    ''' </summary>
    Public Hzk(1023, 23) As Byte         '中文字库'
    Public Ezk(245, 11) As Byte          '英文字库'
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte

    '汉字的数量'
    Public ReturnFlag As Boolean
    Public ZK_Num_HZ As Integer, ZK_Num_OHZ As Integer, ZK_Num_OASC As Integer, ZK_Num_Label As Integer
    Public Wi As Int16 = 0
    Public Si As Int16 = 0
    Public Oi As Int16 = 0
    Public Qi As Int16 = 0
    '-------------------------------------------------
    Public AllUnicode As New List(Of UShort)     'unicode表
    Public TmpUnicode As New List(Of UShort)     'unicode表
    '-------------------------------------------------
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
    Public BigConfig_1900 As BigConfig
    ''' <summary>
    ''' string_Conversion_A and _B use this block for two sensor strings of ten words each, at
    ''' offsets 0xAE and 0xD9. BigConfig_2500 is used for seven input strings starting at 0x05.
    ''' </summary>
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4100 As BigConfig
    Public BigConfig_4200 As BigConfig
    Public BigConfig_4300 As BigConfig
    Public BigConfig_5000 As BigConfig


    '参数结构体',这里的内容都是从文件里面读取得来
    Public Structure _Config_string
        ''' <summary>
        ''' Only the sensor 4 and 5 fields and input 1 to 7 fields are moved to and from BigConfig
        ''' by Config_string_Conversion_A and _B. The other fields are not touched by those
        ''' routines.
        ''' </summary>
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 扩展模块传感器3字符串 As String
        Public 扩展模块传感器4字符串 As String
        Public 扩展模块传感器5字符串 As String
        Public 扩展模块传感器6字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 输出口1显示字符串 As String
        Public 输出口2显示字符串 As String
        Public 输出口3显示字符串 As String
        Public 输出口4显示字符串 As String
        Public 输出口5显示字符串 As String
        Public 输出口6显示字符串 As String
        Public 输出口7显示字符串 As String
        Public 输出口8显示字符串 As String
        Public 输出口9显示字符串 As String
        Public 输出口10显示字符串 As String
        Public 扩展输入口9显示字符串 As String
        Public 扩展输入口10显示字符串 As String
        Public 扩展输入口11显示字符串 As String
        Public 扩展输入口12显示字符串 As String
        Public 扩展输入口13显示字符串 As String
        Public 扩展输入口14显示字符串 As String
        Public 扩展输入口15显示字符串 As String
        Public 扩展输入口16显示字符串 As String


        Public 维护警告字符串 As String
        Public 云服务站点名 As String
        Public 云服务域名地址 As String
        Public 云服务密码 As String
        Public 模块描述1 As String
        Public 模块描述2 As String

        Public 函数1显示字符串 As String
        Public 函数2显示字符串 As String
        Public 函数3显示字符串 As String
        Public 函数4显示字符串 As String
        Public 函数5显示字符串 As String
        Public 函数6显示字符串 As String
        Public 函数7显示字符串 As String
        Public 函数8显示字符串 As String
        Public 函数9显示字符串 As String
        Public 函数10显示字符串 As String
        Public 函数11显示字符串 As String
        Public 函数12显示字符串 As String
        Public 函数13显示字符串 As String
        Public 函数14显示字符串 As String
        Public 函数15显示字符串 As String
        Public 函数16显示字符串 As String
        Public 函数17显示字符串 As String
        Public 函数18显示字符串 As String
        Public 函数19显示字符串 As String
        Public 函数20显示字符串 As String

    End Structure
    '---------新加
    Public Config_string As _Config_string


    Public Structure Curve
        Public Points As Point()
    End Structure
    Public DisCurve As Curve

    '曲线定义'
    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' Members declared with Dim inside a Structure are Public, so these fields are as visible as
    ''' those in the other structures.
    ''' </summary>
    Public Structure _CurveDefine
        Dim Curve_Pro As Boolean       '修改进度'
        Dim Curve_Pro_BaseX As Integer    '修改时的进度'
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Type As _Curve_Type  '曲线类型'
        Dim Curve_User As Boolean        '是否用户曲线'
        Dim Curve_DefineName As _Curve_DefineName  '自定义曲线类型'
        Dim Curve_Index As Byte             '自定义曲线号'
        Dim Curve_Name As String            '自定义曲线名称'
        Dim Curve_Caption As String         '自定义曲线描述'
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
        自定义电流电压曲线
    End Enum
    Public Const EventAddr As UInt32 = 10000      '历史记录区'
    Public Const EventCount As UInt16 = 398

    Public EventRecord() As _EventRecord
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16
    Public ContrPassword As UInt16 = &H13E '密码=318'
    Public Structure _EventRecord
        Public EventType As String        '事件类型'
        Public EventItem As String        '事件项名称'
        Public EventDate As String        '事件记录日期'
        Public EventTime As String        '事件记录时刻'
        Public MoreEvent_SmallAddr As UInt32    '多事件记录在一级事件中的存储地址'
    End Structure

    '专门储存多事件记录
    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord() As _MoreEventRecord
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

    End Structure

    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>
    ''' 总数 is the last member, so its value equals the number of members before it: 6 here and 25 in
    ''' enum_MoreEventRecord_Small. Inserting a member ahead of it changes that count.
    ''' </summary>
    Enum enum_MoreEventRecord_Big
        历史记录数目
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum
    ''' <summary>
    ''' Members follow the field order of _MoreEventRecord, with two reserved slots added before 总数.
    ''' </summary>
    Enum enum_MoreEventRecord_Small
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
        有功功率
        保留1
        保留2
        总数
    End Enum

    Public selectID As Integer

End Module
