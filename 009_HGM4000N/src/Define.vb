''' <summary>
''' Holds the program-wide state shared with the controller link: receive buffers, status flags, the
''' controller password, the configuration block objects, and the curve and event record types. A
''' second module fills arrays of default register values and wraps each array in a BigConfig,
''' together with a base address from Mod_Enum_4000N, a word count and a block name. The BigConfig
''' fields stay Nothing until SetInitvalue runs, so it must be called before any code reads them.
''' Everything is a public module member, so any form can read or overwrite these values at any
''' time.
''' </summary>
Module Define_4000N
#Region "一般定义"
#Region "启动机组号"
    ''' <summary>
    ''' Stored as a Byte, so only 0 to 255 fit, and it starts at 1 rather than 0.
    ''' </summary>
    Public WorkNum As Byte = 1
#End Region
#Region "接收数据缓冲区"
    ''' <summary>
    ''' A VB array bound is the last index, so this buffer holds 23 bytes, indices 0 to 22.
    ''' </summary>
    Public RealTimeByteData(22) As Byte
    ''' <summary>
    ''' Bound 106 gives 107 UShort words, indices 0 to 106.
    ''' </summary>
    Public RealTimeData(106) As UShort
    ''' <summary>
    ''' Bound 16 gives 17 words.
    ''' </summary>
    Public JZSJData(16) As UShort
    ''' <summary>
    ''' Declared without a size, so it is Nothing until something ReDims or assigns it; indexing it
    ''' first throws.
    ''' </summary>
    Public InData() As UShort
#End Region
#Region "标志"
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' Starts False; Tmr_Rxd_Flag and isLoadPicture also start False, as the Boolean default.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' Like InData, this is Nothing until it is sized, and it holds Long values rather than UShort
    ''' words.
    ''' </summary>
    Public JZDataBuf() As Long
    Public isLoadPicture As Boolean
#End Region
#Region " PC机与控制器通讯密码"
    ''' <summary>
    ''' As a UShort it can hold only 0 to 65535. The default matches InitValue_Config_1000(73), so
    ''' the two must be changed together to stay in step.
    ''' </summary>
    Public ContrPassword As UShort = 318 '3个字对应一个数，如198 199 200对应着198200  共4位密码
#End Region
#End Region
#Region "机组配置数组"
    ''' <summary>
    ''' All five block objects are Nothing until SetInitvalue builds them. BigConfig_2059 is built
    ''' from the InitValue_Config_2060 array under the name "Config_2060".
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1101 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2059 As BigConfig
    Public BigConfig_2065 As BigConfig

#End Region
#Region "曲线结构体"
    ''' <summary>
    ''' Points is Nothing in a new Curve, so callers must assign an array before reading its length
    ''' or items.
    ''' </summary>
    Public Structure Curve
        Public Points() As Point
    End Structure
    ''' <summary>
    ''' Because Curve is a structure, assigning DisCurve to another variable copies the structure,
    ''' but both copies still refer to the same Points array.
    ''' </summary>
    Public DisCurve As Curve
#End Region
#Region "定制曲线"
    ''' <summary>
    ''' Both sensor fields use the same _Sensor_Type enum, so each stores one of its four members.
    ''' </summary>
    Public Structure _CurveDefine
        Public Sensor_Type As _Sensor_Type '传感器类型
        Public Sensor_Type_Specific As _Sensor_Type '可编程传感器类型
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure
    ''' <summary>
    ''' There is a single shared instance, so a value set by one screen is the value every other
    ''' screen sees.
    ''' </summary>
    Public CurveDefine As _CurveDefine

#End Region

#Region "是否写控制器密码"
    ''' <summary>
    ''' Defaults to False, so nothing is flagged for a password write until code sets it.
    ''' </summary>
    Public IFWriteContrPassword As Boolean
