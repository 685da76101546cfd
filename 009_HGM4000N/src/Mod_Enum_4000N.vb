''' <summary>
''' Start registers of the blocks of this family. The blocks follow each other: Config_1000 holds
''' 1000..1083, the calibration words 1084..1100, Config_1101 1101..1169, Config_2000 2000..2049,
''' the password words 2059..2064 and Config_2065 2065..2143.
''' </summary>
Module Mod_Enum_4000N
    Public Addr_Config_1000 As UShort = 1000
    Public Addr_Adjust_1084 As UShort = 1084
    Public Addr_Config_1101 As UShort = 1101
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_2059 As UShort = 2059
    Public Addr_Config_2065 As UShort = 2065
    ''' <summary>The controller password's entry in Config_1000 (BigConfig.WriteConfig skips it).</summary>
    Public Const Index_ContrPassword As Integer = 73
    ''' <summary>Live words read from register 0 on: RealTimeData holds 107, JZSJData 17.</summary>
    Public Const MonitorCount As UShort = 107
    Public Const AdjustCount As UShort = 17
    ''' <summary>Status coils read from coil 0 on into RealTimeByteData.</summary>
    Public Const CoilCount As UShort = &H50
End Module
