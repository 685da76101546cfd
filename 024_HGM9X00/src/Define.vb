' Holds the program's shared state as module-level fields that any other code can read or write
' directly, with no locking or accessor in between: register arrays for configuration and live
' data, the single serial port, command request flags, display and font buffers, label strings and
' enumerations. Fixed arrays are declared by upper bound, so RealTimeSync(104) holds 105 words.
' Unsized arrays, and fields declared without New, stay Nothing until other code assigns them.
' Value-type structures such as ComCmd, ZK_Info and Config_string must be changed through the
' module field itself, because a copy taken into a local variable changes independently.
Imports System.IO.Ports
Imports System.Configuration

Module Define


    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, unlike CurrentMonitorContr, which is
    ''' created when the module initializes.
    ''' </summary>
    Public CurrentContr As NorleNix.Common
    ''' <summary>
    ''' 当前监视控制器
    ''' </summary>
    ''' <remarks></remarks>
    Public CurrentMonitorContr As New NorleNix.Common
    ''' <summary>
    ''' 完整的配置寄存器值,大小在 More Para 界面使用
    ''' </summary>
    ''' <remarks></remarks>
    Public InitConfig() As UInt16

    ''' <summary>
    ''' 配置寄存器值,大小在 Basic Setting 界面
    ''' </summary>
    ''' <remarks></remarks>
    Public IndataConfig() As UInt16
    ''' <summary>
    ''' 修改后的参数值,用于设定时发送,ModConfig不能取[0]下标,只能取[1]以上
    ''' </summary>
    ''' <remarks></remarks>
    Public ModConfig() As UInt16 = Nothing


    ''' <summary>
    ''' 实时数据，内容不包括历史 报警类型
    ''' </summary>
    ''' <remarks></remarks>
    Public RealTimeData() As UInt16
    ''' <summary>
    ''' 实时bit数据,直接是位值  
    ''' </summary>
    ''' <remarks></remarks>
    Public BitData() As UInt16
    ''' <summary>
    ''' v92ger92新增GSM
    ''' </summary>
    ''' <remarks></remarks>
    Public BitDataV92(0) As UInt16

    ''' <summary>
    ''' Holds 105 words at indices 0 to 104. ReadSyncFlag starts False.
    ''' </summary>
    Public RealTimeSync(104) As UInt16
    Public ReadSyncFlag As Boolean = False

    ''' <summary>
    ''' Holds eight words at indices 0 to 7.
    ''' </summary>
    Public RealTimeData_AIN8(7) As UInt16

    ''' <summary>
    ''' 9600市电版本的数据,28+3+4=35,包括控制器型号,ePROM ID号与版 本号 共7字
    ''' </summary>
    ''' <remarks></remarks>
    Public RealTimeData2(34) As UInt16

    ''' <summary>
    ''' Curve_CommBox only holds a reference to an existing ComboBox and is Nothing until set.
    ''' </summary>
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox

    Public ReadWriteFlag As Boolean
    Public CRCL As Byte
    Public CRCH As Byte
    ''' <summary>
    ''' 从设定端口传入的寄存器值,用于传输时缓冲
    ''' </summary>
    ''' <remarks></remarks>
    Public InData() As UInt16 = Nothing
    Public ModAddr As Byte
    Public ModAddr1 As Byte

    ''' <summary>
    ''' Created once with default SerialPort settings. Nothing in this module sets its port name or
    ''' speed or opens it, so the caller must do that before any transfer.
    ''' </summary>
    Public COM As New SerialPort

    ''' <summary>
    ''' Holds 88 bytes at indices 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' These byte tables are sized by upper bounds: Hzk is 1024 rows of 24 bytes and Ezk is 246
    ''' rows of 12. Tzk and Qzk have 512 rows each (&amp;H1FF is 511), of 24 and 12 bytes, and
    ''' PicData is 272 rows of 60.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(&H1FF, 23) As Byte
    Public Qzk(&H1FF, 11) As Byte
    Public PicData(271, 59) As Byte

    ''' <summary>
    ''' All these strings start as Nothing, not empty, so comparisons or length checks made before
    ''' the first assignment must allow for that.
    ''' </summary>
    Public LabelStrWord As String
    Public MenuString As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public OtherStrWord As String
    Public OtherStrAsc As String

    Public StrWord As String
    ''' <summary>
    ''' 报警号
    ''' </summary>
    ''' <remarks></remarks>
    Public WorkNum As Byte
    ''' <summary>
    ''' 回屏显示的延迟时间
    ''' </summary>
    ''' <remarks></remarks>
    Public DelayDisplayTime As Byte

    ''' <summary>
    ''' 只读一次
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadWriteOneOnly As Boolean = False
    ''' <summary>
    ''' 主窗体实例
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents fr As New Form
    ''' <summary>
    ''' Handles binds this empty handler to whichever Form fr currently refers to. Assigning a new
    ''' Form to fr moves the binding, and moving the mouse into the form has no effect.
    ''' </summary>
    Public Sub fr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles fr.MouseEnter
    End Sub
    ''' <summary>
    ''' 快速输入时的标记
    ''' </summary>
    ''' <remarks></remarks>
    Public InputFlag As Boolean = True
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Public MIO14Module As UInt16 = 0
#Region "语言设置"
    ''' <summary>
    ''' Values are fixed explicitly at 0, 1 and 2, so the enum can be cast to and from stored
    ''' integers.
    ''' </summary>
    Public Enum Language
        简体中文 = 0
        英文 = 1
        繁体中文 = 2
    End Enum

#End Region
#Region "修改码"
    ''' <summary>
    ''' Integer counters that start at 0.
    ''' </summary>
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer



    Public ZK_Info As _ZK_Info
    ''' <summary>
    ''' Value type, so its fields are set through ZK_Info directly; a copy taken into a local does
    ''' not update the shared one.
    ''' </summary>
    Public Structure _ZK_Info
        ''' <summary>
        ''' 1:新增2:修改
        ''' </summary>
        ''' <remarks></remarks>
        Public NewZK_Num As Integer
        Public NewZk_MaxNum As Integer
        Public NewZK_Str As String
        Public NewZK_Unicode As String
        Public FixZK_Num As Integer
        Public FixZk_Str As String
        ''' <summary>
        ''' These four Boolean members all start False in the shared ZK_Info.
        ''' </summary>
        Public ReWriteZK As Boolean
        Public LangString_WriteZk As Boolean
        Public Restore_ZK As Boolean
        Public Restore_BZZK As Boolean
    End Structure

#End Region

#Region "EventLog"
    ''' <summary>
    ''' 有条数限制,初始为0,最大为50
    ''' </summary>
    ''' <remarks></remarks>
    Public EventLog(,) As String
#End Region

#Region "变量定义"
    ''' <summary>
    ''' 配置变量名称
    ''' </summary>
    ''' <remarks></remarks>
    Public GetName() As String
    ''' <summary>
    ''' 执行
    ''' </summary>
    ''' <remarks></remarks>
    Public GetActionName() As String
    ''' <summary>
    ''' Both are Nothing until other code fills them.
    ''' </summary>
    Public GetActionName_MIO14() As String
    Public GetValue() As String
