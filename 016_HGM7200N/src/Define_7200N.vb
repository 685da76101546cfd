Imports NorleNix.Common
''' <summary>
''' Shared state of the HGM7200N controller: the register blocks, the live data, the font tables
''' and the flags the screens and the communication cycle (WorkMain_7200N) pass to each other.
''' </summary>
Module Define_7200N
    ''' <summary>
    ''' The words of the last read (ReadWriteData function 3); copy them out before the next read.
    ''' </summary>
    Public InData() As UInt16

    Public Structure Cmd_Loc
        Dim WritePicture As Boolean
        Dim RestoreCharacterDB As Boolean
    End Structure
    Public ComCmd_Loc As Cmd_Loc

    ''' <summary>Step of the communication cycle, see WorkMain_7200N.Main_BigCycle; 0 starts it at the reset (case 1).</summary>
    Public WorkNum As Byte = 0
    ''' <summary>0 makes the next remote command send 0 instead of &amp;HFF00.</summary>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>Status words 0 to 46 and the 307 monitor words from Addr_Monitor on.</summary>
    Public RealTimeByteData(46) As UInt16
    Public RealTimeData(306) As UInt16
    ''' <summary>The 57 calibration words from Addr_Adjust_9000.</summary>
    Public JZSJData(56) As UInt16
    ''' <summary>Calibration values to write from ComCmd.WriteJZData on; &amp;HFFFF leaves a word.</summary>
    Public JZDataBuf() As Long
    ''' <summary>Monitor passes until the config blocks' ModValue is read again; 10 forces it.</summary>
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' True while the screens must reload from the blocks (after a read or a file load); False
    ''' makes them store their values into the blocks.
    ''' </summary>
    Public ReadValueFlag As Boolean = False

    ''' <summary>Hex text handed to ReadWriteZiKu: glyph data, menu strings, code tables.</summary>
    Public ByteNum As String = ""
    ''' <summary>The language pack's lines as hex codes, written by WriteFlashString(_New).</summary>
    Public MenuString As String = ""
    Public NowWriteZK As Boolean = False
    Public LanguageNameStr As String
    Public LanguagePath As String
    ''' <summary>
    ''' Older font method: a Chinese character is stored in a text register as its position in
    ''' ConstHZ_Str &amp; NewHZ_Str; existing characters keep their place, new ones are appended.
    ''' </summary>
    Public ConstHZ_Str As String = ""
    Public NewHZ_Str As String = ""
    Public Flag_WriteNewWord As Boolean
    Public Wi As Short = 0
    Public ZK_Num_OHZ As Integer
    Public WStrWordUcodeFlag As Boolean
    Public WriteChinese As Boolean

    ''' <summary>
    ''' Newer font method (firmware RealTimeData(171) &gt;= 44): the fixed table read from 11000 on
    ''' and the user's new characters read from 20000 on, with their glyphs in the flash.
    ''' </summary>
    Public Structure _ZK_Info
        Public NewZK_Num As Integer
        Public NewZk_MaxNum As Integer
        Public NewZK_Str As String
        Public NewZK_Unicode As String
        Public FixZK_Num As Integer
        Public FixZk_Str As String
        Public ReWriteZK As Boolean
        Public LangString_WriteZk As Boolean
        Public Restore_ZK As Boolean
        Public Restore_BZZK As Boolean
    End Structure
    Public ZK_Info As _ZK_Info

    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
    ''' <summary>The SPN list at 1700 that the factory tables hold; the cycle reads the SMS block there.</summary>
    Public BigConfig_1700 As BigConfig
    Public BigConfig_GSM_1700 As BigConfig
    Public BigConfig_1900 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4100 As BigConfig
    Public BigConfig_4200 As BigConfig
    Public BigConfig_4500 As BigConfig
    Public BigConfig_4600 As BigConfig
    Public BigConfig_4700 As BigConfig

    ''' <summary>The texts kept in configuration registers (see HGM7200NMain_F).</summary>
    Public Structure _Config_string
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 维护警告字符串 As String
        Public GSM站点信息 As String
    End Structure
    Public Config_string As _Config_string

    ''' <summary>The controller password register is written only when this is set.</summary>
    Public IFWriteContrPassword As Boolean
    ''' <summary>The password last typed right; -1 until then.</summary>
    Public InputPassword As Integer = -1
    Public ModPassword As UInt16

    Public Const EventAddr As UInt16 = 10000
    ''' <summary>The count, the pointer and 99 records of six words.</summary>
    Public Const EventCount As UInt16 = 596
    Public EventRecord() As _EventRecord
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim MoreEvent_SmallAddr As UInt32
    End Structure
    Public Const MoreEventAddr As UInt16 = 30000
    ''' <summary>The record whose snapshots ReadMoreEventlog_Small reads.</summary>
    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>Per snapshot: the 30 words a record of the extended log keeps.</summary>
    Public MoreEventRecord()() As UInt16
End Module
