Module Mod_Enum_6100Z
    ''' <summary>
    ''' Live data starts at register 0: 98 registers, offset 50 the software version.
    ''' </summary>
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' 84 registers, 1000..1083; offset 73 is the controller password.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    ''' <summary>
    ''' 48 registers, 1106..1153: the sensor curves.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' 66 registers, 2000..2065: engine type, schedules and maintenance.
    ''' </summary>
    Public Addr_Config_2000 As UShort = 2000
End Module