#End Region

#Region "命令"
    ''' <summary>
    ''' Every Boolean in ComCmd starts False and every numeric member starts at 0, so no request is
    ''' pending at start-up.
    ''' </summary>
    Public ComCmd As Cmd
#End Region

#Region "颜色"
    ''' <summary>
    ''' Both brushes are created once and shared for the program's lifetime: a green-yellow fill and
    ''' black text.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
#End Region

#Region "结构"
    ''' <summary>
    ''' Value type whose members default to False or 0. RData has its own documented rule of being
    ''' set and then cleared once a read succeeds; the other flags carry no such rule in this
    ''' module.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        ''' <summary>
        ''' 远程控制,1清报警,2写时钟
        ''' (1)HGM6100压缩机版本控制器:
        ''' 0x01-启动；
        ''' 0x02-停止；
        ''' 0x03-运行；
        ''' 0x04-进入半自动；
        ''' 0x05-退出半自动；
        ''' 0x06-进入单机模式；
        ''' 0x07-退出单机模式
        ''' 
        ''' 0x08-重载设定；
        ''' 0x09-开机保养；
        ''' 0x0A-关机保养；
        ''' 0x0B-退出维修
        ''' 
        ''' (2)HAT530M/8851/8851T/8511G控制器:
        ''' 0x01-开机;
        ''' 0x02-关机;
        ''' 0x03-从后台控温运行;
        ''' 0x04-进入半自动模式;
        ''' 0x05-退出半自动模式;
        ''' 0x06-进入单吸模式;
        ''' 0x07-退出单吸模式;
        ''' 0x08-重新加载配置;
        ''' 0x09-转速置0,强制预热;
        ''' 0x0A-转速置0,强制停机;
        ''' 0x0B-强制停机后启动运转控制器;
        ''' 0xFF-强制停机测试模式。
        ''' 
        ''' (3)HAT901/903 控温,控温与下计量
        ''' </summary>
        ''' <remarks></remarks>
        Public RemoteControl As Byte

        ''' <summary>
        ''' 置位,读取成功后清零
        ''' </summary>
        ''' <remarks></remarks>
        Public RData As Byte
        Public RModeConfig As Boolean
        ''' <summary>
        ''' lcd截屏
        ''' </summary>
        ''' <remarks></remarks>
        Public RLCDDisPlay As Boolean
        ''' <summary>
        ''' Booleans that start False.
        ''' </summary>
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        ''' <summary>
        ''' 清人工校正时高4位清零,低4位决定是否清零
        ''' </summary>
        ''' <remarks></remarks>
        Public WriteJZData As UInt32
        Public WriteFlag As Boolean
        ''' <summary>
        ''' 写单一个汉字
        ''' </summary>
        ''' <remarks></remarks>
        Public WriteChars As Boolean

        Public WriteLangString As Boolean
        Public ReadUcode As Boolean


        ''' <summary>
        ''' Start False.
        ''' </summary>
        Public WritePLC As Boolean
        Public ReadPLC As Boolean
        Public ReadPLCDebugData As Boolean

        Public WritePicture As Boolean

    End Structure