#End Region
#Region "事件记录的结构体"
    ''' <summary>
    ''' Date and time are kept as separate strings, so any sorting or comparison works on text, not
    ''' on date values.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
    End Structure
    ''' <summary>
    ''' Unsized, so it is Nothing until records are loaded into it.
    ''' </summary>
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' &amp;H2710 is hexadecimal for 10000.
    ''' </summary>
    Public Const EventAddr As UInteger = &H2710
    ''' <summary>
    ''' A count paired with EventAddr, kept as a UShort constant.
    ''' </summary>
    Public Const EventCount As UShort = 398
#End Region
#Region "传感器类型"
    ''' <summary>
    ''' With no explicit values the members number from 0, so 温度=0, 油压=1, 液位=2 and 可编程=3. Reordering
    ''' them changes any stored number.
    ''' </summary>
    Public Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum
#End Region


#Region "曲线定义"

#Region "定制曲线类别"
    ''' <summary>
    ''' Numbered 0 to 2 in declaration order, so inserting a member shifts the members after it.
    ''' </summary>
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
#End Region

#End Region

#Region "修改控制器密码" '2059 2060
    ''' <summary>
    ''' Starts at 0 and, like ContrPassword, is limited to the UShort range.
    ''' </summary>
    Public ModPassword As UShort
