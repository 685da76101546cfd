''' <summary>
''' Shared state of the HGM7100N controller: the register blocks, the live data and the flags the
''' screens and the communication cycle pass to each other.
''' </summary>
Module Define_7100N
    ''' <summary>Status words from register 0, then the monitor block right after them.</summary>
    Public Const Addr_JianKong As UShort = 0
    Public Const JianKong_Num As Short = 47
    Public Const Addr_Monitor As UShort = 47
    Public Const Monitor_Num As Short = 307
    ''' <summary>The controller password is register 3 of block 1600.</summary>
    Public Const Password_Index As Integer = 3

    ''' <summary>Step of the communication cycle, see WorkMain_7100N.Main_BigCycle.</summary>
    Public WorkNum As Byte = 1
    ''' <summary>0 makes the next remote command switch its coil off instead of on.</summary>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>Monitor passes until the shown config blocks are read again; 10 forces it.</summary>
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' True while the screens must reload from the blocks (after a read or a file load); False
    ''' makes them store their values into the blocks.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
    ''' <summary>The controller password register is written only when this is set.</summary>
    Public IFWriteContrPassword As Boolean
    ''' <summary>The registers of the last read (Common's semantics: a read fills it from index 0).</summary>
    Public InData() As UInt16

    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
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
    ''' <summary>The live data the cycle reads: status words and monitor values.</summary>
    Public BigConfig_JianKong As BigConfig
    Public BigConfig_Monitor As BigConfig

    ''' <summary>The texts a configuration file carries beside the registers.</summary>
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
        Public 云服务站点名 As String
        Public 云服务域名地址 As String
        Public 云服务密码 As String
    End Structure
    Public Config_string As _Config_string

    ''' <summary>
    ''' The controller's character table (registers 20000 on: the counts, then the codes): StrWord
    ''' holds its fixed characters, OtherStrWord the ones added to it. A translated menu line goes
    ''' to MenuString as four hex digits a character (see Common_7100N.WriteZiKu).
    ''' </summary>
    Public StrWord As String = ""
    Public OtherStrWord As String = ""
    Public OtherStrWordUcode As String = ""
    Public LabelStrWord As String = ""
    Public MenuString As String = ""
    ''' <summary>
    ''' The font flash, as the HGM7200N family's map (Mod_Enum_7200N) has it: the glyph area and the
    ''' translated menu strings. The table's codes lie at byte 20008 on, register 20004 on.
    ''' </summary>
    Public Const Chinese_Addr As ULong = 134234112
    Public Const mainotherString_Addr As ULong = 134266880
    ''' <summary>The characters WriteZiKu found missing from the table, in order.</summary>
    Public ByteNum As String = ""
    Public ZK_Num_OHZ As Integer
    Public Wi As Int16 = 0
    ''' <summary>Set when Frm_Translate asked for its strings to be written.</summary>
    Public ReturnFlag As Boolean
    ''' <summary>The translation file Frm_Translate opened, and its language's name.</summary>
    Public LanguagePath As String
    Public LanguageNameStr As String
End Module