#End Region
    ''' <summary>
    ''' Nothing until set.
    ''' </summary>
    Public LanguageNameStr As String
    Public LanguagePath As String

    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    ''' <summary>
    ''' Declared as Byte, so any index it holds must stay within 0 to 255.
    ''' </summary>
    Public ConfigIndex As Byte

    Public Config_string As _Config_string
    ''' <summary>
    ''' One String per display label, all Nothing until set. The groups are five sensors, thirteen
    ''' switch inputs, three maintenance alarms, sixteen expansion inputs, and ten programmable
    ''' sensors (15 to 24) for each of two AIN24 modules. They continue with twenty functions, the
    ''' GSM site text, sixteen AIN8 entries, and nine entries for each of two MIO14 modules.
    ''' </summary>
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
        Public 开关量输入口10显示字符串 As String
        Public 开关量输入口11显示字符串 As String
        Public 开关量输入口12显示字符串 As String
        Public 开关量输入口13显示字符串 As String
        Public 维护1报警显示字符串 As String
        Public 维护2报警显示字符串 As String
        Public 维护3报警显示字符串 As String
        Public 扩展输入口1显示字符串 As String
        Public 扩展输入口2显示字符串 As String
        Public 扩展输入口3显示字符串 As String
        Public 扩展输入口4显示字符串 As String
        Public 扩展输入口5显示字符串 As String
        Public 扩展输入口6显示字符串 As String
        Public 扩展输入口7显示字符串 As String
        Public 扩展输入口8显示字符串 As String
        Public 扩展输入口9显示字符串 As String
        Public 扩展输入口10显示字符串 As String
        Public 扩展输入口11显示字符串 As String
        Public 扩展输入口12显示字符串 As String
        Public 扩展输入口13显示字符串 As String
        Public 扩展输入口14显示字符串 As String
        Public 扩展输入口15显示字符串 As String
        Public 扩展输入口16显示字符串 As String

        ''' <summary>
        ''' Numbering starts at 15 and follows the order of FlexibleSensor_Num, whose members 0 to 9
        ''' cover module 1 and 10 to 19 cover module 2.
        ''' </summary>
        Public 扩展AIN24模块1可编程传感器15显示字符串 As String
        Public 扩展AIN24模块1可编程传感器16显示字符串 As String
        Public 扩展AIN24模块1可编程传感器17显示字符串 As String
        Public 扩展AIN24模块1可编程传感器18显示字符串 As String
        Public 扩展AIN24模块1可编程传感器19显示字符串 As String
        Public 扩展AIN24模块1可编程传感器20显示字符串 As String
        Public 扩展AIN24模块1可编程传感器21显示字符串 As String
        Public 扩展AIN24模块1可编程传感器22显示字符串 As String
        Public 扩展AIN24模块1可编程传感器23显示字符串 As String
        Public 扩展AIN24模块1可编程传感器24显示字符串 As String

        Public 扩展AIN24模块2可编程传感器15显示字符串 As String
        Public 扩展AIN24模块2可编程传感器16显示字符串 As String
        Public 扩展AIN24模块2可编程传感器17显示字符串 As String
        Public 扩展AIN24模块2可编程传感器18显示字符串 As String
        Public 扩展AIN24模块2可编程传感器19显示字符串 As String
        Public 扩展AIN24模块2可编程传感器20显示字符串 As String
        Public 扩展AIN24模块2可编程传感器21显示字符串 As String
        Public 扩展AIN24模块2可编程传感器22显示字符串 As String
        Public 扩展AIN24模块2可编程传感器23显示字符串 As String
        Public 扩展AIN24模块2可编程传感器24显示字符串 As String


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
        Public GSM站点信息 As String

        ''' <summary>
        ''' Eight programmable-sensor labels in the order of FlexibleSensor_Num8 members 0 to 7,
        ''' followed by eight plain labels.
        ''' </summary>
        Public 扩展AIN8模块可编程传感器1显示字符串 As String
        Public 扩展AIN8模块可编程传感器2显示字符串 As String
        Public 扩展AIN8模块可编程传感器3显示字符串 As String
        Public 扩展AIN8模块可编程传感器4显示字符串 As String
        Public 扩展AIN8模块可编程传感器5显示字符串 As String
        Public 扩展AIN8模块可编程传感器6显示字符串 As String
        Public 扩展AIN8模块可编程传感器7显示字符串 As String
        Public 扩展AIN8模块可编程传感器8显示字符串 As String

        Public EXP_AIN8_Normal_1 As String
        Public EXP_AIN8_Normal_2 As String
        Public EXP_AIN8_Normal_3 As String
        Public EXP_AIN8_Normal_4 As String
        Public EXP_AIN8_Normal_5 As String
        Public EXP_AIN8_Normal_6 As String
        Public EXP_AIN8_Normal_7 As String
        Public EXP_AIN8_Normal_8 As String

        ''' <summary>
        ''' Each MIO14 module has two sensor labels, six input labels and one speed label; the same
        ''' set repeats for module 2.
        ''' </summary>
        Public MIO14_1传感器1字符串 As String
        Public MIO14_1传感器2字符串 As String
        Public MIO14_1输入口1字符串 As String
        Public MIO14_1输入口2字符串 As String
        Public MIO14_1输入口3字符串 As String
        Public MIO14_1输入口4字符串 As String
        Public MIO14_1输入口5字符串 As String
        Public MIO14_1输入口6字符串 As String

        Public MIO14_1转速字符串 As String

        Public MIO14_2传感器1字符串 As String
        Public MIO14_2传感器2字符串 As String
        Public MIO14_2输入口1字符串 As String
        Public MIO14_2输入口2字符串 As String
        Public MIO14_2输入口3字符串 As String
        Public MIO14_2输入口4字符串 As String
        Public MIO14_2输入口5字符串 As String
        Public MIO14_2输入口6字符串 As String

        Public MIO14_2转速字符串 As String
    End Structure

    ''' <summary>
    ''' Both start False.
    ''' </summary>
    Public WStrWordUcodeFlag As Boolean
    Public IfWriteConfig As Boolean

    ''' <summary>
    ''' 如果用户名与密码都为空，则可直接进入
    ''' </summary>
    ''' <remarks></remarks>
    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    ''' <summary>
    ''' Seven slots at indices 0 to 6, one for each entry of InitStr at the same index.
    ''' </summary>
    Public InitValue(6) As String

    Public PortShowSelectItemStr As String = ""

    ''' <summary>
    ''' A two-by-two string grid, indices 0 to 1 in each dimension, all Nothing at start.
    ''' </summary>
    Public OperatePW(1, 1) As String

    Public OperatePower As Byte
#Region "关闭窗体时的名称"
    ''' <summary>
    ''' Nothing until set.
    ''' </summary>
    Public CloseForm As String
