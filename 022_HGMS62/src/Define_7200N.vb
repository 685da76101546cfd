' Holds the tool's shared state as module-level globals: register read buffers, the BigConfig
' blocks, the Chinese character tables used to encode display text, password fields, event record
' layouts and curve editing state. The routines in HGM7200NMain_F read and write these fields
' directly, so their contents depend on call order. For example, ReadAllUnicode fills InData
' through ReadWriteData and then copies it into ConstHZ_Str and NewHZ_Str. The config string
' routines later index those two strings.
Imports System.IO.Ports
Imports NorleNix.Common

Module Define_7200N
	''' <summary>
	''' Receives register values after a read. ReadAllUnicode takes its two counts from InData(0)
	''' and InData(1), then expects its second read to replace them with character codes starting
	''' again at InData(0).
	''' </summary>
	Public InData() As UInt16

	Public Structure Cmd_Loc
		Dim WritePicture As Boolean
		Dim ReadExpConfig As Boolean
		Dim ReadAIN24Config As Boolean
		Dim EditPLC As Boolean
		Dim RestoreCharacterDB As Boolean
	End Structure

	''' <summary>
	''' ClrFlashZK sets this to 0 when either of its ZiKu calls fails.
	''' </summary>
	Public WorkNum As Byte = 1		'日控版本标识
	Public RemoteContorlFlag As Byte = 1	'远程控制标识
	''' <summary>
	''' VB upper bounds are inclusive, so this array holds 47 values and RealTimeData holds 304.
	''' </summary>
	Public RealTimeByteData(46) As UInt16
	Public RealTimeData(303) As UInt16
	Public JZSJData(56) As UInt16	'进入校准时，显示的数据，在文本文件中有对应的信息
	''' <summary>
	''' WriteFont rebuilds this from GetZiku output and passes half its length as the count.
	''' </summary>
	Public ByteNum As String = ""
	Public ComCmd_Loc As Cmd_Loc
	Public Tmr_Rxd_Flag As Boolean
	Public ReadModdataCount As Integer
	Public JZDataBuf() As Long	'校准测量值缓冲，1个通道4个字节
	Public OtherStrWord As String	'存储I2C 测量的非UCode 数据的字符串
	Public OtherStrAsc As String	'存储 De-Ucode 过滤得到的非中文数据
	Public LabelStrWord As String
	Public MenuString As String
	Public NowWriteZK As Boolean = False
	Public ReadValueFlag As Boolean = False
	''' <summary>
	''' These two strings form one ordered list, ConstHZ_Str followed by NewHZ_Str. A character's
	''' position in that list is the code stored in configuration words, so existing characters must
	''' keep their order and new ones may only be appended.
	''' </summary>
	Public ConstHZ_Str As String	'已有的汉字数据
	Public NewHZ_Str As String	'需要重新写入的汉字数据
	''' <summary>
	''' Set by WriteZiKu whenever it appends a character to NewHZ_Str.
	''' </summary>
	Public Flag_WriteNewWord As Boolean
	''' <summary>
	''' Each row count is the upper bound plus one: 1024 rows of 24 bytes here, 246 rows of 12 in
	''' Ezk, 512 of 24 in Tzk and 512 of 12 in Qzk.
	''' </summary>
	Public Hzk(1023, 23) As Byte
	Public Ezk(245, 11) As Byte
	Public Tzk(511, 23) As Byte
	Public Qzk(511, 11) As Byte
	Public Wi As Short = 0
	Public Si As Short = 0
	Public Oi As Short = 0
	Public Qi As Short = 0
	Public OtherStrWordUcode As String
	Public OtherStrAscUcode As String
	Public LabelStrWordUcode As String
	Public StrWordUcode As String
	Public WStrWordUcodeFlag As Boolean
	Public WriteChinese As Boolean
	Public WriteOther As Boolean
	Public ReturnFlag As Boolean
	Public LanguageNameStr As String
	Public LanguagePath As String
	Public ZK_Num_HZ As Integer	'特征码汉字个数
	Public ZK_Num_OHZ As Integer	'特殊数据汉字个数
	Public ZK_Num_OASC As Integer	'特殊数据asc字符个数
	Public ZK_Num_Label As Integer	'菜单字符个数

	''' <summary>
	''' String_Conversion_Config and Config_Conversion_String keep display text in the ConfigList of
	''' BigConfig_2000, BigConfig_2500 and BigConfig_1900, two bytes per word.
	''' </summary>
	Public BigConfig_1000 As BigConfig
	Public BigConfig_1100 As BigConfig
	Public BigConfig_1200 As BigConfig
	Public BigConfig_1300 As BigConfig
	Public BigConfig_1400 As BigConfig
	Public BigConfig_1500 As BigConfig
	Public BigConfig_1600 As BigConfig
	Public BigConfig_1700 As BigConfig
	Public BigConfig_1900 As BigConfig
	Public BigConfig_2000 As BigConfig
	Public BigConfig_2500 As BigConfig
	Public BigConfig_3000 As BigConfig
	Public BigConfig_4000 As BigConfig
	Public BigConfig_4100 As BigConfig
	Public BigConfig_4200 As BigConfig
	Public BigConfig_4500 As BigConfig '铁路模式配置

	Public Structure _Config_string
		Public 传感器1字符串 As String
		Public 传感器2字符串 As String
		Public 传感器3字符串 As String
		Public 传感器4字符串 As String
		Public 传感器5字符串 As String
		Public 开关量输入口1显示字符串 As String
		Public 开关量输入口2显示字符串 As String
		Public 开关量输入口3显示字符串 As String
		Public 开关量输入口4显示字符串 As String
		Public 开关量输入口5显示字符串 As String
		Public 开关量输入口6显示字符串 As String
		Public 开关量输入口7显示字符串 As String
		Public 开关量输入口8显示字符串 As String
		Public 开关量输入口9显示字符串 As String
		Public 维护警告字符串 As String
		Public 云服务站点名 As String '云服务
		Public 云服务域名地址 As String
		Public 云服务密码 As String
		Public GSM站点信息 As String
	End Structure
	''' <summary>
	''' Only sensor strings 4 and 5, the nine input labels and the maintenance warning are converted
	''' to and from BigConfig words by String_to_Config and Config_to_String.
	''' </summary>
	Public Config_string As _Config_string
	Public Enum _Curve_Type
		温度
		油压
		液位
	End Enum
	Public Structure Curve
		Dim Points() As Point
	End Structure
	Public DisCurve As Curve	'当前显示的曲线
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
	Public CurveDefine As _CurveDefine	'当前选择所编辑的曲线
	Public Enum _Curve_DefineName
		自定义电阻曲线
		自定义4_20mA
		自定义0_5V
		自定义电流电压曲线
	End Enum

	Public IFWriteContrPassword As Boolean	'是否更改控制器密码标识
	Public ContrPassword As UInt16	'ContrPassword为控制器原密码
	Public TempContrPassword As String = ""	'TempContrPassword为要写入的控制器新密码
	Public ModPassword As UInt16
	''' <summary>
	''' Starts at -1, a value outside the UInt16 range that ContrPassword and ModPassword can hold.
	''' </summary>
	Public InputPassword As Integer = -1

	Public Const EventAddr As UInt32 = 10000
	Public Const EventCount As UInt16 = 596
	Public EventRecord() As _EventRecord
	Public Structure _EventRecord
		Dim EventType As String
		Dim EventItem As String
		Dim EventDate As String
		Dim EventTime As String
		Dim EventSPN As String
		Dim EventFMI As String
		Dim MoreEvent_SmallAddr As UInt32	'更多历史记录(记录寄存地址)小标号
	End Structure

	Public Const MoreEventAddr As UInt32 = 30000
	''' <summary>
	''' 总数 comes last, so its value, 6, equals the number of members before it.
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
	Public MoreEventRecord() As _MoreEventRecord
	Public MoreEventRecord_SmallAddr As UInt32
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
		Dim 保留1 As String
		Dim 保留2 As String
	End Structure
	''' <summary>
	''' Members follow the field order of _MoreEventRecord, so each member's value is that field's
	''' position. 总数 equals 25, the number of fields.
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
		有功功率
		保留1
		保留2
		总数
	End Enum

#Region "AIN24 Zone"
	Public selectID As Integer	' -1 代表没有选中传感器；1代表选中OM；0代表选中IR；
#End Region

End Module
