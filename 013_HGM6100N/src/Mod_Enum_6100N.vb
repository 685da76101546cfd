''' <summary>
''' Register addresses of the HGM6110N/NC and HGM6120N/NC (and the HGM6100CAN blocks the shared
''' cycle also serves).
''' </summary>
Module Mod_Enum_6100N
    ''' <summary>
    ''' Live data starts at register 0: 115 registers (98 before software version 53), offset 50 the
    ''' software version.
    ''' </summary>
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' 84 registers, 1000..1083; offset 73 is the controller password.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    ''' <summary>
    ''' 22 registers, 1084..1105: the calibration data.
    ''' </summary>
    Public Addr_Adjust_1084 As UShort = 1084
    ''' <summary>
    ''' 48 registers, 1106..1153: the sensor curves.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' 66 registers, 2000..2065: engine, schedules and maintenance.
    ''' </summary>
    Public Addr_Config_2000 As UShort = 2000
    ''' <summary>
    ''' 32 registers, 2070..2101: sixteen scheduled starts, each a week setting and a run time.
    ''' </summary>
    Public Addr_Config_2070 As UShort = 2070
    ''' <summary>
    ''' 12 registers of live data from software version 51 on.
    ''' </summary>
    Public Addr_Monitor2500 As UShort = 2500
    ''' <summary>
    ''' 121 registers, 3000..3120: the HGM6100CAN theme block.
    ''' </summary>
    Public Addr_Config_3000 As UShort = 3000
End Module