#End Region

#Region "本机是否带USB口"
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public USB_Com As Boolean
#End Region

    Public KeyName As String
    ''' <summary>
    ''' 远程控制标志,默认为1,为0时可远程控制
    ''' </summary>
    ''' <remarks></remarks>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' 是否取消远程控制,默认为1,为0时正在取消远程控制
    ''' </summary>
    ''' <remarks></remarks>
    Public CancelFlag As Byte = 1
    ''' <summary>
    ''' 远程控制命令
    ''' </summary>
    ''' <remarks></remarks>
    Public ContorlType As UInt16

    ''' <summary>
    ''' 波特率,true为38400,否则为9600
    ''' </summary>
    ''' <remarks></remarks>
    Public SpeedFlag As Boolean = True
    ''' <summary>
    ''' 执行动作枚举
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Action As Byte
        报警停机 = 0
        跳闸停机 = 1
        不停机 = 2
        警告 = 3
        指示 = 4
        ''' <summary>
        ''' 长度
        ''' </summary>
        ''' <remarks></remarks>
        总数 = 5
    End Enum
    ''' <summary>
    ''' Nothing until assigned. Action.总数 equals 5, the number of actions numbered 0 to 4, so it can
    ''' serve as the array length.
    ''' </summary>
    Public ActionType() As String
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public ControlTypeFlag As Boolean = False

    ''' <summary>
    ''' Declared as Byte, so these indices stay within 0 to 255.
    ''' </summary>
    Public SensorIndex As Byte
    Public InputIndex As Byte
    ''' <summary>
    ''' Starts as an empty string, not Nothing.
    ''' </summary>
    Public ByteNum As String = ""
    ''' <summary>
    ''' 动作选中的所在行列
    ''' </summary>
    ''' <remarks></remarks>
    Public Wi As Int16 = 0
    Public Si As Int16 = 0
    Public Oi As Int16 = 0
    Public Qi As Int16 = 0


    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public ReturnFlag As Boolean

    Public WriteSync As Boolean = False
    ''' <summary>
    ''' 串口下载配置数据时保存数据的临时变量
    ''' </summary>
    ''' <remarks></remarks>
    Public ConfigControl As New Controller
    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, unlike ConfigControl above.
    ''' </summary>
    Public MonitoringControl As Controller

    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public WriteFlashZK_OK As Boolean

    Public NowWriteZK As Boolean = False

    Public Click_OnLineUpdate As Boolean = False

    ''' <summary>
    ''' Members take implicit values 0 to 19, so 总数 is 20 and gives the member count.
    ''' </summary>
    Public Enum FlexibleSensor_Num
        扩展AIN24模块1可编程传感器15
        扩展AIN24模块1可编程传感器16
        扩展AIN24模块1可编程传感器17
        扩展AIN24模块1可编程传感器18
        扩展AIN24模块1可编程传感器19
        扩展AIN24模块1可编程传感器20
        扩展AIN24模块1可编程传感器21
        扩展AIN24模块1可编程传感器22
        扩展AIN24模块1可编程传感器23
        扩展AIN24模块1可编程传感器24
        扩展AIN24模块2可编程传感器15
        扩展AIN24模块2可编程传感器16
        扩展AIN24模块2可编程传感器17
        扩展AIN24模块2可编程传感器18
        扩展AIN24模块2可编程传感器19
        扩展AIN24模块2可编程传感器20
        扩展AIN24模块2可编程传感器21
        扩展AIN24模块2可编程传感器22
        扩展AIN24模块2可编程传感器23
        扩展AIN24模块2可编程传感器24
        总数
    End Enum
    Public FlexSensor As FlexibleSensor_Num
    ''' <summary>
    ''' Members take implicit values 0 to 7, so 总数 is 8.
    ''' </summary>
    Enum FlexibleSensor_Num8
        扩展AIN8模块可编程传感器1
        扩展AIN8模块可编程传感器2
        扩展AIN8模块可编程传感器3
        扩展AIN8模块可编程传感器4
        扩展AIN8模块可编程传感器5
        扩展AIN8模块可编程传感器6
        扩展AIN8模块可编程传感器7
        扩展AIN8模块可编程传感器8
        总数
    End Enum

    Public FlexSensor8 As FlexibleSensor_Num8

    ''' <summary>
    ''' All three flags start False.
    ''' </summary>
    Public ReadAIN24Flag As Boolean = False
    Public ReadAIN8Flag As Boolean = False
    Public ReadMIO14Flag As Boolean = False
    ''' <summary>
    ''' UInt32 buffers: AIN24_RValue holds 27 values and AIN24_RXishu holds 31.
    ''' </summary>
    Public AIN24_RValue(26) As UInt32
    Public AIN24_RXishu(30) As UInt32

    ''' <summary>
    ''' UInt16 buffers: E01_RValue holds 9 values and E01_RXishu holds 6.
    ''' </summary>
    Public E01_RValue(8) As UInt16
    Public E01_RXishu(5) As UInt16

    Public FirstConnect As Boolean

    Public isLoadPicture As Boolean

    ''' <summary>
    ''' Unsized and Nothing until allocated. JZSJData holds 16-bit words and JZDataBuf holds 32-bit
    ''' values.
    ''' </summary>
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt32

    ''' <summary>
    ''' Nothing until set.
    ''' </summary>
    Public CurrentMonitorModuleName As String
    Public CurrentMonitorModuleVer As String

    '7200虚拟面板
    '''  <summary>
    ''' 拼音键盘总数
    ''' </summary>
    ''' <remarks></remarks>
    Public Const HGM7200_PY1 As Integer = 26
    ''' <summary>
    ''' The constants rise strictly from 26 to 3756, each larger than the one before.
    ''' </summary>
    Public Const HGM7200_PY2 As Integer = 39
    Public Const HGM7200_PY3 As Integer = 83
    Public Const HGM7200_PY4 As Integer = 122
    Public Const HGM7200_PY5 As Integer = 141
    Public Const HGM7200_PY6 As Integer = 149
    Public Const HGM7200_PY7 As Integer = 159
    Public Const HGM7200_PY8 As Integer = 266
    Public Const HGM7200_PY9 As Integer = 284
    Public Const HGM7200_PY10 As Integer = 511
    Public Const HGM7200_PY11 As Integer = 706
    Public Const HGM7200_PY12 As Integer = 892
    Public Const HGM7200_PY13 As Integer = 902
    Public Const HGM7200_PY14 As Integer = 912
    Public Const HGM7200_PY15 As Integer = 922
    Public Const HGM7200_PY16 As Integer = 949
    Public Const HGM7200_PY17 As Integer = 964
    Public Const HGM7200_PY18 As Integer = 988
    Public Const HGM7200_PY19 As Integer = 1093
    Public Const HGM7200_PY20 As Integer = 1099
    Public Const HGM7200_PY21 As Integer = 1189
    Public Const HGM7200_PY22 As Integer = 1214
    Public Const HGM7200_PY23 As Integer = 1278
    Public Const HGM7200_PY24 As Integer = 1359
    Public Const HGM7200_PY25 As Integer = 1601
    Public Const HGM7200_PY26 As Integer = 1635
    Public Const HGM7200_PY27 As Integer = 2073
    Public Const HGM7200_PY28 As Integer = 2511
    Public Const HGM7200_PY29 As Integer = 2516
    Public Const HGM7200_PY30 As Integer = 2616
    Public Const HGM7200_PY31 As Integer = 2976
    Public Const HGM7200_PY32 As Integer = 3322
    Public Const HGM7200_PY33 As Integer = 3756
    ''' <summary>
    ''' PY_SUM aliases the last constant, so it follows any change to HGM7200_PY33 and is 3756 as
    ''' written.
    ''' </summary>
    Public Const PY_SUM As Integer = HGM7200_PY33

    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public ErrorFunNumFlag As Boolean = False
    ''' <summary>
    ''' Holds ten words at indices 0 to 9.
    ''' </summary>
    Public AIN24_15_19(9) As UInt16

    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Public OtherContr As Boolean
End Module
