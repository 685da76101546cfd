''' <summary>
''' Shared state of the HGM1791 controller: the register blocks, the live data and the flags the
''' screens and the communication cycle pass to each other. The same module stands in the other
''' parts of this family (HGMS62); this copy holds the members this part uses.
''' </summary>
Module Define_7200N
    ''' <summary>Step of the communication cycle, see WorkMain_7200N.Main_BigCycle.</summary>
    Public WorkNum As Byte = 1
    ''' <summary>0 makes the next remote command switch its output off instead of on.</summary>
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' Status words 0 to 46 (Mod_Enum_7200N.JianKong) and the Monitor block from Addr_Monitor.
    ''' </summary>
    Public RealTimeByteData(46) As UInt16
    Public RealTimeData(303) As UInt16
    ''' <summary>Monitor passes until the shown config blocks are read again; 10 forces it.</summary>
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' True while the screens must reload from the blocks (after a read or a file load); False
    ''' makes them store their values into the blocks.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
    ''' <summary>The controller password register is written only when this is set.</summary>
    Public IFWriteContrPassword As Boolean
    ''' <summary>
    ''' The controller's glyph table: a Chinese character is stored in a text register as its
    ''' position in ConstHZ_Str &amp; NewHZ_Str.
    ''' </summary>
    Public ConstHZ_Str As String = ""
    Public NewHZ_Str As String = ""

    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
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

    ''' <summary>The names of the programmable sensors, kept in ten registers each.</summary>
    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
    End Structure
    Public Config_string As _Config_string

    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    ''' <summary>The curve Frm_curve shows, set by the sensor screen that opens it.</summary>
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
    Public CurveDefine As _CurveDefine
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum
End Module