#End Region
End Module
#Region "初始配置值"
''' <summary>
''' Default contents for each configuration block, one array per block, filled by SetInitvalue.
''' </summary>
Module Initvalue_4000N
#Region "初始配置值"
    ''' <summary>
    ''' Each bound is one less than the element count, so the arrays hold 84, 69, 50, 6 and 79
    ''' words. These match the counts given to the BigConfig constructors, so resizing an array
    ''' means changing its count too.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    Public InitValue_Config_1101(68) As UShort
    Public InitValue_Config_2000(49) As UShort
    Public InitValue_Config_2060(5) As UShort
    Public InitValue_Config_2065(78) As UShort
#End Region
#Region "初始值"
    ''' <summary>
    ''' Writes every default word by index, then builds the five BigConfig objects from the filled
    ''' arrays. Calling it again refills the arrays and replaces every BigConfig with a new
    ''' instance.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_1000(0) = 10
        InitValue_Config_1000(1) = 5
        InitValue_Config_1000(2) = 184
        InitValue_Config_1000(3) = 276
        InitValue_Config_1000(4) = 10
        InitValue_Config_1000(5) = 98
        InitValue_Config_1000(6) = 1
        InitValue_Config_1000(7) = 1
        InitValue_Config_1000(8) = 3
        InitValue_Config_1000(9) = 0
        InitValue_Config_1000(10) = 8
        InitValue_Config_1000(11) = 10
        InitValue_Config_1000(12) = 10
        InitValue_Config_1000(13) = 0
        InitValue_Config_1000(14) = 10
        InitValue_Config_1000(15) = 10
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 20
        InitValue_Config_1000(18) = 5
        InitValue_Config_1000(19) = 50
        InitValue_Config_1000(20) = 1180
        InitValue_Config_1000(21) = 4
        InitValue_Config_1000(22) = 100
        InitValue_Config_1000(23) = 276
        InitValue_Config_1000(24) = 184
        InitValue_Config_1000(25) = 1200
        InitValue_Config_1000(26) = 1710
        InitValue_Config_1000(27) = 400
        InitValue_Config_1000(28) = 570
        InitValue_Config_1000(29) = 98
        InitValue_Config_1000(30) = 103
        InitValue_Config_1000(31) = 10
        InitValue_Config_1000(32) = 50
        InitValue_Config_1000(33) = 80
        InitValue_Config_1000(34) = 0
        InitValue_Config_1000(35) = 0
        InitValue_Config_1000(36) = 0
        InitValue_Config_1000(37) = 0
        InitValue_Config_1000(38) = 0
        InitValue_Config_1000(39) = 60
        InitValue_Config_1000(40) = 330
        InitValue_Config_1000(41) = 80
        InitValue_Config_1000(42) = 25
        InitValue_Config_1000(43) = 1
        InitValue_Config_1000(44) = 1
        InitValue_Config_1000(45) = 1
        InitValue_Config_1000(46) = 500
        InitValue_Config_1000(47) = 500
        InitValue_Config_1000(48) = 120
        InitValue_Config_1000(49) = 30
        InitValue_Config_1000(50) = 1
        InitValue_Config_1000(51) = 0
        InitValue_Config_1000(52) = 6
        InitValue_Config_1000(53) = 2
        InitValue_Config_1000(54) = 3
        InitValue_Config_1000(55) = 5
        InitValue_Config_1000(56) = 14
        InitValue_Config_1000(57) = 1
        InitValue_Config_1000(58) = 1
        InitValue_Config_1000(59) = 20
        InitValue_Config_1000(60) = 2
        InitValue_Config_1000(61) = 20
        InitValue_Config_1000(62) = 10
        InitValue_Config_1000(63) = 20
        InitValue_Config_1000(64) = 11
        InitValue_Config_1000(65) = 20
        InitValue_Config_1000(66) = 12
        InitValue_Config_1000(67) = 20
        InitValue_Config_1000(68) = 0
        InitValue_Config_1000(69) = 0
        InitValue_Config_1000(70) = 0
        InitValue_Config_1000(71) = 1
        InitValue_Config_1000(72) = 1
        InitValue_Config_1000(73) = 318
        InitValue_Config_1000(74) = 2
        InitValue_Config_1000(75) = 360
        InitValue_Config_1000(76) = 140
        InitValue_Config_1000(77) = 200
        InitValue_Config_1000(78) = 1
        InitValue_Config_1000(79) = 0
        InitValue_Config_1000(80) = 0
        InitValue_Config_1000(81) = 8
        InitValue_Config_1000(82) = 8
        InitValue_Config_1000(83) = 3

        ' Indices 6 to 12 and 54 to 60 hold the same seven values, and indices 13 to 20 and 61 to
        ' 68 hold the same eight values. Editing one run may also call for the matching run.
        InitValue_Config_1101(0) = 15400
        InitValue_Config_1101(1) = 20
        InitValue_Config_1101(2) = 250
        InitValue_Config_1101(3) = 0
        InitValue_Config_1101(4) = 1500
        InitValue_Config_1101(5) = 0
        InitValue_Config_1101(6) = 210
        InitValue_Config_1101(7) = 280
        InitValue_Config_1101(8) = 390
        InitValue_Config_1101(9) = 560
        InitValue_Config_1101(10) = 1160
        InitValue_Config_1101(11) = 2580
        InitValue_Config_1101(12) = 3000
        InitValue_Config_1101(13) = 140
        InitValue_Config_1101(14) = 110
        InitValue_Config_1101(15) = 100
        InitValue_Config_1101(16) = 90
        InitValue_Config_1101(17) = 80
        InitValue_Config_1101(18) = 60
        InitValue_Config_1101(19) = 40
        InitValue_Config_1101(20) = 20
        InitValue_Config_1101(21) = 150
        InitValue_Config_1101(22) = 300
        InitValue_Config_1101(23) = 500
        InitValue_Config_1101(24) = 860
        InitValue_Config_1101(25) = 1000
        InitValue_Config_1101(26) = 1320
        InitValue_Config_1101(27) = 1680
        InitValue_Config_1101(28) = 2000
        InitValue_Config_1101(29) = 0
        InitValue_Config_1101(30) = 100
        InitValue_Config_1101(31) = 200
        InitValue_Config_1101(32) = 400
        InitValue_Config_1101(33) = 500
        InitValue_Config_1101(34) = 700
        InitValue_Config_1101(35) = 1000
        InitValue_Config_1101(36) = 1000
        InitValue_Config_1101(37) = 0
        InitValue_Config_1101(38) = 200
        InitValue_Config_1101(39) = 400
        InitValue_Config_1101(40) = 800
        InitValue_Config_1101(41) = 1000
        InitValue_Config_1101(42) = 1200
        InitValue_Config_1101(43) = 1600
        InitValue_Config_1101(44) = 2000
        InitValue_Config_1101(45) = 0
        InitValue_Config_1101(46) = 10
        InitValue_Config_1101(47) = 20
        InitValue_Config_1101(48) = 40
        InitValue_Config_1101(49) = 50
        InitValue_Config_1101(50) = 60
        InitValue_Config_1101(51) = 80
        InitValue_Config_1101(52) = 100
        InitValue_Config_1101(53) = 0
        InitValue_Config_1101(54) = 210
        InitValue_Config_1101(55) = 280
        InitValue_Config_1101(56) = 390
        InitValue_Config_1101(57) = 560
        InitValue_Config_1101(58) = 1160
        InitValue_Config_1101(59) = 2580
        InitValue_Config_1101(60) = 3000
        InitValue_Config_1101(61) = 140
        InitValue_Config_1101(62) = 110
        InitValue_Config_1101(63) = 100
        InitValue_Config_1101(64) = 90
        InitValue_Config_1101(65) = 80
        InitValue_Config_1101(66) = 60
        InitValue_Config_1101(67) = 40
        InitValue_Config_1101(68) = 20

        ' Most of this block defaults to zero; only the listed indices carry other values.
        InitValue_Config_2000(0) = 0
        InitValue_Config_2000(1) = 0
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 50
        InitValue_Config_2000(4) = 55
        InitValue_Config_2000(5) = 60
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 0
        InitValue_Config_2000(11) = 0
        InitValue_Config_2000(12) = 0
        InitValue_Config_2000(13) = 30
        InitValue_Config_2000(14) = 0
        InitValue_Config_2000(15) = 0
        InitValue_Config_2000(16) = 1
        InitValue_Config_2000(17) = 0
        InitValue_Config_2000(18) = 0
        InitValue_Config_2000(19) = 0
        InitValue_Config_2000(20) = 30
        InitValue_Config_2000(21) = 0
        InitValue_Config_2000(22) = 17
        InitValue_Config_2000(23) = 7
        InitValue_Config_2000(24) = 9
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 0
        InitValue_Config_2000(27) = 10
        InitValue_Config_2000(28) = 0
        InitValue_Config_2000(29) = 304
        InitValue_Config_2000(30) = 290
        InitValue_Config_2000(31) = 5
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 1000
        InitValue_Config_2000(34) = 0
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 36
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 253
        InitValue_Config_2000(39) = 550
        InitValue_Config_2000(40) = 110
        InitValue_Config_2000(41) = 193
        InitValue_Config_2000(42) = 420
        InitValue_Config_2000(43) = 0
        InitValue_Config_2000(44) = 95
        InitValue_Config_2000(45) = 124
        InitValue_Config_2000(46) = 0
        InitValue_Config_2000(47) = 95
        InitValue_Config_2000(48) = 100
        InitValue_Config_2000(49) = 20
        'Config_2060
        InitValue_Config_2060(0) = 750
        ' The whole block is six words, indices 0 to 5.
        InitValue_Config_2060(1) = 1
        InitValue_Config_2060(2) = 2
        InitValue_Config_2060(3) = 2
        InitValue_Config_2060(4) = 276
        InitValue_Config_2060(5) = 1
        'Config_2065
        InitValue_Config_2065(64) = 1
        ' Indices 0 to 63 form sixteen groups of four, and each group is 0, 0, 0, 30. For example,
        ' indices 60 to 63 are 0, 0, 0, 30.
        InitValue_Config_2065(0) = 0
        InitValue_Config_2065(1) = 0
        InitValue_Config_2065(2) = 0
        InitValue_Config_2065(3) = 30
        InitValue_Config_2065(4) = 0
        InitValue_Config_2065(5) = 0
        InitValue_Config_2065(6) = 0
        InitValue_Config_2065(7) = 30
        InitValue_Config_2065(8) = 0
        InitValue_Config_2065(9) = 0
        InitValue_Config_2065(10) = 0
        InitValue_Config_2065(11) = 30
        InitValue_Config_2065(12) = 0
        InitValue_Config_2065(13) = 0
        InitValue_Config_2065(14) = 0
        InitValue_Config_2065(15) = 30
        InitValue_Config_2065(16) = 0
        InitValue_Config_2065(17) = 0
        InitValue_Config_2065(18) = 0
        InitValue_Config_2065(19) = 30
        InitValue_Config_2065(20) = 0
        InitValue_Config_2065(21) = 0
        InitValue_Config_2065(22) = 0
        InitValue_Config_2065(23) = 30
        InitValue_Config_2065(24) = 0
        InitValue_Config_2065(25) = 0
        InitValue_Config_2065(26) = 0
        InitValue_Config_2065(27) = 30
        InitValue_Config_2065(28) = 0
        InitValue_Config_2065(29) = 0
        InitValue_Config_2065(30) = 0
        InitValue_Config_2065(31) = 30
        InitValue_Config_2065(32) = 0
        InitValue_Config_2065(33) = 0
        InitValue_Config_2065(34) = 0
        InitValue_Config_2065(35) = 30
        InitValue_Config_2065(36) = 0
        InitValue_Config_2065(37) = 0
        InitValue_Config_2065(38) = 0
        InitValue_Config_2065(39) = 30
        InitValue_Config_2065(40) = 0
        InitValue_Config_2065(41) = 0
        InitValue_Config_2065(42) = 0
        InitValue_Config_2065(43) = 30
        InitValue_Config_2065(44) = 0
        InitValue_Config_2065(45) = 0
        InitValue_Config_2065(46) = 0
        InitValue_Config_2065(47) = 30
        InitValue_Config_2065(48) = 0
        InitValue_Config_2065(49) = 0
        InitValue_Config_2065(50) = 0
        InitValue_Config_2065(51) = 30
        InitValue_Config_2065(52) = 0
        InitValue_Config_2065(53) = 0
        InitValue_Config_2065(54) = 0
        InitValue_Config_2065(55) = 30
        InitValue_Config_2065(56) = 0
        InitValue_Config_2065(57) = 0
        InitValue_Config_2065(58) = 0
        InitValue_Config_2065(59) = 30
        InitValue_Config_2065(60) = 0
        InitValue_Config_2065(61) = 0
        InitValue_Config_2065(62) = 0
        InitValue_Config_2065(63) = 30
        ' Index 64 is skipped here because it was set to 1 before the run of groups began.
        InitValue_Config_2065(65) = 0
        InitValue_Config_2065(66) = 1
        InitValue_Config_2065(67) = 1
        InitValue_Config_2065(68) = 0
        InitValue_Config_2065(69) = 3
        ' Indices 70 to 74 are never assigned, so they keep the UShort default of 0.
        InitValue_Config_2065(75) = 0
        InitValue_Config_2065(76) = 25
        InitValue_Config_2065(77) = 10
        ' Each count equals its array's length: 84, 69, 50, 6 and 79. Each name string labels its
        ' block.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_4000N.Addr_Config_1000, 84, "Config_1000")
        BigConfig_1101 = New BigConfig(InitValue_Config_1101, Mod_Enum_4000N.Addr_Config_1101, 69, "Config_1101")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_4000N.Addr_Config_2000, 50, "Config_2000")
        BigConfig_2059 = New BigConfig(InitValue_Config_2060, Mod_Enum_4000N.Addr_Config_2059, 6, "Config_2060")
        BigConfig_2065 = New BigConfig(InitValue_Config_2065, Mod_Enum_4000N.Addr_Config_2065, 79, "Config_2065")
    End Sub
#End Region

End Module
#End Region
