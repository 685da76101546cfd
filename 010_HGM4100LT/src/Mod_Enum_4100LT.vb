''' <summary>
''' Register addresses of the HGM4100LT blocks.
''' </summary>
Module Mod_Enum_4100LT
    ''' <summary>Live data: 107 registers from 0.</summary>
    Public Const Addr_Monitor As UShort = 0
    ''' <summary>84 registers, 1000..1083; offset 73 is the controller password.</summary>
    Public Const Addr_Config_1000 As UShort = 1000
    ''' <summary>17 registers, 1084..1100: date/time, accumulated and calibration data.</summary>
    Public Const Addr_Adjust_1084 As UShort = 1084
    ''' <summary>69 registers, 1101..1169: the sensor curves.</summary>
    Public Const Addr_Config_1101 As UShort = 1101
    ''' <summary>50 registers, 2000..2049: module, schedule and maintenance settings.</summary>
    Public Const Addr_Config_2000 As UShort = 2000
    ''' <summary>1 register: the analog sensor setting.</summary>
    Public Const Addr_Config_2059 As UShort = 2059
    ''' <summary>5 registers, 2060..2064: the flexible sensor; offset 4 from software version 32 on.</summary>
    Public Const Addr_Config_2060 As UShort = 2060
    ''' <summary>The event log: 398 registers from 10000.</summary>
    Public Const EventAddr As UShort = 10000
    Public Const EventCount As UShort = 398
End Module
