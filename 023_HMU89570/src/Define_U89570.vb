''' <summary>
''' The HMU8-9570's shared state: its configuration blocks (the inverter, converter, generator and
''' energy saving settings of the system screens), the monitoring registers and the calibration
''' data.
''' </summary>
Module Define_U89570
    ''' <summary>
    ''' True while the open screen is to reload its controls from the blocks (after a read or a file
    ''' load); False while it is to store its controls into them (before a write or a save).
    ''' </summary>
    Public ReadValueFlag As Boolean = False

    ''' <summary>Start registers: the monitoring block, the calibration factors and the two settings blocks.</summary>
    Public Addr_Monitor As UShort = 0
    Public Addr_Adjust_9000 As UShort = 9000
    Public Const Addr_Config_SystemSet As UInteger = 4300
    Public Const Addr_Config_SystemExtra As UInteger = 4400

    ''' <summary>Registers read into RealTimeData: the live values up to the module time (341 to 347).</summary>
    Public Const MonitorLeng As UShort = 348

    ''' <summary>
    ''' SystemSet: 1 to 10 converter, 11 to 19 inverter, 20 to 27, 32 and 37 generator, 33 to 36
    ''' energy saving factors. SystemExtra: the generator's frequency and voltage centre points and
    ''' droops (0, 1, 4, 5), in tenths where the screen shows one decimal.
    ''' </summary>
    Public BigConfig_SystemSet As BigConfig
    Public BigConfig_SystemExtra As BigConfig

    ''' <summary>Replies of the last read (Common's semantics: one register per entry).</summary>
    Public InData() As UShort
    ''' <summary>The monitoring registers from Addr_Monitor; 100 is the supply voltage in 0.1 V.</summary>
    Public RealTimeData(MonitorLeng - 1) As UShort
    ''' <summary>The calibration factors from Addr_Adjust_9000; 1 is the supply voltage factor (1000 = 1.000).</summary>
    Public JZSJData(1) As UShort
    ''' <summary>Values a calibration or time write sends, one register each from the address in ComCmd.WriteJZData.</summary>
    Public JZDataBuf() As Long

    ''' <summary>Builds the blocks from their defaults.</summary>
    Public Sub SetInitvalue()
        Dim SystemSet(37) As UShort
        SystemSet(4) = 1        ' 变流器通讯ID
        SystemSet(14) = 1       ' 逆变器ID
        SystemSet(17) = 1       ' 逆变器个数
        SystemSet(19) = 1       ' 直流通道
        SystemSet(22) = 1       ' 机组ID
        Dim SystemExtra(5) As UShort
        SystemExtra(0) = 500    ' 频率中心点 50.0Hz
        SystemExtra(4) = 400    ' 电压中心点 400V
        BigConfig_SystemSet = New BigConfig(SystemSet, Addr_Config_SystemSet, 38, "Config_SystemSet")
        BigConfig_SystemExtra = New BigConfig(SystemExtra, Addr_Config_SystemExtra, 6, "Config_SystemExtra")
    End Sub

    ''' <summary>The blocks in the order they are read, written, saved and loaded.</summary>
    Public Function Blocks() As BigConfig()
        Return New BigConfig() {BigConfig_SystemSet, BigConfig_SystemExtra}
    End Function
End Module
